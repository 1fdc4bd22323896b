' Builds the real-time input/output view: Load arranges the group boxes, runs the setup helpers
' and then InputOutput, which names each input and output channel and decides which channel
' buttons and picture boxes appear. When communication works, names come from configuration words
' in ModConfig passed through DInItemStr and OutItemStr. When ComData_Err or Com_Err is set,
' generic "Input n"/"Output n" text is used instead, in the language picked by InitValue(1). The
' identifier in RealTimeData(170), together with RealTimeControlType, decides whether the extra
' channels (inputs 6–7, outputs 5–6) and the picture boxes are shown. The shared tables and error
' flags are read when InputOutput runs, so they must already hold current values before Load.
Partial Class Frm_实时1
    Inherits System.Windows.Forms.Form

    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Label58 As System.Windows.Forms.Label
    Friend WithEvents Label59 As System.Windows.Forms.Label
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents FlowLayoutPanel1 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents Panel10 As System.Windows.Forms.Panel
    Friend WithEvents Panel11 As System.Windows.Forms.Panel
    Friend WithEvents Panel12 As System.Windows.Forms.Panel
    Friend WithEvents Panel13 As System.Windows.Forms.Panel
    Friend WithEvents Panel14 As System.Windows.Forms.Panel
    Friend WithEvents Label72 As System.Windows.Forms.Label
    Friend WithEvents Label71 As System.Windows.Forms.Label
    Friend WithEvents Label70 As System.Windows.Forms.Label
    Friend WithEvents Label67 As System.Windows.Forms.Label
    Friend WithEvents Label65 As System.Windows.Forms.Label
    Friend WithEvents Label64 As System.Windows.Forms.Label
    Friend WithEvents Label63 As System.Windows.Forms.Label
    Friend WithEvents Label61 As System.Windows.Forms.Label
    Friend WithEvents Label60 As System.Windows.Forms.Label
    Friend WithEvents Label57 As System.Windows.Forms.Label
    ''' <summary>
    ''' Refreshed from ModConfig(0) and ModConfig(80) each time InputOutput runs.
    ''' </summary>
    Dim MainsACSystem, GensACSystem As UShort
    Friend WithEvents PictureBox6 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox7 As System.Windows.Forms.PictureBox
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents Label66 As System.Windows.Forms.Label
    Friend WithEvents Label90 As System.Windows.Forms.Label
    Friend WithEvents GroupBox10 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox11 As System.Windows.Forms.GroupBox
    Friend WithEvents PictureBox18 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox19 As System.Windows.Forms.PictureBox
    Friend WithEvents Label82 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents TmrDisplay As System.Windows.Forms.Timer
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button12 As System.Windows.Forms.Button
    Friend WithEvents Button10 As System.Windows.Forms.Button
    Friend WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Button11 As System.Windows.Forms.Button
    Friend WithEvents Button9 As System.Windows.Forms.Button
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button

    Private Sub Frm_实时1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Set before the timer starts and before the helper calls below, so any of them that reads
        ' the flag sees it already set.
        ComCmd.RModeConfig = True   '用于MODBUS通讯中

        ' A Windows Forms timer ticks on the UI thread, so no Tick can run until Load returns, by
        ' which point InputOutput has already set the labels.
        TmrDisplay.Enabled = True
        ' GroupBox11 is hidden and GroupBox4 is moved to GroupBox10's top-left corner, so
        ' GroupBox4 takes that slot; only the position is copied, not the size.
        GroupBox11.Visible = False
        GroupBox4.Top = GroupBox10.Top
        GroupBox4.Left = GroupBox10.Left
        HGM_Action_Init()
        AlarmName()

        ' Runs after HGM_Action_Init and AlarmName and before ControlTypeVisible, so any
        ' visibility ControlTypeVisible sets on the same controls overrides what is set here.
        InputOutput()
        ControlTypeVisible()
    End Sub

    ''' <summary>
    ''' Sets channel captions and visibility from the communication state, the language setting and
    ''' the device identifier; the picture box section is reached only when communication is up.
    ''' </summary>
    Private Sub InputOutput()
        MainsACSystem = ModConfig(0)
        GensACSystem = ModConfig(80)

        ' Shown only when ModConfig(270) is exactly 1; any other value, such as 0 or 2, hides both
        ' the group box and Label90.
        GroupBox3.Visible = IIf(ModConfig(270) = 1, True, False)
        Label90.Visible = GroupBox3.Visible

        ' Either the identifier (7200 or 7201) or one of the three control type names is enough to
        ' show the extra channels. Identifier 7100 hides them, and any other identifier leaves
        ' their visibility unchanged.
        If (RealTimeData(170) = 7200) Or (RealTimeControlType = "HGM7110A") Or (RealTimeControlType = "HGM7120A") Or (RealTimeControlType = "HGM7110-DC") Or (RealTimeData(170) = 7201) Then
            '6路输入口和5路输出口只显示具体名称，不能设置配置，只能进入配置软件进行配置,只有上面的控制器才有这个功能
            If (ComData_Err Or Com_Err) Then '通讯不上则显示实时采集的配置参数
                ' If InitValue(1) is neither 0 nor 1, neither branch runs and the four labels keep
                ' their previous text.
                If (InitValue(1) = 0) Then
                    Label52.Text = "输入口 6"
                    Label51.Text = "输入口 7"
                    Label24.Text = "输出口 5"
                    Label82.Text = "输出口 6"
                ElseIf (InitValue(1) = 1) Then
                    Label52.Text = "Input 6"
                    Label51.Text = "Input 7"
                    Label24.Text = "Output 5"
                    Label82.Text = "Output 6"
                End If
            Else
                ' Each caption is the channel number followed by the name looked up for its
                ' configuration word, for example "6  " plus DInItemStr(ModConfig(660)).
                Label52.Text = "6  " + DInItemStr(ModConfig(660))
                Label51.Text = "7  " + DInItemStr(ModConfig(675))
                Label24.Text = "5  " + OutItemStr(ModConfig(774))
                Label82.Text = "6  " + OutItemStr(ModConfig(776))
            End If
            ' These labels become visible in both communication cases; only their text differs.
            Label52.Visible = True
            Label51.Visible = True
            Label24.Visible = True
            Label82.Visible = True
        ElseIf RealTimeData(170) = 7100 Then
            Label52.Visible = False
            Label51.Visible = False
            Label24.Visible = False
            Label82.Visible = False
        End If

        '5路输入输出口显示具体名称，可以设置配置
        '1-----5路输入口
        If (ComData_Err Or Com_Err) Then '通讯不上则显示实时采集的配置参数
            ' Same fallback as for the extra channels: an InitValue(1) other than 0 or 1 leaves
            ' all nine captions unchanged.
            If (InitValue(1) = 0) Then
                Label56.Text = "输入口 1"
                Label66.Text = "输入口 2"
                Label55.Text = "输入口 3"
                Label54.Text = "输入口 4"
                Label53.Text = "输入口 5"

                Label42.Text = "输出口 1"
                Label21.Text = "输出口 2"
                Label22.Text = "输出口 3"
                Label23.Text = "输出口 4"
            ElseIf (InitValue(1) = 1) Then
                Label56.Text = "Input 1"
                Label66.Text = "Input 2"
                Label55.Text = "Input 3"
                Label54.Text = "Input 4"
                Label53.Text = "Input 5"

                Label42.Text = "Output 1"
                Label21.Text = "Output 2"
                Label22.Text = "Output 3"
                Label23.Text = "Output 4"
            End If
            ' With communication down, all twelve buttons are hidden whatever the identifier, and
            ' the picture boxes are not touched.
            Button1.Visible = False
            Button2.Visible = False
            Button3.Visible = False
            Button4.Visible = False
            Button5.Visible = False
            Button6.Visible = False
            Button7.Visible = False
            Button8.Visible = False
            Button9.Visible = False
            Button10.Visible = False
            Button11.Visible = False
            Button12.Visible = False
        Else
            ' Input configuration words lie 15 apart (585, 600, 615, 630, 645, then 660 and 675
            ' above), while output words lie 2 apart (766 through 776).
            Label56.Text = "1  " + DInItemStr(ModConfig(585))
            Label66.Text = "2  " + DInItemStr(ModConfig(600))
            Label55.Text = "3  " + DInItemStr(ModConfig(615))
            Label54.Text = "4  " + DInItemStr(ModConfig(630))
            Label53.Text = "5  " + DInItemStr(ModConfig(645))

            '2------5路输出口
            Label42.Text = "1  " + OutItemStr(ModConfig(766))
            Label21.Text = "2  " + OutItemStr(ModConfig(768))
            Label22.Text = "3  " + OutItemStr(ModConfig(770))
            Label23.Text = "4  " + OutItemStr(ModConfig(772))

            ' Each output has a pair of buttons that appear only when its configuration word
            ' equals 26. For example, ModConfig(768) = 26 shows Button3 and Button4, and any other
            ' value hides them. The pairs are 766→1/2, 768→3/4, 770→5/6, 772→7/8, 774→9/10 and
            ' 776→11/12.
            If ModConfig(766) = 26 Then
                Button1.Visible = True
                Button2.Visible = True
            Else
                Button1.Visible = False
                Button2.Visible = False
            End If
            If ModConfig(768) = 26 Then
                Button3.Visible = True
                Button4.Visible = True
            Else
                Button3.Visible = False
                Button4.Visible = False
            End If
            If ModConfig(770) = 26 Then
                Button5.Visible = True
                Button6.Visible = True
            Else
                Button5.Visible = False
                Button6.Visible = False
            End If
            If ModConfig(772) = 26 Then
                Button7.Visible = True
                Button8.Visible = True
            Else
                Button7.Visible = False
                Button8.Visible = False
            End If

            ' This test uses only the identifier (7200, 7101 or 7201), not the control type names.
            ' A device of type "HGM7110A" with identifier 7100 therefore gets the output 5–6
            ' labels shown above while Buttons 9–12 are hidden here.
            If (RealTimeData(170) = 7200) Or (RealTimeData(170) = 7101) Or (RealTimeData(170) = 7201) Then
                If ModConfig(774) = 26 Then
                    Button9.Visible = True
                    Button10.Visible = True
                Else
                    Button9.Visible = False
                    Button10.Visible = False
                End If
                If ModConfig(776) = 26 Then
                    Button11.Visible = True
                    Button12.Visible = True
                Else
                    Button11.Visible = False
                    Button12.Visible = False
                End If
            ElseIf RealTimeData(170) = 7100 Then
                Button9.Visible = False
                Button10.Visible = False
                Button11.Visible = False
                Button12.Visible = False
            End If

            '判断是输出口是模拟还开关量
            If RealTimeData(170) = 7100 Then
                PictureBox6.Visible = False
                PictureBox7.Visible = False
                PictureBox18.Visible = False
                PictureBox19.Visible = False
            ElseIf (RealTimeData(170) = 7200) Or (RealTimeData(170) = 7101) Or (RealTimeData(170) = 7000) Or (RealTimeData(170) = 7201) Then
                PictureBox6.Visible = True
                PictureBox7.Visible = True
                PictureBox18.Visible = True
                PictureBox19.Visible = True
            End If
        End If
    End Sub
End Class
