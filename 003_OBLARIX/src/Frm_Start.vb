' SKELETON: replaced by the real form.
Public Class Frm_Start
    Inherits System.Windows.Forms.Form
End Class
