<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class userControlPopupMenu
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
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
        Me.PictureBoxBG = New System.Windows.Forms.PictureBox
        Me.Option1 = New TalroNix.PictureButton.PictureButton
        Me.Option2 = New TalroNix.PictureButton.PictureButton
        Me.Option3 = New TalroNix.PictureButton.PictureButton
        Me.Option4 = New TalroNix.PictureButton.PictureButton
        Me.Option5 = New TalroNix.PictureButton.PictureButton
        Me.Option6 = New TalroNix.PictureButton.PictureButton
        Me.Option7 = New TalroNix.PictureButton.PictureButton
        Me.Option8 = New TalroNix.PictureButton.PictureButton
        Me.Option9 = New TalroNix.PictureButton.PictureButton
        Me.SuspendLayout()
        '
        'PictureBoxBG
        '
        Me.PictureBoxBG.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PictureBoxBG.Location = New System.Drawing.Point(0, 0)
        Me.PictureBoxBG.Name = "PictureBoxBG"
        Me.PictureBoxBG.Size = New System.Drawing.Size(240, 234)
        '
        'Option1
        '
        Me.Option1.BackColorWhenPushed = System.Drawing.SystemColors.Window
        Me.Option1.BackColorWhenSelected = System.Drawing.Color.Empty
        Me.Option1.BackgroundImage = Nothing
        Me.Option1.BackgroundImageWhenPressed = Nothing
        Me.Option1.DesignMode = False
        Me.Option1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Option1.FontWhenSelected = Nothing
        Me.Option1.ForeColorWhenPushed = System.Drawing.Color.Empty
        Me.Option1.ForeColorWhenSelected = System.Drawing.Color.Empty
        Me.Option1.Icon = Nothing
        Me.Option1.IconAlign = TalroNix.PictureButton.PictureButton.IconAlignment.BottomRight
        Me.Option1.Image = Nothing
        Me.Option1.ImageAlign = TalroNix.PictureButton.PictureButton.ImageAlignment.BottomRight
        Me.Option1.ImageDisabled = Nothing
        Me.Option1.ImageMarginBottom = 0
        Me.Option1.ImageMarginLeft = 0
        Me.Option1.ImageMarginRight = 0
        Me.Option1.ImageMarginTop = 0
        Me.Option1.ImagePressed = Nothing
        Me.Option1.ImagePressedOffsetX = 0
        Me.Option1.ImagePressedOffsetY = 0
        Me.Option1.ImageSelected = Nothing
        Me.Option1.ImageSelectedPressed = Nothing
        Me.Option1.ImageTransparentColor = System.Drawing.Color.Empty
        Me.Option1.LinkedControl = Nothing
        Me.Option1.Location = New System.Drawing.Point(7, 7)
        Me.Option1.Name = "Option1"
        Me.Option1.Outline = True
        Me.Option1.OutlineColor = System.Drawing.Color.Teal
        Me.Option1.OutlineColorWhenPressed = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Option1.OutlineColorWhenSelected = System.Drawing.Color.Black
        Me.Option1.OutlineWhenPressed = True
        Me.Option1.OutlineWhenSelected = True
        Me.Option1.OutlineWidth = 1
        Me.Option1.OutlineWidthWhenPressed = 3
        Me.Option1.OutlineWidthWhenSelected = 1
        Me.Option1.SelectedState = False
        Me.Option1.Size = New System.Drawing.Size(72, 70)
        Me.Option1.TabIndex = 0
        Me.Option1.TextAlign = TalroNix.PictureButton.PictureButton.TextAlignment.BottomCentre
        Me.Option1.TextMargin = 0
        '
        'Option2
        '
        Me.Option2.BackColorWhenPushed = System.Drawing.SystemColors.Window
        Me.Option2.BackColorWhenSelected = System.Drawing.Color.Empty
        Me.Option2.BackgroundImage = Nothing
        Me.Option2.BackgroundImageWhenPressed = Nothing
        Me.Option2.DesignMode = False
        Me.Option2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Option2.FontWhenSelected = Nothing
        Me.Option2.ForeColorWhenPushed = System.Drawing.Color.Empty
        Me.Option2.ForeColorWhenSelected = System.Drawing.Color.Empty
        Me.Option2.Icon = Nothing
        Me.Option2.IconAlign = TalroNix.PictureButton.PictureButton.IconAlignment.BottomRight
        Me.Option2.Image = Nothing
        Me.Option2.ImageAlign = TalroNix.PictureButton.PictureButton.ImageAlignment.BottomRight
        Me.Option2.ImageDisabled = Nothing
        Me.Option2.ImageMarginBottom = 0
        Me.Option2.ImageMarginLeft = 0
        Me.Option2.ImageMarginRight = 0
        Me.Option2.ImageMarginTop = 0
        Me.Option2.ImagePressed = Nothing
        Me.Option2.ImagePressedOffsetX = 0
        Me.Option2.ImagePressedOffsetY = 0
        Me.Option2.ImageSelected = Nothing
        Me.Option2.ImageSelectedPressed = Nothing
        Me.Option2.ImageTransparentColor = System.Drawing.Color.Empty
        Me.Option2.LinkedControl = Nothing
        Me.Option2.Location = New System.Drawing.Point(84, 7)
        Me.Option2.Name = "Option2"
        Me.Option2.Outline = True
        Me.Option2.OutlineColor = System.Drawing.Color.Teal
        Me.Option2.OutlineColorWhenPressed = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Option2.OutlineColorWhenSelected = System.Drawing.Color.Black
        Me.Option2.OutlineWhenPressed = True
        Me.Option2.OutlineWhenSelected = True
        Me.Option2.OutlineWidth = 1
        Me.Option2.OutlineWidthWhenPressed = 3
        Me.Option2.OutlineWidthWhenSelected = 1
        Me.Option2.SelectedState = False
        Me.Option2.Size = New System.Drawing.Size(72, 70)
        Me.Option2.TabIndex = 1
        Me.Option2.TextAlign = TalroNix.PictureButton.PictureButton.TextAlignment.BottomCentre
        Me.Option2.TextMargin = 0
        '
        'Option3
        '
        Me.Option3.BackColorWhenPushed = System.Drawing.SystemColors.Window
        Me.Option3.BackColorWhenSelected = System.Drawing.Color.Empty
        Me.Option3.BackgroundImage = Nothing
        Me.Option3.BackgroundImageWhenPressed = Nothing
        Me.Option3.DesignMode = False
        Me.Option3.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Option3.FontWhenSelected = Nothing
        Me.Option3.ForeColorWhenPushed = System.Drawing.Color.Empty
        Me.Option3.ForeColorWhenSelected = System.Drawing.Color.Empty
        Me.Option3.Icon = Nothing
        Me.Option3.IconAlign = TalroNix.PictureButton.PictureButton.IconAlignment.BottomRight
        Me.Option3.Image = Nothing
        Me.Option3.ImageAlign = TalroNix.PictureButton.PictureButton.ImageAlignment.BottomRight
        Me.Option3.ImageDisabled = Nothing
        Me.Option3.ImageMarginBottom = 0
        Me.Option3.ImageMarginLeft = 0
        Me.Option3.ImageMarginRight = 0
        Me.Option3.ImageMarginTop = 0
        Me.Option3.ImagePressed = Nothing
        Me.Option3.ImagePressedOffsetX = 0
        Me.Option3.ImagePressedOffsetY = 0
        Me.Option3.ImageSelected = Nothing
        Me.Option3.ImageSelectedPressed = Nothing
        Me.Option3.ImageTransparentColor = System.Drawing.Color.Empty
        Me.Option3.LinkedControl = Nothing
        Me.Option3.Location = New System.Drawing.Point(161, 7)
        Me.Option3.Name = "Option3"
        Me.Option3.Outline = True
        Me.Option3.OutlineColor = System.Drawing.Color.Teal
        Me.Option3.OutlineColorWhenPressed = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Option3.OutlineColorWhenSelected = System.Drawing.Color.Black
        Me.Option3.OutlineWhenPressed = True
        Me.Option3.OutlineWhenSelected = True
        Me.Option3.OutlineWidth = 1
        Me.Option3.OutlineWidthWhenPressed = 3
        Me.Option3.OutlineWidthWhenSelected = 1
        Me.Option3.SelectedState = False
        Me.Option3.Size = New System.Drawing.Size(72, 70)
        Me.Option3.TabIndex = 2
        Me.Option3.TextAlign = TalroNix.PictureButton.PictureButton.TextAlignment.BottomCentre
        Me.Option3.TextMargin = 0
        '
        'Option4
        '
        Me.Option4.BackColorWhenPushed = System.Drawing.SystemColors.Window
        Me.Option4.BackColorWhenSelected = System.Drawing.Color.Empty
        Me.Option4.BackgroundImage = Nothing
        Me.Option4.BackgroundImageWhenPressed = Nothing
        Me.Option4.DesignMode = False
        Me.Option4.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Option4.FontWhenSelected = Nothing
        Me.Option4.ForeColorWhenPushed = System.Drawing.Color.Empty
        Me.Option4.ForeColorWhenSelected = System.Drawing.Color.Empty
        Me.Option4.Icon = Nothing
        Me.Option4.IconAlign = TalroNix.PictureButton.PictureButton.IconAlignment.BottomRight
        Me.Option4.Image = Nothing
        Me.Option4.ImageAlign = TalroNix.PictureButton.PictureButton.ImageAlignment.BottomRight
        Me.Option4.ImageDisabled = Nothing
        Me.Option4.ImageMarginBottom = 0
        Me.Option4.ImageMarginLeft = 0
        Me.Option4.ImageMarginRight = 0
        Me.Option4.ImageMarginTop = 0
        Me.Option4.ImagePressed = Nothing
        Me.Option4.ImagePressedOffsetX = 0
        Me.Option4.ImagePressedOffsetY = 0
        Me.Option4.ImageSelected = Nothing
        Me.Option4.ImageSelectedPressed = Nothing
        Me.Option4.ImageTransparentColor = System.Drawing.Color.Empty
        Me.Option4.LinkedControl = Nothing
        Me.Option4.Location = New System.Drawing.Point(7, 83)
        Me.Option4.Name = "Option4"
        Me.Option4.Outline = True
        Me.Option4.OutlineColor = System.Drawing.Color.Teal
        Me.Option4.OutlineColorWhenPressed = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Option4.OutlineColorWhenSelected = System.Drawing.Color.Black
        Me.Option4.OutlineWhenPressed = True
        Me.Option4.OutlineWhenSelected = True
        Me.Option4.OutlineWidth = 1
        Me.Option4.OutlineWidthWhenPressed = 3
        Me.Option4.OutlineWidthWhenSelected = 1
        Me.Option4.SelectedState = False
        Me.Option4.Size = New System.Drawing.Size(72, 70)
        Me.Option4.TabIndex = 3
        Me.Option4.TextAlign = TalroNix.PictureButton.PictureButton.TextAlignment.BottomCentre
        Me.Option4.TextMargin = 0
        '
        'Option5
        '
        Me.Option5.BackColorWhenPushed = System.Drawing.SystemColors.Window
        Me.Option5.BackColorWhenSelected = System.Drawing.Color.Empty
        Me.Option5.BackgroundImage = Nothing
        Me.Option5.BackgroundImageWhenPressed = Nothing
        Me.Option5.DesignMode = False
        Me.Option5.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Option5.FontWhenSelected = Nothing
        Me.Option5.ForeColorWhenPushed = System.Drawing.Color.Empty
        Me.Option5.ForeColorWhenSelected = System.Drawing.Color.Empty
        Me.Option5.Icon = Nothing
        Me.Option5.IconAlign = TalroNix.PictureButton.PictureButton.IconAlignment.BottomRight
        Me.Option5.Image = Nothing
        Me.Option5.ImageAlign = TalroNix.PictureButton.PictureButton.ImageAlignment.BottomRight
        Me.Option5.ImageDisabled = Nothing
        Me.Option5.ImageMarginBottom = 0
        Me.Option5.ImageMarginLeft = 0
        Me.Option5.ImageMarginRight = 0
        Me.Option5.ImageMarginTop = 0
        Me.Option5.ImagePressed = Nothing
        Me.Option5.ImagePressedOffsetX = 0
        Me.Option5.ImagePressedOffsetY = 0
        Me.Option5.ImageSelected = Nothing
        Me.Option5.ImageSelectedPressed = Nothing
        Me.Option5.ImageTransparentColor = System.Drawing.Color.Empty
        Me.Option5.LinkedControl = Nothing
        Me.Option5.Location = New System.Drawing.Point(84, 83)
        Me.Option5.Name = "Option5"
        Me.Option5.Outline = True
        Me.Option5.OutlineColor = System.Drawing.Color.Teal
        Me.Option5.OutlineColorWhenPressed = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Option5.OutlineColorWhenSelected = System.Drawing.Color.Black
        Me.Option5.OutlineWhenPressed = True
        Me.Option5.OutlineWhenSelected = True
        Me.Option5.OutlineWidth = 1
        Me.Option5.OutlineWidthWhenPressed = 3
        Me.Option5.OutlineWidthWhenSelected = 1
        Me.Option5.SelectedState = False
        Me.Option5.Size = New System.Drawing.Size(72, 70)
        Me.Option5.TabIndex = 4
        Me.Option5.TextAlign = TalroNix.PictureButton.PictureButton.TextAlignment.BottomCentre
        Me.Option5.TextMargin = 0
        '
        'Option6
        '
        Me.Option6.BackColorWhenPushed = System.Drawing.SystemColors.Window
        Me.Option6.BackColorWhenSelected = System.Drawing.Color.Empty
        Me.Option6.BackgroundImage = Nothing
        Me.Option6.BackgroundImageWhenPressed = Nothing
        Me.Option6.DesignMode = False
        Me.Option6.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Option6.FontWhenSelected = Nothing
        Me.Option6.ForeColorWhenPushed = System.Drawing.Color.Empty
        Me.Option6.ForeColorWhenSelected = System.Drawing.Color.Empty
        Me.Option6.Icon = Nothing
        Me.Option6.IconAlign = TalroNix.PictureButton.PictureButton.IconAlignment.BottomRight
        Me.Option6.Image = Nothing
        Me.Option6.ImageAlign = TalroNix.PictureButton.PictureButton.ImageAlignment.BottomRight
        Me.Option6.ImageDisabled = Nothing
        Me.Option6.ImageMarginBottom = 0
        Me.Option6.ImageMarginLeft = 0
        Me.Option6.ImageMarginRight = 0
        Me.Option6.ImageMarginTop = 0
        Me.Option6.ImagePressed = Nothing
        Me.Option6.ImagePressedOffsetX = 0
        Me.Option6.ImagePressedOffsetY = 0
        Me.Option6.ImageSelected = Nothing
        Me.Option6.ImageSelectedPressed = Nothing
        Me.Option6.ImageTransparentColor = System.Drawing.Color.Empty
        Me.Option6.LinkedControl = Nothing
        Me.Option6.Location = New System.Drawing.Point(161, 83)
        Me.Option6.Name = "Option6"
        Me.Option6.Outline = True
        Me.Option6.OutlineColor = System.Drawing.Color.Teal
        Me.Option6.OutlineColorWhenPressed = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Option6.OutlineColorWhenSelected = System.Drawing.Color.Black
        Me.Option6.OutlineWhenPressed = True
        Me.Option6.OutlineWhenSelected = True
        Me.Option6.OutlineWidth = 1
        Me.Option6.OutlineWidthWhenPressed = 3
        Me.Option6.OutlineWidthWhenSelected = 1
        Me.Option6.SelectedState = False
        Me.Option6.Size = New System.Drawing.Size(72, 70)
        Me.Option6.TabIndex = 5
        Me.Option6.TextAlign = TalroNix.PictureButton.PictureButton.TextAlignment.BottomCentre
        Me.Option6.TextMargin = 0
        '
        'Option7
        '
        Me.Option7.BackColorWhenPushed = System.Drawing.SystemColors.Window
        Me.Option7.BackColorWhenSelected = System.Drawing.Color.Empty
        Me.Option7.BackgroundImage = Nothing
        Me.Option7.BackgroundImageWhenPressed = Nothing
        Me.Option7.DesignMode = False
        Me.Option7.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Option7.FontWhenSelected = Nothing
        Me.Option7.ForeColorWhenPushed = System.Drawing.Color.Empty
        Me.Option7.ForeColorWhenSelected = System.Drawing.Color.Empty
        Me.Option7.Icon = Nothing
        Me.Option7.IconAlign = TalroNix.PictureButton.PictureButton.IconAlignment.BottomRight
        Me.Option7.Image = Nothing
        Me.Option7.ImageAlign = TalroNix.PictureButton.PictureButton.ImageAlignment.BottomRight
        Me.Option7.ImageDisabled = Nothing
        Me.Option7.ImageMarginBottom = 0
        Me.Option7.ImageMarginLeft = 0
        Me.Option7.ImageMarginRight = 0
        Me.Option7.ImageMarginTop = 0
        Me.Option7.ImagePressed = Nothing
        Me.Option7.ImagePressedOffsetX = 0
        Me.Option7.ImagePressedOffsetY = 0
        Me.Option7.ImageSelected = Nothing
        Me.Option7.ImageSelectedPressed = Nothing
        Me.Option7.ImageTransparentColor = System.Drawing.Color.Empty
        Me.Option7.LinkedControl = Nothing
        Me.Option7.Location = New System.Drawing.Point(7, 159)
        Me.Option7.Name = "Option7"
        Me.Option7.Outline = True
        Me.Option7.OutlineColor = System.Drawing.Color.Teal
        Me.Option7.OutlineColorWhenPressed = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Option7.OutlineColorWhenSelected = System.Drawing.Color.Black
        Me.Option7.OutlineWhenPressed = True
        Me.Option7.OutlineWhenSelected = True
        Me.Option7.OutlineWidth = 1
        Me.Option7.OutlineWidthWhenPressed = 3
        Me.Option7.OutlineWidthWhenSelected = 1
        Me.Option7.SelectedState = False
        Me.Option7.Size = New System.Drawing.Size(72, 70)
        Me.Option7.TabIndex = 6
        Me.Option7.TextAlign = TalroNix.PictureButton.PictureButton.TextAlignment.BottomCentre
        Me.Option7.TextMargin = 0
        '
        'Option8
        '
        Me.Option8.BackColorWhenPushed = System.Drawing.SystemColors.Window
        Me.Option8.BackColorWhenSelected = System.Drawing.Color.Empty
        Me.Option8.BackgroundImage = Nothing
        Me.Option8.BackgroundImageWhenPressed = Nothing
        Me.Option8.DesignMode = False
        Me.Option8.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Option8.FontWhenSelected = Nothing
        Me.Option8.ForeColorWhenPushed = System.Drawing.Color.Empty
        Me.Option8.ForeColorWhenSelected = System.Drawing.Color.Empty
        Me.Option8.Icon = Nothing
        Me.Option8.IconAlign = TalroNix.PictureButton.PictureButton.IconAlignment.BottomRight
        Me.Option8.Image = Nothing
        Me.Option8.ImageAlign = TalroNix.PictureButton.PictureButton.ImageAlignment.BottomRight
        Me.Option8.ImageDisabled = Nothing
        Me.Option8.ImageMarginBottom = 0
        Me.Option8.ImageMarginLeft = 0
        Me.Option8.ImageMarginRight = 0
        Me.Option8.ImageMarginTop = 0
        Me.Option8.ImagePressed = Nothing
        Me.Option8.ImagePressedOffsetX = 0
        Me.Option8.ImagePressedOffsetY = 0
        Me.Option8.ImageSelected = Nothing
        Me.Option8.ImageSelectedPressed = Nothing
        Me.Option8.ImageTransparentColor = System.Drawing.Color.Empty
        Me.Option8.LinkedControl = Nothing
        Me.Option8.Location = New System.Drawing.Point(84, 159)
        Me.Option8.Name = "Option8"
        Me.Option8.Outline = True
        Me.Option8.OutlineColor = System.Drawing.Color.Teal
        Me.Option8.OutlineColorWhenPressed = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Option8.OutlineColorWhenSelected = System.Drawing.Color.Black
        Me.Option8.OutlineWhenPressed = True
        Me.Option8.OutlineWhenSelected = True
        Me.Option8.OutlineWidth = 1
        Me.Option8.OutlineWidthWhenPressed = 3
        Me.Option8.OutlineWidthWhenSelected = 1
        Me.Option8.SelectedState = False
        Me.Option8.Size = New System.Drawing.Size(72, 70)
        Me.Option8.TabIndex = 7
        Me.Option8.TextAlign = TalroNix.PictureButton.PictureButton.TextAlignment.BottomCentre
        Me.Option8.TextMargin = 0
        '
        'Option9
        '
        Me.Option9.BackColorWhenPushed = System.Drawing.SystemColors.Window
        Me.Option9.BackColorWhenSelected = System.Drawing.Color.Empty
        Me.Option9.BackgroundImage = Nothing
        Me.Option9.BackgroundImageWhenPressed = Nothing
        Me.Option9.DesignMode = False
        Me.Option9.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Option9.FontWhenSelected = Nothing
        Me.Option9.ForeColorWhenPushed = System.Drawing.Color.Empty
        Me.Option9.ForeColorWhenSelected = System.Drawing.Color.Empty
        Me.Option9.Icon = Nothing
        Me.Option9.IconAlign = TalroNix.PictureButton.PictureButton.IconAlignment.BottomRight
        Me.Option9.Image = Nothing
        Me.Option9.ImageAlign = TalroNix.PictureButton.PictureButton.ImageAlignment.BottomRight
        Me.Option9.ImageDisabled = Nothing
        Me.Option9.ImageMarginBottom = 0
        Me.Option9.ImageMarginLeft = 0
        Me.Option9.ImageMarginRight = 0
        Me.Option9.ImageMarginTop = 0
        Me.Option9.ImagePressed = Nothing
        Me.Option9.ImagePressedOffsetX = 0
        Me.Option9.ImagePressedOffsetY = 0
        Me.Option9.ImageSelected = Nothing
        Me.Option9.ImageSelectedPressed = Nothing
        Me.Option9.ImageTransparentColor = System.Drawing.Color.Empty
        Me.Option9.LinkedControl = Nothing
        Me.Option9.Location = New System.Drawing.Point(161, 159)
        Me.Option9.Name = "Option9"
        Me.Option9.Outline = True
        Me.Option9.OutlineColor = System.Drawing.Color.Teal
        Me.Option9.OutlineColorWhenPressed = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Option9.OutlineColorWhenSelected = System.Drawing.Color.Black
        Me.Option9.OutlineWhenPressed = True
        Me.Option9.OutlineWhenSelected = True
        Me.Option9.OutlineWidth = 1
        Me.Option9.OutlineWidthWhenPressed = 3
        Me.Option9.OutlineWidthWhenSelected = 1
        Me.Option9.SelectedState = False
        Me.Option9.Size = New System.Drawing.Size(72, 70)
        Me.Option9.TabIndex = 8
        Me.Option9.TextAlign = TalroNix.PictureButton.PictureButton.TextAlignment.BottomCentre
        Me.Option9.TextMargin = 0
        '
        'userControlPopupMenu
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.Controls.Add(Me.Option1)
        Me.Controls.Add(Me.Option2)
        Me.Controls.Add(Me.Option3)
        Me.Controls.Add(Me.Option4)
        Me.Controls.Add(Me.Option5)
        Me.Controls.Add(Me.Option6)
        Me.Controls.Add(Me.Option7)
        Me.Controls.Add(Me.Option8)
        Me.Controls.Add(Me.Option9)
        Me.Controls.Add(Me.PictureBoxBG)
        Me.Name = "userControlPopupMenu"
        Me.Size = New System.Drawing.Size(240, 234)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Option1 As TalroNix.PictureButton.PictureButton
    Friend WithEvents Option2 As TalroNix.PictureButton.PictureButton
    Friend WithEvents Option3 As TalroNix.PictureButton.PictureButton
    Friend WithEvents Option4 As TalroNix.PictureButton.PictureButton
    Friend WithEvents Option5 As TalroNix.PictureButton.PictureButton
    Friend WithEvents Option6 As TalroNix.PictureButton.PictureButton
    Friend WithEvents Option7 As TalroNix.PictureButton.PictureButton
    Friend WithEvents Option8 As TalroNix.PictureButton.PictureButton
    Friend WithEvents Option9 As TalroNix.PictureButton.PictureButton
    Friend WithEvents PictureBoxBG As System.Windows.Forms.PictureBox

End Class
