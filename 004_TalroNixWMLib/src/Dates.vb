Public Class Dates
    Public Enum DateFormat
        DDMMCCYY = 1
        MMDDCCYY = 2
        DDMMYY = 3
        MMDDYY = 4
    End Enum
    ''' <summary>
    ''' Hyphens and dots are turned into slashes, so all three separators split the same way. Only
    ''' the two four-digit-year input formats are parsed. Any other input format leaves day, month
    ''' and year at zero. A non-numeric part makes CInt throw.
    ''' </summary>
    Public Shared Function ReformatDate(ByVal sInputDate As String, ByVal InputFormat As DateFormat, ByVal OutputFormat As DateFormat)
        Dim sDay As Integer = 0
        Dim sMonth As Integer = 0
        Dim sYear As Integer = 0
        Dim sAfterYear As Integer = 0
        Dim aArray(3) As String
        Dim s As New System.Text.StringBuilder
        sInputDate = sInputDate.Replace("-", "/")
        sInputDate = sInputDate.Replace(".", "/")
        aArray = sInputDate.Split("/")
        Select Case InputFormat
            Case DateFormat.DDMMCCYY
                sDay = CInt(aArray(0))
                sMonth = CInt(aArray(1))
                ' The four-digit year is kept as two halves, so "2019" gives sYear 20 and
                ' sAfterYear 19. The two-digit-year outputs simply leave out sYear.
                sYear = CInt(aArray(2).Substring(0, 2))
                sAfterYear = CInt(aArray(2).Substring(2, 2))
            Case DateFormat.MMDDCCYY
                sMonth = CInt(aArray(0))
                sDay = CInt(aArray(1))
                sYear = CInt(aArray(2).Substring(0, 2))
                sAfterYear = CInt(aArray(2).Substring(2, 2))
        End Select
        Select Case OutputFormat
            Case DateFormat.DDMMCCYY
                ' The "##" format gives an empty string for zero, so PadLeft turns 0 into "00" and
                ' 7 into "07".
                s.Append(sDay.ToString("##").PadLeft(2, "0"))
                s.Append("/")
                s.Append(sMonth.ToString("##").PadLeft(2, "0"))
                s.Append("/")
                s.Append(sYear.ToString("##").PadLeft(2, "0"))
                s.Append(sAfterYear.ToString("##").PadLeft(2, "0"))
            Case DateFormat.DDMMYY
                s.Append(sDay.ToString("##").PadLeft(2, "0"))
                s.Append("/")
                s.Append(sMonth.ToString("##").PadLeft(2, "0"))
                s.Append("/")
                s.Append(sAfterYear.ToString("##").PadLeft(2, "0"))
            Case DateFormat.MMDDCCYY
                s.Append(sMonth.ToString("##").PadLeft(2, "0"))
                s.Append("/")
                s.Append(sDay.ToString("##").PadLeft(2, "0"))
                s.Append("/")
                s.Append(sYear.ToString("##").PadLeft(2, "0"))
                s.Append(sAfterYear.ToString("##").PadLeft(2, "0"))
            Case DateFormat.MMDDYY
                s.Append(sMonth.ToString("##").PadLeft(2, "0"))
                s.Append("/")
                s.Append(sDay.ToString("##").PadLeft(2, "0"))
                s.Append("/")
                s.Append(sAfterYear.ToString("##").PadLeft(2, "0"))
        End Select
        Return s.ToString
    End Function
End Class
