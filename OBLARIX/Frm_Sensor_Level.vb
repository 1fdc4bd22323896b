''' <summary>
''' Fuel level sensor (IndataConfig 450-496): the sensor block from 450 with its low warning, the
''' curve, the name (Config_string.传感器3字符串) and the fuel pump control (493-496). PrintExcel
''' prints the same items.
''' </summary>
Public Class Frm_Sensor_Level

    Protected Overrides Sub BuildPage()
        BuildSensor(Me, 450, Percentage_C, Percentage_E, False, False, False, True, _
                    Function() Config_string.传感器3字符串, Sub(v) Config_string.传感器3字符串 = v)
        AddGroup(Me, Pick("燃油泵控制", "Fuel Pump Control"), Check(493), Num(494), Num(495), Num(496))
    End Sub

End Class
