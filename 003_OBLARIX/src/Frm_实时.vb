' SKELETON: replaced by the real form.
Public Class Frm_实时
    Inherits System.Windows.Forms.Form
    Public Sub New()
        Me.Name = "Frm_实时"
    End Sub
End Class
