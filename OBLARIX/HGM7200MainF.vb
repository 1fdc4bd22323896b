' Runs a serial link to a controller module. Works sizes the shared buffers and sets the port.
' HGM7200_Main is a step machine: each call advances WorkNum and runs one task, and most tasks are
' gated by a ComCmd flag. Block reads land in InData and are copied into RealTimeData, BitData,
' ModConfig, IndataConfig, JZSJData or LCD_Buffer. WriteConfig sends only the IndataConfig entries
' that differ from the ModConfig baseline, with label strings packed by string_Conversion_A and
' unpacked by string_Conversion_B against tables reloaded in step 15. Glyph and menu data in
' ByteNum are erased and burned by ClrFlashZK, WriteFlashZK, WriteUcode and the WriteFlashString
' routines.
Imports System.IO.File
Imports OBLARIX.ParaSet
Module HGM7200MainF
    '=================================
    '为名为HGM7200的项目专用的主函数
    '=================================
    Public Sub Works()
        ' These bounds give 988 configuration entries (0 to 987), which matches the last index
        ' WriteConfig maps to an address. The other sizes match the block reads in HGM7200_Main:
        ' 47 bit words, 241 monitoring words and 57 calibration words.
        ReDim IndataConfig(987)
        ReDim ModConfig(987)
        ReDim BitData(46)
        ReDim RealTimeData(240)
        ReDim JZSJData(56)
        ReDim GetName(850)
        ReDim InitConfig(987)

        Initial_Value.IndataConfig_Init()
        Initial_Value.AlarmName()
        ' The same initial values go into both IndataConfig and ModConfig, so no entry differs
        ' before the first device read and WriteConfig would send nothing.
        InitConfig.CopyTo(IndataConfig, 0)
        InitConfig.CopyTo(ModConfig, 0)

        ' The separate block is seeded the same way, so its edit copy and its baseline also start
        ' equal.
        InitConfig_V86.CopyTo(IndataConfig_V86, 0)
        InitConfig_V86.CopyTo(ModConfig_V86, 0)

        ' LCD_Buffer holds 88 bytes, two for each of the 44 display words read in step 5. &H20
        ' fills it with spaces until that first read.
        For x As Integer = 0 To 87
            LCD_Buffer(x) = &H20
        Next

        ' The framing is 9600 baud, 8 data bits and two stop bits. The port itself is opened
        ' later, in step 1 of HGM7200_Main.
        COM.BaudRate = 9600
        COM.DataBits = 8
        COM.StopBits = System.IO.Ports.StopBits.Two

        '读配置文件
        ReadWords()

        ' The main timer is enabled only after the buffers, port settings and ReadWords are in
        ' place.
        FrmMain.TmrMain.Enabled = True

    End Sub

    '---------以下为工程专用函数--此类工程拷贝不走

    '=============================
    '把字符串转换成十六进制加到相应的命令-将要写入到变量的字符串逐一转换成十六进制
    '=============================
    Sub string_Conversion_A(ByVal inString As String, ByVal N As UInt16)
        'inString是要转换的字符串，变量N是存储转换后的十六进制到相应的变量IndataConfig_N，，

        Dim p As Int16
        ' Packs inString into the ten words IndataConfig(N) to IndataConfig(N+9), two bytes per
        ' word with the earlier byte in the low half. An ASCII character takes one byte and a wide
        ' character two, so at most 20 bytes fit; unused space becomes &H20.
        Dim i As Int16
        Dim j As UInt16
        Dim K_string As String

        ' U1, U2 and U3 act as a three-byte queue, and 511 marks an empty slot because no byte can
        ' hold it. U1 is the byte waiting for the low half of the next word, U2 the following
        ' byte, and U3 the second byte of a wide character.
        Dim U1 As UInt16, U2 As UInt16, U3 As UInt16

        U1 = 511 : U2 = 511 : U3 = 511
        If Len(inString) > 0 Then
            ' p counts wide characters, so that the padding loop below can work out how many bytes
            ' were used.
            p = 0 'p是字符串实际字符的个数

            For i = 1 To Len(inString)
                K_string = Mid(inString, i, 1)
                ' A character is treated as wide when AscW is 250 or more or Asc is negative. It
                ' is looked up 1-based in StrWord, then OtherStrWord, then LabelStrWord. Each
                ' later table is offset by the lengths of the earlier ones, so the three share one
                ' index space.
                If AscW(K_string) >= 250 Or Asc(K_string) < 0 Then '比较是汉字
                    p = p + 1
                    U2 = InStr(StrWord, K_string, CompareMethod.Text)
                    If U2 = 0 Then
                        ' A miss in OtherStrWord makes InStr return 0, which leaves U2 equal to
                        ' Len(StrWord); that value is the test for falling through to
                        ' LabelStrWord.
                        U2 = InStr(OtherStrWord, K_string, CompareMethod.Text) + Len(StrWord)
                        If U2 = Len(StrWord) Then
                            U2 = InStr(LabelStrWord, K_string, CompareMethod.Text)
                            If U2 > 0 Then U2 = U2 + Len(StrWord) + Len(OtherStrWord)
                        End If
                    End If

                    ' A character found in none of the tables becomes two spaces. Otherwise the
                    ' 0-based index splits into a lead byte, 250 + index \ 256, and a low byte,
                    ' index Mod 256. For example, index 300 gives 251 and 44, and index 5 gives
                    ' 250 and 5.
                    If U2 = 0 Then
                        U2 = 32
                        U3 = 32
                    Else
                        U2 = U2 - 1
                        U3 = U2 Mod 256
                        U2 = 250 + U2 \ 256
                    End If
                Else
                    ' An ordinary character takes a single byte and leaves U3 empty.
                    U2 = Asc(K_string)
                    U3 = 511
                End If

                ' When no byte is pending, the queue shifts left so the new first byte becomes U1.
                ' A word is written only once U2 also holds a byte. For "AB", 65 waits after A,
                ' then B writes (66 << 8) + 65 = &H4241.
                If U1 = 511 Then U1 = U2 : U2 = U3 : U3 = 511
                If U2 <> 511 Then
                    ' In the last word a lead byte of 250 or more would lose its partner byte, so
                    ' a space takes its place.
                    If j = 9 Then
                        If U2 >= 250 Then U2 = 32  '允许0xf9-ff区域的乱码出现，不能出现在末尾一个
                    End If
                    IndataConfig(N + j) = (U2 << 8) + U1
                    ' Input longer than 20 bytes stops here, after word 9 is written, and the
                    ' padding below is not run.
                    If j >= 9 Then Exit Sub
                    ' The second byte of a wide character carries over as the next pending U1.
                    U1 = U3 : U2 = 511 : U3 = 511
                    j = j + 1

                End If

            Next

            ' After the loop, i is Len(inString) + 1, and adding p makes it one more than the byte
            ' count. Each even i from there to 20 writes one word, which brings the block to ten
            ' words. For "ABC", 3 bytes, C is pending and i runs 4 to 20: that writes (32 << 8) +
            ' 67 and then eight &H2020 words.
            If U1 = 511 Then U1 = 32  '12-22
            U2 = 32 : U3 = 32
            For i = i + p To 20
                If (i - 1) Mod 2 = 1 Then
                    IndataConfig(N + j) = (U2 << 8) + U1
                    j = j + 1 : U1 = 32
                End If

            Next
        Else

            ' An empty string fills all ten words with two spaces each.
            For i = 0 To 9
                IndataConfig(N + i) = &H2020
            Next

        End If

    End Sub
    '-----------------------符号常数--------------------------------------------

    Sub Config_string_Conversion_A()
        ' ByteNum is cleared first. Its length after the eighteen WriteZiKu calls decides the
        ' message below and, in step 7 of HGM7200_Main, whether glyphs are burned before the
        ' write.
        ByteNum = ""
        ' Each label gets ten words at a fixed IndataConfig offset, and Config_string_Conversion_B
        ' reads the same offsets back, so both lists must change together. The sensor offsets are
        ' 51, 43, 47 and 43 apart; the switch-input offsets are 15 apart.
        WriteZiKu(Config_string.传感器1字符串, True)
        string_Conversion_A(Config_string.传感器1字符串, &H185)
        WriteZiKu(Config_string.传感器2字符串, True)
        string_Conversion_A(Config_string.传感器2字符串, &H1B8)
        WriteZiKu(Config_string.传感器3字符串, True)
        string_Conversion_A(Config_string.传感器3字符串, &H1E3)
        WriteZiKu(Config_string.传感器4字符串, True)
        string_Conversion_A(Config_string.传感器4字符串, &H212)
        WriteZiKu(Config_string.传感器5字符串, True)
        string_Conversion_A(Config_string.传感器5字符串, &H23D)
        WriteZiKu(Config_string.开关量输入口1显示字符串, True)
        string_Conversion_A(Config_string.开关量输入口1显示字符串, &H24E)
        WriteZiKu(Config_string.开关量输入口2显示字符串, True)
        string_Conversion_A(Config_string.开关量输入口2显示字符串, &H25D)
        WriteZiKu(Config_string.开关量输入口3显示字符串, True)
        string_Conversion_A(Config_string.开关量输入口3显示字符串, &H26C)
        WriteZiKu(Config_string.开关量输入口4显示字符串, True)
        string_Conversion_A(Config_string.开关量输入口4显示字符串, &H27B)
        WriteZiKu(Config_string.开关量输入口5显示字符串, True)
        string_Conversion_A(Config_string.开关量输入口5显示字符串, &H28A)
        WriteZiKu(Config_string.开关量输入口6显示字符串, True)
        string_Conversion_A(Config_string.开关量输入口6显示字符串, &H299)
        WriteZiKu(Config_string.开关量输入口7显示字符串, True)
        string_Conversion_A(Config_string.开关量输入口7显示字符串, &H2A8)
        WriteZiKu(Config_string.开关量输入口8显示字符串, True)
        string_Conversion_A(Config_string.开关量输入口8显示字符串, &H2B7)
        WriteZiKu(Config_string.开关量输入口9显示字符串, True)
        string_Conversion_A(Config_string.开关量输入口9显示字符串, &H2C6)
        WriteZiKu(Config_string.开关量输入口10显示字符串, True)
        string_Conversion_A(Config_string.开关量输入口10显示字符串, &H2D5)
        WriteZiKu(Config_string.开关量输入口11显示字符串, True)
        string_Conversion_A(Config_string.开关量输入口11显示字符串, &H2E4)
        WriteZiKu(Config_string.开关量输入口12显示字符串, True)
        string_Conversion_A(Config_string.开关量输入口12显示字符串, &H2F3)
        WriteZiKu(Config_string.维护报警显示字符串, True)
        string_Conversion_A(Config_string.维护报警显示字符串, &H15A)


        ' Without a USB connection, a non-empty ByteNum only raises this message; the strings have
        ' already been packed into IndataConfig above.
        If Not USB_Com And Len(ByteNum) > 0 Then
            MsgBox(Info(info_Text.用户自定标签中存在以下新的字符_您可以通过USB连接后写入_或者您选择其它字符代替), MsgBoxStyle.Critical)
        End If

    End Sub

    '=============================
    '把十六进制转换成字符串-从缓存中取出相应字符换成字符串以便修改
    '=============================
    Function string_Conversion_B(ByVal N As Int16) As String
        ' Unpacks the ten words at InData(N) into a string, reversing string_Conversion_A. u2
        ' holds a lead byte of &HFA or more that ended the previous word; 0 means none is pending.
        Dim i As Byte         'i是要转换的字符个数
        Dim u1 As UInt16, u2 As UInt16, u3 As UInt16        '用于临时存档return_string
        Dim return_string As String, U_string As String '相应的字符串返回值
        Dim p As UInt16
        U_string = "" : u2 = 0


        For i = 0 To &H9
            p = InData(N + i)
            ' Swapping the bytes puts the earlier byte in the high half. The word &H4241 becomes
            ' &H4142, giving "A" then "B". A word with low byte 250 and high byte 5 becomes
            ' &HFA05, which is index 5, the sixth character of StrWord.
            u1 = (p And &HFF) * &H100 + (p >> 8)
            If u2 = 0 Then
                ' When the first byte is 250 or more, both bytes form one table index. An index
                ' beyond all three tables shows as two spaces.
                If u1 >= &HFA00 Then
                    p = ((u1 >> 8) - 250) * 256 + (u1 And &HFF)
                    If p >= (Len(StrWord) + Len(OtherStrWord) + Len(LabelStrWord)) Then
                        U_string = U_string + "  "

                    ElseIf p >= (Len(StrWord) + Len(OtherStrWord)) Then
                        p = p - Len(StrWord) - Len(OtherStrWord)
                        U_string = U_string + Mid(LabelStrWord, p + 1, 1)

                    ElseIf p >= Len(StrWord) Then
                        p = p - (Len(StrWord))
                        U_string = U_string + Mid(OtherStrWord, p + 1, 1)

                    Else
                        U_string = U_string + Mid(StrWord, p + 1, 1)
                    End If
                Else   '值<&HFA00的双字节都是ASC码

                    U_string = U_string + Chr(u1 >> 8)
                    ' A second byte of &HFA or more is the lead of a wide character split across
                    ' two words, so it waits in u2 for the next word.
                    If (u1 And &HFF) >= &HFA Then   '允许0xf9-ff区域的乱码出现，不能出现在末尾一个
                        u2 = u1 And &HFF
                    Else
                        U_string = U_string + Chr(u1 And &HFF)
                        u2 = 0
                    End If
                End If
            Else ' u2 <> 0 设置半值后，如果模数为奇数，后面的高位为乱码1，否则会出现4首汉字


                ' The pending lead byte joins the first byte of this word to form the index. The
                ' second byte is then handled as in the branch above.
                p = (u2 - 250) * 256 + (u1 >> 8)
                If p >= (Len(StrWord) + Len(OtherStrWord)) Then
                    p = p - Len(StrWord) - Len(OtherStrWord)
                    U_string = U_string + Mid(LabelStrWord, p + 1, 1)

                ElseIf p >= Len(StrWord) Then
                    p = p - (Len(StrWord))
                    U_string = U_string + Mid(OtherStrWord, p + 1, 1)

                Else
                    U_string = U_string + Mid(StrWord, p + 1, 1)
                End If

                If (u1 And &HFF) >= &HFA Then
                    u2 = u1 And &HFF
                Else
                    U_string = U_string + Chr(u1 And &HFF)
                    u2 = 0
                End If
            End If
        Next

        ' Trim removes the space padding that string_Conversion_A adds.
        return_string = Trim(U_string)

        string_Conversion_B = return_string

    End Function


    '--------------------------------------------
    '从缓存中读取用户定义的汉字串
    '--------------------------------------------

    Sub Config_string_Conversion_B()
        ' These offsets mirror Config_string_Conversion_A. InData must therefore hold the
        ' configuration block indexed like IndataConfig, as it does right after ReadModConfig in
        ' ReadConfig.
        Config_string.传感器1字符串 = string_Conversion_B(&H185)
        Config_string.传感器2字符串 = string_Conversion_B(&H1B8)
        Config_string.传感器3字符串 = string_Conversion_B(&H1E3)
        Config_string.传感器4字符串 = string_Conversion_B(&H212)
        Config_string.传感器5字符串 = string_Conversion_B(&H23D)
        Config_string.开关量输入口1显示字符串 = string_Conversion_B(&H24E)
        Config_string.开关量输入口2显示字符串 = string_Conversion_B(&H25D)
        Config_string.开关量输入口3显示字符串 = string_Conversion_B(&H26C)
        Config_string.开关量输入口4显示字符串 = string_Conversion_B(&H27B)
        Config_string.开关量输入口5显示字符串 = string_Conversion_B(&H28A)
        Config_string.开关量输入口6显示字符串 = string_Conversion_B(&H299)
        Config_string.开关量输入口7显示字符串 = string_Conversion_B(&H2A8)
        Config_string.开关量输入口8显示字符串 = string_Conversion_B(&H2B7)
        Config_string.开关量输入口9显示字符串 = string_Conversion_B(&H2C6)
        Config_string.开关量输入口10显示字符串 = string_Conversion_B(&H2D5)
        Config_string.开关量输入口11显示字符串 = string_Conversion_B(&H2E4)
        Config_string.开关量输入口12显示字符串 = string_Conversion_B(&H2F3)
        Config_string.维护报警显示字符串 = string_Conversion_B(&H15A)

    End Sub

    Public Function ReadConfig() As Boolean

        ' The function returns False without reading while Com_Hold is set, and also after a
        ' failed ReadModConfig. On success, InData still holds the block, which step 6 then copies
        ' into IndataConfig.
        Dim OK As Boolean = False

        If Com_Hold Then
            Exit Function
        End If

        ' ReadWriteFlag stays False until step 6 of HGM7200_Main has loaded the configuration and
        ' sets it to True.
        ReadWriteFlag = False

        If Not ReadModConfig() Then
            MsgBox(Info(info_Text.读取数据失败), MsgBoxStyle.Critical)
            Exit Function
        End If

        Config_string_Conversion_B()

        OK = True
        Return OK

    End Function

    Public Function WriteConfig() As Boolean
        Dim I_String As String
        Dim i As Integer = 0
        Dim Order_i As UInt16 = 0   '第i个通信命令
        Dim NewDataErr As Boolean = False '限制数据
        Dim Success As Boolean = False

        If Com_Hold Then
            Exit Function
        End If

        ' Walks every configuration index and, with code 6, sends only the entries where
        ' IndataConfig differs from the ModConfig baseline read in step 3. Each range of indices
        ' maps to its own block of register addresses. For example, i = 30 goes to &H44C + 4 =
        ' &H450, and i = 400 goes to &H7D0 + 44 = &H7FC.
        For i = 0 To IndataConfig.GetLongLength(0) - 1

            ' A CancelFlag of 0 makes this test fail and sends control to the ElseIf, which ends
            ' the write with Success False. Step 7 sets CancelFlag back to 1 afterwards.
            If ModConfig(i) <> IndataConfig(i) And CancelFlag <> 0 Then
                '写配置区域三
                If i < 26 Then Order_i = &H3E8 + i                 'i=0->25
                ' The ranges are contiguous. Order_i is only assigned inside a matching range, so
                ' a new index range needs its own line here.
                If i >= 26 And i < 39 Then Order_i = &H44C + i - 26  'i=26->38

                If i >= 39 And i < 80 Then Order_i = &H4B0 + i - 39      'i= 39->79
                If i >= 80 And i < 119 Then Order_i = &H514 + i - 80      'i= 80->118

                If i >= 119 And i < 138 Then Order_i = &H578 + i - 119  'i=119->137
                If i >= 138 And i < 145 Then Order_i = &H5DC + i - 138  'i=138-144
                If i >= 145 And i < 155 Then Order_i = &H640 + i - 145  'i=145->154

                If i >= 155 And i < 262 Then Order_i = &H6A4 + i - 155 'i=155-261 

                If i >= 262 And i < 356 Then
                    Order_i = &H76C + i - 262                            '配置区域四
                    ' &H118 is 280. When RealTimeData(171) is below &H18 (24) and
                    ' RealTimeData(170) is not &H1C21, i jumps to 355, so Next resumes at 356 and
                    ' entries 280 to 355 are not sent. Continue For also skips the progress
                    ' update.
                    If RealTimeData(171) < &H18 And i >= &H118 Then
                        If RealTimeData(170) <> &H1C21 Then
                            i = 355
                            Continue For
                        End If
                    End If
                End If      'i=262-355

                If i >= 356 And i < 585 Then          '取消调压模块VSTA、VSTE后排列次序更改
                    ' &H164 is 356, so region five starts at &H7D0 for index 356.
                    Order_i = &H7D0 + i - &H164   '配置区域五
                    ' Indices &H247 and &H248 (583 and 584) are sent only when RealTimeData(170)
                    ' is &H1C21, the code that step 2 names HGM7221 or HGM7211.
                    If i = &H247 Or i = &H248 Then
                        If RealTimeData(170) <> &H1C21 Then
                            NewDataErr = True
                        End If
                    End If

                End If    'i=356-584

                ' &H249 is 585, so this block starts at &H9C4.
                If i >= 585 And i < 690 Then Order_i = &H9C4 + i - &H249 'i=585-689
                ' Indices 690 to 764 are never written, as ReadModConfig reads 585 to 689 only.
                If i < 765 And i > 689 Then Continue For
                If i >= 765 And i < 851 Then Order_i = &HBB8 + i - 765  'i=765-850

                ' Indices 851 to 880 are held back when RealTimeData(171) is below 14, unless
                ' RealTimeData(170) is &H1C21. NewDataErr then skips only the current index.
                If i >= 851 And i < 861 Then
                    If RealTimeData(171) < 14 Then
                        If Not RealTimeData(170) = &H1C21 Then NewDataErr = True
                    End If
                    Order_i = &HFA0 + i - 851    'i=851-860
                End If

                If i >= 861 And i < 871 Then
                    If RealTimeData(171) < 14 Then
                        If Not RealTimeData(170) = &H1C21 Then NewDataErr = True
                    End If
                    Order_i = &H1004 + i - 861    'i=861-870
                End If
                If i >= 871 And i < 881 Then
                    If RealTimeData(171) < 14 Then
                        If Not RealTimeData(170) = &H1C21 Then NewDataErr = True
                    End If
                    Order_i = &H1068 + i - 871   'i=871-880
                End If

                ' Indices from 881 upward are sent only for the HGM7110-DC type, split into two
                ' register blocks. For every other type, each of these indices is skipped.
                If i >= 881 Then
                    If RealTimeControlType = "HGM7110-DC" Then
                        If i >= 881 And i < 953 Then
                            Order_i = &H1194 + i - 881
                        ElseIf i >= 953 And i < 988 Then
                            Order_i = &H58B + i - 953
                        End If

                    Else
                        NewDataErr = True
                    End If

                End If

                ' If a write fails and the user picks Retry, i is lowered so Next repeats the same
                ' index. Cancel leaves the loop before the progress update, so the bar stays below
                ' 100 and Success stays False.
                If Not NewDataErr Then
                    If Not ReadWriteData(0, 6, Order_i, IndataConfig(i), 0) Then
                        If MsgBox(Info(info_Text.写入数据失败), MsgBoxStyle.RetryCancel + MsgBoxStyle.Exclamation) = MsgBoxResult.Retry Then
                            i = i - 1
                        Else
                            Exit For
                        End If
                    End If
                Else
                    ' NewDataErr applies to a single index, so it is cleared for the next one.
                    NewDataErr = False
                End If

            ElseIf CancelFlag = 0 Then
                Success = False
                FrmMain.ToolStripProgressBar1.Visible = False
                FrmMain.Button1.Visible = False
                GoTo Last
            End If
            ' Progress runs from 70 at index 0 to 100 at the last index, using integer division.
            ' With 988 entries, i = 493 gives 70 + 14790 \ 987 = 84.
            FrmMain.ToolStripProgressBar1.Value = 70 + i * 30 \ (IndataConfig.GetLongLength(0) - 1)
        Next

        ' A bar of 100 is how a pass that reached the last index is told apart from one left by
        ' Exit For.
        If FrmMain.ToolStripProgressBar1.Value = 100 Then
            ' The block read as six values in steps 3 and 6 is written only when RealTimeData(171)
            ' is at least 86 or RealTimeData(170) is &H1C20; the same test guards those reads.
            If RealTimeData(171) >= 86 Or RealTimeData(170) = &H1C20 Then

                For i = 0 To IndataConfig_V86.GetLongLength(0) - 1
                    If ModConfig_V86(i) <> IndataConfig_V86(i) And CancelFlag <> 0 Then
                        If Not ReadWriteData(0, 6, &H4D9 + i, IndataConfig_V86(i), 0) Then
                            If MsgBox(Info(info_Text.写入数据失败), MsgBoxStyle.RetryCancel + MsgBoxStyle.Exclamation) = MsgBoxResult.Retry Then
                                ' Retry repeats the same index; cancelling jumps to Last and
                                ' returns Success False.
                                i = i - 1
                            Else
                                GoTo Last
                            End If
                        End If
                    End If
                Next
            End If

            Success = True
            FrmMain.ToolStripProgressBar1.Visible = False
            FrmMain.Button1.Visible = False
        End If
