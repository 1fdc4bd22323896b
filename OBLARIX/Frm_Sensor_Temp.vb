''' <summary>
''' Temperature sensor (IndataConfig 356-406): the sensor block from 356 with its high shutdown and
''' high warning, the curve, the name (Config_string.传感器1字符串), and the heating (399-402) and
''' cooling (403-406) control warnings. PrintExcel prints the same items.
''' </summary>
Public Class Frm_Sensor_Temp

    Protected Overrides Sub BuildPage()
        BuildSensor(Me, 356, Temperature_C, Temperature_E, True, False, True, False, _
                    Function() Config_string.传感器1字符串, Sub(v) Config_string.传感器1字符串 = v)
        AddGroup(Me, Pick("加热控制", "Heater Control"), Check(399), Num(400), Num(401), Num(402))
        AddGroup(Me, Pick("冷却控制", "Cooler Control"), Check(403), Num(404), Num(405), Num(406))
    End Sub

End Class
