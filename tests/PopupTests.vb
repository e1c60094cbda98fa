Imports QuickDial

<Collection("QuickDial")>
Public Class PopupTests

    <Fact>
    Public Sub MenuButtonOneTogglesThePopupAndEachOptionOpensItsScreen()
        Device.Install()
        Dim oForm As formQuickDial = Device.Start()
        Device.Tap(oForm.PictureButtonMenu1)
        Dim oPopup As userControlPopupMenu = Device.Screen(Of userControlPopupMenu)()
        Dim oOptions As Control() = {oPopup.Option1, oPopup.Option2, oPopup.Option3, oPopup.Option4, oPopup.Option5, oPopup.Option6, oPopup.Option7, oPopup.Option8, oPopup.Option9}
        Assert.Equal({"Search", "Favourites", "PictureDial", "Work", "SpeedDial", "Keypad", "Shortcuts", "Settings", "Exit"}, oOptions.Select(Function(o) o.Text))
        Assert.All(oOptions, Sub(o) Assert.True(o.Visible))
        Assert.False(oForm.PictureButtonMenu3.Enabled)
        Device.Tap(oForm.PictureButtonMenu1)
        Assert.Empty(oForm.PanelClientArea.Controls.OfType(Of userControlPopupMenu))
        Assert.IsType(Of userControlMainMenu)(oForm.PanelClientArea.Controls(0))

        ' Search, Favourites and Work all open the keyboard screen. This list lines up with
        ' Option1 to Option8 and leaves Exit out.
        Dim oScreens As Type() = {GetType(userControlKeyboard), GetType(userControlKeyboard), GetType(userControlPictureDial), GetType(userControlKeyboard),
                                  GetType(userControlSpeedDial), GetType(userControlKeypad), GetType(userControlShortcuts), GetType(userControlSettings)}
        For i As Integer = 0 To 7
            ' Choosing an option replaces the popup, so each pass reopens it first. Assert.Single
            ' checks that the previous screen was removed.
            Device.Tap(oForm.PictureButtonMenu1)
            Device.Tap(oOptions(i))
            Assert.Equal(oScreens(i), oForm.PanelClientArea.Controls(0).GetType())
            Assert.Single(oForm.PanelClientArea.Controls)
        Next
        Assert.Equal(UserControl.Control.Settings, UserControl.Current)
        ' Button2_Click leaves Settings without saving. The popup's Exit option then ends the
        ' program, which hides the form.
        ApplicationButton.Button2_Click()
        Device.Tap(oForm.PictureButtonMenu1)
        Device.Tap(oPopup.Option9)
        Assert.False(oForm.Visible)
    End Sub

    <Fact>
    Public Sub AHelpRequestLeavesTheProgramRunning()
        Device.Install()
        Dim oForm As formQuickDial = Device.Start()
        Dim oArgs As New HelpEventArgs(Point.Empty)
        ' Any dialog the help request opens is closed with OK. The form stays visible with the
        ' main menu still showing.
        Device.Answer(DialogResult.OK, Sub() Device.Raise(oForm, "OnHelpRequested", oArgs))
        Assert.True(oForm.Visible)
        Assert.IsType(Of userControlMainMenu)(oForm.PanelClientArea.Controls(0))
        oForm.Close()
    End Sub
End Class
