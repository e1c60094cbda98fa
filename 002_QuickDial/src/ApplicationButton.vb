''' <summary>
''' Maps three configurable menu-bar slots onto the three picture buttons of formQuickDial and
''' dispatches their clicks. Callers first fill each AppButton slot with a type, an enabled flag,
''' and either a delegate or a target control. Setup then chooses images from each slot's ButtonType
''' and copies them, with the enabled flag, onto PictureButtonMenu1 to 3 in slot order. The click
''' handlers optionally play a sound and then act: the first button toggles the popup menu
''' regardless of slot 0, and the second and third run their slot's delegate or open its control.
''' Exceptions from slots 1 and 2 are shown in a message box instead of propagating.
''' </summary>
Public Class ApplicationButton

    ''' <summary>
    ''' One slot's configuration. SubDelegate takes priority over UserControl in the click handlers,
    ''' and Name is not read here.
    ''' </summary>
    Public Structure Properties
        Public Name As String
        Public SubDelegate As ButtonEvent
        Public UserControl As UserControl.Control
        Public ButtonType As ButtonType
        Public Enabled As Boolean
    End Structure

    ''' <summary>
    ''' Parameterless action that a slot can supply in place of opening a control.
    ''' </summary>
    Public Delegate Sub ButtonEvent()
    ''' <summary>
    ''' Values start at 1, so a slot left at its default ButtonType of 0 matches no Case in Setup.
    ''' </summary>
    Public Enum ButtonType
        Logo = 1
        Phone = 2
        Shortcuts = 3
        LeftArrow = 4
        RightArrow = 5
        Cancel = 6
        Save = 7
        OK = 8
    End Enum

    ''' <summary>
    ''' Three slots, indices 0 to 2, with index n driving PictureButtonMenu(n+1).
    ''' </summary>
    Public Shared AppButton(2) As Properties

    Public Shared Sub Setup()
        Dim index As Integer
        Dim ImageRegular As Image = Nothing
        Dim ImageSelected As Image = Nothing
        Dim ImagePressed As Image = Nothing
        Dim ImageSelectedPressed As Image = Nothing
        Dim ImageDisabled As Image = Nothing

        ' The image variables are declared outside the loop. A slot whose type matches no Case
        ' reuses the previous slot's images, or gets Nothing for slot 0.
        index = 0
        For index = 0 To 2
            Select Case AppButton(index).ButtonType
                Case ButtonType.Shortcuts
                    ImageRegular = My.Resources.MenuButton_Shortcuts
                    ImagePressed = My.Resources.MenuButton_Shortcuts_Pressed
                    ImageDisabled = My.Resources.MenuButton_Shortcuts_Disabled
                    ImageSelected = Nothing
                    ImageSelectedPressed = Nothing
                Case ButtonType.LeftArrow
                    ImageRegular = My.Resources.MenuButton_LeftArrow
                    ImagePressed = My.Resources.MenuButton_LeftArrow_Pressed
                    ImageDisabled = My.Resources.MenuButton_LeftArrow_Disabled
                    ImageSelected = Nothing
                    ImageSelectedPressed = Nothing
                Case ButtonType.RightArrow
                    ImageRegular = My.Resources.MenuButton_RightArrow
                    ImagePressed = My.Resources.MenuButton_RightArrow_Pressed
                    ImageDisabled = My.Resources.MenuButton_RightArrow_Disabled
                    ImageSelected = Nothing
                    ImageSelectedPressed = Nothing
                Case ButtonType.OK
                    ImageRegular = My.Resources.MenuButton_OK
                    ImagePressed = My.Resources.MenuButton_OK_Pressed
                    ImageDisabled = My.Resources.MenuButton_OK_Disabled
                    ImageSelected = Nothing
                    ImageSelectedPressed = Nothing
                Case ButtonType.Logo
                    ImageRegular = My.Resources.MenuButton_TalroNixLogo
                    ImagePressed = My.Resources.MenuButton_TalroNixLogo_Pressed
                    ' IIf evaluates both resources. While the Settings screen is current, a
                    ' disabled logo shows its pressed image, so it looks selected rather than
                    ' greyed out.
                    ImageDisabled = IIf(UserControl.Current = UserControl.Control.Settings, My.Resources.MenuButton_TalroNixLogo_Pressed, My.Resources.MenuButton_TalroNixLogo_Disabled)
                    ' Only the logo sets selected images. Every other type clears them to Nothing.
                    ImageSelected = My.Resources.MenuButton_TalroNixLogo_Pressed
                    ImageSelectedPressed = My.Resources.MenuButton_TalroNixLogo_Pressed
                Case ButtonType.Phone
                    ImageRegular = My.Resources.MenuButton_Phone
                    ImagePressed = My.Resources.MenuButton_Phone_Pressed
                    ImageDisabled = My.Resources.MenuButton_Phone_Disabled
                    ImageSelected = Nothing
                    ImageSelectedPressed = Nothing
                Case ButtonType.Cancel
                    ImageRegular = My.Resources.MenuButton_Cancel
                    ImagePressed = My.Resources.MenuButton_Cancel_Pressed
                    ImageDisabled = My.Resources.MenuButton_Cancel_Disabled
                    ImageSelected = Nothing
                    ImageSelectedPressed = Nothing
                Case ButtonType.Save
                    ImageRegular = My.Resources.MenuButton_Disk
                    ImagePressed = My.Resources.MenuButton_Disk_Pressed
                    ImageDisabled = My.Resources.MenuButton_Disk_Disabled
                    ImageSelected = Nothing
                    ImageSelectedPressed = Nothing
            End Select
            ' The slot index, not the button type, decides which form control receives the images.
            Select Case index
                Case 0
                    With formQuickDial.PictureButtonMenu1
                        .Image = ImageRegular
                        .ImagePressed = ImagePressed
                        .ImageDisabled = ImageDisabled
                        .ImageSelected = ImageSelected
                        .ImageSelectedPressed = ImageSelectedPressed
                        ' Zero offsets draw the pressed image at the same position as the regular
                        ' one.
                        .ImagePressedOffsetX = 0
                        .ImagePressedOffsetY = 0
                        .Enabled = AppButton(0).Enabled
                    End With
                Case 1
                    With formQuickDial.PictureButtonMenu2
                        .Image = ImageRegular
                        .ImagePressed = ImagePressed
                        .ImageDisabled = ImageDisabled
                        .ImageSelected = ImageSelected
                        .ImageSelectedPressed = ImageSelectedPressed
                        .ImagePressedOffsetX = 0
                        .ImagePressedOffsetY = 0
                        .Enabled = AppButton(1).Enabled
                    End With
                Case 2
                    With formQuickDial.PictureButtonMenu3
                        .Image = ImageRegular
                        .ImagePressed = ImagePressed
                        .ImageDisabled = ImageDisabled
                        .ImageSelected = ImageSelected
                        .ImageSelectedPressed = ImageSelectedPressed
                        .ImagePressedOffsetX = 0
                        .ImagePressedOffsetY = 0
                        .Enabled = AppButton(2).Enabled
                    End With
            End Select
        Next
    End Sub

    Public Shared Sub Button1_Click()
        ' The sound plays before the action, so it is heard even if the action fails.
        If Settings.MenuClicks = True Then MenuClick()
        ' Button 1 ignores AppButton(0) for its action. If the popup menu is showing, it closes
        ' the menu; otherwise it opens it.
        If UserControl.Current = UserControl.Control.PopupMenu Then
            ' Buttons 1 and 3 are re-enabled before closing, so the screen shown again by Close
            ' sets all three buttons as it needs them.
            formQuickDial.PictureButtonMenu1.Enabled = True
            formQuickDial.PictureButtonMenu3.Enabled = True
            UserControl.Close()
        Else
            ' Buttons 2 and 3 are disabled while the popup menu is open. Closing the menu restores
            ' them.
            formQuickDial.PictureButtonMenu2.Enabled = False
            formQuickDial.PictureButtonMenu3.Enabled = False
            UserControl.Open(UserControl.Control.PopupMenu)
        End If
    End Sub

    Public Shared Sub Button2_Click()
        If Settings.MenuClicks = True Then MenuClick()
        Try
            ' A delegate overrides the slot's UserControl, which is then not opened.
            If Not AppButton(1).SubDelegate Is Nothing Then
                AppButton(1).SubDelegate()
            Else
                ' A left-arrow slot acts as Back and closes the current control instead of opening
                ' one.
                If AppButton(1).ButtonType = ButtonType.LeftArrow Then
                    UserControl.Close()
                Else
                    UserControl.Open(AppButton(1).UserControl)
                End If
            End If
        Catch ex As Exception
            ' Any exception from the delegate or from Open is reported here and not rethrown.
            MessageBox.Show(ex.Message, "TalroNix QuickDial", MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
        End Try
    End Sub

    Public Shared Sub Button3_Click()
        If Settings.MenuClicks = True Then MenuClick()
        Try
            ' Unlike slot 1, slot 2 has no left-arrow case and opens its control whenever no
            ' delegate is set.
            If Not AppButton(2).SubDelegate Is Nothing Then
                AppButton(2).SubDelegate()
            Else
                UserControl.Open(AppButton(2).UserControl)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "TalroNix QuickDial", MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
        End Try
    End Sub

    Private Shared Sub MenuClick()
        ' SND_FILENAME makes the string a file path, so no module handle is needed and IntPtr.Zero
        ' is passed.
        TalroNix.WMLib.Media.Audio.Play("\windows\menupop.wav", IntPtr.Zero, TalroNix.WMLib.Media.Audio.PlaySoundFlags.SND_FILENAME)
    End Sub
End Class
