' Runs the main form's startup, shutdown, tool bar, port selection, polling timer, language
' switching and saving of the configuration as a text file. Load stops if a second copy is
' running, fills the address box with 1 to 254, builds the port list through ComCheck, applies the
' language and selects a tree node. Choosing a port, from the combo box or the menu, goes through
' ToolStripSplitButton1_SelectedIndexChanged, which records the choice and calls OpenCom. TmrMain
' then calls HGM7200_Main on each tick and shows the link state, while the read and write buttons
' only raise ComCmd flags. InitValue is shared state: index 0 holds the controller model text,
' index 1 the language code (0 leads to zh-CN, 1 to en-US) and index 2 the port name.
Option Strict Off
Option Explicit On

Imports System.IO
Imports System.IO.Ports.SerialPort

Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

#Region "主界面"

    '执行窗体关闭所需的功能

    Public Sub FrmMain_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        ' '保存配置文件
        SaveConfig()
        ' The IP address, module address and other settings are saved before the question is
        ' asked, so they persist even if the user cancels the close.
        My.Settings.IpAddress = IpAddr1.IpAddress
        My.Settings.ModAddr = ToolStripTextBox3.Text
        My.Settings.Save()
        Dim Result As MsgBoxResult
        Result = MsgBox(Info(ParaSet.info_Text.退出), MsgBoxStyle.OkCancel Or MsgBoxStyle.Information, Info(ParaSet.info_Text.警告))
        If Result = MsgBoxResult.Ok Then
            ' On OK the End statement that follows stops the whole program at once, so no further
            ' closing events run; Cancel keeps the form open.
            e.Cancel = False
            End
        ElseIf Result = MsgBoxResult.Cancel Then
            e.Cancel = True
        End If
    End Sub

