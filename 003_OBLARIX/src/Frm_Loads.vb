' SKELETON: replaced by the real form.
Public Class Frm_Loads
    Inherits System.Windows.Forms.Form
End Class
