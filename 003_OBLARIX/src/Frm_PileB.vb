' SKELETON: replaced by the real form.
Public Class Frm_PileB
    Inherits System.Windows.Forms.Form
End Class
