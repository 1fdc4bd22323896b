Imports System.Reflection

''' <summary>
''' Monitoring and calibration pages: the panel's glyph table and LED rule, the keys'
''' remote commands, the data display, the event log, and the calibration writes handed to step
''' 11, each through the program's own code on the arrays the state machine fills.
''' </summary>
Public Class MonitorTests

    Private Shared Sub Invoke(ByVal target As Object, ByVal name As String)
        target.GetType().GetMethod(name, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public).Invoke(target, New Object() {target, EventArgs.Empty})
    End Sub

    ''' <summary>Raises a control's Click as a user's click does, without showing its form.</summary>
    Private Shared Sub Click(ByVal c As Control)
        c.GetType().GetMethod("OnClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(c, New Object() {EventArgs.Empty})
    End Sub

    Private Shared Function Red(ByVal pb As PictureBox) As Boolean
        Return CType(pb.Image, System.Drawing.Bitmap).GetPixel(8, 8).R > 200
    End Function

    Private Shared Sub Live()
        ComData_Err = False : Com_Err = False
        ReDim RealTimeData(240)
        ReDim BitData(46)
        ModAddr = 1
    End Sub

    <Fact>
    Public Sub FontsHGivesTheLcdAReadableAsciiTable()
        ' The program reads fonts.h once (Works, at the main form's load); its glyph counters run
        ' on from there, so a second read would fill nothing.
        If Si = 0 Then ReadWords()
        Assert.Equal(128, CInt(Si))
        ' "A" (5x7 columns 7E 11 11 11 7E) with its rows doubled on the 6x16 cell: the first
        ' column lights rows 3 to 14, bytes 0 (top half) and 6 (bottom half).
        Assert.Equal(&HF8, CInt(Ezk(&H41, 0)))
        Assert.Equal(&H7F, CInt(Ezk(&H41, 6)))
        Assert.Equal(0, CInt(Ezk(&H41, 5)))
        Assert.Equal(0, CInt(Ezk(&H20, 0)))
    End Sub

    <Fact>
    Public Sub PanelDisabledByTheLinkDownClosesWhenAnotherNodeIsChosen()
        My.MySettings.Default.ModName = "HGM7220"
        My.MySettings.Default.Update = "0"
        My.MySettings.Default.Languange = "0"
        My.MyProject.Forms.Frm_UpDate.Show()
        Dim main As FrmMain = My.MyProject.Forms.FrmMain
        main.TmrMain.Enabled = False
        main.TreeViewEvents("模拟显示")
        Dim panel As Form = fr
        Com_Err = True
        Invoke(panel, "TmrDisplay_Tick")
        Assert.False(panel.Enabled)
        main.TreeView1.SelectedNode = main.TreeView1.Nodes(0).Nodes(0)
        Com_Err = False
        Assert.True(panel.IsDisposed)
        Assert.NotSame(panel, fr)
        Assert.True(fr.Enabled)
    End Sub

    <Fact>
    Public Sub LedFollowsItsStatusBit()
        Live()
        Dim pb As New PictureBox
        BitData(43) = 1 << 4
        LedDisplayN(pb, 43, 4)
        Assert.True(Red(pb))
        LedDisplayN(pb, 43, 3)
        Assert.False(Red(pb))
        pb.Dispose()
        ' Word 0 bit 9 is the auto mode, the LED above the Auto key.
        BitData(0) = 1 << 9
        Assert.True(BitDataN(0, 9))
        Assert.False(BitDataN(0, 8))
    End Sub

    <Fact>
    Public Sub PanelKeysSetTheirRemoteCommands()
        Dim f As New Frm_面板
        Dim keys() As Label = {f.Label1, f.Label7, f.Label10, f.Label8, f.Label4, f.Label5, f.Label6, f.Label11}
        Dim codes() As Integer = {1, 2, 4, 5, 8, 12, 9, 13}
        For k As Integer = 0 To keys.Length - 1
            ComCmd.RemoteControl = 0
            Click(keys(k))
            Assert.Equal(codes(k), CInt(ComCmd.RemoteControl))
        Next
        ComCmd.RemoteControl = 0
        f.Dispose()
    End Sub

    <Fact>
    Public Sub DcPanelShowsTheBatteryPackLeds()
        Live()
        BitData(43) = (1 << 8) Or (1 << 11)
        Dim f As New Frm_7110DC面板
        Invoke(f, "TmrDisplay_Tick_DC")
        Assert.True(Red(f.PictureBox6))
        Assert.False(Red(f.PictureBox9))
        Assert.False(Red(f.PictureBox8))
        Assert.True(Red(f.PictureBox10))
        f.Dispose()
    End Sub

    <Fact>
    Public Sub GeneratorStatusListsTheSetAlarmBits()
        Live()
        InitValue(1) = "0"
        Initial_Value.HGM_Action_Init()
        Initial_Value.AlarmName()
        ' Alarm bit j is word j \ 16 + 1, bit j Mod 16, named by action 16 + j and listed by its
        ' ActionType (0 = shutdown, ListBox1).
        BitData(1) = 3
        Dim f As New Frm_实时1
        f.AlarmsDisplay()
        Assert.Equal(2, f.ListBox1.Items.Count)
        Assert.Equal(GetActionName(16), f.ListBox1.Items(0))
        Assert.Equal(GetActionName(17), f.ListBox1.Items(1))
        Assert.Equal("停机报警 (2)", f.Label43.Text)
        f.Dispose()
    End Sub

    <Fact>
    Public Sub GeneratorStatusButtonsSwitchRemoteOutputs()
        Dim f As New Frm_实时1
        Dim onOff() As Button = {f.Button5, f.Button6}
        ComCmd.RemoteControl = 0 : RemoteContorlFlag = 1
        Click(f.Button5)
        Assert.Equal(23, CInt(ComCmd.RemoteControl))
        Assert.Equal(1, CInt(RemoteContorlFlag))
        Click(f.Button6)
        Assert.Equal(23, CInt(ComCmd.RemoteControl))
        Assert.Equal(0, CInt(RemoteContorlFlag))
        ComCmd.RemoteControl = 0 : RemoteContorlFlag = 1
        f.Dispose()
    End Sub

    <Fact>
    Public Sub GeneratorStatusShowsTotalsOfTwoWords()
        Live()
        InitValue(0) = "HGM7220" : InitValue(1) = "0"
        ' kWh in tenths, high word at 157: 15 * 65536 + 4614 = 987654.
        RealTimeData(157) = 15 : RealTimeData(156) = 4614
        Dim f As New Frm_实时1
        Invoke(f, "TmrDisplay_Tick")
        Assert.Equal("98765.4", f.Label96.Text)
        f.Dispose()
    End Sub

    <Fact>
    Public Sub DataDisplayShowsReadingsWithUnits()
        Live()
        InitValue(1) = "0"
        RealTimeData(HGM7200_JianKong.市电频率) = 5000
        RealTimeData(HGM7200_JianKong.A相电流) = 850
        RealTimeData(HGM7200_JianKong.总有功功率低) = 530
        RealTimeData(HGM7200_JianKong.平均功率因数) = 90
        Dim f As New Frm_实时
        Invoke(f, "Frm_实时_Load")
        ' Each group box holds a name label and a value label per reading.
        Assert.Equal("市电频率", f.GroupBox1.Controls(12).Text)
        Assert.Equal("50.00 Hz", f.GroupBox1.Controls(13).Text)
        Assert.Equal("85.0 A", f.GroupBox3.Controls(1).Text)
        Assert.Equal("53.0 kW", f.GroupBox4.Controls(7).Text)
        Assert.Equal("0.90", f.GroupBox5.Controls(7).Text)
        f.Dispose()
    End Sub

    <Fact>
    Public Sub EventLogListsDecodedRecords()
        InitValue(1) = "0"
        Initial_Value.AlarmName()
        Assert.Equal("手动开机", EventLogName(0, 0))
        Assert.Equal("手动停机", EventLogName(0, 1))
        Assert.Equal(" ", EventLogName(3, 0))
        ReDim EventLog(2, 3)
        EventLog(0, 0) = Info(ParaSet.info_Text.开停机事件) : EventLog(0, 1) = EventLogName(0, 0) : EventLog(0, 2) = "2024-05-01" : EventLog(0, 3) = "08:30:00"
        EventLog(1, 0) = Info(ParaSet.info_Text.开停机事件) : EventLog(1, 1) = EventLogName(0, 1) : EventLog(1, 2) = "2024-05-01" : EventLog(1, 3) = "09:45:12"
        Dim f As New Frm_Event
        f.ReadLog()
        ' The third row was never filled (a read stopped by an unnamed record): not listed.
        Assert.Equal(2, f.DataGridView1.Rows.Count)
        Assert.Equal("手动停机", f.DataGridView1.Rows(1).Cells(1).Value)
        Assert.Equal("09:45:12", f.DataGridView1.Rows(1).Cells(3).Value)
        f.Dispose()
    End Sub

    <Fact>
    Public Sub EventLogButtonsSetReadAndClear()
        Dim f As New Frm_Event
        ComCmd.ReadEventLog = False
        Click(f.Button1)
        Assert.True(ComCmd.ReadEventLog)
        ComCmd.ReadEventLog = False
        f.Dispose()
    End Sub

    <Fact>
    Public Sub DateTimeWriteHandsTheClockToStep11()
        Live()
        Dim f As New Frm_Calibrate_DateTime
        Invoke(f, "Frm_Calibrate_DateTime_Load")
        f.DateTimePicker1.Value = New Date(2025, 3, 4, 5, 6, 7)
        Click(f.Button2)
        Assert.Equal(New UInt16() {25, 3, 4, 2, 5, 6, 7}, JZDataBuf)
        Assert.Equal(CUInt(&H10000 + 47 + 178), ComCmd.WriteJZData)
        ' Energy in tenths, two words each, low word first.
        f.NumericUpDown4.Value = 98765.4D
        Click(f.Button3)
        Assert.Equal(CUInt(&H10000 + 47 + 156), ComCmd.WriteJZData)
        Assert.Equal(987654 And &HFFFF, CInt(JZDataBuf(0)))
        Assert.Equal(987654 >> 16, CInt(JZDataBuf(1)))
        ComCmd.WriteJZData = 0
        f.Dispose()
    End Sub

    <Fact>
    Public Sub DataCalibrationWritesOnlyChangedCoefficientsAndTheMode()
        Live()
        Dim f As New Frm_Calibrate_VoltCurrent
        Invoke(f, "Frm_Calibrate_VoltCurrent_Load")
        Assert.True(ComCmd.ReadJZData)
        ' What step 10 leaves after its read.
        ReDim JZSJData(56)
        For i As Integer = 1 To 56 : JZSJData(i) = 1000 : Next
        Invoke(f, "TmrDisplay_Tick")
        Assert.Equal("1000", f.DataGridView1.Rows(12).Cells(1).Value)
        f.DataGridView1.Rows(12).Cells(2).Value = "1012"
        Click(f.Button1)
        Assert.Equal(CUInt(&H10000 + 9000), ComCmd.WriteJZData)
        Assert.Equal(&HFFFF, CInt(JZDataBuf(0)))
        Assert.Equal(1012, CInt(JZDataBuf(13)))
        Assert.Equal(&HFFFF, CInt(JZDataBuf(14)))
        ' Calibration mode: word 0 = 1, and step 10 leaves the choice alone until it is written.
        Click(f.RadioButton1)
        Assert.Equal(New UInt16() {1}, JZDataBuf)
        Assert.True(ControlTypeFlag)
        ComCmd.WriteJZData = 0 : ControlTypeFlag = False
        f.GetType().GetMethod("Frm_Calibrate_VoltCurrent_FormClosed", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(f, New Object() {f, New FormClosedEventArgs(CloseReason.UserClosing)})
        Assert.False(ComCmd.ReadJZData)
        f.Dispose()
    End Sub

    <Fact>
    Public Sub BatteryDataShowsPackVoltagesAndCurrents()
        Live()
        RealTimeData(HGM7200_JianKong.蓄电池组A电压) = 538
        RealTimeData(HGM7200_JianKong.负载电流) = 125
        Dim f As New Frm_Pile
        Invoke(f, "Frm_Pile_Load")
        Assert.Equal("53.8 V", f.ValueLabels(0).Text)
        Assert.Equal("12.5 A", f.ValueLabels(6).Text)
        f.Dispose()
    End Sub

End Class
