' Static text helpers for hex and Base64 encoding of strings, for conversion between integers and
' hex, and for a spelled-out phonetic listing of a string. Each method stands alone and shares no
' state.
Option Strict On
Option Explicit On

Public Class Conversion
    ''' <summary>
    ''' Builds a %XX escape for each character with Uri.HexEscape and can then drop the percent
    ''' signs, so "AB" becomes "%41%42", or "4142" with bRemovePercentageSign; Uri.HexEscape throws
    ''' for characters above code 255.
    ''' </summary>
    Public Shared Function HexEncode(ByVal sInputString As String, ByVal bRemovePercentageSign As Boolean) As String

        ' Stays Nothing for an empty input and is returned as Nothing, and the check below avoids
        ' calling Replace on it.
        Dim sTempString As String = Nothing
        Dim i As Integer = 0

        For i = 1 To sInputString.Length

            sTempString += Uri.HexEscape(CChar(sInputString.Substring(i - 1, 1)))

        Next

        If bRemovePercentageSign AndAlso sTempString IsNot Nothing Then
            sTempString = sTempString.Replace("%", "")
        End If

        Return sTempString

    End Function

    ''' <summary>
    ''' Removes spaces and then reads pairs of hex digits, each pair becoming one character with
    ''' code 0..255, so "41 42" gives "AB"; an odd count of digits makes the last Substring throw.
    ''' </summary>
    Public Shared Function HexDecode(ByVal sHexString As String) As String

        Dim i As Integer = 0
        Dim strBuilder As New System.Text.StringBuilder

        sHexString = sHexString.Replace(" ", "")
        For i = 0 To sHexString.Length - 1 Step 2

            strBuilder.Append(Convert.ToChar(Byte.Parse(sHexString.Substring(i, 2), System.Globalization.NumberStyles.HexNumber)))

        Next

        Return strBuilder.ToString()

    End Function

    ''' <summary>
    ''' Uses UTF-8 bytes so that any character comes back unchanged through Base64Decode.
    ''' </summary>
    Public Shared Function Base64Encode(ByVal sString As String) As String

        Dim buf() As Byte = System.Text.Encoding.UTF8.GetBytes(sString)
        Return Convert.ToBase64String(buf)

    End Function

    Public Shared Function Base64Decode(ByVal sBase64String As String) As String

        Dim buf() As Byte = Convert.FromBase64String(sBase64String)
        Return System.Text.Encoding.UTF8.GetString(buf, 0, buf.Length)

    End Function

    Public Shared Function ConvertIntToHex(ByVal iInteger As Integer, _
                                               Optional ByVal iPadLength As Integer = 0, _
                                               Optional ByVal sPadChar As String = "") As String

        ' Negative values come out in two's complement, so -1 gives "FFFFFFFF", and 255 with
        ' length 4 and pad "0" gives "00FF".
        ConvertIntToHex = iInteger.ToString("X").PadLeft(iPadLength, CChar(sPadChar))

    End Function

    Public Shared Function ConvertHexToInt(ByVal sHexString As String) As Integer

        ConvertHexToInt = Nothing
        Try
            ' Parsed as ULong and then converted through its decimal text, so a value above
            ' Integer.MaxValue, such as "80000000", overflows in CInt and ends in the Catch.
            ConvertHexToInt = CInt(ULong.Parse(sHexString, Globalization.NumberStyles.HexNumber).ToString())
        Catch ex As Exception
            ' Invalid or overflowing input yields 0, which cannot be told apart from a genuine
            ' "0".
            ConvertHexToInt = 0
        End Try

    End Function

    ''' <summary>
    ''' Writes one line per character: the position, a tab, the character, a tab, its phonetic word
    ''' for letters and digits, then a case note; "a1" gives "1.&lt;tab&gt;a&lt;tab&gt;Alpha
    ''' (lowercase)" and "2.&lt;tab&gt;1&lt;tab&gt;One".
    ''' </summary>
    Public Shared Function InternationPhoneticAlphabet(ByVal sString As String) As String

        Dim i As Integer = 0
        Dim stTemp As New System.Text.StringBuilder

        For i = 1 To sString.Length

            stTemp.Append(i.ToString & ".")
            stTemp.Append(ControlChars.Tab)
            stTemp.Append(sString.Substring(i - 1, 1))
            stTemp.Append(ControlChars.Tab)

            Select Case sString.Substring(i - 1, 1).ToLower

                Case "a" : stTemp.Append("Alpha")
                Case "b" : stTemp.Append("Bravo")
                Case "c" : stTemp.Append("Charlie")
                Case "d" : stTemp.Append("Delta")
                Case "e" : stTemp.Append("Echo")
                Case "f" : stTemp.Append("Foxtrot")
                Case "g" : stTemp.Append("Golf")
                Case "h" : stTemp.Append("Hotel")
                Case "i" : stTemp.Append("India")
                Case "j" : stTemp.Append("Juliet")
                Case "k" : stTemp.Append("Kilo")
                Case "l" : stTemp.Append("Lima")
                Case "m" : stTemp.Append("Mike")
                Case "n" : stTemp.Append("November")
                Case "o" : stTemp.Append("Oscar")
                Case "p" : stTemp.Append("Papa")
                Case "q" : stTemp.Append("Quebec")
                Case "r" : stTemp.Append("Romeo")
                Case "s" : stTemp.Append("Sierra")
                Case "t" : stTemp.Append("Tango")
                Case "u" : stTemp.Append("Uniform")
                Case "v" : stTemp.Append("Victor")
                Case "w" : stTemp.Append("Whisky")
                Case "x" : stTemp.Append("X-Ray")
                Case "y" : stTemp.Append("Yankee")
                Case "z" : stTemp.Append("Zulu")

                Case "1" : stTemp.Append("One")
                Case "2" : stTemp.Append("Two")
                Case "3" : stTemp.Append("Three")
                Case "4" : stTemp.Append("Four")
                Case "5" : stTemp.Append("Five")
                Case "6" : stTemp.Append("Six")
                Case "7" : stTemp.Append("Seven")
                Case "8" : stTemp.Append("Eight")
                Case "9" : stTemp.Append("Nine")
                Case "0" : stTemp.Append("Zero")

            End Select

            ' Characters without a Case match get no word. The case note checks only the character
            ' code: 65..90 is labelled uppercase, anything above 90, including symbols such as "_"
            ' or "{", is labelled lowercase, and codes below 65 get no note.
            If Asc(sString.Substring(i - 1, 1)) >= 65 Then

                stTemp.Append(" (")
                If Asc(sString.Substring(i - 1, 1)) <= 90 Then
                    stTemp.Append("uppercase")
                Else
                    stTemp.Append("lowercase")
                End If
                stTemp.Append(")")

            End If

            stTemp.Append(ControlChars.NewLine)

        Next

        Return stTemp.ToString()

    End Function
End Class
