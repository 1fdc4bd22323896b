' SKELETON: replaced by the real form.
Public Class Frm_Out_Relay
    Inherits System.Windows.Forms.Form
End Class
