Imports QuickDial

''' <summary>
''' xUnit does not run tests of one collection in parallel. These tests share QuickDial's static
''' screens and the device files, so they rely on that.
''' </summary>
<Collection("QuickDial")>
Public Class CallTests

    <Fact>
    Public Sub TheListShowsNamesAsSetAndMovesByFiveOrOneWithinItsEnds()
        Device.Install(sContacts:=Device.ContactLines & Device.MoreContacts)
        Microsoft.Win32.Registry.SetValue(Device.Key & "\Config", "ShowNamesAs", "1")
        ' With SingleScroll off, the down and up buttons move five rows at a time until this test
        ' switches it on.
        Microsoft.Win32.Registry.SetValue(Device.Key & "\Config", "SingleScroll", "FALSE")
        Dim oForm As formQuickDial = Device.Start()
        userControlPopupMenu.SearchAll()
        Device.Tap(Device.Screen(Of userControlKeyboard)().ButtonClear)
        ApplicationButton.Button3_Click()
        Dim oList As UserControlSelectContact = Device.Screen(Of UserControlSelectContact)()
        Assert.Equal("Anna Adams", oList.ListBoxContacts.Items(0))
        ' Row 9 holds a single space. The moves show the list stops there: down gives 5, then 9
        ' rather than 10, and up gives 4, then 0.
        Assert.Equal(" ", oList.ListBoxContacts.Items(9))
        Dim iMoves As New List(Of Integer)
        For Each oButton As Control In {oList.PictureButtonDown, oList.PictureButtonDown, oList.PictureButtonUp, oList.PictureButtonUp}
            Device.Tap(oButton)
            iMoves.Add(oList.ListBoxContacts.SelectedIndex)
        Next
        Assert.Equal({5, 9, 4, 0}, iMoves)
        ' Settings is changed in memory, so the next down move from row 0 goes to 1 instead of 5.
        Settings.SingleScroll = True
        Device.Tap(oList.PictureButtonDown)
        Assert.Equal(1, oList.ListBoxContacts.SelectedIndex)
        ApplicationButton.Button3_Click()
        ' Button 3 with row 1 selected opens the call screen for that contact. The name shown
        ' there, Ben Baker, is the second row's contact.
        Assert.Equal("Ben Baker", Device.Screen(Of UserControlPlaceCall)().PictureButtonName.Text)
        oForm.Close()
    End Sub

    ''' <summary>
    ''' This sets the chosen contact and opens the call screen directly, skipping the list.
    ''' </summary>
    Private Shared Function OpenCall(ByVal iContact As Integer) As UserControlPlaceCall
        Phone.SelectedContactId = New Microsoft.WindowsMobile.PocketOutlook.ItemId(iContact)
        UserControl.Open(UserControl.Control.PlaceCall)
        Return Device.Screen(Of UserControlPlaceCall)()
    End Function

    <Fact>
    Public Sub TheCallScreenDialsTheChosenNumberOnlyWhenThePhoneIsFree()
        Device.Install()
        Dim oForm As formQuickDial = Device.Start()
        Dim oCall As UserControlPlaceCall = OpenCall(1)
        ' The name button shows FileAs followed by the company in brackets.
        Assert.Equal("Adams, Anna (Acme)", oCall.PictureButtonName.Text)
        Assert.Equal(New Size(20, 30), oCall.PictureButtonContactPicture.Image.Size)
        Assert.True(oCall.PictureButtonHome.Enabled AndAlso oCall.PictureButtonWork.Enabled AndAlso oCall.PictureButtonMobile.Enabled)
        Assert.Equal("No phone selected", oCall.LabelPhoneNumber.Text)
        Assert.False(oForm.PictureButtonMenu3.Enabled)
        ' Opening and closing the popup leaves the dial key off while no number is chosen.
        ApplicationButton.Button1_Click()
        ApplicationButton.Button1_Click()
        Assert.False(oForm.PictureButtonMenu3.Enabled)
        Dim oNormal As Size = oCall.PictureButtonContactPicture.Size
        ' The expected dialog entry equals FileAs, which the PocketOutlook stub's ShowDialog uses
        ' as the message box caption. Viewing the card still leaves the dial key off.
        Device.Answer(DialogResult.OK, Sub() Device.Tap(oCall.PictureButtonName))
        Assert.Equal({"Adams, Anna"}, Device.Dialogs)
        Assert.False(oForm.PictureButtonMenu3.Enabled)
        Device.Tap(oCall.PictureButtonMobile)
        Assert.Equal("07700 900001", oCall.LabelPhoneNumber.Text)
        Assert.True(oCall.PictureButtonMobile.SelectedState)
        Assert.True(oForm.PictureButtonMenu3.Enabled)
        ApplicationButton.Button3_Click()
        ' The dial key reaches the Telephony stub, whose Talk appends the number to calls.txt.
        Assert.Equal({"07700 900001"}, File.ReadAllLines(Device.DeviceFile("calls.txt")))
        ' Tapping the picture docks it to fill the screen and turns menu button 1 off. A second
        ' tap undocks it and brings the dial key back.
        Device.Tap(oCall.PictureButtonContactPicture)
        Assert.Equal(DockStyle.Fill, oCall.PictureButtonContactPicture.Dock)
        Assert.False(oForm.PictureButtonMenu1.Enabled)
        Device.Tap(oCall.PictureButtonContactPicture)
        Assert.Equal(DockStyle.None, oCall.PictureButtonContactPicture.Dock)
        Assert.Equal(oCall.PictureButtonContactPicture.Size, oCall.PictureButtonContactPicture.ClientSize)
        Assert.True(oForm.PictureButtonMenu3.Enabled)
        ' A picture left enlarged is back to its own size when the screen is shown again.
        Device.Tap(oCall.PictureButtonContactPicture)
        oCall = OpenCall(1)
        Assert.Equal(DockStyle.None, oCall.PictureButtonContactPicture.Dock)
        Assert.Equal(oNormal, oCall.PictureButtonContactPicture.Size)

        oCall = OpenCall(4)
        Assert.Equal("No phone numbers", oCall.LabelPhoneNumber.Text)
        Assert.False(oCall.PictureButtonHome.Enabled OrElse oCall.PictureButtonWork.Enabled OrElse oCall.PictureButtonMobile.Enabled)
        Assert.False(oCall.PictureButtonMobile.SelectedState)

        ' The Status stub reads this line, so PhoneActiveCallCount is 1 for the next call screen.
        ' Choosing a number then shows it but leaves the dial key off.
        File.AppendAllText(Device.DeviceFile("state.txt"), "PhoneActiveCallCount=1" & vbLf)
        oCall = OpenCall(3)
        Assert.False(oCall.PictureButtonWork.Enabled)
        Assert.Equal(16, oCall.PictureButtonContactPicture.Image.Width)
        Device.Tap(oCall.PictureButtonHome)
        Assert.Equal("0101 444444", oCall.LabelPhoneNumber.Text)
        Assert.False(oForm.PictureButtonMenu3.Enabled)
        oForm.Close()
    End Sub
End Class
