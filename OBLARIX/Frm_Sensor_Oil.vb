''' <summary>
''' Oil pressure sensor (IndataConfig 407-449): the sensor block from 407 with its low shutdown and
''' low warning, the curve and the name (Config_string.传感器2字符串). PrintExcel prints the same
''' items.
''' </summary>
Public Class Frm_Sensor_Oil

    Protected Overrides Sub BuildPage()
        BuildSensor(Me, 407, Pressure_C, Pressure_E, False, True, False, True, _
                    Function() Config_string.传感器2字符串, Sub(v) Config_string.传感器2字符串 = v)
    End Sub

End Class
