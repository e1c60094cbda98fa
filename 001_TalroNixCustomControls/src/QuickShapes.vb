Imports System
Imports System.Drawing
Imports System.Windows.Forms

Public Class QuickShapes
    Inherits Control

    Enum Shapes
        Regtangle = 1
        Ellipse = 2
        HorizontalLine = 3
    End Enum
    Private m_Shape As Shapes = Shapes.Regtangle
    Private m_FillColor As Color
    Private m_PenColor As Color

    Private m_bmpOffscreen As Bitmap = Nothing


    Public Shared Sub main()


    End Sub

    Public Property Shape() As Shapes
        Get
            Return m_Shape
        End Get
        Set(ByVal Value As Shapes)
            m_Shape = Value
        End Set
    End Property

    Public Property FillColor() As Color
        Get
            Return m_FillColor
        End Get
        Set(ByVal Value As Color)
            m_FillColor = Value
        End Set
    End Property

    Public Property PenColor() As Color
        Get
            Return m_PenColor
        End Get
        Set(ByVal Value As Color)
            m_PenColor = Value
        End Set
    End Property

    Public ReadOnly Property Handled() As Boolean
        Get
            Return False
        End Get
    End Property

    Protected Overrides Sub OnPaint(ByVal pe As PaintEventArgs)
        Dim outlinePen As Pen = New Pen(m_PenColor)
        Dim fillBrush As SolidBrush = New SolidBrush(m_FillColor)
        ' Width and Height must both be positive, because a zero size makes the Bitmap constructor
        ' throw.
        m_bmpOffscreen = New Bitmap(Width, Height)
        Dim g As Graphics = Graphics.FromImage(m_bmpOffscreen)
        ' Clearing first lets the corners outside the ellipse, or the area under the line, show
        ' BackColor.
        g.Clear(Me.BackColor)
        Select Case m_Shape
            Case Shapes.Regtangle
                g.FillRectangle(fillBrush, 0, 0, Width, Height)
                ' The outline uses Width - 1 and Height - 1 so its right and bottom edges stay on
                ' the last pixel; a 100 x 40 control draws columns 0 to 99.
                g.DrawRectangle(outlinePen, 0, 0, Width - 1, Height - 1)
            Case Shapes.Ellipse
                ' Filled first, as the rectangle is, so the fill does not cover the outline, which
                ' stays on the last pixel as the rectangle's does.
                g.FillEllipse(fillBrush, 0, 0, Width, Height)
                g.DrawEllipse(outlinePen, 0, 0, Width - 1, Height - 1)
            Case Shapes.HorizontalLine
                g.DrawLine(outlinePen, 0, 0, Width, 0)
            ' A Shape value outside 1 to 3 leaves only the background.
            Case Else
        End Select

        pe.Graphics.DrawImage(m_bmpOffscreen, 0, 0)
        g.Dispose()
        ' The bitmap is built anew on every paint, so it is released once copied, as are the pen and
        ' brush.
        m_bmpOffscreen.Dispose()
        outlinePen.Dispose()
        fillBrush.Dispose()
        ' The base method raises the Paint event for subscribers.
        MyBase.OnPaint(pe)
    End Sub

End Class
