' SKELETON: replaced by the real form.
Public Class Frm_7110DC面板
    Inherits System.Windows.Forms.Form
End Class
