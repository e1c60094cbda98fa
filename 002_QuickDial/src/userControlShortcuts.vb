' Shows one shared grid of nine shortcut buttons in the main form's client panel and lets the user
' pick one and launch it. Display puts the lazily created instance into the panel and sets up the
' three application buttons: a popup logo, a back arrow to the main menu, and a right arrow that
' calls Launch. It then refills the grid through RefreshMenu. Tapping a grid button goes through
' RefreshButton, which moves the highlight and stores the chosen slot as a shared 1-based number
' that Launch turns into a Settings.Shortcut array position. RefreshMenu disables the form's third
' menu button, and an accepted selection enables it again.
Imports TalroNix.PictureButton
Imports Microsoft.WindowsMobile.Telephony

Public Class userControlShortcuts

    ''' <summary>
    ''' One instance is reused by every Display call, so the control is kept in this field even
    ''' after the panel's controls are cleared.
    ''' </summary>
    Private Shared panelInstance As userControlShortcuts
    ''' <summary>
    ''' Holds the 1-based number of the highlighted slot, where 0 means nothing has been picked. It
    ''' is shared so the Shared Launch can read it. Launch subtracts one, so slot 4 reads
    ''' Settings.Shortcut(3).
    ''' </summary>
    Private Shared iSelectedShortcut As Integer = 0
    Private Enum PopupMenuOption
        [Settings] = 1
    End Enum
    ''' <summary>
    ''' The three AppButton entries are filled in before ApplicationButton.Setup is called.
    ''' RefreshMenu then rebuilds the grid from Settings on every call, so changed shortcuts show
    ''' each time the panel is shown.
    ''' </summary>
    Public Shared Sub Display()
        Cursor.Current = Cursors.WaitCursor

        'Display the user control
        formQuickDial.PanelClientArea.Controls.Clear()
        formQuickDial.PanelClientArea.Controls.Add(GetInstance)

        Dim iButtonIndex As Integer = 0
        ' Slot 0 is the logo button that opens the popup menu control. It has no delegate.
        ApplicationButton.AppButton(iButtonIndex).Name = "POPUP"
        ApplicationButton.AppButton(iButtonIndex).UserControl = UserControl.Control.PopupMenu
        ApplicationButton.AppButton(iButtonIndex).ButtonType = ApplicationButton.ButtonType.Logo
        ApplicationButton.AppButton(iButtonIndex).SubDelegate = Nothing
        ApplicationButton.AppButton(iButtonIndex).Enabled = True

        iButtonIndex = 1
        ' Slot 1 is the left arrow that returns to the main menu control.
        ApplicationButton.AppButton(iButtonIndex).Name = "BACK"
        ApplicationButton.AppButton(iButtonIndex).UserControl = UserControl.Control.MainMenu
        ApplicationButton.AppButton(iButtonIndex).ButtonType = ApplicationButton.ButtonType.LeftArrow
        ApplicationButton.AppButton(iButtonIndex).SubDelegate = Nothing
        ApplicationButton.AppButton(iButtonIndex).Enabled = True

        iButtonIndex = 2
        ' Slot 2 has no target control. Instead its delegate runs Launch for the current
        ' selection.
        ApplicationButton.AppButton(iButtonIndex).Name = "LAUNCH"
        ApplicationButton.AppButton(iButtonIndex).UserControl = Nothing
        ApplicationButton.AppButton(iButtonIndex).ButtonType = ApplicationButton.ButtonType.RightArrow
        ApplicationButton.AppButton(iButtonIndex).SubDelegate = New ApplicationButton.ButtonEvent(AddressOf Launch)
        ApplicationButton.AppButton(iButtonIndex).Enabled = True

        ApplicationButton.Setup()
        GetInstance.RefreshMenu()
        GetInstance.PictureBoxBG.Image = My.Resources.QuickDial_Plain

        Cursor.Current = Cursors.Default
    End Sub

    ''' <summary>
    ''' Creates the control on first use and returns that same object on later calls.
    ''' </summary>
    Private Shared Function GetInstance() As userControlShortcuts
        If panelInstance Is Nothing Then
            panelInstance = New userControlShortcuts()
        End If
        Return panelInstance
    End Function

    ''' <summary>
    ''' Passes the selected shortcut's command line to the launcher, turning the 1-based slot number
    ''' into a 0-based array index.
    ''' </summary>
    Private Shared Sub Launch()
        TalroNix.WMLib.Shortcuts.Launch( _
            Settings.Shortcut(iSelectedShortcut - 1).CommandLine)
    End Sub


    ''' <summary>
    ''' Each handler passes its own slot number, which matches the button's suffix, to
    ''' RefreshButton.
    ''' </summary>
    Private Sub PictureButtonApp1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureButtonApp1.Click
        RefreshButton(1)
    End Sub

    Private Sub PictureButtonApp2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureButtonApp2.Click
        RefreshButton(2)
    End Sub

    Private Sub PictureButtonApp3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureButtonApp3.Click
        RefreshButton(3)
    End Sub

    Private Sub PictureButtonApp4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureButtonApp4.Click
        RefreshButton(4)
    End Sub

    Private Sub PictureButtonApp5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureButtonApp5.Click
        RefreshButton(5)
    End Sub

    Private Sub PictureButtonApp6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureButtonApp6.Click
        RefreshButton(6)
    End Sub

    Private Sub PictureButtonApp7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureButtonApp7.Click
        RefreshButton(7)
    End Sub

    Private Sub PictureButtonApp8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureButtonApp8.Click
        RefreshButton(8)
    End Sub

    Private Sub PictureButtonApp9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureButtonApp9.Click
        RefreshButton(9)
    End Sub

    ''' <summary>
    ''' Moves the highlight from the previous slot to the new one and records the new slot for
    ''' Launch.
    ''' </summary>
    Private Sub RefreshButton(ByVal iNewShortcut As Integer)
        ' A slot whose command line is an empty string is ignored, so the highlight and the stored
        ' selection stay as they were.
        If (Settings.Shortcut(iNewShortcut - 1).CommandLine = "") Then
            Exit Sub
        End If

        ' Unhighlights the previous slot. When it is 0, no Case matches and nothing is cleared.
        Select Case iSelectedShortcut
            Case 1
                PictureButtonApp1.SelectedState = False
            Case 2
                PictureButtonApp2.SelectedState = False
            Case 3
                PictureButtonApp3.SelectedState = False
            Case 4
                PictureButtonApp4.SelectedState = False
            Case 5
                PictureButtonApp5.SelectedState = False
            Case 6
                PictureButtonApp6.SelectedState = False
            Case 7
                PictureButtonApp7.SelectedState = False
            Case 8
                PictureButtonApp8.SelectedState = False
            Case 9
                PictureButtonApp9.SelectedState = False
        End Select

        ' Enables the third menu button once a selection is accepted. RefreshMenu disables it
        ' again.
        formQuickDial.PictureButtonMenu3.Enabled = True

        ' For example, with slot 3 selected, clicking button 7 clears button 3, stores 7 and
        ' highlights button 7. Launch then reads Settings.Shortcut(6).
        iSelectedShortcut = iNewShortcut
        Select Case iSelectedShortcut
            Case 1
                PictureButtonApp1.SelectedState = True
            Case 2
                PictureButtonApp2.SelectedState = True
            Case 3
                PictureButtonApp3.SelectedState = True
            Case 4
                PictureButtonApp4.SelectedState = True
            Case 5
                PictureButtonApp5.SelectedState = True
            Case 6
                PictureButtonApp6.SelectedState = True
            Case 7
                PictureButtonApp7.SelectedState = True
            Case 8
                PictureButtonApp8.SelectedState = True
            Case 9
                PictureButtonApp9.SelectedState = True
            ' A number outside 1 to 9 is still stored above, but no button is highlighted.
            Case Else
                Exit Sub
        End Select
    End Sub

    Private Sub RefreshMenu()
        Dim iCnt As Integer = 0
        ' Stays disabled until RefreshButton accepts a selection.
        formQuickDial.PictureButtonMenu3.Enabled = False

        ' Every icon and caption is blanked first, so slots the loop skips show as empty buttons.
        PictureButtonApp1.Icon = Nothing
        PictureButtonApp2.Icon = Nothing
        PictureButtonApp3.Icon = Nothing
        PictureButtonApp4.Icon = Nothing
        PictureButtonApp5.Icon = Nothing
        PictureButtonApp6.Icon = Nothing
        PictureButtonApp7.Icon = Nothing
        PictureButtonApp8.Icon = Nothing
        PictureButtonApp9.Icon = Nothing
        PictureButtonApp1.Text = ""
        PictureButtonApp2.Text = ""
        PictureButtonApp3.Text = ""
        PictureButtonApp4.Text = ""
        PictureButtonApp5.Text = ""
        PictureButtonApp6.Text = ""
        PictureButtonApp7.Text = ""
        PictureButtonApp8.Text = ""
        PictureButtonApp9.Text = ""

        ' The MAX_SHORTCUTS resource is converted with CInt. Slot n reads Settings.Shortcut(n -
        ' 1), and any number above 9 matches no Case, so it fills no button.
        For iCnt = 1 To CInt(My.Resources.MAX_SHORTCUTS)
            ' Entries whose command line equals vbNullChar keep the blank icon and caption. This
            ' test uses vbNullChar, whereas RefreshButton tests for an empty string.
            If (Settings.Shortcut(iCnt - 1).CommandLine = vbNullChar) Then
                Continue For
            End If

            Select Case iCnt
                Case 1
                    PictureButtonApp1.Icon = Settings.Shortcut(iCnt - 1).Icon
                    PictureButtonApp1.Text = Settings.Shortcut(iCnt - 1).Name
                    ' Only filled buttons are reset to unhighlighted here. Skipped buttons keep
                    ' their current SelectedState.
                    PictureButtonApp1.SelectedState = False
                Case 2
                    PictureButtonApp2.Icon = Settings.Shortcut(iCnt - 1).Icon
                    PictureButtonApp2.Text = Settings.Shortcut(iCnt - 1).Name
                    PictureButtonApp2.SelectedState = False
                Case 3
                    PictureButtonApp3.Icon = Settings.Shortcut(iCnt - 1).Icon
                    PictureButtonApp3.Text = Settings.Shortcut(iCnt - 1).Name
                    PictureButtonApp3.SelectedState = False
                Case 4
                    PictureButtonApp4.Icon = Settings.Shortcut(iCnt - 1).Icon
                    PictureButtonApp4.Text = Settings.Shortcut(iCnt - 1).Name
                    PictureButtonApp4.SelectedState = False
                Case 5
                    PictureButtonApp5.Icon = Settings.Shortcut(iCnt - 1).Icon
                    PictureButtonApp5.Text = Settings.Shortcut(iCnt - 1).Name
                    PictureButtonApp5.SelectedState = False
                Case 6
                    PictureButtonApp6.Icon = Settings.Shortcut(iCnt - 1).Icon
                    PictureButtonApp6.Text = Settings.Shortcut(iCnt - 1).Name
                    PictureButtonApp6.SelectedState = False
                Case 7
                    PictureButtonApp7.Icon = Settings.Shortcut(iCnt - 1).Icon
                    PictureButtonApp7.Text = Settings.Shortcut(iCnt - 1).Name
                    PictureButtonApp7.SelectedState = False
                Case 8
                    PictureButtonApp8.Icon = Settings.Shortcut(iCnt - 1).Icon
                    PictureButtonApp8.Text = Settings.Shortcut(iCnt - 1).Name
                    PictureButtonApp8.SelectedState = False
                Case 9
                    PictureButtonApp9.Icon = Settings.Shortcut(iCnt - 1).Icon
                    PictureButtonApp9.Text = Settings.Shortcut(iCnt - 1).Name
                    PictureButtonApp9.SelectedState = False
            End Select
        Next iCnt

        ' Resumes layout of the control after all the button changes above.
        Me.ResumeLayout()
    End Sub

End Class
