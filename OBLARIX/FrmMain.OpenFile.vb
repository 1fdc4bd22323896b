' Handlers on the main MDI form for loading a .hgm configuration file, exiting, and switching
' section pages from the tree. OpenFile reads the file twice. The first pass finds an optional
' version field and the model name. The second pass maps every later value to an address: plain
' values go into IndataConfig, or into IndataConfig_V86 past its end, and text fields go into
' Config_string. A tree selection closes the open page fr through ClosePage before TreeViewEvents
' handles the chosen node.
Imports System.IO
Imports System.IO.Ports

Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Loads a config file chosen by the user; the version read in the first pass decides how the
    ''' second pass lays values out by address.
    ''' </summary>
    Private Sub OpenFile(ByVal sender As Object, ByVal e As System.EventArgs) Handles OpenToolStripMenuItem.Click, OpenToolStripButton.Click
        Dim OpenFileDLG As New OpenFileDialog()
        Dim buf As String = ""
        Dim m_Addr As UShort = 0
        Dim SkipCount As UShort = 0
        Dim m_buf As String = ""
        Dim Version As Version
        Dim RecordTemp As UShort = 0
        Dim G As UShort = 0
        ' The text before the bar is the caption shown in the dialog; only files ending in .hgm
        ' are listed.
        OpenFileDLG.Filter = "config.hgm|*.hgm"
        If OpenFileDLG.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            Dim StrCurrentFile As String = OpenFileDLG.FileName
            ToolStripTextBox4.Text = StrCurrentFile
            ToolStripTextBox4.Visible = True
            ' InitValue(1) = 1 selects the English caption, any other value the Chinese one.
            ToolStripLabel4.Text = IIf(InitValue(1) = 1, "Config File:", "配置文件：")
            ToolStripLabel4.Visible = True
            ' FreeFile supplies an unused file number for the VB runtime file functions used
            ' below.
            Dim FileHandle1 As Integer = FreeFile()
            FileOpen(FileHandle1, StrCurrentFile, OpenMode.Input)
            Version = New Version("0.0")
            Try
                While (Not EOF(FileHandle1))
                    ' Input reads one delimited field per call, so each call here takes the next
                    ' field of the file.
                    Input(FileHandle1, m_buf)
                    ' Keeps only the text after the first "="; with no "=" IndexOf gives -1, so
                    ' the whole field is kept.
                    m_buf = m_buf.Substring(m_buf.IndexOf("=") + 1)
                    If Mid(m_buf, 1, 3) = "Ver" Then
                        Version = New Version(m_buf.Replace("Ver", ""))
                    Else
                        buf = m_buf
                        Exit While
                    End If
                End While
                ' G is 1 only when a version above 0.0 was read; the second pass then skips that
                ' extra leading field as well as the model field.
                If Version.CompareTo(New Version("0.0")) > 0 Then
                    G += 1
                End If
            Finally
                FileClose(FileHandle1)
            End Try
            ' Only these nine model names are accepted; any other first value, including an empty
            ' file, shows the file type error instead.
            If buf = "HGM7110" Or buf = "HGM7120" Or buf = "HGM7210" Or buf = "HGM7220" Or buf = "HGM7110-DC" Or buf = "HGM7110A" Or buf = "HGM7120A" Or buf = "HGM7211" Or buf = "HGM7221" Then
                InitValue(0) = buf
                FreshMenuSelect(InitValue(0), True)
                '再读
                Dim bufStr As String
                FileHandle1 = FreeFile()
                FileOpen(FileHandle1, StrCurrentFile, OpenMode.Input)
                Try
                    While (Not EOF(FileHandle1))
                        Input(FileHandle1, m_buf)
                        bufStr = m_buf
                        m_buf = m_buf.Substring(m_buf.IndexOf("=") + 1)
                        ' Skips the first G + 1 fields. For example, with a version line G = 1, so
                        ' fields 0 and 1 (version and model) are skipped and values start at
                        ' address 0.
                        If SkipCount > G Then
                            ' Files older than 2.0 store no text fields, so every Config_string
                            ' assignment below receives an empty string.
                            If Version.CompareTo(New Version("2.0")) >= 0 Then
                                buf = m_buf
                            Else
                                buf = ""
                            End If
                            RecordTemp = 0
                            If Version.CompareTo(New Version("3.0")) = 0 AndAlso m_Addr = 583 AndAlso bufStr.IndexOf("=") >= 2 Then
                                m_Addr += 2
                            End If
                            If (Version.CompareTo(New Version("2.0.1.6")) <= 0 Or Version.CompareTo(New Version("3.0")) = 0) AndAlso m_Addr = 77 Then
                                m_Addr += 2
                            End If
                            If (Version.CompareTo(New Version("2.0.2.3")) <= 0 Or Version.CompareTo(New Version("3.0")) = 0) AndAlso m_Addr = 79 Then
                                m_Addr += 1
                            End If
                            ' Only exactly version 2.0 jumps from 280 to 356, so the addresses in
                            ' between keep their earlier contents.
                            If Version.CompareTo(New Version("2.0")) = 0 And m_Addr = 280 Then
                                m_Addr = 356
                            End If


                            ' Each of these addresses starts a text field; RecordTemp = 9 marks it
                            ' so that the numeric store below is skipped.
                            Select Case m_Addr
                                Case 389 '传感器1
                                    Config_string.传感器1字符串 = buf
                                    RecordTemp = 9
                                Case 440 '传感器2
                                    Config_string.传感器2字符串 = buf
                                    RecordTemp = 9
                                Case 483 '传感器3
                                    Config_string.传感器3字符串 = buf
                                    RecordTemp = 9
                                Case 530 '传感器4
                                    Config_string.传感器4字符串 = buf
                                    RecordTemp = 9
                                Case 573 '传感器5
                                    Config_string.传感器5字符串 = buf
                                    RecordTemp = 9
                                Case 590 '输入口1显示低
                                    Config_string.开关量输入口1显示字符串 = buf
                                    RecordTemp = 9
                                Case 605 '输入口2显示低
                                    Config_string.开关量输入口2显示字符串 = buf
                                    RecordTemp = 9
                                Case 620 '输入口3显示低
                                    Config_string.开关量输入口3显示字符串 = buf
                                    RecordTemp = 9
                                Case 635 '输入口4显示低
                                    Config_string.开关量输入口4显示字符串 = buf
                                    RecordTemp = 9
                                Case 650 '输入口5显示低    
                                    Config_string.开关量输入口5显示字符串 = buf
                                    RecordTemp = 9
                                Case 665 '输入口6显示低
                                    Config_string.开关量输入口6显示字符串 = buf
                                    RecordTemp = 9
                                Case 680 '输入口7显示低
                                    Config_string.开关量输入口7显示字符串 = buf
                                    RecordTemp = 9
                                Case 695 '输入口8显示低
                                    Config_string.开关量输入口8显示字符串 = buf
                                    RecordTemp = 9
                                Case 710 '输入口9显示低
                                    Config_string.开关量输入口9显示字符串 = buf
                                    RecordTemp = 9
                                Case 725 '输入口10显示低
                                    Config_string.开关量输入口10显示字符串 = buf
                                    RecordTemp = 9
                                Case 740 '输入口11显示低
                                    Config_string.开关量输入口11显示字符串 = buf
                                    RecordTemp = 9
                                Case 755 '输入口12显示低
                                    Config_string.开关量输入口12显示字符串 = buf
                                    RecordTemp = 9
                                Case 346 '维护报警
                                    Config_string.维护报警显示字符串 = buf
                                    RecordTemp = 9
                            End Select
                            If m_Addr < IndataConfig.Length Then
                                If Version.CompareTo(New Version("2.0")) >= 0 Then                        '2.0以前的版本字符串只有1个字符不需要跳
                                    ' From 2.0 on, a text field takes ten addresses: a string at
                                    ' 389 moves m_Addr to 398, the increment makes it 399, and the
                                    ' next value lands there.
                                    m_Addr = m_Addr + RecordTemp
                                    If RecordTemp = 0 Then IndataConfig((m_Addr)) = m_buf
                                Else
                                    IndataConfig((m_Addr)) = m_buf
                                End If
                            Else
                                ' Addresses past the end of IndataConfig go to IndataConfig_V86 at
                                ' offset m_Addr - IndataConfig.Length, converted to a number by
                                ' Val.
                                IndataConfig_V86(m_Addr - IndataConfig.Length) = Val(m_buf)
                            End If
                            ' Runs for every stored value, so each field takes the next address.
                            m_Addr = m_Addr + 1
                        Else
                            SkipCount = SkipCount + 1
                        End If
                    End While
                Finally
                    FileClose(FileHandle1)
                End Try
                ' Marks the arrays as filled from a file.
                ReadWriteFlag = True
                ' Turning fr off and back on leaves it enabled; each of the two changes raises its
                ' EnabledChanged event.
                fr.Enabled = False
                fr.Enabled = True
            Else
                ' The message and caption come from Common.Info in the current language.
                MsgBox(Common.Info(ParaSet.info_Text.文件类型错误), MsgBoxStyle.Exclamation, Common.Info(ParaSet.info_Text.提示))
                FileClose(FileHandle1)
            End If
        End If
    End Sub
    Private Sub ExitToolsStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Closes the open section form fr. Mono does not close a disabled form (the panel disables
    ''' itself while the link is down, and its timer would go on disabling the next page), so it is
    ''' enabled first.
    ''' </summary>
    Private Sub ClosePage()
        fr.Enabled = True
        fr.Close()
    End Sub

    ''' <summary>
    ''' AutoSize for a section form shown maximized in this MDI window. Under Mono AutoSize on such a
    ''' child resizes it in an endless loop, so it is off there.
    ''' </summary>
    Private Shared ReadOnly PageAutoSize As Boolean = Type.GetType("Mono.Runtime") Is Nothing

    Private Sub TreeView1_AfterSelect(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles TreeView1.AfterSelect
        ' TreeClearing suppresses page switching while the tree is being rebuilt.
        If TreeClearing Then Exit Sub
        ClosePage()
        ' Both Chinese and English captions are matched, so this works in either language;
        ' selecting a child node changes no expansion.
        Select Case e.Node.Text
            Case "模块配置", "Edit Config"
                TreeView1.Nodes(0).Expand()
                TreeView1.Nodes(1).Collapse()
                TreeView1.Nodes(2).Collapse()
            Case "模块监控", "Module Monitoring"
                TreeView1.Nodes(0).Collapse()
                TreeView1.Nodes(1).Expand()
                TreeView1.Nodes(2).Collapse()
            Case "模块校准", "Module Adjust"
                TreeView1.Nodes(0).Collapse()
                TreeView1.Nodes(1).Collapse()
                TreeView1.Nodes(2).Expand()
        End Select
        ' Runs for every node after the old page has been closed, so the handler that opens the
        ' next page never finds the previous one still open.
        TreeViewEvents(e.Node.Text)
    End Sub
End Class
