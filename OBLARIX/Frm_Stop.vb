''' <summary>
''' Scheduled not-start and maintenance page: maintenance 270-272 (enable, hours, action), not
''' start 273-279 (enable, cycle, day of month, weekday, hour, minute, duration), custom weekly
''' points 9-16 (312-343), the two maintenance warning times 344-345 and the maintenance warning
''' text (Config_string.维护报警显示字符串, written to 346-355).
''' </summary>
Public Class Frm_Stop

    Protected Overrides Sub BuildPage()
        AddGroup(Me, "", Check(270), Num(271, 0, 0, 65535), Choice(272, Action_C, Action_E),
                 Num(344, 0, 0, 65535), Num(345, 0, 0, 65535),
                 TextItem(Function() Config_string.维护报警显示字符串, Sub(v) Config_string.维护报警显示字符串 = v, 20).Named("维护报警显示字符串", "Warning Name"))
        AddGroup(Me, "",
                 Check(273),
                 Choice(274, Cycle_C, Cycle_E),
                 Num(275, 0, 1, 31),
                 Choice(276, Week_C, Week_E),
                 Num(277, 0, 0, 23),
                 Num(278, 0, 0, 59),
                 Num(279, 0, 0, 65535))
        For n = 9 To 16
            AddGroup(Me, "", Frm_Start.WeekPoint(n))
        Next
    End Sub
End Class
