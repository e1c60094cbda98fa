''' <summary>
''' Draws a button-like control entirely by itself. Each paint builds an offscreen bitmap in layers:
''' a background colour, a background image, a slice of a linked PictureBox's image, a
''' state-dependent picture, an icon, an outline and word-wrapped text. That bitmap is then copied
''' to the screen in one call. The private pressed flag, set and cleared by the mouse handlers, and
''' the caller-set SelectedState property together choose the image, colours, outline, font and
''' offsets used in that paint. Most setters store the value and call Invalidate only when it
''' differs, so OnPaint picks up the change at once. The Icon, margin, background-image,
''' LinkedControl, ForeColorWhen*, FontWhenSelected and DesignMode setters only store the value, so
''' their change shows at the next repaint from another cause.
''' </summary>
Public Class PictureButton

    ''' <summary>
    ''' Nine fixed positions, plus Stretch, which fills the whole control, and Fit, which scales the
    ''' image down to the area inside the image margins while keeping its proportion.
    ''' </summary>
    Enum ImageAlignment
        TopLeft = 1
        TopCentre = 2
        TopRight = 3
        MiddleLeft = 4
        MiddleCentre = 5
        MiddleRight = 6
        BottomLeft = 7
        BottomCentre = 8
        BottomRight = 9
        Stretch = 10
        Fit = 11
    End Enum

    ''' <summary>
    ''' Positions for the wrapped text block as a whole; each wrapped line is aligned on its own
    ''' horizontally.
    ''' </summary>
    Enum TextAlignment
        TopLeft = 1
        TopCentre = 2
        TopRight = 3
        MiddleLeft = 4
        MiddleCentre = 5
        MiddleRight = 6
        BottomLeft = 7
        BottomCentre = 8
        BottomRight = 9
    End Enum

    ''' <summary>
    ''' The same nine positions as the image, but the icon is drawn at its own size and is never
    ''' scaled.
    ''' </summary>
    Enum IconAlignment
        TopLeft = 1
        TopCentre = 2
        TopRight = 3
        MiddleLeft = 4
        MiddleCentre = 5
        MiddleRight = 6
        BottomLeft = 7
        BottomCentre = 8
        BottomRight = 9
    End Enum


    ''' <summary>
    ''' True while the pointer holds the button down over the control. It is set by OnMouseDown and
    ''' in-bounds drags, and cleared by OnMouseUp and out-of-bounds moves. It drives the image, back
    ''' colour, background image, outline, text brush and content offset in OnPaint.
    ''' </summary>
    Private bPushed As Boolean
	Private m_Image As Image = Nothing
	Private m_ImagePressed As Image = Nothing
	Private m_ImageSelected As Image = Nothing
	Private m_ImageSelectedPressed As Image = Nothing
	Private m_ImageDisabled As Image = Nothing
    ''' <summary>
    ''' Read only by the Fit alignment: the left and right margins narrow the fit area, the top and
    ''' bottom ones lower it, and left and top also shift the drawn image.
    ''' </summary>
    Private m_ImageMarginTop As Int32 = 0
    Private m_ImageMarginBottom As Int32 = 0
    Private m_ImageMarginLeft As Int32 = 0
    Private m_ImageMarginRight As Int32 = 0
    Private m_Icon As Icon = Nothing
    Private m_IconAlign As IconAlignment = IconAlignment.MiddleCentre

	''' <summary>
	''' Recreated at the control's current size on every paint and disposed at its end, so it holds
	''' nothing between paints.
	''' </summary>
	Private m_bmpOffscreen As Bitmap = Nothing
    Private m_BackgroundImage As Image = Nothing
    Private m_BackgroundImageWhenPressed As Image = Nothing
    
    Private m_SelectedState As Boolean = False
	Private m_ImagePressedOffsetX As Integer = 2
	Private m_ImagePressedOffsetY As Integer = 2
	Private m_ImageAlign As ImageAlignment = ImageAlignment.MiddleCentre
	''' <summary>
	''' Left as Color.Empty, no colour key is applied; OnPaint tests it against Nothing, which for a
	''' Color means Empty.
	''' </summary>
	Private m_ImageTransparentColor As Color
	Private m_TextAlign As TextAlignment = TextAlignment.MiddleCentre
	Private m_TextMargin As Integer = 0
    Private m_TextWidth As Integer = 0
	Private m_ForeColorWhenPushed As Color
    Private m_ForeColorWhenSelected As Color
    ''' <summary>
    ''' Three outline settings; OnPaint picks the pressed set first, then the selected set, and
    ''' otherwise falls back to this plain set.
    ''' </summary>
    Private m_Outline As Boolean
    Private m_OutlineColor As Color
    Private m_OutlineWidth As Integer = 1
    Private m_OutlineWhenSelected As Boolean
    Private m_OutlineColorWhenSelected As Color
    Private m_OutlineWidthWhenSelected As Integer = 1
    Private m_OutlineWhenPressed As Boolean
    Private m_OutlineColorWhenPressed As Color
    Private m_OutlineWidthWhenPressed As Integer = 1
    Private m_AspectRatio As Boolean
    ''' <summary>
    ''' The state colours stay unused while they are Color.Empty, and the normal BackColor is
    ''' cleared in instead.
    ''' </summary>
    Private m_BackColorWhenSelected As Color
	Private m_BackColorWhenPushed As Color
    Private m_FontWhenSelected As Font
    Private m_LinkedControl As PictureBox
    ''' <summary>
    ''' When true and no outline flag is set, OnPaint draws a dashed black border so the control is
    ''' visible on a design surface.
    ''' </summary>
    Private m_DesignMode As Boolean = False

    Private Structure WordWrap
		Public Word As String
		Public WordID As Integer
	End Structure

