' SKELETON: replaced by the real form.
Public Class Frm_Out_Delay_User
    Inherits System.Windows.Forms.Form
    Friend WithEvents Label16 As New Label
End Class
