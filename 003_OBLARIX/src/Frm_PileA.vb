' SKELETON: replaced by the real form.
Public Class Frm_PileA
    Inherits System.Windows.Forms.Form
End Class
