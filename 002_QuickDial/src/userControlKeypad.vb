''' <summary>
''' Shows one shared keypad panel in the main form's client area and keeps the typed phone number
''' copied into Phone.PhoneNumber. Display clears the client area, adds the lazily created instance,
''' and fills button slots 0 to 2 before ApplicationButton.Setup. Slot 2 is wired to Phone.Dial.
''' Every keypad click edits the text box, copies its text to Phone.PhoneNumber, and re-runs
''' EnableButtons, so the Delete and dial controls follow whether the number is empty.
''' </summary>
Public Class userControlKeypad
    ''' <summary>
    ''' The same instance is reused on every Display call, so the typed number is kept when the
    ''' panel is left and shown again.
    ''' </summary>
    Private Shared panelInstance As userControlKeypad

    Public Shared Sub Display()
        'Show itself
        Cursor.Current = Cursors.WaitCursor
        ' Clearing first leaves the keypad as the only control in the client area.
        formQuickDial.PanelClientArea.Controls.Clear()

        formQuickDial.PanelClientArea.Controls.Add(GetInstance)

        'System buttons IDs, don't change 
        With ApplicationButton.AppButton(0)
            .Name = "POPUP"
            .UserControl = UserControl.Control.PopupMenu
            .ButtonType = ApplicationButton.ButtonType.Logo
            .SubDelegate = Nothing
            .Enabled = True
        End With
        With ApplicationButton.AppButton(1)
            .Name = "BACK"
            .UserControl = UserControl.Control.MainMenu
            .ButtonType = ApplicationButton.ButtonType.LeftArrow
            .SubDelegate = Nothing
            .Enabled = True
        End With
        With ApplicationButton.AppButton(2)
            .Name = "FIND"
            .UserControl = Nothing
            .ButtonType = ApplicationButton.ButtonType.Phone
            ' This slot opens no panel; its delegate calls Phone.Dial, which can use the number
            ' that Keyboard_Click stores in Phone.PhoneNumber.
            .SubDelegate = New ApplicationButton.ButtonEvent(AddressOf Phone.Dial)
            .Enabled = True
        End With
        ' Setup runs only after all three slots are filled, so it sees this screen's settings.
        ApplicationButton.Setup()

        GetInstance.PictureBoxBG.Image = My.Resources.QuickDial_Plain

        EnableButtons()

        Cursor.Current = Cursors.Default
    End Sub

    '============================================================================================
    Private Shared Function GetInstance() As userControlKeypad
        If panelInstance Is Nothing Then
            panelInstance = New userControlKeypad()
        End If
        Return panelInstance
    End Function

    Private Sub Keyboard_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click, Button2.Click, Button3.Click, Button4.Click, Button5.Click, Button6.Click, Button7.Click, Button8.Click, Button9.Click, Button0.Click, ButtonPlus.Click, ButtonDelete.Click, ButtonClear.Click

        ' All thirteen buttons share this handler, and the pressed one is found by focus rather
        ' than sender; the first Focused match wins.
        Select Case True
            Case Button1.Focused : TextBoxPhoneNumber.Text &= "1"
            Case Button2.Focused : TextBoxPhoneNumber.Text &= "2"
            Case Button3.Focused : TextBoxPhoneNumber.Text &= "3"
            Case Button4.Focused : TextBoxPhoneNumber.Text &= "4"
            Case Button5.Focused : TextBoxPhoneNumber.Text &= "5"
            Case Button6.Focused : TextBoxPhoneNumber.Text &= "6"
            Case Button7.Focused : TextBoxPhoneNumber.Text &= "7"
            Case Button8.Focused : TextBoxPhoneNumber.Text &= "8"
            Case Button9.Focused : TextBoxPhoneNumber.Text &= "9"
            Case Button0.Focused : TextBoxPhoneNumber.Text &= "0"
            Case ButtonPlus.Focused : TextBoxPhoneNumber.Text &= "+"
            Case ButtonDelete.Focused
                Select Case True
                    ' Delete removes the selected span, so "12345" with start 1 and length 2
                    ' becomes "145"; without a selection it drops the last character, and on empty
                    ' text it does nothing.
                    Case TextBoxPhoneNumber.SelectionLength > 0 : TextBoxPhoneNumber.Text = TextBoxPhoneNumber.Text.Remove(TextBoxPhoneNumber.SelectionStart, TextBoxPhoneNumber.SelectionLength)
                    Case TextBoxPhoneNumber.Text.Length > 0 : TextBoxPhoneNumber.Text = TextBoxPhoneNumber.Text.Remove(TextBoxPhoneNumber.Text.Length() - 1, 1) 'Delete trailing character
                End Select
            Case ButtonClear.Focused : TextBoxPhoneNumber.Text = ""
        End Select

        TextBoxPhoneNumber.SelectionStart = TextBoxPhoneNumber.Text.Length
        TextBoxPhoneNumber.ScrollToCaret()
        Phone.PhoneNumber = TextBoxPhoneNumber.Text

        EnableButtons()
    End Sub

    'Enable/Disable buttons
    Private Shared Sub EnableButtons()
        Select Case True
            ' An empty number disables Delete and PictureButtonMenu3, and any text enables both.
            Case GetInstance.TextBoxPhoneNumber.Text.Length = 0 _
                : GetInstance.ButtonDelete.Enabled = False : formQuickDial.PictureButtonMenu3.Enabled = False
            Case Else : GetInstance.ButtonDelete.Enabled = True : formQuickDial.PictureButtonMenu3.Enabled = True
        End Select

    End Sub

End Class
