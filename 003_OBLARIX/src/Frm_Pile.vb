' SKELETON: replaced by the real form.
Public Class Frm_Pile
    Inherits System.Windows.Forms.Form
End Class
