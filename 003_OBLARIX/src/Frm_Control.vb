' SKELETON: replaced by the real form.
Public Class Frm_Control
    Inherits System.Windows.Forms.Form
End Class
