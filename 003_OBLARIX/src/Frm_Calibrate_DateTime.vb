' SKELETON: replaced by the real form.
Public Class Frm_Calibrate_DateTime
    Inherits System.Windows.Forms.Form
    Friend WithEvents Groupbox2 As New GroupBox
    Friend WithEvents Groupbox3 As New GroupBox
    Friend WithEvents Groupbox4 As New GroupBox
End Class
