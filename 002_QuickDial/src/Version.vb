' Exposes parts of the executing assembly's version as strings, with MajorMinor joining the two
' parts, for example "2.3" for version 2.3.
Imports System.Reflection ' Assembly
Public Class Version

#Region " Shared Properties "
    Public Shared ReadOnly Property Major() As String
        Get
            Return Assembly.GetExecutingAssembly().GetName().Version.Major
        End Get
    End Property

    Public Shared ReadOnly Property Minor() As String
        Get
            Return Assembly.GetExecutingAssembly().GetName().Version.Minor
        End Get
    End Property

    Public Shared ReadOnly Property MajorMinor() As String
        Get
            Return Version.Major & "." & Version.Minor
        End Get
    End Property

    ''' <summary>
    ''' Each property rereads the assembly name on every access, and the integer parts convert to
    ''' String implicitly.
    ''' </summary>
    Public Shared ReadOnly Property Build() As String
        Get
            Return Assembly.GetExecutingAssembly().GetName().Version.Build
        End Get
    End Property

#End Region

End Class
