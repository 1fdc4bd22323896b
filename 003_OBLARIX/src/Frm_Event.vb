' SKELETON: replaced by the real form.
Public Class Frm_Event
    Inherits System.Windows.Forms.Form
    Friend WithEvents DataGridView1 As New DataGridView

    Public Sub ReadLog()
    End Sub
End Class
