' Shows an on-screen letter keyboard for building a contact search string inside the main form's
' client panel. Display clears that panel and adds the one shared instance. It then fills
' title-bar slots 0 to 2, calls Setup, and shows an image for the current search type. Every
' keyboard button is wired to one click handler, which edits the search textbox, copies its text
' into Contacts.SearchString and switches the Delete and Wildcard buttons on or off. Because the
' instance is reused, the typed text is kept between calls to Display.
Imports Microsoft.WindowsMobile.Telephony
Imports Microsoft.WindowsMobile.Status
Imports QuickDial.ApplicationButton
Imports QuickDial.UserControl
Public Class userControlKeyboard

#Region "Declarations"

    ''' <summary>
    ''' The single shared instance, created on the first GetInstance call and returned on every
    ''' later one.
    ''' </summary>
    Private Shared panelInstance As userControlKeyboard
    Public iNow As Date

#End Region

#Region "Public Methods"

    ''' <summary>
    ''' Before loading the keyboard, records the current search type, cast to a Control value, as
    ''' UserControlSelectContact.CalledFrom. The hourglass cursor is shown only while the panel and
    ''' buttons are rebuilt.
    ''' </summary>
    Public Shared Sub Display()

        'Show the hourglass
        Cursor.Current = Cursors.WaitCursor

        'Set the calling control (return control)
        UserControlSelectContact.CalledFrom = CType(Phone.SearchType, Control)

        'Load clientarea with our userControlKeyboard
        formQuickDial.PanelClientArea.Controls.Clear()
        ' The same instance is added each time, so the textbox and the state of the Delete and
        ' Wildcard buttons carry over from the last visit.
        formQuickDial.PanelClientArea.Controls.Add(GetInstance())

        'Setup Title bar
        '===============

        Dim i As Integer
        'POPUP MENU
        i = 0
        ' Each of slots 0 to 2 gets a name, a target control value, an icon type, no delegate and
        ' an enabled flag. All three are filled before Setup is called.
        AppButton(i).Name = "POPUP"
        AppButton(i).UserControl = Control.PopupMenu
        AppButton(i).ButtonType = ButtonType.Logo
        AppButton(i).SubDelegate = Nothing
        AppButton(i).Enabled = True

        'BACK
        i = 1
        AppButton(i).Name = "BACK"
        AppButton(i).UserControl = Control.MainMenu
        AppButton(i).ButtonType = ButtonType.LeftArrow
        AppButton(i).SubDelegate = Nothing
        AppButton(i).Enabled = True

        'FIND/SEARCH
        i = 2
        AppButton(i).Name = "FIND"
        AppButton(i).UserControl = Control.SelectContact
        AppButton(i).ButtonType = ButtonType.RightArrow
        AppButton(i).SubDelegate = Nothing
        AppButton(i).Enabled = True

        'Actually 'Setup' the buttons
        Setup()

        'Display searchtype (image)
        DisplaySearchType()

        'Hide the hourglass
        Cursor.Current = Cursors.Default

    End Sub

    Private Shared Sub SetupPopupMenu()
        'Don't bother doing anything
    End Sub

    ''' <summary>
    ''' Picks the image from Phone.SearchType. A value other than these three cases leaves the
    ''' previous image in place.
    ''' </summary>
    Private Shared Sub DisplaySearchType()

        'Display Search Type chosen
        Select Case Phone.SearchType
            Case Phone.SearchTypes.Favourites
                GetInstance().PictureButtonSearchType.Image = My.Resources.SearchType_Favourites
            Case Phone.SearchTypes.SearchAll
                GetInstance().PictureButtonSearchType.Image = My.Resources.SearchType_Search
            Case Phone.SearchTypes.Work
                GetInstance().PictureButtonSearchType.Image = My.Resources.SearchType_Work
        End Select

    End Sub

    ''' <summary>
    ''' Creates the control on first use and hands back that same object on every later call.
    ''' </summary>
    Private Shared Function GetInstance() As userControlKeyboard
        If panelInstance Is Nothing Then
            panelInstance = New userControlKeyboard
        End If
        Return panelInstance
    End Function

#End Region

