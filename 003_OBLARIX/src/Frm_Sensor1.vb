' SKELETON: replaced by the real form.
Public Class Frm_Sensor1
    Inherits System.Windows.Forms.Form
    Friend WithEvents GroupBox1 As New GroupBox
End Class
