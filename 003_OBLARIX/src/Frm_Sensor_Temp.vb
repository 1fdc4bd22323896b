' SKELETON: replaced by the real form.
Public Class Frm_Sensor_Temp
    Inherits System.Windows.Forms.Form
End Class
