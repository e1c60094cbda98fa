' Declares Shortcut, a value type nested in Shortcuts that groups one entry's text, number, flag
' and icon fields.
Imports System.Drawing

Public Class Shortcuts
    Public Structure Shortcut
        Public Name As String
        Public CommandLine As String
        Public IconResource As String
        Public IconResourceIndex As Integer
        Public Available As Boolean
        Public Index As Integer
        Public Favourite As Integer
        ''' <summary>
        ''' Icon is a class, so copied Shortcut values share the same Icon object.
        ''' </summary>
        Public Icon As Icon
    End Structure
End Class
