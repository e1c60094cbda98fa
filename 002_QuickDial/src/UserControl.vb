''' <summary>
''' Keeps a navigation stack of screen identifiers and shows whichever one is on top. Open records
''' the current screen as previous, pushes the new one and calls Display; Close pops back to the
''' screen beneath or falls back to MainMenu. Display routes each identifier to that screen's
''' Display method. For most screens it also overwrites the previous screen recorded by Open and
''' sets Phone.SearchType, so several search screens share one keyboard screen, told apart by that
''' type. The stack and the current and previous values are Shared, so every caller works on the
''' same navigation state.
''' </summary>
Public Class UserControl

#Region " Enums "
    Public Enum Control
        MainMenu = 1
        Shortcuts = 2
        Settings = 3
        PopupMenu = 4
        PhoneApp = 5
        SearchAll = 6
        Favourites = 7
        PictureDial = 8
        Work = 9
        Keypad = 10
        SelectContact = 11
        PlaceCall = 12
        SpeedDial = 13
    End Enum

#End Region

#Region " Shared Variables "
    ''' <summary>
    ''' Mirrors the top of ControlStack after Open and after every Close branch.
    ''' </summary>
    Shared CurrentUserControl As UserControl.Control
    ''' <summary>
    ''' Read through Previous; Display replaces the value Open assigns for every screen except
    ''' PopupMenu and Settings.
    ''' </summary>
    Shared PreviousUserControl As UserControl.Control
    ''' <summary>
    ''' Non-generic stack, so Peek returns Object and is converted back to a Control value when
    ''' assigned.
    ''' </summary>
    Shared ControlStack As New Stack

#End Region

#Region " Shared Methods "
    ''' <summary>
    ''' Adds the control to the stack and displays the Control on the form
    ''' </summary>
    Public Shared Sub Open(ByVal UserControl As UserControl.Control)
        ' Captured before the push so Previous names the screen being left, unless Display
        ' replaces it. Opening the same screen twice pushes it twice, so Close must then run twice
        ' to leave it.
        PreviousUserControl = CurrentUserControl
        ControlStack.Push(UserControl)
        CurrentUserControl = UserControl
        Display()
    End Sub

    Private Shared Sub outputstack()
    End Sub

    ''' <summary>
    ''' Pops the control off of the Stack and displays it on the form
    ''' </summary>
    Public Shared Sub Close(Optional ByRef bResetStack As Boolean = False)


        ' With more than one entry, the current screen is popped and the one beneath it is shown.
        If (Not bResetStack) And ControlStack.Count > 1 Then
            ControlStack.Pop()
            CurrentUserControl = ControlStack.Peek()

            Display()
        ElseIf (Not bResetStack) And ControlStack.Count = 1 Then
            ControlStack.Clear()
            ControlStack.Push(UserControl.Control.MainMenu)
            CurrentUserControl = UserControl.Control.MainMenu
            Display()
        Else
            ControlStack.Clear()
            ControlStack.Push(UserControl.Control.MainMenu)
            CurrentUserControl = UserControl.Control.MainMenu
        End If

    End Sub

#End Region

#Region " Shared Properties "

    Public Shared ReadOnly Property Current() As UserControl.Control
        Get
            Return CurrentUserControl
        End Get
    End Property

    Public Shared ReadOnly Property Previous() As UserControl.Control
        Get
            Return PreviousUserControl
        End Get
    End Property

#End Region

#Region " Private Methods "
    Private Shared Sub Display()

        ' In each search case Phone.SearchType is set before that screen's Display call runs.
        Select Case CurrentUserControl

            Case UserControl.Control.MainMenu
                ' MainMenu is the root, so its previous value is zero, which matches no member.
                PreviousUserControl = 0
                userControlMainMenu.Display()

            Case UserControl.Control.Shortcuts
                PreviousUserControl = UserControl.Control.MainMenu
                userControlShortcuts.Display()

            Case UserControl.Control.SearchAll
                PreviousUserControl = UserControl.Control.MainMenu
                Phone.SearchType = Phone.SearchTypes.SearchAll
                userControlKeyboard.Display()

            Case UserControl.Control.Favourites
                PreviousUserControl = UserControl.Control.MainMenu
                Phone.SearchType = Phone.SearchTypes.Favourites
                userControlKeyboard.Display()

            Case UserControl.Control.Work
                PreviousUserControl = UserControl.Control.MainMenu
                Phone.SearchType = Phone.SearchTypes.Work
                userControlKeyboard.Display()

            Case UserControl.Control.SpeedDial
                PreviousUserControl = UserControl.Control.MainMenu
                Phone.SearchType = Phone.SearchTypes.SpeedDial
                userControlSpeedDial.Display()

            Case UserControl.Control.Keypad
                PreviousUserControl = UserControl.Control.MainMenu
                Phone.SearchType = Phone.SearchTypes.Keypad
                userControlKeypad.Display()

            Case UserControl.Control.PictureDial
                PreviousUserControl = UserControl.Control.MainMenu
                Phone.SearchType = Phone.SearchTypes.PictureDial
                userControlPictureDial.Display()

            Case UserControl.Control.PlaceCall
                ' PlaceCall and SelectContact take the current search type as their previous
                ' value, so it depends on which search screen set it last.
                PreviousUserControl = Phone.SearchType
                UserControlPlaceCall.Display(Phone.SelectedContactId)

            Case UserControl.Control.SelectContact
                PreviousUserControl = Phone.SearchType
                UserControlSelectContact.Display(True)

            ' PopupMenu and Settings leave the previous value from Open untouched and do not
            ' change Phone.SearchType.
            Case UserControl.Control.PopupMenu
                userControlPopupMenu.Display()

            Case UserControl.Control.Settings
                userControlSettings.Display()

        End Select

    End Sub
#End Region

End Class
