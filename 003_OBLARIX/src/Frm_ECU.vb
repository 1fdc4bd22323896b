' SKELETON: replaced by the real form.
Public Class Frm_ECU
    Inherits System.Windows.Forms.Form
End Class
