<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class userControlShortcuts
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
        Me.PictureButtonApp9 = New TalroNix.PictureButton.PictureButton
        Me.PictureButtonApp8 = New TalroNix.PictureButton.PictureButton
        Me.PictureButtonApp7 = New TalroNix.PictureButton.PictureButton
        Me.PictureButtonApp6 = New TalroNix.PictureButton.PictureButton
        Me.PictureButtonApp5 = New TalroNix.PictureButton.PictureButton
        Me.PictureButtonApp4 = New TalroNix.PictureButton.PictureButton
        Me.PictureButtonApp3 = New TalroNix.PictureButton.PictureButton
        Me.PictureButtonApp2 = New TalroNix.PictureButton.PictureButton
        Me.PictureButtonApp1 = New TalroNix.PictureButton.PictureButton
        Me.PictureBoxBG = New System.Windows.Forms.PictureBox
        Me.SuspendLayout()
        '
        'PictureButtonApp9
        '
        Me.PictureButtonApp9.BackColorWhenPushed = System.Drawing.Color.FromARGB(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.PictureButtonApp9.BackColorWhenSelected = System.Drawing.SystemColors.Control
        Me.PictureButtonApp9.BackgroundImage = Nothing
        Me.PictureButtonApp9.BackgroundImageWhenPressed = Nothing
        Me.PictureButtonApp9.DesignMode = False
        Me.PictureButtonApp9.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.PictureButtonApp9.FontWhenSelected = Nothing
        Me.PictureButtonApp9.ForeColorWhenPushed = System.Drawing.Color.Empty
        Me.PictureButtonApp9.ForeColorWhenSelected = System.Drawing.Color.Empty
        Me.PictureButtonApp9.Icon = Nothing
        Me.PictureButtonApp9.IconAlign = TalroNix.PictureButton.PictureButton.IconAlignment.BottomLeft
        Me.PictureButtonApp9.Image = Nothing
        Me.PictureButtonApp9.ImageAlign = TalroNix.PictureButton.PictureButton.ImageAlignment.BottomLeft
        Me.PictureButtonApp9.ImageDisabled = Nothing
        Me.PictureButtonApp9.ImageMarginBottom = 0
        Me.PictureButtonApp9.ImageMarginLeft = 0
        Me.PictureButtonApp9.ImageMarginRight = 0
        Me.PictureButtonApp9.ImageMarginTop = 0
        Me.PictureButtonApp9.ImagePressed = Nothing
        Me.PictureButtonApp9.ImagePressedOffsetX = 0
        Me.PictureButtonApp9.ImagePressedOffsetY = 0
        Me.PictureButtonApp9.ImageSelected = Nothing
        Me.PictureButtonApp9.ImageSelectedPressed = Nothing
        Me.PictureButtonApp9.ImageTransparentColor = System.Drawing.Color.Black
        Me.PictureButtonApp9.LinkedControl = Nothing
        Me.PictureButtonApp9.Location = New System.Drawing.Point(157, 155)
        Me.PictureButtonApp9.Name = "PictureButtonApp9"
        Me.PictureButtonApp9.Outline = True
        Me.PictureButtonApp9.OutlineColor = System.Drawing.Color.Black
        Me.PictureButtonApp9.OutlineColorWhenPressed = System.Drawing.Color.Empty
        Me.PictureButtonApp9.OutlineColorWhenSelected = System.Drawing.Color.Black
        Me.PictureButtonApp9.OutlineWhenPressed = False
        Me.PictureButtonApp9.OutlineWhenSelected = True
        Me.PictureButtonApp9.OutlineWidth = 1
        Me.PictureButtonApp9.OutlineWidthWhenPressed = 1
        Me.PictureButtonApp9.OutlineWidthWhenSelected = 4
        Me.PictureButtonApp9.SelectedState = False
        Me.PictureButtonApp9.Size = New System.Drawing.Size(77, 77)
        Me.PictureButtonApp9.TabIndex = 51
        Me.PictureButtonApp9.TextAlign = TalroNix.PictureButton.PictureButton.TextAlignment.BottomLeft
        Me.PictureButtonApp9.TextMargin = 0
        '
        'PictureButtonApp8
        '
        Me.PictureButtonApp8.BackColorWhenPushed = System.Drawing.Color.FromARGB(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.PictureButtonApp8.BackColorWhenSelected = System.Drawing.SystemColors.Control
        Me.PictureButtonApp8.BackgroundImage = Nothing
        Me.PictureButtonApp8.BackgroundImageWhenPressed = Nothing
        Me.PictureButtonApp8.DesignMode = False
        Me.PictureButtonApp8.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.PictureButtonApp8.FontWhenSelected = Nothing
        Me.PictureButtonApp8.ForeColorWhenPushed = System.Drawing.Color.Empty
        Me.PictureButtonApp8.ForeColorWhenSelected = System.Drawing.Color.Empty
        Me.PictureButtonApp8.Icon = Nothing
        Me.PictureButtonApp8.IconAlign = TalroNix.PictureButton.PictureButton.IconAlignment.BottomLeft
        Me.PictureButtonApp8.Image = Nothing
        Me.PictureButtonApp8.ImageAlign = TalroNix.PictureButton.PictureButton.ImageAlignment.BottomLeft
        Me.PictureButtonApp8.ImageDisabled = Nothing
        Me.PictureButtonApp8.ImageMarginBottom = 0
        Me.PictureButtonApp8.ImageMarginLeft = 0
        Me.PictureButtonApp8.ImageMarginRight = 0
        Me.PictureButtonApp8.ImageMarginTop = 0
        Me.PictureButtonApp8.ImagePressed = Nothing
        Me.PictureButtonApp8.ImagePressedOffsetX = 0
        Me.PictureButtonApp8.ImagePressedOffsetY = 0
        Me.PictureButtonApp8.ImageSelected = Nothing
        Me.PictureButtonApp8.ImageSelectedPressed = Nothing
        Me.PictureButtonApp8.ImageTransparentColor = System.Drawing.Color.Black
        Me.PictureButtonApp8.LinkedControl = Nothing
        Me.PictureButtonApp8.Location = New System.Drawing.Point(81, 155)
        Me.PictureButtonApp8.Name = "PictureButtonApp8"
        Me.PictureButtonApp8.Outline = True
        Me.PictureButtonApp8.OutlineColor = System.Drawing.Color.Black
        Me.PictureButtonApp8.OutlineColorWhenPressed = System.Drawing.Color.Empty
        Me.PictureButtonApp8.OutlineColorWhenSelected = System.Drawing.Color.Black
        Me.PictureButtonApp8.OutlineWhenPressed = False
        Me.PictureButtonApp8.OutlineWhenSelected = True
        Me.PictureButtonApp8.OutlineWidth = 1
        Me.PictureButtonApp8.OutlineWidthWhenPressed = 1
        Me.PictureButtonApp8.OutlineWidthWhenSelected = 4
        Me.PictureButtonApp8.SelectedState = False
        Me.PictureButtonApp8.Size = New System.Drawing.Size(77, 77)
        Me.PictureButtonApp8.TabIndex = 50
        Me.PictureButtonApp8.TextAlign = TalroNix.PictureButton.PictureButton.TextAlignment.BottomLeft
        Me.PictureButtonApp8.TextMargin = 0
        '
        'PictureButtonApp7
        '
        Me.PictureButtonApp7.BackColorWhenPushed = System.Drawing.Color.FromARGB(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.PictureButtonApp7.BackColorWhenSelected = System.Drawing.SystemColors.Control
        Me.PictureButtonApp7.BackgroundImage = Nothing
        Me.PictureButtonApp7.BackgroundImageWhenPressed = Nothing
        Me.PictureButtonApp7.DesignMode = False
        Me.PictureButtonApp7.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.PictureButtonApp7.FontWhenSelected = Nothing
        Me.PictureButtonApp7.ForeColorWhenPushed = System.Drawing.Color.Empty
        Me.PictureButtonApp7.ForeColorWhenSelected = System.Drawing.Color.Empty
        Me.PictureButtonApp7.Icon = Nothing
        Me.PictureButtonApp7.IconAlign = TalroNix.PictureButton.PictureButton.IconAlignment.BottomLeft
        Me.PictureButtonApp7.Image = Nothing
        Me.PictureButtonApp7.ImageAlign = TalroNix.PictureButton.PictureButton.ImageAlignment.BottomLeft
        Me.PictureButtonApp7.ImageDisabled = Nothing
        Me.PictureButtonApp7.ImageMarginBottom = 0
        Me.PictureButtonApp7.ImageMarginLeft = 0
        Me.PictureButtonApp7.ImageMarginRight = 0
        Me.PictureButtonApp7.ImageMarginTop = 0
        Me.PictureButtonApp7.ImagePressed = Nothing
        Me.PictureButtonApp7.ImagePressedOffsetX = 0
        Me.PictureButtonApp7.ImagePressedOffsetY = 0
        Me.PictureButtonApp7.ImageSelected = Nothing
        Me.PictureButtonApp7.ImageSelectedPressed = Nothing
        Me.PictureButtonApp7.ImageTransparentColor = System.Drawing.Color.Black
        Me.PictureButtonApp7.LinkedControl = Nothing
        Me.PictureButtonApp7.Location = New System.Drawing.Point(5, 155)
        Me.PictureButtonApp7.Name = "PictureButtonApp7"
        Me.PictureButtonApp7.Outline = True
        Me.PictureButtonApp7.OutlineColor = System.Drawing.Color.Black
        Me.PictureButtonApp7.OutlineColorWhenPressed = System.Drawing.Color.Empty
        Me.PictureButtonApp7.OutlineColorWhenSelected = System.Drawing.Color.Black
        Me.PictureButtonApp7.OutlineWhenPressed = False
        Me.PictureButtonApp7.OutlineWhenSelected = True
        Me.PictureButtonApp7.OutlineWidth = 1
        Me.PictureButtonApp7.OutlineWidthWhenPressed = 1
        Me.PictureButtonApp7.OutlineWidthWhenSelected = 4
        Me.PictureButtonApp7.SelectedState = False
        Me.PictureButtonApp7.Size = New System.Drawing.Size(77, 77)
        Me.PictureButtonApp7.TabIndex = 49
        Me.PictureButtonApp7.TextAlign = TalroNix.PictureButton.PictureButton.TextAlignment.BottomLeft
        Me.PictureButtonApp7.TextMargin = 0
        '
        'PictureButtonApp6
        '
        Me.PictureButtonApp6.BackColorWhenPushed = System.Drawing.Color.FromARGB(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.PictureButtonApp6.BackColorWhenSelected = System.Drawing.SystemColors.Control
        Me.PictureButtonApp6.BackgroundImage = Nothing
        Me.PictureButtonApp6.BackgroundImageWhenPressed = Nothing
        Me.PictureButtonApp6.DesignMode = False
        Me.PictureButtonApp6.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.PictureButtonApp6.FontWhenSelected = Nothing
        Me.PictureButtonApp6.ForeColorWhenPushed = System.Drawing.Color.Empty
        Me.PictureButtonApp6.ForeColorWhenSelected = System.Drawing.Color.Empty
        Me.PictureButtonApp6.Icon = Nothing
        Me.PictureButtonApp6.IconAlign = TalroNix.PictureButton.PictureButton.IconAlignment.BottomLeft
        Me.PictureButtonApp6.Image = Nothing
        Me.PictureButtonApp6.ImageAlign = TalroNix.PictureButton.PictureButton.ImageAlignment.BottomLeft
        Me.PictureButtonApp6.ImageDisabled = Nothing
        Me.PictureButtonApp6.ImageMarginBottom = 0
        Me.PictureButtonApp6.ImageMarginLeft = 0
        Me.PictureButtonApp6.ImageMarginRight = 0
        Me.PictureButtonApp6.ImageMarginTop = 0
        Me.PictureButtonApp6.ImagePressed = Nothing
        Me.PictureButtonApp6.ImagePressedOffsetX = 0
        Me.PictureButtonApp6.ImagePressedOffsetY = 0
        Me.PictureButtonApp6.ImageSelected = Nothing
        Me.PictureButtonApp6.ImageSelectedPressed = Nothing
        Me.PictureButtonApp6.ImageTransparentColor = System.Drawing.Color.Black
        Me.PictureButtonApp6.LinkedControl = Nothing
        Me.PictureButtonApp6.Location = New System.Drawing.Point(157, 79)
        Me.PictureButtonApp6.Name = "PictureButtonApp6"
        Me.PictureButtonApp6.Outline = True
        Me.PictureButtonApp6.OutlineColor = System.Drawing.Color.Black
        Me.PictureButtonApp6.OutlineColorWhenPressed = System.Drawing.Color.Empty
        Me.PictureButtonApp6.OutlineColorWhenSelected = System.Drawing.Color.Black
        Me.PictureButtonApp6.OutlineWhenPressed = False
        Me.PictureButtonApp6.OutlineWhenSelected = True
        Me.PictureButtonApp6.OutlineWidth = 1
        Me.PictureButtonApp6.OutlineWidthWhenPressed = 1
        Me.PictureButtonApp6.OutlineWidthWhenSelected = 4
        Me.PictureButtonApp6.SelectedState = False
        Me.PictureButtonApp6.Size = New System.Drawing.Size(77, 77)
        Me.PictureButtonApp6.TabIndex = 48
        Me.PictureButtonApp6.TextAlign = TalroNix.PictureButton.PictureButton.TextAlignment.BottomLeft
        Me.PictureButtonApp6.TextMargin = 0
        '
        'PictureButtonApp5
        '
        Me.PictureButtonApp5.BackColorWhenPushed = System.Drawing.Color.FromARGB(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.PictureButtonApp5.BackColorWhenSelected = System.Drawing.SystemColors.Control
        Me.PictureButtonApp5.BackgroundImage = Nothing
        Me.PictureButtonApp5.BackgroundImageWhenPressed = Nothing
        Me.PictureButtonApp5.DesignMode = False
        Me.PictureButtonApp5.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.PictureButtonApp5.FontWhenSelected = Nothing
        Me.PictureButtonApp5.ForeColorWhenPushed = System.Drawing.Color.Empty
        Me.PictureButtonApp5.ForeColorWhenSelected = System.Drawing.Color.Empty
        Me.PictureButtonApp5.Icon = Nothing
        Me.PictureButtonApp5.IconAlign = TalroNix.PictureButton.PictureButton.IconAlignment.BottomLeft
        Me.PictureButtonApp5.Image = Nothing
        Me.PictureButtonApp5.ImageAlign = TalroNix.PictureButton.PictureButton.ImageAlignment.BottomLeft
        Me.PictureButtonApp5.ImageDisabled = Nothing
        Me.PictureButtonApp5.ImageMarginBottom = 0
        Me.PictureButtonApp5.ImageMarginLeft = 0
        Me.PictureButtonApp5.ImageMarginRight = 0
        Me.PictureButtonApp5.ImageMarginTop = 0
        Me.PictureButtonApp5.ImagePressed = Nothing
        Me.PictureButtonApp5.ImagePressedOffsetX = 0
        Me.PictureButtonApp5.ImagePressedOffsetY = 0
        Me.PictureButtonApp5.ImageSelected = Nothing
        Me.PictureButtonApp5.ImageSelectedPressed = Nothing
        Me.PictureButtonApp5.ImageTransparentColor = System.Drawing.Color.Black
        Me.PictureButtonApp5.LinkedControl = Nothing
        Me.PictureButtonApp5.Location = New System.Drawing.Point(81, 79)
        Me.PictureButtonApp5.Name = "PictureButtonApp5"
        Me.PictureButtonApp5.Outline = True
        Me.PictureButtonApp5.OutlineColor = System.Drawing.Color.Black
        Me.PictureButtonApp5.OutlineColorWhenPressed = System.Drawing.Color.Empty
        Me.PictureButtonApp5.OutlineColorWhenSelected = System.Drawing.Color.Black
        Me.PictureButtonApp5.OutlineWhenPressed = False
        Me.PictureButtonApp5.OutlineWhenSelected = True
        Me.PictureButtonApp5.OutlineWidth = 1
        Me.PictureButtonApp5.OutlineWidthWhenPressed = 1
        Me.PictureButtonApp5.OutlineWidthWhenSelected = 4
        Me.PictureButtonApp5.SelectedState = False
        Me.PictureButtonApp5.Size = New System.Drawing.Size(77, 77)
        Me.PictureButtonApp5.TabIndex = 47
        Me.PictureButtonApp5.TextAlign = TalroNix.PictureButton.PictureButton.TextAlignment.BottomLeft
        Me.PictureButtonApp5.TextMargin = 0
        '
        'PictureButtonApp4
        '
        Me.PictureButtonApp4.BackColorWhenPushed = System.Drawing.Color.FromARGB(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.PictureButtonApp4.BackColorWhenSelected = System.Drawing.SystemColors.Control
        Me.PictureButtonApp4.BackgroundImage = Nothing
        Me.PictureButtonApp4.BackgroundImageWhenPressed = Nothing
        Me.PictureButtonApp4.DesignMode = False
        Me.PictureButtonApp4.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.PictureButtonApp4.FontWhenSelected = Nothing
        Me.PictureButtonApp4.ForeColorWhenPushed = System.Drawing.Color.Empty
        Me.PictureButtonApp4.ForeColorWhenSelected = System.Drawing.Color.Empty
        Me.PictureButtonApp4.Icon = Nothing
        Me.PictureButtonApp4.IconAlign = TalroNix.PictureButton.PictureButton.IconAlignment.BottomLeft
        Me.PictureButtonApp4.Image = Nothing
        Me.PictureButtonApp4.ImageAlign = TalroNix.PictureButton.PictureButton.ImageAlignment.BottomLeft
        Me.PictureButtonApp4.ImageDisabled = Nothing
        Me.PictureButtonApp4.ImageMarginBottom = 0
        Me.PictureButtonApp4.ImageMarginLeft = 0
        Me.PictureButtonApp4.ImageMarginRight = 0
        Me.PictureButtonApp4.ImageMarginTop = 0
        Me.PictureButtonApp4.ImagePressed = Nothing
        Me.PictureButtonApp4.ImagePressedOffsetX = 0
        Me.PictureButtonApp4.ImagePressedOffsetY = 0
        Me.PictureButtonApp4.ImageSelected = Nothing
        Me.PictureButtonApp4.ImageSelectedPressed = Nothing
        Me.PictureButtonApp4.ImageTransparentColor = System.Drawing.Color.Black
        Me.PictureButtonApp4.LinkedControl = Nothing
        Me.PictureButtonApp4.Location = New System.Drawing.Point(5, 79)
        Me.PictureButtonApp4.Name = "PictureButtonApp4"
        Me.PictureButtonApp4.Outline = True
        Me.PictureButtonApp4.OutlineColor = System.Drawing.Color.Black
        Me.PictureButtonApp4.OutlineColorWhenPressed = System.Drawing.Color.Empty
        Me.PictureButtonApp4.OutlineColorWhenSelected = System.Drawing.Color.Black
        Me.PictureButtonApp4.OutlineWhenPressed = False
        Me.PictureButtonApp4.OutlineWhenSelected = True
        Me.PictureButtonApp4.OutlineWidth = 1
        Me.PictureButtonApp4.OutlineWidthWhenPressed = 1
        Me.PictureButtonApp4.OutlineWidthWhenSelected = 4
        Me.PictureButtonApp4.SelectedState = False
        Me.PictureButtonApp4.Size = New System.Drawing.Size(77, 77)
        Me.PictureButtonApp4.TabIndex = 46
        Me.PictureButtonApp4.TextAlign = TalroNix.PictureButton.PictureButton.TextAlignment.BottomLeft
        Me.PictureButtonApp4.TextMargin = 0
        '
        'PictureButtonApp3
        '
        Me.PictureButtonApp3.BackColorWhenPushed = System.Drawing.Color.FromARGB(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.PictureButtonApp3.BackColorWhenSelected = System.Drawing.SystemColors.Control
        Me.PictureButtonApp3.BackgroundImage = Nothing
        Me.PictureButtonApp3.BackgroundImageWhenPressed = Nothing
        Me.PictureButtonApp3.DesignMode = False
        Me.PictureButtonApp3.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.PictureButtonApp3.FontWhenSelected = Nothing
        Me.PictureButtonApp3.ForeColorWhenPushed = System.Drawing.Color.Empty
        Me.PictureButtonApp3.ForeColorWhenSelected = System.Drawing.Color.Empty
        Me.PictureButtonApp3.Icon = Nothing
        Me.PictureButtonApp3.IconAlign = TalroNix.PictureButton.PictureButton.IconAlignment.BottomLeft
        Me.PictureButtonApp3.Image = Nothing
        Me.PictureButtonApp3.ImageAlign = TalroNix.PictureButton.PictureButton.ImageAlignment.BottomLeft
        Me.PictureButtonApp3.ImageDisabled = Nothing
        Me.PictureButtonApp3.ImageMarginBottom = 0
        Me.PictureButtonApp3.ImageMarginLeft = 0
        Me.PictureButtonApp3.ImageMarginRight = 0
        Me.PictureButtonApp3.ImageMarginTop = 0
        Me.PictureButtonApp3.ImagePressed = Nothing
        Me.PictureButtonApp3.ImagePressedOffsetX = 0
        Me.PictureButtonApp3.ImagePressedOffsetY = 0
        Me.PictureButtonApp3.ImageSelected = Nothing
        Me.PictureButtonApp3.ImageSelectedPressed = Nothing
        Me.PictureButtonApp3.ImageTransparentColor = System.Drawing.Color.Black
        Me.PictureButtonApp3.LinkedControl = Nothing
        Me.PictureButtonApp3.Location = New System.Drawing.Point(157, 3)
        Me.PictureButtonApp3.Name = "PictureButtonApp3"
        Me.PictureButtonApp3.Outline = True
        Me.PictureButtonApp3.OutlineColor = System.Drawing.Color.Black
        Me.PictureButtonApp3.OutlineColorWhenPressed = System.Drawing.Color.Empty
        Me.PictureButtonApp3.OutlineColorWhenSelected = System.Drawing.Color.Black
        Me.PictureButtonApp3.OutlineWhenPressed = False
        Me.PictureButtonApp3.OutlineWhenSelected = True
        Me.PictureButtonApp3.OutlineWidth = 1
        Me.PictureButtonApp3.OutlineWidthWhenPressed = 1
        Me.PictureButtonApp3.OutlineWidthWhenSelected = 4
        Me.PictureButtonApp3.SelectedState = False
        Me.PictureButtonApp3.Size = New System.Drawing.Size(77, 77)
        Me.PictureButtonApp3.TabIndex = 45
        Me.PictureButtonApp3.TextAlign = TalroNix.PictureButton.PictureButton.TextAlignment.BottomLeft
        Me.PictureButtonApp3.TextMargin = 0
        '
        'PictureButtonApp2
        '
        Me.PictureButtonApp2.BackColorWhenPushed = System.Drawing.Color.FromARGB(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.PictureButtonApp2.BackColorWhenSelected = System.Drawing.SystemColors.Control
        Me.PictureButtonApp2.BackgroundImage = Nothing
        Me.PictureButtonApp2.BackgroundImageWhenPressed = Nothing
        Me.PictureButtonApp2.DesignMode = False
        Me.PictureButtonApp2.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.PictureButtonApp2.FontWhenSelected = Nothing
        Me.PictureButtonApp2.ForeColorWhenPushed = System.Drawing.Color.Empty
        Me.PictureButtonApp2.ForeColorWhenSelected = System.Drawing.Color.Empty
        Me.PictureButtonApp2.Icon = Nothing
        Me.PictureButtonApp2.IconAlign = TalroNix.PictureButton.PictureButton.IconAlignment.BottomLeft
        Me.PictureButtonApp2.Image = Nothing
        Me.PictureButtonApp2.ImageAlign = TalroNix.PictureButton.PictureButton.ImageAlignment.BottomLeft
        Me.PictureButtonApp2.ImageDisabled = Nothing
        Me.PictureButtonApp2.ImageMarginBottom = 0
        Me.PictureButtonApp2.ImageMarginLeft = 0
        Me.PictureButtonApp2.ImageMarginRight = 0
        Me.PictureButtonApp2.ImageMarginTop = 0
        Me.PictureButtonApp2.ImagePressed = Nothing
        Me.PictureButtonApp2.ImagePressedOffsetX = 0
        Me.PictureButtonApp2.ImagePressedOffsetY = 0
        Me.PictureButtonApp2.ImageSelected = Nothing
        Me.PictureButtonApp2.ImageSelectedPressed = Nothing
        Me.PictureButtonApp2.ImageTransparentColor = System.Drawing.Color.Black
        Me.PictureButtonApp2.LinkedControl = Nothing
        Me.PictureButtonApp2.Location = New System.Drawing.Point(81, 3)
        Me.PictureButtonApp2.Name = "PictureButtonApp2"
        Me.PictureButtonApp2.Outline = True
        Me.PictureButtonApp2.OutlineColor = System.Drawing.Color.Black
        Me.PictureButtonApp2.OutlineColorWhenPressed = System.Drawing.Color.Empty
        Me.PictureButtonApp2.OutlineColorWhenSelected = System.Drawing.Color.Black
        Me.PictureButtonApp2.OutlineWhenPressed = False
        Me.PictureButtonApp2.OutlineWhenSelected = True
        Me.PictureButtonApp2.OutlineWidth = 1
        Me.PictureButtonApp2.OutlineWidthWhenPressed = 1
        Me.PictureButtonApp2.OutlineWidthWhenSelected = 4
        Me.PictureButtonApp2.SelectedState = False
        Me.PictureButtonApp2.Size = New System.Drawing.Size(77, 77)
        Me.PictureButtonApp2.TabIndex = 44
        Me.PictureButtonApp2.TextAlign = TalroNix.PictureButton.PictureButton.TextAlignment.BottomLeft
        Me.PictureButtonApp2.TextMargin = 0
        '
        'PictureButtonApp1
        '
        Me.PictureButtonApp1.BackColorWhenPushed = System.Drawing.Color.FromARGB(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.PictureButtonApp1.BackColorWhenSelected = System.Drawing.SystemColors.Control
        Me.PictureButtonApp1.BackgroundImage = Nothing
        Me.PictureButtonApp1.BackgroundImageWhenPressed = Nothing
        Me.PictureButtonApp1.DesignMode = False
        Me.PictureButtonApp1.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.PictureButtonApp1.FontWhenSelected = Nothing
        Me.PictureButtonApp1.ForeColorWhenPushed = System.Drawing.Color.Empty
        Me.PictureButtonApp1.ForeColorWhenSelected = System.Drawing.Color.Empty
        Me.PictureButtonApp1.Icon = Nothing
        Me.PictureButtonApp1.IconAlign = TalroNix.PictureButton.PictureButton.IconAlignment.BottomLeft
        Me.PictureButtonApp1.Image = Nothing
        Me.PictureButtonApp1.ImageAlign = TalroNix.PictureButton.PictureButton.ImageAlignment.BottomLeft
        Me.PictureButtonApp1.ImageDisabled = Nothing
        Me.PictureButtonApp1.ImageMarginBottom = 0
        Me.PictureButtonApp1.ImageMarginLeft = 0
        Me.PictureButtonApp1.ImageMarginRight = 0
        Me.PictureButtonApp1.ImageMarginTop = 0
        Me.PictureButtonApp1.ImagePressed = Nothing
        Me.PictureButtonApp1.ImagePressedOffsetX = 0
        Me.PictureButtonApp1.ImagePressedOffsetY = 0
        Me.PictureButtonApp1.ImageSelected = Nothing
        Me.PictureButtonApp1.ImageSelectedPressed = Nothing
        Me.PictureButtonApp1.ImageTransparentColor = System.Drawing.Color.Black
        Me.PictureButtonApp1.LinkedControl = Nothing
        Me.PictureButtonApp1.Location = New System.Drawing.Point(5, 3)
        Me.PictureButtonApp1.Name = "PictureButtonApp1"
        Me.PictureButtonApp1.Outline = True
        Me.PictureButtonApp1.OutlineColor = System.Drawing.Color.Black
        Me.PictureButtonApp1.OutlineColorWhenPressed = System.Drawing.Color.Empty
        Me.PictureButtonApp1.OutlineColorWhenSelected = System.Drawing.Color.Black
        Me.PictureButtonApp1.OutlineWhenPressed = False
        Me.PictureButtonApp1.OutlineWhenSelected = True
        Me.PictureButtonApp1.OutlineWidth = 1
        Me.PictureButtonApp1.OutlineWidthWhenPressed = 1
        Me.PictureButtonApp1.OutlineWidthWhenSelected = 4
        Me.PictureButtonApp1.SelectedState = False
        Me.PictureButtonApp1.Size = New System.Drawing.Size(77, 77)
        Me.PictureButtonApp1.TabIndex = 43
        Me.PictureButtonApp1.TextAlign = TalroNix.PictureButton.PictureButton.TextAlignment.BottomLeft
        Me.PictureButtonApp1.TextMargin = 0
        '
        'PictureBoxBG
        '
        Me.PictureBoxBG.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PictureBoxBG.Location = New System.Drawing.Point(0, 0)
        Me.PictureBoxBG.Name = "PictureBoxBG"
        Me.PictureBoxBG.Size = New System.Drawing.Size(240, 234)
        '
        'userControlShortcuts
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me.PictureButtonApp9)
        Me.Controls.Add(Me.PictureButtonApp8)
        Me.Controls.Add(Me.PictureButtonApp7)
        Me.Controls.Add(Me.PictureButtonApp6)
        Me.Controls.Add(Me.PictureButtonApp5)
        Me.Controls.Add(Me.PictureButtonApp4)
        Me.Controls.Add(Me.PictureButtonApp3)
        Me.Controls.Add(Me.PictureButtonApp2)
        Me.Controls.Add(Me.PictureButtonApp1)
        Me.Controls.Add(Me.PictureBoxBG)
        Me.Name = "userControlShortcuts"
        Me.Size = New System.Drawing.Size(240, 234)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PictureButtonApp9 As TalroNix.PictureButton.PictureButton
    Friend WithEvents PictureButtonApp8 As TalroNix.PictureButton.PictureButton
    Friend WithEvents PictureButtonApp7 As TalroNix.PictureButton.PictureButton
    Friend WithEvents PictureButtonApp6 As TalroNix.PictureButton.PictureButton
    Friend WithEvents PictureButtonApp5 As TalroNix.PictureButton.PictureButton
    Friend WithEvents PictureButtonApp4 As TalroNix.PictureButton.PictureButton
    Friend WithEvents PictureButtonApp3 As TalroNix.PictureButton.PictureButton
    Friend WithEvents PictureButtonApp2 As TalroNix.PictureButton.PictureButton
    Friend WithEvents PictureButtonApp1 As TalroNix.PictureButton.PictureButton
    Friend WithEvents PictureBoxBG As System.Windows.Forms.PictureBox

End Class
