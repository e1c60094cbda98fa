' Shows a single shared contact-picker panel in the main form's client area and turns the chosen
' entry into a contact item ID for placing a call. Display installs the panel, sets up the three
' application buttons and the arrow images, then calls RefreshListbox. RefreshListbox rebuilds the
' shared sListbox through Contacts.FindContacts and copies its names into the list box. Add
' appends one pair of display name and ID to sListbox. Because the list box rows are filled in
' sListbox order, ContactSelected can use the selected row index directly as the index into
' sListbox.
Imports Microsoft.WindowsMobile.PocketOutlook
Imports TalroNix.PictureButton

Public Class UserControlSelectContact

    ''' <summary>
    ''' One entry per contact: the name shown in the list box and the PocketOutlook item ID that is
    ''' handed to Phone when the entry is chosen.
    ''' </summary>
    Public Structure Listbox
        Dim Name As String
        Dim ItemID As ItemId
    End Structure
    ''' <summary>
    ''' Shared across calls; holds boxed Listbox values in the same order as the rows of
    ''' ListBoxContacts.
    ''' </summary>
    Private Shared sListbox As New ArrayList
    Private Shared panelInstance As UserControlSelectContact
    ''' <summary>
    ''' The control this picker was opened from; RefreshListbox checks it when exactly one contact
    ''' is found.
    ''' </summary>
    Private Shared m_CalledFrom As UserControl.Control

    Public Shared Property CalledFrom() As UserControl.Control
        Get
            Return m_CalledFrom
        End Get
        Set(ByVal Value As UserControl.Control)
            m_CalledFrom = Value
        End Set
    End Property

    ''' <summary>
    ''' Creates the panel on first use and reuses it afterwards. RefreshListbox and ContactSelected
    ''' read panelInstance directly, so Display must call GetInstance before them.
    ''' </summary>
    Private Shared Function GetInstance() As UserControlSelectContact
        If panelInstance Is Nothing Then
            panelInstance = New UserControlSelectContact()
        End If
        Return panelInstance
    End Function

    Public Shared Sub Display(Optional ByVal bReadContacts As Boolean = True)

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
            .UserControl = UserControl.Previous
            .ButtonType = ApplicationButton.ButtonType.LeftArrow
            .SubDelegate = Nothing
            .Enabled = True
        End With
        With ApplicationButton.AppButton(2)
            .Name = "SELECT"
            .UserControl = Nothing
            .ButtonType = ApplicationButton.ButtonType.RightArrow
            ' SELECT runs ContactSelected instead of opening a control directly.
            .SubDelegate = AddressOf ContactSelected
            .Enabled = True
        End With
        ApplicationButton.Setup()


        With GetInstance().PictureButtonUp
            .Enabled = True
            .Image = My.Resources.btnUpArrow
            .ImagePressed = My.Resources.btnUpArrow_Pressed
            .ImageDisabled = My.Resources.btnUpArrow_Disabled
            .BackgroundImage = My.Resources.QuickDial_Plain
        End With
        With GetInstance().PictureButtonDown
            .Enabled = True
            .Image = My.Resources.btnDownArrow
            .ImageDisabled = My.Resources.btnDownArrow_Disabled
            .ImagePressed = My.Resources.btnDownArrow_Pressed
            .BackgroundImage = My.Resources.QuickDial_Plain
        End With

        ' With bReadContacts False, the existing rows and selection are kept and only the
        ' count-based branch runs again.
        RefreshListbox(bReadContacts)

        ' Stops here when this picker is not the current control, so focus and button state are
        ' only set while it is the active screen.
        If UserControl.Current <> UserControl.Control.SelectContact Then Exit Sub

        ' With no rows, the arrow buttons and the third menu button are disabled.
        If GetInstance.ListBoxContacts.Items.Count = 0 Then
            GetInstance.PictureButtonUp.Enabled = False
            GetInstance.PictureButtonDown.Enabled = False
            formQuickDial.PictureButtonMenu3.Enabled = False
        End If

        Cursor.Current = Cursors.Default
        GetInstance.ListBoxContacts.Focus()

    End Sub


    Private Shared Sub RefreshListbox(ByVal bReadContacts As Boolean)
        Dim iCount As Integer = 0
        Dim sItem As Listbox = Nothing
        If bReadContacts Then
            panelInstance.ListBoxContacts.Items.Clear()
            sListbox.Clear()
            ' An error from FindContacts is shown. The list keeps whatever was added before the
            ' failure.
            Try
                Contacts.FindContacts()
            Catch err As Exception
                MessageBox.Show(err.Message, "TalroNix QuickDial", MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
            End Try
        End If

        ' Zero contacts leaves the list empty. One contact skips the list: when called from
        ' PlaceCall the picker closes; otherwise that contact is chosen at once and PlaceCall
        ' opens. Two or more contacts fill the list box.
        Select Case sListbox.Count
            Case 0
            Case 1
                Select Case CalledFrom
                    Case UserControl.Control.PlaceCall
                        UserControl.Close(False)
                    Case Else
                        sItem = sListbox.Item(0)
                        Phone.SelectedContactId = sItem.ItemID
                        UserControl.Open(UserControl.Control.PlaceCall)
                End Select
            Case Else
                If bReadContacts Then

                    ' Rows are added in sListbox order, so row i matches sListbox item i.
                    For iCount = 1 To sListbox.Count
                        sItem = sListbox.Item(iCount - 1)
                        panelInstance.ListBoxContacts.Items.Add(sItem.Name)
                    Next
                    panelInstance.ListBoxContacts.SelectedIndex = 0
                End If
        End Select
    End Sub


    Public Shared Sub Add(ByVal oContact As Contacts.ContactRecord, ByVal iID As ItemId)
        ' Assigning Nothing to a structure gives empty fields, not a null reference.
        Dim sItem As Listbox = Nothing
        Select Case Settings.ShowNamesAs
            Case Contacts.ShowAs.FirstNameLastName
                sItem.Name = oContact.FirstName & " " & oContact.LastName
            Case Contacts.ShowAs.FirstNameOnly
                sItem.Name = oContact.FirstName
            ' Any other ShowNamesAs value falls back to the FileAs name.
            Case Else
                sItem.Name = oContact.FileAs
        End Select
        sItem.ItemID = iID
        sListbox.Add(sItem)
    End Sub

    ''' <summary>
    ''' Also handles DoubleClick, so a quick second tap still moves the selection.
    ''' </summary>
    Private Sub PictureButtonUp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureButtonUp.Click, PictureButtonUp.DoubleClick
        Dim newPos As Integer
        ' Lists of up to six rows always move by one; longer lists jump by five unless
        ' SingleScroll is set. Example: row 3 of 10 with a jump gives -2, which is clamped to 0.
        Select Case panelInstance.ListBoxContacts.Items.Count <= 6
            Case True
                newPos = ListBoxContacts.SelectedIndex - 1
            Case Else
                Select Case Settings.SingleScroll
                    Case True
                        newPos = ListBoxContacts.SelectedIndex - 1
                    Case Else
                        newPos = ListBoxContacts.SelectedIndex - 5
                End Select
        End Select
        ListBoxContacts.SelectedIndex = Math.Max(0, newPos)
    End Sub
    Private Sub PictureButtonDown_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureButtonDown.Click, PictureButtonDown.DoubleClick
        Dim newPos As Integer
        Select Case panelInstance.ListBoxContacts.Items.Count <= 6
            Case True
                newPos = ListBoxContacts.SelectedIndex + 1
            Case Else
                Select Case Settings.SingleScroll
                    Case True
                        newPos = ListBoxContacts.SelectedIndex + 1
                    Case Else
                        newPos = ListBoxContacts.SelectedIndex + 5
                End Select
        End Select
        ' Clamped to the last row: row 7 of 10 with a jump gives 12, which is set to 9.
        ListBoxContacts.SelectedIndex = Math.Min(ListBoxContacts.Items.Count - 1, newPos)
    End Sub


    Private Shared Sub ContactSelected()
        ' Stores the matching item ID for the PlaceCall control, then opens that control.
        Dim iContact As Integer = panelInstance.ListBoxContacts.SelectedIndex
        Dim sItem As Listbox = Nothing
        sItem = sListbox.Item(iContact)
        Phone.SelectedContactId = sItem.ItemID
        UserControl.Open(UserControl.Control.PlaceCall)
    End Sub
End Class
