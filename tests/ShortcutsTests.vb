Imports Microsoft.Win32
Imports QuickDial

<Collection("QuickDial")>
Public Class ShortcutsTests

    <Fact>
    Public Sub OnlyATileWithACommandCanBeChosenAndLaunched()
        Device.Install()
        Dim sMarker As String = Device.DeviceFile("launched")
        Dim sProgram As String = Device.DeviceFile("program.sh")
        ' The script only creates the marker file, so the marker's existence proves the launch ran
        ' it. chmod makes the script executable.
        File.WriteAllText(sProgram, "#!/bin/sh" & vbLf & "touch '" & sMarker & "'" & vbLf)
        Process.Start("chmod", "+x " & sProgram).WaitForExit()
        Registry.SetValue(Device.Key & "\Shortcut1", "Name", "Marker")
        Registry.SetValue(Device.Key & "\Shortcut1", "CommandLine", sProgram)
        Registry.SetValue(Device.Key & "\Shortcut2", "Name", "Missing")
        ' Shortcut2 points at a file that is never created, so launching it must fail.
        Registry.SetValue(Device.Key & "\Shortcut2", "CommandLine", Device.DeviceFile("no-such-program"))
        Dim oForm As formQuickDial = Device.Start()
        userControlPopupMenu.Shortcuts()
        Dim oScreen As userControlShortcuts = Device.Screen(Of userControlShortcuts)()
        Assert.Equal({"Marker", "Missing", ""}, {oScreen.PictureButtonApp1.Text, oScreen.PictureButtonApp2.Text, oScreen.PictureButtonApp3.Text})
        ' Tile 3 has no command, so tapping it selects nothing and the call key stays off.
        Device.Tap(oScreen.PictureButtonApp3)
        Assert.False(oScreen.PictureButtonApp3.SelectedState)
        Assert.False(oForm.PictureButtonMenu3.Enabled)
        Device.Tap(oScreen.PictureButtonApp1)
        Assert.True(oForm.PictureButtonMenu3.Enabled)
        ApplicationButton.Button3_Click()
        Device.WaitFor(Function() File.Exists(sMarker))
        ' Choosing tile 2 deselects tile 1. Launching tile 2 shows one error dialog, which Answer
        ' closes with OK.
        Device.Tap(oScreen.PictureButtonApp2)
        Assert.False(oScreen.PictureButtonApp1.SelectedState)
        Device.Answer(DialogResult.OK, Sub() ApplicationButton.Button3_Click())
        Assert.Equal({"Error launching application"}, Device.Dialogs)
        oForm.Close()
    End Sub
End Class
