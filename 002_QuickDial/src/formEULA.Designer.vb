#If PocketPC Then
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class formEULA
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
        Me.TextBoxEULA = New System.Windows.Forms.TextBox
        Me.SuspendLayout()
        '
        'TextBoxEULA
        '
        Me.TextBoxEULA.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBoxEULA.Location = New System.Drawing.Point(0, 0)
        Me.TextBoxEULA.Multiline = True
        Me.TextBoxEULA.Name = "TextBoxEULA"
        Me.TextBoxEULA.ReadOnly = True
        Me.TextBoxEULA.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBoxEULA.Size = New System.Drawing.Size(240, 294)
        Me.TextBoxEULA.TabIndex = 0
        '
        'formEULA
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(240, 294)
        Me.Controls.Add(Me.TextBoxEULA)
        Me.Name = "formEULA"
        Me.Text = "formEULA"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TextBoxEULA As System.Windows.Forms.TextBox
End Class
#End If
