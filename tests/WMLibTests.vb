Imports System.Security.Cryptography
Imports TalroNix.WMLib

Public Class WMLibTests

    <Fact>
    Public Sub ConversionEncodesAndDecodes()
        ' The Boolean switches between a plain hex string and percent-escaped bytes.
        Assert.Equal("%48%69", Conversion.HexEncode("Hi", False))
        Assert.Equal("4869", Conversion.HexEncode("Hi", True))
        ' HexDecode accepts byte pairs separated by spaces.
        Assert.Equal("Hi", Conversion.HexDecode("48 69"))
        Assert.Equal("R3LDvMOfZQ==", Conversion.Base64Encode("Grüße"))
        Assert.Equal("Grüße", Conversion.Base64Decode("R3LDvMOfZQ=="))
        Assert.Equal("00FF", Conversion.ConvertIntToHex(255, 4, "0"))
        ' Both the value just past Int32.MaxValue and non-hex text come back as 0, not as an error
        ' or a negative number.
        Assert.Equal({2147483647, 0, 0}, {Conversion.ConvertHexToInt("7FFFFFFF"), Conversion.ConvertHexToInt("80000000"), Conversion.ConvertHexToInt("zz")})
        ' Each character gets a numbered, tab-separated line ending in CrLf, and letters also give
        ' their case.
        Assert.Equal("1." & vbTab & "a" & vbTab & "Alpha (lowercase)" & vbCrLf & "2." & vbTab & "B" & vbTab & "Bravo (uppercase)" & vbCrLf &
                     "3." & vbTab & "1" & vbTab & "One" & vbCrLf, Conversion.InternationPhoneticAlphabet("aB1"))
    End Sub

    <Fact>
    Public Sub DatesAreReadInEitherOrderAndWrittenInAllFour()
        Dim sDates As New List(Of String)
        ' One dotted input is written in all four formats, and the output always uses slashes.
        For Each oOutput As Dates.DateFormat In {Dates.DateFormat.DDMMCCYY, Dates.DateFormat.MMDDCCYY, Dates.DateFormat.DDMMYY, Dates.DateFormat.MMDDYY}
            sDates.Add(Dates.ReformatDate("07.03.2019", Dates.DateFormat.DDMMCCYY, oOutput))
        Next
        ' The two-digit formats keep the last two digits of the year.
        Assert.Equal({"07/03/2019", "03/07/2019", "07/03/19", "03/07/19"}, sDates)
        ' Dashes are accepted as a separator too, and the month comes first when the input format
        ' says so.
        Assert.Equal("25/12/2019", Dates.ReformatDate("12-25-2019", Dates.DateFormat.MMDDCCYY, Dates.DateFormat.DDMMCCYY))
    End Sub

    <Fact>
    Public Sub TripleDESDecryptsOnlyWithItsOwnKey()
        Dim sSecret As String = New Encryption.TripleDES("right key").EncryptData("7 days")
        Assert.NotEqual("7 days", sSecret)
        Assert.Equal("7 days", New Encryption.TripleDES("right key").DecryptData(sSecret))
        ' A different key must make decryption throw rather than return garbage text.
        Assert.ThrowsAny(Of CryptographicException)(Function() New Encryption.TripleDES("wrong key").DecryptData(sSecret))
    End Sub

    <Fact>
    Public Sub ActivationKeysFoldIntoFiveDigitsAndErrorsGiveNothing()
        ' Results are zero-padded to five digits.
        Assert.Equal("00131", Maths.ReversePolishNotation.ActivationKey("AB", "key c +"))
        Assert.Equal("00003", Maths.ReversePolishNotation.ActivationKey("xyz", "key 1 +"))
        Dim sKeys As New List(Of String)
        ' These expressions use no key, so the first argument does not change their result.
        For Each sExpression As String In {"10 4 -", "3 4 *", "12 4 /", "5 5 ==", "5 6 ==", "200000"}
            sKeys.Add(Maths.ReversePolishNotation.ActivationKey("A", sExpression))
        Next
        ' Comparisons give 1 or 0, and 200000 becomes 03392, so a value over five digits is not
        ' simply cut to its last five digits.
        Assert.Equal({"00006", "00012", "00003", "00001", "00000", "03392"}, sKeys)
        ' A missing input gives an empty string instead of an exception.
        Assert.Equal("", Maths.ReversePolishNotation.ActivationKey(Nothing, "key"))
    End Sub

    <Fact>
    Public Sub StringsConvertAndRearrange()
        Assert.Equal({"TRUE", "FALSE"}, {Strings.Bool(True), Strings.Bool(False)})
        ' Only upper-case TRUE and Y parse as True, and Nothing parses as False.
        Assert.Equal({True, True, False, False}, {Strings.Bool("TRUE"), Strings.Bool("Y"), Strings.Bool("true"), Strings.Bool(CStr(Nothing))})
        ' Each word is capitalised and the rest of it lowered, so "wORLD" becomes "WORLD" only
        ' because it was already upper case at the start.
        Assert.Equal("Hello WORLD", Strings.CamelCase("hello wORLD"))
        Assert.Equal("cba", Strings.ReverseText("abc"))
        Assert.Equal("'it'", Strings.SingleQuote("it"))
    End Sub

    ''' <summary>
    ''' Filters a 2x2 bitmap whose pixel (1,1) holds the colour, and checks that the source bitmap
    ''' is left unchanged.
    ''' </summary>
    Private Shared Function Filtered(ByVal oColour As Color, ByVal oFilter As Colours.HSLTransformation.HSLFilter) As Color
        Using oImage As New Bitmap(2, 2)
            oImage.SetPixel(1, 1, oColour)
            Dim oResult As Bitmap = oFilter.ExecuteFilter(oImage)
            Assert.Equal(oColour.ToArgb(), oImage.GetPixel(1, 1).ToArgb())
            ' Alpha is forced to 255 so the result compares equal to colours built with the
            ' three-argument FromArgb.
            Return Color.FromArgb(oResult.GetPixel(1, 1).ToArgb() Or &HFF000000)
        End Using
    End Function

    <Fact>
    Public Sub HSLFilterShiftsHueSaturationAndLightnessButNotWhite()
        ' The hue shift wraps: red at 0 plus 480 degrees is 120 degrees, which is green.
        Assert.Equal(Color.FromArgb(0, 255, 0), Filtered(Color.FromArgb(255, 0, 0), New Colours.HSLTransformation.HSLFilter With {.Hue = 480}))
        ' A saturation of -100 does not turn red fully grey here; it gives (192,64,64).
        Assert.Equal(Color.FromArgb(192, 64, 64), Filtered(Color.FromArgb(255, 0, 0), New Colours.HSLTransformation.HSLFilter With {.Saturation = -100}))
        Assert.Equal(Color.FromArgb(255, 127, 127), Filtered(Color.FromArgb(255, 0, 0), New Colours.HSLTransformation.HSLFilter With {.Lightness = 50, .Saturation = 200}))
        ' Lightening or darkening leaves white untouched.
        Assert.Equal(Color.FromArgb(255, 255, 255), Filtered(Color.FromArgb(255, 255, 255), New Colours.HSLTransformation.HSLFilter With {.Lightness = -50}))
    End Sub

    <Fact>
    Public Sub ResizeFilterScalesTheWholeImage()
        Using oImage As New Bitmap(10, 10)
            Using g As System.Drawing.Graphics = System.Drawing.Graphics.FromImage(oImage)
                g.Clear(Color.Blue)
                g.FillRectangle(Brushes.Red, 0, 0, 5, 10)
            End Using
            ' The left half is red and the right half blue, so doubling both width and height
            ' should keep that split.
            Dim oResult As Bitmap = New Colours.HSLTransformation.ResizeFilter With {.Width = 40, .Height = 20}.ExecuteFilter(oImage)
            Assert.Equal(New Size(40, 20), oResult.Size)
            ' Pixel 8 lies a quarter of the way across the 40-pixel result, which maps back to x=2
            ' (red), and pixel 32 maps back to x=8 (blue).
            Assert.Equal({Color.Red.ToArgb(), Color.Blue.ToArgb()}, {oResult.GetPixel(8, 15).ToArgb(), oResult.GetPixel(32, 15).ToArgb()})
            ' With no size set, the filter returns the same bitmap instance and not a copy.
            Assert.Same(oImage, New Colours.HSLTransformation.ResizeFilter().ExecuteFilter(oImage))
        End Using
    End Sub

    <Fact>
    Public Sub TheLogIsWrittenAndDeleted()
        Dim sLog As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.Personal), "TalroNix/LogTest/LogTest.log")
        ' Deleting first removes lines left by an earlier run, which would otherwise break the
        ' exact line check.
        Log.Delete("LogTest")
        Log.AddToLog("LogTest", "first")
        Log.AddToLog("LogTest", "second")
        Assert.Equal({"first", "second"}, File.ReadAllLines(sLog))
        Log.Delete("LogTest")
        Assert.False(File.Exists(sLog))
    End Sub

    ''' <summary>
    ''' Mono has no Start Menu or Startup folder: both are the empty path, so the shortcuts lie at
    ''' the root, the Start Menu's programs in /Programs.
    ''' </summary>
    <Fact>
    Public Sub StartUpCopiesTheProgramsShortcutAndRemovesIt()
        Const Product As String = "WMLibStartUpTest"
        ' Add fails while no program shortcut exists to copy.
        Assert.False(Shortcuts.StartUp.Add(Product))
        Directory.CreateDirectory("/Programs")
        File.WriteAllText("/Programs/" & Product & ".lnk", "#1#\Program Files\Test.exe")
        Try
            Assert.True(Shortcuts.StartUp.Add(Product))
            Assert.True(Shortcuts.StartUp.AutomaticStartup(Product))
            ' The startup shortcut is a byte-for-byte copy of the program's shortcut.
            Assert.Equal("#1#\Program Files\Test.exe", File.ReadAllText("/" & Product & ".lnk"))
            ' A second Add reports False once the shortcut is already in the startup folder.
            Assert.False(Shortcuts.StartUp.Add(Product))
            Shortcuts.StartUp.Remove(Product)
            Assert.False(Shortcuts.StartUp.AutomaticStartup(Product))
        Finally
            ' Both files are removed even if an assertion fails, so a later run starts from the
            ' state expected at the first Add.
            File.Delete("/Programs/" & Product & ".lnk")
            File.Delete("/" & Product & ".lnk")
        End Try
    End Sub

    <Fact>
    Public Sub TheDeviceGivesItsIdAndOwner()
        Dim sId As String = TalroNix.WMLib.Device.UUID()
        Assert.Matches("^[0-9A-F]{32}$", sId)
        ' The formatted form is the same 32 digits split into eight groups of four and joined by
        ' hyphens.
        Assert.Equal(String.Join("-", Enumerable.Range(0, 8).Select(Function(i) sId.Substring(i * 4, 4))), TalroNix.WMLib.Device.UUID(True))
        Tests.Device.Install(sOwner:="Sam Owner")
        ' Both owner lookups must return the name given at install.
        Assert.Equal({"Sam Owner", "Sam Owner"}, {Owner.Name, TalroNix.WMLib.Device.OwnerName()})
    End Sub

    <Fact>
    Public Sub EveryMessageHasText()
        For Each oId As Product.Messages.enum_MessageTypes In [Enum].GetValues(GetType(Product.Messages.enum_MessageTypes))
            ' The enum name is passed as the failure message so that the empty entry can be
            ' identified.
            Assert.False(String.IsNullOrEmpty(Product.Messages.Message(oId)), oId.ToString())
        Next
    End Sub
End Class