#Region "Properties"

    ''' <summary>
    ''' The base picture, used in any state whose own image is Nothing. The setter compares
    ''' references, so assigning the same instance after editing its pixels does not repaint.
    ''' </summary>
    Property Image() As Image
		Get
			Return m_Image
		End Get
		Set(value As Image)
			If value IsNot m_Image Then
				m_Image = value
				Invalidate()
			End If
		End Set
    End Property

    ''' <summary>
    ''' Storing a new icon does not call Invalidate.
    ''' </summary>
    Property Icon() As Icon
        Get
            Return m_Icon
        End Get
        Set(ByVal value As Icon)
            m_Icon = value
        End Set
    End Property

    ''' <summary>
    ''' These four margins only affect the Fit alignment and do not repaint when set.
    ''' </summary>
    Property ImageMarginTop() As Int32
        Get
            Return m_ImageMarginTop
        End Get
        Set(value As Int32)
            m_ImageMarginTop = value
        End Set
    End Property

    Property ImageMarginBottom() As Int32
        Get
            Return m_ImageMarginBottom
        End Get
        Set(value As Int32)
            m_ImageMarginBottom = value
        End Set
    End Property

    Property ImageMarginLeft() As Int32
        Get
            Return m_ImageMarginLeft
        End Get
        Set(value As Int32)
            m_ImageMarginLeft = value
        End Set
    End Property

    Property ImageMarginRight() As Int32
        Get
            Return m_ImageMarginRight
        End Get
        Set(value As Int32)
            m_ImageMarginRight = value
        End Set
    End Property

    ''' <summary>
    ''' OnPaint copies the part of this PictureBox's image that lies under the button, so the button
    ''' can look cut out of that picture.
    ''' </summary>
    Property LinkedControl() As PictureBox
        Get
            Return m_LinkedControl
        End Get
        Set(ByVal value As PictureBox)
            m_LinkedControl = value
        End Set
    End Property

    ''' <summary>
    ''' Stretched over the whole control on top of the back colour; setting it does not repaint.
    ''' </summary>
    Property BackgroundImage() As Image
        Get
            Return m_BackgroundImage
        End Get
        Set(ByVal value As Image)
            m_BackgroundImage = value
        End Set
    End Property

    ''' <summary>
    ''' Replaces BackgroundImage only while the button is pushed.
    ''' </summary>
    Property BackgroundImageWhenPressed() As Image
        Get
            Return m_BackgroundImageWhenPressed
        End Get
        Set(ByVal value As Image)
            m_BackgroundImageWhenPressed = value
        End Set
    End Property

    ''' <summary>
    ''' Shown while pushed and not selected; falls back to Image when Nothing.
    ''' </summary>
    Property ImagePressed() As Image
		Get
			Return m_ImagePressed
		End Get
		Set(value As Image)
			If value IsNot m_ImagePressed Then
				m_ImagePressed = value
				Invalidate()
			End If
		End Set
    End Property

    ''' <summary>
    ''' Shown while selected and not pushed; falls back to Image, not to any pressed image.
    ''' </summary>
    Property ImageSelected() As Image
        Get
            Return m_ImageSelected
        End Get
        Set(ByVal value As Image)
            If value IsNot m_ImageSelected Then
                m_ImageSelected = value
                Invalidate()
            End If
        End Set
    End Property

    ''' <summary>
    ''' Shown while pushed and selected; falls back to Image when Nothing.
    ''' </summary>
    Property ImageSelectedPressed() As Image
        Get
            Return m_ImageSelectedPressed
        End Get
        Set(ByVal value As Image)
            If value IsNot m_ImageSelectedPressed Then
                m_ImageSelectedPressed = value
                Invalidate()
            End If
        End Set
    End Property


    ''' <summary>
    ''' Shown whenever Enabled is False, whatever the pressed or selected state; falls back to
    ''' Image.
    ''' </summary>
    Property ImageDisabled() As Image
		Get
			Return m_ImageDisabled
		End Get
		Set(value As Image)
			If value IsNot m_ImageDisabled Then
				m_ImageDisabled = value
				Invalidate()
			End If
		End Set
    End Property

    ''' <summary>
    ''' A persistent state set by the caller; none of the mouse handlers here change it.
    ''' </summary>
    Property SelectedState() As Boolean
		Get
            Return m_SelectedState
		End Get
		Set(value As Boolean)
            If value <> m_SelectedState Then
                m_SelectedState = value
                Invalidate()
            End If
		End Set
	End Property

	''' <summary>
	''' Added to the image, icon and text positions while pushed; a negative value moves them left
	''' or up.
	''' </summary>
	Property ImagePressedOffsetX() As Integer
		Get
			Return m_ImagePressedOffsetX
		End Get
		Set(value As Integer)
			If value <> m_ImagePressedOffsetX Then
				m_ImagePressedOffsetX = value
				Invalidate()
			End If
		End Set
	End Property

	Property ImagePressedOffsetY() As Integer
		Get
			Return m_ImagePressedOffsetY
		End Get
		Set(value As Integer)
			If value <> m_ImagePressedOffsetY Then
				m_ImagePressedOffsetY = value
				Invalidate()
			End If
		End Set
    End Property

    Property ImageAlign() As ImageAlignment
		Get
			Return m_ImageAlign
		End Get
		Set(value As ImageAlignment)
			If value <> m_ImageAlign Then
				m_ImageAlign = value
				Invalidate()
			End If
		End Set
    End Property

    Property IconAlign() As IconAlignment
        Get
            Return m_IconAlign
        End Get
        Set(ByVal value As IconAlignment)
            If value <> m_IconAlign Then
                m_IconAlign = value
                Invalidate()
            End If
        End Set
    End Property

    ''' <summary>
    ''' SetColorKey receives this colour as both low and high bound, so only pixels matching it
    ''' exactly become transparent.
    ''' </summary>
    Property ImageTransparentColor() As Color
		Get
			Return m_ImageTransparentColor
		End Get
		Set(value As Color)
			If value <> m_ImageTransparentColor Then
				m_ImageTransparentColor = value
				Invalidate()
			End If
		End Set
	End Property

	Property TextAlign() As TextAlignment
		Get
			Return m_TextAlign
		End Get
		Set(value As TextAlignment)
			If value <> m_TextAlign Then
				m_TextAlign = value
				Invalidate()
			End If
		End Set
	End Property

	''' <summary>
	''' Insets text from the left, top, right and bottom edges. Doubled, it also narrows the
	''' wrapping limit.
	''' </summary>
	Property TextMargin() As Integer
		Get
			Return m_TextMargin
		End Get
		Set(value As Integer)
			If value <> m_TextMargin Then
				m_TextMargin = value
				Invalidate()
			End If
		End Set
    End Property

    ''' <summary>
    ''' Any one of Outline, OutlineWhenPressed or OutlineWhenSelected turns outline drawing on. When
    ''' the pressed or selected case does not match, OutlineColor and OutlineWidth are used even if
    ''' this flag is False.
    ''' </summary>
    Property Outline() As Boolean
		Get
			Return m_Outline
		End Get
		Set(value As Boolean)
			If value <> m_Outline Then
				m_Outline = value
				Invalidate()
			End If
		End Set
    End Property

    Property OutlineColor() As Color
		Get
			Return m_OutlineColor
		End Get
		Set(value As Color)
			If value <> m_OutlineColor Then
				m_OutlineColor = value
				Invalidate()
			End If
		End Set
    End Property

    ''' <summary>
    ''' The pen width for the plain outline. The pen is centred on the rectangle's edges, so a wider
    ''' pen is half clipped by the bitmap.
    ''' </summary>
    Property OutlineWidth() As Integer
		Get
			Return m_OutlineWidth
		End Get
		Set(value As Integer)
			If value <> m_OutlineWidth Then
				m_OutlineWidth = value
				Invalidate()
			End If
		End Set
	End Property

	Property OutlineWhenSelected() As Boolean
		Get
			Return m_OutlineWhenSelected
		End Get
		Set(value As Boolean)
			If value <> m_OutlineWhenSelected Then
				m_OutlineWhenSelected = value
				Invalidate()
			End If
		End Set
	End Property

	Property OutlineColorWhenSelected() As Color
		Get
			Return m_OutlineColorWhenSelected
		End Get
		Set(value As Color)
			If value <> m_OutlineColorWhenSelected Then
				m_OutlineColorWhenSelected = value
				Invalidate()
			End If
		End Set
	End Property

	Property OutlineWidthWhenSelected() As Integer
		Get
			Return m_OutlineWidthWhenSelected
		End Get
		Set(value As Integer)
			If value <> m_OutlineWidthWhenSelected Then
				m_OutlineWidthWhenSelected = value
				Invalidate()
			End If
        End Set
    End Property

    Property OutlineWhenPressed() As Boolean
		Get
			Return m_OutlineWhenPressed
		End Get
		Set(value As Boolean)
			If value <> m_OutlineWhenPressed Then
				m_OutlineWhenPressed = value
				Invalidate()
			End If
		End Set
	End Property

	Property OutlineColorWhenPressed() As Color
		Get
			Return m_OutlineColorWhenPressed
		End Get
		Set(value As Color)
			If value <> m_OutlineColorWhenPressed Then
				m_OutlineColorWhenPressed = value
				Invalidate()
			End If
		End Set
	End Property

	Property OutlineWidthWhenPressed() As Integer
		Get
			Return m_OutlineWidthWhenPressed
		End Get
		Set(value As Integer)
			If value <> m_OutlineWidthWhenPressed Then
				m_OutlineWidthWhenPressed = value
				Invalidate()
			End If
        End Set
    End Property

    Property BackColorWhenSelected() As Color
		Get
            Return m_BackColorWhenSelected
		End Get
		Set(value As Color)
            If value <> m_BackColorWhenSelected Then
                m_BackColorWhenSelected = value
                Invalidate()
            End If
		End Set
	End Property

	''' <summary>
	''' Checked before BackColorWhenSelected, so a pushed and selected button takes this colour when
	''' it is set.
	''' </summary>
	Property BackColorWhenPushed() As Color
		Get
			Return m_BackColorWhenPushed
		End Get
		Set(value As Color)
			If value <> m_BackColorWhenPushed Then
				m_BackColorWhenPushed = value
				Invalidate()
			End If
		End Set
	End Property

    ''' <summary>
    ''' Setting it does not repaint; the text brush for the selected state is rebuilt from it on
    ''' each paint.
    ''' </summary>
    Property ForeColorWhenSelected() As Color
        Get
            Return m_ForeColorWhenSelected
        End Get
        Set(ByVal value As Color)
            m_ForeColorWhenSelected = value
        End Set
    End Property

    Property ForeColorWhenPushed() As Color
        Get
            Return m_ForeColorWhenPushed
        End Get
        Set(ByVal value As Color)
            m_ForeColorWhenPushed = value
        End Set
    End Property

    ''' <summary>
    ''' OnPaint copies only the name, size and style of this font into a new Font for each paint.
    ''' </summary>
    Property FontWhenSelected() As Font
        Get
            Return m_FontWhenSelected
        End Get
        Set(ByVal value As Font)
            m_FontWhenSelected = value
        End Set
    End Property

    Property DesignMode() As Boolean
        Get
            Return m_DesignMode
        End Get
        Set(ByVal value As Boolean)
            m_DesignMode = value
        End Set
    End Property

