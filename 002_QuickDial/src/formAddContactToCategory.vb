' Lists the contacts not yet in the category chosen by userControlSettings.ContactType and lets
' the user add one of them to it. The Load handler fills ListBoxContacts and the shared iIndex map
' together, one list row per contact that passes the filter. ButtonAdd_Click then reads iIndex to
' find the chosen contact in Contacts. So Load must run before Add.
Option Explicit On
Option Strict On
#If PocketPC Then
Public Class formAddContactToCategory

    ''' <summary>
    ''' Maps a list box row to its position in Contacts. It is sized again from Contacts.Count on
    ''' each load, which gives Count + 1 slots, so contacts read after the first use fit.
    ''' </summary>
    Private Shared iIndex(Contacts.Count) As Int32

    Private Sub AddContactToCategory_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim iCount As Int32

        ' The placeholder is replaced for the four known categories; any other ContactType leaves
        ' '[CATEGORY]' in the label.
        LabelInfo.Text = "Select contacts to add to the '[CATEGORY]' category"
        Select Case userControlSettings.ContactType
            Case userControlSettings.ContactTypes.Favourites
                LabelInfo.Text = LabelInfo.Text.Replace("[CATEGORY]", "Favourites")
            Case userControlSettings.ContactTypes.PictureDial
                LabelInfo.Text = LabelInfo.Text.Replace("[CATEGORY]", "Picture Dial")
            Case userControlSettings.ContactTypes.Work
                LabelInfo.Text = LabelInfo.Text.Replace("[CATEGORY]", "Work")
            Case userControlSettings.ContactTypes.SpeedDial
                LabelInfo.Text = LabelInfo.Text.Replace("[CATEGORY]", "Speed Dial")
        End Select

        ListBoxContacts.Items.Clear()
        ' ReDim without Preserve resets every slot to zero, so no row mapping from a previous load
        ' survives.
        ReDim iIndex(Contacts.Count)
        ' The loop counts from 1, so each contact is read at iCount - 1. For example, with five
        ' contacts where contact 1 is already a favourite, rows 0 to 3 map to contacts 0, 2, 3 and
        ' 4.
        For iCount = 1 To Contacts.Count
            With Contacts.Contact(iCount - 1)
                Select Case userControlSettings.ContactType
                    Case userControlSettings.ContactTypes.Favourites
                        If .Favourite Then Continue For
                    Case userControlSettings.ContactTypes.PictureDial
                        If .PictureDial Then Continue For
                        ' Picture Dial also leaves out contacts that have no picture, even when
                        ' they are not yet in the category.
                        If Not .PictureAvailable Then Continue For
                    Case userControlSettings.ContactTypes.Work
                        If .Work Then Continue For
                    Case userControlSettings.ContactTypes.SpeedDial
                        If .SpeedDial Then Continue For
                End Select
                ListBoxContacts.Items.Add(.FileAs)
                ' Right after Add, the new row's index is Items.Count - 1, which pairs that row
                ' with its Contacts position.
                iIndex(ListBoxContacts.Items.Count - 1) = iCount - 1
            End With
        Next

    End Sub

    Private Sub ButtonAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonAdd.Click
        ' With no row selected the click does nothing, and the dialog stays open.
        If ListBoxContacts.SelectedIndex < 0 Then Exit Sub

        ' The contact is found through iIndex, because list rows and Contacts positions differ
        ' once any contact is filtered out.
        Dim selectedContact As Contacts.ContactRecord = Contacts.Contact(iIndex(ListBoxContacts.SelectedIndex))
        With selectedContact
            .CategoryUpdateStatus = Contacts.CategoryUpdateStatus.Add
            Select Case userControlSettings.ContactType
                Case userControlSettings.ContactTypes.Favourites
                    .Favourite = True
                    userControlSettings.SelectedFavourites.Add(selectedContact)
                Case userControlSettings.ContactTypes.PictureDial
                    .PictureDial = True
                    userControlSettings.SelectedPictureDial.Add(selectedContact)
                Case userControlSettings.ContactTypes.Work
                    .Work = True
                    userControlSettings.SelectedWork.Add(selectedContact)
                Case userControlSettings.ContactTypes.SpeedDial
                    .SpeedDial = True
                    userControlSettings.SelectedSpeedDial.Add(selectedContact)
            End Select
        End With
        ' The changed record is stored back at the same Contacts position it was read from.
        Contacts.Contact(iIndex(ListBoxContacts.SelectedIndex)) = selectedContact
        ' The OK result tells the caller that a contact was added. Cancel closes the dialog
        ' without changing anything.
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    Private Sub ButtonCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonCancel.Click
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

End Class
#End If
