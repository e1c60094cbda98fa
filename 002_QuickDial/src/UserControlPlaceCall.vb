' Shows one Pocket Outlook contact in the QuickDial form's client area, lets the user choose its
' home, work or mobile number and controls whether the dial menu button is enabled. Display reuses
' a single panel instance: it swaps the panel into the form, sets the button images and the three
' application buttons, fills in the contact details, stores the item id and then checks the
' license. The chosen number is kept in Phone.PhoneNumber, and RefreshButton copies it to the
' label and updates the shared selection flag. CanDial combines that flag with Phone.PhoneInUse to
' decide whether Menu3 is enabled.
Imports Microsoft.WindowsMobile.PocketOutlook

Public Class UserControlPlaceCall
#Region "Variables"
    ''' <summary>
    ''' Set to True by RefreshButton when a number is selected and to False by
    ''' Setup_DisplayContactDetails when none is, and CanDial reads it. It is shared, so it lasts
    ''' from one displayed contact to the next until setup resets it.
    ''' </summary>
    Private Shared bPhoneButtonEnabled As Boolean = False

    Public Shared sPhoneType As String
    Public Shared sContactName As String
    ''' <summary>
    ''' The contact loaded by Setup_DisplayContactDetails, which the click handlers later read for
    ''' its numbers and picture.
    ''' </summary>
    Private Shared oContact As Contact

    ''' <summary>
    ''' Stored only at the end of Display, so while the details are being set up it still holds the
    ''' previous contact's id.
    ''' </summary>
    Private Shared m_ItemID As ItemId
    ''' <summary>
    ''' The contact picture's normal bounds, saved during setup so that ResetPictureSize can restore
    ''' them after the picture has been docked to fill the panel.
    ''' </summary>
    Private Shared iContactPictureX As Integer
    Private Shared iContactPictureY As Integer
    Private Shared iContactPictureW As Integer
    Private Shared iContactPictureH As Integer
#End Region

#Region "Singleton Methods"
    ''' <summary>
    ''' The one panel reused by every Display call, so its controls keep their docking and selected
    ''' states until setup changes them.
    ''' </summary>
    Private Shared panelInstance As UserControlPlaceCall

    ''' <summary>
    ''' Creates the panel on first use and then always returns the same object.
    ''' </summary>
    Private Shared Function GetInstance() As UserControlPlaceCall
        If panelInstance Is Nothing Then
            panelInstance = New UserControlPlaceCall
        End If
        Return panelInstance
    End Function

    ''' <summary>
    ''' The id of the contact most recently shown, because Display assigns it after setup finishes.
    ''' </summary>
    Public Shared ReadOnly Property ItemID() As ItemId
        Get
            Return m_ItemID
        End Get
    End Property

    Public Shared Sub Display(ByVal ItemID As ItemId)
        ' Records this panel as the caller in UserControlSelectContact.
        UserControlSelectContact.CalledFrom = UserControl.Control.PlaceCall
        formQuickDial.PanelClientArea.Controls.Clear()
        ' Calling GetInstance here creates the panel if needed, and the lines below rely on that
        ' because they use panelInstance directly.
        formQuickDial.PanelClientArea.Controls.Add(GetInstance)

        panelInstance.PictureButtonHome.Image = My.Resources.PhoneButton_Home
        panelInstance.PictureButtonHome.ImageDisabled = My.Resources.PhoneButton_Home_Disabled
        panelInstance.PictureButtonHome.ImagePressed = My.Resources.PhoneButton_Home_Pressed
        panelInstance.PictureButtonHome.ImageSelected = My.Resources.PhoneButton_Home_Selected
        panelInstance.PictureButtonHome.ImageSelectedPressed = My.Resources.PhoneButton_Home_SelectedPressed

        panelInstance.PictureButtonWork.Image = My.Resources.PhoneButton_Work
        panelInstance.PictureButtonWork.ImageDisabled = My.Resources.PhoneButton_Work_Disabled
        panelInstance.PictureButtonWork.ImagePressed = My.Resources.PhoneButton_Work_Pressed
        panelInstance.PictureButtonWork.ImageSelected = My.Resources.PhoneButton_Work_Selected
        panelInstance.PictureButtonWork.ImageSelectedPressed = My.Resources.PhoneButton_Work_SelectedPressed

        panelInstance.PictureButtonMobile.Image = My.Resources.PhoneButton_Mobile
        panelInstance.PictureButtonMobile.ImageDisabled = My.Resources.PhoneButton_Mobile_Disabled
        panelInstance.PictureButtonMobile.ImagePressed = My.Resources.PhoneButton_Mobile_Pressed
        panelInstance.PictureButtonMobile.ImageSelected = My.Resources.PhoneButton_Mobile_Selected
        panelInstance.PictureButtonMobile.ImageSelectedPressed = My.Resources.PhoneButton_Mobile_SelectedPressed

        ' All three application buttons are filled in before ApplicationButton.Setup is called: a
        ' popup menu, a back arrow to the previous control, and a phone button whose delegate is
        ' Phone.Dial.
        ApplicationButton.AppButton(0).Name = "POPUP"
        ApplicationButton.AppButton(0).UserControl = UserControl.Control.PopupMenu
        ApplicationButton.AppButton(0).ButtonType = ApplicationButton.ButtonType.Logo
        ApplicationButton.AppButton(0).SubDelegate = Nothing
        ApplicationButton.AppButton(0).Enabled = True
        ApplicationButton.AppButton(1).Name = "BACK"
        ApplicationButton.AppButton(1).UserControl = UserControl.Previous
        ApplicationButton.AppButton(1).ButtonType = ApplicationButton.ButtonType.LeftArrow
        ApplicationButton.AppButton(1).SubDelegate = Nothing
        ApplicationButton.AppButton(1).Enabled = True

        ApplicationButton.AppButton(2).Name = "FIND"
        ApplicationButton.AppButton(2).UserControl = Nothing
        ApplicationButton.AppButton(2).ButtonType = ApplicationButton.ButtonType.Phone
        ApplicationButton.AppButton(2).SubDelegate = AddressOf Phone.Dial
        ApplicationButton.AppButton(2).Enabled = True

        ApplicationButton.Setup()


        panelInstance.Setup_DisplayContactDetails(ItemID)

        GetInstance.PictureBoxBG.Image = My.Resources.QuickDial_Plain
        Cursor.Current = Cursors.Default
        m_ItemID = ItemID
        ' Runs after the panel is shown. An unregistered copy with zero remaining days opens the
        ' registration dialog modally, and Cancel closes the application.
        CheckLicense()
    End Sub

    Private Shared Sub CheckLicense()
        If License.Registered = False AndAlso License.RemainingDays = 0 Then
            If formRegistration.ShowDialog = DialogResult.Cancel Then
                Application.Exit()
            End If
        End If
    End Sub

    ''' <summary>
    ''' True only when the phone is not in use and a number has been selected, so Menu3 stays
    ''' disabled in both of the other cases.
    ''' </summary>
    Private Shared Function CanDial() As Boolean
        If (Phone.PhoneInUse = False AndAlso bPhoneButtonEnabled) Then
            Return True
        End If

        Return False
    End Function

    ''' <summary>
    ''' Loads the contact, formats its name, sets the picture and saves its bounds, then enables one
    ''' button for each non-empty number and decides whether dialling is possible.
    ''' </summary>
    Private Sub Setup_DisplayContactDetails(ByVal ItemID As ItemId)
        Dim bPhoneSelected As Boolean = False
        Dim haveSelectedPhone As Boolean = False
        Dim NumberOfPhoneButtonsShowing As Integer = 0

        bPhoneSelected = False
        haveSelectedPhone = False
        NumberOfPhoneButtonsShowing = 0


        ' Replaces the shared contact, so every later click acts on this contact.
        oContact = New Contact(ItemID)

        ' The two named settings give first plus last name or first name only, and any other
        ' setting falls back to FileAs.
        Select Case Settings.ShowNamesAs
            Case Contacts.ShowAs.FirstNameLastName
                panelInstance.PictureButtonName.Text = oContact.FirstName & " " & oContact.LastName
            Case Contacts.ShowAs.FirstNameOnly
                panelInstance.PictureButtonName.Text = oContact.FirstName
            Case Else
                panelInstance.PictureButtonName.Text = oContact.FileAs
        End Select

        ' The company is added in parentheses unless it is empty or equals FileAs, so a contact
        ' filed under its company name does not show that name twice.
        If oContact.CompanyName <> "" And oContact.CompanyName <> oContact.FileAs Then
            panelInstance.PictureButtonName.Text &= " (" & oContact.CompanyName & ")"
        End If

        If Not (oContact.Picture Is Nothing) Then
            panelInstance.PictureButtonContactPicture.Image = oContact.Picture
        Else
            ' A contact with no picture shows the silhouette. The picture click handler checks
            ' oContact.Picture, so the silhouette never enlarges.
            panelInstance.PictureButtonContactPicture.Image = My.Resources.imgSilhouette_Contact
        End If
        ' These are the bounds that ResetPictureSize restores after the picture has been docked to
        ' fill the panel. A picture left enlarged on the reused panel is restored first, so they
        ' are its normal bounds.
        ResetPictureSize()
        iContactPictureX = PictureButtonContactPicture.Left
        iContactPictureY = PictureButtonContactPicture.Top
        iContactPictureW = PictureButtonContactPicture.Width
        iContactPictureH = PictureButtonContactPicture.Height


        ' The buttons are checked in the order home, work, mobile. An empty number disables its
        ' button, and when a preselection is pending the first non-empty number wins, because
        ' haveSelectedPhone blocks the later ones.
        If oContact.HomeTelephoneNumber = "" Then
            panelInstance.PictureButtonHome.Text = ""
            panelInstance.PictureButtonHome.Enabled = False
        Else
            panelInstance.PictureButtonHome.Enabled = True
            NumberOfPhoneButtonsShowing += 1
            If bPhoneSelected = True And haveSelectedPhone = False Then
                Phone.PhoneNumber = oContact.HomeTelephoneNumber
                RefreshButton("HOME", True)
                RefreshButton("WORK")
                RefreshButton("MOBILE")
                haveSelectedPhone = True
            End If
        End If

        If oContact.BusinessTelephoneNumber = "" Then
            panelInstance.PictureButtonWork.Text = ""
            panelInstance.PictureButtonWork.Enabled = False
        Else
            panelInstance.PictureButtonWork.Enabled = True
            NumberOfPhoneButtonsShowing += 1
            If bPhoneSelected = True And haveSelectedPhone = False Then
                Phone.PhoneNumber = oContact.BusinessTelephoneNumber
                RefreshButton("HOME")
                RefreshButton("WORK", True)
                RefreshButton("MOBILE")
                haveSelectedPhone = True
            End If
        End If

        If oContact.MobileTelephoneNumber = "" Then
            panelInstance.PictureButtonMobile.Text = ""
            panelInstance.PictureButtonMobile.Enabled = False
        Else
            panelInstance.PictureButtonMobile.Enabled = True
            NumberOfPhoneButtonsShowing += 1
            If bPhoneSelected = True And haveSelectedPhone = False Then
                Phone.PhoneNumber = oContact.MobileTelephoneNumber
                RefreshButton("HOME")
                RefreshButton("WORK")
                RefreshButton("MOBILE", True)
                haveSelectedPhone = True
            End If
        End If

        ' With no selection, the placeholder text becomes the phone number, all three buttons are
        ' cleared, and the flag is reset so that CanDial returns False.
        If bPhoneSelected = False Then
            'No number has been selected for the call so disable the phone
            'numbers text field and the dial button
            formQuickDial.PictureButtonMenu3.Enabled = False
            Phone.PhoneNumber = "No phone selected"
            RefreshButton("HOME")
            RefreshButton("WORK")
            RefreshButton("MOBILE")
            bPhoneButtonEnabled = False
        End If

        ' This runs after the block above, so "No phone numbers" overwrites the "No phone
        ' selected" text that RefreshButton just put in the label.
        If NumberOfPhoneButtonsShowing = 0 Then
            'No phone numbers at all so just disable the
            'phone text field and phone dial button
            LabelPhoneNumber.Text = "No phone numbers"
            formQuickDial.PictureButtonMenu3.Enabled = False
            bPhoneButtonEnabled = False
        End If
    End Sub

    Private Sub Back()
    End Sub

    ''' <summary>
    ''' Each number button sets Phone.PhoneNumber before calling RefreshButton, so the label shows
    ''' the new number. Passing True for this button alone clears the other two.
    ''' </summary>
    Private Sub PictureButtonHome_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureButtonHome.Click
        Phone.PhoneNumber = oContact.HomeTelephoneNumber
        RefreshButton("HOME", True)
        RefreshButton("WORK")
        RefreshButton("MOBILE")
    End Sub

    Private Sub PictureButtonWork_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureButtonWork.Click
        Phone.PhoneNumber = oContact.BusinessTelephoneNumber
        RefreshButton("HOME")
        RefreshButton("WORK", True)
        RefreshButton("MOBILE")
    End Sub

    Private Sub PictureButtonMobile_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureButtonMobile.Click
        Phone.PhoneNumber = oContact.MobileTelephoneNumber
        RefreshButton("HOME")
        RefreshButton("WORK")
        RefreshButton("MOBILE", True)
    End Sub

    ''' <summary>
    ''' Always copies Phone.PhoneNumber into the label. The button named by sButton is selected when
    ''' bSetSelected is True and cleared otherwise.
    ''' </summary>
    Private Sub RefreshButton(ByVal sButton As String, Optional ByVal bSetSelected As Boolean = False)
        ' Selecting a number sets the flag first, so CanDial now depends only on whether the phone
        ' is in use.
        If bSetSelected = True Then
            bPhoneButtonEnabled = True
            formQuickDial.PictureButtonMenu3.Enabled = CanDial()
        End If
        LabelPhoneNumber.Text = Phone.PhoneNumber

        'Even if none of the buttons are selected we still want to call 
        'this function as we are using it to update the text with the
        'selected phone number. These sub appear here as if they are
        'separate buttons but are represented in SelectedState as
        'separate booleans with only one TRUE at a time
        Select Case sButton
            Case "HOME"
                ' The second Case compares bSetSelected (False here) with Not SelectedState. It
                ' matches only when SelectedState is True, and then clears it. For example, if
                ' SelectedState is False, Not gives True, nothing matches and nothing changes.
                Select Case bSetSelected
                    Case True
                        PictureButtonHome.SelectedState = True
                    Case Not PictureButtonHome.SelectedState
                        PictureButtonHome.SelectedState = False
                End Select

            Case "WORK"
                Select Case bSetSelected
                    Case True
                        PictureButtonWork.SelectedState = True
                    Case Not PictureButtonWork.SelectedState
                        PictureButtonWork.SelectedState = False
                End Select

            Case "MOBILE"
                Select Case bSetSelected
                    Case True
                        PictureButtonMobile.SelectedState = True
                    Case Not PictureButtonMobile.SelectedState
                        PictureButtonMobile.SelectedState = False
                End Select
        End Select
    End Sub

    Private Sub PictureButtonContactPicture_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureButtonContactPicture.Click
        If (oContact.Picture IsNot Nothing) Then

            ' The picture toggles between its own bounds and filling the panel. While it fills the
            ' panel, menu buttons 1 to 3 are disabled. On restore, Menu3 is enabled only when a
            ' number is selected and the phone is free.
            Select Case PictureButtonContactPicture.Dock
                Case DockStyle.None
                    PictureButtonContactPicture.Dock = DockStyle.Fill
                    formQuickDial.PictureButtonMenu1.Enabled = False
                    formQuickDial.PictureButtonMenu2.Enabled = False
                    formQuickDial.PictureButtonMenu3.Enabled = False

                ' Restoring goes through ResetPictureSize, which applies the bounds saved during
                ' setup before undocking.
                Case DockStyle.Fill
                    ResetPictureSize()
                    formQuickDial.PictureButtonMenu1.Enabled = True
                    formQuickDial.PictureButtonMenu2.Enabled = True
                    formQuickDial.PictureButtonMenu3.Enabled = CanDial()
            End Select
        End If
    End Sub

    ''' <summary>
    ''' This has no effect when the picture is not docked, so calling it again changes nothing.
    ''' The bounds are set while the picture is still docked, so undocking really resizes it.
    ''' </summary>
    Private Shared Sub ResetPictureSize()
        ' Being Shared, this reaches the panel through GetInstance, and creates it if it does not
        ' exist yet.
        If GetInstance().PictureButtonContactPicture.Dock <> DockStyle.None Then
            ' Suspending layout lets the four bound changes and the undock take effect together in
            ' one layout pass.
            GetInstance().SuspendLayout()
            GetInstance().PictureButtonContactPicture.Left = iContactPictureX
            GetInstance().PictureButtonContactPicture.Top = iContactPictureY
            GetInstance().PictureButtonContactPicture.Width = iContactPictureW
            GetInstance().PictureButtonContactPicture.Height = iContactPictureH
            GetInstance().PictureButtonContactPicture.Dock = DockStyle.None
            GetInstance().ResumeLayout()
        End If
    End Sub

    Private Sub PictureButtonName_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureButtonName.Click
        formQuickDial.PictureButtonMenu2.Enabled = True
        ' Menu3 follows CanDial, so it stays disabled until a number is chosen and the phone is
        ' free.
        formQuickDial.PictureButtonMenu3.Enabled = CanDial()

        ' Opens the contact's own dialog after menu buttons 2 and 3 are set.
        oContact.ShowDialog()
    End Sub

#End Region


End Class
