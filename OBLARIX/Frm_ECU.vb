''' <summary>
''' ECU page (HGM7210 / HGM7220): IndataConfig 79, the ECU parameters shown, one bit each (default
''' &amp;HFFFF, all shown), and IndataConfig_V86 0-5 (HGM7200_Config_Engine_EXP: DPF regeneration,
''' DPF inhibit, low urea level warning), which the module holds from firmware 86 on.
''' </summary>
Public Class Frm_ECU

    Protected Overrides Sub BuildPage()
        Dim bits As New List(Of ConfigItem)
        For b = 0 To 15
            bits.Add(Bit(79, b).Named("ECU显示参数" & (b + 1), "ECU Parameter " & (b + 1)))
        Next
        AddGroup(Me, ItemName(79), bits.ToArray())
        AddGroup(Me, "",
                 Check(0).V86().Named("DPF再生设置", "DPF Regeneration"),
                 Check(1).V86().Named("DPF再生禁止设置", "DPF Regeneration Inhibit"),
                 Check(2).V86().Named("尿素液位低警告使能", "Low Urea Level Warn Enable"),
                 Num(3, 0, 0, 100).V86().Named("尿素液位低警告阈值(%)", "Low Urea Level Warn Threshold(%)"),
                 Num(4, 0, 0, 100).V86().Named("尿素液位低警告返回值(%)", "Low Urea Level Warn Return(%)"),
                 Num(5, 0, 0, 3600).V86().Named("尿素液位低警告延时值(s)", "Low Urea Level Warn Delay(s)"))
    End Sub
End Class
