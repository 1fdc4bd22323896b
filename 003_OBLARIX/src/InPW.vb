' SKELETON: replaced by the real form.
Public Class InPW
    Inherits System.Windows.Forms.Form
End Class