Last:
        WriteConfig = Success
    End Function
    '------------------------------以上为新加入的工程专用过程-工程拷贝不走-------
    Sub HGM7200_Main()

        ' Each call runs one step: WorkNum goes up by one and selects the case. A WorkNum of 0
        ' left by a failure makes the next call run step 1. Past step 15, Case Else sets 1, so the
        ' next cycle starts at step 2 and the port is not reopened.
        WorkNum = WorkNum + 1

        ' A pending calibration write jumps straight to step 11 on this call, skipping the steps
        ' in between.
        If ComCmd.WriteJZData > 0 Then WorkNum = 11

        Select Case WorkNum

            Case 1
                ' Step 1 clears several request flags and sets RLCDDisPlay, RModeConfig and
                ' ReadUcode, so the first cycle reads the display, the baseline configuration and
                ' the character tables.
                ComCmd.RConfig = False                  '读模块配置
                ComCmd.WConfig = False                  '
                ComCmd.WriteFlag = False                '烧入机器码 
                ComCmd.WriteChars = False               '第一次使用写入8个汉字
                ComCmd.RData = 0                        '读数据地址
                ComCmd.RLCDDisPlay = True               '
                ComCmd.RModeConfig = True               '
                ComCmd.ReadUcode = True                 '第一次使用时读出数据
                ComCmd.WriteJZData = 0                  '
                ComCmd.RemoteControl = 0
                FrmMain.ToolStripProgressBar1.Value = 0
                FrmMain.ToolStripProgressBar1.Visible = False

                ' If the port is flagged in error or fails to open, WorkNum 0 makes the next call
                ' try step 1 again.
                If Not Com_Err Then                  '打开串口
                    If Not OpenCom() Then
                        WorkNum = 0
                    End If
                Else
                    WorkNum = 0
                End If

            Case 2             '读取机组型号，测试通信状态
                '先试探控制器型号，防止地址重叠导致读取数据失败
                If Not ReadWriteData(ModAddr, 3, CompanyJZAddr, 1, 0) Then
                    WorkNum = 0
                    Exit Sub
                Else
                    ' Type10or20 chooses between the two names of each pair below; 0 selects
                    ' HGM7120, HGM7220, HGM7120A or HGM7221.
                    Type10or20 = InData(0)
                End If


                ' The 241 words read at JianKongAddr become RealTimeData. Later code uses index
                ' 170 as the module code and compares index 171 with 14, 24 and 86.
                If Not ReadWriteData(ModAddr, 3, JianKongAddr, 241, 0) Then
                    WorkNum = 0
                    Exit Sub
                End If

                ReDim RealTimeData(240)

                For i As Integer = 0 To 240

                    RealTimeData(i) = InData(i)
                Next

                ' The 47 words read from address 0 become BitData.
                If Not ReadWriteData(ModAddr, 3, 0, 47, 0) Then
                    WorkNum = 0
                    Exit Sub
                End If

                ReDim BitData(46)

                For i As Integer = 0 To 46

                    BitData(i) = InData(i)
                Next
                Select Case RealTimeData(170)
                    Case &H1B58
                        RealTimeControlType = "HGM7110-DC"


                    Case &H1BBC

                        If Type10or20 = 0 Then
                            RealTimeControlType = "HGM7120"
                        Else
                            RealTimeControlType = "HGM7110"
                        End If


                    Case &H1C20

                        If Type10or20 = 0 Then
                            RealTimeControlType = "HGM7220"
                        Else
                            RealTimeControlType = "HGM7210"
                        End If

                    Case &H1BBD

                        If Type10or20 = 0 Then
                            RealTimeControlType = "HGM7120A"
                        Else
                            RealTimeControlType = "HGM7110A"
                        End If

                    Case &H1C21

                        If Type10or20 = 0 Then
                            RealTimeControlType = "HGM7221"
                        Else
                            RealTimeControlType = "HGM7211"
                        End If
                    Case Else
                        ' An unrecognised code is stored as its number in text form.
                        RealTimeControlType = RealTimeData(170)

                End Select


            Case 3 '读取配置 
                ' Reads the device configuration into ModConfig, the baseline that WriteConfig
                ' compares against, plus the extra block into ModConfig_V86. RModeConfig is
                ' cleared even after a failure, and step 7 waits while it is still set.
                If Not ComCmd.RModeConfig Then Exit Select
                If ComCmd.WConfig Then
                    FrmMain.ToolStripProgressBar1.Value = 0
                    FrmMain.ToolStripProgressBar1.Visible = True
                End If
                If Not ReadModConfig() Then
                    WorkNum = 0
                Else
                    InData.CopyTo(ModConfig, 0)

                    If RealTimeData(171) >= 86 Or RealTimeData(170) = &H1C20 Then
                        If ReadWriteData(ModAddr, 3, &H4D9, 6, 0) Then
                            For i As Integer = 0 To 5
                                ModConfig_V86(i) = InData(i)
                            Next

                        Else
                            WorkNum = 0
                        End If

                    End If
                End If
                ComCmd.RModeConfig = False

            Case 4
                ' RemoteControl holds a 1-based index, which is sent 0-based with code 5. While
                ' RemoteContorlFlag is 0 the value sent is 0, otherwise &HFF00. The flag becomes 1
                ' after a successful send. On failure, WorkNum 0 sends the next call to step 1,
                ' which clears RemoteControl.
                If ComCmd.RemoteControl <> 0 Then
                    If RemoteContorlFlag = 0 Then
                        If ReadWriteData(ModAddr, 5, ComCmd.RemoteControl - 1, 0, 0) Then

                        Else
                            WorkNum = 0

                            Exit Select
                        End If
                    Else

                        If Not ReadWriteData(ModAddr, 5, ComCmd.RemoteControl - 1, &HFF00, 0) Then
                            WorkNum = 0

                            Exit Select
                        End If
                    End If
                    RemoteContorlFlag = 1

                    ComCmd.RemoteControl = 0
                End If
            Case 5
                If Not ComCmd.RLCDDisPlay Then Exit Select

                ' The display is not read while ReadUcode is still pending. Each of the 44 words
                ' gives two bytes, high byte first, filling LCD_Buffer 0 to 87.
                If Not ComCmd.ReadUcode Then
                    If Not ReadWriteData(ModAddr, 3, &H1F4, 44, 0) Then
                        WorkNum = 0
                        Exit Select
                    Else
                        For II As Integer = 0 To 43
                            LCD_Buffer(II * 2) = InData(II) >> 8
                            LCD_Buffer(II * 2 + 1) = InData(II) Mod 256
                        Next
                    End If
                End If
            Case 6
                If Not ComCmd.RConfig Then Exit Select
                ' Loads the configuration for editing. ReadConfig fills InData and the label
                ' strings, and InData is copied into IndataConfig. The extra block goes into both
                ' IndataConfig_V86 and ModConfig_V86, so the editor starts with nothing to send
                ' for it.
                FrmMain.ToolStripProgressBar1.Value = 0
                FrmMain.ToolStripProgressBar1.Visible = True

                If ReadConfig() Then
                    FrmMain.ToolStripProgressBar1.Value = 100
                    FrmMain.ToolStripProgressBar1.Visible = False
                    FrmMain.ToolStripProgressBar1.Value = 0
                    InData.CopyTo(IndataConfig, 0)

                    If RealTimeData(171) >= 86 Or RealTimeData(170) = &H1C20 Then
                        If ReadWriteData(ModAddr, 3, &H4D9, 6, 0) Then
                            For i As Integer = 0 To 5
                                IndataConfig_V86(i) = InData(i)

                                ModConfig_V86(i) = InData(i)
                            Next
                        Else
                            MsgBox(Info(info_Text.读取数据失败), MsgBoxStyle.Information, Info(info_Text.提示))
                            ComCmd.RConfig = False
                            Exit Select
                        End If
                    End If
                    ReadWriteFlag = True
                    fr.Enabled = False
                    fr.Visible = False
                    fr.Visible = True
                    fr.Enabled = True
                    ' An InitValue(1) of 1 selects English text. InitValue(0) takes the detected
                    ' type and is also passed to FreshMenuSelect.
                    FrmMain.ToolStripLabel4.Text = IIf(InitValue(1) = 1, "Current Module:", "当前模块：")  '如果是英文，加注：Current Module:

                    FrmMain.ToolStripLabel4.Visible = True

                    InitValue(0) = RealTimeControlType

                    FrmMain.ToolStripTextBox4.Text = InitValue(0) & IIf(InitValue(1) = 1, "Module", "模块") '如果是英文，加注：Module

                    FrmMain.ToolStripTextBox4.Visible = True
                    FreshMenuSelect(InitValue(0), True)
                    MsgBox(Info(info_Text.读取配置完成), MsgBoxStyle.Information, Info(info_Text.提示))
                Else
                    MsgBox(Info(info_Text.读取数据失败), MsgBoxStyle.Information, Info(info_Text.提示))
                End If
                ComCmd.RConfig = False

            Case 7

                ' Step 7 shows the cancel button and then waits while RModeConfig is set. Because
                ' WConfig stays true, each cycle returns here until step 3 has read a fresh
                ' ModConfig baseline.
                If Not ComCmd.WConfig Then Exit Select
                FrmMain.Button1.Text = IIf(InitValue(1) = 1, "Cancel", "取消")
                FrmMain.Button1.Visible = True

                If ComCmd.RModeConfig Then Exit Select

                ReadWriteFlag = False
                fr.Enabled = False
                fr.Enabled = True

                ' The label strings are packed into IndataConfig before WriteConfig compares it
                ' with ModConfig.
                Config_string_Conversion_A()

                ' When ByteNum is non-empty and WriteZiKuFlag is set, glyphs must be erased and
                ' burned first. Setting WriteFlag and WriteChars makes steps 12 and 13 do that
                ' while this step exits. WConfig stays true, so the write runs on a later cycle
                ' once step 13 has cleared WriteChars and WriteZiKuFlag.
                If Len(ByteNum) = 0 Or (Not WriteZiKuFlag) Then   '不用另外写字库
                ElseIf Len(ByteNum) <> 0 And WriteZiKuFlag Then    '原命令读字库未完成，而这里已有改动 
                    '需要重新烧字库，但不能重复烧机器码
                    ComCmd.WriteFlag = True         '干脆把WriteFlag置上以便删汉字字库
                    ComCmd.WriteChars = True
                End If

                If ComCmd.WriteChars Then Exit Select
                If WriteConfig() Then
                    MsgBox(Info(info_Text.模块配置写入完成), MsgBoxStyle.Information, Info(info_Text.提示))
                Else
                    MsgBox(Info(info_Text.写入数据失败), MsgBoxStyle.Information, Info(info_Text.提示))

                    FrmMain.Button1.Visible = False
                    FrmMain.ToolStripProgressBar1.Value = 0
                    FrmMain.ToolStripProgressBar1.Visible = False
                End If
                ' CancelFlag returns to 1, so a cancelled write does not make the next WriteConfig
                ' stop at its first index.
                CancelFlag = 1

                ComCmd.WConfig = False

            Case 8
                If Not ComCmd.ReadEventLog Then
                    Exit Select
                End If

                ' The progress bar and the ReadEventLog request are reset whether or not the read
                ' succeeded.
                If ReadEventlog() Then
                    MsgBox(Info(info_Text.读历史记录成功), MsgBoxStyle.OkOnly)
                Else
                    MsgBox(Info(info_Text.读历史记录失败), MsgBoxStyle.OkOnly)
                End If

                FrmMain.ToolStripProgressBar1.Visible = False

                FrmMain.ToolStripProgressBar1.Value = 0

                ComCmd.ReadEventLog = False

            Case 9
                If Not ComCmd.ClrEventLog Then Exit Select
                ' An OperatePower of 0 opens the InPW dialog, and only levels 1 to 5 may clear the
                ' log. Clearing writes 0 to &H2710 and then to &H2711, the two counters
                ' ReadEventlog reads first; a failure on the first write skips the second.
                If OperatePower = 0 Then InPW.ShowDialog()       '考虑到不会通过此过程调用，因此不注释此行，遇到有通过参数窗口点击的清事件，则要根据实际修改
                If OperatePower = 1 Or OperatePower = 2 Or OperatePower = 3 Or OperatePower = 4 Or OperatePower = 5 Then
                    If Not ReadWriteData(0, 6, &H2710, 0, 0) Then
                        MsgBox(Info(info_Text.清除历史记录失败), MsgBoxStyle.OkOnly, Nothing)
                    ElseIf Not ReadWriteData(0, 6, &H2711, 0, 0) Then
                        MsgBox(Info(info_Text.清除历史记录失败), MsgBoxStyle.OkOnly, Nothing)
                    Else
                        Frm_Event.DataGridView1.Rows.Clear()
                        Frm_Event.DataGridView1.Refresh()
                        MsgBox(Info(info_Text.清除历史记录成功), MsgBoxStyle.OkOnly, Nothing)
                    End If
                End If
                ComCmd.ClrEventLog = False

            Case 10  '读取校准数据和校准方式，确认通信
                ' Step 10 reads the monitoring block, then 57 calibration words into JZSJData.
                If Not ComCmd.ReadJZData Then Exit Select

                If Not ReadWriteData(ModAddr, 3, JianKongAddr, 241, 0) Then
                    WorkNum = 0

                    Exit Select
                ElseIf Not ReadWriteData(ModAddr, 3, CompanyJZAddr, 57, 0) Then
                    WorkNum = 0
                    Exit Select
                End If

                ReDim JZSJData(56)

                For i As Integer = 0 To 56

                    JZSJData(i) = InData(i)
                Next

                ' A JZSJData(0) of 0 selects RadioButton2 and 1 selects RadioButton1. When neither
                ' button is checked, they simply follow the device. When one is checked, it is
                ' reset to the device's mode only while no calibration write is pending and
                ' ControlTypeFlag is False.
                If Not Frm_Calibrate_VoltCurrent.RadioButton1.Checked And Not Frm_Calibrate_VoltCurrent.RadioButton2.Checked Then
                    If JZSJData(0) = 0 Then '剩下兼容以前版本，不可用类型位时读FF00表示选测量方式，读FF01表示选校验方式
                        '但如果是型号统一为HGM7X10的控制器，则相反，FF00表示校验方式
                        Frm_Calibrate_VoltCurrent.RadioButton2.Checked = True
                    ElseIf JZSJData(0) = 1 Then
                        Frm_Calibrate_VoltCurrent.RadioButton1.Checked = True
                    End If
                ElseIf Frm_Calibrate_VoltCurrent.RadioButton1.Checked Or Frm_Calibrate_VoltCurrent.RadioButton2.Checked Then
                    If JZSJData(0) = 0 And ComCmd.WriteJZData = 0 And ControlTypeFlag = False Then    '还没写校准数据，说明跳出的提示模式未改写
                        Frm_Calibrate_VoltCurrent.RadioButton2.Checked = True   '恢复原来的测量方式
                    ElseIf JZSJData(0) = 1 And ComCmd.WriteJZData = 0 And ControlTypeFlag = False Then
                        Frm_Calibrate_VoltCurrent.RadioButton1.Checked = True   '恢复原来的校准方式
                    End If
                End If

            Case 11
                If ComCmd.WriteJZData = 0 Then Exit Select
                ' WriteJZData carries the device address in its upper 16 bits and the first
                ' register in its lower 16. For example, &H10100 writes device 1 at register &H100
                ' + i. OperatePower 0 or 2 opens InPW first, and level 2 is not among the levels
                ' allowed to write.
                If OperatePower = 0 Or OperatePower = 2 Then InPW.ShowDialog()       '考虑到不会通过此过程调用，因此不注释此行，遇到有通过参数窗口点击的事件，则要根据实际修改

                If OperatePower = 1 Or OperatePower = 3 Or OperatePower = 4 Or OperatePower = 5 Then
                    For i As Int32 = 0 To JZDataBuf.Length - 1
                        ' Entries equal to &HFFFF are skipped, and their register keeps its value.
                        If JZDataBuf(i) <> &HFFFF Then    '如果是不可用的数据则不写
                            If Not ReadWriteData(ComCmd.WriteJZData >> 16, 6, (ComCmd.WriteJZData And &HFFFF) + i, JZDataBuf(i), 0) Then
                                WorkNum = 0
                                ComCmd.WriteJZData = 0
                                ControlTypeFlag = False
                                Exit Select
                            End If

                        End If
                    Next
                End If

                ' WriteJZData and ControlTypeFlag are cleared whether or not anything was written,
                ' so a request without a permitted level is dropped.
                ComCmd.WriteJZData = 0
                ControlTypeFlag = False

            Case 12
                If Not ComCmd.WriteFlag Then
                    Exit Select           '不用删出字库
                End If

                ' ClrFlashZK erases the glyph area. Clearing WriteFlag afterwards is what lets
                ' step 13 go ahead.
                ClrFlashZK()          '删除中文ZK
                DelayTime(1500)  '等待进行下一步操作
                ComCmd.WriteFlag = False    'False用于擦除汉字字库之前，True：已擦除汉字字库，itFalse

            Case 13

                If Not ComCmd.WriteChars Then
                    Exit Select     '不用开始烧入机器码
                End If
                If ComCmd.WriteFlag Then
                    Exit Select           '仍在擦除汉字字库
                End If

                ' With a configuration write in progress the bar starts lower, leaving room for
                ' the write that follows.
                If ComCmd.WConfig Then
                    FrmMain.ToolStripProgressBar1.Value = 20
                Else
                    FrmMain.ToolStripProgressBar1.Value = 40
                End If

                ' Glyphs are burned first, and WriteUcode runs only if that did not set WorkNum to
                ' 0. Clearing WriteChars and WriteZiKuFlag then lets a waiting step 7 send the
                ' configuration.
                WriteFlashZK()  '烧字库
                If WorkNum = 0 Then Exit Select
                WriteUcode()    '写入6段机器码
                ComCmd.WriteChars = False   'False用于写入汉字和机器码，True：还未写入机器码
                WriteZiKuFlag = False   '

            Case 14 '烧入选择的菜单的所有字符串
                If Not ComCmd.WriteLangString Then Exit Select

                ' Modules whose code is &H1C21 take the menu strings through a single-area
                ' routine; all others use the chunked routine.
                If RealTimeData(170) = &H1C21 Then
                    WriteFlashString_3232() '用于HGM7X21.但写入字符串暂不考虑显示缓存

                Else
                    WriteFlashString()
                End If

                ComCmd.WriteLangString = False


            Case 15     '读出自定义字符在FLASH中的地址--
                ' Step 15 reloads StrWord, OtherStrWord, OtherStrAsc and LabelStrWord, the tables
                ' that string_Conversion_A and string_Conversion_B index into. Four counts are
                ' read first, then that many codes in the same order. This only happens when
                ' RealTimeData(171) is at least 14 or RealTimeData(170) is &H1C21.
                If Not ComCmd.ReadUcode Then Exit Select
                ComCmd.ReadUcode = False
                If RealTimeData(171) >= 14 OrElse RealTimeData(170) = &H1C21 Then
                    Dim ucodeString As String
                    If Not ReadWriteData(ModAddr, 3, ChineseUcode_Addr, 4, 0) Then

                        WorkNum = 0

                        Exit Select
                    Else
                        ' A first count above 1000 is treated as an unset table. WStrWordUcodeFlag
                        ' is set, which makes WriteUcode also write the StrWord count and codes,
                        ' and the tables here are left unchanged.
                        If InData(0) > 1000 Then
                            WStrWordUcodeFlag = True
                            Exit Select
                        End If
                        ZK_Num_HZ = InData(0)
                        ZK_Num_OHZ = InData(1)
                        ZK_Num_OASC = InData(2)
                        ZK_Num_Label = InData(3)
                        If Not ReadWriteData(ModAddr, 3, ChineseUcode_Addr + 4, ZK_Num_HZ + ZK_Num_OHZ + ZK_Num_OASC + ZK_Num_Label, 0) Then
                            WorkNum = 0
                            Exit Select
                        Else
                            StrWordUcode = "" : StrWord = "" : OtherStrWordUcode = "" : OtherStrWord = "" : OtherStrAscUcode = "" : OtherStrAsc = "" : LabelStrWordUcode = "" : LabelStrWord = ""
                            For i As Integer = 0 To ZK_Num_HZ - 1
                                ' Adding &H10000 before Hex and taking four characters from
                                ' position 2 zero-pads the code to four hex digits: &H41 gives
                                ' "10041", then "0041". ChrW turns "&h0041" back into the
                                ' character.
                                ucodeString = Mid(Hex(InData(i) + &H10000), 2, 4)
                                StrWordUcode = StrWordUcode & ucodeString
                                StrWord = StrWord & ChrW("&h" & ucodeString)
                            Next

                            For i As Integer = 0 To ZK_Num_OHZ - 1
                                ucodeString = Mid(Hex(InData(i + ZK_Num_HZ) + &H10000), 2, 4)
                                OtherStrWordUcode = OtherStrWordUcode & ucodeString
                                OtherStrWord = OtherStrWord & ChrW("&h" & ucodeString)

                                '生成字库
                                ucodeString = GetZiku("&h" & ucodeString)
                                ' Each Hzk row gets 24 byte strings, two hex digits each, taken
                                ' from the GetZiku result. OtherStrWord glyphs follow the
                                ' ZK_Num_HZ slots and LabelStrWord glyphs follow those;
                                ' OtherStrAsc has no glyph rows.
                                For j As Byte = 0 To 23
                                    Hzk(ZK_Num_HZ + i, j) = "&h" & Mid(ucodeString, j * 2 + 1, 2)
                                Next

                            Next

                            For i As Integer = 0 To ZK_Num_OASC - 1
                                ucodeString = Mid(Hex(InData(i + ZK_Num_HZ + ZK_Num_OHZ) + &H10000), 2, 4)
                                OtherStrAscUcode = OtherStrAscUcode & ucodeString
                                OtherStrAsc = OtherStrAsc & ChrW("&h" & ucodeString)
                            Next

                            For i As Integer = 0 To ZK_Num_Label - 1
                                ucodeString = Mid(Hex(InData(i + ZK_Num_HZ + ZK_Num_OHZ + ZK_Num_OASC) + &H10000), 2, 4)
                                LabelStrWordUcode = LabelStrWordUcode & ucodeString
                                LabelStrWord = LabelStrWord & ChrW("&h" & ucodeString)

                                '生成字库
                                For j As Byte = 0 To 23
                                    Hzk(ZK_Num_HZ + ZK_Num_OHZ + i, j) = "&h" & Mid(GetZiku("&h" & ucodeString), j * 2 + 1, 2)
                                Next

                            Next
                            ComCmd.ReadUcode = False
                        End If
                    End If
                End If
            Case Else
                ' Setting 1 here means the next call advances to step 2.
                WorkNum = 1

        End Select
    End Sub

    '------------------写入其它字符对应的非汉字内码---
    Private Sub WriteUcode()
        Dim i As UInt16
        ' The header is three zero-padded four-digit hex counts: the lengths of OtherStrWord,
        ' OtherStrAsc and LabelStrWord, twelve characters in all. For lengths 3, 0 and 10 it is
        ' "00030000000A".
        ByteNum = Mid(Hex(Len(OtherStrWord) + &H10000), 2, 4) & Mid(Hex(Len(OtherStrAsc) + &H10000), 2, 4) & Mid(Hex(Len(LabelStrWord) + &H10000), 2, 4)
        ' When step 15 found an unset table, the StrWord length is written first, and the codes
        ' are then written from offset 8, StrWordUcode included. Otherwise StrWord is left in
        ' place and the other two tables start after it, at Len(StrWord) * 2 + 8.
        If WStrWordUcodeFlag Then
            i = 2
            ReadWriteData(0, 6, ChineseUcode_Addr, Len(StrWord), 0)
        Else
            i = 2
        End If
        If Not ReadWriteZiKu(0, 10, ChineseUcode_Addr + i, Len(ByteNum), ByteNum) Then
            MsgBox(Info(info_Text.写入数据失败), MsgBoxStyle.OkOnly, Nothing)
            Frm_Translate.Button2.Enabled = True '因为写入失败，重新设置为可按
            WorkNum = 0
            Exit Sub
        ElseIf WStrWordUcodeFlag Then
            ByteNum = StrWordUcode & OtherStrWordUcode & LabelStrWordUcode
            i = 8
        Else
            ByteNum = OtherStrWordUcode & LabelStrWordUcode
            i = Len(StrWord) * 2 + 8
        End If
        If Len(ByteNum) > 0 Then
            If Not ReadWriteZiKu(0, 10, ChineseUcode_Addr + i, Len(ByteNum), ByteNum) Then
                MsgBox(Info(info_Text.写入数据失败), MsgBoxStyle.OkOnly, Nothing)
                Frm_Translate.Button2.Enabled = True '因为写入失败，重新设置为可按
                WorkNum = 0
                Exit Sub
            End If
        End If
        WStrWordUcodeFlag = False
        ' Setting ReadUcode makes step 15 reload the tables from the device on the next cycle, and
        ' step 5 skips display reads until then.
        ComCmd.ReadUcode = True

    End Sub

    Private Sub WriteFlashString()

        Dim i As Integer, k As Integer, p As Integer
        ByteNum = MenuString
        ' MenuString is sent in chunks of &H1000 characters, one area per chunk at
        ' mainotherString_Addr plus 2048 per chunk. k counts the full chunks, and a remainder adds
        ' one more area. For example, 10000 characters give k = 2 and areas at +0, +2048 and
        ' +4096, the last holding 1808 characters.
        k = Len(ByteNum) \ &H1000 '一个扇区1网页=4096个内码，如果用自定义的显示，发送的内码更为多    '长度的一半
        If ComCmd.WConfig Then
            FrmMain.ToolStripProgressBar1.Value = 30
        Else
            FrmMain.ToolStripProgressBar1.Value = 50

        End If

        ' Every area is erased with code 9, arguments 0 and then 1, before anything is written.
        If Len(ByteNum) Mod &H1000 = 0 Then
            For i = 0 To k - 1

                If Not ReadWriteZiKu(0, 9, mainotherString_Addr + i * 2048, 0, "0") Then
                    WorkNum = 0
                    Frm_Translate.Button2.Enabled = True '因为写入失败，重新设置为可按
                    Exit Sub
                Else
                    FrmMain.ToolStripProgressBar1.Value = i * 100 \ (IndataConfig.GetLongLength(0) - 1) '
                    If Not ReadWriteZiKu(0, 9, mainotherString_Addr + i * 2048, 1, "0") Then
                        WorkNum = 0
                        Frm_Translate.Button2.Enabled = True '因为写入失败，重新设置为可按
                        Exit Sub
                    End If
                End If
            Next
        Else

            For i = 0 To ((k - 0) - 1) 'Mod &H1000 <> 0 的话，多一个扇区

                If Not ReadWriteZiKu(0, 9, mainotherString_Addr + i * 2048, 0, "0") Then
                    WorkNum = 0
                    Frm_Translate.Button2.Enabled = True '因为写入失败，重新设置为可按
                    Exit Sub
                End If
                If Not ReadWriteZiKu(0, 9, mainotherString_Addr + i * 2048, 1, "0") Then
                    WorkNum = 0
                    Frm_Translate.Button2.Enabled = True '因为写入失败，重新设置为可按
                    Exit Sub
                End If
            Next

            If Not ReadWriteZiKu(0, 9, mainotherString_Addr + (k - 0) * 2048, 0, "0") Then
                WorkNum = 0
                Frm_Translate.Button2.Enabled = True '因为写入失败，重新设置为可按
                Exit Sub
            End If
            If Not ReadWriteZiKu(0, 9, mainotherString_Addr + (k - 0) * 2048, 1, "0") Then
                WorkNum = 0
                Frm_Translate.Button2.Enabled = True '因为写入失败，重新设置为可按
                Exit Sub

            End If
        End If
        If ComCmd.WConfig Then
            FrmMain.ToolStripProgressBar1.Value = 40
        Else
            FrmMain.ToolStripProgressBar1.Value = 70
        End If

        ' The write pass uses the same chunking as the erase pass, so each chunk lands only in an
        ' area that was erased.
        If Len(ByteNum) Mod &H1000 = 0 Then

            For i = 0 To k - 1

                If Not ReadWriteZiKu(0, 10, mainotherString_Addr + i * 2048, &H1000, ByteNum.Substring(i * &H1000, &H1000)) Then
                    MsgBox(Info(info_Text.写入数据失败), MsgBoxStyle.OkOnly, Nothing)
                    Frm_Translate.Button2.Enabled = True '因为写入失败，重新设置为可按
                    WorkNum = 0
                    Exit Sub
                End If
            Next
        Else
            For i = 0 To k - 1 'Len(ByteNum) Mod &H1000 ='7068时，Len(ByteNum) Mod &H1000=1666
                If Not ReadWriteZiKu(0, 10, mainotherString_Addr + i * 2048, &H1000, ByteNum.Substring(i * &H1000, &H1000)) Then
                    MsgBox(Info(info_Text.写入数据失败), MsgBoxStyle.OkOnly, Nothing)
                    Frm_Translate.Button2.Enabled = True '因为写入失败，重新设置为可按
                    WorkNum = 0
                    Exit Sub
                End If
            Next

            ' The final chunk carries the remainder, Len(ByteNum) Mod &H1000 characters, starting
            ' right after the last full chunk.
            If Not ReadWriteZiKu(0, 10, mainotherString_Addr + (k - 0) * 2048, Len(ByteNum) Mod &H1000, ByteNum.Substring((k - 0) * &H1000, Len(ByteNum) - (k - 0) * &H1000)) Then
                MsgBox(Info(info_Text.写入数据失败), MsgBoxStyle.OkOnly, Nothing)
                Frm_Translate.Button2.Enabled = True '因为写入失败，重新设置为可按
                WorkNum = 0
                Exit Sub
            End If

        End If
        If ComCmd.WConfig Then
            FrmMain.ToolStripProgressBar1.Value = 70
        Else
            FrmMain.ToolStripProgressBar1.Value = 100
            FrmMain.ToolStripProgressBar1.Visible = False
        End If
        ' ReturnFlag asks for the completion message. It is cleared here, and the button on
        ' Frm_Translate is enabled again.
        If ReturnFlag Then
            MsgBox(Info(info_Text.模块配置写入完成), MsgBoxStyle.OkOnly, Nothing)
            If Not ComCmd.WConfig Then FrmMain.ToolStripProgressBar1.Visible = False
            ReturnFlag = False
            Frm_Translate.Button2.Enabled = True '因为写入失败，重新设置为可按
        End If
        ByteNum = "" '为了能够重新烧字库

    End Sub


    '用于HGM7X21.只烧入字符串，不考虑显示内容
    Private Sub WriteFlashString_3232()
        ' Follows the same sequence as WriteFlashString but in one area at
        ' mainotherString_Addr_3232: erase with code 9 and arguments 0 and 1, write the whole
        ' string with code 10, then call code 9 with argument 2.
        ByteNum = MenuString '用于HGM7X21.但写入字符串暂不考虑显示缓存
        If ComCmd.WConfig Then
            FrmMain.ToolStripProgressBar1.Value = 30
        Else
            FrmMain.ToolStripProgressBar1.Value = 50
        End If

        If Not ReadWriteZiKu(0, 9, mainotherString_Addr_3232, 0, "0") Then
            WorkNum = 0
            Frm_Translate.Button2.Enabled = True '因为写入失败，重新设置为可按
            Exit Sub
        Else
            FrmMain.ToolStripProgressBar1.Value = 300 \ (IndataConfig.GetLongLength(0) - 1)

            If Not ReadWriteZiKu(0, 9, mainotherString_Addr_3232, 1, "0") Then
                WorkNum = 0
                Frm_Translate.Button2.Enabled = True '因为写入失败，重新设置为可按
                Exit Sub
            End If
        End If
        If ComCmd.WConfig Then
            FrmMain.ToolStripProgressBar1.Value = 40
        Else
            FrmMain.ToolStripProgressBar1.Value = 70
        End If


        ' NowWriteZK is set for the write and for the closing code 9 call, and is cleared at the
        ' end once both succeed.
        NowWriteZK = True
        If Not ReadWriteZiKu(0, 10, mainotherString_Addr_3232, Len(ByteNum), ByteNum) Then
            MsgBox(Info(info_Text.写入数据失败), MsgBoxStyle.OkOnly, Nothing)
            Frm_Translate.Button2.Enabled = True '因为写入失败，重新设置为可按
            WorkNum = 0
            Exit Sub
        End If
        If Not ReadWriteZiKu(0, 9, mainotherString_Addr_3232, 2, "0") Then
            WorkNum = 0

            Exit Sub
        End If

        If ComCmd.WConfig Then
            FrmMain.ToolStripProgressBar1.Value = 70
        Else
            FrmMain.ToolStripProgressBar1.Value = 100
            FrmMain.ToolStripProgressBar1.Visible = False
        End If
        If ReturnFlag Then
            MsgBox(Info(info_Text.模块配置写入完成), MsgBoxStyle.OkOnly, Nothing)
            If Not ComCmd.WConfig Then FrmMain.ToolStripProgressBar1.Visible = False
            ReturnFlag = False
            Frm_Translate.Button2.Enabled = True '因为写入失败，重新设置为可按
        End If
        ByteNum = "" '为了能够重新烧字库
        NowWriteZK = False


    End Sub

    Private Sub WriteFlashZK()
        ' Builds glyph data with GetZiku from StrWord, starting at a fixed position, plus every
        ' OtherStrWord and LabelStrWord character. It writes that data with code 10 and closes
        ' with code 9, argument 2.
        Dim i As UInt16
        '类似于PIC16F877 执行到中断子程序，
        NowWriteZK = True

        '烧HZK16文件到相应扇区

        '程序烧录对象是专用于HGM7X21的
        If RealTimeData(170) = &H1C21 Then

            ' For &H1C21 modules, StrWord starts at &H111 (273) and the data goes to
            ' Chinese_Addr_3232 + &H8800. Otherwise it starts at &H101 (257) and goes to
            ' Chinese_Addr + &H1800. A StrWord shorter than the start position contributes
            ' nothing.
            If WriteChinese Then
                ByteNum = ""
                For i = &H111 To Len(StrWord)
                    ByteNum = ByteNum & GetZiku(AscW(Mid(StrWord, i, 1)))
                Next
                For i = 1 To Len(OtherStrWord)
                    ByteNum = ByteNum & GetZiku(AscW(Mid(OtherStrWord, i, 1)))
                Next
                For i = 1 To Len(LabelStrWord)
                    ByteNum = ByteNum & GetZiku(AscW(Mid(LabelStrWord, i, 1)))
                Next
                If Not ReadWriteZiKu(0, 10, Chinese_Addr_3232 + &H8800, Len(ByteNum), ByteNum) Then
                    WorkNum = 0
                    Exit Sub
                End If
                If Not ReadWriteZiKu(0, 9, Chinese_Addr_3232, 2, "0") Then
                    WorkNum = 0

                    Exit Sub
                End If

            ElseIf WriteOther Then
                ' With WriteOther instead of WriteChinese, ByteNum is sent exactly as it stands.
                If Not ReadWriteZiKu(0, 10, Chinese_Addr_3232, Len(ByteNum), ByteNum) Then
                    WorkNum = 0
                    Exit Sub
                End If
                If Not ReadWriteZiKu(0, 9, Chinese_Addr_3232, 2, "0") Then
                    WorkNum = 0

                    Exit Sub
                End If

            End If
        Else
            If WriteChinese Then
                ByteNum = ""
                For i = &H101 To Len(StrWord)
                    ByteNum = ByteNum & GetZiku(AscW(Mid(StrWord, i, 1)))
                Next
                For i = 1 To Len(OtherStrWord)
                    ByteNum = ByteNum & GetZiku(AscW(Mid(OtherStrWord, i, 1)))
                Next
                For i = 1 To Len(LabelStrWord)
                    ByteNum = ByteNum & GetZiku(AscW(Mid(LabelStrWord, i, 1)))
                Next

                If Not ReadWriteZiKu(0, 10, Chinese_Addr + &H1800, Len(ByteNum), ByteNum) Then
                    WorkNum = 0
                    Exit Sub
                End If
                If Not ReadWriteZiKu(0, 9, Chinese_Addr + &H1800, 2, "0") Then
                    WorkNum = 0

                    Exit Sub
                End If

            ElseIf WriteOther Then
                If Not ReadWriteZiKu(0, 10, Other_Addr, Len(ByteNum), ByteNum) Then
                    WorkNum = 0
                    Exit Sub
                End If
                If Not ReadWriteZiKu(0, 9, Other_Addr, 2, "0") Then
                    WorkNum = 0

                    Exit Sub
                End If

            End If

        End If

        ByteNum = ""

        NowWriteZK = False

    End Sub

    Private Sub ClrFlashZK()
        ' Erases, with code 9 and arguments 0 then 1, the areas that WriteFlashZK writes. Step 12
        ' runs this before step 13 burns.
        Dim i As Integer
        If ComCmd.WConfig Then
            FrmMain.ToolStripProgressBar1.Value = 10
        Else
            FrmMain.ToolStripProgressBar1.Value = 35
        End If
        If RealTimeData(170) = &H1C21 Then
            If WriteChinese Then
                If Not ReadWriteZiKu(0, 9, Chinese_Addr_3232, 0, "0") Then
                    WorkNum = 0
                    Exit Sub
                End If
                If Not ReadWriteZiKu(0, 9, Chinese_Addr_3232, 1, "0") Then
                    WorkNum = 0
                    Exit Sub
                End If

            ElseIf WriteOther Then
                If Not ReadWriteZiKu(0, 9, Other_Addr_3232, 0, "0") Then
                    WorkNum = 0
                    Exit Sub
                End If
                If Not ReadWriteZiKu(0, 9, Other_Addr_3232, 1, "0") Then
                    WorkNum = 0
                    Exit Sub
                End If
            End If
        Else
            If WriteChinese Then
                ' Four areas 2048 apart are erased, starting at Chinese_Addr + &H1800 where
                ' WriteFlashZK writes, and then Other_Addr is erased as well.
                For i = 0 To 3
                    If Not ReadWriteZiKu(0, 9, Chinese_Addr + &H1800 + 2048 * i, 0, "0") Then
                        WorkNum = 0
                        Exit Sub
                    End If
                    If Not ReadWriteZiKu(0, 9, Chinese_Addr + &H1800 + 2048 * i, 1, "0") Then
                        WorkNum = 0
                        Exit Sub
                    End If
                Next i
                If Not ReadWriteZiKu(0, 9, Other_Addr, 0, "0") Then
                    WorkNum = 0
                    Exit Sub
                End If
                If Not ReadWriteZiKu(0, 9, Other_Addr, 1, "0") Then
                    WorkNum = 0
                    Exit Sub
                End If


            ElseIf WriteOther Then
                If Not ReadWriteZiKu(0, 9, Other_Addr, 0, "0") Then
                    WorkNum = 0
                    Exit Sub
                End If
                If Not ReadWriteZiKu(0, 9, Other_Addr, 1, "0") Then
                    WorkNum = 0
                    Exit Sub
                End If
            End If

        End If

    End Sub

    '-------------------
    '--用于USB连接时，将字库全部内容文件写入到ECP模块，包括其它字符
    '-------------------
    Private Sub GetOtherLine()
        ' Reads the file at LanguagePath line by line and splits each line on commas. Characters 3
        ' and 4 (Substring(2, 2)) of the first 22 fields are appended to ByteNum; a field "0x1F"
        ' adds "1F". A missing file, a line with fewer than 22 fields, or a field shorter than
        ' four characters throws, shows the exception text and closes the file.
        Dim LanguageFile As String, i As Int32
        Dim m As Integer, LanguageLine As String
        Dim MenuItemString() As String
        m = 0 : LanguageLine = "" : ReDim MenuItemString(25)
        ByteNum = ""
        LanguageFile = LanguagePath
        Dim FILE_NAME As Int32
        Try
            FILE_NAME = FreeFile()
            FileOpen(FILE_NAME, LanguageFile, OpenMode.Input)
            Do While Not EOF(FILE_NAME)
                LanguageLine = LineInput(FILE_NAME)
                MenuItemString = Split(LanguageLine, ",")
                For i = 0 To 21
                    ByteNum = ByteNum & MenuItemString(i).Substring(2, 2)
                Next
                m = m + 1
            Loop
            FileClose(FILE_NAME)

        Catch ex As Exception
            MsgBox(ex.ToString())
            FileClose(FILE_NAME)
        End Try

    End Sub

    Public Function ReadEventlog() As Boolean
        ' Reads two counters at &H2710, then each 4-word record from the highest record index
        ' down. EventLog is filled with type text, name, date and time before Frm_Event.ReadLog is
        ' called.
        Dim i, j As Byte, NewDataErr As Boolean, Type As Byte
        Dim name As String

        If Not ReadWriteData(ModAddr, 3, &H2710, 2, 0) Then
            Return False
        End If
        FrmMain.ToolStripProgressBar1.Value = 2
        FrmMain.ToolStripProgressBar1.Visible = True
        Dim num1 As Byte = InData(0) '总记录数
        Dim num2 As Byte = InData(1) '停机报警总记录数
        ' With no records, EventLog becomes a single empty cell and ReadLog is not called.
        If num1 = 0 Then
            ReDim EventLog(0, 0)
            Return True
        End If
        ReDim EventLog(num1 - 1, 3)
        j = 0
        ' Record r (0-based) starts at &H2710 + 2 + 4 * r, right after the counters, and this loop
        ' reads r = num1 - 1 down to 0. For num1 = 3 the addresses are &H2710 + 10, + 6 and + 2.
        ' The branch for num2 = 0 uses the same addresses, written as 4 * (num1 - i) + 2.
        If num1 < 99 Then
            For i = 1 To num1
                If Not ReadWriteData(ModAddr, 3, &H2710 + 4 * (num1 - i + 1) - 2, 4, 0) Then
                    Return False
                End If
                FrmMain.ToolStripProgressBar1.Value = i * 100 \ num1
                ' Word 0 holds the event type in its high byte and the code passed to EventLogName
                ' in its low byte. An empty name ends the list early and leaves the later EventLog
                ' rows unset.
                Type = InData(0) >> 8
                Select Case Type
                    Case 0
                        EventLog(j, 0) = Info(info_Text.开停机事件)
                    Case 1
                        EventLog(j, 0) = Info(info_Text.停机报警事件)
                    Case 2
                        EventLog(j, 0) = Info(info_Text.跳闸停机报警)
                    Case Else
                        EventLog(j, 0) = " "
                End Select
                name = EventLogName(Type, InData(0) Mod 256)
                If Len(name) = 0 Then Exit For
                EventLog(j, 1) = name
                ' The date is "20" followed by word 1 high, word 1 low and word 2 high as
                ' yy-mm-dd. The time is word 2 low, word 3 high and word 3 low. Each part is
                ' formatted to two digits.
                EventLog(j, 2) = "20" & Format(InData(1) >> 8, "00") & "-" & Format(InData(1) Mod 256, "00") & "-" & Format(InData(2) >> 8, "00")
                EventLog(j, 3) = Format(InData(2) Mod 256, "00") & ":" & Format(InData(3) >> 8, "00") & ":" & Format(InData(3) Mod 256, "00")
                j = j + 1
            Next
        ElseIf num2 = 0 Then
            For i = 1 To num1
                If Not ReadWriteData(ModAddr, 3, &H2710 + 4 * (num1 - i) + 2, 4, 0) Then
                    Return False
                End If
                FrmMain.ToolStripProgressBar1.Value = i * 100 \ num1
                Type = InData(0) >> 8
                Select Case Type
                    Case 0
                        EventLog(j, 0) = Info(info_Text.开停机事件)
                    Case 1
                        EventLog(j, 0) = Info(info_Text.停机报警事件)
                    Case 2
                        EventLog(j, 0) = Info(info_Text.跳闸停机报警)
                    Case Else
                        EventLog(j, 0) = " "
                End Select
                name = EventLogName(Type, InData(0) Mod 256)
                If Len(name) = 0 Then Exit For
                EventLog(j, 1) = name
                EventLog(j, 2) = "20" & Format(InData(1) >> 8, "00") & "-" & Format(InData(1) Mod 256, "00") & "-" & Format(InData(2) >> 8, "00")
                EventLog(j, 3) = Format(InData(2) Mod 256, "00") & ":" & Format(InData(3) >> 8, "00") & ":" & Format(InData(3) Mod 256, "00")
                j = j + 1
            Next
        Else
            ' With 99 or more records and a nonzero num2, records num2 - 1 down to 0 are read
            ' first, then num1 - 1 down to num2. For num1 = 100 and num2 = 3, the order is 2, 1,
            ' 0, then 99 down to 3.
            For i = 1 To num2
                If Not ReadWriteData(ModAddr, 3, &H2710 + 4 * (num2 - i + 1) - 2, 4, 0) Then
                    Return False
                End If
                ' Progress is measured against num1 in both loops, so it reaches 100 only at the
                ' end of the second loop.
                FrmMain.ToolStripProgressBar1.Value = i * 100 \ num1
                Type = InData(0) >> 8
                Select Case Type
                    Case 0
                        EventLog(j, 0) = Info(info_Text.开停机事件)
                    Case 1
                        EventLog(j, 0) = Info(info_Text.停机报警事件)
                    Case 2
                        EventLog(j, 0) = Info(info_Text.跳闸停机报警)
                    Case Else
                        EventLog(j, 0) = " "
                End Select
                name = EventLogName(Type, InData(0) Mod 256)
                If Len(name) = 0 Then Exit For
                EventLog(j, 1) = name
                EventLog(j, 2) = "20" & Format(InData(1) >> 8, "00") & "-" & Format(InData(1) Mod 256, "00") & "-" & Format(InData(2) >> 8, "00")
                EventLog(j, 3) = Format(InData(2) Mod 256, "00") & ":" & Format(InData(3) >> 8, "00") & ":" & Format(InData(3) Mod 256, "00")
                j = j + 1
            Next
            For i = num2 + 1 To num1
                If Not ReadWriteData(ModAddr, 3, &H2710 + 4 * ((num1 - i) + num2 + 1) - 2, 4, 0) Then
                    Return False
                End If
                FrmMain.ToolStripProgressBar1.Value = i * 100 \ num1
                Type = InData(0) >> 8
                Select Case Type
                    Case 0
                        EventLog(j, 0) = Info(info_Text.开停机事件)
                    Case 1
                        EventLog(j, 0) = Info(info_Text.停机报警事件)
                    Case 2
                        EventLog(j, 0) = Info(info_Text.跳闸停机报警)
                    Case Else
                        EventLog(j, 0) = " "
                End Select
                name = EventLogName(Type, InData(0) Mod 256)
                If Len(name) = 0 Then Exit For
                EventLog(j, 1) = name
                EventLog(j, 2) = "20" & Format(InData(1) >> 8, "00") & "-" & Format(InData(1) Mod 256, "00") & "-" & Format(InData(2) >> 8, "00")
                EventLog(j, 3) = Format(InData(2) Mod 256, "00") & ":" & Format(InData(3) >> 8, "00") & ":" & Format(InData(3) Mod 256, "00")
                j = j + 1
            Next
        End If
        ' Frm_Event.ReadLog runs only after EventLog has been filled.
        Frm_Event.ReadLog()

        Return True

    End Function

End Module
