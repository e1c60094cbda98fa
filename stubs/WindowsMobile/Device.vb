' Stand-in for the Windows Mobile phone: the phone's own stores are plain files in one folder.
' The folder is named by the environment variable WM_DEVICE_DIR (default: ~/.wmdevice).
Namespace Microsoft.WindowsMobile
    Friend Module DeviceFolder
        Function FilePath(ByVal sName As String) As String
            Dim sDir As String = Environment.GetEnvironmentVariable("WM_DEVICE_DIR")
            If String.IsNullOrEmpty(sDir) Then sDir = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile), ".wmdevice")
            Directory.CreateDirectory(sDir)
            Return Path.Combine(sDir, sName)
        End Function
    End Module
End Namespace
