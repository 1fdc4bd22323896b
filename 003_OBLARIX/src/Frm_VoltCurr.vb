' SKELETON: replaced by the real form.
Public Class Frm_VoltCurr
    Inherits System.Windows.Forms.Form
End Class
