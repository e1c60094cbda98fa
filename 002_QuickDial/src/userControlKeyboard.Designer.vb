<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class userControlKeyboard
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
        Me.ButtonClear = New System.Windows.Forms.Button
        Me.ButtonWildcard = New System.Windows.Forms.Button
        Me.ButtonDelete = New System.Windows.Forms.Button
        Me.ButtonZ = New System.Windows.Forms.Button
        Me.ButtonY = New System.Windows.Forms.Button
        Me.ButtonX = New System.Windows.Forms.Button
        Me.ButtonW = New System.Windows.Forms.Button
        Me.ButtonV = New System.Windows.Forms.Button
        Me.ButtonU = New System.Windows.Forms.Button
        Me.ButtonT = New System.Windows.Forms.Button
        Me.ButtonS = New System.Windows.Forms.Button
        Me.ButtonR = New System.Windows.Forms.Button
        Me.ButtonQ = New System.Windows.Forms.Button
        Me.ButtonP = New System.Windows.Forms.Button
        Me.ButtonO = New System.Windows.Forms.Button
        Me.ButtonN = New System.Windows.Forms.Button
        Me.ButtonM = New System.Windows.Forms.Button
        Me.ButtonL = New System.Windows.Forms.Button
        Me.ButtonK = New System.Windows.Forms.Button
        Me.ButtonJ = New System.Windows.Forms.Button
        Me.ButtonI = New System.Windows.Forms.Button
        Me.ButtonH = New System.Windows.Forms.Button
        Me.ButtonG = New System.Windows.Forms.Button
        Me.ButtonF = New System.Windows.Forms.Button
        Me.ButtonE = New System.Windows.Forms.Button
        Me.ButtonD = New System.Windows.Forms.Button
        Me.ButtonC = New System.Windows.Forms.Button
        Me.ButtonB = New System.Windows.Forms.Button
        Me.ButtonA = New System.Windows.Forms.Button
        Me.PictureButtonSearchType = New TalroNix.PictureButton.PictureButton
        Me.TextBoxSearchString = New System.Windows.Forms.TextBox
        Me.SuspendLayout()
        '
        'ButtonClear
        '
        Me.ButtonClear.Font = New System.Drawing.Font("Tahoma", 24.0!, System.Drawing.FontStyle.Bold)
        Me.ButtonClear.Location = New System.Drawing.Point(2, 193)
        Me.ButtonClear.Name = "ButtonClear"
        Me.ButtonClear.Size = New System.Drawing.Size(118, 40)
        Me.ButtonClear.TabIndex = 27
        Me.ButtonClear.Text = "Clear"
        '
        'ButtonWildcard
        '
        Me.ButtonWildcard.Font = New System.Drawing.Font("Tahoma", 24.0!, System.Drawing.FontStyle.Bold)
        Me.ButtonWildcard.Location = New System.Drawing.Point(119, 193)
        Me.ButtonWildcard.Name = "ButtonWildcard"
        Me.ButtonWildcard.Size = New System.Drawing.Size(40, 40)
        Me.ButtonWildcard.TabIndex = 28
        Me.ButtonWildcard.Text = "?"
        '
        'ButtonDelete
        '
        Me.ButtonDelete.BackColor = System.Drawing.Color.White
        Me.ButtonDelete.Font = New System.Drawing.Font("Tahoma", 22.0!, System.Drawing.FontStyle.Bold)
        Me.ButtonDelete.Location = New System.Drawing.Point(176, 3)
        Me.ButtonDelete.Name = "ButtonDelete"
        Me.ButtonDelete.Size = New System.Drawing.Size(61, 35)
        Me.ButtonDelete.TabIndex = 2
        Me.ButtonDelete.Text = "<"
        '
        'ButtonZ
        '
        Me.ButtonZ.Font = New System.Drawing.Font("Tahoma", 24.0!, System.Drawing.FontStyle.Bold)
        Me.ButtonZ.Location = New System.Drawing.Point(197, 193)
        Me.ButtonZ.Name = "ButtonZ"
        Me.ButtonZ.Size = New System.Drawing.Size(40, 40)
        Me.ButtonZ.TabIndex = 30
        Me.ButtonZ.Text = "Z"
        '
        'ButtonY
        '
        Me.ButtonY.Font = New System.Drawing.Font("Tahoma", 24.0!, System.Drawing.FontStyle.Bold)
        Me.ButtonY.Location = New System.Drawing.Point(158, 193)
        Me.ButtonY.Name = "ButtonY"
        Me.ButtonY.Size = New System.Drawing.Size(40, 40)
        Me.ButtonY.TabIndex = 29
        Me.ButtonY.Text = "Y"
        '
        'ButtonX
        '
        Me.ButtonX.Font = New System.Drawing.Font("Tahoma", 24.0!, System.Drawing.FontStyle.Bold)
        Me.ButtonX.Location = New System.Drawing.Point(197, 154)
        Me.ButtonX.Name = "ButtonX"
        Me.ButtonX.Size = New System.Drawing.Size(40, 40)
        Me.ButtonX.TabIndex = 26
        Me.ButtonX.Text = "X"
        '
        'ButtonW
        '
        Me.ButtonW.Font = New System.Drawing.Font("Tahoma", 24.0!, System.Drawing.FontStyle.Bold)
        Me.ButtonW.Location = New System.Drawing.Point(158, 154)
        Me.ButtonW.Name = "ButtonW"
        Me.ButtonW.Size = New System.Drawing.Size(40, 40)
        Me.ButtonW.TabIndex = 25
        Me.ButtonW.Text = "W"
        '
        'ButtonV
        '
        Me.ButtonV.Font = New System.Drawing.Font("Tahoma", 24.0!, System.Drawing.FontStyle.Bold)
        Me.ButtonV.Location = New System.Drawing.Point(119, 154)
        Me.ButtonV.Name = "ButtonV"
        Me.ButtonV.Size = New System.Drawing.Size(40, 40)
        Me.ButtonV.TabIndex = 24
        Me.ButtonV.Text = "V"
        '
        'ButtonU
        '
        Me.ButtonU.Font = New System.Drawing.Font("Tahoma", 24.0!, System.Drawing.FontStyle.Bold)
        Me.ButtonU.Location = New System.Drawing.Point(80, 154)
        Me.ButtonU.Name = "ButtonU"
        Me.ButtonU.Size = New System.Drawing.Size(40, 40)
        Me.ButtonU.TabIndex = 23
        Me.ButtonU.Text = "U"
        '
        'ButtonT
        '
        Me.ButtonT.Font = New System.Drawing.Font("Tahoma", 24.0!, System.Drawing.FontStyle.Bold)
        Me.ButtonT.Location = New System.Drawing.Point(41, 154)
        Me.ButtonT.Name = "ButtonT"
        Me.ButtonT.Size = New System.Drawing.Size(40, 40)
        Me.ButtonT.TabIndex = 22
        Me.ButtonT.Text = "T"
        '
        'ButtonS
        '
        Me.ButtonS.Font = New System.Drawing.Font("Tahoma", 24.0!, System.Drawing.FontStyle.Bold)
        Me.ButtonS.Location = New System.Drawing.Point(2, 154)
        Me.ButtonS.Name = "ButtonS"
        Me.ButtonS.Size = New System.Drawing.Size(40, 40)
        Me.ButtonS.TabIndex = 21
        Me.ButtonS.Text = "S"
        '
        'ButtonR
        '
        Me.ButtonR.Font = New System.Drawing.Font("Tahoma", 24.0!, System.Drawing.FontStyle.Bold)
        Me.ButtonR.Location = New System.Drawing.Point(197, 115)
        Me.ButtonR.Name = "ButtonR"
        Me.ButtonR.Size = New System.Drawing.Size(40, 40)
        Me.ButtonR.TabIndex = 20
        Me.ButtonR.Text = "R"
        '
        'ButtonQ
        '
        Me.ButtonQ.Font = New System.Drawing.Font("Tahoma", 24.0!, System.Drawing.FontStyle.Bold)
        Me.ButtonQ.Location = New System.Drawing.Point(158, 115)
        Me.ButtonQ.Name = "ButtonQ"
        Me.ButtonQ.Size = New System.Drawing.Size(40, 40)
        Me.ButtonQ.TabIndex = 19
        Me.ButtonQ.Text = "Q"
        '
        'ButtonP
        '
        Me.ButtonP.Font = New System.Drawing.Font("Tahoma", 24.0!, System.Drawing.FontStyle.Bold)
        Me.ButtonP.Location = New System.Drawing.Point(119, 115)
        Me.ButtonP.Name = "ButtonP"
        Me.ButtonP.Size = New System.Drawing.Size(40, 40)
        Me.ButtonP.TabIndex = 18
        Me.ButtonP.Text = "P"
        '
        'ButtonO
        '
        Me.ButtonO.Font = New System.Drawing.Font("Tahoma", 24.0!, System.Drawing.FontStyle.Bold)
        Me.ButtonO.Location = New System.Drawing.Point(80, 115)
        Me.ButtonO.Name = "ButtonO"
        Me.ButtonO.Size = New System.Drawing.Size(40, 40)
        Me.ButtonO.TabIndex = 17
        Me.ButtonO.Text = "O"
        '
        'ButtonN
        '
        Me.ButtonN.Font = New System.Drawing.Font("Tahoma", 24.0!, System.Drawing.FontStyle.Bold)
        Me.ButtonN.Location = New System.Drawing.Point(41, 115)
        Me.ButtonN.Name = "ButtonN"
        Me.ButtonN.Size = New System.Drawing.Size(40, 40)
        Me.ButtonN.TabIndex = 16
        Me.ButtonN.Text = "N"
        '
        'ButtonM
        '
        Me.ButtonM.Font = New System.Drawing.Font("Tahoma", 24.0!, System.Drawing.FontStyle.Bold)
        Me.ButtonM.Location = New System.Drawing.Point(2, 115)
        Me.ButtonM.Name = "ButtonM"
        Me.ButtonM.Size = New System.Drawing.Size(40, 40)
        Me.ButtonM.TabIndex = 15
        Me.ButtonM.Text = "M"
        '
        'ButtonL
        '
        Me.ButtonL.Font = New System.Drawing.Font("Tahoma", 24.0!, System.Drawing.FontStyle.Bold)
        Me.ButtonL.Location = New System.Drawing.Point(197, 76)
        Me.ButtonL.Name = "ButtonL"
        Me.ButtonL.Size = New System.Drawing.Size(40, 40)
        Me.ButtonL.TabIndex = 14
        Me.ButtonL.Text = "L"
        '
        'ButtonK
        '
        Me.ButtonK.Font = New System.Drawing.Font("Tahoma", 24.0!, System.Drawing.FontStyle.Bold)
        Me.ButtonK.Location = New System.Drawing.Point(158, 76)
        Me.ButtonK.Name = "ButtonK"
        Me.ButtonK.Size = New System.Drawing.Size(40, 40)
        Me.ButtonK.TabIndex = 13
        Me.ButtonK.Text = "K"
        '
        'ButtonJ
        '
        Me.ButtonJ.Font = New System.Drawing.Font("Tahoma", 24.0!, System.Drawing.FontStyle.Bold)
        Me.ButtonJ.Location = New System.Drawing.Point(119, 76)
        Me.ButtonJ.Name = "ButtonJ"
        Me.ButtonJ.Size = New System.Drawing.Size(40, 40)
        Me.ButtonJ.TabIndex = 12
        Me.ButtonJ.Text = "J"
        '
        'ButtonI
        '
        Me.ButtonI.Font = New System.Drawing.Font("Tahoma", 24.0!, System.Drawing.FontStyle.Bold)
        Me.ButtonI.Location = New System.Drawing.Point(80, 76)
        Me.ButtonI.Name = "ButtonI"
        Me.ButtonI.Size = New System.Drawing.Size(40, 40)
        Me.ButtonI.TabIndex = 11
        Me.ButtonI.Text = "I"
        '
        'ButtonH
        '
        Me.ButtonH.Font = New System.Drawing.Font("Tahoma", 24.0!, System.Drawing.FontStyle.Bold)
        Me.ButtonH.Location = New System.Drawing.Point(41, 76)
        Me.ButtonH.Name = "ButtonH"
        Me.ButtonH.Size = New System.Drawing.Size(40, 40)
        Me.ButtonH.TabIndex = 10
        Me.ButtonH.Text = "H"
        '
        'ButtonG
        '
        Me.ButtonG.Font = New System.Drawing.Font("Tahoma", 24.0!, System.Drawing.FontStyle.Bold)
        Me.ButtonG.Location = New System.Drawing.Point(2, 76)
        Me.ButtonG.Name = "ButtonG"
        Me.ButtonG.Size = New System.Drawing.Size(40, 40)
        Me.ButtonG.TabIndex = 9
        Me.ButtonG.Text = "G"
        '
        'ButtonF
        '
        Me.ButtonF.Font = New System.Drawing.Font("Tahoma", 24.0!, System.Drawing.FontStyle.Bold)
        Me.ButtonF.Location = New System.Drawing.Point(197, 37)
        Me.ButtonF.Name = "ButtonF"
        Me.ButtonF.Size = New System.Drawing.Size(40, 40)
        Me.ButtonF.TabIndex = 8
        Me.ButtonF.Text = "F"
        '
        'ButtonE
        '
        Me.ButtonE.Font = New System.Drawing.Font("Tahoma", 24.0!, System.Drawing.FontStyle.Bold)
        Me.ButtonE.Location = New System.Drawing.Point(158, 37)
        Me.ButtonE.Name = "ButtonE"
        Me.ButtonE.Size = New System.Drawing.Size(40, 40)
        Me.ButtonE.TabIndex = 7
        Me.ButtonE.Text = "E"
        '
        'ButtonD
        '
        Me.ButtonD.Font = New System.Drawing.Font("Tahoma", 24.0!, System.Drawing.FontStyle.Bold)
        Me.ButtonD.Location = New System.Drawing.Point(119, 37)
        Me.ButtonD.Name = "ButtonD"
        Me.ButtonD.Size = New System.Drawing.Size(40, 40)
        Me.ButtonD.TabIndex = 6
        Me.ButtonD.Text = "D"
        '
        'ButtonC
        '
        Me.ButtonC.Font = New System.Drawing.Font("Tahoma", 24.0!, System.Drawing.FontStyle.Bold)
        Me.ButtonC.Location = New System.Drawing.Point(80, 37)
        Me.ButtonC.Name = "ButtonC"
        Me.ButtonC.Size = New System.Drawing.Size(40, 40)
        Me.ButtonC.TabIndex = 5
        Me.ButtonC.Text = "C"
        '
        'ButtonB
        '
        Me.ButtonB.Font = New System.Drawing.Font("Tahoma", 24.0!, System.Drawing.FontStyle.Bold)
        Me.ButtonB.Location = New System.Drawing.Point(41, 37)
        Me.ButtonB.Name = "ButtonB"
        Me.ButtonB.Size = New System.Drawing.Size(40, 40)
        Me.ButtonB.TabIndex = 4
        Me.ButtonB.Text = "B"
        '
        'ButtonA
        '
        Me.ButtonA.Font = New System.Drawing.Font("Tahoma", 24.0!, System.Drawing.FontStyle.Bold)
        Me.ButtonA.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ButtonA.Location = New System.Drawing.Point(2, 37)
        Me.ButtonA.Name = "ButtonA"
        Me.ButtonA.Size = New System.Drawing.Size(40, 40)
        Me.ButtonA.TabIndex = 3
        Me.ButtonA.Text = "A"
        '
        'PictureButtonSearchType
        '
        Me.PictureButtonSearchType.BackColorWhenPushed = System.Drawing.Color.Empty
        Me.PictureButtonSearchType.BackColorWhenSelected = System.Drawing.Color.Empty
        Me.PictureButtonSearchType.BackgroundImage = Nothing
        Me.PictureButtonSearchType.BackgroundImageWhenPressed = Nothing
        Me.PictureButtonSearchType.DesignMode = False
        Me.PictureButtonSearchType.FontWhenSelected = Nothing
        Me.PictureButtonSearchType.ForeColorWhenPushed = System.Drawing.Color.Empty
        Me.PictureButtonSearchType.ForeColorWhenSelected = System.Drawing.Color.Empty
        Me.PictureButtonSearchType.Icon = Nothing
        Me.PictureButtonSearchType.IconAlign = TalroNix.PictureButton.PictureButton.IconAlignment.MiddleCentre
        Me.PictureButtonSearchType.Image = Nothing
        Me.PictureButtonSearchType.ImageAlign = TalroNix.PictureButton.PictureButton.ImageAlignment.MiddleCentre
        Me.PictureButtonSearchType.ImageDisabled = Nothing
        Me.PictureButtonSearchType.ImageMarginBottom = 0
        Me.PictureButtonSearchType.ImageMarginLeft = 0
        Me.PictureButtonSearchType.ImageMarginRight = 0
        Me.PictureButtonSearchType.ImageMarginTop = 0
        Me.PictureButtonSearchType.ImagePressed = Nothing
        Me.PictureButtonSearchType.ImagePressedOffsetX = 0
        Me.PictureButtonSearchType.ImagePressedOffsetY = 0
        Me.PictureButtonSearchType.ImageSelected = Nothing
        Me.PictureButtonSearchType.ImageSelectedPressed = Nothing
        Me.PictureButtonSearchType.ImageTransparentColor = System.Drawing.Color.Cyan
        Me.PictureButtonSearchType.LinkedControl = Nothing
        Me.PictureButtonSearchType.Location = New System.Drawing.Point(2, 3)
        Me.PictureButtonSearchType.Name = "PictureButtonSearchType"
        Me.PictureButtonSearchType.Outline = True
        Me.PictureButtonSearchType.OutlineColor = System.Drawing.Color.Black
        Me.PictureButtonSearchType.OutlineColorWhenPressed = System.Drawing.Color.Empty
        Me.PictureButtonSearchType.OutlineColorWhenSelected = System.Drawing.Color.Empty
        Me.PictureButtonSearchType.OutlineWhenPressed = False
        Me.PictureButtonSearchType.OutlineWhenSelected = False
        Me.PictureButtonSearchType.OutlineWidth = 0
        Me.PictureButtonSearchType.OutlineWidthWhenPressed = 1
        Me.PictureButtonSearchType.OutlineWidthWhenSelected = 0
        Me.PictureButtonSearchType.SelectedState = False
        Me.PictureButtonSearchType.Size = New System.Drawing.Size(40, 35)
        Me.PictureButtonSearchType.TabIndex = 0
        Me.PictureButtonSearchType.TextAlign = TalroNix.PictureButton.PictureButton.TextAlignment.MiddleCentre
        Me.PictureButtonSearchType.TextMargin = 0
        '
        'TextBoxSearchString
        '
        Me.TextBoxSearchString.Font = New System.Drawing.Font("Tahoma", 17.0!, System.Drawing.FontStyle.Regular)
        Me.TextBoxSearchString.HideSelection = False
        Me.TextBoxSearchString.Location = New System.Drawing.Point(41, 3)
        Me.TextBoxSearchString.MaxLength = 15
        Me.TextBoxSearchString.Name = "TextBoxSearchString"
        Me.TextBoxSearchString.Size = New System.Drawing.Size(136, 34)
        Me.TextBoxSearchString.TabIndex = 1
        '
        'userControlKeyboard
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me.PictureButtonSearchType)
        Me.Controls.Add(Me.ButtonClear)
        Me.Controls.Add(Me.ButtonWildcard)
        Me.Controls.Add(Me.ButtonDelete)
        Me.Controls.Add(Me.ButtonZ)
        Me.Controls.Add(Me.ButtonY)
        Me.Controls.Add(Me.ButtonX)
        Me.Controls.Add(Me.ButtonW)
        Me.Controls.Add(Me.ButtonV)
        Me.Controls.Add(Me.ButtonU)
        Me.Controls.Add(Me.TextBoxSearchString)
        Me.Controls.Add(Me.ButtonT)
        Me.Controls.Add(Me.ButtonS)
        Me.Controls.Add(Me.ButtonR)
        Me.Controls.Add(Me.ButtonQ)
        Me.Controls.Add(Me.ButtonP)
        Me.Controls.Add(Me.ButtonO)
        Me.Controls.Add(Me.ButtonN)
        Me.Controls.Add(Me.ButtonM)
        Me.Controls.Add(Me.ButtonL)
        Me.Controls.Add(Me.ButtonK)
        Me.Controls.Add(Me.ButtonJ)
        Me.Controls.Add(Me.ButtonI)
        Me.Controls.Add(Me.ButtonH)
        Me.Controls.Add(Me.ButtonG)
        Me.Controls.Add(Me.ButtonF)
        Me.Controls.Add(Me.ButtonE)
        Me.Controls.Add(Me.ButtonD)
        Me.Controls.Add(Me.ButtonC)
        Me.Controls.Add(Me.ButtonB)
        Me.Controls.Add(Me.ButtonA)
        Me.Name = "userControlKeyboard"
        Me.Size = New System.Drawing.Size(240, 234)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ButtonClear As System.Windows.Forms.Button
    Friend WithEvents ButtonWildcard As System.Windows.Forms.Button
    Friend WithEvents ButtonDelete As System.Windows.Forms.Button
    Friend WithEvents ButtonZ As System.Windows.Forms.Button
    Friend WithEvents ButtonY As System.Windows.Forms.Button
    Friend WithEvents ButtonX As System.Windows.Forms.Button
    Friend WithEvents ButtonW As System.Windows.Forms.Button
    Friend WithEvents ButtonV As System.Windows.Forms.Button
    Friend WithEvents ButtonU As System.Windows.Forms.Button
    Friend WithEvents ButtonT As System.Windows.Forms.Button
    Friend WithEvents ButtonS As System.Windows.Forms.Button
    Friend WithEvents ButtonR As System.Windows.Forms.Button
    Friend WithEvents ButtonQ As System.Windows.Forms.Button
    Friend WithEvents ButtonP As System.Windows.Forms.Button
    Friend WithEvents ButtonO As System.Windows.Forms.Button
    Friend WithEvents ButtonN As System.Windows.Forms.Button
    Friend WithEvents ButtonM As System.Windows.Forms.Button
    Friend WithEvents ButtonL As System.Windows.Forms.Button
    Friend WithEvents ButtonK As System.Windows.Forms.Button
    Friend WithEvents ButtonJ As System.Windows.Forms.Button
    Friend WithEvents ButtonI As System.Windows.Forms.Button
    Friend WithEvents ButtonH As System.Windows.Forms.Button
    Friend WithEvents ButtonG As System.Windows.Forms.Button
    Friend WithEvents ButtonF As System.Windows.Forms.Button
    Friend WithEvents ButtonE As System.Windows.Forms.Button
    Friend WithEvents ButtonD As System.Windows.Forms.Button
    Friend WithEvents ButtonC As System.Windows.Forms.Button
    Friend WithEvents ButtonB As System.Windows.Forms.Button
    Friend WithEvents ButtonA As System.Windows.Forms.Button
    Friend WithEvents PictureButtonSearchType As TalroNix.PictureButton.PictureButton
    Friend WithEvents TextBoxSearchString As System.Windows.Forms.TextBox

End Class
