' SKELETON: replaced by the real form.
Public Class Frm_Config
    Inherits System.Windows.Forms.Form
End Class
