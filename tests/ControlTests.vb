Imports TalroNix.PictureButton

Public Class ControlTests

    ''' <summary>Paints the control as the screen would, into a bitmap.</summary>
    Private Shared Function Painted(ByVal oControl As Control) As Bitmap
        Dim oBitmap As New Bitmap(oControl.Width, oControl.Height)
        Using g As System.Drawing.Graphics = System.Drawing.Graphics.FromImage(oBitmap)
            Device.Raise(oControl, "OnPaint", New PaintEventArgs(g, oControl.ClientRectangle))
        End Using
        Return oBitmap
    End Function

    ''' <summary>
    ''' A solid 10 x 10 square means one pixel such as (5, 5), with TopLeft alignment, tells which
    ''' of the images was drawn.
    ''' </summary>
    Private Shared Function Square(ByVal oColour As Color) As Bitmap
        Dim oBitmap As New Bitmap(10, 10)
        Using g As System.Drawing.Graphics = System.Drawing.Graphics.FromImage(oBitmap)
            g.Clear(oColour)
        End Using
        Return oBitmap
    End Function

    ''' <summary>
    ''' Colours are compared by ARGB value, because Color.Equals also compares names and would tell
    ''' a named Color.Green from a read-back pixel.
    ''' </summary>
    Private Shared Function Pixel(ByVal oBitmap As Bitmap, ByVal x As Integer, ByVal y As Integer) As Integer
        Return oBitmap.GetPixel(x, y).ToArgb()
    End Function

    <Fact>
    Public Sub PictureButtonPaintsEachStateAndClicks()
        Dim oButton As New PictureButton With {.Size = New Size(60, 60), .BackColor = Color.White, .ImageAlign = PictureButton.ImageAlignment.TopLeft,
            .Image = Square(Color.Green), .ImageDisabled = Square(Color.Red), .ImageSelected = Square(Color.Blue)}
        Assert.Equal(Color.Green.ToArgb(), Pixel(Painted(oButton), 5, 5))
        oButton.Enabled = False
        Assert.Equal(Color.Red.ToArgb(), Pixel(Painted(oButton), 5, 5))
        oButton.Enabled = True
        oButton.SelectedState = True
        Assert.Equal(Color.Blue.ToArgb(), Pixel(Painted(oButton), 5, 5))
        oButton.SelectedState = False

        ' The asserts show the pressed image starting at (3, 3) and still covering (12, 12),
        ' beyond its unpressed 0–9 range, with (2, 2) left as background.
        Device.Raise(oButton, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0))
        Dim oPressed As Bitmap = Painted(oButton)
        Assert.Equal({Color.White.ToArgb(), Color.Green.ToArgb(), Color.Green.ToArgb()}, {Pixel(oPressed, 2, 2), Pixel(oPressed, 3, 3), Pixel(oPressed, 12, 12)})
        Device.Raise(oButton, "OnMouseUp", New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0))
        ' A pointer passing over with no button held does not press it.
        Device.Raise(oButton, "OnMouseMove", New MouseEventArgs(MouseButtons.None, 0, 5, 5, 0))
        Assert.Equal(Color.Green.ToArgb(), Pixel(Painted(oButton), 2, 2))

        oButton.Outline = True
        oButton.OutlineColor = Color.Black
        Dim oOutlined As Bitmap = Painted(oButton)
        ' (30, 0) lies on the top edge and (59, 30) on the right edge of the 60 x 60 button. The
        ' centre must stay the white background because Image is still unset there.
        Assert.Equal({Color.Black.ToArgb(), Color.Black.ToArgb(), Color.White.ToArgb()}, {Pixel(oOutlined, 30, 0), Pixel(oOutlined, 59, 30), Pixel(oOutlined, 30, 30)})

        oButton.Image = Nothing
        oButton.Outline = False
        oButton.TextAlign = PictureButton.TextAlignment.TopLeft
        oButton.ForeColor = Color.Black
        oButton.Text = "One"
        ' iLine is the height of one line of text in the button's font. Inked reports whether any
        ' of the 60 columns has a non-white pixel in the band of iLine rows from iTop.
        Dim iLine As Integer = CInt(System.Drawing.Graphics.FromImage(New Bitmap(1, 1)).MeasureString("One", oButton.Font).Height)
        Dim Inked = Function(oBitmap As Bitmap, iTop As Integer) Enumerable.Range(iTop, iLine).Any(Function(y) Enumerable.Range(0, 60).Any(Function(x) Pixel(oBitmap, x, y) <> Color.White.ToArgb()))
        Assert.True(Inked(Painted(oButton), 2))
        ' "One" fits on the first line, so the band below it stays white. The longer text must
        ' wrap into that band.
        Assert.False(Inked(Painted(oButton), 2 + iLine))
        oButton.Text = "Wrapping words over lines"
        Assert.True(Inked(Painted(oButton), 2 + iLine))

        Dim iClicks As Integer = 0
        AddHandler oButton.Click, Sub() iClicks += 1
        ' Raising OnClick directly must reach the handler added above exactly once.
        Device.Raise(oButton, "OnClick", EventArgs.Empty)
        Assert.Equal(1, iClicks)
    End Sub

    <Fact>
    Public Sub PictureButtonDrawsItsBackgroundsAnImagelessLinkAndFitsATallImage()
        Dim oButton As New PictureButton With {.Size = New Size(20, 40), .BackColor = Color.White,
            .BackgroundImage = Square(Color.Yellow), .BackgroundImageWhenPressed = Square(Color.Blue), .LinkedControl = New PictureBox}
        ' Pixel (10, 20) is the middle of the 20 x 40 button. It shows the yellow background
        ' normally and the blue one while pressed.
        Assert.Equal(Color.Yellow.ToArgb(), Pixel(Painted(oButton), 10, 20))
        Device.Raise(oButton, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0))
        Assert.Equal(Color.Blue.ToArgb(), Pixel(Painted(oButton), 10, 20))
        Device.Raise(oButton, "OnMouseUp", New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0))

        ' A 30 x 200 image in the 20 x 40 button is scaled to 6 x 40 and centred.
        Dim oTall As New Bitmap(30, 200)
        Using g As System.Drawing.Graphics = System.Drawing.Graphics.FromImage(oTall)
            g.Clear(Color.Green)
        End Using
        oButton.BackgroundImage = Nothing
        oButton.ImageAlign = PictureButton.ImageAlignment.Fit
        oButton.Image = oTall
        Dim oFitted As Bitmap = Painted(oButton)
        ' The 6-pixel-wide image is centred at (20 - 6) / 2 = 7, covering columns 7 to 12 and rows
        ' 0 to 39. So (2, 20) stays white while (10, 20) and (10, 38) are green.
        Assert.Equal({Color.White.ToArgb(), Color.Green.ToArgb(), Color.Green.ToArgb()}, {Pixel(oFitted, 2, 20), Pixel(oFitted, 10, 20), Pixel(oFitted, 10, 38)})
    End Sub

    <Fact>
    Public Sub QuickShapesDrawsEachShape()
        ' The samples are the top-left corner (0, 0), the middle of the top edge (20, 0) and the
        ' centre (20, 10) of the 40 x 20 control.
        Dim oShape As New TalroNix.CustomControls.QuickShapes With {.Size = New Size(40, 20), .BackColor = Color.White, .FillColor = Color.Yellow, .PenColor = Color.Black}
        Dim iPixels As New List(Of Integer())
        ' GetValues returns the shapes in value order, and the asserts below rely on that order.
        For Each oKind As TalroNix.CustomControls.QuickShapes.Shapes In [Enum].GetValues(GetType(TalroNix.CustomControls.QuickShapes.Shapes))
            oShape.Shape = oKind
            Dim oBitmap As Bitmap = Painted(oShape)
            iPixels.Add({Pixel(oBitmap, 0, 0), Pixel(oBitmap, 20, 0), Pixel(oBitmap, 20, 10)})
        Next
        Dim iWhite As Integer = Color.White.ToArgb(), iBlack As Integer = Color.Black.ToArgb(), iYellow As Integer = Color.Yellow.ToArgb()
        ' The first shape inks the corner and the top edge and fills the centre. The second leaves
        ' the corner white. The third leaves the centre white.
        Assert.Equal({iBlack, iBlack, iYellow}, iPixels(0))
        Assert.Equal({iWhite, iBlack, iYellow}, iPixels(1))
        Assert.Equal({iBlack, iBlack, iWhite}, iPixels(2))
    End Sub
End Class
