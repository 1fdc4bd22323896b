' SKELETON: replaced by the real form.
Public Class Frm_ChargeSet
    Inherits System.Windows.Forms.Form
End Class
