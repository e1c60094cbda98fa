Imports QuickDial

<Collection("QuickDial")>
Public Class SpeedDialTests

    <Fact>
    Public Sub ListsTheSpeedDialContactsAndCallsTheChosenOne()
        ' Dana's categories become SpeedDial, so the group is Anna, Bella and Dana, numbered from
        ' 1 and shown by first name.
        Device.Install(sContacts:=Device.ContactLines.Replace("Favourites, PictureDial", "SpeedDial"))
        Dim oForm As formQuickDial = Device.Start()
        userControlPopupMenu.SpeedDial()
        Dim oScreen As userControlSpeedDial = Device.Screen(Of userControlSpeedDial)()
        Assert.Equal({"1. Anna", "2. Bella", "3. Dana"}, oScreen.ListBoxContacts.Items.Cast(Of String))
        Assert.False(oForm.PictureButtonMenu3.Enabled)
        ' Setting the selection in code, with no tap, turns on the call key. Index 1 is Bella, who
        ' is shown with her company on the call screen.
        oScreen.ListBoxContacts.SelectedIndex = 1
        Assert.True(oForm.PictureButtonMenu3.Enabled)
        ApplicationButton.Button3_Click()
        Assert.Equal("Brown, Bella (Brown Ltd)", Device.Screen(Of UserControlPlaceCall)().PictureButtonName.Text)
        oForm.Close()
    End Sub

    <Fact>
    Public Sub AnEmptySpeedDialKeepsButtonThreeDisabled()
        ' Removing the SpeedDial category from every row leaves nothing to list or to call.
        Device.Install(sContacts:=Device.ContactLines.Replace("SpeedDial", ""))
        Dim oForm As formQuickDial = Device.Start()
        userControlPopupMenu.SpeedDial()
        Assert.Empty(Device.Screen(Of userControlSpeedDial)().ListBoxContacts.Items)
        Assert.False(oForm.PictureButtonMenu3.Enabled)
        oForm.Close()
    End Sub
End Class
