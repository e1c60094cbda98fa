Imports Microsoft.Win32
Imports QuickDial

''' <summary>
''' This shares the QuickDial collection, since Save here writes the same registry key and contacts
''' file the other classes rely on.
''' </summary>
<Collection("QuickDial")>
Public Class SettingsTests

    ''' <summary>Changes an option, a shortcut and two groups on the open Settings screen.</summary>
    Private Shared Sub MakeChanges(ByVal oForm As formQuickDial)
        ' EditSettings opens Settings directly, and menu button 1 stays off while that screen is
        ' shown.
        userControlPopupMenu.EditSettings()
        Dim oSettings As userControlSettings = Device.Screen(Of userControlSettings)()
        Assert.False(oForm.PictureButtonMenu1.Enabled)
        oSettings.CheckBoxMenuClicks.Checked = False
        oSettings.TextBoxPreferredName.Text = "Office"
        oSettings.TabControlSettings.SelectedTab = oSettings.TabPageShortcuts
        oSettings.ListBoxShortcuts.SelectedIndex = 0
        ' Choosing Calendar fills the properties dialog's command line. Any dialog other than
        ' formShortcutProperties is closed with Cancel.
        oSettings.ComboBoxProgram.SelectedItem = "Calendar"
        Device.Answer(DialogResult.Cancel, Sub() oSettings.ButtonProperties.PerformClick(),
                      Sub(oDialog As formShortcutProperties)
                          Assert.Equal("\Windows\calendar.exe", oDialog.TextBoxCommandLine.Text)
                          oDialog.TextBoxShortcutName.Text = "Diary"
                          oDialog.MenuItemOK.PerformClick()
                      End Sub)
        Assert.Equal("1. Diary", oSettings.ListBoxShortcuts.Items(0))
        oSettings.TabControlSettings.SelectedTab = oSettings.TabPageGroups
        ' Favourites: the first contact not yet in it is Baker, Ben.
        Device.Answer(DialogResult.Cancel, Sub() oSettings.ButtonAdd.PerformClick(),
                      Sub(oDialog As formAddContactToCategory)
                          ' Index 0 of the add dialog is the first contact not yet in Favourites.
                          ' It is appended after the two members already there.
                          oDialog.ListBoxContacts.SelectedIndex = 0
                          oDialog.ButtonAdd.PerformClick()
                      End Sub)
        Assert.Equal({"Adams, Anna", "Davies, Dana", "Baker, Ben"}, oSettings.ListBoxGroup.Items.Cast(Of String))
        oSettings.ComboBoxContactType.SelectedIndex = userControlSettings.ContactTypes.Work
        ' In the Work group, index 1 is Brown, Bella, between Baker and _Helpdesk, so removing it
        ' leaves two contacts.
        oSettings.ListBoxGroup.SelectedIndex = 1
        oSettings.ButtonRemove.PerformClick()
        Assert.Equal({"Baker, Ben", "_Helpdesk"}, oSettings.ListBoxGroup.Items.Cast(Of String))
    End Sub

    <Fact>
    Public Sub CancelKeepsEverythingAndSaveWritesRegistryContactsPopupAndShortcuts()
        Device.Install()
        Dim oForm As formQuickDial = Device.Start()
        ' The file's text is kept so the test can show that Cancel leaves it exactly as it was.
        Dim sContacts As String = File.ReadAllText(Device.DeviceFile("contacts.txt"))

        MakeChanges(oForm)
        ' Button2_Click drops every change. No MenuClicks value or Shortcut1 name is written, the
        ' contacts file is unchanged, the preferred name is still Work, and Contacts.Contact(1) is
        ' still not a favourite.
        ApplicationButton.Button2_Click()
        Assert.IsType(Of userControlMainMenu)(oForm.PanelClientArea.Controls(0))
        Assert.Null(Registry.GetValue(Device.Key & "\Config", "MenuClicks", Nothing))
        Assert.Equal("", Registry.GetValue(Device.Key & "\Shortcut1", "Name", ""))
        Assert.Equal(sContacts, File.ReadAllText(Device.DeviceFile("contacts.txt")))
        Assert.Equal("Work", Settings.PreferredName)
        Assert.False(Contacts.Contact(1).Favourite)

        MakeChanges(oForm)
        ' Button3_Click saves everything. Booleans go to the registry as "FALSE", and the first
        ' list entry is stored under Shortcut1.
        ApplicationButton.Button3_Click()
        Assert.Equal("FALSE", Registry.GetValue(Device.Key & "\Config", "MenuClicks", Nothing))
        Assert.Equal("Office", Registry.GetValue(Device.Key & "\Config", "PreferredName", Nothing))
        Assert.Equal("Diary", Registry.GetValue(Device.Key & "\Shortcut1", "Name", Nothing))
        Assert.Equal("\Windows\calendar.exe", Registry.GetValue(Device.Key & "\Shortcut1", "CommandLine", Nothing))
        Dim sLines As String() = File.ReadAllLines(Device.DeviceFile("contacts.txt"))
        ' Favourites is added after Baker's existing Work category. Brown's row loses Work and
        ' keeps only SpeedDial.
        Assert.Equal("Work, Favourites", sLines(1).Split(vbTab)(5))
        Assert.Equal("SpeedDial", sLines(2).Split(vbTab)(5))
        ' The popup entry at 3 takes the saved preferred name as its text. The counts are 3
        ' favourites (Anna, Dana, Baker) and 2 Work contacts (Baker, _Helpdesk).
        Assert.Equal("Office", DirectCast(userControlPopupMenu.PopupMenu(3), Object).Text)
        Assert.Equal(3, Favourites.Count)
        Assert.Equal(2, Work.Count)
        userControlPopupMenu.Shortcuts()
        Assert.Equal("Diary", Device.Screen(Of userControlShortcuts)().PictureButtonApp1.Text)
        oForm.Close()
    End Sub

    ''' <summary>Opens Settings on its Groups tab.</summary>
    Friend Shared Function OpenGroups() As userControlSettings
        userControlPopupMenu.EditSettings()
        Dim oSettings As userControlSettings = Device.Screen(Of userControlSettings)()
        oSettings.TabControlSettings.SelectedTab = oSettings.TabPageGroups
        Return oSettings
    End Function

    <Fact>
    Public Sub ContactsReadLaterCanBeAddedAndAnEmptyCategoryListGetsJustTheNewOne()
        Device.Install()
        Dim oForm As formQuickDial = Device.Start()
        Dim oSettings As userControlSettings = OpenGroups()
        ' With the default contacts, Add opens one dialog, which is closed with Cancel without
        ' being used.
        Device.Answer(DialogResult.Cancel, Sub() oSettings.ButtonAdd.PerformClick())
        Assert.Single(Device.Dialogs)
        oForm.Close()
        Device.Install(sContacts:=Device.ContactLines & Device.MoreContacts)
        oForm = Device.Start()
        oSettings = OpenGroups()
        ' Favourites: the rows not yet in it are the four other contacts and the four new ones.
        Device.Answer(DialogResult.Cancel, Sub() oSettings.ButtonAdd.PerformClick(),
                      Sub(oDialog As formAddContactToCategory)
                          ' The pick is made by text, because the eight unfiled rows sit in one
                          ' list and an index alone would depend on their order.
                          oDialog.ListBoxContacts.SelectedIndex = oDialog.ListBoxContacts.Items.IndexOf("Green, Gil")
                          oDialog.ButtonAdd.PerformClick()
                      End Sub)
        ApplicationButton.Button3_Click()
        Assert.Equal("Favourites", File.ReadAllLines(Device.DeviceFile("contacts.txt"))(8).Split(vbTab)(5))
        oForm.Close()
    End Sub
End Class
