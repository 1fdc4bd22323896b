' SKELETON: replaced by the real form.
Public Class Frm_ATS1
    Inherits System.Windows.Forms.Form
End Class
