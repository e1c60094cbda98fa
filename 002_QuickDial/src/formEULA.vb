' Puts the end-user licence text from the embedded resources into a text box when the form loads.
Option Explicit On
Option Strict On
#If PocketPC Then
Public Class formEULA

    Private Sub formEULA_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        TextBoxEULA.Text = My.Resources.TalroNix_QuickDial_EULA

    End Sub

End Class
#End If
