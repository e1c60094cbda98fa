' Provides image helpers: filters that take an Image and return a result, plus interop
' declarations for native alpha blending and a COM imaging factory. ResizeFilter and HSLFilter
' both reach the IFilter contract through BasicFilter, so a caller can hold either one as IFilter
' and call ExecuteFilter. HSLFilter reads its hue, saturation and lightness settings once per
' ExecuteFilter call, so they must be set before that call. AlphaBlend.ChangeHue decodes a file
' through the nested IImagingFactory declarations and paints it onto a bitmap filled with a chosen
' colour, so those interfaces and structures must keep their declared layout.
Option Explicit On

Imports System.Drawing.Imaging
Imports System.Runtime.InteropServices
Imports System.Runtime.InteropServices.Marshal

Public Class Colours

    Public Class HSLTransformation

        Private Sub ExampleUsage()
        End Sub

        Private Sub CopyrightNotice()
        End Sub

        ''' <summary>
        ''' Single contract for image filters; the filters shown return either a new Bitmap or the
        ''' untouched input and never alter the argument's pixels.
        ''' </summary>
        Public Interface IFilter
            Function ExecuteFilter(ByVal inputImage As System.Drawing.Image) As System.Drawing.Image
        End Interface
        ''' <summary>
        ''' Base for the filters; it holds the background colour shared by every subclass and forces
        ''' each subclass to supply ExecuteFilter.
        ''' </summary>
        Public MustInherit Class BasicFilter
            Implements IFilter
            'objects that all filters will need, so
            'everything will be handled with this class exclusively.
            Private _bgColor As System.Drawing.Color = Color.FromArgb(0, 0, 0)
            ''' <summary>
            ''' Declared MustOverride so that each subclass supplies the body while callers can
            ''' still dispatch through IFilter.
            ''' </summary>
            Public MustOverride Function ExecuteFilter(ByVal img As System.Drawing.Image) As System.Drawing.Image _
                Implements IFilter.ExecuteFilter

            Property BackgroundColor() As System.Drawing.Color
                Get
                    Return _bgColor
                End Get
                Set(ByVal value As System.Drawing.Color)
                    _bgColor = value
                End Set
            End Property
        End Class
        ''' <summary>
        ''' Scales a whole image to a fixed Width by Height; both must be set to positive values or
        ''' the filter does nothing.
        ''' </summary>
        Public Class ResizeFilter : Inherits BasicFilter
            ''' <summary>
            ''' Zero means not set, and ExecuteFilter treats any non-positive size as a no-op.
            ''' </summary>
            Private _width As Integer = 0
            Private _height As Integer = 0
            Property Width() As Integer
                Get
                    Return _width
                End Get
                Set(ByVal value As Integer)
                    _width = value
                End Set
            End Property
            Property Height() As Integer
                Get
                    Return _height
                End Get
                Set(ByVal value As Integer)
                    _height = value
                End Set
            End Property
            Public Overrides Function ExecuteFilter(ByVal img As System.Drawing.Image) As System.Drawing.Image
                ' Any non-positive source or target dimension returns the same input object, not a
                ' copy, so in that case the result and the input are one image.
                If img.Width <= 0 Or img.Height <= 0 Or _width <= 0 Or _height <= 0 Then Return img
                Dim g As System.Drawing.Graphics
                Dim r As Rectangle
                Dim NewBitmap As Bitmap
                NewBitmap = New Bitmap(_width, _height)
                ' A new Rectangle starts with X and Y at zero, so setting only the size makes the
                ' source rectangle cover the whole image.
                r.Width = img.Width
                r.Height = img.Height
                g = System.Drawing.Graphics.FromImage(NewBitmap)
                ' The full source rectangle is drawn into the target rectangle, which stretches
                ' it; for example, a 200x100 image with Width 50 and Height 50 is squeezed to
                ' 50x50, and the aspect ratio is not kept.
                g.DrawImage(img, New Rectangle(0, 0, _width, _height), r, GraphicsUnit.Pixel)
                ' The Graphics is released before the bitmap it draws on is handed back.
                g.Dispose()
                Return NewBitmap
            End Function
        End Class
        ''' <summary>
        ''' Shifts the hue of every pixel and adjusts its saturation and lightness, working in
        ''' degrees for hue and on a 0..255 scale for saturation and lightness.
        ''' </summary>
        Public Class HSLFilter : Inherits BasicFilter

            Private _hue As Double = 0.0
            Private _saturation As Double = 0.0
            Private _lightness As Double = 0.0
            'this class manages hue, saturation, and lightness. Hue is cyclic,
            'so it is modified in a special way to handle that.
            Property Hue() As Double
                Get
                    Return _hue
                End Get
                Set(ByVal value As Double)
                    ' The loops wrap any value into [0, 360), so -30 becomes 330 and 725 becomes
                    ' 5.
                    _hue = value
                    'this algorithm is set up to handle negative and > 360 values
                    'for Hue
                    While _hue < 0
                        _hue += 360
                    End While
                    While _hue >= 360
                        _hue -= 360
                    End While
                End Set
            End Property
            Property Saturation() As Double
                Get
                    Return _saturation
                End Get
                Set(ByVal value As Double)
                    ' A value outside -100..100 is ignored, and the previous value stays with no
                    ' exception.
                    If value >= -100 And value <= 100 Then _saturation = value
                End Set
            End Property
            Property Lightness() As Double
                Get
                    Return _lightness
                End Get
                Set(ByVal value As Double)
                    ' Follows the same range rule as Saturation: an out-of-range assignment keeps
                    ' the old value.
                    If value >= -100 And value <= 100 Then _lightness = value
                End Set
            End Property
            Public Overrides Function ExecuteFilter(ByVal img As System.Drawing.Image) As System.Drawing.Image
                Return ExecuteRgb8(img)
            End Function
            Private Function ExecuteRgb8(ByVal img As System.Drawing.Image) As System.Drawing.Image
                ' Working on a new Bitmap leaves the caller's image unmodified.
                Dim result As Bitmap = New Bitmap(img)
                Dim bmData As BitmapData

                With result
                    Dim pixelOffset As Integer
                    Dim r, g, b As Double
                    Dim hh As Double
                    Dim min As Double
                    Dim delta As Double
                    Dim i1, i2, i3 As Double
                    Dim s As Double
                    Dim bmpinc, bytesToCopy As Integer
                    Dim rgbValues() As Byte
                    Dim ptr As IntPtr
                    Dim l, s1 As Double
                    Dim l1, a1, a2, t As Double

                    Dim rect As Rectangle = New Rectangle(0, 0, result.Width, result.Height)
                    ' Locking as 32bpp RGB gives four bytes per pixel whatever the source format,
                    ' so the byte arithmetic below holds for any input.
                    bmData = .LockBits(rect, ImageLockMode.ReadWrite, PixelFormat.Format32bppRgb)

                    bmpinc = 4
                    ptr = bmData.Scan0
                    ' Stride times Height covers every row, including any padding at the row ends.
                    bytesToCopy = bmData.Stride * .Height
                    ReDim rgbValues(bytesToCopy - 1)

                    ' The percentage properties become offsets on the 0..255 scale: Saturation 50
                    ' gives 63.5, and -100 gives -127.
                    Dim ss As Double = 127 * _saturation / 100
                    Dim ll As Double = 127 * _lightness / 100

                    ' Pixels are edited in this managed copy and written back in one block after
                    ' the loop.
                    Copy(ptr, rgbValues, 0, bytesToCopy)

                    Dim x As Integer
                    Dim y As Integer

                    For y = 0 To result.Height - 1
                        For x = 0 To result.Width - 1
                            ' Rows are addressed by Stride rather than Width times four, so any
                            ' row padding is stepped over.
                            pixelOffset = y * bmData.Stride + x * bmpinc

                            ' Each 32bpp pixel is stored in memory as blue, green, red and then an
                            ' unused byte, so red sits at offset 2.
                            r = rgbValues(pixelOffset + 2)
                            g = rgbValues(pixelOffset + 1)
                            b = rgbValues(pixelOffset + 0)
                            'these next few lines could possibly streamlined

                            'pure white pixels are left as they are
                            If r = 255 And g = 255 And b = 255 Then GoTo NextPixel

                            ' The minimum channel found here and the maximum found below give the
                            ' lightness and the spread of the pixel.
                            min = r
                            If g < min Then min = g
                            If b < min Then min = b
                            ' i3 ends as the largest channel, hh picks the 120-degree sector
                            ' belonging to that channel, and i2 is the difference of the other two
                            ' channels, which places the hue inside that sector. Ties keep the
                            ' earlier channel because the tests use strict greater-than.
                            i3 = r
                            hh = 0
                            i2 = g - b
                            If g > i3 Then
                                i3 = g
                                hh = 120
                                i2 = b - r
                            End If
                            If b > i3 Then
                                i3 = b
                                hh = 240
                                i2 = r - g
                            End If
                            ' /* Calculate luminosity and delta */
                            delta = i3 - min
                            ' s1 is max plus min, so l is their mean on the 0..255 scale; pure red
                            ' (255,0,0) gives s1 = 255 and l = 127.5.
                            s1 = i3 + min
                            l = 0.5 * s1

                            ' /* Calculate saturation and hue */
                            If delta = 0 Then
                                i1 = 0
                                s = 0
                            Else
                                ' /* For nonzero deltas, we can calculate saturation */
                                If l < 127.5 Then
                                    ' Saturation on the 0..255 scale divides the spread by max
                                    ' plus min for darker pixels, and by the distance of that sum
                                    ' from 510 for lighter ones; red gives 255*255/(510-255) =
                                    ' 255.
                                    s = 255 * delta / (s1)
                                Else
                                    s = 255 * delta / (510 - (s1))
                                End If
                                ' /* Calculate hue */
                                i1 = hh + 60 * i2 / delta
                                ' The hue is the sector start plus 60 degrees times the relative
                                ' difference, which can fall below 0 or reach 360 and is wrapped
                                ' back; for red, hh = 0 and i2 = 0 give hue 0.
                                If (i1 < 0) Then
                                    i1 = i1 + 360
                                End If
                                If i1 >= 360 Then
                                    i1 = i1 - 360
                                End If
                            End If

                            ' /* Transform hue, saturation, and luminosity */
                            i1 = i1 + _hue
                            ' Both the pixel hue and _hue are below 360, so one subtraction is
                            ' enough to wrap their sum.
                            If i1 >= 360 Then i1 = i1 - 360
                            ' Grey pixels arrive here with saturation 0 and hue 0, so only a
                            ' positive saturation offset gives them colour, and the tint is then
                            ' the hue held in _hue.
                            s = s + ss
                            If s < 0 Then
                                s = 0
                            End If
                            If s > 255 Then
                                s = 255
                            End If
                            ' Lightness is shifted by its offset and then clamped to 0..255, in
                            ' the same way as saturation.
                            l = l + ll
                            If l < 0 Then
                                l = 0
                            End If
                            If l > 255 Then
                                l = 255
                            End If

                            ' /* Apply saturation and lightness modifier */
                            If s = 0 Then
                                ' Zero saturation produces a grey at the adjusted lightness.
                                r = l
                                g = l
                                b = l
                            Else
                                ' /* Set method of HSL to RGB conversion */
                                If l < 127.5 Then
                                    ' l1 is the largest channel value for this lightness and
                                    ' saturation; for red with no change, l = 127.5 and s = 255
                                    ' give 127.5 + 255 - 127.5 = 255.
                                    l1 = 1 / 255 * l * (255 + s)
                                Else
                                    l1 = l + s - ((1 / 255) * s * l)
                                End If
                                ' a1 is the smallest channel value and a2 the range from smallest
                                ' to largest; for red these are 0 and 255.
                                a1 = 2 * l - l1
                                a2 = l1 - a1
                                ' /* Convert to RGB */
                                t = i1 + 120
                                If t >= 360 Then t = t - 360
                                ' Every channel samples the same hue ramp at its own offset:
                                ' rising over 0..60, full over 60..180, falling over 180..240 and
                                ' lowest from 240 on. Red uses hue+120, green the hue itself and
                                ' blue hue-120. For example, red with _hue = 120 has hue 120, so
                                ' red reads t = 240 (a1 = 0), green reads t = 120 (l1 = 255) and
                                ' blue reads t = 0 (0), and the pixel becomes green.
                                If t < 60 Then
                                    r = a1 + a2 * t * (1 / 60)
                                ElseIf t < 180 Then
                                    r = l1
                                ElseIf t < 240 Then
                                    r = a1 + a2 * (4 - t * (1 / 60))
                                Else
                                    r = a1
                                End If
                                t = i1
                                If t < 60 Then
                                    g = a1 + a2 * t * (1 / 60)
                                ElseIf t < 180 Then
                                    g = l1
                                ElseIf t < 240 Then
                                    g = a1 + a2 * (4 - t * (1 / 60))
                                Else
                                    g = a1
                                End If

                                ' Blue's offset can go negative, so it is wrapped upward instead
                                ' of downward.
                                t = i1 - 120
                                If t < 0 Then
                                    t = t + 360
                                End If
                                If t < 60 Then
                                    b = a1 + a2 * t * (1 / 60)
                                ElseIf t < 180 Then
                                    b = l1
                                ElseIf t < 240 Then
                                    b = a1 + a2 * (4 - t * (1 / 60))
                                Else
                                    b = a1
                                End If
                            End If
                            ' /* Restore color to the same pixel again */

                            rgbValues(pixelOffset + 2) = CByte(r)
                            ' CByte rounds each computed channel to a whole value before it is
                            ' stored back in blue, green, red order.
                            rgbValues(pixelOffset + 1) = CByte(g)
                            rgbValues(pixelOffset + 0) = CByte(b)
' Skipped white pixels jump here, which leaves their bytes untouched.
NextPixel:
                        Next
                    Next
                    ' The edited buffer has to be copied back before UnlockBits, or the changes
                    ' never reach the bitmap.
                    Copy(rgbValues, 0, ptr, bytesToCopy)
                    result.UnlockBits(bmData)
                End With
                Return result
            End Function
        End Class

    End Class

    ''' <summary>
    ''' Holds native blend declarations and ChangeHue, which paints a decoded image file over a
    ''' solid colour.
    ''' </summary>
    Public Class AlphaBlend

        ' Transparent Bit Blit
        '   More Info: http://msdn.microsoft.com/library/default.asp?url=/library/en-us/gdi/bitmaps_29qc.asp?frame=true
        Public Enum BlendFlags As Byte
            Zero = &H0
        End Enum

        Public Enum BlendOperation As Byte
            ''' <summary>
            ''' The source bitmap is placed over the destination bitmap based on the alpha values of the source pixels
            ''' </summary>
            AC_SRC_OVER = 0
        End Enum

        Public Enum AlphaFormat As Byte
            AC_SRC_ALPHA = 1
        End Enum

        ''' <summary>
        ''' Values for the constant alpha byte of BlendFunction.
        ''' </summary>
        Public Enum SourceConstantAlpha As Byte
            Transparent = &H0
            Opaque = &HFF
        End Enum

        ' note - 32 bit OS's only
        '
        Public Structure BlendFunction
            ''' <summary>
            ''' Field order and Byte sizes follow the native blend structure, and reordering them
            ''' changes what the native call reads.
            ''' </summary>
            Public BlendOp As Byte
            Public BlendFlags As Byte
            Public SourceConstantAlpha As Byte '0 is fully transparent, 0xff is opaque
            Public AlphaFormat As Byte        '0 when no alpha channel.  1 to use per-pixel alpha values.
        End Structure

        ''' <summary>
        ''' Bound from coredll.dll, so the call resolves only where that library exists;
        ''' BlendFunction is passed by value.
        ''' </summary>
        Public Declare Function AlphaBlend Lib "coredll.dll" (ByVal hdcDest As IntPtr, ByVal xDest As Integer, ByVal yDest As Integer, ByVal cxDest As Integer, ByVal cyDest As Integer, ByVal hdcSrc As IntPtr, ByVal xSrc As Integer, ByVal ySrc As Integer, ByVal cxSrc As Integer, ByVal cySrc As Integer, ByVal blendFunction As BlendFunction) As Integer

        ''' <summary>
        ''' Returns a new 32bpp bitmap the size of the image at sImage, filled with Colour and with
        ''' the decoded image drawn over it, so any area the image leaves uncovered shows Colour.
        ''' </summary>
        Public Shared Function ChangeHue(ByVal sImage As String, ByVal Colour As Color) As Image

            Dim imagingFactory As IImagingFactory.IImagingFactoryInterface = Nothing
            Dim sourceImage As IImagingFactory.IImage = Nothing

            ' Loaded through GDI+ only to learn the width and height.
            Dim source_clrImage As Image = New Bitmap(sImage)

            ' Format32bppRgb has no alpha channel, so the returned bitmap is opaque.
            Dim dest_bmpImage As New Bitmap(source_clrImage.Width, source_clrImage.Height, Imaging.PixelFormat.Format32bppRgb)

            Dim g As System.Drawing.Graphics

            Dim dest_rectImageArea As Rectangle
            Dim hdc As IntPtr

            '-- decode
            Dim Factory As New Guid("327ABDA8-072B-11D3-9D7B-0000F81EF32E")
            ' Creates the imaging factory COM object from its class id; the cast succeeds only if
            ' that object exposes the interface whose GUID is declared on
            ' IImagingFactoryInterface.
            imagingFactory = CType( _
                Activator.CreateInstance(Type.GetTypeFromCLSID(Factory)), _
                IImagingFactory.IImagingFactoryInterface)
            ' Decodes the file into sourceImage through the native imaging API.
            imagingFactory.CreateImageFromFile(sImage, sourceImage)

            g = System.Drawing.Graphics.FromImage(dest_bmpImage)

            Try

                ' The fill must come before the draw so that the image lands on top of it.
                g.Clear(Colour)

                hdc = g.GetHdc()
                dest_rectImageArea = New Rectangle(0, 0, source_clrImage.Width, source_clrImage.Height)
                g.ReleaseHdc(hdc)
                '-- draw
                hdc = g.GetHdc()
                ' The Graphics cannot be used while its HDC is held, so the handle is taken just
                ' for the native Draw and released straight after.
                sourceImage.Draw(hdc, dest_rectImageArea, IntPtr.Zero)
                g.ReleaseHdc(hdc)

            Finally
                ' Disposing the Graphics before returning releases its hold on dest_bmpImage.
                If Not g Is Nothing Then
                    g.Dispose()
                End If
                ' The bitmap read only for its size is released too, which also frees the file.
                source_clrImage.Dispose()
            End Try

            Return dest_bmpImage

        End Function
    End Class

    ''' <summary>
    ''' COM interop declarations for the native imaging API; ChangeHue uses the factory and IImage.
    ''' </summary>
    Public Class IImagingFactory

        ''' <summary>
        ''' Factory object of the imaging API, used to create images and bitmap images.
        ''' </summary>
        <ComImport(), InterfaceType(ComInterfaceType.InterfaceIsIUnknown), Guid("327ABDA7-072B-11D3-9D7B-0000F81EF32E"), ComVisible(True)> _
        Interface IImagingFactoryInterface

            ''' <summary>
            ''' Creates an image from a stream.
            ''' </summary>
            Function CreateImageFromStream() As Integer

            ''' <summary>
            ''' Interfaces declared InterfaceIsIUnknown are called by slot position, so every method
            ''' here, including those declared without parameters, must keep this order for the
            ''' called ones to reach the right native entry.
            ''' </summary>
            Function CreateImageFromFile(ByVal filename As String, ByRef image As IImage) As Integer

            ''' <summary>
            ''' see devices without file IO or memory mapped I/O or not wanting to go through them.
            ''' </summary>
            Function CreateImageFromBuffer(<MarshalAs(UnmanagedType.LPArray)> ByVal buffer() As Byte, ByVal size As Integer, ByVal disposalFlag As BufferDisposalFlag, ByRef image As IImage) As Integer

            Function CreateNewBitmap(ByVal width As Integer, ByVal height As Integer, ByVal pixelFormat As PixelFormatID, ByRef bitmap As IBitmapImage) As Integer

            Function CreateBitmapFromImage(ByVal image As IImage, ByVal width As Integer, ByVal height As Integer, ByVal pixelFormat As PixelFormatID, ByVal hints As InterpolationHint, ByRef bitmap As IBitmapImage) As Integer

            Function CreateBitmapFromBuffer() As Integer

            Function CreateImageDecoder() As Integer

            Function CreateImageEncoderToStream() As Integer

            Function CreateImageEncoderToFile() As Integer

            Function GetInstalledDecoders() As Integer

            Function GetInstalledEncoders() As Integer

            Function InstallImageCodec() As Integer

            Function UninstallImageCodec() As Integer

        End Interface


        <ComImport(), InterfaceType(ComInterfaceType.InterfaceIsIUnknown), Guid("327ABDA9-072B-11D3-9D7B-0000F81EF32E"), ComVisible(True)> _
        Interface IImage

            Function GetPhysicalDimension(ByRef size As Size) As Integer

            Function GetImageInfo(ByRef info As ImageInfo) As Integer

            Function SetImageFlags(ByVal flags As Integer) As Integer

            ''' <summary>
            ''' Draws the decoded image into the device context, scaled to dstRect; ChangeHue passes
            ''' IntPtr.Zero as the last argument.
            ''' </summary>
            Function Draw(ByVal hdc As IntPtr, ByRef dstRect As Rectangle, ByVal NULL As IntPtr) As Integer

            Function PushIntoSink() As Integer

            Function GetThumbnail(ByVal thumbWidth As Integer, ByVal thumbHeight As Integer, ByRef thumbImage As IImage) As Integer

        End Interface


        <ComImport(), InterfaceType(ComInterfaceType.InterfaceIsIUnknown), Guid("327ABDAA-072B-11D3-9D7B-0000F81EF32E"), ComVisible(True)> _
        Interface IBitmapImage

            Function GetSize(ByRef size As Size) As Integer

            Function GetPixelFormatID(ByRef pixelFormat As PixelFormatID) As Integer

            ''' <summary>
            ''' BitmapData here is the nested structure below, not
            ''' System.Drawing.Imaging.BitmapData, because the nested name takes precedence inside
            ''' this class.
            ''' </summary>
            Function LockBits(ByRef rect As Rectangle, ByVal flags As Integer, ByVal pixelFormat As PixelFormatID, ByRef lockedBitmapData As BitmapData) As Integer

            Function UnlockBits(ByRef lockedBitmapData As BitmapData) As Integer

            Function GetPalette() As Integer

            Function SetPalette() As Integer
        End Interface

        ''' <summary>
        ''' Sequential layout that must mirror the native image information record field for field;
        ''' the four Integers together fill the 16 bytes of a Guid.
        ''' </summary>
        Structure ImageInfo

            Dim GuidPart1 As Integer
            Dim GuidPart2 As Integer
            Dim GuidPart3 As Integer
            Dim GuidPart4 As Integer
            Dim pixelFormat As PixelFormatID
            Dim Width As Integer
            Dim Height As Integer
            Dim TileWidth As Integer
            Dim TileHeight As Integer
            Dim Xdpi As Double
            Dim Ydpi As Double
            Dim Flags As Integer

        End Structure

        ''' <summary>
        ''' Layout read and written by IBitmapImage.LockBits and UnlockBits, where Scan0 points to
        ''' the first row.
        ''' </summary>
        Structure BitmapData

            Dim Width As Integer
            Dim Height As Integer
            ''' <summary>
            ''' Byte distance between row starts, which can exceed Width times the bytes per pixel.
            ''' </summary>
            Dim Stride As Integer
            Dim PixelFormat As PixelFormatID
            Dim Scan0 As System.IntPtr
            Dim Reserved As System.IntPtr

        End Structure