#End Region

	ReadOnly Property Handled() As Boolean
        Get
            Return False
        End Get
    End Property

    Public Sub b()

    End Sub


#Region "Events"
	''' <summary>
	''' Gets its picture by painting every layer in order onto a fresh bitmap, with later layers
	''' drawn over earlier ones, then blitting it once. Locals such as areaWidth and imageWidth are
	''' Object, so their arithmetic is late-bound and yields Doubles that round to even when stored
	''' in Integers.
	''' </summary>
	Protected Overrides Sub OnPaint(pe As System.Windows.Forms.PaintEventArgs)
        
        Dim fnt As Font
        Dim bshText, bshTextSelected, bshTextPushed As SolidBrush
        Dim g As Graphics
        Dim img As Image = Nothing
        Dim imgControl As Image = Nothing
        Dim marginsWidth, marginsHeight As Object
        Dim ratio As Double
        Dim areaHeight, areaWidth As Object
        Dim x, y, ix, iy As Integer
        Dim imageWidth, imageHeight As Object
        Dim icoPh, icoPw, icoHeight, icoWidth As Integer
        Dim ia As Imaging.ImageAttributes
        Dim pen As Pen
        Dim textWidth, textHeight As Integer
        Dim arrWrappedText As ArrayList
        Dim rectDest As Rectangle
        Dim wrappedLine As String
        Dim rectSource As Rectangle
        Dim gScreen As Graphics = pe.Graphics

        ' One ImageAttributes object serves both image draws. The colour key is set only after the
        ' linked picture is drawn, so only the main image is keyed.
        ia = New Imaging.ImageAttributes
        bshText = New SolidBrush(ForeColor)
        bshTextSelected = New SolidBrush(ForeColorWhenSelected)
        bshTextPushed = New SolidBrush(m_ForeColorWhenPushed)

        Dim intTextX As Integer = 0
        Dim intTextY As Integer = 0
        textWidth = 0
        textHeight = 0

        ' Paired with ResumeLayout at the end of the method.
        SuspendLayout()

        ' The first true case wins, so Enabled outranks pressed and selected. For example, a
        ' pushed, selected button with no ImageSelectedPressed shows Image, not ImageSelected.
        Select Case True
            Case Not Enabled
                If ImageDisabled IsNot Nothing Then
                    img = Me.ImageDisabled
                Else
                    img = Me.Image
                End If

            Case Not bPushed
                If Me.ImageSelected IsNot Nothing And SelectedState Then
                    img = Me.ImageSelected
                Else
                    img = Me.Image
                End If


            Case bPushed
                If ImagePressed IsNot Nothing And Not SelectedState Then
                    img = ImagePressed
                ElseIf ImageSelectedPressed IsNot Nothing And SelectedState Then
                    img = ImageSelectedPressed
                Else
                    img = Image
                End If

        End Select

        ' Sized to the control at paint time, so a resize needs no extra bookkeeping here.
        m_bmpOffscreen = New Bitmap(Width, Height)
        g = Graphics.FromImage(m_bmpOffscreen)
        ' Pushed is tested before selected, and a state colour still equal to Color.Empty falls
        ' through to BackColor.
        Select Case True
            Case bPushed And BackColorWhenPushed <> Nothing
                g.Clear(Me.BackColorWhenPushed)

            Case SelectedState And BackColorWhenSelected <> Nothing
                g.Clear(Me.BackColorWhenSelected)

            Case Else
                g.Clear(Me.BackColor)

        End Select

        ' A background image is stretched over the colour; the pressed one wins while pushed.
        If bPushed And m_BackgroundImageWhenPressed IsNot Nothing Then
            g.DrawImage(m_BackgroundImageWhenPressed, 0, 0, Width, Height)
        ElseIf m_BackgroundImage IsNot Nothing Then
            g.DrawImage(m_BackgroundImage, 0, 0, Width, Height)
        End If

        ' A linked PictureBox with no image is skipped entirely.
        If LinkedControl IsNot Nothing AndAlso LinkedControl.Image IsNot Nothing Then
            imgControl = LinkedControl.Image
            Select Case LinkedControl.SizeMode
                Case PictureBoxSizeMode.Normal
                    rectSource = New Rectangle(0, 0, Width, Height)

                Case PictureBoxSizeMode.StretchImage

                Case PictureBoxSizeMode.AutoSize

                Case PictureBoxSizeMode.CenterImage

            End Select
            ' In this DrawImage overload rectSource is the destination and the next four numbers
            ' pick the source region: the linked picture area lying under this button. Left and
            ' Top are parent coordinates, so the region lines up only when both controls share a
            ' parent. A linked control without an image draws nothing, as DrawImage does not accept
            ' Nothing.
            g.DrawImage(imgControl, rectSource, Left - LinkedControl.Left, Top - LinkedControl.Top, Width, Height, GraphicsUnit.Pixel, ia)
        End If


        ' ix and iy shift the image, icon and text together by the pressed offsets, which default
        ' to 2, 2.
        Select Case bPushed
            ' Offsets apply only while pushed, so releasing the button snaps the content back.
            Case True
                ix = ImagePressedOffsetX
                iy = ImagePressedOffsetY

            Case False
                ix = 0
                iy = 0

        End Select

        ' Without any image for the current state, the placement block is skipped and only the
        ' icon, outline and text are drawn.
        If img IsNot Nothing Then

            areaHeight = Me.Height
            areaWidth = Me.Width
            imageHeight = img.Height
            imageWidth = img.Width

            ' Both sums are used only by the Fit case below.
            marginsWidth = Me.m_ImageMarginRight + Me.m_ImageMarginLeft
            marginsHeight = Me.m_ImageMarginBottom + Me.m_ImageMarginTop

            Select Case Me.ImageAlign
                Case ImageAlignment.TopLeft
                    ' Left-aligned and top-aligned positions keep a 1 px gap from the edge.
                    x = 1
                    y = 1

                Case ImageAlignment.TopCentre
                    ' imageWidth and areaWidth are Object, so this division is late-bound and
                    ' yields a Double. Assigning it to an Integer rounds to even, so (75 - 40) / 2
                    ' = 17.5 becomes 18. Left and top keep a 1 px gap, right keeps 2 px, and bottom keeps
                    ' none.
                    x = (areaWidth - imageWidth) / 2
                    y = 1

                Case ImageAlignment.TopRight
                    ' Subtracting 2 leaves a 2 px gap on the right. An image wider than the
                    ' control gets a negative x and is clipped on the left.
                    x = (areaWidth - imageWidth) - 2
                    y = 1

                Case ImageAlignment.MiddleLeft
                    x = 1
                    y = (areaHeight - imageHeight) / 2

                Case ImageAlignment.MiddleCentre
                    x = (areaWidth - imageWidth) / 2
                    y = (areaHeight - imageHeight) / 2

                Case ImageAlignment.MiddleRight
                    x = (areaWidth - imageWidth) - 2
                    y = (areaHeight - imageHeight) / 2

                Case ImageAlignment.BottomLeft
                    x = 1
                    ' Bottom positions put the image flush with the bottom edge.
                    y = areaHeight - imageHeight

                Case ImageAlignment.BottomCentre
                    x = ((areaWidth - imageWidth) / 2)
                    y = areaHeight - imageHeight

                Case ImageAlignment.BottomRight
                    x = (areaWidth - imageWidth) - 2
                    y = areaHeight - imageHeight

                ' The whole image is scaled to the control's full size; margins and proportion are
                ' ignored.
                Case ImageAlignment.Stretch
                    x = 0
                    y = 0
                    imageWidth = areaWidth
                    imageHeight = areaHeight

                ' The area shrinks by the margins, while the image size grows by them before
                ' comparison. When nothing overflows, the drawn size stays the image size plus the
                ' margins.
                Case ImageAlignment.Fit
                    areaWidth = Width - marginsWidth
                    areaHeight = Height - marginsHeight

                    imageHeight = img.Height + marginsHeight
                    imageWidth = img.Width + marginsWidth

                    If imageHeight > areaHeight Or imageWidth > areaWidth Then
                        ' Ratio is height over width, so it keeps the image's proportion when one
                        ' side is clamped. For example, a 50x200 image in a 100x60 area with no
                        ' margins takes the img.Height branch: imageHeight becomes 60, imageWidth
                        ' 60 / 4 = 15, and x is (100 - 15) / 2 = 42.5, which is stored as 42.
                        ratio = (imageHeight / imageWidth)

                        Select Case True
                            Case imageHeight > areaHeight And imageWidth > areaWidth
                                ' The side that overflows its area the most is clamped, so the
                                ' other side fits too.
                                If imageWidth / areaWidth > imageHeight / areaHeight Then
                                    imageWidth = areaWidth
                                    imageHeight = imageWidth * ratio
                                ElseIf imageHeight / areaHeight > imageWidth / areaWidth Then
                                    imageHeight = areaHeight
                                    imageWidth = imageHeight / ratio
                                Else
                                    imageWidth = areaWidth
                                    imageHeight = areaHeight
                                End If

                            ' When only one side overflows, that side is clamped to its area and
                            ' the other follows the ratio.
                            Case img.Height > areaHeight
                                imageHeight = areaHeight
                                imageWidth = imageHeight / ratio

                            Case img.Width > areaWidth
                                imageWidth = areaWidth
                                imageHeight = imageWidth * ratio

                        End Select
                    End If

                    ' Centres the possibly scaled image inside the reduced area. The top and left
                    ' margins are added to the destination afterwards.
                    x = (areaWidth - imageWidth) / 2
                    y = (areaHeight - imageHeight) / 2

            End Select

            If ImageAlign = ImageAlignment.Fit Then
                ' Only Fit adds the margins to the destination; every other alignment places the
                ' image from x and y alone.
                rectDest = New Rectangle(x + ix + m_ImageMarginLeft, y + iy + m_ImageMarginTop, imageWidth, imageHeight)
            Else
                rectDest = New Rectangle(x + ix, y + iy, imageWidth, imageHeight)
            End If

            If ImageTransparentColor <> Nothing Then
                ia.SetColorKey(ImageTransparentColor, ImageTransparentColor)
            End If

            ' The whole source image is scaled into rectDest, so Stretch and Fit change the drawn
            ' size through this rectangle alone.
            g.DrawImage(img, rectDest, 0, 0, img.Width, img.Height, GraphicsUnit.Pixel, ia)

        End If

        ' x and y are reused from the image placement; every IconAlignment value overwrites them
        ' here.
        If Me.Icon IsNot Nothing Then
            icoPh = Me.Height
            icoPw = Me.Width
            icoHeight = Me.Icon.Height
            icoWidth = Me.Icon.Width

            Select Case Me.IconAlign
                Case PictureButton.IconAlignment.TopLeft
                    x = 1
                    y = 1

                Case PictureButton.IconAlignment.TopCentre
                    x = (icoPw - icoWidth) / 2
                    y = 1

                Case PictureButton.IconAlignment.TopRight
                    x = (icoPw - icoWidth) - 2
                    y = 1

                Case PictureButton.IconAlignment.MiddleLeft
                    x = 1
                    y = (icoPh - icoHeight) / 2

                Case PictureButton.IconAlignment.MiddleCentre
                    x = (icoPw - icoWidth) / 2
                    y = (icoPh - icoHeight) / 2

                Case PictureButton.IconAlignment.MiddleRight
                    x = (icoPw - icoWidth) - 2
                    y = (icoPh - icoHeight) / 2

                Case PictureButton.IconAlignment.BottomLeft
                    x = 1
                    y = icoPh - icoHeight

                Case PictureButton.IconAlignment.BottomCentre
                    x = ((icoPw - icoWidth) / 2)
                    y = icoPh - icoHeight

                Case PictureButton.IconAlignment.BottomRight
                    x = (icoPw - icoWidth) - 2
                    y = icoPh - icoHeight
            End Select

            ' Icons get the same pressed offset as the image and text.
            g.DrawIcon(Me.Icon, x + ix, y + iy)

        End If

        ' Any of the three flags turns on the border. The pen is chosen by state, with pressed
        ' outranking selected.
        If (Outline Or OutlineWhenPressed Or OutlineWhenSelected) Then
            Select Case True
                Case bPushed And OutlineWhenPressed
                    pen = New Pen(OutlineColorWhenPressed, m_OutlineWidthWhenPressed)

                Case SelectedState And OutlineWhenSelected
                    pen = New Pen(OutlineColorWhenSelected, m_OutlineWidthWhenSelected)

                Case Else
                    pen = New Pen(Me.OutlineColor, OutlineWidth)
            End Select
            ' DrawRectangle covers width + 1 pixels. Taking 1 off keeps the right and bottom lines
            ' inside the bitmap, so a 75-wide control draws from x 0 to 74.
            rectDest = New Rectangle(0, 0, Width - 1, Height - 1)
            g.DrawRectangle(pen, rectDest)
        Else
            ' The dashed guide appears only when no outline is configured and DesignMode has been
            ' set.
            If DesignMode Then
                pen = New Pen(Color.Black, 1)
                pen.DashStyle = Drawing2D.DashStyle.Dash
                g.DrawRectangle(pen, 0, 0, Width - 1, Height - 1)
            End If
        End If

        If Text <> "" Then 'Kind of a TextWrap hack - don't draw the text if there is no text.

            arrWrappedText = New ArrayList
            textWidth = 0

            ' A selected button uses FontWhenSelected when it is set; otherwise the control's Font
            ' is copied.
            If SelectedState And FontWhenSelected IsNot Nothing Then ' Want to use a different font?
                fnt = New Font(FontWhenSelected.Name, FontWhenSelected.Size, FontWhenSelected.Style)
            Else
                fnt = New Font(Font.Name, Me.Font.Size, Me.Font.Style)

            End If

            ' MeasureString returns Singles that are rounded into Integers. The height of the
            ' whole text becomes the line spacing for every wrapped line.
            textWidth = gScreen.MeasureString(Text, fnt).Width
            textHeight = gScreen.MeasureString(Text, fnt).Height

            ' Determine if the string will fit on the control...
            If (textWidth <= Me.Width) Then
                ' A text that fits the full control width is kept on one line, even though the
                ' wrapping limit below is narrower.
                arrWrappedText.Add(Text)
            Else

                Dim words() As String
                Dim wordIndex As Int32
                Dim charIndex As Int32
                Dim limit As Int32
                Dim currentWord As String
                Dim lineText As String = ""
                Dim lastCharacter As String = Nothing
                Dim character As String

                ' Splitting on single spaces means two spaces in a row give an empty word, which
                ' keeps wordIndex in step with each space character.
                words = Text.Split(" "c)
                ' Only want to wrap at spaces..
                limit = Me.Width - 10 - (TextMargin * 2)
                wordIndex = 0
                charIndex = 0
                ' Walks Text one character at a time, appending to lineText, and closes a line
                ' either mid-word with a hyphen or at a space.
                Do
                    currentWord = words(wordIndex)
                    character = Text.Substring(charIndex, 1)
                    lineText = lineText & character
                    ' Once the line reaches the limit and the previous character was not a space,
                    ' the line without the newest character is emitted with a hyphen, and that
                    ' character starts the next line. For example, with a limit of 82 and
                    ' "abcdefgh" reaching 82 at "h", the first line is "abcdefg-" and the next
                    ' line starts with "h".
                    If gScreen.MeasureString(lineText, fnt).Width >= limit And lastCharacter <> " " And currentWord <> "breasts!" Then
                        arrWrappedText.Add(lineText.Substring(0, lineText.Length - 1) & "-")
                        lineText = character
                    End If
                    charIndex = charIndex + 1
                    ' At each space, the next word is measured onto the line. If it would reach
                    ' the limit, the line is emitted without its trailing space and the next line
                    ' starts empty.
                    If character = " " And wordIndex < words.Length - 1 Then
                        wordIndex = wordIndex + 1
                        If gScreen.MeasureString(lineText & " " & words(wordIndex), fnt).Width >= limit Then
                            arrWrappedText.Add(lineText.Substring(0, lineText.Length - 1))
                            lineText = ""
                        End If
                    End If
                    ' Text is never empty inside this block, so charIndex reaches Text.Length and
                    ' the loop ends after adding the last partial line.
                    If charIndex = Text.Length Then
                        arrWrappedText.Add(lineText)
                        Exit Do
                    End If
                    ' Remembered so a hyphen break is not made directly after a space.
                    lastCharacter = character
                Loop

            End If

            ' i is 1-based, so i - 1 is the index of the line and also the number of lines stacked
            ' before it.
            For i As Int32 = 1 To arrWrappedText.Count

                wrappedLine = arrWrappedText.Item(i - 1)
                ' Each line is re-measured for its own horizontal alignment, while the vertical
                ' step stays the one measured for the whole text.
                textWidth = gScreen.MeasureString(wrappedLine, fnt).Width
                Select Case TextAlign
                    Case TextAlignment.TopLeft
                        ' Top alignment starts at 2 + TextMargin and moves each later line down by
                        ' textHeight.
                        intTextX = 2 + TextMargin
                        intTextY = 2 + TextMargin + ((i - 1) * textHeight)

                    Case TextAlignment.TopCentre
                        ' Centred lines ignore TextMargin; for example, (100 / 2) - (41 / 2) =
                        ' 29.5 rounds to 30.
                        intTextX = Width / 2 - textWidth / 2
                        intTextY = 2 + TextMargin + ((i - 1) * textHeight)

                    Case TextAlignment.TopRight
                        ' Right alignment leaves 5 px plus TextMargin between the line's end and
                        ' the right edge.
                        intTextX = Width - 5 - TextMargin - textWidth
                        intTextY = 2 + TextMargin + ((i - 1) * textHeight)

                    Case TextAlignment.MiddleLeft
                        intTextX = 2 + TextMargin
                        ' This simplifies to Height / 2 - Count * textHeight / 2 + (i - 1) *
                        ' textHeight. With Height 60, textHeight 15 and two lines, the lines sit
                        ' at y 15 and 30, centring the block.
                        intTextY = Height / 2 - (textHeight / 2) - (arrWrappedText.Count * (textHeight)) / 2 + ((i - 1) * textHeight) + (textHeight / 2)

                    Case TextAlignment.MiddleCentre
                        intTextX = Width / 2 - textWidth / 2
                        intTextY = Height / 2 - (textHeight / 2) - (arrWrappedText.Count * (textHeight)) / 2 + ((i - 1) * textHeight) + (textHeight / 2)

                    Case TextAlignment.MiddleRight
                        intTextX = Width - 5 - TextMargin - textWidth
                        intTextY = Height / 2 - (textHeight / 2) - (arrWrappedText.Count * (textHeight)) / 2 + ((i - 1) * textHeight) + (textHeight / 2)

                    Case TextAlignment.BottomLeft
                        intTextX = 2 + TextMargin
                        ' The last line's top sits at Height - 5 - TextMargin - textHeight, and
                        ' earlier lines stack above it. With Height 60, margin 0, textHeight 15
                        ' and two lines, the lines are at y 25 and 40.
                        intTextY = Height - 5 - TextMargin - textHeight - ((arrWrappedText.Count - i) * textHeight)

                    Case TextAlignment.BottomCentre
                        intTextX = (Width / 2) - (textWidth / 2)
                        intTextY = Height - 5 - TextMargin - textHeight - ((arrWrappedText.Count - i) * textHeight)

                    Case TextAlignment.BottomRight
                        intTextX = Width - 5 - TextMargin - textWidth
                        intTextY = Height - 5 - TextMargin - textHeight - ((arrWrappedText.Count - i) * textHeight)

                End Select


                ' All three brushes are created at the start of the method, so a pushed button
                ' draws with ForeColorWhenPushed whatever its selected state. Otherwise selection
                ' picks ForeColorWhenSelected, and ForeColor is used last.
                Select Case True
                    Case bPushed And bshTextPushed IsNot Nothing
                        g.DrawString(wrappedLine, fnt, bshTextPushed, intTextX + ix, intTextY + iy)

                    Case (Not SelectedState) Or (bshTextSelected Is Nothing)
                        g.DrawString(wrappedLine, fnt, bshText, intTextX + ix, intTextY + iy)

                    Case Else
                        g.DrawString(wrappedLine, fnt, bshTextSelected, intTextX + ix, intTextY + iy)

                End Select

            Next

        End If


        ' The screen receives one finished image, so the separate layers never appear half drawn.
        pe.Graphics.DrawImage(m_bmpOffscreen, 0, 0)

        ' The offscreen Graphics is disposed before its bitmap, as it draws onto that bitmap.
        g.Dispose()
        m_bmpOffscreen.Dispose()
        ' The brushes, font, pen and attributes made for this paint are released with it.
        ia.Dispose()
        bshText.Dispose()
        bshTextSelected.Dispose()
        bshTextPushed.Dispose()
        ' The pen and font stay Nothing when no border or text was drawn, so each is checked
        ' before disposal.
        If pen IsNot Nothing Then pen.Dispose()
        If fnt IsNot Nothing Then fnt.Dispose()
        ResumeLayout()
    End Sub

	''' <summary>
	''' The base method raises the MouseDown event for subscribers. Focus is taken so the control
	''' holds keyboard focus while pressed.
	''' </summary>
	Protected Overrides Sub OnMouseDown(e As System.Windows.Forms.MouseEventArgs)
		MyBase.OnMouseDown(e)
		' Set after the base call, so the MouseDown event is raised before the pressed look is
		' applied.
		bPushed = True
		Me.Focus()
		Invalidate()
    End Sub

	''' <summary>
	''' The base method raises the MouseUp event.
	''' </summary>
	Protected Overrides Sub OnMouseUp(e As System.Windows.Forms.MouseEventArgs)
		MyBase.OnMouseUp(e)
		' Cleared wherever the pointer is released, inside or outside the control.
		bPushed = False
		Invalidate()
    End Sub

	''' <summary>
	''' Left empty so the base class does not erase the background; OnPaint clears and covers every
	''' pixel itself.
	''' </summary>
	Protected Overrides Sub OnPaintBackground(e As System.Windows.Forms.PaintEventArgs)

    End Sub

	''' <summary>
	''' Forwards to OnMouseDown, so a call presses the button, takes focus and repaints.
	''' </summary>
	Protected Sub OnMouseEnter(e As System.Windows.Forms.MouseEventArgs)
		OnMouseDown(e)
    End Sub

	Protected Sub OnMouseLeave(e As System.Windows.Forms.MouseEventArgs)
        MessageBox.Show("Left!")
		OnMouseUp(e)
    End Sub

	''' <summary>
	''' The pressed state follows the pointer while a button is held. Any such move inside the
	''' bounds, edges included, counts as pushed and repaints; a move with no button held does not.
	''' </summary>
	Protected Overrides Sub OnMouseMove(e As System.Windows.Forms.MouseEventArgs)
        ' A move with a button held outside the bounds clears the pressed look, and moving back
        ' inside presses it again. Every move repaints, even when the state is unchanged.
        Select Case True
            ' Both bounds are inclusive, so on a 75-wide control X from 0 to 75 counts as inside.
            Case e.Button <> MouseButtons.None And e.X >= 0 And e.X <= Width And e.Y >= 0 And e.Y <= Height
                bPushed = True
                Invalidate()

            Case Else
                bPushed = False
                Invalidate()

        End Select
    End Sub

	Protected Overrides Sub OnEnabledChanged(e As System.EventArgs)
		MyBase.OnEnabledChanged(e)
		' Needed because OnPaint chooses ImageDisabled from Enabled, and nothing else triggers a
		' repaint when Enabled changes.
		Invalidate()
    End Sub

	Protected Overrides Sub OnTextChanged(e As EventArgs)
		MyBase.OnTextChanged(e)
		' Text is measured and wrapped only during painting, so a repaint is needed to re-wrap it.
		Invalidate()
	End Sub

#End Region

End Class
