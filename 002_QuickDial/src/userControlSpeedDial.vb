''' <summary>
''' Lists the SpeedDial contacts, numbered from 1, at most MAX_SPEED_DIAL of them. Choosing one
''' enables menu button 3, which opens its call screen.
''' </summary>
Public Class userControlSpeedDial

    Private Shared panelInstance As userControlSpeedDial

    ''' <summary>
    ''' One instance is built lazily and reused, so the list box and its selection outlive a visit;
    ''' Display clears the rows each time.
    ''' </summary>
    Private Shared Function GetInstance() As userControlSpeedDial
        If panelInstance Is Nothing Then panelInstance = New userControlSpeedDial
        Return panelInstance
    End Function

    Public Shared Sub Display()
        Dim i As Integer
        formQuickDial.PanelClientArea.Controls.Clear()
        formQuickDial.PanelClientArea.Controls.Add(GetInstance())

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
            .ButtonType = ApplicationButton.ButtonType.RightArrow
            .SubDelegate = AddressOf ContactSelected
            ' This button starts disabled. ListBoxContacts_SelectedIndexChanged turns on
            ' PictureButtonMenu3 once a row is chosen.
            .Enabled = False
        End With
        ApplicationButton.Setup()

        GetInstance().ListBoxContacts.Items.Clear()
        ' At most MAX_SPEED_DIAL rows are listed. For example, 12 SpeedDial contacts with a limit
        ' of 9 give rows "1." to "9.".
        For i = 1 To Math.Min(SpeedDial.Count, CInt(My.Resources.MAX_SPEED_DIAL))
            GetInstance().ListBoxContacts.Items.Add(i & ". " & SpeedDial.Contact(i - 1).FirstName)
        Next
    End Sub

    Private Shared Sub ContactSelected()
        ' Rows are added in SpeedDial order from index 0, so the selected row number is also the
        ' contact's index in SpeedDial.
        Phone.SelectedContactId = SpeedDial.Contact(GetInstance().ListBoxContacts.SelectedIndex).ItemID
        UserControl.Open(UserControl.Control.PlaceCall)
    End Sub

    Private Sub ListBoxContacts_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListBoxContacts.SelectedIndexChanged
        formQuickDial.PictureButtonMenu3.Enabled = ListBoxContacts.SelectedIndex >= 0
    End Sub

End Class
