''' <summary>
''' 日期/时间及累计数据: shows the controller's clock and totals from the monitoring registers of step
''' 2 (RealTimeData) and writes new ones: each write button fills JZDataBuf with the words from
''' the first register of its block on and sets ComCmd.WriteJZData to the station address in the
''' upper 16 bits and that register in the lower 16; step 11 then asks for the password and
''' writes every word that is not &amp;HFFFF.
''' </summary>
Public Class Frm_Calibrate_DateTime

    ' The new-value boxes take the module's values once, at the first refresh with live data.
    Dim Filled As Boolean

    Private Sub Frm_Calibrate_DateTime_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If InitValue(1) = 0 Then
            Groupbox1.Text = "累计运行" : Label1.Text = "累计运行小时" : Label2.Text = "累计运行分钟" : Label3.Text = "累计开机次数"
            Groupbox2.Text = "日期/时间" : Label7.Text = "控制器时间" : Button5.Text = "电脑时间"
            Groupbox3.Text = "累计电能" : Label9.Text = "累计电能 kWh" : Label10.Text = "累计电能 kvarh" : Label11.Text = "累计电能 kVAh"
            Groupbox4.Text = "维护" : Label15.Text = "维护剩余时间 (小时)"
            For Each b As Button In New Button() {Button1, Button2, Button3, Button4}
                b.Text = "写入"
            Next
        Else
            Groupbox1.Text = "Accumulated Run" : Label1.Text = "Run Hours" : Label2.Text = "Run Minutes" : Label3.Text = "Number of Starts"
            Groupbox2.Text = "Date/Time" : Label7.Text = "Controller Time" : Button5.Text = "PC Time"
            Groupbox3.Text = "Accumulated Energy" : Label9.Text = "Energy kWh" : Label10.Text = "Energy kvarh" : Label11.Text = "Energy kVAh"
            Groupbox4.Text = "Maintenance" : Label15.Text = "Maintenance Due (h)"
            For Each b As Button In New Button() {Button1, Button2, Button3, Button4}
                b.Text = "Write"
            Next
        End If
        DateTimePicker1.Value = Now
        Filled = False
        ShowData()
        TmrDisplay.Enabled = True
    End Sub

    Private Sub Frm_Calibrate_DateTime_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        TmrDisplay.Enabled = False
    End Sub

    Private Sub TmrDisplay_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TmrDisplay.Tick
        ShowData()
    End Sub

    ''' <summary>An unsigned 32-bit total from two words, low word first.</summary>
    Private Function LongData(ByVal index As Integer) As Long
        Return (CLng(RealTimeData(index + 1)) << 16) + RealTimeData(index)
    End Function

    Private Sub ShowData()
        If RealTimeData Is Nothing OrElse ComData_Err Or Com_Err Or RealTimeData(170) = 0 Then Exit Sub
        Label4.Text = RealTimeData(HGM7200_JianKong.累计运行小时) & " h"
        Label5.Text = RealTimeData(HGM7200_JianKong.累计运行分钟) & " min"
        Label6.Text = RealTimeData(HGM7200_JianKong.累计开机次数)
        Label8.Text = "20" & Format(RealTimeData(HGM7200_JianKong.控制器时间年), "00") & "-" & Format(RealTimeData(HGM7200_JianKong.控制器时间月), "00") & "-" & _
                      Format(RealTimeData(HGM7200_JianKong.控制器时间日), "00") & " " & Format(RealTimeData(HGM7200_JianKong.控制器时间时), "00") & ":" & _
                      Format(RealTimeData(HGM7200_JianKong.控制器时间分), "00") & ":" & Format(RealTimeData(HGM7200_JianKong.控制器时间秒), "00")
        Label12.Text = Format(LongData(HGM7200_JianKong.累计电能Kwh低) / 10, "0.0")
        Label13.Text = Format(LongData(HGM7200_JianKong.累计电能Kvarh低位) / 10, "0.0")
        Label14.Text = Format(LongData(HGM7200_JianKong.累计电能KVAh低位) / 10, "0.0")
        Label16.Text = RealTimeData(HGM7200_JianKong.维护剩余时间小时) & " h"
        If Not Filled Then
            NumericUpDown1.Value = RealTimeData(HGM7200_JianKong.累计运行小时)
            NumericUpDown2.Value = Math.Min(59, CInt(RealTimeData(HGM7200_JianKong.累计运行分钟)))
            NumericUpDown3.Value = RealTimeData(HGM7200_JianKong.累计开机次数)
            NumericUpDown4.Value = Math.Min(NumericUpDown4.Maximum, LongData(HGM7200_JianKong.累计电能Kwh低) / 10)
            NumericUpDown5.Value = Math.Min(NumericUpDown5.Maximum, LongData(HGM7200_JianKong.累计电能Kvarh低位) / 10)
            NumericUpDown6.Value = Math.Min(NumericUpDown6.Maximum, LongData(HGM7200_JianKong.累计电能KVAh低位) / 10)
            NumericUpDown7.Value = RealTimeData(HGM7200_JianKong.维护剩余时间小时)
            Filled = True
        End If
    End Sub

    ''' <summary>Hands words to step 11 for the registers from JianKongAddr + index on.</summary>
    Private Sub WriteWords(ByVal index As Integer, ByVal words() As UInt16)
        JZDataBuf = words
        ComCmd.WriteJZData = (CUInt(ModAddr) << 16) + JianKongAddr + index
    End Sub

    ''' <summary>Run hours, minutes (seconds left as they are) and the number of starts.</summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        WriteWords(HGM7200_JianKong.累计运行小时, New UInt16() {NumericUpDown1.Value, NumericUpDown2.Value, &HFFFF, NumericUpDown3.Value})
    End Sub

    ''' <summary>The clock: year (two digits), month, day, weekday (0 = Sunday), hour, minute, second.</summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Dim t As Date = DateTimePicker1.Value
        WriteWords(HGM7200_JianKong.控制器时间年, New UInt16() {t.Year Mod 100, t.Month, t.Day, t.DayOfWeek, t.Hour, t.Minute, t.Second})
    End Sub

    ''' <summary>kWh, kvarh and kVAh in tenths, each as two words, low word first.</summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Dim w(5) As UInt16
        Dim v() As Decimal = {NumericUpDown4.Value, NumericUpDown5.Value, NumericUpDown6.Value}
        For i As Integer = 0 To 2
            Dim n As Long = CLng(v(i) * 10)
            w(i * 2) = n And &HFFFF
            w(i * 2 + 1) = (n >> 16) And &HFFFF
        Next
        WriteWords(HGM7200_JianKong.累计电能Kwh低, w)
    End Sub

    ''' <summary>Maintenance time left: the hours given, minutes and seconds zero.</summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        WriteWords(HGM7200_JianKong.维护剩余时间小时, New UInt16() {NumericUpDown7.Value, 0, 0})
    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        DateTimePicker1.Value = Now
    End Sub

End Class
