Imports QuickDial

<Collection("QuickDial")>
Public Class SearchTests

    ''' <summary>
    ''' Returns the entries of the contact-selection list in the order they are shown.
    ''' </summary>
    Private Shared Function Listed() As String()
        Return Device.Screen(Of UserControlSelectContact)().ListBoxContacts.Items.Cast(Of String).ToArray()
    End Function

    <Fact>
    Public Sub LettersFindByPrefixAndOneMatchGoesStraightToTheCallScreen()
        Device.Install()
        Dim oForm As formQuickDial = Device.Start()
        Device.Tap(oForm.PictureButtonMenu1)
        Device.Tap(Device.Screen(Of userControlPopupMenu)().Option1)
        Dim oKeyboard As userControlKeyboard = Device.Screen(Of userControlKeyboard)()
        Device.Tap(oKeyboard.ButtonB)
        Assert.Equal("B", oKeyboard.TextBoxSearchString.Text)
        Assert.False(oKeyboard.ButtonWildcard.Enabled)
        ' "B" matches the display names that begin with B: Baker and Brown. _Helpdesk and the rest
        ' are left out.
        Device.Tap(oForm.PictureButtonMenu3)
        Assert.Equal({"Baker, Ben", "Brown, Bella"}, Listed())
        Device.Tap(oForm.PictureButtonMenu2)
        Device.Tap(oKeyboard.ButtonR)
        ' "BR" leaves only Brown, Bella. A single match skips the list and goes to the call
        ' screen, where the company is added in brackets.
        Device.Tap(oForm.PictureButtonMenu3)
        Assert.Equal("Brown, Bella (Brown Ltd)", Device.Screen(Of UserControlPlaceCall)().PictureButtonName.Text)
        oForm.Close()
    End Sub

    <Fact>
    Public Sub GroupsAreSearchedAnywhereInFullOrNotAtAll()
        Device.Install()
        Dim oForm As formQuickDial = Device.Start()
        Device.Tap(oForm.PictureButtonMenu1)
        Device.Tap(Device.Screen(Of userControlPopupMenu)().Option4)
        Dim oKeyboard As userControlKeyboard = Device.Screen(Of userControlKeyboard)()
        ' With an empty search string, the search lists the whole Work group in name order.
        Device.Tap(oKeyboard.ButtonClear)
        Device.Tap(oForm.PictureButtonMenu3)
        Assert.Equal({"Baker, Ben", "Brown, Bella", "_Helpdesk"}, Listed())
        Device.Tap(oForm.PictureButtonMenu2)
        ' After Wildcard, K matches anywhere in the name. Baker and _Helpdesk contain a k; Brown
        ' does not.
        Device.Tap(oKeyboard.ButtonWildcard)
        Device.Tap(oKeyboard.ButtonK)
        Device.Tap(oForm.PictureButtonMenu3)
        Assert.Equal({"Baker, Ben", "_Helpdesk"}, Listed())

        Device.Tap(oForm.PictureButtonMenu1)
        Device.Tap(Device.Screen(Of userControlPopupMenu)().Option2)
        Device.Tap(oKeyboard.ButtonClear)
        ' Favourites holds only Anna and Dana, so no favourite starts with B. With the list empty,
        ' both the call key and the Down button stay off.
        Device.Tap(oKeyboard.ButtonB)
        Device.Tap(oForm.PictureButtonMenu3)
        Assert.Empty(Listed())
        Assert.False(oForm.PictureButtonMenu3.Enabled)
        Assert.False(Device.Screen(Of UserControlSelectContact)().PictureButtonDown.Enabled)
        oForm.Close()

        ' With no favourites at all, the whole list is empty and no error is shown.
        Device.Install(sContacts:=Device.ContactLines.Replace("Favourites", "Family"))
        oForm = Device.Start()
        Device.Tap(oForm.PictureButtonMenu1)
        Device.Tap(Device.Screen(Of userControlPopupMenu)().Option2)
        Device.Tap(Device.Screen(Of userControlKeyboard)().ButtonClear)
        ' Answer records every dialog the empty search opens, so an empty Dialogs list shows that
        ' none was raised.
        Device.Answer(DialogResult.OK, Sub() Device.Tap(oForm.PictureButtonMenu3))
        Assert.Empty(Device.Dialogs)
        Assert.Empty(Listed())
        oForm.Close()
    End Sub

    <Fact>
    Public Sub TheLetterIndexPointsAtTheFirstEntryAndLogsTheRest()
        Device.Install()
        Device.Start().Close()
        ' Baker, Ben is entry 1 of all contacts, after Adams, and entry 0 of the Work group. No
        ' name starts with Z.
        Assert.Equal(1, Contacts.Index("B"))
        Assert.Equal(-1, Contacts.Index("Z"))
        Assert.Equal(0, Work.Index("B"))
        ' _Helpdesk begins with a character the index does not accept, so it gets no position and
        ' is written to QuickDial.log. It is in Work too, so the Work list logs its own heading.
        Assert.Equal(-1, Contacts.IndexPosition("_Helpdesk"))
        Assert.Equal(36, Contacts.IndexPosition("?"))
        Assert.Equal(18, Contacts.IndexPosition("smith"))
        Dim sLog As String = File.ReadAllText(Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.Personal), "TalroNix/QuickDial/QuickDial.log"))
        Assert.Contains("Contacts not indexed (invalid character)" & Environment.NewLine & "_Helpdesk", sLog)
        Assert.Contains("Work Contacts not indexed (invalid character)", sLog)
    End Sub
End Class
