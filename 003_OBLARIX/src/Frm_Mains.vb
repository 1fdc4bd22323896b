' SKELETON: replaced by the real form.
Public Class Frm_Mains
    Inherits System.Windows.Forms.Form
    Friend WithEvents Panel1 As New Panel
    Friend WithEvents Panel2 As New Panel
    Friend WithEvents CheckBox3 As New CheckBox
    Friend WithEvents CheckBox4 As New CheckBox
End Class
