' SKELETON: replaced by the real form.
Public Class OperateSet
    Inherits System.Windows.Forms.Form
End Class
