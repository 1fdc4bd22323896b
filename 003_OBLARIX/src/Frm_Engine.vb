' SKELETON: replaced by the real form.
Public Class Frm_Engine
    Inherits System.Windows.Forms.Form
End Class
