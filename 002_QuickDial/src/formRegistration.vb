' Registration dialog that shows the device's unique ID, takes an activation key and checks it
' against the expected key. On load, key entry is blocked unless the device owner name is set,
' because purchasing needs it. OK stores a matching key and closes with DialogResult.OK; a wrong
' key shows an error, and the third try ends the application. Cancel closes with
' DialogResult.Cancel, and both closing paths turn off the input panel first.
Imports System.Windows.Forms
Imports Microsoft.WindowsCE.Forms
Imports TalroNix.WMLib

Public Class formRegistration
    ''' <summary>
    ''' Shared and only ever incremented, so tries add up across every instance of this form for the
    ''' life of the process.
    ''' </summary>
    Private Shared iAttempts As Integer = 0

    Private Sub formRegistration_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        PictureButtonQuickDialLogo.Icon = My.Resources.Resources.QuickDial_Icon
        TextBoxUniqueID.Text = Publisher.CDUI
        TextBoxActivationKey.Text = ""
        ' An empty owner name disables OK and makes the key box read-only, so no key can be
        ' submitted.
        If TalroNix.WMLib.Owner.Name = "" Then
            LabelCDUIInfo.Text = "The owner name has not been set on this device. This is required before purchasing QuickDial from " + Publisher.Website
            LabelCDUIInfo.ForeColor = Color.Red
            MenuItemOK.Enabled = False
            TextBoxActivationKey.ReadOnly = True
        Else
            LabelCDUIInfo.Text = "The following owner name will be required when purchasing. Please go to " + Publisher.Website + " to purchase QuickDial."
            LabelCDUIInfo.ForeColor = SystemColors.ControlText
            MenuItemOK.Enabled = True
            TextBoxActivationKey.ReadOnly = False
        End If
    End Sub

    Private Sub MenuItemOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItemOK.Click
        ' Counted before the check, so a form reopened after two failures exits on its next wrong
        ' key.
        iAttempts += 1
        If TextBoxActivationKey.Text = License.TrueActivationKey Then
            License.UserActivationKey = TextBoxActivationKey.Text
            MessageBox.Show("Contoso Mobile QuickDial has been successfully registered.", "Registration Complete", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
            InputPanel.Enabled = False
            Me.DialogResult = System.Windows.Forms.DialogResult.OK
            Me.Close()
        Else
            ' Tries 1 and 2 only warn; try 3 shows a final message and exits.
            Select Case iAttempts
                Case 1, 2
                    MessageBox.Show("The activation key is not correct.", "Registration Error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
                Case 3
                    MessageBox.Show("Incorrect activation key. Contoso Mobile QuickDial will now exit.", "Registration Error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
                    Application.Exit()
            End Select
        End If

    End Sub

    Private Sub MenuItemCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItemCancel.Click
        InputPanel.Enabled = False
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub
End Class
