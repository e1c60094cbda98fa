' Stand-in for the phone's system state (Microsoft.WindowsMobile.Status). state.txt in the
' device folder holds Name=Value lines, e.g. OwnerName=Jane Smith or PhoneActiveCallCount=1.
Namespace Microsoft.WindowsMobile.Status
    Public Enum SystemProperty
        OwnerName = 47
        PhoneActiveCallCount = 48
    End Enum

    Public Class SystemState
        ''' <summary>
        ''' Values here are always Strings read from state.txt, whereas the real GetValue returns
        ''' the stored type, such as an Integer for a count.
        ''' </summary>
        Public Shared Function GetValue(ByVal oProperty As SystemProperty) As Object
            Dim sFile As String = DeviceFolder.FilePath("state.txt")
            If File.Exists(sFile) Then
                For Each sLine As String In File.ReadAllLines(sFile)
                    Dim iPos As Integer = sLine.IndexOf("=")
                    If iPos > 0 AndAlso sLine.Substring(0, iPos).Trim() = oProperty.ToString() Then Return sLine.Substring(iPos + 1).Trim()
                Next
            End If
            Return ""
        End Function

        Public Shared ReadOnly Property PhoneActiveCallCount() As Integer
            Get
                Dim sValue As String = GetValue(SystemProperty.PhoneActiveCallCount)
                Return If(sValue = "", 0, CInt(sValue))
            End Get
        End Property
    End Class
End Namespace
