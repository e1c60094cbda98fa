''' <summary>
''' Shows the shortcut name, command line and icon resource held in userControlSettings, and
''' previews the icon extracted from that resource and index. OK copies back only the edited name
''' and returns DialogResult.OK; Cancel returns DialogResult.Cancel without changing anything. Both
''' disable the input panel keyboard before closing.
''' </summary>
Public Class formShortcutProperties

    Private Sub ChangeShortcutName_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        TextBoxShortcutName.Text = userControlSettings.ShortcutName
        TextBoxCommandLine.Text = userControlSettings.CommandLine
        TextBoxIconResource.Text = userControlSettings.IconResource
        PictureButtonIcon.Icon = TalroNix.WMLib.Graphics.ExtractAppIcon.ExtractIcon(userControlSettings.IconResource, True, userControlSettings.IconResourceIndex)
    End Sub

    Private Sub MenuItemOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItemOK.Click
        userControlSettings.ShortcutName = TextBoxShortcutName.Text
        InputPanelKeyboard.Enabled = False
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub MenuItemCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItemCancel.Click
        InputPanelKeyboard.Enabled = False
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

End Class
