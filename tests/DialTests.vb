Imports QuickDial

''' <summary>
''' The shared xUnit collection keeps these classes from running side by side. Each test rewrites
''' the same registry key, licence file, device-folder variable and static program state through
''' Device.Install.
''' </summary>
<Collection("QuickDial")>
Public Class DialTests

    <Fact>
    Public Sub TheKeypadTypesDeletesClearsAndDialsTheNumber()
        Device.Install()
        Dim oForm As formQuickDial = Device.Start()
        Device.Tap(oForm.PictureButtonMenu1)
        Device.Tap(Device.Screen(Of userControlPopupMenu)().Option6)
        Dim oKeypad As userControlKeypad = Device.Screen(Of userControlKeypad)()
        Assert.False(oKeypad.ButtonDelete.Enabled)
        Assert.False(oForm.PictureButtonMenu3.Enabled)
        ' The taps build "+4410". Delete with no selection then drops the last character, which
        ' leaves "+441".
        For Each oKey As Control In {oKeypad.ButtonPlus, oKeypad.Button4, oKeypad.Button4, oKeypad.Button1, oKeypad.Button0, oKeypad.ButtonDelete}
            Device.Tap(oKey)
        Next
        Assert.Equal("+441", oKeypad.TextBoxPhoneNumber.Text)
        Assert.True(oForm.PictureButtonMenu3.Enabled)
        ' Selecting characters 1 and 2 marks "44", so Delete removes the whole selection rather
        ' than one character, and "+1" remains.
        oKeypad.TextBoxPhoneNumber.Select(1, 2)
        Device.Tap(oKeypad.ButtonDelete)
        Assert.Equal("+1", oKeypad.TextBoxPhoneNumber.Text)
        Device.Tap(oKeypad.ButtonClear)
        Assert.Equal("", oKeypad.TextBoxPhoneNumber.Text)
        Assert.False(oKeypad.ButtonDelete.Enabled)
        Assert.False(oForm.PictureButtonMenu3.Enabled)
        Device.Tap(oKeypad.Button9)
        Device.Tap(oKeypad.Button8)
        ' Calling writes the dialled number to calls.txt in the device folder, so the file holds
        ' just "98".
        Device.Tap(oForm.PictureButtonMenu3)
        Assert.Equal({"98"}, File.ReadAllLines(Device.DeviceFile("calls.txt")))
        oForm.Close()
    End Sub

    <Fact>
    Public Sub PictureDialShowsThePicturedContactsAndCallsTheChosenOne()
        ' The swap leaves Anna and Dana as the only PictureDial contacts. Dana's row names
        ' anna.png, so button 2 gets a picture, while the unused third button gets no picture and
        ' no text.
        Device.Install(sContacts:=Device.ContactLines.Replace("Favourites, SpeedDial", "PictureDial"))
        Dim oForm As formQuickDial = Device.Start()
        userControlPopupMenu.PictureDial()
        Dim oScreen As userControlPictureDial = Device.Screen(Of userControlPictureDial)()
        Assert.Equal({"Anna", "Dana", ""}, {oScreen.PictureButton1.Text, oScreen.PictureButton2.Text, oScreen.PictureButton3.Text})
        Assert.NotNull(oScreen.PictureButton2.Image)
        Assert.Null(oScreen.PictureButton3.Image)
        ' No picture chosen yet, or a blank one tapped: the call key stays off.
        Assert.False(oForm.PictureButtonMenu3.Enabled)
        Device.Tap(oScreen.PictureButton3)
        Assert.False(oScreen.PictureButton3.SelectedState OrElse oForm.PictureButtonMenu3.Enabled)
        Device.Tap(oScreen.PictureButton2)
        Assert.True(oScreen.PictureButton2.SelectedState)
        Assert.True(oForm.PictureButtonMenu3.Enabled)
        Device.Tap(oForm.PictureButtonMenu3)
        ' Dana's row has no company, so the call screen shows her display name alone.
        Assert.Equal("Davies, Dana", Device.Screen(Of UserControlPlaceCall)().PictureButtonName.Text)
        ' Dana leaves Picture Dial in Settings: her blank button is no longer selected.
        Dim oSettings As userControlSettings = SettingsTests.OpenGroups()
        oSettings.ComboBoxContactType.SelectedIndex = userControlSettings.ContactTypes.PictureDial
        ' In the PictureDial group, index 1 is Dana, after Anna. Button3_Click saves Settings, and
        ' calling PictureDial again rebuilds the buttons from the changed group.
        oSettings.ListBoxGroup.SelectedIndex = 1
        oSettings.ButtonRemove.PerformClick()
        ApplicationButton.Button3_Click()
        userControlPopupMenu.PictureDial()
        Assert.False(oScreen.PictureButton2.SelectedState OrElse oForm.PictureButtonMenu3.Enabled)
        Settings.DisplayNames = False
        userControlPopupMenu.PictureDial()
        Assert.Equal("", oScreen.PictureButton1.Text)
        oForm.Close()
    End Sub

    <Fact>
    Public Sub SpeedDialNamesComeFromTheContactsStore()
        ' Bella's first name is removed, so the test shows that a contact without a first name
        ' takes its display name instead.
        Device.Install(sContacts:=Device.ContactLines.Replace("	Bella	", "		"))
        Device.Start().Close()
        Assert.Equal({"Anna", "Brown, Bella"}, Enumerable.Range(0, SpeedDial.Count).Select(Function(i) SpeedDial.Contact(i).FirstName))
    End Sub
End Class
