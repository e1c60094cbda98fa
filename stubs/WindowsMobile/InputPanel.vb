' Stand-in for the phone's soft input panel (Microsoft.WindowsCE.Forms.InputPanel): no keyboard
' is shown here; Enabled is only kept.
Namespace Microsoft.WindowsCE.Forms
    Public Class InputPanel
        Inherits System.ComponentModel.Component
        Public Property Enabled() As Boolean
    End Class
End Namespace
