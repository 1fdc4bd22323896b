''' <summary>
''' Scheduled start page, IndataConfig 262-269 (enable, on load, cycle, day of month, weekday,
''' hour, minute, run time) and the custom weekly points 1-8 (280-311: weekday, hour, minute,
''' duration), used when the cycle is "custom weekly".
''' </summary>
Public Class Frm_Start

    ''' <summary>Custom weekly point n (1-16) at 280 + 4(n - 1): weekday, hour, minute, minutes.</summary>
    Friend Shared Function WeekPoint(ByVal n As Integer) As ConfigItem()
        Dim i = HGM7200_PY8 + HGM7200_Config_Start.自定义周时间点1日 + (n - 1) * 4
        Return {Choice(i, Week_C, Week_E), Num(i + 1, 0, 0, 23), Num(i + 2, 0, 0, 59), Num(i + 3, 0, 0, 65535)}
    End Function

    Protected Overrides Sub BuildPage()
        AddGroup(Me, "",
                 Check(262),
                 Choice(263, DaiZai_C, DaiZai_E),
                 Choice(264, Cycle_C, Cycle_E),
                 Num(265, 0, 1, 31),
                 Choice(266, Week_C, Week_E),
                 Num(267, 0, 0, 23),
                 Num(268, 0, 0, 59),
                 Num(269, 0, 0, 65535))
        For n = 1 To 8
            AddGroup(Me, "", WeekPoint(n))
        Next
    End Sub
End Class
