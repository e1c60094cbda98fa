<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UserControlSelectContact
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
        Me.ListBoxContacts = New System.Windows.Forms.ListBox
        Me.PictureButtonUp = New TalroNix.PictureButton.PictureButton
        Me.PictureButtonDown = New TalroNix.PictureButton.PictureButton
        Me.SuspendLayout()
        '
        'ListBoxContacts
        '
        Me.ListBoxContacts.Font = New System.Drawing.Font("Tahoma", 18.0!, System.Drawing.FontStyle.Regular)
        Me.ListBoxContacts.Location = New System.Drawing.Point(4, 3)
        Me.ListBoxContacts.Name = "ListBoxContacts"
        Me.ListBoxContacts.Size = New System.Drawing.Size(232, 176)
        Me.ListBoxContacts.TabIndex = 0
        '
        'PictureButtonUp
        '
        Me.PictureButtonUp.BackColorWhenPushed = System.Drawing.Color.Empty
        Me.PictureButtonUp.BackColorWhenSelected = System.Drawing.Color.Empty
        Me.PictureButtonUp.BackgroundImage = Nothing
        Me.PictureButtonUp.BackgroundImageWhenPressed = Nothing
        Me.PictureButtonUp.DesignMode = False
        Me.PictureButtonUp.FontWhenSelected = Nothing
        Me.PictureButtonUp.ForeColorWhenPushed = System.Drawing.Color.Empty
        Me.PictureButtonUp.ForeColorWhenSelected = System.Drawing.Color.Empty
        Me.PictureButtonUp.Icon = Nothing
        Me.PictureButtonUp.IconAlign = TalroNix.PictureButton.PictureButton.IconAlignment.MiddleCentre
        Me.PictureButtonUp.Image = Nothing
        Me.PictureButtonUp.ImageAlign = TalroNix.PictureButton.PictureButton.ImageAlignment.MiddleCentre
        Me.PictureButtonUp.ImageDisabled = Nothing
        Me.PictureButtonUp.ImageMarginBottom = 0
        Me.PictureButtonUp.ImageMarginLeft = 0
        Me.PictureButtonUp.ImageMarginRight = 0
        Me.PictureButtonUp.ImageMarginTop = 0
        Me.PictureButtonUp.ImagePressed = Nothing
        Me.PictureButtonUp.ImagePressedOffsetX = 0
        Me.PictureButtonUp.ImagePressedOffsetY = 0
        Me.PictureButtonUp.ImageSelected = Nothing
        Me.PictureButtonUp.ImageSelectedPressed = Nothing
        Me.PictureButtonUp.ImageTransparentColor = System.Drawing.Color.Empty
        Me.PictureButtonUp.LinkedControl = Nothing
        Me.PictureButtonUp.Location = New System.Drawing.Point(4, 182)
        Me.PictureButtonUp.Name = "PictureButtonUp"
        Me.PictureButtonUp.Outline = False
        Me.PictureButtonUp.OutlineColor = System.Drawing.Color.Empty
        Me.PictureButtonUp.OutlineColorWhenSelected = System.Drawing.Color.Empty
        Me.PictureButtonUp.OutlineWhenSelected = False
        Me.PictureButtonUp.OutlineWidth = 1
        Me.PictureButtonUp.OutlineWidthWhenSelected = 1
        Me.PictureButtonUp.SelectedState = False
        Me.PictureButtonUp.Size = New System.Drawing.Size(113, 50)
        Me.PictureButtonUp.TabIndex = 4
        Me.PictureButtonUp.TextAlign = TalroNix.PictureButton.PictureButton.TextAlignment.MiddleCentre
        Me.PictureButtonUp.TextMargin = 0
        '
        'PictureButtonDown
        '
        Me.PictureButtonDown.BackColorWhenPushed = System.Drawing.Color.Empty
        Me.PictureButtonDown.BackColorWhenSelected = System.Drawing.Color.Empty
        Me.PictureButtonDown.BackgroundImage = Nothing
        Me.PictureButtonDown.BackgroundImageWhenPressed = Nothing
        Me.PictureButtonDown.DesignMode = False
        Me.PictureButtonDown.FontWhenSelected = Nothing
        Me.PictureButtonDown.ForeColorWhenPushed = System.Drawing.Color.Empty
        Me.PictureButtonDown.ForeColorWhenSelected = System.Drawing.Color.Empty
        Me.PictureButtonDown.Icon = Nothing
        Me.PictureButtonDown.IconAlign = TalroNix.PictureButton.PictureButton.IconAlignment.MiddleCentre
        Me.PictureButtonDown.Image = Nothing
        Me.PictureButtonDown.ImageAlign = TalroNix.PictureButton.PictureButton.ImageAlignment.MiddleCentre
        Me.PictureButtonDown.ImageDisabled = Nothing
        Me.PictureButtonDown.ImageMarginBottom = 0
        Me.PictureButtonDown.ImageMarginLeft = 0
        Me.PictureButtonDown.ImageMarginRight = 0
        Me.PictureButtonDown.ImageMarginTop = 0
        Me.PictureButtonDown.ImagePressed = Nothing
        Me.PictureButtonDown.ImagePressedOffsetX = 0
        Me.PictureButtonDown.ImagePressedOffsetY = 0
        Me.PictureButtonDown.ImageSelected = Nothing
        Me.PictureButtonDown.ImageSelectedPressed = Nothing
        Me.PictureButtonDown.ImageTransparentColor = System.Drawing.Color.Empty
        Me.PictureButtonDown.LinkedControl = Nothing
        Me.PictureButtonDown.Location = New System.Drawing.Point(123, 182)
        Me.PictureButtonDown.Name = "PictureButtonDown"
        Me.PictureButtonDown.Outline = False
        Me.PictureButtonDown.OutlineColor = System.Drawing.Color.Empty
        Me.PictureButtonDown.OutlineColorWhenSelected = System.Drawing.Color.Empty
        Me.PictureButtonDown.OutlineWhenSelected = False
        Me.PictureButtonDown.OutlineWidth = 1
        Me.PictureButtonDown.OutlineWidthWhenSelected = 1
        Me.PictureButtonDown.SelectedState = False
        Me.PictureButtonDown.Size = New System.Drawing.Size(113, 50)
        Me.PictureButtonDown.TabIndex = 5
        Me.PictureButtonDown.TextAlign = TalroNix.PictureButton.PictureButton.TextAlignment.MiddleCentre
        Me.PictureButtonDown.TextMargin = 0
        '
        'UserControlSelectContact
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me.PictureButtonDown)
        Me.Controls.Add(Me.PictureButtonUp)
        Me.Controls.Add(Me.ListBoxContacts)
        Me.Name = "UserControlSelectContact"
        Me.Size = New System.Drawing.Size(240, 234)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ListBoxContacts As System.Windows.Forms.ListBox
    Friend WithEvents PictureButtonUp As TalroNix.PictureButton.PictureButton
    Friend WithEvents PictureButtonDown As TalroNix.PictureButton.PictureButton

End Class
