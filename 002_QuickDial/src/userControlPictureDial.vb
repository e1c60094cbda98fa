' Shows up to nine contact pictures on one shared panel in formQuickDial's client area and lets
' the user pick one to call. Display gets or creates the panel and sets up the POPUP, BACK and
' FIND application buttons. It then blanks all nine picture buttons and fills the first
' PictureDial.Count of them from PictureDial's contacts. A tap on a picture goes through
' SelectContact, which moves the highlight and enables a soft key. FIND's delegate,
' ContactSelected, puts the chosen contact's ItemID in Phone.SelectedContactId and opens the
' place-call control. The selected button number sits in a shared field, so it carries across
' Display calls.
Imports System.Windows.Forms
Imports TalroNix

Public Class userControlPictureDial

    ''' <summary>
    ''' The single panel, created by GetInstance on first use and kept across calls, so each Display
    ''' adds the same control back instead of building a new one.
    ''' </summary>
    Private Shared panelInstance As userControlPictureDial
    ''' <summary>
    ''' Holds the highlighted button number, 1 to 9, where 0 means none. It is shared, so it
    ''' outlives each Display call while that button still shows a contact.
    ''' </summary>
    Private Shared iCurrentSelection As Integer = 0

    ''' <summary>
    ''' Backing field for RefreshControl, True by default; nothing in this class reads it except the
    ''' property.
    ''' </summary>
    Private Shared m_Refresh As Boolean = True

    Public Shared Property RefreshControl() As Boolean
        Get
            Return m_Refresh
        End Get
        Set(ByVal Value As Boolean)
            m_Refresh = Value
        End Set
    End Property

    ''' <summary>
    ''' Image margins for each picture button. With names shown, the picture is inset 4 on three
    ''' sides and 14 at the bottom, which leaves room for the first name below it. Without names it
    ''' is inset 8 on all four sides.
    ''' </summary>
    Public Enum PictureProperties
        SmallMargin = 4
        LargeMargin = 14
        SmallMarginWithNoText = 8
    End Enum

    ''' <summary>
    ''' The wait cursor stays on from the start to the end of the rebuild: the client area is
    ''' cleared, the shared panel is added, the soft keys are set, and then the buttons are filled.
    ''' </summary>
    Public Shared Sub Display()
        Dim i As Integer = 0
        Cursor.Current = Cursors.WaitCursor
        panelInstance = GetInstance()

        'Add to Screen
        formQuickDial.PanelClientArea.Controls.Clear()
        formQuickDial.PanelClientArea.Controls.Add(panelInstance)
        Dim bt As TalroNix.PictureButton.PictureButton
        Dim ct As Contacts.ContactRecord
        ' Button 0 opens the popup menu and button 1 goes back to the main menu; both are always
        ' enabled and have no delegate.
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
        ' A selection past the contacts shown now is dropped, so no blank button stays highlighted.
        If iCurrentSelection > PictureDial.Count Then iCurrentSelection = 0
        ' The range check above runs before this block, so Enabled sees the corrected selection.
        ' For example, with button 3 selected and Count now 2, the selection drops to 0 and FIND
        ' is disabled.
        With ApplicationButton.AppButton(2)
            .Name = "FIND"
            .UserControl = Nothing
            .ButtonType = ApplicationButton.ButtonType.RightArrow
            .SubDelegate = AddressOf ContactSelected
            ' Enabled only while a picture is selected; SelectContact enables it on a tap.
            .Enabled = iCurrentSelection <> 0
        End With

        ' Setup is called only after all three AppButton entries are filled, so it reads their
        ' final values.
        ApplicationButton.Setup()

        ' The panel is shared and reused, so all nine buttons are blanked first, and only the
        ' selected one stays highlighted. Otherwise a slot past Count would keep the picture and
        ' name from an earlier Display.
        For i = 1 To 9
            ' Controls(i - 1) is cast to PictureButton, so the panel's first nine child controls
            ' must be the picture buttons in order, with button i at index i - 1.
            bt = CType(panelInstance.Controls(i - 1), TalroNix.PictureButton.PictureButton)
            bt.Text = Nothing
            bt.Image = Nothing
            bt.SelectedState = (i = iCurrentSelection)
        Next
        ' Only the first Count buttons get a contact. With Count 0 the loop body never runs, and
        ' every button stays blank and unselected.
        For i = 1 To PictureDial.Count
            ct = PictureDial.Contact(i - 1)
            bt = CType(panelInstance.Controls(i - 1), TalroNix.PictureButton.PictureButton)
            'Picture Button Picture Alignment
            If Settings.DisplayNames Then
                bt.Image = ct.Picture
                bt.Text = ct.FirstName
                bt.ImageMarginLeft = PictureProperties.SmallMargin
                bt.ImageMarginRight = PictureProperties.SmallMargin
                bt.ImageMarginTop = PictureProperties.SmallMargin
                bt.ImageMarginBottom = PictureProperties.LargeMargin
            Else
                'Scale to fit in Picture Button
                bt.Image = ct.Picture
                ' The text is emptied and the margins widen to 8, so the picture takes up the
                ' space the name would have used.
                bt.Text = ""
                bt.ImageMarginLeft = PictureProperties.SmallMarginWithNoText
                bt.ImageMarginRight = PictureProperties.SmallMarginWithNoText
                bt.ImageMarginTop = PictureProperties.SmallMarginWithNoText
                bt.ImageMarginBottom = PictureProperties.SmallMarginWithNoText
            End If
        Next
        Cursor.Current = Cursors.Default
    End Sub

    ''' <summary>
    ''' Returns the shared panel and constructs it only when none exists yet.
    ''' </summary>
    Private Shared Function GetInstance() As userControlPictureDial
        If panelInstance Is Nothing Then panelInstance = New userControlPictureDial
        Return panelInstance
    End Function

    ''' <summary>
    ''' Runs as FIND's SubDelegate. It maps the selected button to Contact(iCurrentSelection - 1),
    ''' so button 1 maps to Contact(0). It then passes that contact's ItemID to
    ''' Phone.SelectedContactId before opening PlaceCall, which can then read it.
    ''' </summary>
    Private Shared Sub ContactSelected()
        'Contact was Selected        
        Dim ct As Contacts.ContactRecord = PictureDial.Contact(iCurrentSelection - 1)
        Cursor.Current = Cursors.WaitCursor
        Phone.SelectedContactId = ct.ItemID
        UserControl.Open(UserControl.Control.PlaceCall)
    End Sub

    ''' <summary>
    ''' Each of the nine handlers passes its own button number, 1 to 9, to SelectContact, which does
    ''' all the selection work.
    ''' </summary>
    Private Sub PictureButton1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureButton1.Click
        If PictureButton1 IsNot Nothing Then SelectContact(1)
    End Sub

    Private Sub PictureButton2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureButton2.Click
        If PictureButton2 IsNot Nothing Then SelectContact(2)
    End Sub

    Private Sub PictureButton3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureButton3.Click
        If PictureButton3 IsNot Nothing Then SelectContact(3)
    End Sub

    Private Sub PictureButton4_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureButton4.Click
        If PictureButton4 IsNot Nothing Then SelectContact(4)
    End Sub

    Private Sub PictureButton5_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureButton5.Click
        If PictureButton5 IsNot Nothing Then SelectContact(5)
    End Sub

    Private Sub PictureButton6_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureButton6.Click
        If PictureButton6 IsNot Nothing Then SelectContact(6)
    End Sub

    Private Sub PictureButton7_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureButton7.Click
        If PictureButton7 IsNot Nothing Then SelectContact(7)
    End Sub

    Private Sub PictureButton8_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureButton8.Click
        If PictureButton8 IsNot Nothing Then SelectContact(8)
    End Sub

    Private Sub PictureButton9_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureButton9.Click
        If PictureButton9 IsNot Nothing Then SelectContact(9)
    End Sub

    ''' <summary>
    ''' Turns the old highlight off before turning the new one on, so only one button stays
    ''' selected. A current selection of 0 matches no case, so nothing is cleared. Tapping the
    ''' button that is already selected clears it and sets it again, so it stays highlighted.
    ''' </summary>
    Private Sub SelectContact(ByVal iNewSelection As Integer)
        ' A blank button past the contacts shown cannot be selected.
        If iNewSelection > PictureDial.Count Then Exit Sub
        'what is currently selected?
        Select Case iCurrentSelection
            Case 1
                PictureButton1.SelectedState = False
            Case 2
                PictureButton2.SelectedState = False
            Case 3
                PictureButton3.SelectedState = False
            Case 4
                PictureButton4.SelectedState = False
            Case 5
                PictureButton5.SelectedState = False
            Case 6
                PictureButton6.SelectedState = False
            Case 7
                PictureButton7.SelectedState = False
            Case 8
                PictureButton8.SelectedState = False
            Case 9
                PictureButton9.SelectedState = False
        End Select
        'Make new contact selected
        iCurrentSelection = iNewSelection
        'Leave soft key open
        formQuickDial.PictureButtonMenu3.Enabled = True

        Select Case iCurrentSelection
            Case 1
                PictureButton1.SelectedState = True
            Case 2
                PictureButton2.SelectedState = True
            Case 3
                PictureButton3.SelectedState = True
            Case 4
                PictureButton4.SelectedState = True
            Case 5
                PictureButton5.SelectedState = True
            Case 6
                PictureButton6.SelectedState = True
            Case 7
                PictureButton7.SelectedState = True
            Case 8
                PictureButton8.SelectedState = True
            Case 9
                PictureButton9.SelectedState = True
        End Select

    End Sub

End Class
