' Turns a tree-node caption, in Chinese or English, into the page form to show, adjusts that
' form's panels, captions or index labels for the chosen item, then opens it maximized inside this
' window. Many captions share one form and differ only in which panel is visible, which checkbox
' texts are set or which number is written into a label. The chosen form is kept in the shared
' variable fr, which every branch reassigns before the common display steps at the end.
' InitValue(0) supplies both the window title and the model test for some branches, and
' InitValue(1) picks the caption language.
Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

#Region "窗口事件"
    Public Sub TreeViewEvents(ByVal TextStr As String)
        ' The title is reset on every call so that the version suffix added near the end does not
        ' pile up over repeated clicks.
        Me.Text = InitValue(0)
        Select Case TextStr
            Case "模块配置", "Edit Config"
                ' Values ending in "20" go to the mains panel. "HGM7120A" and "HGM7221" do not end
                ' in "20", so they are listed by name. Any other value opens the timer page.
                If InitValue(0).EndsWith("20") Or InitValue(0) = "HGM7120A" Or InitValue(0) = "HGM7221" Then
                    With Frm_Mains
                        .Panel1.Visible = True
                        .Panel2.Visible = False
                    End With
                    fr = Frm_Mains
                Else
                    fr = Frm_StateDelay
                End If
            Case "市电设置", "市电选项", "Mains", "Mains Options"
                With Frm_Mains
                    .Panel1.Visible = True
                    .Panel2.Visible = False
                End With
                fr = Frm_Mains
            Case "市电电压", "Mains Voltage"
                With Frm_Mains
                    ' The form is shrunk to Panel2's size and Panel2 is moved to the top-left
                    ' corner, so the voltage panel fills the page while Panel1 is hidden.
                    .Size = .Panel2.Size
                    .Panel2.Location = New Point(2, 0)
                    .Panel2.Anchor = AnchorStyles.Top
                    ' When InitValue(1) is 0 the checkbox captions are in Chinese; any other value
                    ' gives the English text.
                    .CheckBox3.Text = IIf(InitValue(1) = 0, "市电过压", "Over Voltage")
                    .CheckBox4.Text = IIf(InitValue(1) = 0, "市电欠压", "Under Voltage")
                    .Panel2.Visible = True
                    .Panel1.Visible = False
                End With
                fr = Frm_Mains
            Case "市电频率", "Mains Frequency"
                With Frm_Mains
                    .Size = .Panel2.Size
                    .Panel2.Location = New Point(2, 0)
                    .Panel2.Anchor = AnchorStyles.Top
                    ' The same two checkboxes used for mains voltage are relabelled here, so only
                    ' their captions tell frequency apart from voltage.
                    .CheckBox3.Text = IIf(InitValue(1) = 0, "市电过频", "Over Frequency")
                    .CheckBox4.Text = IIf(InitValue(1) = 0, "市电欠频", "Under Frequency")
                    .Panel2.Visible = True
                    .Panel1.Visible = False
                End With
                fr = Frm_Mains
            Case "定时器设置", "Timers"
                fr = Frm_StateDelay
            Case "发动机设置", "发动机选项", "Engine", "Engine Options"
                fr = Frm_Engine
            Case "ECU参数显示设置", "ECU參數顯示設置", "ECU Parameter Display"
                fr = Frm_ECU
            Case "发动机电池电压", "Engine Battery Voltage"
                fr = Frm_Volt
            Case "转速设置", "Speed Settings"
                fr = Frm_Engine_Speed
            Case "发电机设置", "发电机选项", "Generator", "Gens Options"
                With Frm_Gens
                    .Panel1.Visible = True
                    .Panel2.Visible = False
                End With
                fr = Frm_Gens
            Case "发电机电压", "Gens Voltage"
                With Frm_Gens
                    ' All four checkboxes are shared between the voltage and frequency pages, and
                    ' only their captions are changed.
                    .CheckBox3.Text = IIf(InitValue(1) = 0, "过压警告", "Over Voltage Warn")
                    .CheckBox4.Text = IIf(InitValue(1) = 0, "欠压警告", "Under Voltage Warn")
                    .CheckBox8.Text = IIf(InitValue(1) = 0, "欠压停机", "Under Voltage Shutdown")
                    .CheckBox7.Text = IIf(InitValue(1) = 0, "过压停机", "Over Voltage Shutdown")
                    ' Unlike the mains form, Panel2 takes Panel1's current position and the form
                    ' size is left as it is.
                    .Panel2.Location = .Panel1.Location
                    .Panel2.Anchor = AnchorStyles.Top
                    .Panel2.Visible = True
                    .Panel1.Visible = False
                End With
                fr = Frm_Gens
            Case "发电机频率", "Gens Frequency"
                With Frm_Gens
                    .CheckBox3.Text = IIf(InitValue(1) = 0, "过频警告", "Over Frequency Warn")
                    .CheckBox4.Text = IIf(InitValue(1) = 0, "欠频警告", "Under Frequency Warn")
                    .CheckBox8.Text = IIf(InitValue(1) = 0, "欠频停机", "Under Frequency Shutdown")
                    .CheckBox7.Text = IIf(InitValue(1) = 0, "过频停机", "Over Frequency Shutdown")
                    .Panel2.Location = .Panel1.Location
                    .Panel2.Anchor = AnchorStyles.Top
                    .Panel2.Visible = True
                    .Panel1.Visible = False
                End With
                fr = Frm_Gens
            Case "负载设置", "Load"
                fr = Frm_Loads
            Case "开关设置", "Switch"
                fr = Frm_ATS1
            Case "模块设置", "Module"
                fr = Frm_Module
            Case "GSM设置", "GSM"
                fr = Frm_GSM
            Case "调度设置", "Scheduled", "维护设置", "Maintenance"
                fr = Frm_Start
            Case "定时不开机及维护设置", "Stop"
                fr = Frm_Stop
            Case "输入口设置", "开关量输入口设置", "Digital Inputs"
                fr = Frm_Input
            Case "模拟传感器设置", "Sensor", "温度传感器", "Temperature Sensor"
                fr = Frm_Sensor_Temp
            Case "压力传感器", "Oil Pressure Sensor"
                fr = Frm_Sensor_Oil
            Case "液位传感器", "Fuel Level Sensor"
                fr = Frm_Sensor_Level
            Case "可编程传感器1", "Config Sensor 1"
                ' Both programmable-sensor captions open the same form, and the group box caption
                ' is the only thing that tells sensor 1 from sensor 2.
                Frm_Sensor1.GroupBox1.Text = TextStr
                fr = Frm_Sensor1
            Case "可编程传感器2", "Config Sensor 2"
                Frm_Sensor1.GroupBox1.Text = TextStr
                fr = Frm_Sensor1
            Case "继电器输出口设置", "Relay Outputs"
                fr = Frm_Out_Relay
            Case "自定义时间段输出1", "UserDefinedTime1"
                ' Label16 carries the output number, 1 to 6, into the shared form for user-defined
                ' time outputs.
                Frm_Out_Delay_User.Label16.Text = "1"
                fr = Frm_Out_Delay_User
            Case "自定义时间段输出2", "UserDefinedTime2"
                Frm_Out_Delay_User.Label16.Text = "2"
                fr = Frm_Out_Delay_User
            Case "自定义时间段输出3", "UserDefinedTime3"
                Frm_Out_Delay_User.Label16.Text = "3"
                fr = Frm_Out_Delay_User
            Case "自定义时间段输出4", "UserDefinedTime4"
                Frm_Out_Delay_User.Label16.Text = "4"
                fr = Frm_Out_Delay_User
            Case "自定义时间段输出5", "UserDefinedTime5"
                Frm_Out_Delay_User.Label16.Text = "5"
                fr = Frm_Out_Delay_User
            Case "自定义时间段输出6", "UserDefinedTime6"
                Frm_Out_Delay_User.Label16.Text = "6"
                fr = Frm_Out_Delay_User
            Case "自定义组合输出1-2", "UserCombiOutput1-2"
                ' Label70 and Label69 hold the two output numbers of the pair shown, for example 3
                ' and 4 for "UserCombiOutput3-4".
                Frm_Out_Relay_Com.Label70.Text = "1"
                Frm_Out_Relay_Com.Label69.Text = "2"
                fr = Frm_Out_Relay_Com
            Case "自定义组合输出3-4", "UserCombiOutput3-4"
                Frm_Out_Relay_Com.Label70.Text = "3"
                Frm_Out_Relay_Com.Label69.Text = "4"
                fr = Frm_Out_Relay_Com
            Case "自定义组合输出5-6", "UserCombiOutput5-6"
                Frm_Out_Relay_Com.Label70.Text = "5"
                Frm_Out_Relay_Com.Label69.Text = "6"
                fr = Frm_Out_Relay_Com
            Case "模块监控", "模拟显示", "Module Monitoring", "Analog Display"
                ' The DC panel is used if either the real-time controller type or InitValue(0) is
                ' "HGM7110-DC".
                If RealTimeControlType = "HGM7110-DC" Or InitValue(0) = "HGM7110-DC" Then
                    fr = Frm_7110DC面板
                Else
                    fr = Frm_面板
                End If
            Case "发电机组状态", "Generator Status"
                fr = Frm_实时1
            Case "数据显示", "Data Display"
                fr = Frm_实时
            Case "历史记录及模块信息", "Event Log And Module Info", "模块信息", "Module Info"
                fr = Frm_Event
            Case "模块校准", "日期/时间及累计数据", "Module Adjust", "Data/Time And Accumulation"
                ' For codes 7200, 7101 and 7201 the form is left as it is. For 7100, Groupbox2 is
                ' hidden and the two group boxes below it move up by its height to close the gap.
                If RealTimeData(170) = 7200 Or RealTimeData(170) = 7101 Or RealTimeData(170) = 7201 Then
                ElseIf RealTimeData(170) = 7100 Then
                    With Frm_Calibrate_DateTime
                        .Groupbox2.Visible = False
                        .Groupbox3.Top = .Groupbox3.Top - .Groupbox2.Height
                        .Groupbox4.Top = .Groupbox4.Top - .Groupbox2.Height
                    End With
                End If
                fr = Frm_Calibrate_DateTime
            Case "数据校准", "Data Adjust"
                fr = Frm_Calibrate_VoltCurrent
            Case "选择性配置", "Alternative Config"
                ' The parent entry selects configuration index 0.
                ConfigIndex = 0
                fr = Frm_Config
            Case "配置1", "配置2", "配置3", "Alternative 1", "Alternative 2", "Alternative 3"
                ' Each alternative entry passes its position among its sibling nodes as the
                ' configuration index.
                ConfigIndex = TreeView1.SelectedNode.Index
                fr = Frm_Config
            Case "蓄电池组设置", "充电设置", "Acc. Config", "Charge Config"
                fr = Frm_ChargeSet
            Case "充电电压及电流设置", "Voltage and Current"
                fr = Frm_VoltCurr
            Case "1#电池组", "Acc. 1#"
                fr = Frm_PileA
            Case "2#电池组", "Acc. 2#"
                fr = Frm_PileB
            Case "控制设置", "Control Config"
                fr = Frm_Control
            Case "蓄电池组数据", "Acc. Data"
                fr = Frm_Pile
            Case "单位设置", "Unit Set"
                fr = Frm_Unit
            ' An unknown caption leaves before any shared display step, so fr keeps its previous
            ' form and the title stays without the version suffix.
            Case Else : Exit Sub
        End Select
        ' The application's product version is appended to the title once per successful call.
        Me.Text = Me.Text + "  V" + System.Windows.Forms.Application.ProductVersion.ToString
        fr.Text = TextStr
        Label1.Text = TextStr
        fr.AutoScroll = True
        ' Auto-sizing follows the shared PageAutoSize setting, and GrowAndShrink lets the page
        ' both expand and contract to fit its contents.
        fr.AutoSize = PageAutoSize
        fr.AutoSizeMode = AutoSizeMode.GrowAndShrink
        ' The form must be made an MDI child before Show so that it opens inside this window.
        ' ControlBox off and Maximized make it fill the client area without its own window
        ' buttons.
        fr.MdiParent = Me
        fr.ControlBox = False
        fr.WindowState = FormWindowState.Maximized
        fr.Show()
    End Sub

#End Region
End Class