#Region "Events"

    ''' <summary>
    ''' Handles 29 buttons: the 26 letters plus Wildcard, Delete and Clear. The clicked button is
    ''' found through its Focused state, not through sender. If no listed button has focus, Case
    ''' Else changes nothing, but the caret, SearchString and enablement steps below still run.
    ''' </summary>
    Private Sub Keyboard_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonWildcard.Click, ButtonClear.Click, ButtonDelete.Click, ButtonZ.Click, ButtonY.Click, ButtonX.Click, ButtonW.Click, ButtonV.Click, ButtonU.Click, ButtonT.Click, ButtonS.Click, ButtonR.Click, ButtonQ.Click, ButtonP.Click, ButtonO.Click, ButtonN.Click, ButtonM.Click, ButtonL.Click, ButtonK.Click, ButtonJ.Click, ButtonI.Click, ButtonH.Click, ButtonG.Click, ButtonF.Click, ButtonE.Click, ButtonD.Click, ButtonC.Click, ButtonB.Click, ButtonA.Click

        ' Cases are tested in order and only the first one that is true runs.
        Select Case True
            Case ButtonA.Focused
                TextBoxSearchString.Text = TextBoxSearchString.Text + "A"
            Case ButtonB.Focused
                TextBoxSearchString.Text = TextBoxSearchString.Text + "B"
            Case ButtonC.Focused
                TextBoxSearchString.Text = TextBoxSearchString.Text + "C"
            Case ButtonD.Focused
                TextBoxSearchString.Text = TextBoxSearchString.Text + "D"
            Case ButtonE.Focused
                TextBoxSearchString.Text = TextBoxSearchString.Text + "E"
            Case ButtonF.Focused
                TextBoxSearchString.Text = TextBoxSearchString.Text + "F"
            Case ButtonG.Focused
                TextBoxSearchString.Text = TextBoxSearchString.Text + "G"
            Case ButtonH.Focused
                TextBoxSearchString.Text = TextBoxSearchString.Text + "H"
            Case ButtonI.Focused
                TextBoxSearchString.Text = TextBoxSearchString.Text + "I"
            Case ButtonJ.Focused
                TextBoxSearchString.Text = TextBoxSearchString.Text + "J"
            Case ButtonK.Focused
                TextBoxSearchString.Text = TextBoxSearchString.Text + "K"
            Case ButtonL.Focused
                TextBoxSearchString.Text = TextBoxSearchString.Text + "L"
            Case ButtonM.Focused
                TextBoxSearchString.Text = TextBoxSearchString.Text + "M"
            Case ButtonN.Focused
                TextBoxSearchString.Text = TextBoxSearchString.Text + "N"
            Case ButtonO.Focused
                TextBoxSearchString.Text = TextBoxSearchString.Text + "O"
            Case ButtonP.Focused
                TextBoxSearchString.Text = TextBoxSearchString.Text + "P"
            Case ButtonQ.Focused
                TextBoxSearchString.Text = TextBoxSearchString.Text + "Q"
            Case ButtonR.Focused
                TextBoxSearchString.Text = TextBoxSearchString.Text + "R"
            Case ButtonS.Focused
                TextBoxSearchString.Text = TextBoxSearchString.Text + "S"
            Case ButtonT.Focused
                TextBoxSearchString.Text = TextBoxSearchString.Text + "T"
            Case ButtonU.Focused
                TextBoxSearchString.Text = TextBoxSearchString.Text + "U"
            Case ButtonV.Focused
                TextBoxSearchString.Text = TextBoxSearchString.Text + "V"
            Case ButtonW.Focused
                TextBoxSearchString.Text = TextBoxSearchString.Text + "W"
            Case ButtonX.Focused
                TextBoxSearchString.Text = TextBoxSearchString.Text + "X"
            Case ButtonY.Focused
                TextBoxSearchString.Text = TextBoxSearchString.Text + "Y"
            Case ButtonZ.Focused
                TextBoxSearchString.Text = TextBoxSearchString.Text + "Z"
            Case ButtonWildcard.Focused
                ' Wildcard is enabled only while the text is empty, so this button can add "?"
                ' only as the first character.
                TextBoxSearchString.Text = TextBoxSearchString.Text + "?"
            Case ButtonDelete.Focused
                ' A selection takes priority over the last character. On empty text with no
                ' selection, neither case matches and the text stays the same.
                Select Case True
                    Case TextBoxSearchString.SelectionLength > 0
                        ' For example, "ABCD" with SelectionStart 1 and SelectionLength 2 becomes
                        ' "AD".
                        TextBoxSearchString.Text = TextBoxSearchString.Text.Remove(TextBoxSearchString.SelectionStart, TextBoxSearchString.SelectionLength)
                    Case TextBoxSearchString.Text.Length > 0
                        ' For example, "ABC" becomes "AB".
                        TextBoxSearchString.Text = TextBoxSearchString.Text.Remove(TextBoxSearchString.Text.Length - 1, 1)
                End Select
            Case ButtonClear.Focused
                TextBoxSearchString.Text = ""
            Case Else
        End Select

        ' Moves the caret to the end after every edit, so the textbox scrolls to the newest
        ' letter.
        TextBoxSearchString.SelectionStart = TextBoxSearchString.Text.Length
        TextBoxSearchString.ScrollToCaret()

        'Set the search string so we may use it for searching when the find button (ok) is pressed.
        Contacts.SearchString = TextBoxSearchString.Text

        'Determine enablement of Delete/Wildcard button
        Select Case True
            ' Empty text, such as after Clear, disables Delete and enables Wildcard. After "A" is
            ' typed, Delete is enabled and Wildcard is disabled until the text is empty again.
            Case TextBoxSearchString.Text.Length = 0                         'TextBoxSearchString is empty
                ButtonDelete.Enabled = False
                ButtonWildcard.Enabled = True
            Case Else
                ButtonDelete.Enabled = True
                ButtonWildcard.Enabled = False
        End Select


    End Sub

    Private Sub ButtonDelete_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ButtonDelete.KeyDown

    End Sub
#End Region
    
End Class
