' SKELETON: replaced by the real form.
Public Class Frm_Module
    Inherits System.Windows.Forms.Form
End Class
