' SKELETON: replaced by the real form.
Public Class Frm_Input
    Inherits System.Windows.Forms.Form
End Class
