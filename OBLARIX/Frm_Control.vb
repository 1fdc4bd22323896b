''' <summary>
''' HGM7110-DC control settings (HGM7200_Config_Pile, IndataConfig 935-952): system mode, battery
''' switch mode, control mode (GOV / PWM / AVR), and the GOV, AVR and PWM output and loop settings.
''' </summary>
Public Class Frm_Control

    Protected Overrides Sub BuildPage()
        ' p is the pile block's base, and each entry's IndataConfig index is p plus its
        ' HGM7200_Config_Pile member, so changing p moves every item on this page together.
        Dim p As Integer = HGM7200_PY15
        ' Only the first group takes a translated caption from Pick; the GOV, AVR and PWM captions
        ' below read the same in both languages.
        AddGroup(Me, Pick("控制设置", "Control Config"), _
                 Choice(p + HGM7200_Config_Pile.系统应用模式, PileSysMode_C, PileSysMode_E), _
                 Choice(p + HGM7200_Config_Pile.双电池组切换模式, PileSwitchMode_C, PileSwitchMode_E), _
                 Choice(p + HGM7200_Config_Pile.控制方式, PileControl_C, PileControl_E))
        ' The GOV and AVR groups list matching entries in the same order (output centre, range,
        ' interface type, gain, stability, derivative), and both share the Pile_InterfaceType
        ' tables.
        AddGroup(Me, "GOV", _
                 Num(p + HGM7200_Config_Pile.GOV电压输出中心), _
                 Num(p + HGM7200_Config_Pile.GOV电压输出范围), _
                 Choice(p + HGM7200_Config_Pile.调速板接口类型, Pile_InterfaceType_C, Pile_InterfaceType_E), _
                 Num(p + HGM7200_Config_Pile.GOV增益), _
                 Num(p + HGM7200_Config_Pile.GOV稳定度), _
                 Num(p + HGM7200_Config_Pile.GOV微分系数))
        AddGroup(Me, "AVR", _
                 Num(p + HGM7200_Config_Pile.AVR电压输出中心), _
                 Num(p + HGM7200_Config_Pile.AVR电压输出范围), _
                 Choice(p + HGM7200_Config_Pile.调压板接口类型, Pile_InterfaceType_C, Pile_InterfaceType_E), _
                 Num(p + HGM7200_Config_Pile.AVR增益), _
                 Num(p + HGM7200_Config_Pile.AVR稳定度), _
                 Num(p + HGM7200_Config_Pile.AVR微分系数))
        ' PWM has only the three loop terms, with no output centre, range or interface type.
        AddGroup(Me, "PWM", _
                 Num(p + HGM7200_Config_Pile.PWM增益), _
                 Num(p + HGM7200_Config_Pile.PWM稳定度), _
                 Num(p + HGM7200_Config_Pile.PWM微分系数))
    End Sub

End Class
