''' <summary>
''' Form that shows the string held in EULA_Resource in TextBoxEULA when it loads, so the property
''' must be set before the form is shown.
''' </summary>
Public Class formEULA


    Private m_EULA_Resource As String

    Public Property EULA_Resource() As String

        Get
            Return m_EULA_Resource
        End Get
        Set(ByVal Value As String)
            m_EULA_Resource = Value
        End Set

    End Property

    Private Sub formEULA_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        TextBoxEULA.Text = EULA_Resource

    End Sub

End Class
