' Shows the main menu panel and sets up the application buttons that go with it. One instance is
' created on first use and kept in a shared field. Display puts that instance in formQuickDial's
' client area and configures the three AppButton slots. The phone slot's target follows
' Phone.SearchType. Display then calls ApplicationButton.Setup, sets the logo and checks the
' licence. CheckLicense either hides the unregistered banner or shows the days left. It can force
' registration or close the application.
Option Explicit On
Option Strict On
Imports TalroNix.PictureButton
#If PocketPC Then
Public Class userControlMainMenu

    Private Enum PopupMenuOption
        ExitQuickDial = 1
        Settings = 2
    End Enum

    ''' <summary>
    ''' Every Display call reuses this instance, so settings such as the banner's visibility carry
    ''' over between displays.
    ''' </summary>
    Private Shared panelInstance As userControlMainMenu

    Private Shared Function GetInstance() As userControlMainMenu
        If panelInstance Is Nothing Then
            panelInstance = New userControlMainMenu
        End If
        Return panelInstance
    End Function

    Shared Sub Display()
        ' The client area is cleared first, so this panel is the only control shown there.
        formQuickDial.PanelClientArea.Controls.Clear()
        formQuickDial.PanelClientArea.Controls.Add(GetInstance())

        Dim iApp As Int32

        iApp = 0
        ' Slots 0 to 2 each get a name, a target control, a button type, no delegate and the
        ' enabled state.
        AppButton(iApp).Name = "POPUP"
        AppButton(iApp).UserControl = UserControl.Control.PopupMenu
        AppButton(iApp).ButtonType = ApplicationButton.ButtonType.Logo
        AppButton(iApp).SubDelegate = Nothing
        AppButton(iApp).Enabled = True

        iApp = 1
        AppButton(iApp).Name = "SHORTCUTS"
        AppButton(iApp).UserControl = UserControl.Control.Shortcuts
        AppButton(iApp).ButtonType = ApplicationButton.ButtonType.Shortcuts
        AppButton(iApp).SubDelegate = Nothing
        AppButton(iApp).Enabled = True

        iApp = 2
        AppButton(iApp).Name = "PHONE"
        AppButton(iApp).ButtonType = ApplicationButton.ButtonType.Phone
        AppButton(iApp).SubDelegate = Nothing
        AppButton(iApp).Enabled = True
        ' If SearchType matches none of these cases, slot 2 keeps whatever UserControl it had
        ' before.
        Select Case Phone.SearchType
            Case Phone.SearchTypes.Favourites
                AppButton(iApp).UserControl = UserControl.Control.Favourites
            Case Phone.SearchTypes.Keypad
                AppButton(iApp).UserControl = UserControl.Control.Keypad
            Case Phone.SearchTypes.PictureDial
                AppButton(iApp).UserControl = UserControl.Control.PictureDial
            Case Phone.SearchTypes.SearchAll
                AppButton(iApp).UserControl = UserControl.Control.SearchAll
            Case Phone.SearchTypes.Work
                AppButton(iApp).UserControl = UserControl.Control.Work
            Case Phone.SearchTypes.SpeedDial
                AppButton(iApp).UserControl = UserControl.Control.SpeedDial
        End Select

        'when form was fully loaded this would occur automatically
        ApplicationButton.Setup()

        GetInstance().PictureButtonQuickDialImage.Image = My.Resources.QuickDial

        CheckLicense()

    End Sub

    Private Shared Sub CheckLicense()
        If License.Registered Then
            GetInstance().PictureButtonUnregistered.Visible = False
        Else
            Dim iDays As Integer
            Dim strMsg As String

            iDays = CInt(License.RemainingDays)
            ' The singular form is chosen only when iDays is exactly 1. For example, iDays = 3
            ' gives "Unregistered. 3 days remaining."
            strMsg = "Unregistered. %days% " & CStr(IIf(iDays = 1, "day", "days")) & " remaining."
            ' The value -999 closes the application straight away, without showing the banner.
            If iDays = -999 Then
                Windows.Forms.Application.Exit()
            Else
                strMsg = strMsg.Replace("%days%", iDays.ToString)
                GetInstance().PictureButtonUnregistered.Text = strMsg
                GetInstance().PictureButtonUnregistered.Visible = True

                ' At zero or fewer days the registration dialog opens modally. Cancel closes the
                ' application, and so does any other result unless License.Registered is now true.
                If iDays <= 0 Then
                    If formRegistration.ShowDialog = DialogResult.Cancel Then
                        Windows.Forms.Application.Exit()
                    Else
                        If Not License.Registered Then
                            Windows.Forms.Application.Exit()
                        End If
                        GetInstance().PictureButtonUnregistered.Visible = False
                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' The method is shared so the popup menu can call it without holding the panel instance.
    ''' </summary>
    Shared Sub PopupClickEvent_Exit()
        Windows.Forms.Application.Exit()
    End Sub

    Private Sub PictureButtonUnregistered_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureButtonUnregistered.Click
        ' After the dialog closes, CheckLicense runs again. A successful registration then hides
        ' the banner, and expired days prompt for registration again.
        formRegistration.ShowDialog()
        CheckLicense()
    End Sub

End Class
#End If
