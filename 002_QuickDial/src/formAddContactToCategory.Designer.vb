#If PocketPC Then
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class formAddContactToCategory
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
        Me.ListBoxContacts = New System.Windows.Forms.ListBox
        Me.ButtonAdd = New System.Windows.Forms.Button
        Me.ButtonCancel = New System.Windows.Forms.Button
        Me.LabelInfo = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'ListBoxContacts
        '
        Me.ListBoxContacts.Location = New System.Drawing.Point(7, 46)
        Me.ListBoxContacts.Name = "ListBoxContacts"
        Me.ListBoxContacts.Size = New System.Drawing.Size(150, 156)
        Me.ListBoxContacts.TabIndex = 0
        '
        'ButtonAdd
        '
        Me.ButtonAdd.Location = New System.Drawing.Point(164, 46)
        Me.ButtonAdd.Name = "ButtonAdd"
        Me.ButtonAdd.Size = New System.Drawing.Size(70, 20)
        Me.ButtonAdd.TabIndex = 1
        Me.ButtonAdd.Text = "Add"
        '
        'ButtonCancel
        '
        Me.ButtonCancel.Location = New System.Drawing.Point(164, 72)
        Me.ButtonCancel.Name = "ButtonCancel"
        Me.ButtonCancel.Size = New System.Drawing.Size(70, 20)
        Me.ButtonCancel.TabIndex = 2
        Me.ButtonCancel.Text = "Cancel"
        '
        'LabelInfo
        '
        Me.LabelInfo.Location = New System.Drawing.Point(7, 6)
        Me.LabelInfo.Name = "LabelInfo"
        Me.LabelInfo.Size = New System.Drawing.Size(227, 35)
        Me.LabelInfo.Text = "Select contacts to add to the '[CATEGORY]' category"
        '
        'formAddContactToCategory
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(240, 211)
        Me.Controls.Add(Me.LabelInfo)
        Me.Controls.Add(Me.ButtonCancel)
        Me.Controls.Add(Me.ButtonAdd)
        Me.Controls.Add(Me.ListBoxContacts)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MinimizeBox = False
        Me.Name = "formAddContactToCategory"
        Me.Text = "Quick Dial"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ListBoxContacts As System.Windows.Forms.ListBox
    Friend WithEvents ButtonAdd As System.Windows.Forms.Button
    Friend WithEvents ButtonCancel As System.Windows.Forms.Button
    Friend WithEvents LabelInfo As System.Windows.Forms.Label
End Class
#End If
