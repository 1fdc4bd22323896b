' SKELETON: replaced by the real form.
Public Class Frm_Unit
    Inherits System.Windows.Forms.Form
End Class
