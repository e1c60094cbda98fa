<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class formShortcutProperties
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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.TextBoxShortcutName = New System.Windows.Forms.TextBox
        Me.InputPanelKeyboard = New Microsoft.WindowsCE.Forms.InputPanel
        Me.MainMenu1 = New System.Windows.Forms.MainMenu
        Me.MenuItemCancel = New System.Windows.Forms.MenuItem
        Me.MenuItemOK = New System.Windows.Forms.MenuItem
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.PictureButtonIcon = New TalroNix.PictureButton.PictureButton
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.TextBoxCommandLine = New System.Windows.Forms.TextBox
        Me.TextBoxIconResource = New System.Windows.Forms.TextBox
        Me.SuspendLayout()
        '
        'TextBoxShortcutName
        '
        Me.TextBoxShortcutName.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.TextBoxShortcutName.Location = New System.Drawing.Point(116, 51)
        Me.TextBoxShortcutName.Name = "TextBoxShortcutName"
        Me.TextBoxShortcutName.Size = New System.Drawing.Size(79, 19)
        Me.TextBoxShortcutName.TabIndex = 3
        '
        'InputPanelKeyboard
        '
        Me.InputPanelKeyboard.Enabled = True
        '
        'MainMenu1
        '
        Me.MainMenu1.MenuItems.Add(Me.MenuItemCancel)
        Me.MainMenu1.MenuItems.Add(Me.MenuItemOK)
        '
        'MenuItemCancel
        '
        Me.MenuItemCancel.Text = "Cancel"
        '
        'MenuItemOK
        '
        Me.MenuItemOK.Text = "OK"
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Label1.Location = New System.Drawing.Point(51, 10)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(176, 35)
        Me.Label1.Text = "Enter your preferred shortcut name below."
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label2.Location = New System.Drawing.Point(10, 51)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(100, 20)
        Me.Label2.Text = "Shortcut name:"
        '
        'PictureButtonIcon
        '
        Me.PictureButtonIcon.BackColorWhenPushed = System.Drawing.Color.Empty
        Me.PictureButtonIcon.BackColorWhenSelected = System.Drawing.Color.Empty
        Me.PictureButtonIcon.BackgroundImage = Nothing
        Me.PictureButtonIcon.BackgroundImageWhenPressed = Nothing
        Me.PictureButtonIcon.DesignMode = False
        Me.PictureButtonIcon.FontWhenSelected = Nothing
        Me.PictureButtonIcon.ForeColorWhenPushed = System.Drawing.Color.Empty
        Me.PictureButtonIcon.ForeColorWhenSelected = System.Drawing.Color.Empty
        Me.PictureButtonIcon.Icon = Nothing
        Me.PictureButtonIcon.IconAlign = TalroNix.PictureButton.PictureButton.IconAlignment.MiddleCentre
        Me.PictureButtonIcon.Image = Nothing
        Me.PictureButtonIcon.ImageAlign = TalroNix.PictureButton.PictureButton.ImageAlignment.MiddleCentre
        Me.PictureButtonIcon.ImageDisabled = Nothing
        Me.PictureButtonIcon.ImageMarginBottom = 0
        Me.PictureButtonIcon.ImageMarginLeft = 0
        Me.PictureButtonIcon.ImageMarginRight = 0
        Me.PictureButtonIcon.ImageMarginTop = 0
        Me.PictureButtonIcon.ImagePressed = Nothing
        Me.PictureButtonIcon.ImagePressedOffsetX = 2
        Me.PictureButtonIcon.ImagePressedOffsetY = 2
        Me.PictureButtonIcon.ImageSelected = Nothing
        Me.PictureButtonIcon.ImageSelectedPressed = Nothing
        Me.PictureButtonIcon.ImageTransparentColor = System.Drawing.Color.Black
        Me.PictureButtonIcon.LinkedControl = Nothing
        Me.PictureButtonIcon.Location = New System.Drawing.Point(10, 10)
        Me.PictureButtonIcon.Name = "PictureButtonIcon"
        Me.PictureButtonIcon.Outline = False
        Me.PictureButtonIcon.OutlineColor = System.Drawing.Color.Empty
        Me.PictureButtonIcon.OutlineColorWhenPressed = System.Drawing.Color.Empty
        Me.PictureButtonIcon.OutlineColorWhenSelected = System.Drawing.Color.Empty
        Me.PictureButtonIcon.OutlineWhenPressed = False
        Me.PictureButtonIcon.OutlineWhenSelected = False
        Me.PictureButtonIcon.OutlineWidth = 1
        Me.PictureButtonIcon.OutlineWidthWhenPressed = 1
        Me.PictureButtonIcon.OutlineWidthWhenSelected = 1
        Me.PictureButtonIcon.SelectedState = False
        Me.PictureButtonIcon.Size = New System.Drawing.Size(35, 35)
        Me.PictureButtonIcon.TabIndex = 10
        Me.PictureButtonIcon.TextAlign = TalroNix.PictureButton.PictureButton.TextAlignment.MiddleCentre
        Me.PictureButtonIcon.TextMargin = 0
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(10, 76)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(100, 20)
        Me.Label3.Text = "Command line:"
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(10, 131)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(100, 20)
        Me.Label4.Text = "Icon resource:"
        '
        'TextBoxCommandLine
        '
        Me.TextBoxCommandLine.Location = New System.Drawing.Point(10, 94)
        Me.TextBoxCommandLine.Multiline = True
        Me.TextBoxCommandLine.Name = "TextBoxCommandLine"
        Me.TextBoxCommandLine.ReadOnly = True
        Me.TextBoxCommandLine.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBoxCommandLine.Size = New System.Drawing.Size(217, 34)
        Me.TextBoxCommandLine.TabIndex = 15
        '
        'TextBoxIconResource
        '
        Me.TextBoxIconResource.Location = New System.Drawing.Point(10, 150)
        Me.TextBoxIconResource.Multiline = True
        Me.TextBoxIconResource.Name = "TextBoxIconResource"
        Me.TextBoxIconResource.ReadOnly = True
        Me.TextBoxIconResource.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBoxIconResource.Size = New System.Drawing.Size(217, 34)
        Me.TextBoxIconResource.TabIndex = 16
        '
        'formShortcutProperties
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(240, 268)
        Me.ControlBox = False
        Me.Controls.Add(Me.TextBoxIconResource)
        Me.Controls.Add(Me.TextBoxCommandLine)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.PictureButtonIcon)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.TextBoxShortcutName)
        Me.Menu = Me.MainMenu1
        Me.MinimizeBox = False
        Me.Name = "formShortcutProperties"
        Me.Text = "Quick Dial"
        Me.TopMost = True
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TextBoxShortcutName As System.Windows.Forms.TextBox
    Friend WithEvents MainMenu1 As System.Windows.Forms.MainMenu
    Friend WithEvents MenuItemCancel As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItemOK As System.Windows.Forms.MenuItem
    Private WithEvents InputPanelKeyboard As Microsoft.WindowsCE.Forms.InputPanel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents PictureButtonIcon As TalroNix.PictureButton.PictureButton
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TextBoxCommandLine As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxIconResource As System.Windows.Forms.TextBox
End Class
