<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class formQuickDial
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
    Me.PanelClientArea = New System.Windows.Forms.Panel
    Me.PanelMenu = New System.Windows.Forms.Panel
    Me.PictureButtonMenu3 = New TalroNix.PictureButton.PictureButton
    Me.PictureButtonMenu2 = New TalroNix.PictureButton.PictureButton
    Me.PictureButtonMenu1 = New TalroNix.PictureButton.PictureButton
    Me.PictureButtonBorder = New TalroNix.PictureButton.PictureButton
    Me.PanelMenu.SuspendLayout()
    Me.SuspendLayout()
    '
    'PanelClientArea
    '
    Me.PanelClientArea.Dock = System.Windows.Forms.DockStyle.Top
    Me.PanelClientArea.Location = New System.Drawing.Point(0, 0)
    Me.PanelClientArea.Name = "PanelClientArea"
    Me.PanelClientArea.Size = New System.Drawing.Size(240, 234)
    '
    'PanelMenu
    '
    Me.PanelMenu.Controls.Add(Me.PictureButtonMenu3)
    Me.PanelMenu.Controls.Add(Me.PictureButtonMenu2)
    Me.PanelMenu.Controls.Add(Me.PictureButtonMenu1)
    Me.PanelMenu.Controls.Add(Me.PictureButtonBorder)
    Me.PanelMenu.Dock = System.Windows.Forms.DockStyle.Bottom
    Me.PanelMenu.Location = New System.Drawing.Point(0, 234)
    Me.PanelMenu.Name = "PanelMenu"
    Me.PanelMenu.Size = New System.Drawing.Size(240, 60)
    '
    'PictureButtonMenu3
    '
    Me.PictureButtonMenu3.BackColorWhenPushed = System.Drawing.Color.Empty
    Me.PictureButtonMenu3.BackColorWhenSelected = System.Drawing.Color.Empty
    Me.PictureButtonMenu3.BackgroundImage = Nothing
    Me.PictureButtonMenu3.BackgroundImageWhenPressed = Nothing
    Me.PictureButtonMenu3.DesignMode = False
    Me.PictureButtonMenu3.FontWhenSelected = Nothing
    Me.PictureButtonMenu3.ForeColorWhenPushed = System.Drawing.Color.Empty
    Me.PictureButtonMenu3.ForeColorWhenSelected = System.Drawing.Color.Empty
    Me.PictureButtonMenu3.Icon = Nothing
    Me.PictureButtonMenu3.IconAlign = TalroNix.PictureButton.PictureButton.IconAlignment.MiddleCentre
    Me.PictureButtonMenu3.Image = Nothing
    Me.PictureButtonMenu3.ImageAlign = TalroNix.PictureButton.PictureButton.ImageAlignment.MiddleCentre
    Me.PictureButtonMenu3.ImageDisabled = Nothing
    Me.PictureButtonMenu3.ImageMarginBottom = 0
    Me.PictureButtonMenu3.ImageMarginLeft = 0
    Me.PictureButtonMenu3.ImageMarginRight = 0
    Me.PictureButtonMenu3.ImageMarginTop = 0
    Me.PictureButtonMenu3.ImagePressed = Nothing
    Me.PictureButtonMenu3.ImagePressedOffsetX = 2
    Me.PictureButtonMenu3.ImagePressedOffsetY = 2
    Me.PictureButtonMenu3.ImageSelected = Nothing
    Me.PictureButtonMenu3.ImageSelectedPressed = Nothing
    Me.PictureButtonMenu3.ImageTransparentColor = System.Drawing.Color.Empty
    Me.PictureButtonMenu3.LinkedControl = Nothing
    Me.PictureButtonMenu3.Location = New System.Drawing.Point(163, 3)
    Me.PictureButtonMenu3.Name = "PictureButtonMenu3"
    Me.PictureButtonMenu3.Outline = False
    Me.PictureButtonMenu3.OutlineColor = System.Drawing.Color.Empty
    Me.PictureButtonMenu3.OutlineColorWhenPressed = System.Drawing.Color.Empty
    Me.PictureButtonMenu3.OutlineColorWhenSelected = System.Drawing.Color.Empty
    Me.PictureButtonMenu3.OutlineWhenPressed = False
    Me.PictureButtonMenu3.OutlineWhenSelected = False
    Me.PictureButtonMenu3.OutlineWidth = 0
    Me.PictureButtonMenu3.OutlineWidthWhenPressed = 1
    Me.PictureButtonMenu3.OutlineWidthWhenSelected = 0
    Me.PictureButtonMenu3.SelectedState = False
    Me.PictureButtonMenu3.Size = New System.Drawing.Size(73, 55)
    Me.PictureButtonMenu3.TabIndex = 2
    Me.PictureButtonMenu3.TextAlign = TalroNix.PictureButton.PictureButton.TextAlignment.MiddleCentre
    Me.PictureButtonMenu3.TextMargin = 0
    '
    'PictureButtonMenu2
    '
    Me.PictureButtonMenu2.BackColorWhenPushed = System.Drawing.Color.Empty
    Me.PictureButtonMenu2.BackColorWhenSelected = System.Drawing.Color.Empty
    Me.PictureButtonMenu2.BackgroundImage = Nothing
    Me.PictureButtonMenu2.BackgroundImageWhenPressed = Nothing
    Me.PictureButtonMenu2.DesignMode = False
    Me.PictureButtonMenu2.FontWhenSelected = Nothing
    Me.PictureButtonMenu2.ForeColorWhenPushed = System.Drawing.Color.Empty
    Me.PictureButtonMenu2.ForeColorWhenSelected = System.Drawing.Color.Empty
    Me.PictureButtonMenu2.Icon = Nothing
    Me.PictureButtonMenu2.IconAlign = TalroNix.PictureButton.PictureButton.IconAlignment.MiddleCentre
    Me.PictureButtonMenu2.Image = Nothing
    Me.PictureButtonMenu2.ImageAlign = TalroNix.PictureButton.PictureButton.ImageAlignment.MiddleCentre
    Me.PictureButtonMenu2.ImageDisabled = Nothing
    Me.PictureButtonMenu2.ImageMarginBottom = 0
    Me.PictureButtonMenu2.ImageMarginLeft = 0
    Me.PictureButtonMenu2.ImageMarginRight = 0
    Me.PictureButtonMenu2.ImageMarginTop = 0
    Me.PictureButtonMenu2.ImagePressed = Nothing
    Me.PictureButtonMenu2.ImagePressedOffsetX = 2
    Me.PictureButtonMenu2.ImagePressedOffsetY = 2
    Me.PictureButtonMenu2.ImageSelected = Nothing
    Me.PictureButtonMenu2.ImageSelectedPressed = Nothing
    Me.PictureButtonMenu2.ImageTransparentColor = System.Drawing.Color.Empty
    Me.PictureButtonMenu2.LinkedControl = Nothing
    Me.PictureButtonMenu2.Location = New System.Drawing.Point(83, 3)
    Me.PictureButtonMenu2.Name = "PictureButtonMenu2"
    Me.PictureButtonMenu2.Outline = False
    Me.PictureButtonMenu2.OutlineColor = System.Drawing.Color.Empty
    Me.PictureButtonMenu2.OutlineColorWhenPressed = System.Drawing.Color.Empty
    Me.PictureButtonMenu2.OutlineColorWhenSelected = System.Drawing.Color.Empty
    Me.PictureButtonMenu2.OutlineWhenPressed = False
    Me.PictureButtonMenu2.OutlineWhenSelected = False
    Me.PictureButtonMenu2.OutlineWidth = 0
    Me.PictureButtonMenu2.OutlineWidthWhenPressed = 1
    Me.PictureButtonMenu2.OutlineWidthWhenSelected = 0
    Me.PictureButtonMenu2.SelectedState = False
    Me.PictureButtonMenu2.Size = New System.Drawing.Size(73, 55)
    Me.PictureButtonMenu2.TabIndex = 1
    Me.PictureButtonMenu2.TextAlign = TalroNix.PictureButton.PictureButton.TextAlignment.MiddleCentre
    Me.PictureButtonMenu2.TextMargin = 0
    '
    'PictureButtonMenu1
    '
    Me.PictureButtonMenu1.BackColorWhenPushed = System.Drawing.Color.Empty
    Me.PictureButtonMenu1.BackColorWhenSelected = System.Drawing.Color.Empty
    Me.PictureButtonMenu1.BackgroundImage = Nothing
    Me.PictureButtonMenu1.BackgroundImageWhenPressed = Nothing
    Me.PictureButtonMenu1.DesignMode = False
    Me.PictureButtonMenu1.FontWhenSelected = Nothing
    Me.PictureButtonMenu1.ForeColorWhenPushed = System.Drawing.Color.Empty
    Me.PictureButtonMenu1.ForeColorWhenSelected = System.Drawing.Color.Empty
    Me.PictureButtonMenu1.Icon = Nothing
    Me.PictureButtonMenu1.IconAlign = TalroNix.PictureButton.PictureButton.IconAlignment.MiddleCentre
    Me.PictureButtonMenu1.Image = Nothing
    Me.PictureButtonMenu1.ImageAlign = TalroNix.PictureButton.PictureButton.ImageAlignment.MiddleCentre
    Me.PictureButtonMenu1.ImageDisabled = Nothing
    Me.PictureButtonMenu1.ImageMarginBottom = 0
    Me.PictureButtonMenu1.ImageMarginLeft = 0
    Me.PictureButtonMenu1.ImageMarginRight = 0
    Me.PictureButtonMenu1.ImageMarginTop = 0
    Me.PictureButtonMenu1.ImagePressed = Nothing
    Me.PictureButtonMenu1.ImagePressedOffsetX = 0
    Me.PictureButtonMenu1.ImagePressedOffsetY = 0
    Me.PictureButtonMenu1.ImageSelected = Nothing
    Me.PictureButtonMenu1.ImageSelectedPressed = Nothing
    Me.PictureButtonMenu1.ImageTransparentColor = System.Drawing.Color.Empty
    Me.PictureButtonMenu1.LinkedControl = Nothing
    Me.PictureButtonMenu1.Location = New System.Drawing.Point(4, 3)
    Me.PictureButtonMenu1.Name = "PictureButtonMenu1"
    Me.PictureButtonMenu1.Outline = False
    Me.PictureButtonMenu1.OutlineColor = System.Drawing.Color.Empty
    Me.PictureButtonMenu1.OutlineColorWhenPressed = System.Drawing.Color.Empty
    Me.PictureButtonMenu1.OutlineColorWhenSelected = System.Drawing.Color.Empty
    Me.PictureButtonMenu1.OutlineWhenPressed = False
    Me.PictureButtonMenu1.OutlineWhenSelected = False
    Me.PictureButtonMenu1.OutlineWidth = 0
    Me.PictureButtonMenu1.OutlineWidthWhenPressed = 1
    Me.PictureButtonMenu1.OutlineWidthWhenSelected = 0
    Me.PictureButtonMenu1.SelectedState = False
    Me.PictureButtonMenu1.Size = New System.Drawing.Size(73, 55)
    Me.PictureButtonMenu1.TabIndex = 0
    Me.PictureButtonMenu1.TextAlign = TalroNix.PictureButton.PictureButton.TextAlignment.MiddleCentre
    Me.PictureButtonMenu1.TextMargin = 0
    '
    'PictureButtonBorder
    '
    Me.PictureButtonBorder.BackColorWhenPushed = System.Drawing.Color.Empty
    Me.PictureButtonBorder.BackColorWhenSelected = System.Drawing.Color.Empty
    Me.PictureButtonBorder.BackgroundImage = Nothing
    Me.PictureButtonBorder.BackgroundImageWhenPressed = Nothing
    Me.PictureButtonBorder.DesignMode = False
    Me.PictureButtonBorder.Dock = System.Windows.Forms.DockStyle.Fill
    Me.PictureButtonBorder.FontWhenSelected = Nothing
    Me.PictureButtonBorder.ForeColorWhenPushed = System.Drawing.Color.Empty
    Me.PictureButtonBorder.ForeColorWhenSelected = System.Drawing.Color.Empty
    Me.PictureButtonBorder.Icon = Nothing
    Me.PictureButtonBorder.IconAlign = TalroNix.PictureButton.PictureButton.IconAlignment.MiddleCentre
    Me.PictureButtonBorder.Image = Nothing
    Me.PictureButtonBorder.ImageAlign = TalroNix.PictureButton.PictureButton.ImageAlignment.MiddleCentre
    Me.PictureButtonBorder.ImageDisabled = Nothing
    Me.PictureButtonBorder.ImageMarginBottom = 0
    Me.PictureButtonBorder.ImageMarginLeft = 0
    Me.PictureButtonBorder.ImageMarginRight = 0
    Me.PictureButtonBorder.ImageMarginTop = 0
    Me.PictureButtonBorder.ImagePressed = Nothing
    Me.PictureButtonBorder.ImagePressedOffsetX = 0
    Me.PictureButtonBorder.ImagePressedOffsetY = 0
    Me.PictureButtonBorder.ImageSelected = Nothing
    Me.PictureButtonBorder.ImageSelectedPressed = Nothing
    Me.PictureButtonBorder.ImageTransparentColor = System.Drawing.Color.Empty
    Me.PictureButtonBorder.LinkedControl = Nothing
    Me.PictureButtonBorder.Location = New System.Drawing.Point(0, 0)
    Me.PictureButtonBorder.Name = "PictureButtonBorder"
    Me.PictureButtonBorder.Outline = True
    Me.PictureButtonBorder.OutlineColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
    Me.PictureButtonBorder.OutlineColorWhenPressed = System.Drawing.Color.Empty
    Me.PictureButtonBorder.OutlineColorWhenSelected = System.Drawing.Color.Empty
    Me.PictureButtonBorder.OutlineWhenPressed = False
    Me.PictureButtonBorder.OutlineWhenSelected = False
    Me.PictureButtonBorder.OutlineWidth = 0
    Me.PictureButtonBorder.OutlineWidthWhenPressed = 1
    Me.PictureButtonBorder.OutlineWidthWhenSelected = 0
    Me.PictureButtonBorder.SelectedState = False
    Me.PictureButtonBorder.Size = New System.Drawing.Size(240, 60)
    Me.PictureButtonBorder.TabIndex = 0
    Me.PictureButtonBorder.TextAlign = TalroNix.PictureButton.PictureButton.TextAlignment.MiddleCentre
    Me.PictureButtonBorder.TextMargin = 0
    '
    'formQuickDial
    '
    Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
    Me.AutoScroll = True
    Me.ClientSize = New System.Drawing.Size(240, 294)
    Me.Controls.Add(Me.PanelMenu)
    Me.Controls.Add(Me.PanelClientArea)
    Me.Name = "formQuickDial"
    Me.Text = "QuickDial"
    Me.PanelMenu.ResumeLayout(False)
    Me.ResumeLayout(False)

  End Sub

  Friend WithEvents PanelClientArea As System.Windows.Forms.Panel
  Friend WithEvents PanelMenu As System.Windows.Forms.Panel
  Friend WithEvents PictureButtonMenu3 As TalroNix.PictureButton.PictureButton
  Friend WithEvents PictureButtonMenu2 As TalroNix.PictureButton.PictureButton
  Friend WithEvents PictureButtonMenu1 As TalroNix.PictureButton.PictureButton
  Friend WithEvents PictureButtonBorder As TalroNix.PictureButton.PictureButton
End Class
