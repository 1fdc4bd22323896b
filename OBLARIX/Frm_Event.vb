''' <summary>
''' 历史记录及模块信息: the event log the state machine reads (step 8, ReadEventlog fills EventLog and
''' calls ReadLog) and clears (step 9), and the module's model, versions and release date.
''' </summary>
Public Class Frm_Event

    Private Sub Frm_Event_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If InitValue(1) = 0 Then
            GroupBox1.Text = "历史记录"
            Column1.HeaderText = "类型"
            Column2.HeaderText = "事件"
            Column3.HeaderText = "日期"
            Column4.HeaderText = "时间"
            Button1.Text = "读取记录"
            Button2.Text = "清除记录"
            GroupBox2.Text = "模块信息"
            Label1.Text = "控制器型号"
            Label2.Text = "软件版本"
            Label3.Text = "硬件版本"
            Label4.Text = "发布日期"
        Else
            GroupBox1.Text = "Event Log"
            Column1.HeaderText = "Type"
            Column2.HeaderText = "Event"
            Column3.HeaderText = "Date"
            Column4.HeaderText = "Time"
            Button1.Text = "Read"
            Button2.Text = "Clear"
            GroupBox2.Text = "Module Info"
            Label1.Text = "Model"
            Label2.Text = "Software Version"
            Label3.Text = "Hardware Version"
            Label4.Text = "Issue Date"
        End If
        ' Type 7100 keeps no event log: its node is "模块信息" (module information) only.
        GroupBox1.Visible = (RealTimeData(170) <> 7100)
        ShowModuleInfo()
        TmrDisplay.Enabled = True
    End Sub

    Private Sub Frm_Event_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        TmrDisplay.Enabled = False
    End Sub

    ''' <summary>
    ''' Lists the records ReadEventlog left in EventLog (type, event, date, time), newest first. A
    ''' read stopped by an unnamed record leaves its later rows empty; they are not listed.
    ''' </summary>
    Public Sub ReadLog()
        DataGridView1.Rows.Clear()
        If EventLog Is Nothing OrElse EventLog.GetLength(1) < 4 Then Exit Sub
        For i As Integer = 0 To EventLog.GetLength(0) - 1
            If Len(EventLog(i, 1)) = 0 Then Exit For
            DataGridView1.Rows.Add(EventLog(i, 0), EventLog(i, 1), EventLog(i, 2), EventLog(i, 3))
        Next
    End Sub

    ''' <summary>
    ''' Module information from the monitoring registers of the last step 2: RealTimeData(170) model
    ''' code (named by RealTimeControlType), 171 software and 172 hardware version, 173-175 the
    ''' release year, month and day.
    ''' </summary>
    Private Sub ShowModuleInfo()
        If RealTimeData Is Nothing OrElse RealTimeData(170) = 0 Then
            Label5.Text = "" : Label6.Text = "" : Label7.Text = "" : Label8.Text = ""
            Exit Sub
        End If
        Label5.Text = RealTimeControlType
        Label6.Text = "V" & Format(RealTimeData(171) / 10, "0.0")
        Label7.Text = "V" & Format(RealTimeData(172) / 10, "0.0")
        Label8.Text = "20" & Format(RealTimeData(173), "00") & "-" & Format(RealTimeData(174), "00") & "-" & Format(RealTimeData(175), "00")
    End Sub

    Private Sub TmrDisplay_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TmrDisplay.Tick
        ShowModuleInfo()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ComCmd.ReadEventLog = True
    End Sub

    ''' <summary>
    ''' Clearing is confirmed here; step 9 then asks for the password (InPW) as needed and zeroes
    ''' the record counts at &amp;H2710 and &amp;H2711.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        If MsgBox(Info(ParaSet.info_Text.清除历史记录提示), MsgBoxStyle.OkCancel Or MsgBoxStyle.Question, Info(ParaSet.info_Text.提示)) = MsgBoxResult.Ok Then
            ComCmd.ClrEventLog = True
        End If
    End Sub

End Class
