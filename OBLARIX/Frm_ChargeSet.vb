''' <summary>
''' HGM7110-DC charge settings (HGM7200_Config_Pile, IndataConfig 913-918 and 925-934): temperature
''' compensation, charge start and stop (stop mode PileStopMode_C), charge over-current (action
''' Action_C), current increment, charge interval and charge time (action Action_C1).
''' </summary>
Public Class Frm_ChargeSet

    Protected Overrides Sub BuildPage()
        Dim p As Integer = HGM7200_PY15
        AddGroup(Me, Pick("充电设置", "Charge Config"), _
                 Num(p + HGM7200_Config_Pile.温度补偿系数), _
                 Num(p + HGM7200_Config_Pile.充电开机电压阈值), _
                 Num(p + HGM7200_Config_Pile.充电开机电压延时值), _
                 Choice(p + HGM7200_Config_Pile.充电停机方式, PileStopMode_C, PileStopMode_E), _
                 Num(p + HGM7200_Config_Pile.充电停机电压阈值), _
                 Num(p + HGM7200_Config_Pile.充电停机电压延时值))
        AddGroup(Me, "", _
                 Check(p + HGM7200_Config_Pile.充电过流使能), _
                 Num(p + HGM7200_Config_Pile.充电过流阈值), _
                 Choice(p + HGM7200_Config_Pile.充电过流动作, Action_C, Action_E), _
                 Num(p + HGM7200_Config_Pile.充电过流延时值), _
                 Num(p + HGM7200_Config_Pile.充电电流增量))
        AddGroup(Me, "", _
                 Check(p + HGM7200_Config_Pile.充电间隔使能), _
                 Num(p + HGM7200_Config_Pile.充电间隔时间))
        AddGroup(Me, "", _
                 Check(p + HGM7200_Config_Pile.充电时间使能), _
                 Choice(p + HGM7200_Config_Pile.充电时间动作, Action_C1, Action_E1), _
                 Num(p + HGM7200_Config_Pile.充电时间))
    End Sub

End Class
