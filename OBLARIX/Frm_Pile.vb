''' <summary>
''' 蓄电池组数据 (HGM7110-DC): battery pack A and B voltages, generator, charge and load current and
''' the charge countdowns from the monitoring registers of step 2 (RealTimeData 126-132 in 0.1 V /
''' 0.1 A, 237-240 in hours and minutes).
''' </summary>
Public Class Frm_Pile

    ''' <summary>
    ''' Labels are captioned in Chinese when InitValue(1) is 0, and ShowData runs once before the
    ''' timer starts, so the values appear without waiting for the first tick.
    ''' </summary>
    Private Sub Frm_Pile_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Both arrays hold nine names whose order matches the ValueLabels indexes ShowData fills:
        ' 0-3 voltages, 4-6 currents, 7-8 countdowns.
        Dim namesC() As String = {"1#电池组电压", "1#电池组补偿电压", "2#电池组电压", "2#电池组补偿电压", "发电电流", "充电电流", "负载电流", "充电间隔倒计时", "充电时间倒计时"}
        Dim namesE() As String = {"Acc. 1# Voltage", "Acc. 1# Compensated Voltage", "Acc. 2# Voltage", "Acc. 2# Compensated Voltage", "Gens Current", "Charge Current", "Load Current", "Charge Interval Left", "Charge Time Left"}
        GroupBox1.Text = IIf(InitValue(1) = 0, "蓄电池组数据", "Acc. Data")
        For i As Integer = 0 To 8
            NameLabels(i).Text = IIf(InitValue(1) = 0, namesC(i), namesE(i))
        Next
        ShowData()
        TmrDisplay.Enabled = True
    End Sub

    Private Sub Frm_Pile_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        TmrDisplay.Enabled = False
    End Sub

    Private Sub TmrDisplay_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TmrDisplay.Tick
        ShowData()
    End Sub

    Private Sub ShowData()
        ' With no data or a communication error it returns at once, leaving the last shown values
        ' in place.
        If RealTimeData Is Nothing OrElse ComData_Err Or Com_Err Then Exit Sub
        For i As Integer = 0 To 3
            ' Offsets 0-3 from 蓄电池组A电压 hold raw tenths of a volt, so a reading of 275 shows as
            ' "27.5 V".
            ValueLabels(i).Text = Format(RealTimeData(HGM7200_JianKong.蓄电池组A电压 + i) / 10, "0.0") & " V"
        Next
        For i As Integer = 4 To 6
            ' Offsets 4-6 from the same base go through Cint16 before the same divide-by-10
            ' scaling, unlike the voltages.
            ValueLabels(i).Text = Format(Cint16(RealTimeData(HGM7200_JianKong.蓄电池组A电压 + i)) / 10, "0.0") & " A"
        Next
        ' Countdowns are not scaled: the hour and minute registers are joined, so 3 and 15 show as
        ' "3h 15m".
        ValueLabels(7).Text = RealTimeData(HGM7200_JianKong.充电间隔倒计时时) & "h " & RealTimeData(HGM7200_JianKong.充电间隔倒计时分) & "m"
        ValueLabels(8).Text = RealTimeData(HGM7200_JianKong.充电时间倒计时时) & "h " & RealTimeData(HGM7200_JianKong.充电时间倒计时分) & "m"
    End Sub

End Class
