' SKELETON: replaced by the real form.
Public Class Frm_Stop
    Inherits System.Windows.Forms.Form
End Class
