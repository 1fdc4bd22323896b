' SKELETON: replaced by the real form.
Public Class Frm_GSM
    Inherits System.Windows.Forms.Form

    Public Sub ReadValue(ByVal Tb As TextBox, ByVal Index As Integer, ByVal Leng As Integer)
    End Sub
    Public Sub ReadValueDes(ByVal Tb As TextBox, ByVal Leng As Integer)
    End Sub
End Class
