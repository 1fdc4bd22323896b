Imports System.IO

''' <summary>
''' 系统工具: the controller's menu strings in the chosen language (MenuString.txt in the program's
''' folder, one menu item a line, Chinese and English separated by a tab), editable, and written
''' to the module over USB. Button2 only raises the requests; HGM7200_Main steps 12 and 13 (font,
''' when the strings hold characters the module lacks) and 14 (WriteFlashString) do the writing
''' and enable Button2 again when they end.
''' </summary>
Public Class Frm_Translate

    Private Sub Frm_Translate_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ComboBox1.Items.Clear()
        If InitValue(1) = 0 Then
            Me.Text = "系统工具 - 控制器菜单语言"
            Label1.Text = "语言"
            Column1.HeaderText = "序号"
            Column2.HeaderText = "菜单字符串"
            Button2.Text = "写入模块"
            ComboBox1.Items.AddRange(New Object() {Language_C(0), Language_C(1)})
        Else
            Me.Text = "System Tool - Controller Menu Language"
            Label1.Text = "Language"
            Column1.HeaderText = "No."
            Column2.HeaderText = "Menu String"
            Button2.Text = "Write"
            ComboBox1.Items.AddRange(New Object() {Language_E(0), Language_E(1)})
        End If
        ComboBox1.SelectedIndex = 0
    End Sub

    ''' <summary>Shows the menu strings of the chosen language (0 Chinese, 1 English).</summary>
    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        Dim lines() As String
        DataGridView1.Rows.Clear()
        Try
            lines = File.ReadAllLines(Application.StartupPath & "\MenuString.txt", System.Text.Encoding.UTF8)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
            Exit Sub
        End Try
        For i As Integer = 0 To lines.Length - 1
            Dim texts() As String = Split(lines(i), vbTab)
            If texts.Length > ComboBox1.SelectedIndex Then
                DataGridView1.Rows.Add(i + 1, texts(ComboBox1.SelectedIndex))
            Else
                DataGridView1.Rows.Add(i + 1, "")
            End If
        Next
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' Fonts and strings go only over USB (ReadWriteZiKu).
        If Not USB_Com Or ComData_Err Then
            MsgBox(Info(info_Text.未连接), MsgBoxStyle.Information, Info(info_Text.提示))
            Exit Sub
        End If
        Button2.Enabled = False
        FrmMain.ToolStripProgressBar1.Value = 0
        FrmMain.ToolStripProgressBar1.Visible = True
        WriteMenuString()
        ' WriteFlashString reports the end and enables Button2.
        ReturnFlag = True
    End Sub

    ''' <summary>
    ''' Builds MenuString from the grid (WriteZiKu: 22 cells a string) and raises the requests.
    ''' Characters the module lacks collect in ByteNum and OtherStrWord; then the font is erased
    ''' and written first (steps 12 and 13).
    ''' </summary>
    Friend Sub WriteMenuString()
        DataGridView1.EndEdit()
        MenuString = "" : ByteNum = ""
        WriteChinese = False : WriteOther = False
        For Each row As DataGridViewRow In DataGridView1.Rows
            WriteZiKu(CStr(row.Cells(1).Value))
        Next
        If Len(ByteNum) > 0 Then
            ComCmd.WriteFlag = True
            ComCmd.WriteChars = True
        End If
        ComCmd.WriteLangString = True
    End Sub
End Class
