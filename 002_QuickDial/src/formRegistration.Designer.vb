<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class formRegistration
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer
    Private mainMenu As System.Windows.Forms.MainMenu

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.mainMenu = New System.Windows.Forms.MainMenu
        Me.MenuItemCancel = New System.Windows.Forms.MenuItem
        Me.MenuItemOK = New System.Windows.Forms.MenuItem
        Me.PictureButtonQuickDialLogo = New TalroNix.PictureButton.PictureButton
        Me.LabelHeading = New System.Windows.Forms.Label
        Me.LabelActivationKey = New System.Windows.Forms.Label
        Me.TextBoxActivationKey = New System.Windows.Forms.TextBox
        Me.LabelUniqueID = New System.Windows.Forms.Label
        Me.TextBoxUniqueID = New System.Windows.Forms.TextBox
        Me.InputPanel = New Microsoft.WindowsCE.Forms.InputPanel
        Me.LabelCDUIInfo = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'mainMenu
        '
        Me.mainMenu.MenuItems.Add(Me.MenuItemCancel)
        Me.mainMenu.MenuItems.Add(Me.MenuItemOK)
        '
        'MenuItemCancel
        '
        Me.MenuItemCancel.Text = "Cancel"
        '
        'MenuItemOK
        '
        Me.MenuItemOK.Text = "OK"
        '
        'PictureButtonQuickDialLogo
        '
        Me.PictureButtonQuickDialLogo.BackColorWhenPushed = System.Drawing.Color.Empty
        Me.PictureButtonQuickDialLogo.BackColorWhenSelected = System.Drawing.Color.Empty
        Me.PictureButtonQuickDialLogo.BackgroundImage = Nothing
        Me.PictureButtonQuickDialLogo.BackgroundImageWhenPressed = Nothing
        Me.PictureButtonQuickDialLogo.DesignMode = False
        Me.PictureButtonQuickDialLogo.FontWhenSelected = Nothing
        Me.PictureButtonQuickDialLogo.ForeColorWhenPushed = System.Drawing.Color.Empty
        Me.PictureButtonQuickDialLogo.ForeColorWhenSelected = System.Drawing.Color.Empty
        Me.PictureButtonQuickDialLogo.Icon = Nothing
        Me.PictureButtonQuickDialLogo.IconAlign = TalroNix.PictureButton.PictureButton.IconAlignment.MiddleCentre
        Me.PictureButtonQuickDialLogo.Image = Nothing
        Me.PictureButtonQuickDialLogo.ImageAlign = TalroNix.PictureButton.PictureButton.ImageAlignment.MiddleCentre
        Me.PictureButtonQuickDialLogo.ImageDisabled = Nothing
        Me.PictureButtonQuickDialLogo.ImageMarginBottom = 0
        Me.PictureButtonQuickDialLogo.ImageMarginLeft = 0
        Me.PictureButtonQuickDialLogo.ImageMarginRight = 0
        Me.PictureButtonQuickDialLogo.ImageMarginTop = 0
        Me.PictureButtonQuickDialLogo.ImagePressed = Nothing
        Me.PictureButtonQuickDialLogo.ImagePressedOffsetX = 0
        Me.PictureButtonQuickDialLogo.ImagePressedOffsetY = 0
        Me.PictureButtonQuickDialLogo.ImageSelected = Nothing
        Me.PictureButtonQuickDialLogo.ImageSelectedPressed = Nothing
        Me.PictureButtonQuickDialLogo.ImageTransparentColor = System.Drawing.Color.Empty
        Me.PictureButtonQuickDialLogo.LinkedControl = Nothing
        Me.PictureButtonQuickDialLogo.Location = New System.Drawing.Point(10, 9)
        Me.PictureButtonQuickDialLogo.Name = "PictureButtonQuickDialLogo"
        Me.PictureButtonQuickDialLogo.Outline = False
        Me.PictureButtonQuickDialLogo.OutlineColor = System.Drawing.Color.Empty
        Me.PictureButtonQuickDialLogo.OutlineColorWhenPressed = System.Drawing.Color.Empty
        Me.PictureButtonQuickDialLogo.OutlineColorWhenSelected = System.Drawing.Color.Empty
        Me.PictureButtonQuickDialLogo.OutlineWhenPressed = False
        Me.PictureButtonQuickDialLogo.OutlineWhenSelected = False
        Me.PictureButtonQuickDialLogo.OutlineWidth = 1
        Me.PictureButtonQuickDialLogo.OutlineWidthWhenPressed = 1
        Me.PictureButtonQuickDialLogo.OutlineWidthWhenSelected = 1
        Me.PictureButtonQuickDialLogo.SelectedState = False
        Me.PictureButtonQuickDialLogo.Size = New System.Drawing.Size(35, 35)
        Me.PictureButtonQuickDialLogo.TabIndex = 0
        Me.PictureButtonQuickDialLogo.TextAlign = TalroNix.PictureButton.PictureButton.TextAlignment.MiddleCentre
        Me.PictureButtonQuickDialLogo.TextMargin = 0
        '
        'LabelHeading
        '
        Me.LabelHeading.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.LabelHeading.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.LabelHeading.Location = New System.Drawing.Point(57, 9)
        Me.LabelHeading.Name = "LabelHeading"
        Me.LabelHeading.Size = New System.Drawing.Size(170, 35)
        Me.LabelHeading.Text = "Contoso Mobile QuickDial Registration"
        '
        'LabelActivationKey
        '
        Me.LabelActivationKey.Location = New System.Drawing.Point(10, 158)
        Me.LabelActivationKey.Name = "LabelActivationKey"
        Me.LabelActivationKey.Size = New System.Drawing.Size(100, 20)
        Me.LabelActivationKey.Text = "Activation key:"
        '
        'TextBoxActivationKey
        '
        Me.TextBoxActivationKey.Location = New System.Drawing.Point(116, 158)
        Me.TextBoxActivationKey.MaxLength = 10
        Me.TextBoxActivationKey.Name = "TextBoxActivationKey"
        Me.TextBoxActivationKey.Size = New System.Drawing.Size(114, 21)
        Me.TextBoxActivationKey.TabIndex = 0
        '
        'LabelUniqueID
        '
        Me.LabelUniqueID.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.LabelUniqueID.Location = New System.Drawing.Point(10, 129)
        Me.LabelUniqueID.Name = "LabelUniqueID"
        Me.LabelUniqueID.Size = New System.Drawing.Size(100, 20)
        Me.LabelUniqueID.Text = "Owner name:"
        '
        'TextBoxUniqueID
        '
        Me.TextBoxUniqueID.Location = New System.Drawing.Point(116, 129)
        Me.TextBoxUniqueID.Name = "TextBoxUniqueID"
        Me.TextBoxUniqueID.ReadOnly = True
        Me.TextBoxUniqueID.Size = New System.Drawing.Size(114, 21)
        Me.TextBoxUniqueID.TabIndex = 1
        Me.TextBoxUniqueID.TabStop = False
        '
        'InputPanel
        '
        Me.InputPanel.Enabled = True
        '
        'LabelCDUIInfo
        '
        Me.LabelCDUIInfo.Location = New System.Drawing.Point(10, 57)
        Me.LabelCDUIInfo.Name = "LabelCDUIInfo"
        Me.LabelCDUIInfo.Size = New System.Drawing.Size(220, 69)
        Me.LabelCDUIInfo.Text = "[set at runtime]"
        '
        'formRegistration
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(240, 268)
        Me.ControlBox = False
        Me.Controls.Add(Me.LabelCDUIInfo)
        Me.Controls.Add(Me.TextBoxUniqueID)
        Me.Controls.Add(Me.LabelUniqueID)
        Me.Controls.Add(Me.TextBoxActivationKey)
        Me.Controls.Add(Me.LabelActivationKey)
        Me.Controls.Add(Me.LabelHeading)
        Me.Controls.Add(Me.PictureButtonQuickDialLogo)
        Me.Menu = Me.mainMenu
        Me.MinimizeBox = False
        Me.Name = "formRegistration"
        Me.Text = "QuickDial"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents MenuItemCancel As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItemOK As System.Windows.Forms.MenuItem
    Friend WithEvents PictureButtonQuickDialLogo As TalroNix.PictureButton.PictureButton
    Friend WithEvents LabelHeading As System.Windows.Forms.Label
    Friend WithEvents LabelActivationKey As System.Windows.Forms.Label
    Friend WithEvents TextBoxActivationKey As System.Windows.Forms.TextBox
    Friend WithEvents LabelUniqueID As System.Windows.Forms.Label
    Friend WithEvents TextBoxUniqueID As System.Windows.Forms.TextBox
    Friend WithEvents InputPanel As Microsoft.WindowsCE.Forms.InputPanel
    Friend WithEvents LabelCDUIInfo As System.Windows.Forms.Label
End Class
