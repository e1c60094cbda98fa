<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UserControlPlaceCall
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
        Me.LabelPhoneNumber = New System.Windows.Forms.Label()
        Me.PictureButtonHome = New TalroNix.PictureButton.PictureButton()
        Me.PictureButtonWork = New TalroNix.PictureButton.PictureButton()
        Me.PictureButtonMobile = New TalroNix.PictureButton.PictureButton()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.PictureBoxBG = New System.Windows.Forms.PictureBox()
        Me.PictureButtonName = New TalroNix.PictureButton.PictureButton()
        Me.PictureButtonContactPicture = New TalroNix.PictureButton.PictureButton()
        Me.SuspendLayout()
        '
        'LabelPhoneNumber
        '
        Me.LabelPhoneNumber.Font = New System.Drawing.Font("Tahoma", 16.0!, System.Drawing.FontStyle.Regular)
        Me.LabelPhoneNumber.Location = New System.Drawing.Point(13, 184)
        Me.LabelPhoneNumber.Name = "LabelPhoneNumber"
        Me.LabelPhoneNumber.Size = New System.Drawing.Size(212, 27)
        Me.LabelPhoneNumber.Text = "Phone number"
        Me.LabelPhoneNumber.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'PictureButtonHome
        '
        Me.PictureButtonHome.BackColorWhenPushed = System.Drawing.Color.Empty
        Me.PictureButtonHome.BackColorWhenSelected = System.Drawing.Color.Empty
        Me.PictureButtonHome.BackgroundImage = Nothing
        Me.PictureButtonHome.BackgroundImageWhenPressed = Nothing
        Me.PictureButtonHome.DesignMode = False
        Me.PictureButtonHome.FontWhenSelected = Nothing
        Me.PictureButtonHome.ForeColorWhenPushed = System.Drawing.Color.Empty
        Me.PictureButtonHome.ForeColorWhenSelected = System.Drawing.Color.Empty
        Me.PictureButtonHome.Icon = Nothing
        Me.PictureButtonHome.IconAlign = TalroNix.PictureButton.PictureButton.IconAlignment.BottomCentre
        Me.PictureButtonHome.Image = Nothing
        Me.PictureButtonHome.ImageAlign = TalroNix.PictureButton.PictureButton.ImageAlignment.MiddleCentre
        Me.PictureButtonHome.ImageDisabled = Nothing
        Me.PictureButtonHome.ImageMarginBottom = 0
        Me.PictureButtonHome.ImageMarginLeft = 0
        Me.PictureButtonHome.ImageMarginRight = 0
        Me.PictureButtonHome.ImageMarginTop = 0
        Me.PictureButtonHome.ImagePressed = Nothing
        Me.PictureButtonHome.ImagePressedOffsetX = 2
        Me.PictureButtonHome.ImagePressedOffsetY = 2
        Me.PictureButtonHome.ImageSelected = Nothing
        Me.PictureButtonHome.ImageSelectedPressed = Nothing
        Me.PictureButtonHome.ImageTransparentColor = System.Drawing.Color.Empty
        Me.PictureButtonHome.LinkedControl = Nothing
        Me.PictureButtonHome.Location = New System.Drawing.Point(12, 106)
        Me.PictureButtonHome.Name = "PictureButtonHome"
        Me.PictureButtonHome.Outline = False
        Me.PictureButtonHome.OutlineColor = System.Drawing.Color.Empty
        Me.PictureButtonHome.OutlineColorWhenPressed = System.Drawing.Color.Empty
        Me.PictureButtonHome.OutlineColorWhenSelected = System.Drawing.Color.Empty
        Me.PictureButtonHome.OutlineWhenPressed = False
        Me.PictureButtonHome.OutlineWhenSelected = False
        Me.PictureButtonHome.OutlineWidth = 0
        Me.PictureButtonHome.OutlineWidthWhenPressed = 1
        Me.PictureButtonHome.OutlineWidthWhenSelected = 0
        Me.PictureButtonHome.SelectedState = False
        Me.PictureButtonHome.Size = New System.Drawing.Size(70, 70)
        Me.PictureButtonHome.TabIndex = 30
        Me.PictureButtonHome.TextAlign = TalroNix.PictureButton.PictureButton.TextAlignment.BottomCentre
        Me.PictureButtonHome.TextMargin = 0
        '
        'PictureButtonWork
        '
        Me.PictureButtonWork.BackColorWhenPushed = System.Drawing.Color.Empty
        Me.PictureButtonWork.BackColorWhenSelected = System.Drawing.Color.Empty
        Me.PictureButtonWork.BackgroundImage = Nothing
        Me.PictureButtonWork.BackgroundImageWhenPressed = Nothing
        Me.PictureButtonWork.DesignMode = False
        Me.PictureButtonWork.FontWhenSelected = Nothing
        Me.PictureButtonWork.ForeColorWhenPushed = System.Drawing.Color.Empty
        Me.PictureButtonWork.ForeColorWhenSelected = System.Drawing.Color.Empty
        Me.PictureButtonWork.Icon = Nothing
        Me.PictureButtonWork.IconAlign = TalroNix.PictureButton.PictureButton.IconAlignment.BottomCentre
        Me.PictureButtonWork.Image = Nothing
        Me.PictureButtonWork.ImageAlign = TalroNix.PictureButton.PictureButton.ImageAlignment.MiddleCentre
        Me.PictureButtonWork.ImageDisabled = Nothing
        Me.PictureButtonWork.ImageMarginBottom = 0
        Me.PictureButtonWork.ImageMarginLeft = 0
        Me.PictureButtonWork.ImageMarginRight = 0
        Me.PictureButtonWork.ImageMarginTop = 0
        Me.PictureButtonWork.ImagePressed = Nothing
        Me.PictureButtonWork.ImagePressedOffsetX = 2
        Me.PictureButtonWork.ImagePressedOffsetY = 2
        Me.PictureButtonWork.ImageSelected = Nothing
        Me.PictureButtonWork.ImageSelectedPressed = Nothing
        Me.PictureButtonWork.ImageTransparentColor = System.Drawing.Color.Empty
        Me.PictureButtonWork.LinkedControl = Nothing
        Me.PictureButtonWork.Location = New System.Drawing.Point(85, 106)
        Me.PictureButtonWork.Name = "PictureButtonWork"
        Me.PictureButtonWork.Outline = False
        Me.PictureButtonWork.OutlineColor = System.Drawing.Color.Empty
        Me.PictureButtonWork.OutlineColorWhenPressed = System.Drawing.Color.Empty
        Me.PictureButtonWork.OutlineColorWhenSelected = System.Drawing.Color.Empty
        Me.PictureButtonWork.OutlineWhenPressed = False
        Me.PictureButtonWork.OutlineWhenSelected = False
        Me.PictureButtonWork.OutlineWidth = 0
        Me.PictureButtonWork.OutlineWidthWhenPressed = 1
        Me.PictureButtonWork.OutlineWidthWhenSelected = 0
        Me.PictureButtonWork.SelectedState = False
        Me.PictureButtonWork.Size = New System.Drawing.Size(70, 70)
        Me.PictureButtonWork.TabIndex = 31
        Me.PictureButtonWork.TextAlign = TalroNix.PictureButton.PictureButton.TextAlignment.BottomCentre
        Me.PictureButtonWork.TextMargin = 0
        '
        'PictureButtonMobile
        '
        Me.PictureButtonMobile.BackColorWhenPushed = System.Drawing.Color.Empty
        Me.PictureButtonMobile.BackColorWhenSelected = System.Drawing.Color.Empty
        Me.PictureButtonMobile.BackgroundImage = Nothing
        Me.PictureButtonMobile.BackgroundImageWhenPressed = Nothing
        Me.PictureButtonMobile.DesignMode = False
        Me.PictureButtonMobile.FontWhenSelected = Nothing
        Me.PictureButtonMobile.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PictureButtonMobile.ForeColorWhenPushed = System.Drawing.Color.Empty
        Me.PictureButtonMobile.ForeColorWhenSelected = System.Drawing.Color.Empty
        Me.PictureButtonMobile.Icon = Nothing
        Me.PictureButtonMobile.IconAlign = TalroNix.PictureButton.PictureButton.IconAlignment.BottomCentre
        Me.PictureButtonMobile.Image = Nothing
        Me.PictureButtonMobile.ImageAlign = TalroNix.PictureButton.PictureButton.ImageAlignment.MiddleCentre
        Me.PictureButtonMobile.ImageDisabled = Nothing
        Me.PictureButtonMobile.ImageMarginBottom = 0
        Me.PictureButtonMobile.ImageMarginLeft = 0
        Me.PictureButtonMobile.ImageMarginRight = 0
        Me.PictureButtonMobile.ImageMarginTop = 0
        Me.PictureButtonMobile.ImagePressed = Nothing
        Me.PictureButtonMobile.ImagePressedOffsetX = 2
        Me.PictureButtonMobile.ImagePressedOffsetY = 2
        Me.PictureButtonMobile.ImageSelected = Nothing
        Me.PictureButtonMobile.ImageSelectedPressed = Nothing
        Me.PictureButtonMobile.ImageTransparentColor = System.Drawing.Color.Empty
        Me.PictureButtonMobile.LinkedControl = Nothing
        Me.PictureButtonMobile.Location = New System.Drawing.Point(158, 106)
        Me.PictureButtonMobile.Name = "PictureButtonMobile"
        Me.PictureButtonMobile.Outline = False
        Me.PictureButtonMobile.OutlineColor = System.Drawing.Color.Empty
        Me.PictureButtonMobile.OutlineColorWhenPressed = System.Drawing.Color.Empty
        Me.PictureButtonMobile.OutlineColorWhenSelected = System.Drawing.Color.Empty
        Me.PictureButtonMobile.OutlineWhenPressed = False
        Me.PictureButtonMobile.OutlineWhenSelected = False
        Me.PictureButtonMobile.OutlineWidth = 0
        Me.PictureButtonMobile.OutlineWidthWhenPressed = 1
        Me.PictureButtonMobile.OutlineWidthWhenSelected = 0
        Me.PictureButtonMobile.SelectedState = False
        Me.PictureButtonMobile.Size = New System.Drawing.Size(70, 70)
        Me.PictureButtonMobile.TabIndex = 32
        Me.PictureButtonMobile.TextAlign = TalroNix.PictureButton.PictureButton.TextAlignment.BottomCentre
        Me.PictureButtonMobile.TextMargin = 0
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.White
        Me.Button1.Enabled = False
        Me.Button1.Location = New System.Drawing.Point(8, 102)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(224, 123)
        Me.Button1.TabIndex = 29
        '
        'PictureBoxBG
        '
        Me.PictureBoxBG.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PictureBoxBG.Location = New System.Drawing.Point(0, 0)
        Me.PictureBoxBG.Name = "PictureBoxBG"
        Me.PictureBoxBG.Size = New System.Drawing.Size(240, 234)
        '
        'PictureButtonName
        '
        Me.PictureButtonName.BackColorWhenPushed = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.PictureButtonName.BackColorWhenSelected = System.Drawing.Color.Empty
        Me.PictureButtonName.BackgroundImage = Nothing
        Me.PictureButtonName.BackgroundImageWhenPressed = Nothing
        Me.PictureButtonName.DesignMode = False
        Me.PictureButtonName.Font = New System.Drawing.Font("Tahoma", 13.0!, System.Drawing.FontStyle.Regular)
        Me.PictureButtonName.FontWhenSelected = Nothing
        Me.PictureButtonName.ForeColorWhenPushed = System.Drawing.Color.Empty
        Me.PictureButtonName.ForeColorWhenSelected = System.Drawing.Color.Empty
        Me.PictureButtonName.Icon = Nothing
        Me.PictureButtonName.IconAlign = TalroNix.PictureButton.PictureButton.IconAlignment.BottomCentre
        Me.PictureButtonName.Image = Nothing
        Me.PictureButtonName.ImageAlign = TalroNix.PictureButton.PictureButton.ImageAlignment.MiddleCentre
        Me.PictureButtonName.ImageDisabled = Nothing
        Me.PictureButtonName.ImageMarginBottom = 0
        Me.PictureButtonName.ImageMarginLeft = 0
        Me.PictureButtonName.ImageMarginRight = 0
        Me.PictureButtonName.ImageMarginTop = 0
        Me.PictureButtonName.ImagePressed = Nothing
        Me.PictureButtonName.ImagePressedOffsetX = 0
        Me.PictureButtonName.ImagePressedOffsetY = 0
        Me.PictureButtonName.ImageSelected = Nothing
        Me.PictureButtonName.ImageSelectedPressed = Nothing
        Me.PictureButtonName.ImageTransparentColor = System.Drawing.Color.Empty
        Me.PictureButtonName.LinkedControl = Nothing
        Me.PictureButtonName.Location = New System.Drawing.Point(95, 12)
        Me.PictureButtonName.Name = "PictureButtonName"
        Me.PictureButtonName.Outline = True
        Me.PictureButtonName.OutlineColor = System.Drawing.Color.Black
        Me.PictureButtonName.OutlineColorWhenPressed = System.Drawing.Color.Black
        Me.PictureButtonName.OutlineColorWhenSelected = System.Drawing.Color.Empty
        Me.PictureButtonName.OutlineWhenPressed = True
        Me.PictureButtonName.OutlineWhenSelected = False
        Me.PictureButtonName.OutlineWidth = 0
        Me.PictureButtonName.OutlineWidthWhenPressed = 3
        Me.PictureButtonName.OutlineWidthWhenSelected = 0
        Me.PictureButtonName.SelectedState = False
        Me.PictureButtonName.Size = New System.Drawing.Size(137, 81)
        Me.PictureButtonName.TabIndex = 36
        Me.PictureButtonName.Text = "[Name]"
        Me.PictureButtonName.TextAlign = TalroNix.PictureButton.PictureButton.TextAlignment.MiddleCentre
        Me.PictureButtonName.TextMargin = 0
        '
        'PictureButtonContactPicture
        '
        Me.PictureButtonContactPicture.BackColorWhenPushed = System.Drawing.Color.Empty
        Me.PictureButtonContactPicture.BackColorWhenSelected = System.Drawing.Color.Empty
        Me.PictureButtonContactPicture.BackgroundImage = Nothing
        Me.PictureButtonContactPicture.BackgroundImageWhenPressed = Nothing
        Me.PictureButtonContactPicture.DesignMode = False
        Me.PictureButtonContactPicture.FontWhenSelected = Nothing
        Me.PictureButtonContactPicture.ForeColorWhenPushed = System.Drawing.Color.Empty
        Me.PictureButtonContactPicture.ForeColorWhenSelected = System.Drawing.Color.Empty
        Me.PictureButtonContactPicture.Icon = Nothing
        Me.PictureButtonContactPicture.IconAlign = TalroNix.PictureButton.PictureButton.IconAlignment.BottomCentre
        Me.PictureButtonContactPicture.Image = Nothing
        Me.PictureButtonContactPicture.ImageAlign = TalroNix.PictureButton.PictureButton.ImageAlignment.TopLeft
        Me.PictureButtonContactPicture.ImageDisabled = Nothing
        Me.PictureButtonContactPicture.ImageMarginBottom = 0
        Me.PictureButtonContactPicture.ImageMarginLeft = 0
        Me.PictureButtonContactPicture.ImageMarginRight = 0
        Me.PictureButtonContactPicture.ImageMarginTop = 0
        Me.PictureButtonContactPicture.ImagePressed = Nothing
        Me.PictureButtonContactPicture.ImagePressedOffsetX = 2
        Me.PictureButtonContactPicture.ImagePressedOffsetY = 2
        Me.PictureButtonContactPicture.ImageSelected = Nothing
        Me.PictureButtonContactPicture.ImageSelectedPressed = Nothing
        Me.PictureButtonContactPicture.ImageTransparentColor = System.Drawing.Color.Empty
        Me.PictureButtonContactPicture.LinkedControl = Nothing
        Me.PictureButtonContactPicture.Location = New System.Drawing.Point(8, 12)
        Me.PictureButtonContactPicture.Name = "PictureButtonContactPicture"
        Me.PictureButtonContactPicture.Outline = True
        Me.PictureButtonContactPicture.OutlineColor = System.Drawing.Color.Black
        Me.PictureButtonContactPicture.OutlineColorWhenPressed = System.Drawing.Color.Empty
        Me.PictureButtonContactPicture.OutlineColorWhenSelected = System.Drawing.Color.Empty
        Me.PictureButtonContactPicture.OutlineWhenPressed = False
        Me.PictureButtonContactPicture.OutlineWhenSelected = False
        Me.PictureButtonContactPicture.OutlineWidth = 1
        Me.PictureButtonContactPicture.OutlineWidthWhenPressed = 1
        Me.PictureButtonContactPicture.OutlineWidthWhenSelected = 1
        Me.PictureButtonContactPicture.SelectedState = False
        Me.PictureButtonContactPicture.Size = New System.Drawing.Size(79, 81)
        Me.PictureButtonContactPicture.TabIndex = 38
        Me.PictureButtonContactPicture.TextAlign = TalroNix.PictureButton.PictureButton.TextAlignment.BottomCentre
        Me.PictureButtonContactPicture.TextMargin = 0
        '
        'UserControlPlaceCall
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.Color.Transparent
        Me.Controls.Add(Me.PictureButtonContactPicture)
        Me.Controls.Add(Me.PictureButtonMobile)
        Me.Controls.Add(Me.PictureButtonWork)
        Me.Controls.Add(Me.PictureButtonHome)
        Me.Controls.Add(Me.LabelPhoneNumber)
        Me.Controls.Add(Me.PictureButtonName)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.PictureBoxBG)
        Me.Name = "UserControlPlaceCall"
        Me.Size = New System.Drawing.Size(240, 234)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LabelPhoneNumber As System.Windows.Forms.Label
    Friend WithEvents PictureButtonHome As TalroNix.PictureButton.PictureButton
    Friend WithEvents PictureButtonWork As TalroNix.PictureButton.PictureButton
    Friend WithEvents PictureButtonMobile As TalroNix.PictureButton.PictureButton
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents PictureBoxBG As System.Windows.Forms.PictureBox
    Friend WithEvents PictureButtonName As TalroNix.PictureButton.PictureButton
    Friend WithEvents PictureButtonContactPicture As TalroNix.PictureButton.PictureButton

End Class
