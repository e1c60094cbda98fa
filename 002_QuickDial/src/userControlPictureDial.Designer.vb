<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class userControlPictureDial
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.PictureButton9 = New TalroNix.PictureButton.PictureButton
        Me.PictureButton8 = New TalroNix.PictureButton.PictureButton
        Me.PictureButton7 = New TalroNix.PictureButton.PictureButton
        Me.PictureButton6 = New TalroNix.PictureButton.PictureButton
        Me.PictureButton5 = New TalroNix.PictureButton.PictureButton
        Me.PictureButton4 = New TalroNix.PictureButton.PictureButton
        Me.PictureButton3 = New TalroNix.PictureButton.PictureButton
        Me.PictureButton2 = New TalroNix.PictureButton.PictureButton
        Me.PictureButton1 = New TalroNix.PictureButton.PictureButton
        Me.SuspendLayout()
        '
        'PictureButton9
        '
        Me.PictureButton9.BackColorWhenPushed = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.PictureButton9.BackColorWhenSelected = System.Drawing.SystemColors.Control
        Me.PictureButton9.BackgroundImage = Nothing
        Me.PictureButton9.BackgroundImageWhenPressed = Nothing
        Me.PictureButton9.DesignMode = False
        Me.PictureButton9.FontWhenSelected = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.PictureButton9.ForeColorWhenPushed = System.Drawing.Color.Empty
        Me.PictureButton9.ForeColorWhenSelected = System.Drawing.Color.Black
        Me.PictureButton9.Image = Nothing
        Me.PictureButton9.ImageAlign = TalroNix.PictureButton.PictureButton.ImageAlignment.BottomLeft
        Me.PictureButton9.ImageDisabled = Nothing
        Me.PictureButton9.ImageMarginBottom = 35
        Me.PictureButton9.ImageMarginLeft = 0
        Me.PictureButton9.ImageMarginRight = 0
        Me.PictureButton9.ImageMarginTop = 0
        Me.PictureButton9.ImagePressed = Nothing
        Me.PictureButton9.ImagePressedOffsetX = 0
        Me.PictureButton9.ImagePressedOffsetY = 0
        Me.PictureButton9.ImageSelected = Nothing
        Me.PictureButton9.ImageSelectedPressed = Nothing
        Me.PictureButton9.ImageTransparentColor = System.Drawing.Color.Empty
        Me.PictureButton9.LinkedControl = Nothing
        Me.PictureButton9.Location = New System.Drawing.Point(159, 154)
        Me.PictureButton9.Name = "PictureButton9"
        Me.PictureButton9.Outline = True
        Me.PictureButton9.OutlineColor = System.Drawing.Color.Black
        Me.PictureButton9.OutlineColorWhenSelected = System.Drawing.Color.Black
        Me.PictureButton9.OutlineWhenSelected = True
        Me.PictureButton9.OutlineWidth = 1
        Me.PictureButton9.OutlineWidthWhenSelected = 5
        Me.PictureButton9.SelectedState = False
        Me.PictureButton9.Size = New System.Drawing.Size(80, 78)
        Me.PictureButton9.TabIndex = 8
        Me.PictureButton9.TextAlign = TalroNix.PictureButton.PictureButton.TextAlignment.BottomCentre
        Me.PictureButton9.TextMargin = -3
        '
        'PictureButton8
        '
        Me.PictureButton8.BackColorWhenPushed = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.PictureButton8.BackColorWhenSelected = System.Drawing.SystemColors.Control
        Me.PictureButton8.BackgroundImage = Nothing
        Me.PictureButton8.BackgroundImageWhenPressed = Nothing
        Me.PictureButton8.DesignMode = False
        Me.PictureButton8.FontWhenSelected = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.PictureButton8.ForeColorWhenPushed = System.Drawing.Color.Empty
        Me.PictureButton8.ForeColorWhenSelected = System.Drawing.Color.Black
        Me.PictureButton8.Image = Nothing
        Me.PictureButton8.ImageAlign = TalroNix.PictureButton.PictureButton.ImageAlignment.BottomLeft
        Me.PictureButton8.ImageDisabled = Nothing
        Me.PictureButton8.ImageMarginBottom = 35
        Me.PictureButton8.ImageMarginLeft = 0
        Me.PictureButton8.ImageMarginRight = 0
        Me.PictureButton8.ImageMarginTop = 0
        Me.PictureButton8.ImagePressed = Nothing
        Me.PictureButton8.ImagePressedOffsetX = 0
        Me.PictureButton8.ImagePressedOffsetY = 0
        Me.PictureButton8.ImageSelected = Nothing
        Me.PictureButton8.ImageSelectedPressed = Nothing
        Me.PictureButton8.ImageTransparentColor = System.Drawing.Color.Empty
        Me.PictureButton8.LinkedControl = Nothing
        Me.PictureButton8.Location = New System.Drawing.Point(80, 154)
        Me.PictureButton8.Name = "PictureButton8"
        Me.PictureButton8.Outline = True
        Me.PictureButton8.OutlineColor = System.Drawing.Color.Black
        Me.PictureButton8.OutlineColorWhenSelected = System.Drawing.Color.Black
        Me.PictureButton8.OutlineWhenSelected = True
        Me.PictureButton8.OutlineWidth = 1
        Me.PictureButton8.OutlineWidthWhenSelected = 5
        Me.PictureButton8.SelectedState = False
        Me.PictureButton8.Size = New System.Drawing.Size(80, 78)
        Me.PictureButton8.TabIndex = 7
        Me.PictureButton8.TextAlign = TalroNix.PictureButton.PictureButton.TextAlignment.BottomCentre
        Me.PictureButton8.TextMargin = -3
        '
        'PictureButton7
        '
        Me.PictureButton7.BackColorWhenPushed = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.PictureButton7.BackColorWhenSelected = System.Drawing.SystemColors.Control
        Me.PictureButton7.BackgroundImage = Nothing
        Me.PictureButton7.BackgroundImageWhenPressed = Nothing
        Me.PictureButton7.DesignMode = False
        Me.PictureButton7.FontWhenSelected = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.PictureButton7.ForeColorWhenPushed = System.Drawing.Color.Empty
        Me.PictureButton7.ForeColorWhenSelected = System.Drawing.Color.Black
        Me.PictureButton7.Image = Nothing
        Me.PictureButton7.ImageAlign = TalroNix.PictureButton.PictureButton.ImageAlignment.BottomLeft
        Me.PictureButton7.ImageDisabled = Nothing
        Me.PictureButton7.ImageMarginBottom = 35
        Me.PictureButton7.ImageMarginLeft = 0
        Me.PictureButton7.ImageMarginRight = 0
        Me.PictureButton7.ImageMarginTop = 0
        Me.PictureButton7.ImagePressed = Nothing
        Me.PictureButton7.ImagePressedOffsetX = 0
        Me.PictureButton7.ImagePressedOffsetY = 0
        Me.PictureButton7.ImageSelected = Nothing
        Me.PictureButton7.ImageSelectedPressed = Nothing
        Me.PictureButton7.ImageTransparentColor = System.Drawing.Color.Empty
        Me.PictureButton7.LinkedControl = Nothing
        Me.PictureButton7.Location = New System.Drawing.Point(1, 154)
        Me.PictureButton7.Name = "PictureButton7"
        Me.PictureButton7.Outline = True
        Me.PictureButton7.OutlineColor = System.Drawing.Color.Black
        Me.PictureButton7.OutlineColorWhenSelected = System.Drawing.Color.Black
        Me.PictureButton7.OutlineWhenSelected = True
        Me.PictureButton7.OutlineWidth = 1
        Me.PictureButton7.OutlineWidthWhenSelected = 5
        Me.PictureButton7.SelectedState = False
        Me.PictureButton7.Size = New System.Drawing.Size(80, 78)
        Me.PictureButton7.TabIndex = 6
        Me.PictureButton7.TextAlign = TalroNix.PictureButton.PictureButton.TextAlignment.BottomCentre
        Me.PictureButton7.TextMargin = -3
        '
        'PictureButton6
        '
        Me.PictureButton6.BackColorWhenPushed = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.PictureButton6.BackColorWhenSelected = System.Drawing.SystemColors.Control
        Me.PictureButton6.BackgroundImage = Nothing
        Me.PictureButton6.BackgroundImageWhenPressed = Nothing
        Me.PictureButton6.DesignMode = False
        Me.PictureButton6.FontWhenSelected = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.PictureButton6.ForeColorWhenPushed = System.Drawing.Color.Empty
        Me.PictureButton6.ForeColorWhenSelected = System.Drawing.Color.Black
        Me.PictureButton6.Image = Nothing
        Me.PictureButton6.ImageAlign = TalroNix.PictureButton.PictureButton.ImageAlignment.BottomLeft
        Me.PictureButton6.ImageDisabled = Nothing
        Me.PictureButton6.ImageMarginBottom = 35
        Me.PictureButton6.ImageMarginLeft = 0
        Me.PictureButton6.ImageMarginRight = 0
        Me.PictureButton6.ImageMarginTop = 0
        Me.PictureButton6.ImagePressed = Nothing
        Me.PictureButton6.ImagePressedOffsetX = 0
        Me.PictureButton6.ImagePressedOffsetY = 0
        Me.PictureButton6.ImageSelected = Nothing
        Me.PictureButton6.ImageSelectedPressed = Nothing
        Me.PictureButton6.ImageTransparentColor = System.Drawing.Color.Empty
        Me.PictureButton6.LinkedControl = Nothing
        Me.PictureButton6.Location = New System.Drawing.Point(159, 77)
        Me.PictureButton6.Name = "PictureButton6"
        Me.PictureButton6.Outline = True
        Me.PictureButton6.OutlineColor = System.Drawing.Color.Black
        Me.PictureButton6.OutlineColorWhenSelected = System.Drawing.Color.Black
        Me.PictureButton6.OutlineWhenSelected = True
        Me.PictureButton6.OutlineWidth = 1
        Me.PictureButton6.OutlineWidthWhenSelected = 5
        Me.PictureButton6.SelectedState = False
        Me.PictureButton6.Size = New System.Drawing.Size(80, 78)
        Me.PictureButton6.TabIndex = 5
        Me.PictureButton6.TextAlign = TalroNix.PictureButton.PictureButton.TextAlignment.BottomCentre
        Me.PictureButton6.TextMargin = -3
        '
        'PictureButton5
        '
        Me.PictureButton5.BackColorWhenPushed = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.PictureButton5.BackColorWhenSelected = System.Drawing.SystemColors.Control
        Me.PictureButton5.BackgroundImage = Nothing
        Me.PictureButton5.BackgroundImageWhenPressed = Nothing
        Me.PictureButton5.DesignMode = False
        Me.PictureButton5.FontWhenSelected = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.PictureButton5.ForeColorWhenPushed = System.Drawing.Color.Empty
        Me.PictureButton5.ForeColorWhenSelected = System.Drawing.Color.Black
        Me.PictureButton5.Image = Nothing
        Me.PictureButton5.ImageAlign = TalroNix.PictureButton.PictureButton.ImageAlignment.BottomLeft
        Me.PictureButton5.ImageDisabled = Nothing
        Me.PictureButton5.ImageMarginBottom = 35
        Me.PictureButton5.ImageMarginLeft = 0
        Me.PictureButton5.ImageMarginRight = 0
        Me.PictureButton5.ImageMarginTop = 0
        Me.PictureButton5.ImagePressed = Nothing
        Me.PictureButton5.ImagePressedOffsetX = 0
        Me.PictureButton5.ImagePressedOffsetY = 0
        Me.PictureButton5.ImageSelected = Nothing
        Me.PictureButton5.ImageSelectedPressed = Nothing
        Me.PictureButton5.ImageTransparentColor = System.Drawing.Color.Empty
        Me.PictureButton5.LinkedControl = Nothing
        Me.PictureButton5.Location = New System.Drawing.Point(80, 77)
        Me.PictureButton5.Name = "PictureButton5"
        Me.PictureButton5.Outline = True
        Me.PictureButton5.OutlineColor = System.Drawing.Color.Black
        Me.PictureButton5.OutlineColorWhenSelected = System.Drawing.Color.Black
        Me.PictureButton5.OutlineWhenSelected = True
        Me.PictureButton5.OutlineWidth = 1
        Me.PictureButton5.OutlineWidthWhenSelected = 5
        Me.PictureButton5.SelectedState = False
        Me.PictureButton5.Size = New System.Drawing.Size(80, 78)
        Me.PictureButton5.TabIndex = 4
        Me.PictureButton5.TextAlign = TalroNix.PictureButton.PictureButton.TextAlignment.BottomCentre
        Me.PictureButton5.TextMargin = -3
        '
        'PictureButton4
        '
        Me.PictureButton4.BackColorWhenPushed = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.PictureButton4.BackColorWhenSelected = System.Drawing.SystemColors.Control
        Me.PictureButton4.BackgroundImage = Nothing
        Me.PictureButton4.BackgroundImageWhenPressed = Nothing
        Me.PictureButton4.DesignMode = False
        Me.PictureButton4.FontWhenSelected = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.PictureButton4.ForeColorWhenPushed = System.Drawing.Color.Empty
        Me.PictureButton4.ForeColorWhenSelected = System.Drawing.Color.Black
        Me.PictureButton4.Image = Nothing
        Me.PictureButton4.ImageAlign = TalroNix.PictureButton.PictureButton.ImageAlignment.BottomLeft
        Me.PictureButton4.ImageDisabled = Nothing
        Me.PictureButton4.ImageMarginBottom = 35
        Me.PictureButton4.ImageMarginLeft = 0
        Me.PictureButton4.ImageMarginRight = 0
        Me.PictureButton4.ImageMarginTop = 0
        Me.PictureButton4.ImagePressed = Nothing
        Me.PictureButton4.ImagePressedOffsetX = 0
        Me.PictureButton4.ImagePressedOffsetY = 0
        Me.PictureButton4.ImageSelected = Nothing
        Me.PictureButton4.ImageSelectedPressed = Nothing
        Me.PictureButton4.ImageTransparentColor = System.Drawing.Color.Empty
        Me.PictureButton4.LinkedControl = Nothing
        Me.PictureButton4.Location = New System.Drawing.Point(1, 77)
        Me.PictureButton4.Name = "PictureButton4"
        Me.PictureButton4.Outline = True
        Me.PictureButton4.OutlineColor = System.Drawing.Color.Black
        Me.PictureButton4.OutlineColorWhenSelected = System.Drawing.Color.Black
        Me.PictureButton4.OutlineWhenSelected = True
        Me.PictureButton4.OutlineWidth = 1
        Me.PictureButton4.OutlineWidthWhenSelected = 5
        Me.PictureButton4.SelectedState = False
        Me.PictureButton4.Size = New System.Drawing.Size(80, 78)
        Me.PictureButton4.TabIndex = 3
        Me.PictureButton4.TextAlign = TalroNix.PictureButton.PictureButton.TextAlignment.BottomCentre
        Me.PictureButton4.TextMargin = -3
        '
        'PictureButton3
        '
        Me.PictureButton3.BackColorWhenPushed = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.PictureButton3.BackColorWhenSelected = System.Drawing.SystemColors.Control
        Me.PictureButton3.BackgroundImage = Nothing
        Me.PictureButton3.BackgroundImageWhenPressed = Nothing
        Me.PictureButton3.DesignMode = False
        Me.PictureButton3.FontWhenSelected = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.PictureButton3.ForeColorWhenPushed = System.Drawing.Color.Empty
        Me.PictureButton3.ForeColorWhenSelected = System.Drawing.Color.Black
        Me.PictureButton3.Image = Nothing
        Me.PictureButton3.ImageAlign = TalroNix.PictureButton.PictureButton.ImageAlignment.BottomLeft
        Me.PictureButton3.ImageDisabled = Nothing
        Me.PictureButton3.ImageMarginBottom = 35
        Me.PictureButton3.ImageMarginLeft = 0
        Me.PictureButton3.ImageMarginRight = 0
        Me.PictureButton3.ImageMarginTop = 0
        Me.PictureButton3.ImagePressed = Nothing
        Me.PictureButton3.ImagePressedOffsetX = 0
        Me.PictureButton3.ImagePressedOffsetY = 0
        Me.PictureButton3.ImageSelected = Nothing
        Me.PictureButton3.ImageSelectedPressed = Nothing
        Me.PictureButton3.ImageTransparentColor = System.Drawing.Color.Empty
        Me.PictureButton3.LinkedControl = Nothing
        Me.PictureButton3.Location = New System.Drawing.Point(159, 0)
        Me.PictureButton3.Name = "PictureButton3"
        Me.PictureButton3.Outline = True
        Me.PictureButton3.OutlineColor = System.Drawing.Color.Black
        Me.PictureButton3.OutlineColorWhenSelected = System.Drawing.Color.Black
        Me.PictureButton3.OutlineWhenSelected = True
        Me.PictureButton3.OutlineWidth = 1
        Me.PictureButton3.OutlineWidthWhenSelected = 5
        Me.PictureButton3.SelectedState = False
        Me.PictureButton3.Size = New System.Drawing.Size(80, 78)
        Me.PictureButton3.TabIndex = 2
        Me.PictureButton3.TextAlign = TalroNix.PictureButton.PictureButton.TextAlignment.BottomCentre
        Me.PictureButton3.TextMargin = -3
        '
        'PictureButton2
        '
        Me.PictureButton2.BackColorWhenPushed = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.PictureButton2.BackColorWhenSelected = System.Drawing.SystemColors.Control
        Me.PictureButton2.BackgroundImage = Nothing
        Me.PictureButton2.BackgroundImageWhenPressed = Nothing
        Me.PictureButton2.DesignMode = False
        Me.PictureButton2.FontWhenSelected = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.PictureButton2.ForeColorWhenPushed = System.Drawing.Color.Empty
        Me.PictureButton2.ForeColorWhenSelected = System.Drawing.Color.Black
        Me.PictureButton2.Image = Nothing
        Me.PictureButton2.ImageAlign = TalroNix.PictureButton.PictureButton.ImageAlignment.BottomLeft
        Me.PictureButton2.ImageDisabled = Nothing
        Me.PictureButton2.ImageMarginBottom = 35
        Me.PictureButton2.ImageMarginLeft = 0
        Me.PictureButton2.ImageMarginRight = 0
        Me.PictureButton2.ImageMarginTop = 0
        Me.PictureButton2.ImagePressed = Nothing
        Me.PictureButton2.ImagePressedOffsetX = 0
        Me.PictureButton2.ImagePressedOffsetY = 0
        Me.PictureButton2.ImageSelected = Nothing
        Me.PictureButton2.ImageSelectedPressed = Nothing
        Me.PictureButton2.ImageTransparentColor = System.Drawing.Color.Empty
        Me.PictureButton2.LinkedControl = Nothing
        Me.PictureButton2.Location = New System.Drawing.Point(80, 0)
        Me.PictureButton2.Name = "PictureButton2"
        Me.PictureButton2.Outline = True
        Me.PictureButton2.OutlineColor = System.Drawing.Color.Black
        Me.PictureButton2.OutlineColorWhenSelected = System.Drawing.Color.Black
        Me.PictureButton2.OutlineWhenSelected = True
        Me.PictureButton2.OutlineWidth = 1
        Me.PictureButton2.OutlineWidthWhenSelected = 5
        Me.PictureButton2.SelectedState = False
        Me.PictureButton2.Size = New System.Drawing.Size(80, 78)
        Me.PictureButton2.TabIndex = 1
        Me.PictureButton2.TextAlign = TalroNix.PictureButton.PictureButton.TextAlignment.BottomCentre
        Me.PictureButton2.TextMargin = -3
        '
        'PictureButton1
        '
        Me.PictureButton1.BackColorWhenPushed = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.PictureButton1.BackColorWhenSelected = System.Drawing.SystemColors.Control
        Me.PictureButton1.BackgroundImage = Nothing
        Me.PictureButton1.BackgroundImageWhenPressed = Nothing
        Me.PictureButton1.DesignMode = False
        Me.PictureButton1.FontWhenSelected = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.PictureButton1.ForeColorWhenPushed = System.Drawing.Color.Empty
        Me.PictureButton1.ForeColorWhenSelected = System.Drawing.Color.Black
        Me.PictureButton1.Image = Nothing
        Me.PictureButton1.ImageAlign = TalroNix.PictureButton.PictureButton.ImageAlignment.BottomLeft
        Me.PictureButton1.ImageDisabled = Nothing
        Me.PictureButton1.ImageMarginBottom = 35
        Me.PictureButton1.ImageMarginLeft = 0
        Me.PictureButton1.ImageMarginRight = 0
        Me.PictureButton1.ImageMarginTop = 0
        Me.PictureButton1.ImagePressed = Nothing
        Me.PictureButton1.ImagePressedOffsetX = 0
        Me.PictureButton1.ImagePressedOffsetY = 0
        Me.PictureButton1.ImageSelected = Nothing
        Me.PictureButton1.ImageSelectedPressed = Nothing
        Me.PictureButton1.ImageTransparentColor = System.Drawing.Color.Empty
        Me.PictureButton1.LinkedControl = Nothing
        Me.PictureButton1.Location = New System.Drawing.Point(1, 0)
        Me.PictureButton1.Name = "PictureButton1"
        Me.PictureButton1.Outline = True
        Me.PictureButton1.OutlineColor = System.Drawing.Color.Black
        Me.PictureButton1.OutlineColorWhenSelected = System.Drawing.Color.Black
        Me.PictureButton1.OutlineWhenSelected = True
        Me.PictureButton1.OutlineWidth = 1
        Me.PictureButton1.OutlineWidthWhenSelected = 5
        Me.PictureButton1.SelectedState = False
        Me.PictureButton1.Size = New System.Drawing.Size(80, 78)
        Me.PictureButton1.TabIndex = 0
        Me.PictureButton1.TextAlign = TalroNix.PictureButton.PictureButton.TextAlignment.BottomCentre
        Me.PictureButton1.TextMargin = -3
        '
        'userControlPictureDial
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.SystemColors.AppWorkspace
        Me.Controls.Add(Me.PictureButton1)
        Me.Controls.Add(Me.PictureButton2)
        Me.Controls.Add(Me.PictureButton3)
        Me.Controls.Add(Me.PictureButton4)
        Me.Controls.Add(Me.PictureButton5)
        Me.Controls.Add(Me.PictureButton6)
        Me.Controls.Add(Me.PictureButton7)
        Me.Controls.Add(Me.PictureButton8)
        Me.Controls.Add(Me.PictureButton9)
        Me.Name = "userControlPictureDial"
        Me.Size = New System.Drawing.Size(240, 234)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PictureButton1 As TalroNix.PictureButton.PictureButton
    Friend WithEvents PictureButton2 As TalroNix.PictureButton.PictureButton
    Friend WithEvents PictureButton3 As TalroNix.PictureButton.PictureButton
    Friend WithEvents PictureButton4 As TalroNix.PictureButton.PictureButton
    Friend WithEvents PictureButton5 As TalroNix.PictureButton.PictureButton
    Friend WithEvents PictureButton6 As TalroNix.PictureButton.PictureButton
    Friend WithEvents PictureButton7 As TalroNix.PictureButton.PictureButton
    Friend WithEvents PictureButton8 As TalroNix.PictureButton.PictureButton
    Friend WithEvents PictureButton9 As TalroNix.PictureButton.PictureButton

End Class
