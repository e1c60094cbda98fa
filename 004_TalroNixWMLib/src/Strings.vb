''' <summary>
''' Converts between Booleans and their text form and performs small character-level string
''' transformations. Each function is independent and takes its input only from its argument.
''' </summary>
Public Class Strings

    Public Shared Function Bool(ByVal bBool As Boolean) As String
        If bBool = True Then Bool = "TRUE" Else Bool = "FALSE"
    End Function

    ''' <summary>
    ''' Only the exact texts "TRUE" and "Y" give True. Every other value, including Nothing, gives
    ''' False.
    ''' </summary>
    Public Shared Function Bool(ByVal sBool As String) As Boolean
        Select Case sBool
            Case "TRUE", "Y"
                Bool = True
            Case Else
                Bool = False
        End Select
    End Function

    Public Shared Function SingleQuote(ByVal sString As String)
        Return "'" & sString & "'"
    End Function

    ''' <summary>
    ''' Upper-cases the first character and every character that follows a space, and leaves the
    ''' rest unchanged. For example, "hello world" gives "Hello World". An empty string returns
    ''' Nothing. A Nothing input makes Length throw, so the Catch returns the input unchanged.
    ''' </summary>
    Public Shared Function CamelCase(ByVal sString As String)
        Dim i As Integer = 0
        Dim sReturnString As String = Nothing
        Try
            For i = 0 To sString.Length - 1
                ' Or evaluates both sides, so at i = 0 the previous-character test still runs.
                ' Math.Max keeps its Substring index at 0 instead of -1.
                If i = 0 Or sString.Substring(Math.Max(0, i - 1), 1) = " " Then
                    sReturnString &= sString.Substring(i, 1).ToUpper
                Else
                    sReturnString &= sString.Substring(i, 1)
                End If
            Next
            Return sReturnString
        Catch ex As Exception
            Return sString
        End Try
    End Function

    Public Shared Function ReverseText(ByVal sInputString As String) As String
        Dim i As Integer = 0
        Dim builder As New System.Text.StringBuilder
        ' Walks from the last character back to the first. For "abc", i goes 3, 2, 1 and appends
        ' "c", "b", "a" to give "cba".
        For i = sInputString.Length To 1 Step -1
            builder.Append(sInputString.Substring(i - 1, 1))
        Next
        Return builder.ToString
    End Function
End Class
