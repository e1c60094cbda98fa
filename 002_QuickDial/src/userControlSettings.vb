''' <summary>
''' The Settings screen: the options that Settings.Save writes, who is in each contact group and
''' the nine shortcuts. Changes are kept here until Save; Cancel drops them.
''' </summary>
Public Class userControlSettings

    ''' <summary>
    ''' The values follow the order of the names that Display puts into ComboBoxContactType, so the
    ''' handler can cast SelectedIndex straight to a ContactTypes. For example, row 2 gives Work.
    ''' </summary>
    Public Enum ContactTypes
        Favourites = 0
        PictureDial = 1
        Work = 2
        SpeedDial = 3
    End Enum

    ''' <summary>
    ''' This is created on the first GetInstance call and reused by every later Display. Controls
    ''' and shared lists therefore outlive one visit to the screen, which is why Display clears and
    ''' refills each of them.
    ''' </summary>
    Private Shared panelInstance As userControlSettings

    ''' <summary>
    ''' The group being edited, read by formAddContactToCategory.
    ''' </summary>
    Public Shared ContactType As ContactTypes = ContactTypes.Favourites
    ''' <summary>
    ''' These are working copies of the four groups, refilled from Favourites, PictureDial, Work and
    ''' SpeedDial by Display. ButtonRemove_Click only marks an entry's CategoryUpdateStatus and
    ''' never takes it out of the list, so list positions stay stable for m_GroupRows.
    ''' </summary>
    Public Shared SelectedFavourites As New ArrayList
    Public Shared SelectedPictureDial As New ArrayList
    Public Shared SelectedWork As New ArrayList
    Public Shared SelectedSpeedDial As New ArrayList

    ''' <summary>
    ''' Working copy of the shortcuts, written to Settings only on Save.
    ''' </summary>
    Private Shared m_Shortcut(8) As Shortcuts.Shortcut
    ''' <summary>
    ''' Contacts as they were when the screen opened; adding to a group marks Contacts at once.
    ''' </summary>
    Private Shared m_SavedContacts As ArrayList
    ''' <summary>
    ''' Maps each row of ListBoxGroup to its position in the group's Selected list.
    ''' </summary>
    Private Shared m_GroupRows As New ArrayList

    Private Shared Function GetInstance() As userControlSettings
        If panelInstance Is Nothing Then panelInstance = New userControlSettings
        Return panelInstance
    End Function

