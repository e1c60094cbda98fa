''' <summary>
''' Converts a date string from day-first or month-first order with a four-digit year into any of
''' the four layouts. The first Select splits the input into day, month, century and year numbers.
''' The second Select writes the chosen numbers back out as two digits each, separated by "/", and
''' the two-digit layouts drop the century.
''' </summary>
Public Class Dates
    Public Enum DateFormat
        DDMMCCYY = 1
        MMDDCCYY = 2
        DDMMYY = 3
        MMDDYY = 4
    End Enum
    Public Shared Function ReformatDate(ByVal sInputDate As String, ByVal InputFormat As DateFormat, ByVal OutputFormat As DateFormat)
        Dim iDay As Integer = 0
        Dim iMonth As Integer = 0
        Dim iCentury As Integer = 0
        Dim iYear As Integer = 0
        Dim aParts() As String
        Dim s As New System.Text.StringBuilder
        ' Hyphens and dots become slashes first, so "25-12-2019", "25.12.2019" and "25/12/2019"
        ' all split into the same three parts.
        sInputDate = sInputDate.Replace("-", "/")
        sInputDate = sInputDate.Replace(".", "/")
        aParts = sInputDate.Split("/")
        ' Only the two four-digit-year layouts are read here; a DDMMYY or MMDDYY input matches no
        ' case, so every part stays 0 and a two-digit output is "00/00/00".
        Select Case InputFormat
            Case DateFormat.DDMMCCYY
                iDay = CInt(aParts(0))
                iMonth = CInt(aParts(1))
                ' The four-digit year is kept as two halves, so "2019" gives iCentury 20 and
                ' iYear 19. The two-digit-year outputs simply leave out iCentury.
                iCentury = CInt(aParts(2).Substring(0, 2))
                iYear = CInt(aParts(2).Substring(2, 2))
            Case DateFormat.MMDDCCYY
                iMonth = CInt(aParts(0))
                iDay = CInt(aParts(1))
                iCentury = CInt(aParts(2).Substring(0, 2))
                iYear = CInt(aParts(2).Substring(2, 2))
        End Select
        Select Case OutputFormat
            Case DateFormat.DDMMCCYY
                ' The "##" format writes no digit for 0 and one digit below 10, so PadLeft
                ' restores the width: 5 becomes "5" then "05", and 0 becomes "" then "00".
                s.Append(iDay.ToString("##").PadLeft(2, "0"))
                s.Append("/")
                s.Append(iMonth.ToString("##").PadLeft(2, "0"))
                s.Append("/")
                s.Append(iCentury.ToString("##").PadLeft(2, "0"))
                s.Append(iYear.ToString("##").PadLeft(2, "0"))
            Case DateFormat.DDMMYY
                s.Append(iDay.ToString("##").PadLeft(2, "0"))
                s.Append("/")
                s.Append(iMonth.ToString("##").PadLeft(2, "0"))
                s.Append("/")
                s.Append(iYear.ToString("##").PadLeft(2, "0"))
            Case DateFormat.MMDDCCYY
                s.Append(iMonth.ToString("##").PadLeft(2, "0"))
                s.Append("/")
                s.Append(iDay.ToString("##").PadLeft(2, "0"))
                s.Append("/")
                s.Append(iCentury.ToString("##").PadLeft(2, "0"))
                s.Append(iYear.ToString("##").PadLeft(2, "0"))
            Case DateFormat.MMDDYY
                s.Append(iMonth.ToString("##").PadLeft(2, "0"))
                s.Append("/")
                s.Append(iDay.ToString("##").PadLeft(2, "0"))
                s.Append("/")
                s.Append(iYear.ToString("##").PadLeft(2, "0"))
        End Select
        Return s.ToString
    End Function
End Class