#Region "安装键盘事件"

    ''' <summary>
    ''' Ctrl+J arrives as a line feed and Ctrl+Z as Chr(26), and any other key clears KeyName. So
    ''' Ctrl+J then Ctrl+Z gives "JZ" and toggles the extra child under tree node 2; Ctrl+Z then
    ''' Ctrl+J gives "ZJ" and does nothing.
    ''' </summary>
    Private Sub FrmMain_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        If e.KeyChar = vbLf Then
            KeyName &= "J"
        ElseIf e.KeyChar = Chr(26) Then
            KeyName &= "Z"
        Else
            KeyName = ""
        End If
        If KeyName = "JZ" Then
            ' If node 2 already holds a second child, that child is removed and node 1 is
            ' selected; otherwise a child with a language-dependent title is added, selected and
            ' recorded through ChildIndex and PNodeIndex.
            If TreeView1.Nodes.Item(2).Nodes.Count > 1 Then
                TreeView1.Nodes.Item(2).Nodes.Item(1).Remove()
                TreeView1.SelectedNode = TreeView1.Nodes.Item(1)
            Else
                If InitValue(1) = 0 Then
                    TreeView1.Nodes.Item(2).Nodes.Add("数据校准")
                Else
                    TreeView1.Nodes.Item(2).Nodes.Add("Data Adjust")
                End If
                TreeView1.SelectedNode = TreeView1.Nodes.Item(2).Nodes.Item(1)
                ChildIndex = 1
                PNodeIndex = 2
            End If
            KeyName = ""
        End If
    End Sub
#End Region

    Private Sub FrmMain_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim prog As String
        prog = System.Diagnostics.Process.GetCurrentProcess.ProcessName
        Dim iwenjian As Integer
        ' Only one copy may run. If another process has the same name, the user is told and this
        ' copy ends before it opens the port or saves any setting.
        Dim a As Integer = Process.GetProcessesByName(prog).Length
        If a > 1 Then
            MsgBox(Info(ParaSet.info_Text.是否打开此应用程序))
            End
        End If
        prog = vbNullString
        a = 0
        iwenjian = 0
        ToolStripTextBox3.BeginUpdate()
        ' The choices 1 to 254 match the range that ToolStripTextBox3_TextChanged enforces, so
        ' every listed value fits in a Byte.
        For iwenjian = 1 To 254
            ToolStripTextBox3.Items.Add(iwenjian)
        Next
        ToolStripTextBox3.EndUpdate()
        Works()
        IpAddr1.IpAddress = My.Settings.IpAddress
        ''端口初始化
        ComCheck()
        ''========菜单串口更新
        FreshMenuSelect((InitValue(0)), True)
        ClearTree()
        ' PerformClick runs the language handler as if the user had clicked it. LFlag is set True
        ' only after this, so later clicks also close the open page and reload it.
        If InitValue(1) = 0 Then
            中文ToolStripMenuItem.PerformClick()
        ElseIf InitValue(1) = 1 Then
            英文ToolStripMenuItem.PerformClick()
        End If
        LFlag = True
        ' Setting Text raises TextChanged, which clamps the saved address and stores it in
        ' ModAddr.
        ToolStripTextBox3.Text = My.Settings.ModAddr
        ''===选择需要连接的需要维护的模块
        If TreeView1.Nodes(0).Nodes.Count = 0 Then
            If InitValue(1) = 0 Then
                TreeView1.Nodes.Add("模块配置")
            Else
                TreeView1.Nodes.Add("Edit Config")
            End If
            ' When node 0 has no children, a config node is appended, the model defaults to
            ' HGM7110, the config-file label and box are hidden, and the menus are refreshed for
            ' that model.
            InitValue(0) = "HGM7110"
            ToolStripTextBox4.Text = ""
            ToolStripTextBox4.Visible = False
            ToolStripLabel4.Visible = False
            '//更新菜单
            FreshMenuSelect((InitValue(0)), True)
        End If
        TreeView1.Nodes.Item(0).Expand()
        ' Selecting node 1 assumes the tree holds at least two top-level nodes at this point.
        TreeView1.SelectedNode = TreeView1.Nodes.Item(1)
        Me.WindowState = FormWindowState.Maximized
        ' Called after maximizing because the tool bar may have been laid out again.
        PlaceIpAddr()
    End Sub

    ''' <summary>
    ''' The IP box (IpAddr1) lies over the tool bar, right after its label ToolStripLabel1, whose
    ''' right margin keeps the room free. Its place follows the label, whatever the language and
    ''' the font make the items before it.
    ''' </summary>
    Private Sub PlaceIpAddr()
        If IpAddr1 Is Nothing Then Exit Sub ' tool bar laid out while InitializeComponent runs
        ' Label bounds are relative to the tool strip, so the strip's Left is added; the extra 2
        ' leaves a small gap after the label.
        IpAddr1.Left = ToolStrip.Left + ToolStripLabel1.Bounds.Right + 2
        ' Centres the box vertically. For a 25-pixel strip and a 20-pixel box the offset is (25 -
        ' 20) \ 2 = 2. Math.Max keeps a taller box from starting above the strip.
        IpAddr1.Top = ToolStrip.Top + Math.Max(0, (ToolStrip.Height - IpAddr1.Height) \ 2)
    End Sub

    ''' <summary>
    ''' Language changes and shown or hidden items move the label, so the box is placed again after
    ''' every layout pass.
    ''' </summary>
    Private Sub ToolStrip_LayoutCompleted(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStrip.LayoutCompleted
        PlaceIpAddr()
    End Sub

    Private Sub ToolStripTextBox3_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripTextBox3.SelectedIndexChanged
        ' Items are 1 to 254, so CByte cannot overflow for a picked item.
        ModAddr = CByte(ToolStripTextBox3.Text)
    End Sub

    Private Sub ToolStripTextBox3_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripTextBox3.TextChanged
        ' Anything outside 1 to 254 becomes 1. Val gives 0 for text that is not a number, so "abc"
        ' gives 1, "300" gives 1 and "12" gives 12.
        ModAddr = CByte(IIf(Val(ToolStripTextBox3.Text) > 254 Or Val(ToolStripTextBox3.Text) < 1, 1, Val(ToolStripTextBox3.Text)))
        ' Str puts a leading space before a positive number, so the comparison is with that padded
        ' form; the box is then set to ModAddr's digits, so "300" is replaced by "1".
        If (ToolStripTextBox3.Text <> Str(ModAddr)) Then
            ToolStripTextBox3.Text = ModAddr
        End If
    End Sub

#End Region

#Region "端口检测"

    ''' <summary>
    ''' Both lists are rebuilt in the same order: TCP/IP at index 0, USB at 1, then the serial
    ''' ports. The menu click handler depends on this, because it uses a menu index as a combo
    ''' index. On Error Resume Next makes any failing step skip silently.
    ''' </summary>
    Sub ComCheck()
        '////加入端口号
        On Error Resume Next
        端口UToolStripMenuItem.DropDownItems.Clear()

        ToolStripSplitButton1.Items.Clear()
        '////加入TCP
        端口UToolStripMenuItem.DropDownItems.Add("TCP/IP")
        ToolStripSplitButton1.Items.Add("TCP/IP")
        '////加入USB
        端口UToolStripMenuItem.DropDownItems.Add("USB")
        ToolStripSplitButton1.Items.Add("USB")
        '////加入常规端口
        Dim wCom As Byte
        ' GetPortNames is the shared SerialPort method brought in by the Imports line.
        ToolStripSplitButton1.Items.AddRange(GetPortNames)
        For wCom = 0 To System.IO.Ports.SerialPort.GetPortNames.GetLongLength(0) - 1
            端口UToolStripMenuItem.DropDownItems.Add(GetPortNames(wCom))
        Next

        '=========没有端口时
        If ToolStripSplitButton1.Items.Count > 0 Then
            ' With no saved port, index 0 (TCP/IP) is chosen. A saved name missing from the new
            ' list leaves SelectedItem as Nothing, so index 0 is used then too. A changed index
            ' raises SelectedIndexChanged, which calls OpenCom.
            If Len(InitValue(2)) = 0 Then
                ToolStripSplitButton1.SelectedIndex = 0
                端口UToolStripMenuItem.DropDownItems.Item(0).Select()
            Else
                ToolStripSplitButton1.SelectedItem = InitValue(2)
                If ToolStripSplitButton1.SelectedItem Is Nothing Then
                    ToolStripSplitButton1.SelectedIndex = 0
                End If
            End If
            ' OpenCom is called here as well unless USB_Com is set.
            If Not USB_Com Then
                '串口已经安装则开始通信
                OpenCom()
            End If

        End If
    End Sub

    ''' <summary>
    ''' The index of the clicked menu item is used directly as the combo box index.
    ''' </summary>
    Private Sub 端口UToolStripMenuItem_DropDownItemClicked_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles 端口UToolStripMenuItem.DropDownItemClicked
        ' The loop stops at the first match. Because ComCheck adds items to both lists in the same
        ' order, the loop index is also the combo box index.
        Dim wCom As Byte
        For wCom = 0 To 端口UToolStripMenuItem.DropDownItems.Count - 1
            If 端口UToolStripMenuItem.DropDownItems.Item(wCom) Is CType(e, ToolStripItemClickedEventArgs).ClickedItem Then
                ToolStripSplitButton1.SelectedIndex = wCom
                Exit For
            End If
        Next
    End Sub

    ''' <summary>
    ''' Highlights the menu entry that matches the current combo selection, using the same shared
    ''' order.
    ''' </summary>
    Private Sub 端口UToolStripMenuItem_DropDownOpening(ByVal sender As Object, ByVal e As System.EventArgs) Handles 端口UToolStripMenuItem.DropDownOpening
        端口UToolStripMenuItem.DropDownItems.Item(ToolStripSplitButton1.SelectedIndex).Select()
    End Sub


#End Region

    ''' <summary>
    ''' The port name is stored as the combo's Text. USB hides the address and IP controls, TCP/IP
    ''' shows both, and a serial port shows only the module address. OpenCom then reopens the link
    ''' with the new choice.
    ''' </summary>
    Private Sub ToolStripSplitButton1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripSplitButton1.SelectedIndexChanged
        InitValue(2) = ToolStripSplitButton1.Text

        Select Case InitValue(2)
            Case "USB"
                ToolStripLabel3.Visible = False
                ToolStripTextBox3.Visible = False
                ToolStripLabel1.Visible = False
                IpAddr1.Visible = False
            Case "TCP/IP"
                ToolStripLabel3.Visible = True
                ToolStripTextBox3.Visible = True
                ToolStripLabel1.Visible = True
                PlaceIpAddr()
                IpAddr1.Visible = True
            Case Else
                ToolStripLabel3.Visible = True
                ToolStripTextBox3.Visible = True
                ToolStripLabel1.Visible = False
                IpAddr1.Visible = False
        End Select

        OpenCom()

    End Sub

    ''' <summary>
    ''' The timer stops itself while it works. MsgBox further down runs a message loop, and a
    ''' running timer would start new ticks inside this one.
    ''' </summary>
    Private Sub TmrMain_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TmrMain.Tick
        '检查通讯状态,通讯不上显示红色
        TmrMain.Stop()
        HGM7200_Main()
        If ComData_Err Or Com_Err Then
            ' On error, ticks come every 500 ms, and Tag flips between 0 and 1 so the status image
            ' alternates between two pictures, making it blink.
            TmrMain.Interval = 500
            With ToolStripStatusLabel2
                .Text = Info(ParaSet.info_Text.未连接)
                ToolStripButton9.Enabled = False
                ToolStripButton8.Enabled = False
                写入配置WToolStripMenuItem.Enabled = False
                读取配置RToolStripMenuItem.Enabled = False
                If .Tag = 1 Then
                    .Image = My.Resources.通讯连接
                    .Tag = 0
                Else
                    .Image = My.Resources.通讯故障
                    .Tag = 1
                End If
            End With
            ' If a read or write of the configuration was in progress, its progress bar and button
            ' are hidden.
            If ComCmd.RModeConfig Or ComCmd.WConfig Then
                ToolStripProgressBar1.Visible = False
                Button1.Visible = False
            End If
            ToolStripStatusLabel6.Visible = False
        Else
            ' While connected, the timer polls again every 5 ms.
            TmrMain.Interval = 5
            ToolStripStatusLabel2.Text = Info(ParaSet.info_Text.已连接) & " - " & (RealTimeControlType)
            ToolStripStatusLabel2.Image = My.Resources.通讯正常
            ToolStripButton9.Enabled = True
            读取配置RToolStripMenuItem.Enabled = True
            ' Writing stays disabled while the page in fr is Frm_实时1 or Frm_实时; reading is allowed
            ' on every page.
            If fr.Name = "Frm_实时1" Or fr.Name = "Frm_实时" Then
                ToolStripButton8.Enabled = False
                写入配置WToolStripMenuItem.Enabled = False
            Else
                ToolStripButton8.Enabled = True
                写入配置WToolStripMenuItem.Enabled = True
            End If
            With ToolStripStatusLabel6
                ' Only the first true bit of BitDataN(0, 1) to (0, 4) is shown, in that order of
                ' priority. With none set, the label is hidden.
                If BitDataN(0, 1) Then
                    .Visible = True
                    .Text = Info(ParaSet.info_Text.停机报警)
                    .ForeColor = Color.White
                    .BackColor = Color.Red
                ElseIf BitDataN(0, 2) Then
                    .Visible = True
                    .Text = Info(ParaSet.info_Text.警告报警)
                    .ForeColor = Color.Black
                    .BackColor = Color.Yellow
                ElseIf BitDataN(0, 3) Then
                    .Visible = True
                    .Text = Info(ParaSet.info_Text.跳闸报警)
                    .ForeColor = Color.White
                    .BackColor = Color.Purple
                ElseIf BitDataN(0, 4) Then
                    .Visible = True
                    .Text = Info(ParaSet.info_Text.跳闸不停机报警)
                    .ForeColor = Color.White
                    .BackColor = Color.Purple
                Else
                    .Text = ""
                    .Visible = False
                End If
            End With
            ' Asks once, after the first good poll where RealTimeData(170) > 0 and WorkNum is 1.
            ' FirstConnect is set True whether or not the user accepts, so the question is not
            ' repeated.
            If Not FirstConnect And RealTimeData(170) > 0 And WorkNum = 1 Then
                If MsgBox(Info(ParaSet.info_Text.通讯已连接是否读取配置), vbOKCancel Or MsgBoxStyle.Information) = MsgBoxResult.Ok Then
                    ComCmd.RConfig = True
                    WorkNum = 5
                End If
                FirstConnect = True
            End If

        End If
        TmrMain.Start()

    End Sub

#Region "头"
    ''###########菜单
    ''====帮助
    Private Sub ContentsToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ContentsToolStripMenuItem.Click
        OpenHelp()
    End Sub
    ''' <summary>
    ''' Any language code other than 0 opens the US help file.
    ''' </summary>
    Sub OpenHelp()
        Dim FileName As String
        FileName = ""
        If InitValue(1) = 0 Then
            FileName = Application.StartupPath & "\Help_CN.chm"
        ElseIf InitValue(1) = 1 Then
            FileName = Application.StartupPath & "\Help_US.chm"
        Else
            FileName = Application.StartupPath & "\Help_US.chm"
        End If
        ' Without the file the help viewer has nothing to show: say which file is missing.
        If Not IO.File.Exists(FileName) Then
            MsgBox(Info(ParaSet.info_Text.文件不存在) & ": " & FileName, MsgBoxStyle.Exclamation, Info(ParaSet.info_Text.提示))
            Exit Sub
        End If
        Help.ShowHelp(Me, FileName)
    End Sub
#End Region

#Region "按钮"
    ''' <summary>
    ''' Only sets ComCmd.RConfig; nothing in this handler talks to the module itself.
    ''' </summary>
    Private Sub ToolStripButton9_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripButton9.Click, 读取配置RToolStripMenuItem.Click
        ComCmd.RConfig = True

    End Sub

    '============写入配置时极其慎重
    Private Sub ToolStripButton8_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripButton8.Click, 写入配置WToolStripMenuItem.Click

        ' After confirmation, levels 0 and 3 must pass the modal InPW dialog, which is expected to
        ' change OperatePower. Only levels 1, 2, 4 and 5 then raise the three flags that request a
        ' write.
        If MsgBox(Info(ParaSet.info_Text.确认将配置写入模块_非专业人员请勿操作), MsgBoxStyle.OkCancel Or MsgBoxStyle.Critical Or MsgBoxStyle.Question, Info(ParaSet.info_Text.警告)) = MsgBoxResult.Ok Then
            If OperatePower = 0 Or OperatePower = 3 Then
                InPW.ShowDialog()
            End If
            If OperatePower = 1 Or OperatePower = 2 Or OperatePower = 4 Or OperatePower = 5 Then

                WriteZiKuFlag = True
                ComCmd.RModeConfig = True

                ComCmd.WConfig = True
            Else
                MsgBox(Info(ParaSet.info_Text.密码错误或无权操作), MsgBoxStyle.Information, Info(ParaSet.info_Text.提示))
            End If
        End If
    End Sub

    Private Sub ToolStripButton7_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripButton7.Click
        ' Rescans the ports and rebuilds both lists, which may reopen the link.
        ComCheck()
    End Sub
#End Region

    ''===================
    Private Sub 中文ToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles 中文ToolStripMenuItem.Click
        ' Before LFlag is set, only the tree and the form's texts change. After that, the open
        ' page is closed and relabeled. If it was the calibration page, it is shown again as a
        ' maximized MDI child with a Chinese title. The About page and all other pages fall into
        ' the empty first branch and are not reopened.
        Try
            '    '=========设置菜单,并切换语言
            英文ToolStripMenuItem.Checked = False
            中文ToolStripMenuItem.Checked = True
            InitValue(1) = 0

            If Not LFlag Then
                TreeLanguage()
                changeLanguage("zh-CN", Me)
                Exit Sub
            End If
            ClosePage()
            TreeLanguage()
            changeLanguage("zh-CN", Me)
            If Not fr.Name = "Frm_Calibrate_VoltCurrent" And Not fr.Name = "Frm_About" Then
            ElseIf fr.Name = "Frm_Calibrate_VoltCurrent" Then
                fr = Frm_Calibrate_VoltCurrent
                fr.Text = "数据校准"
                Label1.Text = "数据校准"
                Me.Text = InitValue(0)
                fr.AutoScroll = True '可出现滚动条
                fr.AutoSize = PageAutoSize
                fr.AutoSizeMode = AutoSizeMode.GrowAndShrink '默认只改变大小
                fr.MdiParent = Me
                fr.ControlBox = False
                fr.WindowState = FormWindowState.Maximized
                fr.Show()
                '加载到子窗口
            End If
            ' Node 0 is expanded and selected again once the texts are changed.
            TreeView1.Nodes.Item(0).Expand()
            TreeView1.SelectedNode = TreeView1.Nodes.Item(0)
        Catch e1 As Exception
            MsgBox(e1.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Mirrors the Chinese handler with en-US texts and language code 1.
    ''' </summary>
    Private Sub 英文ToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles 英文ToolStripMenuItem.Click
        Try
            英文ToolStripMenuItem.Checked = True
            中文ToolStripMenuItem.Checked = False
            InitValue(1) = 1
            If Not LFlag Then
                TreeLanguage()
                changeLanguage("en-US", Me)
                Exit Sub
            End If
            ClosePage()
            TreeLanguage()
            changeLanguage("en-US", Me)
            If Not fr.Name = "Frm_Calibrate_VoltCurrent" And Not fr.Name = "Frm_About" Then
            ElseIf fr.Name = "Frm_Calibrate_VoltCurrent" Then
                fr = Frm_Calibrate_VoltCurrent
                fr.Text = "Data Adjust"
                Label1.Text = "Data Adjust"
                Me.Text = InitValue(0)
                fr.AutoScroll = True '可出现滚动条
                fr.AutoSize = PageAutoSize
                fr.AutoSizeMode = AutoSizeMode.GrowAndShrink '默认只改变大小
                fr.MdiParent = Me
                fr.ControlBox = False
                fr.WindowState = FormWindowState.Maximized
                fr.Show()
                '加载到子窗口
            End If
            TreeView1.Nodes.Item(0).Expand()
            TreeView1.SelectedNode = TreeView1.Nodes.Item(0)

        Catch e1 As Exception
            MsgBox(e1.Message())
        End Try
    End Sub

    ''' <summary>
    ''' Returns False without writing when the name is shorter than 5 characters or does not end in
    ''' ".hgm" in any letter case. For "cfg.HGM", Mid from position 7 - 3 = 4 takes 4 characters,
    ''' ".HGM", which passes.
    ''' </summary>
    Private Function SaveFile(ByVal FileName As String) As Boolean
        Dim i As Integer
        Dim iwenjian As Integer
        iwenjian = False
        If Len(FileName) < 5 Then Return False
        If LCase(Mid(FileName, Len(FileName) - 3, 4)) <> ".hgm" Then
            Return False
        End If
        Call Fun_Name_init()
        ' FreeFile gives an unused file number; Output mode replaces any existing file.
        iwenjian = FreeFile()
        FileOpen(iwenjian, FileName, OpenMode.Output)
        ReadWriteFlag = False
        fr.Enabled = False
        fr.Enabled = True
        ' Two header lines come first: the program version and the controller model, with a label
        ' that depends on the language.
        Print(iwenjian, "File version=Ver" + Application.ProductVersion + vbCrLf)
        If InitValue(1) = 0 Then
            Print(iwenjian, "控制器型号=" + InitValue(0) + vbCrLf)
        Else
            Print(iwenjian, "Controller Type=" + InitValue(0) + vbCrLf)
        End If
        ' Writes entries 0 to 987 as "name=value". Each ten-slot text block is written as one line
        ' and skipped as a whole. At i = 389 the sensor text line is written, i becomes 398 and
        ' Next makes it 399. The blocks do not overlap, so the late check for 346 still matches.
        For i = 0 To 987
            If i >= 389 And i < (389 + 10) Then
                Print(iwenjian, GetName(i) & "=" & Config_string.传感器1字符串 & vbCrLf)
                i = i + 9
            ElseIf i >= 440 And i < (440 + 10) Then
                Print(iwenjian, GetName(i) & "=" & Config_string.传感器2字符串 & vbCrLf)
                i = i + 9
            ElseIf i >= 483 And i < (483 + 10) Then
                Print(iwenjian, GetName(i) & "=" & Config_string.传感器3字符串 & vbCrLf)
                i = i + 9
            ElseIf i >= 530 And i < (530 + 10) Then
                Print(iwenjian, GetName(i) & "=" & Config_string.传感器4字符串 & vbCrLf)
                i = i + 9
            ElseIf i >= 573 And i < (573 + 10) Then
                Print(iwenjian, GetName(i) & "=" & Config_string.传感器5字符串 & vbCrLf)
                i = i + 9
            ElseIf i >= 590 And i < (590 + 10) Then
                Print(iwenjian, GetName(i) & "=" & Config_string.开关量输入口1显示字符串 & vbCrLf)
                i = i + 9
            ElseIf i >= 605 And i < (605 + 10) Then
                Print(iwenjian, GetName(i) & "=" & Config_string.开关量输入口2显示字符串 & vbCrLf)
                i = i + 9
            ElseIf i >= 620 And i < (620 + 10) Then
                Print(iwenjian, GetName(i) & "=" & Config_string.开关量输入口3显示字符串 & vbCrLf)
                i = i + 9
            ElseIf i >= 635 And i < (635 + 10) Then
                Print(iwenjian, GetName(i) & "=" & Config_string.开关量输入口4显示字符串 & vbCrLf)
                i = i + 9
            ElseIf i >= 650 And i < (650 + 10) Then
                Print(iwenjian, GetName(i) & "=" & Config_string.开关量输入口5显示字符串 & vbCrLf)
                i = i + 9
            ElseIf i >= 665 And i < (665 + 10) Then
                Print(iwenjian, GetName(i) & "=" & Config_string.开关量输入口6显示字符串 & vbCrLf)
                i = i + 9
            ElseIf i >= 680 And i < (680 + 10) Then
                Print(iwenjian, GetName(i) & "=" & Config_string.开关量输入口7显示字符串 & vbCrLf)
                i = i + 9
            ElseIf i >= 695 And i < (695 + 10) Then
                Print(iwenjian, GetName(i) & "=" & Config_string.开关量输入口8显示字符串 & vbCrLf)
                i = i + 9
            ElseIf i >= 710 And i < (710 + 10) Then
                Print(iwenjian, GetName(i) & "=" & Config_string.开关量输入口9显示字符串 & vbCrLf)
                i = i + 9
            ElseIf i >= 725 And i < (725 + 10) Then
                Print(iwenjian, GetName(i) & "=" & Config_string.开关量输入口10显示字符串 & vbCrLf)
                i = i + 9
            ElseIf i >= 740 And i < (740 + 10) Then
                Print(iwenjian, GetName(i) & "=" & Config_string.开关量输入口11显示字符串 & vbCrLf)
                i = i + 9
            ElseIf i >= 755 And i < (755 + 10) Then
                Print(iwenjian, GetName(i) & "=" & Config_string.开关量输入口12显示字符串 & vbCrLf)
                i = i + 9
            ElseIf i >= 346 And i < (346 + 10) Then
                Print(iwenjian, GetName(i) & "=" & Config_string.维护报警显示字符串 & vbCrLf)
                i = i + 9

            Else
                Print(iwenjian, GetName(i) & "=" & (IndataConfig(i)) & vbCrLf)
            End If
        Next
        ' Six more lines, "Value 0" to "Value 5", are taken from IndataConfig_V86 after the main
        ' block.
        For i = 0 To 5
            Print(iwenjian, "Value " & i & "=" & (IndataConfig_V86(i)) & vbCrLf)
        Next
        FileClose(iwenjian)
        SaveFile = True

    End Function


    Private Sub SaveToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SaveToolStripMenuItem.Click, SaveToolStripButton.Click
        ' An empty or non-.hgm name in the path box fails SaveFile, so Save As is offered instead.
        If Not SaveFile(ToolStripTextBox4.Text) Then
            另存为ToolStripMenuItem_Click(sender, e)
        End If
    End Sub

    Private Sub 另存为ToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles 另存为ToolStripMenuItem.Click
        Dim sData As String
        Dim CD As Integer, MostShort As Integer

        Dim SaveFileDialog1 As New SaveFileDialog
        CD = 0
        MostShort = 0

        '+++设置saveFileDialog控件的属性
        With SaveFileDialog1
            .FileName = ""
            .Filter = "config.hgm|*.hgm"
            ' The filter allows only *.hgm. The chosen path is shown in the tool bar before
            ' saving, so later plain saves reuse it.
            If .ShowDialog() = DialogResult.OK Then
                sData = fr.Text
                ToolStripLabel4.Text = IIf(InitValue(1) = 1, "Config File:", "配置文件：")
                ToolStripLabel4.Visible = True
                ToolStripTextBox4.Text = .FileName
                ToolStripTextBox4.Visible = True
                If SaveFile(ToolStripTextBox4.Text) Then
                    MsgBox(Info(ParaSet.info_Text.文件保存成功), MsgBoxStyle.Exclamation, Info(ParaSet.info_Text.保存))
                Else
                    MsgBox(Info(ParaSet.info_Text.错误))
                End If
            End If
        End With

    End Sub

End Class
