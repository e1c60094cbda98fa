' Builds and runs a popup menu that lives on one shared panel. SetupPopupMenu fills the shared
' PopupMenu list with entries that each hold text, an image, a transparent colour and a click
' delegate. Display attaches the panel to the main form's client area and copies each entry onto
' the Option picture buttons in order. A click finds the focused button and looks up the entry at
' the same position. It then closes the current screen and the panel, and calls the entry's
' delegate, which opens the chosen screen. SetupPopupMenu must run before Display, otherwise the
' list is empty and every option stays hidden.
Option Strict On
Option Explicit On

Public Class userControlPopupMenu
    ''' <summary>
    ''' AddOption uses these values to pick each entry's image, PopupMenuSelect uses them to choose
    ''' the flag for UserControl.Close, and RefreshControl uses them to decide whether a ContactCard
    ''' entry is shown.
    ''' </summary>
    Public Enum Button
        ExitApp = 1
        Settings = 2
        SearchTypeAll = 3
        SearchTypeFavourites = 4
        SearchTypePictureDial = 5
        SearchTypeWork = 6
        SearchTypeKeypad = 7
        ContactCard = 8
        CommManager = 9
        Shortcuts = 10
        RefreshContacts = 11
        SearchTypeSpeedDial = 12
    End Enum

    ''' <summary>
    ''' One menu entry; AddOption numbers OptionID from 1 in the order entries are added and leaves
    ''' Icon and ImagePressed as Nothing.
    ''' </summary>
    Private Structure structPopupMenu
        Dim Button As Button
        Dim Text As String
        Dim SubDelegate As [Delegate]
        Dim OptionID As Integer
        Dim Icon As Icon
        Dim Image As Image
        Dim ImagePressed As Image
        Dim TransparentColor As System.Drawing.Color
    End Structure

    ''' <summary>
    ''' Creates the panel on first use; later calls return that same object for as long as
    ''' panelInstance is not replaced.
    ''' </summary>
    Private Shared Function GetInstance() As userControlPopupMenu
        If (panelInstance Is Nothing) Then
            panelInstance = New userControlPopupMenu
        End If
        Return panelInstance
    End Function

    ''' <summary>
    ''' The object is kept after being removed from the form, so the next Display reuses it with its
    ''' buttons.
    ''' </summary>
    Public Shared panelInstance As userControlPopupMenu

    Public Shared Sub Display()
        RefreshControl()
    End Sub

    Private Shared bRefreshControl As Boolean = True

    Private Shared Sub RefreshControl()
        Cursor.Current = Cursors.WaitCursor

        ' The panel is attached on every display because Close and PopupMenuSelect detach it;
        ' BringToFront puts it above the current screen.
        formQuickDial.PanelClientArea.Controls.Add(GetInstance())
        GetInstance.BringToFront()

        GetInstance.PictureBoxBG.Image = My.Resources.QuickDial_Plain

        Dim X1 As Integer = 0
        Dim iOptionDisplayed As Integer = 0
        Dim iOptionsAvailable As Integer = 0

        ' All nine options start hidden, so a slot with no entry, a Nothing entry or a skipped
        ' ContactCard entry stays hidden.
        GetInstance.Option1.Visible = False
        GetInstance.Option2.Visible = False
        GetInstance.Option3.Visible = False
        GetInstance.Option4.Visible = False
        GetInstance.Option5.Visible = False
        GetInstance.Option6.Visible = False
        GetInstance.Option7.Visible = False
        GetInstance.Option8.Visible = False
        GetInstance.Option9.Visible = False
        ' The nth control whose name starts with "Option" gets entry n-1, in Controls order.
        ' PopupMenuSelect maps Option1 to index 0, Option2 to 1 and so on, so the two agree only
        ' when Controls lists Option1 to Option9 in that order.
        For X1 = 1 To panelInstance.Controls.Count
            Dim oPictureButton As TalroNix.PictureButton.PictureButton
            Dim oPopupMenuOption As structPopupMenu

            Try
                ' DirectCast throws for any other control type, such as a picture box, and the
                ' catch skips it without counting a slot.
                oPictureButton = DirectCast(panelInstance.Controls(X1 - 1), TalroNix.PictureButton.PictureButton)
            Catch ex As Exception
                ' Not a PictureButton
                Continue For
            End Try

            If oPictureButton.Name.StartsWith("Option") Then
                iOptionsAvailable += 1
                ' With fewer entries than Option buttons, the extra buttons keep the hidden state
                ' set above.
                If iOptionsAvailable > PopupMenu.Count Then
                    ' Maximum numbers of Popup Menu Items has been reached
                    Exit For
                End If

                ' A Nothing item leaves its button hidden but still uses up its position.
                If PopupMenu.Item(iOptionsAvailable - 1) Is Nothing Then
                    Continue For
                End If

                oPopupMenuOption = DirectCast(PopupMenu.Item(iOptionsAvailable - 1), structPopupMenu)
                ' A ContactCard entry is shown only when the previous screen was PlaceCall; every
                ' other kind is always shown.
                If oPopupMenuOption.Button <> Button.ContactCard OrElse _
                    UserControl.Previous = UserControl.Control.PlaceCall Then

                    oPictureButton.Visible = True

                    oPictureButton.Image = oPopupMenuOption.Image
                    oPictureButton.Icon = oPopupMenuOption.Icon
                    oPictureButton.Text = oPopupMenuOption.Text
                    oPictureButton.ImageTransparentColor = oPopupMenuOption.TransparentColor
                End If
            End If
        Next

        Cursor.Current = Cursors.Default
    End Sub

    ''' <summary>
    ''' Passes False to UserControl.Close, the same value PopupMenuSelect passes for entries such as
    ''' Settings and Exit, then detaches the panel.
    ''' </summary>
    Public Shared Sub Close()
        UserControl.Close(False)

        formQuickDial.PanelClientArea.Controls.Remove(panelInstance)
    End Sub

    ''' <summary>
    ''' Resetting the counter makes OptionIDs start again at 1 for the rebuilt list.
    ''' </summary>
    Private Shared Sub Clear()
        PopupMenu.Clear()
        iOptionID = 0
    End Sub

    ''' <summary>
    ''' An entry's index in this list is the slot it fills: index 0 goes to the first Option button.
    ''' </summary>
    Public Shared PopupMenu As New ArrayList                                ' My dynamic Menu
    Private Shared iOptionID As Integer = 0
    ''' <summary>
    ''' Shared work value. Because it is a structure, ArrayList.Add stores a boxed copy, so reusing
    ''' it in AddOption does not change entries already stored. PopupMenuSelect also overwrites it
    ''' with the clicked entry.
    ''' </summary>
    Private Shared objPopupMenuOption As New structPopupMenu

    Delegate Sub delegatePopupClickEvent()

    ''' <summary>
    ''' The call order sets the slot order. Search fills the first button and Exit the ninth, so
    ''' these nine calls use every Option button. Calling this again rebuilds the list from scratch.
    ''' </summary>
    Public Shared Sub SetupPopupMenu()
        Clear()

        AddOption("Search", New delegatePopupClickEvent(AddressOf SearchAll), Button.SearchTypeAll)
        AddOption("Favourites", New delegatePopupClickEvent(AddressOf Favourites), Button.SearchTypeFavourites)
        AddOption("PictureDial", New delegatePopupClickEvent(AddressOf PictureDial), Button.SearchTypePictureDial)
        ' This entry's label comes from the PreferredName setting, not from fixed text.
        AddOption(Settings.PreferredName, New delegatePopupClickEvent(AddressOf Work), Button.SearchTypeWork)

        AddOption("SpeedDial", New delegatePopupClickEvent(AddressOf SpeedDial), Button.SearchTypeSpeedDial)
        AddOption("Keypad", New delegatePopupClickEvent(AddressOf Keypad), Button.SearchTypeKeypad)
        AddOption("Shortcuts", New delegatePopupClickEvent(AddressOf Shortcuts), Button.Shortcuts)
        AddOption("Settings", New delegatePopupClickEvent(AddressOf EditSettings), Button.Settings)

        AddOption("Exit", New delegatePopupClickEvent(AddressOf userControlMainMenu.PopupClickEvent_Exit), Button.ExitApp)
    End Sub

    Private Shared Sub AddOption(ByVal sText As String, ByVal subDelegate As delegatePopupClickEvent, ByVal Button As Button)
        Dim Icon As System.Drawing.Icon = Nothing
        Dim Image As System.Drawing.Image = Nothing
        Dim ImagePressed As System.Drawing.Image = Nothing
        Dim Color As System.Drawing.Color

        ' The first seven kinds use Fuchsia as the transparent colour. Shortcuts, ContactCard and
        ' SpeedDial leave Color at its default, Color.Empty, and CommManager gets no image.
        Select Case Button
            Case Button.ExitApp
                Image = My.Resources.PopupMenu_Power
                Color = Drawing.Color.Fuchsia

            Case Button.Settings
                Image = My.Resources.PopupMenu_Settings
                Color = Drawing.Color.Fuchsia

            Case Button.SearchTypeAll
                Image = My.Resources.PopupMenu_Search
                Color = Drawing.Color.Fuchsia

            Case Button.SearchTypeFavourites
                Image = My.Resources.PopupMenu_Favourites
                Color = Drawing.Color.Fuchsia

            Case Button.SearchTypePictureDial
                Image = My.Resources.PopupMenu_PictureDial
                Color = Drawing.Color.Fuchsia

            Case Button.SearchTypeWork
                Image = My.Resources.PopupMenu_Work
                Color = Drawing.Color.Fuchsia

            Case Button.SearchTypeKeypad
                Image = My.Resources.PopupMenu_Keypad
                Color = Drawing.Color.Fuchsia

            Case Button.CommManager

            Case Button.Shortcuts
                Image = My.Resources.PopupMenu_Shortcuts

            Case Button.ContactCard
                Image = My.Resources.PopupMenu_Contact

            Case Button.SearchTypeSpeedDial
                Image = My.Resources.PopupMenu_SpeedDial
        End Select

        ' Example: after Clear, the first entry gets OptionID 1 and the ninth gets 9.
        iOptionID += 1

        objPopupMenuOption.Button = Button
        objPopupMenuOption.Text = sText
        objPopupMenuOption.SubDelegate = subDelegate
        objPopupMenuOption.OptionID = iOptionID
        objPopupMenuOption.Image = Image
        objPopupMenuOption.Icon = Icon
        objPopupMenuOption.ImagePressed = ImagePressed
        objPopupMenuOption.TransparentColor = Color

        PopupMenu.Add(objPopupMenuOption)
    End Sub

    ''' <summary>
    ''' One handler serves all nine buttons; the list index it uses comes from whichever button has
    ''' focus.
    ''' </summary>
    Private Sub PopupMenuSelect(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
        Option1.Click, Option2.Click, Option3.Click, Option4.Click, Option5.Click, _
        Option6.Click, Option7.Click, Option8.Click, Option9.Click

        Dim iOption As Integer = -1             ' Specifies which option was clicked by the user
        Dim bCloseButtonBar As Boolean = False

        ' The click sound plays before the entry is looked up, so it plays even if the lookup then
        ' fails.
        If Settings.MenuClicks Then
            MenuSelect()
        End If

        ' The sender is not used. The focused button identifies the click. If no option has focus,
        ' iOption stays -1, Item(-1) throws, and the catch below shows the error.
        Select Case True
            Case Option1.Focused
                iOption = 0
            Case Option2.Focused
                iOption = 1
            Case Option3.Focused
                iOption = 2
            Case Option4.Focused
                iOption = 3
            Case Option5.Focused
                iOption = 4
            Case Option6.Focused
                iOption = 5
            Case Option7.Focused
                iOption = 6
            Case Option8.Focused
                iOption = 7
            Case Option9.Focused
                iOption = 8
        End Select

        Try
            objPopupMenuOption = DirectCast(PopupMenu.Item(iOption), structPopupMenu)

            ' True is passed only for the four search screens, Keypad and Shortcuts; Settings,
            ' SpeedDial, Exit and any other kind pass False.
            Select Case objPopupMenuOption.Button
                Case Button.SearchTypeAll
                    bCloseButtonBar = True

                Case Button.SearchTypeFavourites
                    bCloseButtonBar = True

                Case Button.SearchTypeKeypad
                    bCloseButtonBar = True

                Case Button.SearchTypePictureDial
                    bCloseButtonBar = True

                Case Button.SearchTypeWork
                    bCloseButtonBar = True

                Case Button.Shortcuts
                    bCloseButtonBar = True

            End Select

            UserControl.Close(bCloseButtonBar)

            formQuickDial.PanelClientArea.Controls.Remove(panelInstance)
            ' The removed option held the focus; the form takes it back so the next screen's keys can take it.
            formQuickDial.Focus()
            ' Clears the selected look of the main form's menu button once the popup is gone.
            formQuickDial.PictureButtonMenu1.SelectedState = False

            ' SubDelegate is stored as a plain Delegate, so it is cast back before the call; every
            ' entry built by AddOption holds a delegatePopupClickEvent.
            Dim clickEvent As delegatePopupClickEvent = DirectCast(objPopupMenuOption.SubDelegate, delegatePopupClickEvent)
            ' Exceptions thrown by the chosen action are also shown by the catch below.
            clickEvent()
        Catch ex As Exception
            ' Failed lookups, casts and errors from the chosen action all end here as a warning
            ' box; the panel has already been removed if the lookup succeeded.
            MessageBox.Show(ex.Message, "TalroNix QuickDial", MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
        End Try
    End Sub

    ''' <summary>
    ''' Plays the named wave file through the TalroNix audio wrapper, with the flag that marks the
    ''' first argument as a file name.
    ''' </summary>
    Public Shared Sub MenuSelect()
        TalroNix.WMLib.Media.Audio.Play("\windows\hwandsw.wav", IntPtr.Zero, TalroNix.WMLib.Media.Audio.PlaySoundFlags.SND_FILENAME)
    End Sub
    ''' <summary>
    ''' Each of the following subs opens one screen through UserControl.Open and serves as a click
    ''' delegate in SetupPopupMenu.
    ''' </summary>
    Public Shared Sub EditSettings()
        UserControl.Open(UserControl.Control.Settings)
    End Sub

    Public Shared Sub SearchAll()
        UserControl.Open(UserControl.Control.SearchAll)
    End Sub
    Public Shared Sub Favourites()
        UserControl.Open(UserControl.Control.Favourites)
    End Sub
    Public Shared Sub PictureDial()
        UserControl.Open(UserControl.Control.PictureDial)
    End Sub
    Public Shared Sub SpeedDial()
        UserControl.Open(UserControl.Control.SpeedDial)
    End Sub
    Public Shared Sub Work()
        UserControl.Open(UserControl.Control.Work)
    End Sub
    Public Shared Sub Keypad()
        UserControl.Open(UserControl.Control.Keypad)
    End Sub
    Public Shared Sub Shortcuts()
        UserControl.Open(UserControl.Control.Shortcuts)
    End Sub
    Public Shared Sub RefreshContacts()

    End Sub

    Sub Setup()

    End Sub
End Class
