' SKELETON: replaced by the real form.
Public Class Frm_About
    Inherits System.Windows.Forms.Form
End Class
