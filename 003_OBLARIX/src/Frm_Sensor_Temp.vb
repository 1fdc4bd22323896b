''' <summary>
''' Temperature sensor (IndataConfig 356-406): the sensor block from 356 with its high shutdown and
''' high warning, the curve, the name (Config_string.传感器1字符串), and the heating (399-402) and
''' cooling (403-406) control warnings. PrintExcel prints the same items.
''' </summary>
Public Class Frm_Sensor_Temp

    Protected Overrides Sub BuildItems()
        Dim body As FlowLayoutPanel = NewBody()
        BuildSensor(body, 356, Temperature_C, Temperature_E, "(℃)", True, False, True, False, _
                    Function() Config_string.传感器1字符串, Sub(v) Config_string.传感器1字符串 = v)
        AddWarnGroup(body, L("加热控制", "Heater Control"), 399, "(℃)")
        AddWarnGroup(body, L("冷却控制", "Cooler Control"), 403, "(℃)")
    End Sub

End Class
