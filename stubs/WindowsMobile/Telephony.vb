' Stand-in for the phone's telephony (Microsoft.WindowsMobile.Telephony): a call is recorded,
' appended to calls.txt in the device folder and written to standard output.
Namespace Microsoft.WindowsMobile.Telephony
    Public Class Phone
        Public Sub Talk(ByVal sPhoneNumber As String)
            File.AppendAllText(DeviceFolder.FilePath("calls.txt"), sPhoneNumber & Environment.NewLine)
            Console.WriteLine("Calling " & sPhoneNumber)
        End Sub
    End Class
End Namespace
