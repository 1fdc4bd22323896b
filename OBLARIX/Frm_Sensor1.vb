''' <summary>
''' Programmable sensor 1 (IndataConfig 497-539, name Config_string.传感器4字符串) or 2 (540-582,
''' 传感器5字符串). TreeViewEvents puts the node text in GroupBox1.Text before the page shows; a
''' text ending in "2" picks sensor 2. The curve list follows the sensor type.
''' </summary>
Public Class Frm_Sensor1

    ''' <summary>
    ''' The first IndataConfig index of the sensor on this page.
    ''' </summary>
    Friend ReadOnly Property SensorBase() As Integer
        Get
            Return IIf(GroupBox1.Text.Trim().EndsWith("2"), 540, 497)
        End Get
    End Property

    Protected Overrides Sub BuildPage()
        If SensorBase = 540 Then
            BuildSensor(GroupBox1, 540, Nothing, Nothing, True, True, True, True, _
                        Function() Config_string.传感器5字符串, Sub(v) Config_string.传感器5字符串 = v)
        Else
            BuildSensor(GroupBox1, 497, Nothing, Nothing, True, True, True, True, _
                        Function() Config_string.传感器4字符串, Sub(v) Config_string.传感器4字符串 = v)
        End If
        WrapFlow(GroupBox1)
    End Sub

End Class
