<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class userControlKeypad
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
        Me.TextBoxPhoneNumber = New System.Windows.Forms.TextBox
        Me.Button1 = New System.Windows.Forms.Button
        Me.Button3 = New System.Windows.Forms.Button
        Me.Button2 = New System.Windows.Forms.Button
        Me.Button4 = New System.Windows.Forms.Button
        Me.Button5 = New System.Windows.Forms.Button
        Me.Button6 = New System.Windows.Forms.Button
        Me.Button7 = New System.Windows.Forms.Button
        Me.Button8 = New System.Windows.Forms.Button
        Me.Button9 = New System.Windows.Forms.Button
        Me.Button0 = New System.Windows.Forms.Button
        Me.ButtonClear = New System.Windows.Forms.Button
        Me.ButtonDelete = New System.Windows.Forms.Button
        Me.ButtonPlus = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'PictureBoxBG
        '
        Me.PictureBoxBG.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PictureBoxBG.Location = New System.Drawing.Point(0, 0)
        Me.PictureBoxBG.Name = "PictureBoxBG"
        Me.PictureBoxBG.Size = New System.Drawing.Size(240, 234)
        '
        'TextBoxPhoneNumber
        '
        Me.TextBoxPhoneNumber.Font = New System.Drawing.Font("Tahoma", 17.0!, System.Drawing.FontStyle.Regular)
        Me.TextBoxPhoneNumber.Location = New System.Drawing.Point(7, 8)
        Me.TextBoxPhoneNumber.Name = "TextBoxPhoneNumber"
        Me.TextBoxPhoneNumber.Size = New System.Drawing.Size(185, 34)
        Me.TextBoxPhoneNumber.TabIndex = 0
        '
        'Button1
        '
        Me.Button1.Font = New System.Drawing.Font("Tahoma", 26.0!, System.Drawing.FontStyle.Bold)
        Me.Button1.Location = New System.Drawing.Point(27, 48)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(59, 42)
        Me.Button1.TabIndex = 2
        Me.Button1.Text = "1"
        '
        'Button3
        '
        Me.Button3.Font = New System.Drawing.Font("Tahoma", 26.0!, System.Drawing.FontStyle.Bold)
        Me.Button3.Location = New System.Drawing.Point(157, 48)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(59, 42)
        Me.Button3.TabIndex = 4
        Me.Button3.Text = "3"
        '
        'Button2
        '
        Me.Button2.Font = New System.Drawing.Font("Tahoma", 26.0!, System.Drawing.FontStyle.Bold)
        Me.Button2.Location = New System.Drawing.Point(92, 48)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(59, 42)
        Me.Button2.TabIndex = 3
        Me.Button2.Text = "2"
        '
        'Button4
        '
        Me.Button4.Font = New System.Drawing.Font("Tahoma", 26.0!, System.Drawing.FontStyle.Bold)
        Me.Button4.Location = New System.Drawing.Point(27, 94)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(59, 42)
        Me.Button4.TabIndex = 5
        Me.Button4.Text = "4"
        '
        'Button5
        '
        Me.Button5.Font = New System.Drawing.Font("Tahoma", 26.0!, System.Drawing.FontStyle.Bold)
        Me.Button5.Location = New System.Drawing.Point(92, 94)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(59, 42)
        Me.Button5.TabIndex = 6
        Me.Button5.Text = "5"
        '
        'Button6
        '
        Me.Button6.Font = New System.Drawing.Font("Tahoma", 26.0!, System.Drawing.FontStyle.Bold)
        Me.Button6.Location = New System.Drawing.Point(157, 94)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(59, 42)
        Me.Button6.TabIndex = 7
        Me.Button6.Text = "6"
        '
        'Button7
        '
        Me.Button7.Font = New System.Drawing.Font("Tahoma", 26.0!, System.Drawing.FontStyle.Bold)
        Me.Button7.Location = New System.Drawing.Point(27, 140)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(59, 42)
        Me.Button7.TabIndex = 8
        Me.Button7.Text = "7"
        '
        'Button8
        '
        Me.Button8.Font = New System.Drawing.Font("Tahoma", 26.0!, System.Drawing.FontStyle.Bold)
        Me.Button8.Location = New System.Drawing.Point(92, 140)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(59, 42)
        Me.Button8.TabIndex = 9
        Me.Button8.Text = "8"
        '
        'Button9
        '
        Me.Button9.Font = New System.Drawing.Font("Tahoma", 26.0!, System.Drawing.FontStyle.Bold)
        Me.Button9.Location = New System.Drawing.Point(157, 140)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(59, 42)
        Me.Button9.TabIndex = 10
        Me.Button9.Text = "9"
        '
        'Button0
        '
        Me.Button0.Font = New System.Drawing.Font("Tahoma", 26.0!, System.Drawing.FontStyle.Bold)
        Me.Button0.Location = New System.Drawing.Point(92, 186)
        Me.Button0.Name = "Button0"
        Me.Button0.Size = New System.Drawing.Size(59, 42)
        Me.Button0.TabIndex = 12
        Me.Button0.Text = "0"
        '
        'ButtonClear
        '
        Me.ButtonClear.Font = New System.Drawing.Font("Tahoma", 22.0!, System.Drawing.FontStyle.Bold)
        Me.ButtonClear.Location = New System.Drawing.Point(27, 186)
        Me.ButtonClear.Name = "ButtonClear"
        Me.ButtonClear.Size = New System.Drawing.Size(59, 42)
        Me.ButtonClear.TabIndex = 11
        Me.ButtonClear.Text = "Clr"
        '
        'ButtonDelete
        '
        Me.ButtonDelete.BackColor = System.Drawing.SystemColors.Window
        Me.ButtonDelete.Font = New System.Drawing.Font("Tahoma", 26.0!, System.Drawing.FontStyle.Bold)
        Me.ButtonDelete.Location = New System.Drawing.Point(190, 8)
        Me.ButtonDelete.Name = "ButtonDelete"
        Me.ButtonDelete.Size = New System.Drawing.Size(43, 35)
        Me.ButtonDelete.TabIndex = 1
        Me.ButtonDelete.Text = "<"
        '
        'ButtonPlus
        '
        Me.ButtonPlus.Font = New System.Drawing.Font("Tahoma", 26.0!, System.Drawing.FontStyle.Bold)
        Me.ButtonPlus.Location = New System.Drawing.Point(157, 186)
        Me.ButtonPlus.Name = "ButtonPlus"
        Me.ButtonPlus.Size = New System.Drawing.Size(59, 42)
        Me.ButtonPlus.TabIndex = 13
        Me.ButtonPlus.Text = "+"
        '
        'userControlKeypad
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.SystemColors.AppWorkspace
        Me.Controls.Add(Me.ButtonPlus)
        Me.Controls.Add(Me.ButtonDelete)
        Me.Controls.Add(Me.ButtonClear)
        Me.Controls.Add(Me.Button0)
        Me.Controls.Add(Me.Button9)
        Me.Controls.Add(Me.Button8)
        Me.Controls.Add(Me.Button7)
        Me.Controls.Add(Me.Button6)
        Me.Controls.Add(Me.Button5)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.TextBoxPhoneNumber)
        Me.Controls.Add(Me.PictureBoxBG)
        Me.Name = "userControlKeypad"
        Me.Size = New System.Drawing.Size(240, 234)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PictureBoxBG As System.Windows.Forms.PictureBox
    Friend WithEvents TextBoxPhoneNumber As System.Windows.Forms.TextBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents Button9 As System.Windows.Forms.Button
    Friend WithEvents Button0 As System.Windows.Forms.Button
    Friend WithEvents ButtonClear As System.Windows.Forms.Button
    Friend WithEvents ButtonDelete As System.Windows.Forms.Button
    Friend WithEvents ButtonPlus As System.Windows.Forms.Button

End Class
