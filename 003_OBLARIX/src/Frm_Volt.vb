' SKELETON: replaced by the real form.
Public Class Frm_Volt
    Inherits System.Windows.Forms.Form
End Class
