''' <summary>
''' Alternative configuration ConfigIndex + 1 (ConfigIndex 0-2, set by TreeViewEvents from the
''' node): the ten entries at 851 + 10 * ConfigIndex (HGM7200_Config_Content): enable, mains and
''' generator AC system, rated voltages, rated frequencies (0.1 Hz), rated speed, current and power.
''' </summary>
Public Class Frm_Config

    ''' <summary>
    ''' The first IndataConfig index of the configuration this page edits.
    ''' </summary>
    Friend Shared Function ConfigBase() As Integer
        Return HGM7200_PY12 + (HGM7200_PY13 - HGM7200_PY12) * IIf(ConfigIndex <= 2, ConfigIndex, 0)
    End Function

    Protected Overrides Sub BuildPage()
        Dim b As Integer = ConfigBase()
        AddGroup(Me, Pick("配置", "Alternative ") & (b - HGM7200_PY12) \ 10 + 1, _
                 Check(b + HGM7200_Config_Content.使能设置), _
                 Choice(b + HGM7200_Config_Content.交流线制_市电, MainsType_C, MainsType_E), _
                 Choice(b + HGM7200_Config_Content.交流线制_发电, MainsType_C, MainsType_E), _
                 Num(b + HGM7200_Config_Content.额定电压_市电), _
                 Num(b + HGM7200_Config_Content.额定电压_发电), _
                 Num(b + HGM7200_Config_Content.额定频率_市电, 1).Named("市电额定频率(Hz)", "Mains Rated Frequency(Hz)"), _
                 Num(b + HGM7200_Config_Content.额定频率_发电, 1).Named("发电额定频率(Hz)", "Gens Rated Frequency(Hz)"), _
                 Num(b + HGM7200_Config_Content.额定转速), _
                 Num(b + HGM7200_Config_Content.额定电流), _
                 Num(b + HGM7200_Config_Content.额定功率))
    End Sub

End Class
