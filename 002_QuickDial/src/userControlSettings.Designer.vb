<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class userControlSettings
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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.TabControlSettings = New System.Windows.Forms.TabControl
        Me.TabPageOptions = New System.Windows.Forms.TabPage
        Me.TabPageGroups = New System.Windows.Forms.TabPage
        Me.TabPageShortcuts = New System.Windows.Forms.TabPage
        Me.CheckBoxMenuClicks = New System.Windows.Forms.CheckBox
        Me.CheckBoxSingleScroll = New System.Windows.Forms.CheckBox
        Me.CheckBoxDisplayNames = New System.Windows.Forms.CheckBox
        Me.CheckBoxAutomaticStartup = New System.Windows.Forms.CheckBox
        Me.LabelDefaultSearchType = New System.Windows.Forms.Label
        Me.ComboBoxDefaultSearchType = New System.Windows.Forms.ComboBox
        Me.LabelShowNamesAs = New System.Windows.Forms.Label
        Me.ComboBoxShowNamesAs = New System.Windows.Forms.ComboBox
        Me.LabelPreferredName = New System.Windows.Forms.Label
        Me.TextBoxPreferredName = New System.Windows.Forms.TextBox
        Me.ComboBoxContactType = New System.Windows.Forms.ComboBox
        Me.ListBoxGroup = New System.Windows.Forms.ListBox
        Me.ButtonAdd = New System.Windows.Forms.Button
        Me.ButtonRemove = New System.Windows.Forms.Button
        Me.ListBoxShortcuts = New System.Windows.Forms.ListBox
        Me.ComboBoxProgram = New System.Windows.Forms.ComboBox
        Me.ButtonProperties = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'TabControlSettings
        '
        Me.TabControlSettings.Controls.Add(Me.TabPageOptions)
        Me.TabControlSettings.Controls.Add(Me.TabPageGroups)
        Me.TabControlSettings.Controls.Add(Me.TabPageShortcuts)
        Me.TabControlSettings.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlSettings.Name = "TabControlSettings"
        Me.TabControlSettings.Size = New System.Drawing.Size(240, 234)
        '
        'TabPageOptions
        '
        Me.TabPageOptions.Controls.Add(Me.CheckBoxMenuClicks)
        Me.TabPageOptions.Controls.Add(Me.CheckBoxSingleScroll)
        Me.TabPageOptions.Controls.Add(Me.CheckBoxDisplayNames)
        Me.TabPageOptions.Controls.Add(Me.CheckBoxAutomaticStartup)
        Me.TabPageOptions.Controls.Add(Me.LabelDefaultSearchType)
        Me.TabPageOptions.Controls.Add(Me.ComboBoxDefaultSearchType)
        Me.TabPageOptions.Controls.Add(Me.LabelShowNamesAs)
        Me.TabPageOptions.Controls.Add(Me.ComboBoxShowNamesAs)
        Me.TabPageOptions.Controls.Add(Me.LabelPreferredName)
        Me.TabPageOptions.Controls.Add(Me.TextBoxPreferredName)
        Me.TabPageOptions.Name = "TabPageOptions"
        Me.TabPageOptions.Size = New System.Drawing.Size(232, 208)
        Me.TabPageOptions.Text = "Options"
        '
        'TabPageGroups
        '
        Me.TabPageGroups.Controls.Add(Me.ComboBoxContactType)
        Me.TabPageGroups.Controls.Add(Me.ListBoxGroup)
        Me.TabPageGroups.Controls.Add(Me.ButtonAdd)
        Me.TabPageGroups.Controls.Add(Me.ButtonRemove)
        Me.TabPageGroups.Name = "TabPageGroups"
        Me.TabPageGroups.Size = New System.Drawing.Size(232, 208)
        Me.TabPageGroups.Text = "Groups"
        '
        'TabPageShortcuts
        '
        Me.TabPageShortcuts.Controls.Add(Me.ListBoxShortcuts)
        Me.TabPageShortcuts.Controls.Add(Me.ComboBoxProgram)
        Me.TabPageShortcuts.Controls.Add(Me.ButtonProperties)
        Me.TabPageShortcuts.Name = "TabPageShortcuts"
        Me.TabPageShortcuts.Size = New System.Drawing.Size(232, 208)
        Me.TabPageShortcuts.Text = "Shortcuts"
        '
        'CheckBoxMenuClicks
        '
        Me.CheckBoxMenuClicks.Location = New System.Drawing.Point(4, 4)
        Me.CheckBoxMenuClicks.Name = "CheckBoxMenuClicks"
        Me.CheckBoxMenuClicks.Size = New System.Drawing.Size(110, 20)
        Me.CheckBoxMenuClicks.Text = "Menu clicks"
        '
        'CheckBoxSingleScroll
        '
        Me.CheckBoxSingleScroll.Location = New System.Drawing.Point(118, 4)
        Me.CheckBoxSingleScroll.Name = "CheckBoxSingleScroll"
        Me.CheckBoxSingleScroll.Size = New System.Drawing.Size(110, 20)
        Me.CheckBoxSingleScroll.Text = "Single scroll"
        '
        'CheckBoxDisplayNames
        '
        Me.CheckBoxDisplayNames.Location = New System.Drawing.Point(4, 28)
        Me.CheckBoxDisplayNames.Name = "CheckBoxDisplayNames"
        Me.CheckBoxDisplayNames.Size = New System.Drawing.Size(110, 20)
        Me.CheckBoxDisplayNames.Text = "Display names"
        '
        'CheckBoxAutomaticStartup
        '
        Me.CheckBoxAutomaticStartup.Location = New System.Drawing.Point(118, 28)
        Me.CheckBoxAutomaticStartup.Name = "CheckBoxAutomaticStartup"
        Me.CheckBoxAutomaticStartup.Size = New System.Drawing.Size(110, 20)
        Me.CheckBoxAutomaticStartup.Text = "Start-up"
        '
        'LabelDefaultSearchType
        '
        Me.LabelDefaultSearchType.Location = New System.Drawing.Point(4, 56)
        Me.LabelDefaultSearchType.Name = "LabelDefaultSearchType"
        Me.LabelDefaultSearchType.Size = New System.Drawing.Size(100, 20)
        Me.LabelDefaultSearchType.Text = "Default search"
        '
        'ComboBoxDefaultSearchType
        '
        Me.ComboBoxDefaultSearchType.Location = New System.Drawing.Point(108, 54)
        Me.ComboBoxDefaultSearchType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxDefaultSearchType.Name = "ComboBoxDefaultSearchType"
        Me.ComboBoxDefaultSearchType.Size = New System.Drawing.Size(120, 22)
        '
        'LabelShowNamesAs
        '
        Me.LabelShowNamesAs.Location = New System.Drawing.Point(4, 84)
        Me.LabelShowNamesAs.Name = "LabelShowNamesAs"
        Me.LabelShowNamesAs.Size = New System.Drawing.Size(100, 20)
        Me.LabelShowNamesAs.Text = "Show names as"
        '
        'ComboBoxShowNamesAs
        '
        Me.ComboBoxShowNamesAs.Location = New System.Drawing.Point(108, 82)
        Me.ComboBoxShowNamesAs.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxShowNamesAs.Name = "ComboBoxShowNamesAs"
        Me.ComboBoxShowNamesAs.Size = New System.Drawing.Size(120, 22)
        '
        'LabelPreferredName
        '
        Me.LabelPreferredName.Location = New System.Drawing.Point(4, 112)
        Me.LabelPreferredName.Name = "LabelPreferredName"
        Me.LabelPreferredName.Size = New System.Drawing.Size(100, 20)
        Me.LabelPreferredName.Text = "Preferred name"
        '
        'TextBoxPreferredName
        '
        Me.TextBoxPreferredName.Location = New System.Drawing.Point(108, 110)
        Me.TextBoxPreferredName.Name = "TextBoxPreferredName"
        Me.TextBoxPreferredName.Size = New System.Drawing.Size(120, 22)
        '
        'ComboBoxContactType
        '
        Me.ComboBoxContactType.Location = New System.Drawing.Point(4, 4)
        Me.ComboBoxContactType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxContactType.Name = "ComboBoxContactType"
        Me.ComboBoxContactType.Size = New System.Drawing.Size(224, 22)
        '
        'ListBoxGroup
        '
        Me.ListBoxGroup.Location = New System.Drawing.Point(4, 30)
        Me.ListBoxGroup.Name = "ListBoxGroup"
        Me.ListBoxGroup.Size = New System.Drawing.Size(224, 140)
        '
        'ButtonAdd
        '
        Me.ButtonAdd.Location = New System.Drawing.Point(4, 176)
        Me.ButtonAdd.Name = "ButtonAdd"
        Me.ButtonAdd.Size = New System.Drawing.Size(108, 26)
        Me.ButtonAdd.Text = "Add"
        '
        'ButtonRemove
        '
        Me.ButtonRemove.Location = New System.Drawing.Point(120, 176)
        Me.ButtonRemove.Name = "ButtonRemove"
        Me.ButtonRemove.Size = New System.Drawing.Size(108, 26)
        Me.ButtonRemove.Text = "Remove"
        '
        'ListBoxShortcuts
        '
        Me.ListBoxShortcuts.Location = New System.Drawing.Point(4, 4)
        Me.ListBoxShortcuts.Name = "ListBoxShortcuts"
        Me.ListBoxShortcuts.Size = New System.Drawing.Size(224, 140)
        '
        'ComboBoxProgram
        '
        Me.ComboBoxProgram.Location = New System.Drawing.Point(4, 150)
        Me.ComboBoxProgram.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxProgram.Name = "ComboBoxProgram"
        Me.ComboBoxProgram.Size = New System.Drawing.Size(224, 22)
        '
        'ButtonProperties
        '
        Me.ButtonProperties.Location = New System.Drawing.Point(4, 176)
        Me.ButtonProperties.Name = "ButtonProperties"
        Me.ButtonProperties.Size = New System.Drawing.Size(224, 26)
        Me.ButtonProperties.Text = "Properties"
        '
        'userControlSettings
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.Controls.Add(Me.TabControlSettings)
        Me.Name = "userControlSettings"
        Me.Size = New System.Drawing.Size(240, 234)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TabControlSettings As System.Windows.Forms.TabControl
    Friend WithEvents TabPageOptions As System.Windows.Forms.TabPage
    Friend WithEvents TabPageGroups As System.Windows.Forms.TabPage
    Friend WithEvents TabPageShortcuts As System.Windows.Forms.TabPage
    Friend WithEvents CheckBoxMenuClicks As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxSingleScroll As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxDisplayNames As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxAutomaticStartup As System.Windows.Forms.CheckBox
    Friend WithEvents LabelDefaultSearchType As System.Windows.Forms.Label
    Friend WithEvents ComboBoxDefaultSearchType As System.Windows.Forms.ComboBox
    Friend WithEvents LabelShowNamesAs As System.Windows.Forms.Label
    Friend WithEvents ComboBoxShowNamesAs As System.Windows.Forms.ComboBox
    Friend WithEvents LabelPreferredName As System.Windows.Forms.Label
    Friend WithEvents TextBoxPreferredName As System.Windows.Forms.TextBox
    Friend WithEvents ComboBoxContactType As System.Windows.Forms.ComboBox
    Friend WithEvents ListBoxGroup As System.Windows.Forms.ListBox
    Friend WithEvents ButtonAdd As System.Windows.Forms.Button
    Friend WithEvents ButtonRemove As System.Windows.Forms.Button
    Friend WithEvents ListBoxShortcuts As System.Windows.Forms.ListBox
    Friend WithEvents ComboBoxProgram As System.Windows.Forms.ComboBox
    Friend WithEvents ButtonProperties As System.Windows.Forms.Button

End Class