#Region "The shortcut being edited (formShortcutProperties)"
    ''' <summary>
    ''' With no row selected, SelectedIndex is -1, and the clamp turns that into slot 0. The
    ''' properties below then read and write the first shortcut instead of indexing m_Shortcut with
    ''' -1.
    ''' </summary>
    Private Shared ReadOnly Property SelectedSlot() As Integer
        Get
            Return Math.Max(0, GetInstance().ListBoxShortcuts.SelectedIndex)
        End Get
    End Property

    ''' <summary>
    ''' formShortcutProperties writes the name here. It stays in m_Shortcut until SaveSettings
    ''' copies the array into Settings.Shortcut.
    ''' </summary>
    Public Shared Property ShortcutName() As String
        Get
            Return m_Shortcut(SelectedSlot).Name
        End Get
        Set(ByVal value As String)
            m_Shortcut(SelectedSlot).Name = value
        End Set
    End Property

    Public Shared ReadOnly Property CommandLine() As String
        Get
            Return m_Shortcut(SelectedSlot).CommandLine
        End Get
    End Property

    Public Shared ReadOnly Property IconResource() As String
        Get
            Return m_Shortcut(SelectedSlot).IconResource
        End Get
    End Property

    Public Shared ReadOnly Property IconResourceIndex() As Integer
        Get
            Return m_Shortcut(SelectedSlot).IconResourceIndex
        End Get
    End Property
#End Region

    ''' <summary>
    ''' Display must run before the group and shortcut handlers are used, because it fills
    ''' m_SavedContacts, the four Selected lists and m_Shortcut that they work on.
    ''' </summary>
    Public Shared Sub Display()
        Dim i As Integer
        formQuickDial.PanelClientArea.Controls.Clear()
        formQuickDial.PanelClientArea.Controls.Add(GetInstance())

        ' The logo button is shown but disabled on this screen. Buttons 1 and 2 run CancelSettings
        ' and SaveSettings through SubDelegate instead of opening another control.
        With ApplicationButton.AppButton(0)
            .Name = "POPUP"
            .UserControl = UserControl.Control.PopupMenu
            .ButtonType = ApplicationButton.ButtonType.Logo
            .SubDelegate = Nothing
            .Enabled = False
        End With
        With ApplicationButton.AppButton(1)
            .Name = "CANCEL"
            .UserControl = Nothing
            .ButtonType = ApplicationButton.ButtonType.Cancel
            .SubDelegate = AddressOf CancelSettings
            .Enabled = True
        End With
        With ApplicationButton.AppButton(2)
            .Name = "SAVE"
            .UserControl = Nothing
            .ButtonType = ApplicationButton.ButtonType.Save
            .SubDelegate = AddressOf SaveSettings
            .Enabled = True
        End With
        ApplicationButton.Setup()

        With GetInstance()
            .CheckBoxMenuClicks.Checked = Settings.MenuClicks
            .CheckBoxSingleScroll.Checked = Settings.SingleScroll
            .CheckBoxDisplayNames.Checked = Settings.DisplayNames
            ' The startup tick comes from WMLib, keyed by the product name, rather than from
            ' Settings, although SaveSettings writes it to Settings.AutomaticStartup.
            .CheckBoxAutomaticStartup.Checked = TalroNix.WMLib.Shortcuts.StartUp.AutomaticStartup(My.Resources.PRODUCT)
            .ComboBoxDefaultSearchType.Items.Clear()
            ' SelectedIndex is set from the stored value and saved back from SelectedIndex. This
            ' only lines up while the Phone.SearchTypes values run 0, 1, 2… in name order; the
            ' same holds for Contacts.ShowAs below.
            .ComboBoxDefaultSearchType.Items.AddRange([Enum].GetNames(GetType(Phone.SearchTypes)))
            .ComboBoxDefaultSearchType.SelectedIndex = Settings.DefaultSearchType
            .ComboBoxShowNamesAs.Items.Clear()
            .ComboBoxShowNamesAs.Items.AddRange([Enum].GetNames(GetType(Contacts.ShowAs)))
            .ComboBoxShowNamesAs.SelectedIndex = Settings.ShowNamesAs
            .TextBoxPreferredName.Text = Settings.PreferredName
        End With

        ' The snapshot is taken before any group edit, because adding to a group marks Contacts at
        ' once. CancelSettings puts this copy back into Contacts.AllContacts.
        m_SavedContacts = Contacts.AllContacts.Clone()
        SelectedFavourites.Clear()
        ' Entries are copied by index 0 to Count - 1, so a group with no contacts leaves its list
        ' empty.
        For i = 1 To Favourites.Count
            SelectedFavourites.Add(Favourites.Contact(i - 1))
        Next
        SelectedPictureDial.Clear()
        For i = 1 To PictureDial.Count
            SelectedPictureDial.Add(PictureDial.Contact(i - 1))
        Next
        SelectedWork.Clear()
        For i = 1 To Work.Count
            SelectedWork.Add(Work.Contact(i - 1))
        Next
        SelectedSpeedDial.Clear()
        For i = 1 To SpeedDial.Count
            SelectedSpeedDial.Add(SpeedDial.Contact(i - 1))
        Next
        With GetInstance().ComboBoxContactType
            .Items.Clear()
            .Items.AddRange([Enum].GetNames(GetType(ContactTypes)))
            ' Going through -1 first makes the move to Favourites raise SelectedIndexChanged even
            ' if Favourites was already shown. RefreshGroup then lists the freshly copied entries;
            ' the handler ignores the -1.
            .SelectedIndex = -1
            .SelectedIndex = ContactTypes.Favourites
        End With

        ' m_Shortcut holds slots 0 to 8, so MAX_SHORTCUTS must not exceed 9.
        For i = 1 To My.Resources.MAX_SHORTCUTS
            m_Shortcut(i - 1) = Settings.Shortcut(i - 1)
        Next
        With GetInstance().ComboBoxProgram
            .Items.Clear()
            ' The blank first row lets the user empty a slot. ComboBoxProgram_SelectedIndexChanged
            ' turns "" into an empty name and command line.
            .Items.Add("")
            ' Each program is a nested type of Properties. The change handler finds it again by
            ' this name with GetNestedType.
            For Each oProgram As Type In GetType(TalroNix.WMLib.Shortcuts.Properties).GetNestedTypes()
                .Items.Add(oProgram.Name)
            Next
        End With
        ' Slot 0 starts selected, which also gives SelectedSlot a real row.
        GetInstance().RefreshShortcuts(0)
    End Sub

    ''' <summary>
    ''' Any value other than the three listed cases falls back to Favourites.
    ''' </summary>
    Private Function SelectedGroup() As ArrayList
        Select Case ContactType
            Case ContactTypes.PictureDial
                Return SelectedPictureDial
            Case ContactTypes.Work
                Return SelectedWork
            Case ContactTypes.SpeedDial
                Return SelectedSpeedDial
            Case Else
                Return SelectedFavourites
        End Select
    End Function

    ''' <summary>
    ''' Lists the chosen group's entries that are not marked Remove.
    ''' </summary>
    Private Sub RefreshGroup()
        Dim i As Integer
        Dim oContact As Contacts.ContactRecord
        ListBoxGroup.Items.Clear()
        m_GroupRows.Clear()
        ' Only entries not marked Remove get a row, and m_GroupRows keeps each row's list
        ' position. For example, for entries [A, B marked Remove, C], the rows are A and C and
        ' m_GroupRows is [0, 2], so row 1 maps to entry 2.
        For i = 1 To SelectedGroup.Count
            oContact = SelectedGroup(i - 1)
            If oContact.CategoryUpdateStatus <> Contacts.CategoryUpdateStatus.Remove Then
                ListBoxGroup.Items.Add(oContact.FileAs)
                m_GroupRows.Add(i - 1)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Rebuilding the list drops the selection, so iSlot is selected again. Resetting
    ''' ComboBoxProgram to -1 lets picking the same program again still raise its change event; that
    ''' handler exits on -1.
    ''' </summary>
    Private Sub RefreshShortcuts(ByVal iSlot As Integer)
        Dim i As Integer
        ListBoxShortcuts.Items.Clear()
        For i = 1 To My.Resources.MAX_SHORTCUTS
            ListBoxShortcuts.Items.Add(i & ". " & m_Shortcut(i - 1).Name)
        Next
        ListBoxShortcuts.SelectedIndex = iSlot
        ComboBoxProgram.SelectedIndex = -1
    End Sub

    Private Sub ComboBoxContactType_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBoxContactType.SelectedIndexChanged
        If ComboBoxContactType.SelectedIndex < 0 Then Exit Sub
        ContactType = ComboBoxContactType.SelectedIndex
        RefreshGroup()
    End Sub

    Private Sub ButtonAdd_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonAdd.Click
        Dim oForm As New formAddContactToCategory
        ' The group is relisted only when the dialog returns OK; formAddContactToCategory reads
        ' ContactType to know which group it is for.
        If oForm.ShowDialog() = DialogResult.OK Then RefreshGroup()
    End Sub

    Private Sub ButtonRemove_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonRemove.Click
        If ListBoxGroup.SelectedIndex < 0 Then Exit Sub
        ' The row is turned into its position in the group list through m_GroupRows, since hidden
        ' Remove entries make the two differ.
        Dim iEntry As Integer = m_GroupRows(ListBoxGroup.SelectedIndex)
        Dim oContact As Contacts.ContactRecord = SelectedGroup().Item(iEntry)
        oContact.CategoryUpdateStatus = Contacts.CategoryUpdateStatus.Remove
        ' Writing the record back into the list is what stores the change if ContactRecord is a
        ' structure, because Item then hands out a copy.
        SelectedGroup().Item(iEntry) = oContact
        RefreshGroup()
    End Sub

    ''' <summary>
    ''' Gives the chosen slot the program picked from WMLib's Shortcuts.Properties, or empties it.
    ''' </summary>
    Private Sub ComboBoxProgram_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBoxProgram.SelectedIndexChanged
        If ComboBoxProgram.SelectedIndex < 0 Then Exit Sub
        Dim sProgram As String = ComboBoxProgram.SelectedItem
        Dim sCommandLine As String = ""
        If sProgram <> "" Then
            ' GetValue with Nothing as its target reads a Shared property. Appending "" turns a
            ' Nothing result into an empty string.
            sCommandLine = GetType(TalroNix.WMLib.Shortcuts.Properties).GetNestedType(sProgram).GetProperty("CommandLine").GetValue(Nothing, Nothing) & ""
        End If
        With m_Shortcut(SelectedSlot)
            .Name = sProgram
            .CommandLine = sCommandLine
            ' The icon is taken from the program's own file, at index 0, so a blank program gives
            ' an empty resource.
            .IconResource = sCommandLine
            .IconResourceIndex = 0
            .Icon = TalroNix.WMLib.Graphics.ExtractAppIcon.ExtractIcon(sCommandLine, True, 0)
        End With
        ' SelectedSlot is read before RefreshShortcuts clears the list, so the edited slot stays
        ' selected afterwards.
        RefreshShortcuts(SelectedSlot)
    End Sub

    Private Sub ButtonProperties_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonProperties.Click
        Dim oForm As New formShortcutProperties
        ' On OK the list is rebuilt so that a name changed through ShortcutName shows in its row.
        If oForm.ShowDialog() = DialogResult.OK Then RefreshShortcuts(SelectedSlot)
    End Sub

    ''' <summary>
    ''' The controls and shortcuts are copied into Settings before Settings.Save and Contacts.Save.
    ''' After that, the popup menu is rebuilt and Phone.SearchType is set from the saved values, and
    ''' only then does the screen close.
    ''' </summary>
    Private Shared Sub SaveSettings()
        Dim i As Integer
        With GetInstance()
            Settings.MenuClicks = .CheckBoxMenuClicks.Checked
            Settings.SingleScroll = .CheckBoxSingleScroll.Checked
            Settings.DisplayNames = .CheckBoxDisplayNames.Checked
            Settings.AutomaticStartup = .CheckBoxAutomaticStartup.Checked
            Settings.DefaultSearchType = .ComboBoxDefaultSearchType.SelectedIndex
            Settings.ShowNamesAs = .ComboBoxShowNamesAs.SelectedIndex
            Settings.PreferredName = .TextBoxPreferredName.Text
        End With
        For i = 1 To My.Resources.MAX_SHORTCUTS
            Settings.Shortcut(i - 1) = m_Shortcut(i - 1)
        Next
        Settings.Save()
        Contacts.Save()
        userControlPopupMenu.SetupPopupMenu()
        Phone.SearchType = Settings.DefaultSearchType
        UserControl.Close()
    End Sub

    ''' <summary>
    ''' Only the contacts are rolled back here. The controls and m_Shortcut keep the unsaved edits,
    ''' which Display overwrites from Settings on the next visit.
    ''' </summary>
    Private Shared Sub CancelSettings()
        Contacts.AllContacts = m_SavedContacts
        UserControl.Close()
    End Sub

End Class
