#If PocketPC Then
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class userControlMainMenu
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
        Me.PictureButtonQuickDialImage = New TalroNix.PictureButton.PictureButton
        Me.PictureButtonUnregistered = New TalroNix.PictureButton.PictureButton
        Me.SuspendLayout()
        '
        'PictureButtonQuickDialImage
        '
        Me.PictureButtonQuickDialImage.BackColorWhenPushed = System.Drawing.Color.Empty
        Me.PictureButtonQuickDialImage.BackColorWhenSelected = System.Drawing.Color.Empty
        Me.PictureButtonQuickDialImage.BackgroundImage = Nothing
        Me.PictureButtonQuickDialImage.BackgroundImageWhenPressed = Nothing
        Me.PictureButtonQuickDialImage.DesignMode = False
        Me.PictureButtonQuickDialImage.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PictureButtonQuickDialImage.FontWhenSelected = Nothing
        Me.PictureButtonQuickDialImage.ForeColorWhenPushed = System.Drawing.Color.Empty
        Me.PictureButtonQuickDialImage.ForeColorWhenSelected = System.Drawing.Color.Empty
        Me.PictureButtonQuickDialImage.Icon = Nothing
        Me.PictureButtonQuickDialImage.IconAlign = TalroNix.PictureButton.PictureButton.IconAlignment.MiddleCentre
        Me.PictureButtonQuickDialImage.Image = Nothing
        Me.PictureButtonQuickDialImage.ImageAlign = TalroNix.PictureButton.PictureButton.ImageAlignment.MiddleCentre
        Me.PictureButtonQuickDialImage.ImageDisabled = Nothing
        Me.PictureButtonQuickDialImage.ImageMarginBottom = 0
        Me.PictureButtonQuickDialImage.ImageMarginLeft = 0
        Me.PictureButtonQuickDialImage.ImageMarginRight = 0
        Me.PictureButtonQuickDialImage.ImageMarginTop = 0
        Me.PictureButtonQuickDialImage.ImagePressed = Nothing
        Me.PictureButtonQuickDialImage.ImagePressedOffsetX = 0
        Me.PictureButtonQuickDialImage.ImagePressedOffsetY = 0
        Me.PictureButtonQuickDialImage.ImageSelected = Nothing
        Me.PictureButtonQuickDialImage.ImageSelectedPressed = Nothing
        Me.PictureButtonQuickDialImage.ImageTransparentColor = System.Drawing.Color.Empty
        Me.PictureButtonQuickDialImage.LinkedControl = Nothing
        Me.PictureButtonQuickDialImage.Location = New System.Drawing.Point(0, 0)
        Me.PictureButtonQuickDialImage.Name = "PictureButtonQuickDialImage"
        Me.PictureButtonQuickDialImage.Outline = False
        Me.PictureButtonQuickDialImage.OutlineColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.PictureButtonQuickDialImage.OutlineColorWhenPressed = System.Drawing.Color.Empty
        Me.PictureButtonQuickDialImage.OutlineColorWhenSelected = System.Drawing.Color.Empty
        Me.PictureButtonQuickDialImage.OutlineWhenPressed = False
        Me.PictureButtonQuickDialImage.OutlineWhenSelected = False
        Me.PictureButtonQuickDialImage.OutlineWidth = 0
        Me.PictureButtonQuickDialImage.OutlineWidthWhenPressed = 1
        Me.PictureButtonQuickDialImage.OutlineWidthWhenSelected = 0
        Me.PictureButtonQuickDialImage.SelectedState = False
        Me.PictureButtonQuickDialImage.Size = New System.Drawing.Size(240, 234)
        Me.PictureButtonQuickDialImage.TabIndex = 0
        Me.PictureButtonQuickDialImage.TextAlign = TalroNix.PictureButton.PictureButton.TextAlignment.MiddleCentre
        Me.PictureButtonQuickDialImage.TextMargin = 0
        '
        'PictureButtonUnregistered
        '
        Me.PictureButtonUnregistered.BackColor = System.Drawing.Color.Red
        Me.PictureButtonUnregistered.BackColorWhenPushed = System.Drawing.Color.Empty
        Me.PictureButtonUnregistered.BackColorWhenSelected = System.Drawing.Color.Empty
        Me.PictureButtonUnregistered.BackgroundImage = Nothing
        Me.PictureButtonUnregistered.BackgroundImageWhenPressed = Nothing
        Me.PictureButtonUnregistered.DesignMode = False
        Me.PictureButtonUnregistered.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.PictureButtonUnregistered.FontWhenSelected = Nothing
        Me.PictureButtonUnregistered.ForeColorWhenPushed = System.Drawing.Color.Empty
        Me.PictureButtonUnregistered.ForeColorWhenSelected = System.Drawing.Color.Empty
        Me.PictureButtonUnregistered.Icon = Nothing
        Me.PictureButtonUnregistered.IconAlign = TalroNix.PictureButton.PictureButton.IconAlignment.MiddleCentre
        Me.PictureButtonUnregistered.Image = Nothing
        Me.PictureButtonUnregistered.ImageAlign = TalroNix.PictureButton.PictureButton.ImageAlignment.bottomRight
        Me.PictureButtonUnregistered.ImageDisabled = Nothing
        Me.PictureButtonUnregistered.ImageMarginBottom = 0
        Me.PictureButtonUnregistered.ImageMarginLeft = 0
        Me.PictureButtonUnregistered.ImageMarginRight = 0
        Me.PictureButtonUnregistered.ImageMarginTop = 0
        Me.PictureButtonUnregistered.ImagePressed = Nothing
        Me.PictureButtonUnregistered.ImagePressedOffsetX = 2
        Me.PictureButtonUnregistered.ImagePressedOffsetY = 2
        Me.PictureButtonUnregistered.ImageSelected = Nothing
        Me.PictureButtonUnregistered.ImageSelectedPressed = Nothing
        Me.PictureButtonUnregistered.ImageTransparentColor = System.Drawing.Color.Empty
        Me.PictureButtonUnregistered.LinkedControl = Nothing
        Me.PictureButtonUnregistered.Location = New System.Drawing.Point(4, 206)
        Me.PictureButtonUnregistered.Name = "PictureButtonUnregistered"
        Me.PictureButtonUnregistered.Outline = True
        Me.PictureButtonUnregistered.OutlineColor = System.Drawing.Color.Black
        Me.PictureButtonUnregistered.OutlineColorWhenPressed = System.Drawing.Color.Empty
        Me.PictureButtonUnregistered.OutlineColorWhenSelected = System.Drawing.Color.Empty
        Me.PictureButtonUnregistered.OutlineWhenPressed = False
        Me.PictureButtonUnregistered.OutlineWhenSelected = False
        Me.PictureButtonUnregistered.OutlineWidth = 1
        Me.PictureButtonUnregistered.OutlineWidthWhenPressed = 1
        Me.PictureButtonUnregistered.OutlineWidthWhenSelected = 1
        Me.PictureButtonUnregistered.SelectedState = False
        Me.PictureButtonUnregistered.Size = New System.Drawing.Size(232, 25)
        Me.PictureButtonUnregistered.TabIndex = 1
        Me.PictureButtonUnregistered.Text = "Unregistered msg set at runtime"
        Me.PictureButtonUnregistered.TextAlign = TalroNix.PictureButton.PictureButton.TextAlignment.MiddleRight
        Me.PictureButtonUnregistered.TextMargin = 0
        '
        'userControlMainMenu
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.SystemColors.AppWorkspace
        Me.Controls.Add(Me.PictureButtonUnregistered)
        Me.Controls.Add(Me.PictureButtonQuickDialImage)
        Me.Name = "userControlMainMenu"
        Me.Size = New System.Drawing.Size(240, 234)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PictureButtonQuickDialImage As TalroNix.PictureButton.PictureButton
    Friend WithEvents PictureButtonUnregistered As TalroNix.PictureButton.PictureButton

End Class
#End If
