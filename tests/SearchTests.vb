Imports QuickDial

<Collection("QuickDial")>
Public Class SearchTests

    Private Shared Function Listed() As String()
        Return Device.Screen(Of UserControlSelectContact)().ListBoxContacts.Items.Cast(Of String).ToArray()
    End Function

    <Fact>
    Public Sub LettersFindByPrefixAndOneMatchGoesStraightToTheCallScreen()
        Device.Install()
        Dim oForm As formQuickDial = Device.Start()
        userControlPopupMenu.SearchAll()
        Dim oKeyboard As userControlKeyboard = Device.Screen(Of userControlKeyboard)()
        Device.Tap(oKeyboard.ButtonB)
        Assert.Equal("B", oKeyboard.TextBoxSearchString.Text)
        Assert.False(oKeyboard.ButtonWildcard.Enabled)
        ApplicationButton.Button3_Click()
        Assert.Equal({"Baker, Ben", "Brown, Bella"}, Listed())
        ApplicationButton.Button2_Click()
        Device.Tap(oKeyboard.ButtonR)
        ApplicationButton.Button3_Click()
        Assert.Equal("Brown, Bella (Brown Ltd)", Device.Screen(Of UserControlPlaceCall)().PictureButtonName.Text)
        oForm.Close()
    End Sub

    <Fact>
    Public Sub GroupsAreSearchedAnywhereInFullOrNotAtAll()
        Device.Install()
        Dim oForm As formQuickDial = Device.Start()
        userControlPopupMenu.Work()
        Dim oKeyboard As userControlKeyboard = Device.Screen(Of userControlKeyboard)()
        Device.Tap(oKeyboard.ButtonClear)
        ApplicationButton.Button3_Click()
        Assert.Equal({"Baker, Ben", "Brown, Bella", "_Helpdesk"}, Listed())
        ApplicationButton.Button2_Click()
        Device.Tap(oKeyboard.ButtonWildcard)
        Device.Tap(oKeyboard.ButtonK)
        ApplicationButton.Button3_Click()
        Assert.Equal({"Baker, Ben", "_Helpdesk"}, Listed())

        userControlPopupMenu.Favourites()
        Device.Tap(oKeyboard.ButtonClear)
        Device.Tap(oKeyboard.ButtonB)
        ApplicationButton.Button3_Click()
        Assert.Empty(Listed())
        Assert.False(oForm.PictureButtonMenu3.Enabled)
        Assert.False(Device.Screen(Of UserControlSelectContact)().PictureButtonDown.Enabled)
        oForm.Close()
    End Sub

    <Fact>
    Public Sub TheLetterIndexPointsAtTheFirstEntryAndLogsTheRest()
        Device.Install()
        Device.Start().Close()
        Assert.Equal(1, Contacts.Index("B"))
        Assert.Equal(-1, Contacts.Index("Z"))
        Assert.Equal(0, Work.Index("B"))
        Assert.Equal(-1, Contacts.IndexPosition("_Helpdesk"))
        Assert.Equal(36, Contacts.IndexPosition("?"))
        Assert.Equal(18, Contacts.IndexPosition("smith"))
        Dim sLog As String = File.ReadAllText(Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.Personal), "TalroNix/QuickDial/QuickDial.log"))
        Assert.Contains("Contacts not indexed (invalid character)" & Environment.NewLine & "_Helpdesk", sLog)
        Assert.Contains("Work Contacts not indexed (invalid character)", sLog)
    End Sub
End Class
