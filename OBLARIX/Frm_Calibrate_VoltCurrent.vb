''' <summary>
''' 数据校准 (the hidden node, Ctrl+J then Ctrl+Z): while open, step 10 reads the 57 calibration
''' words from CompanyJZAddr into JZSJData and sets the mode buttons from word 0 (1 calibration,
''' 0 measurement). Clicking a mode button or the write button hands the words to step 11
''' (JZDataBuf, ComCmd.WriteJZData), which asks for the password and writes every word that is
''' not &amp;HFFFF.
''' </summary>
Public Class Frm_Calibrate_VoltCurrent

    ' The new-value column takes the module's values once, at the first refresh with data.
    Dim Filled As Boolean

    Private Sub Frm_Calibrate_VoltCurrent_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If InitValue(1) = 0 Then
            GroupBox1.Text = "校准方式"
            RadioButton1.Text = "校准方式"
            RadioButton2.Text = "测量方式"
            Column1.HeaderText = "校准系数"
            Column2.HeaderText = "模块数值"
            Column3.HeaderText = "新数值"
            Button1.Text = "写入"
        Else
            GroupBox1.Text = "Mode"
            RadioButton1.Text = "Calibration"
            RadioButton2.Text = "Measurement"
            Column1.HeaderText = "Coefficient"
            Column2.HeaderText = "Module Value"
            Column3.HeaderText = "New Value"
            Button1.Text = "Write"
        End If
        DataGridView1.Rows.Clear()
        For i As Integer = 1 To CompanyJZ.总数 - 1
            Dim name As String = [Enum].GetName(GetType(CompanyJZ), i)
            If InitValue(1) <> 0 Then name = name.Replace("系数", " Coef.")
            DataGridView1.Rows.Add(name, "", "")
        Next
        Filled = False
        ' Dropped so the grid waits for step 10's read instead of showing the start-up zeros.
        JZSJData = Nothing
        ComCmd.ReadJZData = True
        TmrDisplay.Enabled = True
    End Sub

    Private Sub Frm_Calibrate_VoltCurrent_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ComCmd.ReadJZData = False
        TmrDisplay.Enabled = False
    End Sub

    Private Sub TmrDisplay_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TmrDisplay.Tick
        If JZSJData Is Nothing OrElse JZSJData.Length < CompanyJZ.总数 Then Exit Sub
        If ComData_Err Or Com_Err Then Exit Sub
        For i As Integer = 1 To CompanyJZ.总数 - 1
            DataGridView1.Rows(i - 1).Cells(1).Value = JZSJData(i).ToString
            If Not Filled Then DataGridView1.Rows(i - 1).Cells(2).Value = JZSJData(i).ToString
        Next
        Filled = True
    End Sub

    ''' <summary>Word 0 of the calibration block selects the mode: 1 calibration, 0 measurement.</summary>
    Private Sub WriteMode(ByVal mode As UInt16)
        ControlTypeFlag = True
        JZDataBuf = New UInt16() {mode}
        ComCmd.WriteJZData = (CUInt(ModAddr) << 16) + CompanyJZAddr
    End Sub

    Private Sub RadioButton1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioButton1.Click
        WriteMode(1)
    End Sub

    Private Sub RadioButton2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioButton2.Click
        WriteMode(0)
    End Sub

    ''' <summary>
    ''' Every coefficient whose new value differs from the module's is written; the others, and
    ''' word 0 (the mode), go as &amp;HFFFF and are skipped by step 11.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If JZSJData Is Nothing OrElse JZSJData.Length < CompanyJZ.总数 Then Exit Sub
        DataGridView1.EndEdit()
        Dim buf(CompanyJZ.总数 - 1) As UInt16
        Dim changed As Boolean = False
        buf(0) = &HFFFF
        For i As Integer = 1 To CompanyJZ.总数 - 1
            Dim v As Double = Val(DataGridView1.Rows(i - 1).Cells(2).Value & "")
            If v < 0 Or v > 65534 Or v <> Int(v) Then
                MsgBox(Info(ParaSet.info_Text.误差太大_不能写入), MsgBoxStyle.Exclamation, Info(ParaSet.info_Text.提示))
                Exit Sub
            End If
            If v <> JZSJData(i) Then
                buf(i) = v : changed = True
            Else
                buf(i) = &HFFFF
            End If
        Next
        If Not changed Then Exit Sub
        JZDataBuf = buf
        ComCmd.WriteJZData = (CUInt(ModAddr) << 16) + CompanyJZAddr
    End Sub

End Class