#Region "Enums"

        ''' <summary>
        ''' Each value packs an index in the low byte, the bits per pixel in the next byte and
        ''' capability flags above that; for example, PixelFormat32bppRGB is 9 Or &amp;H2000 Or
        ''' &amp;H20000 = &amp;H22009.
        ''' </summary>
        Enum PixelFormatID As Integer

            PixelFormatIndexed = &H10000
            PixelFormatGDI = &H20000
            PixelFormatAlpha = &H40000
            PixelFormatPAlpha = &H80000
            PixelFormatExtended = &H100000
            PixelFormatCanonical = &H200000

            PixelFormatUndefined = 0
            PixelFormatDontCare = 0

            PixelFormat1bppIndexed = (1 Or (1 << 8) Or PixelFormatIndexed Or PixelFormatGDI)
            PixelFormat4bppIndexed = (2 Or (4 << 8) Or PixelFormatIndexed Or PixelFormatGDI)
            PixelFormat8bppIndexed = (3 Or (8 << 8) Or PixelFormatIndexed Or PixelFormatGDI)
            PixelFormat16bppRGB555 = (5 Or (16 << 8) Or PixelFormatGDI)
            PixelFormat16bppRGB565 = (6 Or (16 << 8) Or PixelFormatGDI)
            PixelFormat16bppARGB1555 = (7 Or (16 << 8) Or PixelFormatAlpha Or PixelFormatGDI)
            PixelFormat24bppRGB = (8 Or (24 << 8) Or PixelFormatGDI)
            PixelFormat32bppRGB = (9 Or (32 << 8) Or PixelFormatGDI)
            PixelFormat32bppARGB = (10 Or (32 << 8) Or PixelFormatAlpha Or PixelFormatGDI Or PixelFormatCanonical)
            PixelFormat32bppPARGB = (11 Or (32 << 8) Or PixelFormatAlpha Or PixelFormatPAlpha Or PixelFormatGDI)
            PixelFormat48bppRGB = (12 Or (48 << 8) Or PixelFormatExtended)
            PixelFormat64bppARGB = (13 Or (64 << 8) Or PixelFormatAlpha Or PixelFormatCanonical Or PixelFormatExtended)
            PixelFormat64bppPARGB = (14 Or (64 << 8) Or PixelFormatAlpha Or PixelFormatPAlpha Or PixelFormatExtended)
            ''' <summary>
            ''' One above 14, the highest index byte used by the formats listed.
            ''' </summary>
            PixelFormatMax = 15
        End Enum

        ''' <summary>
        ''' Implicit values run from 0 to 4 in declaration order.
        ''' </summary>
        Enum InterpolationHint As Integer
            InterpolationHintDefault = 0
            InterpolationHintNearestNeighbor
            InterpolationHintBilinear
            InterpolationHintAveraging
            InterpolationHintBicubic
        End Enum

        ''' <summary>
        ''' Implicit values run from 0 to 3 in declaration order.
        ''' </summary>
        Enum BufferDisposalFlag As Integer
            BufferDisposalFlagNone = 0
            BufferDisposalFlagGlobalFree
            BufferDisposalFlagCoTaskMemFree
            BufferDisposalFlagUnmapView
        End Enum

#End Region

    End Class

End Class
