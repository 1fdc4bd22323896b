' SKELETON: replaced by the real form.
Public Class Frm_Calibrate_VoltCurrent
    Inherits System.Windows.Forms.Form
    Friend WithEvents RadioButton1 As New RadioButton
    Friend WithEvents RadioButton2 As New RadioButton
End Class
