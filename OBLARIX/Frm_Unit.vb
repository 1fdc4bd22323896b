''' <summary>
''' Units page (HGM7211 / HGM7221), IndataConfig 583 (temperature unit) and 584 (pressure unit),
''' which have no entry in the name tables.
''' </summary>
Public Class Frm_Unit

    Protected Overrides Sub BuildPage()
        AddGroup(Me, "",
                 Choice(583, {"℃", "℉"}).Named("温度单位", "Temperature Unit"),
                 Choice(584, {"kPa", "psi", "bar"}).Named("压力单位", "Pressure Unit"))
    End Sub
End Class
