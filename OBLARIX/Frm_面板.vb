''' <summary>
''' Mirrors a controller's front panel: a timer tick paints the LCD text and the indicator lamps
''' from data held outside this form, and transparent labels laid over the panel picture act as its
''' buttons. Each tick first checks the communication error flags. On error it sets every lamp
''' picture to a fixed gray or black image and stops there; otherwise it calls LCD_Display and then
''' LedDisplayN or LedDisplayN2 for each lamp. LCD_Display turns the 88-cell LCD_Buffer into
''' dot-matrix glyphs from the Hzk, Tzk and Ezk tables and paints one finished bitmap onto LCD.
''' Clicking a label stores a command code in ComCmd.RemoteControl, and hovering shows a tooltip in
''' the language chosen by InitValue(1); both also depend on Type10or20.
''' </summary>
Public Class Frm_面板
    '定义全局变量
    Dim LCDDisEnd As Boolean

    ''' <summary>
    ''' LCDDisEnd is a busy flag here. It must be True to start, is cleared once drawing begins, and
    ''' is set back to True at err_. That label is reached both after a normal finish and through On
    ''' Error, so a failed draw never leaves the flag stuck at False.
    ''' </summary>
    Private Sub LCD_Display()
    '函数功能：显示LCD | LCD背光 (包括字库叠加显示，图标覆盖显示)

        Dim ImgLCD As New Bitmap(319, 174)
        Dim gr As Graphics = Graphics.FromImage(ImgLCD)
        On Error GoTo err_

        Dim myRect As Rectangle

        Dim myLocation As Point
        Dim mySize As New Size(3, 3)

        ' DoEvents inside the loop lets further TmrDisplay ticks run while a frame is still being
        ' drawn; this exit turns such a nested call away instead of starting a second render.
        If Not LCDDisEnd Then Exit Sub

        '更新LCD背光
        If ComData_Err Or RealTimeData(170) = 7201 Then	  '如果通讯失败，背光为绿黑色
            ' ComData_Err is already False when TmrDisplay_Tick calls this method, so from there
            ' only the RealTimeData(170) test leads here. The dim colours are set and the method
            ' returns before LCDDisEnd is cleared, so nothing is drawn and the next call can still
            ' run.
            LcdBackColor.Color = Color.FromArgb(255, 70, 100, 70)
            LcdFontColor.Color = Color.FromArgb(255, 100, 100, 100)
            LCD.BackColor = LcdBackColor.Color
            Exit Sub
        Else
            ' LcdBackColor and LcdFontColor are the brushes for every unlit and lit dot below, so
            ' they must be set before any drawing.
            LcdBackColor.Color = Color.Lime
            LcdFontColor.Color = Color.Black
            LCD.BackColor = LcdBackColor.Color
        End If

        LCDDisEnd = False

        '更新LCD显示
        gr.PageScale = 1
        gr.PageUnit = GraphicsUnit.Pixel '图形单位：像素

        Dim n, i As Integer
        Dim m As Byte
        Dim c As UInt16
        '-----------------------------------------------------------------
        '---------------------------显示汉字------------------------------
        '-----------------------------------------------------------------
        '显示汉字实质是在一定矩形范围内写入一些矩形，其中黑色表示背光
        '显示，其它颜色表示点阵无显示，即不背光
        m = 0
        ' Cells 0 to 87 form 4 rows of 22: the column is m Mod 22 and the row is m \ 22. Each cell
        ' is 6 by 16 dots, and each dot is scaled 2.4 pixels across and 2.6 down. For m = 25
        ' (column 3, row 1), a top-half dot in glyph column 2 at bit 0 lands at (20 * 2.4, 16 *
        ' 2.6) = (48, 41.6), which Point receives rounded to (48, 42).
        Do Until m > 87
            My.Application.DoEvents()
            If LCD_Buffer(m) >= &HFA And LCD_Buffer(m) < &HFF Then '汉字，一个坐标解码时占用2个.(对应字模中第一个汉字)
                ' A lead byte from &HFA to &HFE starts a two-cell character whose index combines
                ' the lead byte's offset with the next byte: &HFB followed by &H05 gives c = 1 *
                ' 256 + 5 = 261. Its 24 column bytes draw 12 columns of the top half (n 0 to 11),
                ' then 12 columns of the bottom half (n 12 to 23).
                c = (LCD_Buffer(m) - &HFA) * 256 + LCD_Buffer(m + 1)
                For n = 0 To 23
                    ' Each byte is one vertical strip of 8 dots, where bit i is dot row i counted
                    ' from the top. A byte of 0 or 255 is painted as a single 3 by 21 bar instead
                    ' of eight separate 3 by 3 squares.
                    If Hzk(c, n) = 0 Or Hzk(c, n) = 255 Then  '检测到一整列都是0则画一整列，速度最快
                        If n < 12 Then
                            myLocation = New Point(((m Mod 22) * 6 + n) * 2.4, ((m \ 22) * 16) * 2.6)
                        Else
                            myLocation = New Point(((m Mod 22) * 6 + (n - 12)) * 2.4, ((m \ 22) * 16 + 8) * 2.6)
                        End If
                        myRect = New Rectangle(myLocation, New Size(mySize.Width, mySize.Height * 7))
                        If Hzk(c, n) = 0 Then
                            gr.FillRectangle(LcdBackColor, myRect)
                        Else
                            gr.FillRectangle(LcdFontColor, myRect)
                        End If
                    Else '如果没有，则一位一位地查找
                        For i = 0 To 7
                            If n < 12 Then
                                myLocation = New Point(((m Mod 22) * 6 + n) * 2.4, ((m \ 22) * 16 + i) * 2.6)
                            Else
                                myLocation = New Point(((m Mod 22) * 6 + (n - 12)) * 2.4, ((m \ 22) * 16 + (i + 8)) * 2.6)
                            End If
                            myRect = New Rectangle(myLocation, mySize)
                            If ((Hzk(c, n) >> (i And 7)) And 1) > 0 Then
                                gr.FillRectangle(LcdFontColor, myRect)
                            Else
                                gr.FillRectangle(LcdBackColor, myRect)
                            End If
                        Next i
                    End If
                Next
                ' This skips the second code byte; with the increment at the end of the loop, the
                ' character uses two cells, and its 12-dot width fills both.
                m = m + 1
            ElseIf LCD_Buffer(m) >= &HFF Then '特殊汉字空两个字节
                ' Lead bytes of &HFF or more pick their glyph from Tzk instead. For a lead byte of
                ' exactly &HFF the high part is zero, so c is simply the next byte; drawing is
                ' otherwise the same as above.
                c = (LCD_Buffer(m) - &HFF) * 256 + LCD_Buffer(m + 1)
                For n = 0 To 23
                    If Tzk(c, n) = 0 Or Tzk(c, n) = 255 Then
                        If n < 12 Then
                            myLocation = New Point(((m Mod 22) * 6 + n) * 2.4, ((m \ 22) * 16) * 2.6)
                        Else
                            myLocation = New Point(((m Mod 22) * 6 + (n - 12)) * 2.4, ((m \ 22) * 16 + 8) * 2.6)
                        End If
                        myRect = New Rectangle(myLocation, New Size(mySize.Width, mySize.Height * 7))
                        If Tzk(c, n) = 0 Then
                            gr.FillRectangle(LcdBackColor, myRect)
                        Else
                            gr.FillRectangle(LcdFontColor, myRect)
                        End If

                    Else
                        For i = 0 To 7
                            If n < 12 Then
                                myLocation = New Point(((m Mod 22) * 6 + n) * 2.4, ((m \ 22) * 16 + i) * 2.6)
                            Else
                                myLocation = New Point(((m Mod 22) * 6 + (n - 12)) * 2.4, ((m \ 22) * 16 + (i + 8)) * 2.6)
                            End If
                            myRect = New Rectangle(myLocation, mySize)
                            If ((Tzk(c, n) >> (i And 7)) And 1) > 0 Then
                                gr.FillRectangle(LcdFontColor, myRect)
                            Else
                                gr.FillRectangle(LcdBackColor, myRect)
                            End If
                        Next i
                    End If
                Next
                m = m + 1
            Else
                '---------------------------显示英文------------------------------
                c = LCD_Buffer(m)
                ' A space paints a 15 by 45 pixel block of background from the cell's top-left
                ' corner. That block slightly exceeds the 14.4 by 41.6 cell, and Ezk is not read.
                If c = &H20 Then ' 空格
                    myLocation = New Point((m Mod 22) * 6 * 2.4, ((m \ 22) * 16) * 2.6)
                    myRect = New Rectangle(myLocation, New Size(mySize.Width * 5, mySize.Height * 15))
                    gr.FillRectangle(LcdBackColor, myRect)
                    GoTo Next_  '跳出此次循环
                End If
                ' Any other byte indexes Ezk directly. Its 12 column bytes form a glyph 6 dots
                ' wide: n 0 to 5 draw the top half, and n 6 to 11 draw the bottom half, shifted
                ' down 8 dot rows.
                For n = 0 To 11
                    If Ezk(c, n) = 0 Or Ezk(c, n) = 255 Then
                        If n < 6 Then
                            myLocation = New Point(((m Mod 22) * 6 + n) * 2.4, ((m \ 22) * 16) * 2.6)
                        Else
                            myLocation = New Point(((m Mod 22) * 6 + (n - 6)) * 2.4, ((m \ 22) * 16 + 8) * 2.6)
                        End If
                        myRect = New Rectangle(myLocation, New Size(mySize.Width, mySize.Height * 7))
                        If Ezk(c, n) = 0 Then
                            gr.FillRectangle(LcdBackColor, myRect)
                        Else
                            gr.FillRectangle(LcdFontColor, myRect)
                        End If
                    Else
                        For i = 0 To 7
                            If n < 6 Then
                                myLocation = New Point(((m Mod 22) * 6 + n) * 2.4, ((m \ 22) * 16 + i) * 2.6)
                            Else
                                myLocation = New Point(((m Mod 22) * 6 + (n - 6)) * 2.4, ((m \ 22) * 16 + (i + 8)) * 2.6)
                            End If
                            myRect = New Rectangle(myLocation, mySize)
                            If ((Ezk(c, n) >> (i And 7)) And 1) > 0 Then
                                gr.FillRectangle(LcdFontColor, myRect)
                            Else
                                gr.FillRectangle(LcdBackColor, myRect)
                            End If
                        Next i
                    End If
                Next
' The space case jumps here so that it still reaches the shared increment below.
Next_:
            End If
            m = m + 1
        Loop
        '显示LCD
        LCD.CreateGraphics.DrawImage(ImgLCD, 0, 0)
' Reached after the finished bitmap is drawn onto LCD's surface in one step, and also from any
' runtime error, in which case the frame is dropped. A surface drawn through CreateGraphics is not
' kept by the control, so the next tick's frame replaces it.
err_:
        LCDDisEnd = True
    End Sub

    ''' <summary>
    ''' Stops the timer and clears RLCDDisPlay, undoing what Load set.
    ''' </summary>
    Private Sub Frm_面板_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ComCmd.RLCDDisPlay = False
        TmrDisplay.Enabled = False
    End Sub

    Private Sub Frm_面板_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim LabelControls() As Label = {Label1, Label2, Label3, Label4, _
                                         Label5, Label6, Label7, Label8, _
                                         Label9, Label10, Label11, Label12, Label13}
        ' Making the labels children of PictureBox1 lets their Transparent background show the
        ' panel image beneath them, so they sit as hot spots over the pictured keys and lamps.
        PictureBox1.SuspendLayout()
        For Each Label As Label In LabelControls
            Label.BackColor = Color.Transparent
            PictureBox1.Controls.Add(Label)
        Next
        PictureBox1.ResumeLayout(False)

        ComCmd.RLCDDisPlay = True
        ' LCDDisEnd starts as False, so it is set before the timer is enabled; otherwise every
        ' LCD_Display call would return at once.
        LCDDisEnd = True
        TmrDisplay.Enabled = True
        ComCmd.RModeConfig = True
    End Sub
    ''' <summary>
    ''' Picks the tooltip for the hovered label by its name, in Chinese when InitValue(1) is 0 and
    ''' in English when it is 1; any other value leaves the text empty. With Type10or20 not 0,
    ''' Label2 and Label9 get empty text, and Label3 shows the generator open/close text instead of
    ''' the mains one.
    ''' </summary>
    Private Sub Multicontrols_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label1.MouseEnter, Label10.MouseEnter, Label11.MouseEnter, Label12.MouseEnter, Label13.MouseEnter, _
                    Label2.MouseEnter, Label3.MouseEnter, Label4.MouseEnter, Label5.MouseEnter, Label6.MouseEnter, Label7.MouseEnter, Label8.MouseEnter, Label9.MouseEnter
        Dim lb As Label
        Dim sToolTipText As String = ""
        lb = CType(sender, Label)
        If Type10or20 = 0 Then
            lb.Cursor = Cursors.Hand
        Else
            If Not lb Is Label9 Or Not lb Is Label2 Then
                lb.Cursor = Cursors.Hand
            End If
        End If
        '---更新提示语言---
        If InitValue(1) = 0 Then
            '0中文
            Select Case lb.Name
                Case "Label1"
                    sToolTipText = "开机"
                Case "Label2"
                    sToolTipText = CStr(IIf(Type10or20 = 0, "发电合/分闸", ""))
                Case "Label3"
                    sToolTipText = CStr(IIf(Type10or20 = 0, "市电合/分闸", "发电合/分闸"))
                Case "Label4"
                    sToolTipText = "上翻"
                Case "Label5"
                    sToolTipText = "确定"
                Case "Label6"
                    sToolTipText = "下翻"
                Case "Label7"
                    sToolTipText = "停机"
                Case "Label8"
                    sToolTipText = "手动"
                Case "Label9"
                    sToolTipText = CStr(IIf(Type10or20 = 0, "手动试机", ""))
                Case "Label10"
                    sToolTipText = "自动"
                Case "Label11"
                    sToolTipText = "消音"
                Case "Label12"
                    sToolTipText = "公共报警"
                Case "Label13"
                    sToolTipText = "机组运行"
            End Select
        ElseIf InitValue(1) = 1 Then
            '1英文
            Select Case lb.Name
                Case "Label1"
                    sToolTipText = "Start"
                Case "Label2"
                    sToolTipText = CStr(IIf(Type10or20 = 0, "Gens Open/Close", ""))
                Case "Label3"
                    sToolTipText = CStr(IIf(Type10or20 = 0, "Mains Open/Close", "Gens Open/Close"))
                Case "Label4"
                    sToolTipText = "PageUp"
                Case "Label5"
                    sToolTipText = "Confirm"
                Case "Label6"
                    sToolTipText = "PageDown"
                Case "Label7"
                    sToolTipText = "Stop"
                Case "Label8"
                    sToolTipText = "Manual"
                Case "Label9"
                    sToolTipText = CStr(IIf(Type10or20 = 0, "Manual Test", ""))
                Case "Label10"
                    sToolTipText = "Auto"
                Case "Label11"
                    sToolTipText = "Muffle"
                Case "Label12"
                    sToolTipText = "Common warn"
                Case "Label13"
                    sToolTipText = "Run"
            End Select
        End If
        ToolTip1.SetToolTip(lb, sToolTipText)
    End Sub

    ''' <summary>
    ''' Hides the tooltip as the pointer leaves; the cursor is set to Hand here and in the Click
    ''' handler as well.
    ''' </summary>
    Private Sub Multicontrols_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label1.MouseLeave, Label10.MouseLeave, Label11.MouseLeave, Label12.MouseLeave, Label13.MouseLeave, _
                    Label2.MouseLeave, Label3.MouseLeave, Label4.MouseLeave, Label5.MouseLeave, Label6.MouseLeave, Label7.MouseLeave, Label8.MouseLeave, Label9.MouseLeave
        Dim lb As Label
        lb = CType(sender, Label)
        lb.Cursor = Cursors.Hand
        ToolTip1.Hide(lb)
    End Sub

    ''' <summary>
    ''' Turns a click into a command code in ComCmd.RemoteControl. For example, Label3 gives 6 when
    ''' Type10or20 is 0 and 7 when it is 1, the same 7 that Label2 sends on type 0. Label2 and
    ''' Label9 send 0 on a non-zero type, and Label12 and Label13 have no case, so clicking them
    ''' stores nothing.
    ''' </summary>
    Private Sub Multicontrols_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label1.Click, Label10.Click, Label11.Click, Label12.Click, Label13.Click, _
                   Label2.Click, Label3.Click, Label4.Click, Label5.Click, Label6.Click, Label7.Click, Label8.Click, Label9.Click
        Dim lb As Label
        lb = CType(sender, Label)
        lb.Cursor = Cursors.Hand
        Select Case lb.Name
            Case "Label1"
                ComCmd.RemoteControl = 1        '开机
            Case "Label2"
                ComCmd.RemoteControl = CByte(IIf(Type10or20 = 0, 7, 0))
            Case "Label3"
                ' For a Type10or20 other than 0 or 1, neither test matches and RemoteControl keeps
                ' its previous value.
                If Type10or20 = 0 Then  '切换
                    ComCmd.RemoteControl = 6
                End If
                If Type10or20 = 1 Then
                    ComCmd.RemoteControl = 7
                End If
            Case "Label4"
                ComCmd.RemoteControl = 8    '上翻
            Case "Label5"
                ComCmd.RemoteControl = 12   '确认
            Case "Label6"
                ComCmd.RemoteControl = 9    '下翻
            Case "Label7"
                ComCmd.RemoteControl = 2    '停机
            Case "Label8"
                ComCmd.RemoteControl = 5    '手动
            Case "Label9"
                ComCmd.RemoteControl = CByte(IIf(Type10or20 = 0, 3, 0))    '试机
            Case "Label10"
                ComCmd.RemoteControl = 4    '自动
            Case "Label11"
                ComCmd.RemoteControl = 13   '消音
        End Select
    End Sub
    
    ''' <summary>
    ''' Runs the refresh cycle. The lamp calls come after LCD_Display, so they wait until its render
    ''' has finished.
    ''' </summary>
    Private Sub TmrDisplay_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TmrDisplay.Tick
        ' On either communication error, every lamp image is replaced and LCD gets a fixed green
        ' back colour. fr is disabled and LCD_Display is skipped, and the lamp visibility set by
        ' the last good tick is left as it was.
        If ComData_Err Or Com_Err Then
            PictureBox2.Image = My.Resources.ULightGray
            PictureBox3.Image = My.Resources.ULightGray
            PictureBox5.Image = My.Resources.ULightGray
            PictureBox9.Image = My.Resources.ULightGray
            PictureBox7.Image = My.Resources.ULightGray
            PictureBox6.Image = My.Resources.ULightGray
            PictureBox11.Image = My.Resources.ULightBlack
            PictureBox12.Image = My.Resources.ULightBlack
            PictureBox4.Image = My.Resources.ULightGray
            PictureBox8.Image = My.Resources.ULightGray
            PictureBox10.Image = My.Resources.ULightGray
            LCD.BackColor = Color.FromArgb(81, 179, 68)
            fr.Enabled = False
            Exit Sub
        End If
        fr.Enabled = True
        LCD_Display()          'LCD

        LedDisplayN(PictureBox2, 0, 11)    '报警           
        LedDisplayN(PictureBox3, 0, 10)    '保护
        LedDisplayN(PictureBox5, 0, 9)     '传感器故障
        LedDisplayN(PictureBox7, 43, 2)    '紧急停机
        LedDisplayN(PictureBox6, 43, 5)    '辅助输入
        LedDisplayN2(PictureBox11, 0, 0)   '市电故障
        LedDisplayN2(PictureBox12, 43, 4)  '市电合闸
        ' Type 1 uses the _7210 panel picture, hides the three lamps it lacks, and feeds (43, 3)
        ' to PictureBox9. Type 0 uses _7220, shows those lamps, feeds (43, 3) to PictureBox8 and
        ' moves PictureBox9 to (43, 1). The picture and visibility are reassigned on every tick.
        If Type10or20 = 1 Then
            PictureBox1.Image = My.Resources._7210
            PictureBox8.Visible = False
            PictureBox4.Visible = False
            PictureBox10.Visible = False        '分闸
            LedDisplayN(PictureBox9, 43, 3)       '发电合/分闸
        ElseIf Type10or20 = 0 Then
            PictureBox1.Image = My.Resources._7220
            LedDisplayN(PictureBox4, 0, 8)        '发电故障
            LedDisplayN(PictureBox8, 43, 3)       '发电合闸
            LedDisplayN(PictureBox9, 43, 1)       '发电合/分闸
            LedDisplayN(PictureBox10, 43, 0)      '分闸
            PictureBox8.Visible = True
            PictureBox4.Visible = True
            PictureBox10.Visible = True
        End If
    End Sub
End Class
