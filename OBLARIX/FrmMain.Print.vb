' Prints the controller's configuration settings. The button handler turns the raw register array
' IndataConfig into "name=value" text lines, in Chinese or English depending on InitValue(1). It
' writes them to a temporary file in the application folder and then prints that file. Each
' register index is mapped to a slot in a 501-entry buffer, so the printed order follows slot
' numbers rather than register numbers, and registers without a mapping produce no line. Printing
' reopens the file as the shared streamToPrint reader, which pd_PrintPage reads page by page, so
' the reader, printFont and PageNum must be set before Print is called.
Imports System.IO

Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

#Region "打印相关代码"
    ''' <summary>
    ''' Runs in two stages, each with its own error handling. The first stage builds and writes the
    ''' text file; if it fails, the handler shows a message and returns. The second stage, which
    ''' reads the file back and sends it to the printer, therefore starts only after the file was
    ''' written and closed.
    ''' </summary>
    Private Sub printButton_Click()
        '打印
        Dim hFile As Integer
        ' Output buffer indexed by print slot (0..500). Entries left as Nothing are not written,
        ' so gaps between used slots produce no blank lines.
        Dim RegCfg(500) As String
        Dim RegConfigStr As String
        Dim ii As Integer
        Dim strWrBuff As String = ""
        ' Slot for the current register's line. Every path that reaches the store at the end of
        ' the loop assigns it first; every other path leaves through Continue For.
        Dim RegConfig As Integer
        Dim j As Integer
        ' Holds the numeric value of register 73 while its text is chosen.
        Dim wa As Double
        Try
            '打开文件 为写入做准备
            hFile = FreeFile()
            ' FileOpen in Output mode creates the file or empties an existing one, so each print
            ' starts from an empty file. Print writes text without a line ending, which is why
            ' vbCrLf is appended explicitly.
            FileOpen(hFile, Application.StartupPath & "\PrintConfigHGM7XXXTemp.hgm", OpenMode.Output)
            '进行读写操作, 关闭读写定时器
            ReadWriteFlag = False
            fr.Enabled = False
            fr.Enabled = True
            ' InitValue(1) selects the language: 0 gives Chinese labels and lookup tables,
            ' anything else gives English. The same test later picks the encoding used to read the
            ' file back. A non-numeric value makes CDbl throw, which ends in the error message.
            If CDbl(InitValue(1)) = 0 Then '中文
                '写入控制器型号
                Print(hFile, "控制器型号=" & InitValue(0) & vbCrLf)
                '逐个赋值
                For ii = 0 To 757
                    '地址356-764存放的是变量 配置量
                    If ((ii >= 356 And ii < 683)) Then '地址356-764存放的是变量//
                        '考虑是否是负数
                        If IndataConfig(ii) >= 32768 Then
                            RegConfigStr = GetName(ii) & "=" & Cint16(IndataConfig(ii))
                        Else
                            RegConfigStr = GetName(ii) & "=" & CStr(IndataConfig(ii))
                        End If

                        ' Each register block is shifted into a contiguous run of slots: 356..361
                        ' go to 291..296, 365..372 to 297..304, 399..409 to 305..315, 413..415 to
                        ' 316..318, 420..423 to 319..322, 450..452 to 325..327, 463..466 to
                        ' 328..331, 493..513 to 332..352 and 540..556 to 351..367. Because the
                        ' loop runs upward, slots 351 and 352 are filled by 512 and 513 and then
                        ' replaced by 540 and 541.
                        If ((ii >= 356 And ii <= 361)) Then
                            RegConfig = ii - 65
                        ElseIf ((ii >= 365 And ii <= 372)) Then
                            RegConfig = ii - 68
                        ElseIf ((ii >= 399 And ii <= 409)) Then
                            RegConfig = ii - 26 - 68
                        ElseIf ((ii >= 413 And ii <= 415)) Then
                            RegConfig = ii - 3 - 26 - 68
                        ElseIf ((ii >= 420 And ii <= 423)) Then
                            RegConfig = ii - 4 - 3 - 68 - 26
                        ElseIf ((ii >= 450 And ii <= 452)) Then
                            RegConfig = ii - 125
                        ElseIf ((ii >= 463 And ii <= 466)) Then
                            RegConfig = ii - 10 - 125
                        ElseIf ((ii >= 493 And ii <= 513)) Then
                            RegConfig = ii - 161
                        ElseIf ((ii >= 540 And ii <= 556)) Then
                            RegConfig = ii - 189
                        Else
                            ' Registers in this range outside the listed blocks produce no line.
                            ' Skipping here also stops RegConfig from carrying over the previous
                            ' register's slot.
                            Continue For
                        End If

                        ' Select Case takes the first matching clause. A value with no text
                        ' translation, such as an enable flag other than 0 or 1, keeps the numeric
                        ' string built above.
                        Select Case ii
                            Case 359, 365, 369, 399, 403, 413, 420, 463, 493, 500, 503, 506, 510, 543, 546, 549, 553 '使能
                                If IndataConfig(ii) = 0 Then
                                    RegConfigStr = GetName(ii) & "=不使能"
                                ElseIf IndataConfig(ii) = 1 Then
                                    RegConfigStr = GetName(ii) & "=使能"
                                End If
                            Case 357 '温度继电器模式
                                ' The raw register value is used directly as the index into the
                                ' language table.
                                RegConfigStr = GetName(ii) & "=" & Temperature_C(IndataConfig(ii))
                            Case 358, 409, 452, 499, 542, 588, 603, 618, 663, 678 '温度能源交谈
                                RegConfigStr = GetName(ii) & "=" & Action_C(IndataConfig(ii))
                            ' This clause has no body, so register 407 keeps its numeric text.
                            Case 407
                            Case 408 '压力能源传感器
                                RegConfigStr = GetName(ii) & "=" & Pressure_C(IndataConfig(ii))
                            Case 451 '百分比传感器
                                RegConfigStr = GetName(ii) & "=" & Percentage_C(IndataConfig(ii))
                            Case 497, 540 '传感器类型 温度、压力、百分比
                                RegConfigStr = GetName(ii) & "=" & SensorType_C(IndataConfig(ii))
                            Case 498, 541 '传感器自定义
                                ' The setting is decoded according to the sensor type stored in
                                ' the register just before it (497 for 498, 540 for 541). Types
                                ' other than 0 to 3 leave the numeric text.
                                Select Case IndataConfig(ii - 1)
                                    Case 0, 1 '电阻式温度、电流式温度
                                        RegConfigStr = GetName(ii) & "=" & Temperature_C(IndataConfig(ii))
                                    Case 2 '压力传感器
                                        RegConfigStr = GetName(ii) & "=" & Pressure_C(IndataConfig(ii))
                                    Case 3 '百分比传感器
                                        RegConfigStr = GetName(ii) & "=" & Percentage_C(IndataConfig(ii))
                                End Select
                        End Select
                    Else        '地址0-356
                        ' Default text for registers outside 356..682; the cases below replace it
                        ' where a translation exists.
                        RegConfigStr = GetName(ii) & "=" & CStr(IndataConfig(ii))

                        ' Registers 0..143 keep their own index as slot, so they print first and
                        ' in register order.
                        If ((ii <= 143)) Then
                            RegConfig = ii
                            Select Case ii
                                ' Because Select Case stops at the first match, register 0 is
                                ' handled here even though it also falls in the 0 To 4 range
                                ' further down.
                                Case 0, 77
                                    RegConfigStr = GetName(ii) & "=" & MainsType_C(IndataConfig(ii))
                                Case 5, 8, 12, 16, 20, 24, 25, 45, 48, 51, 55, 60, 64, 68, 83, 86, 89, 92, 95, 98, 102, 106, 110, 114, 115, 119, 125, 130, 139, 140 '所有使能
                                    If IndataConfig(ii) = 0 Then
                                        RegConfigStr = GetName(ii) & "=不使能"
                                    ElseIf IndataConfig(ii) = 1 Then
                                        RegConfigStr = GetName(ii) & "=使能"
                                    End If
                                Case 44, 121, 129, 134 '发动机档16、24、37、39
                                    RegConfigStr = GetName(ii) & "=" & Action_C(IndataConfig(ii))
                                Case 39 '发动机类型
                                    RegConfigStr = GetName(ii) & "=" & EngineType_C(IndataConfig(ii))
                                Case 73
                                    ' Val turns the register into a number. Values 0 to 6 select a
                                    ' combination of frequency, speed and oil pressure text; any
                                    ' other value keeps the numeric string.
                                    wa = Val(IndataConfig(ii))
                                    If wa = 0 Then
                                        RegConfigStr = GetName(ii) & "=发电频率"
                                    ElseIf wa = 1 Then
                                        RegConfigStr = GetName(ii) & "=转速"
                                    ElseIf wa = 2 Then
                                        RegConfigStr = GetName(ii) & "=发电频率+转速"
                                    ElseIf wa = 3 Then
                                        RegConfigStr = GetName(ii) & "=机油压力"
                                    ElseIf wa = 4 Then
                                        RegConfigStr = GetName(ii) & "=发电频率+机油压力"
                                    ElseIf wa = 5 Then
                                        RegConfigStr = GetName(ii) & "=转速+机油压力"
                                    ElseIf wa = 6 Then
                                        RegConfigStr = GetName(ii) & "=发电频率+转速+机油压力"
                                    End If
                                Case 141
                                    RegConfigStr = GetName(ii) & "=" & ShangDianModule_C(IndataConfig(ii))
                                Case 143
                                    RegConfigStr = GetName(ii) & "=" & Language_C(IndataConfig(ii))
                                ' The remaining registers up to 143 match this empty clause and
                                ' print their plain number.
                                Case 0 To 4, 6 To 7, 9 To 11, 13 To 15, 17 To 19, 21 To 23, 26 To 38, 40 To 43, 46 To 47, 49 To 50, 52 To 54, 56 To 59, 61 To 63, _
                                     65 To 67, 69 To 72, 74 To 76, 78 To 82, 84 To 85, 87 To 88, 90 To 91, 93 To 94, 96 To 97, 99 To 101, 103 To 105, 107 To 109, _
                                     111 To 113, 116 To 118, 120, 122 To 124, 126 To 128, 131 To 133, 135 To 138, 142
                            End Select
                        ElseIf ((ii = 151 Or ii = 258 Or ii = 266)) Then
                            ' Registers 151, 258 and 266 are placed right after the first block,
                            ' in slots 144, 145 and 146, and are printed as enable flags.
                            Select Case ii
                                Case 151
                                    RegConfig = ii - 7
                                Case 258
                                    RegConfig = ii - 113
                                Case 266
                                    RegConfig = ii - 7 - 113
                            End Select
                            If IndataConfig(ii) = 0 Then
                                RegConfigStr = GetName(ii) & "=不使能"
                            ElseIf IndataConfig(ii) = 1 Then
                                RegConfigStr = GetName(ii) & "=使能"
                            End If
                        ElseIf ((ii >= 683 And ii <= 694)) Then
                            ' 683..694 map to slots 260..271 (683 - 84 - 60 - 26 - 253 = 260). Odd
                            ' registers in this block use the OutputAv table and even ones the
                            ' Output table.
                            RegConfig = ii - 84 - 60 - 26 - 253
                            Select Case ii
                                Case 683, 685, 687, 689, 691, 693
                                    RegConfigStr = GetName(ii) & "=" & OutputAv_C(IndataConfig(ii))
                                Case 684, 686, 688, 690, 692, 694
                                    RegConfigStr = GetName(ii) & "=" & Output_C(IndataConfig(ii))
                            End Select
                        Else
                            ' Everything else in this branch is not printed, including 144..355
                            ' apart from the three flags above, and 695..757.
                            Continue For
                        End If

                    End If
                    ' Storing by slot rather than appending lets each language reorder registers.
                    ' A later register mapped to the same slot replaces the earlier line.
                    RegCfg(RegConfig) = RegConfigStr
                Next
            Else     '英文
                '写入控制器型号
                Print(hFile, "Controller Type=" & InitValue(0) & vbCrLf)
                '逐个赋值
                For ii = 0 To 694
                    '地址356-764存放的是变量 配置量
                    If ((ii >= 356 And ii < 683)) Then '地址356-764存放的是变量//
                        '考虑是否是负数
                        If IndataConfig(ii) >= 32768 Then
                            RegConfigStr = GetName(ii) & "=" & Cint16(IndataConfig(ii))
                        Else
                            RegConfigStr = GetName(ii) & "=" & CStr(IndataConfig(ii))
                        End If

                        ' 356..361 go to 147..152, 365..369 to 153..157 and 399..409 to
                        ' 161..171.
                        If ((ii >= 356 And ii <= 361)) Then
                            RegConfig = ii - 209
                        ElseIf ((ii >= 365 And ii <= 369)) Then
                            RegConfig = ii - 212
                        ElseIf ((ii >= 399 And ii <= 409)) Then
                            RegConfig = ii - 26 - 212
                        ElseIf ((ii >= 333 And ii <= 335)) Then
                            RegConfig = ii - 3 - 26 - 132
                        ElseIf ((ii >= 340 And ii <= 343)) Then
                            RegConfig = ii - 4 - 3 - 132 - 26
                        ElseIf ((ii >= 370 And ii <= 372)) Then
                            ' Further blocks: 370..372 go to 179..181, 383..386 to 182..185,
                            ' 413..433 to 186..206 and 460..476 to 207..223. Then the
                            ' five-register groups starting at 503, 518, 533, 548, 563, 578 and
                            ' 593 fill 224..258 in steps of five.
                            RegConfig = ii - 191
                        ElseIf ((ii >= 383 And ii <= 386)) Then
                            RegConfig = ii - 10 - 191
                        ElseIf ((ii >= 413 And ii <= 433)) Then
                            RegConfig = ii - 227
                        ElseIf ((ii >= 460 And ii <= 476)) Then
                            RegConfig = ii - 253
                        ElseIf ((ii >= 503 And ii <= 507)) Then
                            RegConfig = ii - 26 - 253
                        ElseIf ((ii >= 518 And ii <= 522)) Then
                            RegConfig = ii - 10 - 26 - 253
                        ElseIf ((ii >= 533 And ii <= 537)) Then
                            RegConfig = ii - 20 - 26 - 253
                        ElseIf ((ii >= 548 And ii <= 552)) Then
                            RegConfig = ii - 30 - 26 - 253
                        ElseIf ((ii >= 563 And ii <= 567)) Then
                            RegConfig = ii - 40 - 26 - 253
                        ElseIf ((ii >= 578 And ii <= 582)) Then
                            RegConfig = ii - 50 - 26 - 253
                        ElseIf ((ii >= 593 And ii <= 597)) Then
                            RegConfig = ii - 60 - 26 - 253
                        Else
                            Continue For
                        End If

                        Select Case ii
                            Case 359, 365, 369, 399, 403, 413, 420, 463, 493, 500, 503, 506, 510, 543, 546, 549, 553 '使能
                                If IndataConfig(ii) = 0 Then
                                    RegConfigStr = GetName(ii) & "=Disable"
                                ElseIf IndataConfig(ii) = 1 Then
                                    RegConfigStr = GetName(ii) & "=Enable"
                                End If
                            Case 357 '温度继电器模式
                                RegConfigStr = GetName(ii) & "=" & Temperature_E(IndataConfig(ii))
                            Case 358, 409, 452, 499, 542, 588, 603, 618, 663, 678 '温度能源交谈
                                RegConfigStr = GetName(ii) & "=" & Action_E(IndataConfig(ii))
                            Case 407
                            Case 408 '压力能源传感器
                                RegConfigStr = GetName(ii) & "=" & Pressure_E(IndataConfig(ii))
                            Case 451 '百分比传感器
                                RegConfigStr = GetName(ii) & "=" & Percentage_E(IndataConfig(ii))
                            Case 497, 540 '传感器类型 温度、压力、百分比
                                RegConfigStr = GetName(ii) & "=" & SensorType_E(IndataConfig(ii))
                            Case 498, 541 '传感器自定义
                                Select Case IndataConfig(ii - 1)
                                    Case 0, 1 '电阻式温度、电流式温度
                                        RegConfigStr = GetName(ii) & "=" & Temperature_E(IndataConfig(ii))
                                    Case 2 '压力传感器
                                        RegConfigStr = GetName(ii) & "=" & Pressure_E(IndataConfig(ii))
                                    Case 3 '百分比传感器
                                        RegConfigStr = GetName(ii) & "=" & Percentage_E(IndataConfig(ii))
                                End Select
                            Case 585, 600, 615, 630, 645, 660, 675
                                RegConfigStr = GetName(ii) & "=" & Input_E(IndataConfig(ii)) '*********10路预设输入
                            Case 586, 601, 616, 631, 661, 676
                                RegConfigStr = GetName(ii) & "=" & InputAv_E(IndataConfig(ii)) '*********10路预设输入
                            Case 587, 602, 617, 662, 677
                                RegConfigStr = GetName(ii) & "=" & InputRanage_E(IndataConfig(ii)) '输入量程
                            ' Registers in these ranges match an empty clause and keep their
                            ' numeric text. The first matching clause wins, so 497 is decoded as a
                            ' sensor type above even though it is also listed here.
                            Case 360 To 364, 366 To 368, 370 To 372, 373 To 375, 376 To 379, 380 To 382, 383 To 386, 387 To 389, 390 To 392, 393 To 396, 397 To 398, 400 To 402, _
                                404 To 406, 410 To 412, 414 To 419, 421 To 450, 453 To 459, 460 To 462, 464 To 468, 469 To 476, 477 To 487, 488 To 492, 494 To 497, 501 To 502, _
                                504 To 509, 511 To 517, 518 To 527, 528 To 539, 544 To 545, 547 To 548, 550 To 552, 554 To 584, 589 To 592, 593 To 599, 604 To 612, _
                                613 To 616, 619 To 625, 626 To 630, 632 To 636, 637 To 643, 644 To 660, 664 To 670, 671 To 674

                        End Select '地址356-764存放的是变量//
                    Else '地址0-356
                        RegConfigStr = GetName(ii) & "=" & CStr(IndataConfig(ii))

                        ' Slots 0..143, 144..146 and 260..271 are assigned exactly as in the
                        ' Chinese branch; only the label text differs.
                        If ((ii <= 143)) Then
                            RegConfig = ii
                            Select Case ii
                                Case 0, 77
                                    RegConfigStr = GetName(ii) & "=" & MainsType_E(IndataConfig(ii))
                                Case 5, 8, 12, 16, 20, 24, 25, 45, 48, 51, 55, 60, 64, 68, 83, 86, 89, 92, 95, 98, 102, 106, 110, 114, 115, 119, 125, 130, 139, 140 '所有使能
                                    If IndataConfig(ii) = 0 Then
                                        RegConfigStr = GetName(ii) & "=Disable"
                                    ElseIf IndataConfig(ii) = 1 Then
                                        RegConfigStr = GetName(ii) & "=Enable"
                                    End If
                                Case 44, 121, 129, 134 '发动机档16、24、37、39
                                    RegConfigStr = GetName(ii) & "=" & Action_E(IndataConfig(ii))
                                Case 39 '发动机类型
                                    RegConfigStr = GetName(ii) & "=" & EngineType_E(IndataConfig(ii))
                                Case 73
                                    wa = Val(IndataConfig(ii))
                                    If wa = 0 Then
                                        RegConfigStr = GetName(ii) & "=Frequency"
                                    ElseIf wa = 1 Then
                                        RegConfigStr = GetName(ii) & "=Speed"
                                    ElseIf wa = 2 Then
                                        RegConfigStr = GetName(ii) & "=Speed+Frequency"
                                    ElseIf wa = 3 Then
                                        RegConfigStr = GetName(ii) & "=Oil Pressure"
                                    ElseIf wa = 4 Then
                                        RegConfigStr = GetName(ii) & "=OP+Frequency"
                                    ElseIf wa = 5 Then
                                        RegConfigStr = GetName(ii) & "=OP+Speed"
                                    ElseIf wa = 6 Then
                                        RegConfigStr = GetName(ii) & "=OP+Speed+Frequency"
                                    End If
                                Case 141
                                    RegConfigStr = GetName(ii) & "=" & ShangDianModule_E(IndataConfig(ii))
                                Case 143
                                    RegConfigStr = GetName(ii) & "=" & Language_E(IndataConfig(ii))
                                Case 0 To 4, 6 To 7, 9 To 11, 13 To 15, 17 To 19, 21 To 23, 26 To 38, 40 To 43, 46 To 47, 49 To 50, 52 To 54, 56 To 59, 61 To 63, _
                                     65 To 67, 69 To 72, 74 To 76, 78 To 82, 84 To 85, 87 To 88, 90 To 91, 93 To 94, 96 To 97, 99 To 101, 103 To 105, 107 To 109, _
                                     111 To 113, 116 To 118, 120, 122 To 124, 126 To 128, 131 To 133, 135 To 138, 142
                            End Select
                        ElseIf ((ii = 151 Or ii = 258 Or ii = 266)) Then
                            Select ii
                                Case 151
                                    RegConfig = ii - 7
                                Case 258
                                    RegConfig = ii - 113
                                Case 266
                                    RegConfig = ii - 7 - 113
                            End Select
                            If IndataConfig(ii) = 0 Then
                                RegConfigStr = GetName(ii) & "=Disable"
                            ElseIf IndataConfig(ii) = 1 Then
                                RegConfigStr = GetName(ii) & "=Enable"
                            End If
                        ElseIf ((ii >= 683 And ii <= 694)) Then
                            RegConfig = ii - 84 - 60 - 26 - 253
                            Select Case ii
                                Case 683, 685, 687, 689, 691, 693
                                    RegConfigStr = GetName(ii) & "=" & OutputAv_E(IndataConfig(ii))
                                Case 684, 686, 688, 690, 692, 694
                                    RegConfigStr = GetName(ii) & "=" & Output_E(IndataConfig(ii))
                            End Select
                        Else
                            Continue For
                        End If '地址356-764存放的是变量//
                    End If
                    RegCfg(RegConfig) = RegConfigStr
                Next
            End If

            '写入文件
            For j = 0 To RegCfg.GetUpperBound(0)
                ' Slots are written in ascending order and unused ones are skipped, so after the
                ' controller type line the file holds one line per mapped register.
                If Not (RegCfg(j)) Is Nothing Then
                    ' Neither language assigns slot 500, the last slot, so every written line ends
                    ' with CRLF.
                    If j = RegCfg.GetUpperBound(0) Then
                        Print(hFile, RegCfg(j))
                    Else
                        Print(hFile, RegCfg(j) & vbCrLf)
                    End If
                End If
            Next

            '关闭文件
            FileClose(hFile)
        Catch ex As Exception
            ' Closing here releases the file number after a failure part-way through writing.
            ' Returning skips the print stage, so a partly written file is not sent to the
            ' printer.
            FileClose(hFile)
            MsgBox(Info(info_Text.打印发生错误))
            Return
        End Try

        Try
            If CDbl(InitValue(1)) = 0 Then
                ' In Chinese mode the file is read back with the GB2312 encoding so the Chinese
                ' labels decode. English mode uses the StreamReader default encoding.
                streamToPrint = New StreamReader(Application.StartupPath & "\PrintConfigHGM7XXXTemp.hgm", System.Text.Encoding.GetEncoding("GB2312"))
            Else
                streamToPrint = New StreamReader(Application.StartupPath & "\PrintConfigHGM7XXXTemp.hgm")
            End If

            ' printFont and streamToPrint are fields that pd_PrintPage reads on every page, so
            ' both must be set before Print is called.
            printFont = New Font("Arial", 10)
            Dim pd As New System.Drawing.Printing.PrintDocument()
            AddHandler pd.PrintPage, AddressOf Me.pd_PrintPage    ' 添加打印事件
            ' Reset so page numbering starts at 1 for each print job.
            PageNum = 0
            ' Print raises PrintPage once per page and keeps doing so while pd_PrintPage sets
            ' HasMorePages. It returns after the last page, so the reader can then be closed.
            pd.Print()    ' 打印
            streamToPrint.Close()
        Catch ex As Exception
            streamToPrint.Close()
            MsgBox(Info(info_Text.打印发生错误))
        End Try

    End Sub

    ''' <summary>
    ''' 打印一页：逐行读取streamToPrint，页脚打印页码
    ''' </summary>
    Private Sub pd_PrintPage(ByVal sender As Object, ByVal ev As System.Drawing.Printing.PrintPageEventArgs)
        ' The height is measured in the page's Graphics units, the same units as MarginBounds, so
        ' the two can be divided directly.
        Dim lineHeight As Single = printFont.GetHeight(ev.Graphics)
        ' Number of lines that fit between the margins, rounded down. For example, a 900-unit
        ' margin height with 16-unit lines gives Int(56.25) = 56 lines.
        Dim linesPerPage As Integer = Int(ev.MarginBounds.Height / lineHeight)
        Dim count As Integer = 0
        Dim line As String = Nothing
        ' Each line is drawn one lineHeight below the previous one, starting at the top margin. A
        ' Nothing from ReadLine marks the end of the file and ends the page early.
        Do While count < linesPerPage
            line = streamToPrint.ReadLine()
            If line Is Nothing Then Exit Do
            ev.Graphics.DrawString(line, printFont, Brushes.Black, ev.MarginBounds.Left, ev.MarginBounds.Top + count * lineHeight)
            count += 1
        Loop
        PageNum += 1
        ' The page number is drawn one line below the bottom margin, starting at the horizontal
        ' middle of the margin box.
        ev.Graphics.DrawString(CStr(PageNum), printFont, Brushes.Black, ev.MarginBounds.Left + ev.MarginBounds.Width / 2, ev.MarginBounds.Bottom + lineHeight)
        ' More pages are requested only when the page was filled and the reader still has
        ' characters. A file that ends exactly at a page boundary therefore gives no trailing
        ' blank page. If no line fits at all, line stays Nothing and printing stops after that
        ' page.
        ev.HasMorePages = (line IsNot Nothing AndAlso streamToPrint.Peek() >= 0)
    End Sub

#End Region


End Class
