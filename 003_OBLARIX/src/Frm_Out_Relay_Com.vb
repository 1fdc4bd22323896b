' SKELETON: replaced by the real form.
Public Class Frm_Out_Relay_Com
    Inherits System.Windows.Forms.Form
    Friend WithEvents Label69 As New Label
    Friend WithEvents Label70 As New Label
End Class
