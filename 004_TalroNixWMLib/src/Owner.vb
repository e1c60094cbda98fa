Imports Microsoft.WindowsMobile.Status

Public Class Owner

    Public Shared ReadOnly Property Name() As String
        Get
            ' Casts the integer to SystemProperty and reads that system state value on every
            ' access, with no caching.
            Return SystemState.GetValue(CType(47, SystemProperty))
        End Get
    End Property

End Class
