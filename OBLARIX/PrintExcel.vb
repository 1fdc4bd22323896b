Imports Excel = Microsoft.Office.Interop.Excel
Imports System.IO

''' <summary>
''' Fills a copy of Config_Print_Mod.xls with the controller configuration. Labels come from
''' Getname1, values from Define.IndataConfig (through Switch_EC) or from ArrData (through Active).
''' Fun_Name_init must run first, with Define.InitValue(1) already set; otherwise every label lookup
''' indexes a Nothing array. Every row number in Print refers to the template's layout before any
''' row is deleted.
''' </summary>
Public Class PrintExcel

    Private _ArrName() As String                         '参数名称数组
    ''' <summary>
    ''' Active reads this with the same config index as Getname1. It must reach every index SetValue
    ''' prints, up to 952 when the battery block is written.
    ''' </summary>
    Private _ArrData() As UShort                         '参数值数组

    ''' <summary>
    ''' The order must match InfoNum: done, error, empty items, file occupied. Info_E keeps the same
    ''' order.
    ''' </summary>
    Private ReadOnly Info_C() As String = {"打印完成！", "打印错误！", "配置项目不能为空！", "文件正被其他程序占用,请换个文件名试试"}
    Private ReadOnly Info_E() As String = {"Print Success!", "Print Error!", "Configured items can not be empty!", "File is being occupied, please change another filename!"}

    Private _ControlType As String                       '控制器型号

    ''' <summary>
    ''' Labels indexed by config position, filled by Fun_Name_init. Positions the routine skips stay
    ''' Nothing.
    ''' </summary>
    Private Getname1() As String                         '项目名称数组

    ''' <summary>
    ''' 可配置项目名称
    ''' </summary>
    Public Property ArrName() As String()
        Get
            Return Me._ArrName
        End Get
        Set(ByVal value As String())
            Me._ArrName = value
        End Set
    End Property

    ''' <summary>
    ''' 可配置项目配置值
    ''' </summary>
    Public Property ArrData() As UShort()
        Get
            Return Me._ArrData
        End Get
        Set(ByVal value As UShort())
            Me._ArrData = value
        End Set
    End Property

    ''' <summary>
    ''' 控制器型号
    ''' </summary>
    Public Property ControlType() As String
        Get
            Return Me._ControlType
        End Get
        Set(ByVal value As String)
            Me._ControlType = value
        End Set
    End Property

    ''' <summary>
    ''' Define.InitValue(1) = 0 selects Chinese and any other value English. Num must be a valid
    ''' InfoNum value, 0 to 3.
    ''' </summary>
    Private Function Info(ByVal Num As Byte) As String
        If OBLARIX.Define.InitValue(1) = 0 Then
            Return Me.Info_C(Num)
        Else
            Return Me.Info_E(Num)
        End If
    End Function

    ''' <summary>
    ''' 配置参数打印函数
    ''' </summary>
    Public Sub Print(Optional ByVal arrName() As String = Nothing, Optional ByVal arrData() As UShort = Nothing)
        Dim excelapplication As Excel.Application = New Excel.ApplicationClass()  '打开EXCEL应用程序
        ' Excel is started before the data array is checked, so the early exit for missing data
        ' below still has to quit and release this instance. An instance created through
        ' automation is not visible, so the user never watches the workbook being filled and sees
        ' it only when Process.Start opens the saved file.
        Dim excelsheet As Excel.Worksheet '声明一个工作表
        ' If FileCopy or Workbooks.Open throws, this is still Nothing when the first Catch runs.
        ' Once the open succeeds, the Finally at the end of Print releases it.
        Dim excelbook As Excel.Workbook
        ' This is only reached when there is data to print, so the user is never asked for a file
        ' when there is nothing to write. After an OK result its FileName has three uses: the copy
        ' target, the workbook Excel opens, and the path handed to Process.Start.
        Dim saveDialog As SaveFileDialog
        ' Holds the message for whichever exit is taken: the empty-items warning on the early
        ' return, or the done text that appears only in the fallback box when no program opens the
        ' saved file.
        Dim str As String
        ' Byte is enough for every loop that uses this counter, since the largest bound is 17 in
        ' the combination-output loop. In the GSM loop, temp * 10 + 1 is computed as an Integer,
        ' so its largest value, 51, does not depend on the Byte range.
        Dim temp As Byte
        ' The worksheet row where the current block starts. Each block sets it to a fixed template
        ' row instead of advancing it from the block before, so a change in one block's length
        ' does not move the next block. A longer block only has to end before the next fixed
        ' start.
        Dim PYExcel As Integer
        ' Never placed on a form. It only receives the text that Frm_GSM.ReadValue and
        ' ReadValueDes put into it, which is then copied into the sheet.
        Dim gsmText As New TextBox()
        ' A non-Nothing argument replaces the stored array for this call and every later one.
        If arrName IsNot Nothing Then
            _ArrName = arrName
        End If
        If arrData IsNot Nothing Then
            _ArrData = arrData
        End If
        ' The names come from Getname1, so only a missing data array stops the print.
        If Me._ArrData Is Nothing Then
            str = Me.Info(InfoNum.配置项目不能为空)
            ' Excel is quit and released before the modal box is shown, so no Excel process keeps
            ' running while the warning waits for the user. This path returns before the save
            ' dialog, so no file is created.
            excelapplication.Quit()
            ' IsComObject is checked first because Marshal.ReleaseComObject accepts only COM
            ' objects.
            If System.Runtime.InteropServices.Marshal.IsComObject(excelapplication) Then System.Runtime.InteropServices.Marshal.ReleaseComObject(excelapplication)
            MsgBox(str, MsgBoxStyle.Exclamation, "警告")
            Exit Sub
        End If
        saveDialog = New SaveFileDialog()
        With saveDialog
            ' The default name and filter keep .xls, the format of the template that is copied
            ' over the chosen file.
            .FileName = "Config_Print.xls"
            .Filter = "Config_Print.xls|*.xls"
            ' The starting folder follows the process's current directory, while the template is
            ' read from Application.StartupPath. The two folders can differ.
            .InitialDirectory = Directory.GetCurrentDirectory & "\" + "Print_File"
            ' A cancelled dialog leaves before any file is copied or opened.
            If .ShowDialog <> DialogResult.OK Then Exit Sub
        End With
        ' Copy and open have their own Try, so a failure there ends in a message and a clean
        ' return. A failure while cells are being filled takes the later path instead.
        Try  '防止拷贝文件出错
            ' FileCopy replaces a file of the same name. If that file is held open elsewhere the
            ' copy fails. Any failure in this block (copy, open or first sheet) shows the "file
            ' occupied" message.
            FileCopy(Application.StartupPath & "\" & "Config_Print_Mod.xls", saveDialog.FileName)
            ' Excel opens the fresh copy. The template under Application.StartupPath is only read
            ' by FileCopy and is never opened, filled or saved.
            excelbook = excelapplication.Workbooks.Open(saveDialog.FileName)
            ' Sheets(1) must be the layout sheet, because every fixed row number below addresses
            ' it.
            excelsheet = excelbook.Sheets(1)
        Catch ex As Exception
            ' Excel is quit and released here because the method returns before the second Try,
            ' whose Finally would otherwise do the release.
            If Not (excelapplication Is Nothing) Then
                excelapplication.Quit()
                If System.Runtime.InteropServices.Marshal.IsComObject(excelapplication) Then System.Runtime.InteropServices.Marshal.ReleaseComObject(excelapplication)
                ' Both references are cleared before GC.Collect(0), which collects the youngest
                ' generation, so no local variable still holds the released objects when it runs.
                excelbook = Nothing
                excelapplication = Nothing
                GC.Collect(0)
            End If
            MsgBox(Me.Info(InfoNum.文件名被占用), MsgBoxStyle.Exclamation, "警告")
            Exit Sub
        End Try
        ' There is no Catch here. An error while filling reaches the caller after the Finally
        ' block releases the COM references.
        Try
            ' Both counters are reset together. temp then serves as the loop variable for the GSM,
            ' output, time-slot and combination loops, and PYExcel is reassigned before each
            ' block.
            temp = 0 : PYExcel = 0
            ' The With block covers only the English headings. The value writes after it name
            ' excelsheet directly.
            With excelsheet
                ' Chinese keeps the headings the template already holds, and only English
                ' overwrites them. Each heading sits one row above its block's PYExcel start: 4
                ' before 5, 22 before 23, 33 before 34.
                If Define.InitValue(1) <> 0 Then
                    ' A1 takes the sheet title and B2 the caption for the model name that D2
                    ' receives below.
                    .Cells(1, 1) = "Configuration"
                    .Cells(2, 2) = "Control Type:"
                    .Cells(4, 1) = "Mains Config"
                    .Cells(22, 1) = "Times Config"
                    .Cells(33, 1) = "Engine Config"
                    ' Rows 57, 82, 96, 104, 111 and 122 follow the same rule. Each sits directly
                    ' above the start row its block sets later: 58, 83, 97, 105, 112 and 123.
                    .Cells(57, 1) = "Generator Config"
                    .Cells(82, 1) = "Load Config"
                    .Cells(96, 1) = "ATS Config"
                    .Cells(104, 1) = "Module Config"
                    .Cells(111, 1) = "GSM Config"
                    .Cells(122, 1) = "Scheduled Maintenance Config"
                    ' Row 138 heads the whole sensor group and has no block of its own. The five
                    ' sensor headings at 140, 158, 171, 184 and 200 each sit one row above their
                    ' starts, 141, 159, 172, 185 and 201.
                    .Cells(138, 1) = "Sensor Config"
                    .Cells(140, 1) = "Temperature Sensor"
                    .Cells(158, 1) = "Oil Pressure Sensor"
                    .Cells(171, 1) = "Fuel Level Sensor"
                    .Cells(184, 1) = "Config Sensor 1"
                    .Cells(200, 1) = "Config Sensor 2"
                    ' Inputs and outputs follow the pattern, 216 above 217 and 245 above 246. So
                    ' do the time-slot heading at 257 above 258 and the combination heading at 283
                    ' above 284.
                    .Cells(216, 1) = "Digital Inputs"
                    .Cells(245, 1) = "Relay Outputs"
                    .Cells(257, 1) = "UserDefinedTime"
                    .Cells(283, 1) = "UserCombiOutput"
                    ' Row 307 heads the alternative group, and its sub-headings 309, 317 and 325
                    ' sit above the block starts 310, 318 and 326. For HGM7110-DC, rows 307 to 332
                    ' are deleted later, so these headings go with them.
                    .Cells(307, 1) = "Alternative Config"
                    .Cells(309, 1) = "Alternative 1"
                    .Cells(317, 1) = "Alternative 2"
                    .Cells(325, 1) = "Alternative 3"
                    ' Row 333 heads the battery block that starts at 334. It falls inside the
                    ' range 333:369 that the HGM71 and HGM72 branches delete later. The heading
                    ' therefore stays only for HGM7110-DC or for a model that matches neither
                    ' prefix.
                    .Cells(333, 1) = "Acc. Config"
                End If
            End With
            ' D2 gets ControlType as the caller set it. The model branches below test
            ' Define.InitValue(0) instead.
            excelsheet.Cells(2, 4) = _ControlType
            '-----市电---------------------------------------------------------------ok
            PYExcel = 5
            ' 26 mains items from index 0 fill rows 5 to 17, names in A and D, values in B and E.
            SetValue(excelsheet, 26, PYExcel, 0)
            ' B5 is overwritten with the text for the AC-system code stored at index 0.
            excelsheet.Cells(PYExcel, 2) = Switch_EC(ParaSet.MainsType_C, ParaSet.MainsType_E, 0, -1)
            ' Index 2 is held in tenths and printed with one decimal, so 500 becomes 50.0.
            excelsheet.Cells(PYExcel + 1, 2) = Format(Define.IndataConfig(2) / 10, "0.0")
            '-----时间--------------------------------------------------------------ok
            PYExcel = 23
            ' 13 time items from index 26 fill rows 23 to 29. With an odd count, the last one
            ' (index 38) sits alone in A/B of row 29.
            SetValue(excelsheet, 13, PYExcel, 26)
            '----------发动机--------------------------------------------------------ok
            PYExcel = 34
            ' 41 engine items from index 39 fill rows 34 to 54, with index 79 alone on row 54.
            SetValue(excelsheet, 41, PYExcel, 39)
            ' B34 is offset 0 of the engine block, index 39, the engine type. Active has already
            ' written the raw code there, and this replaces it with the matching entry of
            ' EngineType_C or EngineType_E. For example, a stored 2 gives element 2 of the list
            ' for the current language.
            excelsheet.Cells(PYExcel, 2) = Switch_EC(ParaSet.EngineType_C, ParaSet.EngineType_E, 39, -1)
            ' Row 51 (34 + 17) holds the pair 73/74. B gets the start-success condition text, and
            ' E gets the percentage with the absolute frequency derived from index 84.
            excelsheet.Cells(PYExcel + 17, 2) = Switch_EC(ParaSet.Startup_C, ParaSet.Startup_E, 73, -1)
            ' Index 84 is held in 0.1 Hz and 74 is a percentage, so the product is divided by
            ' 1000: 500 × 24 = 12000 gives "24%(12.0Hz)". A product above 65535, such as 500 ×
            ' 132, raises an overflow instead of printing.
            excelsheet.Cells(PYExcel + 17, 5) = Define.IndataConfig(74) & "%(" & Format(CUShort(Define.IndataConfig(84) * Define.IndataConfig(74)) / 1000, "0.0") & "Hz)"
            ' Row 52 (34 + 18) shows index 75 as a percentage of the rated speed at index 41. For
            ' example, 1500 × 30 / 100 gives "30%(450.0r/min)". The product is formed as an
            ' Integer, so it does not overflow.
            excelsheet.Cells(PYExcel + 18, 2) = Define.IndataConfig(75) & "%(" & Format(CInt(Define.IndataConfig(41)) * Define.IndataConfig(75) / 100, "0.0") & "r/min)"
            '---------发电机-------------------------------------------------------ok
            PYExcel = 58
            ' 39 generator items from index 80 fill rows 58 to 77.
            SetValue(excelsheet, 39, PYExcel, 80)
            ' B58 is offset 0 of the generator block, index 80, the generator's AC system. It
            ' reuses the MainsType lists, so generator and mains codes are named from one list. A
            ' code past that list's end throws and leaves Print through its Finally.
            excelsheet.Cells(PYExcel, 2) = Switch_EC(ParaSet.MainsType_C, ParaSet.MainsType_E, 80, -1)
            ' B60 is the value slot of index 84 (row 58 + 2). The raw stored value replaces
            ' whatever Active wrote there.
            excelsheet.Cells(PYExcel + 2, 2) = Format(Define.IndataConfig(84), "")
            '----------负载-------------------------------------------------------ok
            PYExcel = 83
            ' 19 load items from 119 fill rows 83 to 92. In that layout, E85 is index 124, B86
            ' index 125 and B92 index 137.
            SetValue(excelsheet, 19, PYExcel, 119)
            ' Index 124 is offset 5 from 119. Odd offsets go to column E on row 83 + 5 \ 2 = 85,
            ' which is why this write targets column 5. It is the over-current action, named from
            ' the Action lists.
            excelsheet.Cells(PYExcel + 2, 5) = Switch_EC(ParaSet.Action_C, ParaSet.Action_E, 124, -1)
            ' Index 125, offset 6, is even, so it sits in B of row 83 + 3 = 86. It holds the
            ' over-current delay type, named through DelayType_C or DelayType_E.
            excelsheet.Cells(PYExcel + 3, 2) = Switch_EC(ParaSet.DelayType_C, ParaSet.DelayType_E, 125, -1)
            ' Index 132 is offset 13, which is odd, so its slot is E on row 83 + 6 = 89. It is the
            ' reverse-power action and shares the Action lists with 124 and 137.
            excelsheet.Cells(PYExcel + 6, 5) = Switch_EC(ParaSet.Action_C, ParaSet.Action_E, 132, -1)
            ' 19 entries is an odd count, so index 137, offset 18, is the lone last item that
            ' SetValue writes into A and B of row 92. Only B needs replacing here.
            excelsheet.Cells(PYExcel + 9, 2) = Switch_EC(ParaSet.Action_C, ParaSet.Action_E, 137, -1)
            '----------ATS-------------------------------------------------------ok
            PYExcel = 97
            ' 6 ATS items from 138 fill rows 97 to 99.
            SetValue(excelsheet, 6, PYExcel, 138)
            '----------模块-------------------------------------------------------ok
            PYExcel = 105
            ' Module items 145 to 148 fill rows 105 and 106. B105 and B106 are then replaced with
            ' the texts for 145 and 147.
            SetValue(excelsheet, 4, PYExcel, 145)
            ' B105 is offset 0 of the module block, index 145, the power-on mode, named from
            ' ShangDianModule_C or ShangDianModule_E.
            excelsheet.Cells(PYExcel, 2) = Switch_EC(ParaSet.ShangDianModule_C, ParaSet.ShangDianModule_E, 145, -1)
            ' Index 147 is offset 2, which is even, hence column B on row 105 + 1. Its neighbours
            ' 146 and 148, the odd offsets, stay as the numbers Active wrote in E105 and E106.
            excelsheet.Cells(PYExcel + 1, 2) = Switch_EC(ParaSet.Language_C, ParaSet.Language_E, 147, -1)
            ' Row 107 holds index 154, the stop-bit setting, written outside SetValue. A stored 0
            ' prints 2, and any other value prints 1.
            excelsheet.Cells(PYExcel + 2, 1) = Me.Getname1(154)
            ' Entries 149 to 153 fall between the SetValue range 145–148 and this row, so the
            ' sheet shows no value for them. IIf evaluates both branches and returns the Integer 2
            ' or 1 as an Object, which Excel stores as a number.
            excelsheet.Cells(PYExcel + 2, 2) = IIf(Define.IndataConfig(154) = 0, 2, 1)
            '----------GSM-------------------------------------------------------ok
            PYExcel = 112
            ' GSM rows 112 to 118 are written directly rather than through SetValue, so their
            ' labels are chosen per language here.
            If Define.InitValue(1) <> 0 Then
                ' The GSM labels are typed in here without the "*" marker. The enable flags go
                ' straight through Switch_EC rather than Active, so Active's marker handling never
                ' touches this block.
                excelsheet.Cells(PYExcel, 1) = "GSM Enable"
                ' Index 155 is the GSM enable flag. It goes through Enb_C/Enb_E, so only 0 and 1
                ' are valid.
                excelsheet.Cells(PYExcel, 2) = Switch_EC(Enb_C, Enb_E, 155, -1)
                ' Each phone takes 11 config entries, one enable flag and ten digits. Phone n's
                ' flag is therefore at 156 + (n − 1) × 11: 156, 167, 178, 189, 200.
                For temp = 1 To 5
                    ' The second argument runs 11, 21, 31, 41 and 51 for phones 1 to 5, and the
                    ' third is always 20. Whatever text ReadValue leaves in gsmText is copied into
                    ' column E two lines below.
                    Frm_GSM.ReadValue(gsmText, temp * 10 + 1, 20)
                    ' Phone n is written on row 112 + n, so phones 1 to 5 fill rows 113 to 117.
                    ' The description lands on row 118, seven rows below the GSM heading at 111.
                    excelsheet.Cells(PYExcel + temp, 1) = "Telephone" & temp & "Enable"
                    excelsheet.Cells(PYExcel + temp, 2) = Switch_EC(Enb_C, Enb_E, 156 + (temp - 1) * 11, -1)
                    ' Column D of each phone row takes the phone caption, and E takes the number
                    ' read back into gsmText.
                    excelsheet.Cells(PYExcel + temp, 4) = "Telephone" & temp
                    ' A period is appended to the phone text. Column E shows the number as read
                    ' back from the GSM form, not the ten digit entries that follow each enable
                    ' flag in the config array.
                    excelsheet.Cells(PYExcel + temp, 5) = (gsmText.Text & ".")
                Next
                excelsheet.Cells(PYExcel + 6, 1) = "Description"
                ' The same TextBox is reused for the site description. Row 118 gets whatever text
                ' it holds once ReadValueDes returns.
                Frm_GSM.ReadValueDes(gsmText, 40)
                excelsheet.Cells(PYExcel + 6, 2) = gsmText.Text
            Else
                ' The Chinese branch writes the same cells with the same calls, and only the label
                ' texts differ. A layout change in one branch has to be repeated in the other.
                excelsheet.Cells(PYExcel, 1) = "GSM使能"
                excelsheet.Cells(PYExcel, 2) = Switch_EC(Enb_C, Enb_E, 155, -1)
                For temp = 1 To 5
                    Frm_GSM.ReadValue(gsmText, temp * 10 + 1, 20)
                    excelsheet.Cells(PYExcel + temp, 1) = "电话号码" & temp & "使能"
                    excelsheet.Cells(PYExcel + temp, 2) = Switch_EC(Enb_C, Enb_E, 156 + (temp - 1) * 11, -1)
                    excelsheet.Cells(PYExcel + temp, 4) = "电话号码" & temp
                    excelsheet.Cells(PYExcel + temp, 5) = (gsmText.Text & ".")
                Next
                excelsheet.Cells(PYExcel + 6, 1) = "站点描述"
                Frm_GSM.ReadValueDes(gsmText, 40)
                excelsheet.Cells(PYExcel + 6, 2) = gsmText.Text
            End If
            '----------定时及维护--------------------------------------------------ok
            PYExcel = 123
            ' 18 items from 262 fill rows 123 to 131. E123, B124, B128 and B129 are then replaced
            ' with the texts for 263, 264, 272 and 274.
            SetValue(excelsheet, 18, PYExcel, 262)
            ' E123 is offset 1 of the block from 262, which is odd, so it is the value slot of
            ' index 263. Its code is named through DaiZai_C or DaiZai_E instead of being printed
            ' as a number.
            excelsheet.Cells(PYExcel, 5) = Switch_EC(ParaSet.DaiZai_C, ParaSet.DaiZai_E, 263, -1)
            ' The other three replaced cells follow the same rule. 264 is offset 2 (row 124), 272
            ' offset 10 (row 128) and 274 offset 12 (row 129). All three offsets are even, so all
            ' sit in column B at row 123 + offset / 2.
            excelsheet.Cells(PYExcel + 1, 2) = Switch_EC(ParaSet.Cycle_C, ParaSet.Cycle_E, 264, -1)
            ' Index 272 uses the Action lists, like the load actions, while 264 and 274 share the
            ' Cycle lists.
            excelsheet.Cells(PYExcel + 5, 2) = Switch_EC(ParaSet.Action_C, ParaSet.Action_E, 272, -1)
            excelsheet.Cells(PYExcel + 6, 2) = Switch_EC(ParaSet.Cycle_C, ParaSet.Cycle_E, 274, -1)
            ' Row 132 lies outside the SetValue range. B and E hold indices 344 and 345 (262 + 82,
            ' 262 + 83), and row 133 holds the warning text.
            excelsheet.Cells(PYExcel + 9, 2) = Define.IndataConfig(344)
            ' 344 and 345 are written as raw stored numbers, bypassing Active, so neither enable
            ' text nor "*" handling applies to them.
            excelsheet.Cells(PYExcel + 9, 5) = Define.IndataConfig(345)
            ' Row 133 shows the warning text kept in Define.Config_string rather than the ten
            ' string entries from 346 that Fun_Name_init labels.
            excelsheet.Cells(PYExcel + 10, 2) = Define.Config_string.维护报警显示字符串
            ' Rows 132 and 133 lie outside every SetValue call, so their labels are written here
            ' per language: columns A and D of row 132 and column A of row 133.
            If Define.InitValue(1) <> 0 Then
                excelsheet.Cells(PYExcel + 9, 1) = "Warning Time 1"
                excelsheet.Cells(PYExcel + 9, 4) = "Warning Time 2"
                excelsheet.Cells(PYExcel + 10, 1) = "Warning Name"
            Else
                excelsheet.Cells(PYExcel + 9, 1) = "维护警告1时间"
                excelsheet.Cells(PYExcel + 9, 4) = "维护警告2时间"
                excelsheet.Cells(PYExcel + 10, 1) = "维护报警显示字符串"
            End If
            '--------------温度传感器-----------------------------------------------------------ok
            PYExcel = 141
            ' The temperature sensor starts at 356. Rows 141–143 take 356–361 and rows 144–147
            ' take 365–372, so 362–364 are not printed. Row 148 holds the curve from 373, and rows
            ' 149–152 take 399–406.
            SetValue(excelsheet, 6, PYExcel, 356)
            ' Each SetValue call lays out its entries from its own start row. Leaving out 362–364
            ' therefore leaves no empty row: row 144 follows directly after the six entries on
            ' rows 141 to 143.
            SetValue(excelsheet, 8, PYExcel + 3, 365)
            ' B:E is merged before writing, so the long point string written to B, the merge's
            ' first cell, spans the whole width.
            excelsheet.Range("B" & CStr(PYExcel + 7) & ":" & "E" & CStr(PYExcel + 7)).Merge()
            ' The curve row gets no label from SetValue, so column A is filled here in the current
            ' language.
            If Define.InitValue(1) <> 0 Then
                excelsheet.Cells((PYExcel + 7), 1) = "Curve Value"
            Else
                excelsheet.Cells((PYExcel + 7), 1) = "传感器曲线值"
            End If
            excelsheet.Cells((PYExcel + 7), 2) = Curve_Value(373)
            ' PYExcel + 8 is row 149. The jump from 388, the last Y point Curve_Value reads, to
            ' 399 means entries 389 to 398 are not printed in this block.
            SetValue(excelsheet, 8, PYExcel + 8, 399)
            ' The code fields are replaced after SetValue. Otherwise B141, E141 and B142 would
            ' keep the numbers Active wrote.
            excelsheet.Cells(PYExcel, 2) = Switch_EC(ParaSet.SensorType_C, ParaSet.SensorType_E, 356, -1)
            ' E141 is offset 1, index 357, the curve type. It uses the Temperature lists, and the
            ' oil and fuel blocks reuse those lists for their own curve types.
            excelsheet.Cells(PYExcel, 5) = Switch_EC(ParaSet.Temperature_C, ParaSet.Temperature_E, 357, -1)
            ' B142 is offset 2, index 358, the open-circuit action. It is named from the
            ' Action_C2/Action_E2 lists rather than the Action lists used by the load block.
            excelsheet.Cells(PYExcel + 1, 2) = Switch_EC(ParaSet.Action_C2, ParaSet.Action_E2, 358, -1)
            ''----------机油-------------------------------------------------------ok
            PYExcel = 159
            ' Oil pressure starts at 407 (356 + 51). Rows 159–160 take 407–409, rows 161–162 take
            ' 413–415 and rows 163–164 take 420–423. Row 165 holds the curve from 424.
            SetValue(excelsheet, 3, PYExcel, 407)
            ' PYExcel + 2 is row 161. A three-entry call fills one pair and one lone item, so E160
            ' and E162 stay empty after these two calls.
            SetValue(excelsheet, 3, PYExcel + 2, 413)
            ' Indices 410 to 412 and 416 to 419 fall between the three calls and are not printed.
            SetValue(excelsheet, 4, PYExcel + 4, 420)
            ' Row 165 is merged before the curve text goes in, as in the temperature block.
            ' Curve_Value(424) then reads 424 to 439.
            excelsheet.Range("B" & CStr(PYExcel + 6) & ":" & "E" & CStr(PYExcel + 6)).Merge()
            If Define.InitValue(1) <> 0 Then
                excelsheet.Cells((PYExcel + 6), 1) = "Curve Value"
            Else
                excelsheet.Cells((PYExcel + 6), 1) = "传感器曲线值"
            End If
            excelsheet.Cells((PYExcel + 6), 2) = Curve_Value(424)
            excelsheet.Range("B" & CStr(PYExcel + 7) & ":" & "E" & CStr(PYExcel + 7)).Merge()
            ' As with temperature, B159, E159 and B160 become the texts for 407, 408 and 409.
            excelsheet.Cells(PYExcel, 2) = Switch_EC(ParaSet.SensorType_C, ParaSet.SensorType_E, 407, -1)
            ' The oil curve type at 408 is named through the Temperature lists, the same lists the
            ' temperature block used for 357.
            excelsheet.Cells(PYExcel, 5) = Switch_EC(ParaSet.Temperature_C, ParaSet.Temperature_E, 408, -1)
            excelsheet.Cells(PYExcel + 1, 2) = Switch_EC(ParaSet.Action_C2, ParaSet.Action_E2, 409, -1)
            ''----------燃油-------------------------------------------------------ok
            PYExcel = 172
            ' Fuel level starts at 450 (356 + 94). Rows 172–173 take 450–452, rows 174–175 take
            ' 463–465, row 176 holds the curve from 467 and rows 178–179 take 493–496.
            SetValue(excelsheet, 3, PYExcel, 450)
            ' PYExcel + 2 is row 174 and holds 463–465. Entries 453 to 462, between the two calls,
            ' are not printed.
            SetValue(excelsheet, 3, PYExcel + 2, 463)
            ' Row 176 is the fuel curve row. Curve_Value(467) reads X at 467–474 and Y at 475–482.
            excelsheet.Range("B" & CStr(PYExcel + 4) & ":" & "E" & CStr(PYExcel + 4)).Merge()
            If Define.InitValue(1) <> 0 Then
                excelsheet.Cells((PYExcel + 4), 1) = "Curve Value"
            Else
                excelsheet.Cells((PYExcel + 4), 1) = "传感器曲线值"
            End If
            excelsheet.Cells((PYExcel + 4), 2) = Curve_Value(467)
            excelsheet.Range("B" & CStr(PYExcel + 5) & ":" & "E" & CStr(PYExcel + 5)).Merge()
            SetValue(excelsheet, 4, PYExcel + 6, 493)
            ' B172, E172 and B173 become the texts for 450, 451 and 452.
            excelsheet.Cells(PYExcel, 2) = Switch_EC(ParaSet.SensorType_C, ParaSet.SensorType_E, 450, -1)
            excelsheet.Cells(PYExcel, 5) = Switch_EC(ParaSet.Temperature_C, ParaSet.Temperature_E, 451, -1)
            excelsheet.Cells(PYExcel + 1, 2) = Switch_EC(ParaSet.Action_C2, ParaSet.Action_E2, 452, -1)
            '----------传感器-------------------------------------------------------ok
            PYExcel = 185
            ' Configurable sensor 1 starts at 497 (356 + 141). 17 items fill rows 185–193, the
            ' curve from 514 goes to row 194 and the name text to row 195.
            SetValue(excelsheet, 17, PYExcel, 497)
            ' Row 194 is merged B:E for the curve string. Curve_Value(514) reads X at 514–521 and
            ' Y at 522–529.
            excelsheet.Range("B" & CStr(PYExcel + 9) & ":" & "E" & CStr(PYExcel + 9)).Merge()
            If Define.InitValue(1) <> 0 Then
                excelsheet.Cells((PYExcel + 9), 1) = "Curve Value"
            Else
                excelsheet.Cells((PYExcel + 9), 1) = "传感器曲线值"
            End If
            excelsheet.Cells((PYExcel + 9), 2) = Curve_Value(514)
            ' Row 195 is merged too, so the sensor name string spans B to E.
            excelsheet.Range("B" & CStr(PYExcel + 10) & ":" & "E" & CStr(PYExcel + 10)).Merge()
            If Define.InitValue(1) <> 0 Then
                excelsheet.Cells((PYExcel + 10), 1) = "Sensor Name"
            Else
                excelsheet.Cells((PYExcel + 10), 1) = "传感器字符串"
            End If
            ' The name comes from Define.Config_string, not from the string entries 530 to 539
            ' that Fun_Name_init labels for this sensor.
            excelsheet.Cells((PYExcel + 10), 2) = Define.Config_string.传感器4字符串
            excelsheet.Cells(PYExcel, 2) = Switch_EC(ParaSet.SensorType_C, ParaSet.SensorType_E, 497, -1)
            ' B186 is offset 2, index 499, the open-circuit action, named from the same
            ' Action_C2/Action_E2 lists as the other sensors.
            excelsheet.Cells(PYExcel + 1, 2) = Switch_EC(ParaSet.Action_C2, ParaSet.Action_E2, 499, -1)
            ' The unit list for E185 depends on the sensor type stored at 497: 0 and 1 use
            ' temperature, 2 pressure, 3 percentage. Any other type leaves the number Active
            ' wrote.
            Select Case Define.IndataConfig(497)
                Case 0, 1
                    ' Index 498 is offset 1, in E185, the curve type. Under type 2 or 3 the same
                    ' stored code indexes the Pressure or Percentage list instead, so one code
                    ' prints as a different name depending on the type.
                    excelsheet.Cells(PYExcel, 5) = Switch_EC(ParaSet.Temperature_C, ParaSet.Temperature_E, 498, -1)
                Case 2
                    excelsheet.Cells(PYExcel, 5) = Switch_EC(ParaSet.Pressure_C, ParaSet.Pressure_E, 498, -1)
                Case 3
                    excelsheet.Cells(PYExcel, 5) = Switch_EC(ParaSet.Percentage_C, ParaSet.Percentage_E, 498, -1)
            End Select
            ' Sensor 1 ends on row 195, and sensor 2's heading sits at row 200, one row above this
            ' fixed start.
            PYExcel = 201
            ' Sensor 2 repeats the same layout 16 rows lower, with indices 43 higher: 540–556, and
            ' the curve from 557.
            SetValue(excelsheet, 17, PYExcel, 540)
            ' Row 210 takes sensor 2's curve string. Curve_Value(557) reads X at 557–564 and Y at
            ' 565–572.
            excelsheet.Range("B" & CStr(PYExcel + 9) & ":" & "E" & CStr(PYExcel + 9)).Merge()
            If Define.InitValue(1) <> 0 Then
                excelsheet.Cells((PYExcel + 9), 1) = "Curve Value"
            Else
                excelsheet.Cells((PYExcel + 9), 1) = "传感器曲线值"
            End If
            excelsheet.Cells((PYExcel + 9), 2) = Curve_Value(557)
            ' Row 211 holds sensor 2's name string across the merged B:E.
            excelsheet.Range("B" & CStr(PYExcel + 10) & ":" & "E" & CStr(PYExcel + 10)).Merge()
            If Define.InitValue(1) <> 0 Then
                excelsheet.Cells((PYExcel + 10), 1) = "Sensor Name"
            Else
                excelsheet.Cells((PYExcel + 10), 1) = "传感器字符串"
            End If
            excelsheet.Cells((PYExcel + 10), 2) = Define.Config_string.传感器5字符串
            excelsheet.Cells(PYExcel, 2) = Switch_EC(ParaSet.SensorType_C, ParaSet.SensorType_E, 540, -1)
            ' B202 is offset 2, index 542, sensor 2's open-circuit action.
            excelsheet.Cells(PYExcel + 1, 2) = Switch_EC(ParaSet.Action_C2, ParaSet.Action_E2, 542, -1)
            ' The type stored at 540 chooses the unit list for E201 in the same way.
            Select Case Define.IndataConfig(540)
                Case 0, 1
                    excelsheet.Cells(PYExcel, 5) = Switch_EC(ParaSet.Temperature_C, ParaSet.Temperature_E, 541, -1)
                Case 2
                    excelsheet.Cells(PYExcel, 5) = Switch_EC(ParaSet.Pressure_C, ParaSet.Pressure_E, 541, -1)
                Case 3
                    excelsheet.Cells(PYExcel, 5) = Switch_EC(ParaSet.Percentage_C, ParaSet.Percentage_E, 541, -1)
            End Select
            '----------输入---------------------------------------------------------------------ok
            PYExcel = 217
            ' Inputs start at 585 (356 + 229), 15 config entries apiece.
            SetValue_Input(excelsheet, PYExcel)
            '----------输出---------------------------------------------------------------------
            PYExcel = 246
            ' Six outputs, two entries each, starting at 765 (585 + 12 × 15). Output n's valid
            ' type is at 765 + 2n and its setting at 766 + 2n, on rows 246 to 251.
            If Define.InitValue(1) <> 0 Then
                ' Only outputs 1 to 6 are printed, on rows 246 to 251, although Fun_Name_init
                ' labels ten outputs (765–784). The labels here are built inline per language
                ' instead of taken from Getname1.
                For temp = 0 To 5
                    ' Arithmetic binds tighter than &, so temp + 1 is added before concatenation.
                    ' The labels read Output1Type to Output6Type, with no spaces.
                    excelsheet.Cells((PYExcel + temp), 1) = "Output" & temp + 1 & "Type"
                    ' 765 + temp * 2 gives 765, 767, …, 775 for outputs 1 to 6, the valid-type
                    ' codes.
                    excelsheet.Cells((PYExcel + temp), 2) = Switch_EC(ParaSet.OutputAv_C, ParaSet.OutputAv_E, 765 + temp * 2, -1)
                    excelsheet.Cells((PYExcel + temp), 4) = "Output" & temp + 1 & "Setting"
                    ' This is an exact match, so only "HGM7110-DC" uses the DC output list. Every
                    ' other model, other HGM71 names included, uses Output_C/Output_E.
                    If Define.InitValue(0) = "HGM7110-DC" Then
                        ' 765 + temp * 2 + 1 gives the odd indices 766 to 776, each output's
                        ' setting code. The same code is looked up in a different list depending
                        ' on the model, so the name printed for it depends on Define.InitValue(0).
                        excelsheet.Cells((PYExcel + temp), 5) = Switch_EC(ParaSet.Output7110DC_C, ParaSet.Output7110DC_E, 765 + temp * 2 + 1, -1)
                    Else
                        excelsheet.Cells((PYExcel + temp), 5) = Switch_EC(ParaSet.Output_C, ParaSet.Output_E, 765 + temp * 2 + 1, -1)
                    End If
                Next
            Else
                For temp = 0 To 5
                    ' The Chinese branch repeats the same cells, indices and model test, with
                    ' Chinese labels.
                    excelsheet.Cells((PYExcel + temp), 1) = "输出口" & temp + 1 & "有效类型"
                    excelsheet.Cells((PYExcel + temp), 2) = Switch_EC(ParaSet.OutputAv_C, ParaSet.OutputAv_E, 765 + temp * 2, -1)
                    excelsheet.Cells((PYExcel + temp), 4) = "输出口" & temp + 1 & "设置"
                    If Define.InitValue(0) = "HGM7110-DC" Then
                        excelsheet.Cells((PYExcel + temp), 5) = Switch_EC(ParaSet.Output7110DC_C, ParaSet.Output7110DC_E, 765 + temp * 2 + 1, -1)
                    Else
                        excelsheet.Cells((PYExcel + temp), 5) = Switch_EC(ParaSet.Output_C, ParaSet.Output_E, 765 + temp * 2 + 1, -1)
                    End If
                Next
            End If
            '----------自定义时间段---------------------------------------------------------ok
            PYExcel = 258
            ' Six time slots, five config entries each from 785 (765 + 20), three rows each from
            ' 258. Slot n uses rows 258 + 3n to 260 + 3n and indices 785 + 5n to 789 + 5n, so the
            ' last slot ends at row 275 and index 814.
            For temp = 0 To 5
                ' The first row of each slot is merged B:E, wrapped, bold and 25 high, because B
                ' holds the space-separated state list from ActiveTimeStr.
                excelsheet.Range("B" & CStr(PYExcel + (temp * 3)) & ":" & "E" & CStr(PYExcel + (temp * 3))).Merge()
                ' WrapText and Bold are set on the B cell, which after the merge is the anchor of
                ' the merged area.
                excelsheet.Range("B" & CStr(PYExcel + (temp * 3))).WrapText = (True)
                excelsheet.Range("B" & CStr(PYExcel + (temp * 3))).Font.Bold = (True)
                ' RowHeight set through a single cell applies to the whole sheet row, so each
                ' slot's first row, column A included, becomes 25 high.
                excelsheet.Range("B" & CStr(PYExcel + (temp * 3))).RowHeight = 25
                If Define.InitValue(1) <> 0 Then
                    ' Index 785 + 5n is the slot's valid-time word, and ActiveTimeStr turns each
                    ' set bit into a state name. For slot 1 that is index 785, and for slot 6 it
                    ' is 810.
                    excelsheet.Cells((PYExcel + (temp * 3)), 2) = Me.ActiveTimeStr(785 + (temp * 5))
                    excelsheet.Cells((PYExcel + (temp * 3)), 1) = "Valid Time" & temp + 1
                    excelsheet.Cells((PYExcel + (temp * 3)) + 1, 1) = "Output" & temp + 1 & "Delay"
                    ' 786 + 5n is the delay and 787 + 5n the output time. Both go through
                    ' Common.DisTime with 1 as the second argument, the same for every time cell
                    ' in this block.
                    excelsheet.Cells((PYExcel + (temp * 3)) + 1, 2) = Common.DisTime(Define.IndataConfig(786 + (temp * 5)), 1)
                    excelsheet.Cells((PYExcel + (temp * 3)) + 1, 4) = "Output" & temp + 1 & "Time"
                    excelsheet.Cells((PYExcel + (temp * 3)) + 1, 5) = Common.DisTime(Define.IndataConfig(787 + (temp * 5)), 1)
                    excelsheet.Cells((PYExcel + (temp * 3)) + 2, 1) = "Output" & temp + 1 & "AND Output Type"
                    ' Slot n's AND-output type is at 788 + 5n and its AND-output setting at 789 +
                    ' 5n.
                    excelsheet.Cells((PYExcel + (temp * 3)) + 2, 2) = Switch_EC(ParaSet.Av_C, ParaSet.Av_E, 788 + (temp * 5), -1)
                    excelsheet.Cells((PYExcel + (temp * 3)) + 2, 4) = "Output" & temp + 1 & "AND Output"
                    ' The model test is repeated inside the loop, once per slot, for column E of
                    ' each slot's third row.
                    If Define.InitValue(0) = "HGM7110-DC" Then
                        excelsheet.Cells((PYExcel + (temp * 3)) + 2, 5) = Switch_EC(ParaSet.Output7110DC_C, ParaSet.Output7110DC_E, 789 + (temp * 5), -1)
                    Else
                        excelsheet.Cells((PYExcel + (temp * 3)) + 2, 5) = Switch_EC(ParaSet.Output_C, ParaSet.Output_E, 789 + (temp * 5), -1)
                    End If
                Else
                    ' Same cells and indices as the English branch, with Chinese labels.
                    excelsheet.Cells((PYExcel + (temp * 3)), 2) = Me.ActiveTimeStr(785 + (temp * 5))
                    excelsheet.Cells((PYExcel + (temp * 3)), 1) = "有效时间段" & temp + 1
                    excelsheet.Cells((PYExcel + (temp * 3)) + 1, 1) = "输出口" & temp + 1 & "延时输出时间"
                    excelsheet.Cells((PYExcel + (temp * 3)) + 1, 2) = Common.DisTime(Define.IndataConfig(786 + (temp * 5)), 1)
                    excelsheet.Cells((PYExcel + (temp * 3)) + 1, 4) = "输出口" & temp + 1 & "输出时间"
                    excelsheet.Cells((PYExcel + (temp * 3)) + 1, 5) = Common.DisTime(Define.IndataConfig(787 + (temp * 5)), 1)
                    excelsheet.Cells((PYExcel + (temp * 3)) + 2, 1) = "输出口" & temp + 1 & "与输出有效类型"
                    excelsheet.Cells((PYExcel + (temp * 3)) + 2, 2) = Switch_EC(ParaSet.Av_C, ParaSet.Av_E, 788 + (temp * 5), -1)
                    excelsheet.Cells((PYExcel + (temp * 3)) + 2, 4) = "输出口" & temp + 1 & "与输出内容"
                    If Define.InitValue(0) = "HGM7110-DC" Then
                        excelsheet.Cells((PYExcel + (temp * 3)) + 2, 5) = Switch_EC(ParaSet.Output7110DC_C, ParaSet.Output7110DC_E, 789 + (temp * 5), -1)
                    Else
                        excelsheet.Cells((PYExcel + (temp * 3)) + 2, 5) = Switch_EC(ParaSet.Output_C, ParaSet.Output_E, 789 + (temp * 5), -1)
                    End If
                End If
            Next
            '----------自定义组合输出----------------------------------------------------ok
            PYExcel = 284
            ' 36 entries from 815 (785 + 30) fill rows 284 to 301. Their labels carry no enable
            ' marker, so Active writes plain numbers, which the loop below reads back.
            SetValue(excelsheet, 36, PYExcel, 815)
            ' temp walks the 18 rows 284 to 301 that SetValue just filled, two entries per row. B
            ' holds the even entries 815, 817, …, 849 and E the odd ones 816 to 850.
            For temp = 0 To 17
                ' Val turns the number text written by Active back into an index, and Flag 1 makes
                ' Switch_EC use it directly. For example, "3" picks element 3, and an empty cell
                ' gives 0 and so element 0. This only works while Active leaves these cells as
                ' numbers rather than Enable/Disable text.
                excelsheet.Cells((PYExcel + temp), 2) = Switch_EC(ParaSet.Av_C, ParaSet.Av_E, CInt(Val(excelsheet.Cells(PYExcel + temp, 2).value)), 1)
                ' Column E's codes are named through the model's output list, the same choice the
                ' output and time-slot blocks make.
                If Define.InitValue(0) = "HGM7110-DC" Then
                    excelsheet.Cells((PYExcel + temp), 5) = Switch_EC(ParaSet.Output7110DC_C, ParaSet.Output7110DC_E, CInt(Val(excelsheet.Cells(PYExcel + temp, 5).value)), 1)
                Else
                    excelsheet.Cells((PYExcel + temp), 5) = Switch_EC(ParaSet.Output_C, ParaSet.Output_E, CInt(Val(excelsheet.Cells(PYExcel + temp, 5).value)), 1)
                End If
            Next
            '-----备用配置1---------------------------------------------------------------ok
            PYExcel = 310
            ' Alternative configs take 10 entries each at 851, 861 and 871, with five rows each
            ' from 310, 318 and 326. E of each block's first row and B of its second hold the two
            ' AC-system codes.
            SetValue(excelsheet, 10, PYExcel, 851)
            ' E310 is offset 1 (index 852), the mains AC system, and B311 is offset 2 (index 853),
            ' the generator AC system. Both use the MainsType lists.
            excelsheet.Cells(PYExcel, 5) = Switch_EC(ParaSet.MainsType_C, ParaSet.MainsType_E, 852, -1)
            excelsheet.Cells(PYExcel + 1, 2) = Switch_EC(ParaSet.MainsType_C, ParaSet.MainsType_E, 853, -1)
            '-----备用配置2---------------------------------------------------------------ok
            PYExcel = 318
            ' Alternative config 2 repeats the layout eight rows lower and ten entries higher, so
            ' E318 is 862 and B319 is 863.
            SetValue(excelsheet, 10, PYExcel, 861)
            excelsheet.Cells(PYExcel, 5) = Switch_EC(ParaSet.MainsType_C, ParaSet.MainsType_E, 862, -1)
            excelsheet.Cells(PYExcel + 1, 2) = Switch_EC(ParaSet.MainsType_C, ParaSet.MainsType_E, 863, -1)
            '-----备用配置3---------------------------------------------------------------ok
            PYExcel = 326
            ' Config 3 shifts the same way again: rows 326 to 330, with 872 in E326 and 873 in
            ' B327.
            SetValue(excelsheet, 10, PYExcel, 871)
            excelsheet.Cells(PYExcel, 5) = Switch_EC(ParaSet.MainsType_C, ParaSet.MainsType_E, 872, -1)
            excelsheet.Cells(PYExcel + 1, 2) = Switch_EC(ParaSet.MainsType_C, ParaSet.MainsType_E, 873, -1)
            '-----电池组---------------------------------------------------------------ok
            If Define.InitValue(0) = "HGM7110-DC" Then
                ' 72 entries from 881 fill 36 rows, 334 to 369. That is the range 333:369, less
                ' its heading row, which the other HGM71 and HGM72 branches delete. This is the
                ' only SetValue that reaches 952, the top of Getname1.
                PYExcel = 334
                SetValue(excelsheet, 72, PYExcel, 881)
                ' The replaced cells follow the SetValue layout: row 334 + k/2, B for even k, E
                ' for odd k. So E351 is 881 + 35 = 916, B357 is 881 + 46 = 927, B360 is 881 + 52 =
                ' 933, E363 is 881 + 59 = 940 and E366 is 881 + 65 = 946.
                excelsheet.Cells(PYExcel + 17, 5) = Switch_EC(ParaSet.PileStopMode_C, ParaSet.PileStopMode_E, 916, -1)
                excelsheet.Cells(PYExcel + 23, 2) = Switch_EC(ParaSet.Action_C, ParaSet.Action_E, 927, -1)
                excelsheet.Cells(PYExcel + 26, 2) = Switch_EC(ParaSet.Action_C1, ParaSet.Action_E1, 933, -1)
                ' Indices 935 and 936 are offsets 54 and 55, a pair on row 334 + 27 = 361, with
                ' the system mode in B and the switch mode in E.
                excelsheet.Cells(PYExcel + 27, 2) = Switch_EC(ParaSet.PileSysMode_C, ParaSet.PileSysMode_E, 935, -1)
                excelsheet.Cells(PYExcel + 27, 5) = Switch_EC(ParaSet.PileSwitchMode_C, ParaSet.PileSwitchMode_E, 936, -1)
                ' Index 937 is offset 56, which is even, so it sits in B of row 334 + 28 = 362. It
                ' holds the control mode.
                excelsheet.Cells(PYExcel + 28, 2) = Switch_EC(ParaSet.PileControl_C, ParaSet.PileControl_E, 937, -1)
                excelsheet.Cells(PYExcel + 29, 5) = Switch_EC(ParaSet.Pile_InterfaceType_C, ParaSet.Pile_InterfaceType_E, 940, -1)
                excelsheet.Cells(PYExcel + 32, 5) = Switch_EC(ParaSet.Pile_InterfaceType_C, ParaSet.Pile_InterfaceType_E, 946, -1)
            End If
            ' Deletions come after all writing because each one moves the rows below it up. Every
            ' fixed row number above assumes the template's layout as copied.
            If Define.InitValue(0) = "HGM7110-DC" Then
                ' The first three ranges go bottom-up (307, 257, 111), so each one still names the
                ' copied template's rows. 307:332 holds the alternative configs, 257:282 the
                ' user-defined time slots, 111:121 the GSM rows.
                excelsheet.Cells.Rows("307:332").delete()  '删除自定义组合输出
                excelsheet.Cells.Rows("257:282").delete()  '删除自定义时间段输出
                excelsheet.Cells.Rows("111:121").delete()  '删除维护部分
                ' Rows 83, 84 and 97 lie above every range deleted so far, so they are still
                ' template rows. Row 97 is the first ATS row, and 83 and 84 are the first two load
                ' rows.
                excelsheet.Cells(97, 1) = ""
                ' Row 97 is the first ATS row and holds entries 138 and 139. Only its A and B
                ' cells are cleared, so D97 and E97 still show index 139.
                excelsheet.Cells(97, 2) = ""
                ' A83 gets the shunt-ratio label, and the first load row keeps its value.
                excelsheet.Cells(83, 1) = "分流器变比(/75Mv)"
                ' Only A84 and B84 are cleared, so D84 and E84 still show index 122, load offset
                ' 3.
                excelsheet.Cells(84, 1) = ""
                excelsheet.Cells(84, 2) = ""
                ' 87:95 takes load rows 87 to 92 and the rows up to the ATS heading. 57:81 then
                ' removes the generator block (heading 57, data 58 to 77). Deleting the higher
                ' range first keeps the lower range's numbers valid.
                excelsheet.Cells.Rows("87:95").delete()  '删除ATS
                excelsheet.Cells.Rows("57:81").delete()  '删除负载
                ' Rows 27 and 28 lie above row 57, so they are unchanged here. They are cleared
                ' before row 26 goes, because that deletion moves them up to 26 and 27.
                excelsheet.Cells(27, 4) = ""
                ' Row 27 holds times offsets 8 and 9, and row 28 holds offsets 10 and 11. These
                ' four writes blank indices 35 and 36 and leave 34 and 37 visible.
                excelsheet.Cells(27, 5) = ""
                excelsheet.Cells(28, 1) = ""
                excelsheet.Cells(28, 2) = ""
                excelsheet.Cells.Rows("26:26").delete()   '删除底部 负载电压阈值(%)+负载电压(V)
                ' Row 26 has just been deleted, so row 51 here is template row 52 (engine start 34
                ' + 18). Its D and E cells are cleared.
                excelsheet.Cells(51, 4) = ""
                excelsheet.Cells(51, 5) = ""
                ' The mains block (heading 4, data 5 to 17) goes last, so none of the row numbers
                ' above were shifted by it.
                excelsheet.Cells.Rows("4:21").delete()
            ElseIf Define.InitValue(0).StartsWith("HGM71") Then
                ' Bottom-up again. 333:369 is the battery heading plus its 36 rows, which are only
                ' filled for HGM7110-DC.
                excelsheet.Cells.Rows("333:369").delete()  '删除自定义组合输出
                ' Only for HGM7110 and HGM7120. 250:251 are outputs 5 and 6 (246 + 4, 246 + 5),
                ' and 232:237 are inputs 6 and 7 (217 + 15 to 217 + 20). The higher range goes
                ' first so the lower one still matches the template.
                If Define.InitValue(0) = "HGM7110" Or Define.InitValue(0) = "HGM7120" Then
                    excelsheet.Cells.Rows("250:251").delete()  '删除维护部分
                    excelsheet.Cells.Rows("232:237").delete()  '删除维护部分
                End If
                ' 122:137 is the scheduled-maintenance block with its heading, and 111:121 the GSM
                ' block. Deleting 122:137 first keeps 111:121 at its template position.
                excelsheet.Cells.Rows("122:137").delete()  '删除维护部分
                excelsheet.Cells.Rows("111:121").delete()  '删除维护部分
                ' Row 100 lies above both earlier ranges in this branch, so its number still
                ' matches the template when it is removed last.
                excelsheet.Cells.Rows("100:100").delete()  '删除模块地址
            ElseIf Define.InitValue(0).StartsWith("HGM72") Then
                ' HGM72 names keep the GSM, maintenance, input and output rows. Only the battery
                ' rows and row 100 are removed in this branch, the higher range first.
                excelsheet.Cells.Rows("333:369").delete()   '删除自定义输出
                excelsheet.Cells.Rows("100:100").delete()   '删除模块地址
            End If
            ' This runs after the branch above, for any model. "HGM7110-DC" does not end in "10",
            ' so its mains rows, already removed at 448, are not deleted twice. HGM7110, HGM7210
            ' and any other name ending in "10" lose rows 4 to 21 here. Those rows lie above every
            ' range removed earlier, so the numbers still match.
            If Define.InitValue(0).EndsWith("10") Or Define.InitValue(0) = "HGM7110A" Or Define.InitValue(0) = "HGM7211" Then
                excelsheet.Cells.Rows("4:21").delete()
            End If
            ' The done text is prepared before the save but shown only by the fallback message
            ' below. When Process.Start succeeds, no message appears.
            str = Me.Info(InfoNum.打印完成)
            ' Save writes to the copy chosen in the dialog, never to the template.
            excelbook.Save()

            ' Opens the saved file with whichever program the system associates with .xls.
            Try
                Process.Start(saveDialog.FileName)
            Catch ex As Exception
                ' No program here opens the file (no desktop opener): say where it was saved.
                MsgBox(str & vbCrLf & saveDialog.FileName, MsgBoxStyle.Information)
            End Try
        Finally
            ' excelbook is always assigned when this block runs, because a failed open has already
            ' left through the earlier Catch.
            If Not (excelbook Is Nothing) Then
                ' The workbook reference is released before the application reference, the reverse
                ' of the order in which they were obtained.
                If System.Runtime.InteropServices.Marshal.IsComObject(excelbook) Then System.Runtime.InteropServices.Marshal.ReleaseComObject(excelbook)
                If System.Runtime.InteropServices.Marshal.IsComObject(excelapplication) Then System.Runtime.InteropServices.Marshal.ReleaseComObject(excelapplication)
                excelbook = Nothing
                excelapplication = Nothing
                ' GC.Collect(0) collects only the youngest generation, after both references have
                ' been cleared.
                GC.Collect(0)
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Index 0 is the off text and 1 the on text. The stored flag is used directly as the index, so
    ''' any value above 1 throws IndexOutOfRangeException.
    ''' </summary>
    Private ReadOnly Enb_C() As String = {"不使能", "使能"}
    ''' <summary>
    ''' Enb_E matches Enb_C position for position, so a stored 0 or 1 reads the same way in either
    ''' language.
    ''' </summary>
    Private ReadOnly Enb_E() As String = {"Disable", "Enable"}
    ''' <summary>
    ''' 类型使能状态
    ''' </summary>
    ''' <param name="i">Length 中的索引值</param>
    Private Function Active(ByVal i As Integer) As String
        ' The Chinese test is a substring match. Any label containing 使能 anywhere, such as
        ' 定时开机使能设置 or 配置1使能设置, is printed through Enb_C. The label is not changed here, so
        ' repeated calls give the same result.
        If OBLARIX.Define.InitValue(1) = 0 Then 'CH
            If Getname1(i).Contains("使能") Then
                ' The stored UShort is used directly as the array index, so 0 gives 不使能 and 1
                ' gives 使能.
                Return Enb_C(Me._ArrData(i))
            Else
                ' Every other value prints as its decimal number, with no unit or scaling. A value
                ' held in tenths, for example, appears as 500 rather than 50.0.
                Return Me._ArrData(i).ToString()
            End If
        Else
            ' The English branch strips the "*" from Getname1 itself, so the label SetValue writes
            ' next shows without it. The marker stays gone until Fun_Name_init runs again, and
            ' later calls then print that flag as a plain number.
            If Getname1(i).EndsWith("*") Then
                Getname1(i) = Getname1(i).Replace("*", "")
                Return Enb_E(Me._ArrData(i))
            Else
                ' Labels without a trailing "*", including ones with "enable" elsewhere in their
                ' text, print the stored number.
                Return Me._ArrData(i).ToString()
            End If
        End If
    End Function

    ''' <summary>
    ''' 设置excel各项目对应的值
    ''' </summary>
    ''' <param name="excelsheet">工作表</param>
    ''' <param name="Total">总条数</param>
    ''' <param name="PYExcel">监控首地址偏移</param>
    ''' <param name="PYConfig">配置从该处开始</param>
    Private Sub SetValue(ByRef excelsheet As Excel.Worksheet, ByVal Total As Integer, ByVal PYExcel As Integer, ByVal PYConfig As Integer) 'MainsParaTotal
        ' A Total of 0 makes the loop run zero times and writes nothing. A Total of 1 writes only
        ' the lone-item branch on row PYExcel.
        Dim temp As Integer
        With excelsheet
            ' Items go two per row: item k lands on row PYExcel + k/2, even k in A/B and odd k in
            ' D/E. temp is always even, so the division is exact. Example: Total 5, PYExcel 217,
            ' PYConfig 585 puts 585/586 on row 217, 587/588 on 218 and 589 alone on 219.
            For temp = 0 To (Total - 1) Step 2
                ' This is reached only when Total is odd. With an even Total the last temp is
                ' Total − 2, and every row holds a pair.
                If temp = (Total - 1) Then
                    ' Active must run before the label is written, because it may strip the "*"
                    ' from that same Getname1 entry.
                    .Cells((PYExcel + temp / 2), 2) = Me.Active(PYConfig + temp)
                    ' Active has already read this label with Contains or EndsWith, so a Nothing
                    ' entry throws NullReferenceException before this line is reached.
                    .Cells((PYExcel + temp / 2), 1) = Getname1(PYConfig + temp)
                Else
                    .Cells((PYExcel + temp / 2), 2) = Me.Active(PYConfig + temp)
                    ' Both values are fetched before either label is written, so both "*" markers
                    ' are gone by the time columns A and D are filled.
                    .Cells((PYExcel + temp / 2), 5) = Me.Active(PYConfig + temp + 1)
                    .Cells((PYExcel + temp / 2), 1) = Getname1(PYConfig + temp)
                    ' Column D takes the odd partner's label. Column C, between the pairs, is
                    ' never written by SetValue.
                    .Cells((PYExcel + temp / 2), 4) = Getname1(PYConfig + temp + 1)
                End If
            Next
        End With
    End Sub
    ''' <summary>
    ''' Seven inputs, three rows and 15 config entries each, starting at row PYExcel and config 585.
    ''' Only the first five entries of each input are printed; the +15 stride skips its ten
    ''' display-string entries.
    ''' </summary>
    Private Sub SetValue_Input(ByRef excelsheet As Excel.Worksheet, ByVal PYExcel As Integer)
        ' temp1 counts the seven inputs, and temp1 + 1 in the labels gives the input numbers 1 to
        ' 7.
        Dim temp1 As Byte
        ' Short holds the largest values these counters reach: row 217 + 21 = 238 and config 585 +
        ' 105 = 690 after the last step.
        Dim excelRow As Short = CShort(PYExcel)
        Dim config As Short = 585
        With excelsheet
            For temp1 = 0 To 6
                ' The five printed entries are offset 0 (setting), 1 (valid type), 2 (range), 3
                ' (action) and 4 (delay). They land as pairs 0/1 and 2/3 on the first two rows,
                ' with offset 4 alone on the third.
                SetValue(excelsheet, 5, excelRow, config)
                If OBLARIX.Define.InitValue(0) = "HGM7110-DC" Then
                    ' B of the input's first row is offset 0, and its setting code is named
                    ' through the DC or general input list, depending on the model.
                    .Cells(excelRow, 2) = Switch_EC(ParaSet.Input7110DC_C, ParaSet.Input7110DC_E, config, -1)
                Else
                    .Cells(excelRow, 2) = Switch_EC(ParaSet.Input_C, ParaSet.Input_E, config, -1)
                End If
                ' E of the first row is offset 1, the valid type, named through InputAv_C or
                ' InputAv_E for every model.
                .Cells(excelRow, 5) = Switch_EC(ParaSet.InputAv_C, ParaSet.InputAv_E, config + 1, -1)
                ' Range, action and delay are printed only when the setting code is 0. Any other
                ' setting shows "-" in those three cells.
                If (Define.IndataConfig(config) = 0) Then
                    ' B of the second row is offset 2, named through InputRanage, and E is offset
                    ' 3, the action.
                    .Cells(excelRow + 1, 2) = Switch_EC(ParaSet.InputRanage_C, ParaSet.InputRanage_E, config + 2, -1)
                    .Cells(excelRow + 1, 5) = Switch_EC(ParaSet.Action_C, ParaSet.Action_E, config + 3, -1)
                    ' The delay is held in tenths of a second, so 25 prints 2.5.
                    .Cells(excelRow + 2, 2) = Format(Define.IndataConfig(config + 4) / 10, "0.0")
                Else
                    .Cells(excelRow + 1, 2) = "-"
                    .Cells(excelRow + 1, 5) = "-"
                    .Cells(excelRow + 2, 2) = "-"
                End If
                If Define.InitValue(1) <> 0 Then
                    ' The label goes in D of the third row, which SetValue leaves empty because 5
                    ' is odd.
                    .Cells(excelRow + 2, 4) = "Input" & temp1 + 1 & "Name"
                Else
                    .Cells(excelRow + 2, 4) = "开关量输入口" & temp1 + 1 & "字符串"
                End If
                ' Each input takes three rows and 15 entries, so input n (counting from 0) starts
                ' at row PYExcel + 3n and config 585 + 15n. Input 7 therefore starts at row 235
                ' and index 675.
                excelRow = CShort(excelRow + 3)
                config = CShort(config + 15)
            Next
            ' Each input's own setting code (585 + 15n) decides whether its name is shown.
            ' Each name goes in E of that input's third row: PYExcel + 2, +5, and so on up to
            ' +20.
            .Cells(PYExcel + 2, 5) = IIf(Define.IndataConfig(585) = 0, Define.Config_string.开关量输入口1显示字符串, "")
            .Cells(PYExcel + 5, 5) = IIf(Define.IndataConfig(600) = 0, Define.Config_string.开关量输入口2显示字符串, "")
            .Cells(PYExcel + 8, 5) = IIf(Define.IndataConfig(615) = 0, Define.Config_string.开关量输入口3显示字符串, "")
            .Cells(PYExcel + 11, 5) = IIf(Define.IndataConfig(630) = 0, Define.Config_string.开关量输入口4显示字符串, "")
            .Cells(PYExcel + 14, 5) = IIf(Define.IndataConfig(645) = 0, Define.Config_string.开关量输入口5显示字符串, "")
            .Cells(PYExcel + 17, 5) = IIf(Define.IndataConfig(660) = 0, Define.Config_string.开关量输入口6显示字符串, "")
            .Cells(PYExcel + 20, 5) = IIf(Define.IndataConfig(675) = 0, Define.Config_string.开关量输入口7显示字符串, "")
        End With
    End Sub
    ''' <summary>
    ''' CH/EN切换
    ''' </summary>
    ''' <param name="CH_str">中文字符串</param>
    ''' <param name="EN_str">英文字符串</param>
    ''' <param name="i">切换配置索引</param>
    ''' <param name="Flag">1 i表示实际索引号 0 i表示配置中的实际值</param>
    ''' <returns>返回切换后的字符串</returns>
    Private Function Switch_EC(ByVal CH_str() As String, ByVal EN_str() As String, ByVal i As Integer, Optional ByVal Flag As Short = -1) As String
        ' Only a Flag of −1, the default, reads IndataConfig(i). Any other Flag, 0 included, uses
        ' i itself as the index. For example, i = 39 with Flag −1 and IndataConfig(39) = 2 returns
        ' element 2, while Flag 1 with i = 3 returns element 3.
        If (Define.InitValue(1) = 0) Then 'CH
            If Flag = -1 Then
                Return CH_str(Define.IndataConfig(i))
            Else
                Return CH_str(i)
            End If
        Else 'EN
            If Flag = -1 Then
                ' A code beyond the chosen list's last element throws IndexOutOfRangeException.
                Return EN_str(Define.IndataConfig(i))
            Else
                Return EN_str(i)
            End If
        End If
    End Function


    ''' <summary>
    ''' 曲线点字符串
    ''' </summary>
    ''' <param name="StratIndex">起始位置</param>
    Private Function Curve_Value(ByVal StratIndex As Integer) As String
        ' str starts empty and grows by one "(x,y)" group per point, eight groups in all.
        Dim str As String = ""
        Dim x As Short
        Dim y As Short
        Dim i As Integer
        ' Eight points. X values are at StratIndex to StratIndex + 7 and Y values 8 entries later.
        ' For StratIndex 373, X is 373–380 and Y is 381–388. The text is "(x1,y1)(x2,y2)…" with no
        ' separator, and x and y are Short, so they print signed.
        For i = 0 To 7
            ' Both values go through Common.Cint16 before CStr, so the text shows the Short
            ' results rather than the raw stored words.
            x = Common.Cint16(Define.IndataConfig(StratIndex + i))
            y = Common.Cint16(Define.IndataConfig(StratIndex + i + &H8))
            str = str & "(" & CStr(x) & "," & CStr(y) & ")"
        Next
        Return str
    End Function

    ''' <summary>
    ''' 有效时间段字符串
    ''' </summary>
    Private Function ActiveTimeStr(ByVal PYconfig As Integer) As String
        ' Each set bit k of the word at PYconfig appends state name k and a space. HGM7110-DC
        ' tests bits 0 to 13 and other models bits 0 to 15, so the state arrays need 14 and 16
        ' entries. A value of 5 (bits 0 and 2) gives names 0 and 2, a value of 0 gives an empty
        ' string, and any non-empty result ends with a space.
        Dim str As String = ""
        ' One Byte counter serves both loops, whose highest bit number is 15.
        Dim temp As Byte
        If Define.InitValue(0) = "HGM7110-DC" Then
            For temp = 0 To 13
                ' temp And &HF keeps the shift count within 0 to 15. In these loops temp never
                ' exceeds 15, so the mask leaves it unchanged, and shifting right by temp then
                ' masking with 1 tests bit temp.
                If ((Define.IndataConfig(PYconfig) >> (temp And &HF)) And 1) <> 0 Then
                    If Define.InitValue(1) = 0 Then
                        ' The language is tested inside the loop, so each list is read only at
                        ' positions whose bit is set.
                        str = str & ParaSet.EngState7110DC_C(temp) & " "
                    Else
                        str = str & ParaSet.EngState7110DC_E(temp) & " "
                    End If
                End If
            Next
        Else
            For temp = 0 To 15
                If ((Define.IndataConfig(PYconfig) >> (temp And &HF)) And 1) <> 0 Then
                    If Define.InitValue(1) = 0 Then
                        str = str & ParaSet.EngState_C(temp) & " "
                    Else
                        str = str & ParaSet.EngState_E(temp) & " "
                    End If
                End If
            Next
        End If
        Return str
    End Function

    ''' <summary>
    ''' Values 0 to 3 are positions in Info_C and Info_E, so reordering one means reordering the
    ''' others.
    ''' </summary>
    Private Enum InfoNum As Integer
        打印完成
        打印错误
        配置项目不能为空
        文件名被占用
    End Enum


    ''' <summary>
    ''' Fills Getname1 with 953 labels, indices 0 to 952, in the language set by
    ''' Define.InitValue(1): 0 gives Chinese and 1 gives English. Any other value leaves every entry
    ''' Nothing. Positions must match the config indices Print passes to SetValue and Switch_EC. Run
    ''' it again after a language change, since nothing refreshes the labels otherwise.
    ''' </summary>
    Sub Fun_Name_init()
        ' i is the running block start. Each block adds its own size, so it reaches 881 at the
        ' start of the battery block.
        Dim i As Integer = 0
        ' ReDim without Preserve discards all earlier labels, which also restores any "*" that
        ' Active had stripped.
        ReDim Me.Getname1(952)
        ' k is the loop variable for every For k loop in both branches.
        Dim k As Integer
        ' shortname is rebuilt before each Enum.Parse call, so it always holds the key for the
        ' label being assigned.
        Dim shortname As String = ""
        If Define.InitValue(1) = 0 Then
            ' Mains items take 0 to 25. The offsets below give these block starts: times 26,
            ' engine 39, generator 80, load 119, ATS 138, module 145, GSM 155, timing 262, sensors
            ' 356, inputs 585, outputs 765, time slots 785, combination outputs 815, alternative
            ' configs 851/861/871 and battery 881.
            Me.Getname1(i + 0) = "市电供电系统"
            Me.Getname1(i + 1) = ("市电额定电压(V)")
            Me.Getname1(i + 2) = "市电额定频率(Hz)"
            Me.Getname1(i + 3) = "市电正常延时(s)"
            Me.Getname1(i + 4) = "市电异常延时(s)"
            ' Index 5 is the first label that contains 使能, so in Chinese Active prints its stored
            ' value through Enb_C instead of as a number.
            Me.Getname1(i + 5) = "市电电压互感器使能"
            Me.Getname1(i + 6) = "电压互感器初级电压(V)"
            Me.Getname1(i + 7) = "电压互感器次级电压(V)"
            Me.Getname1(i + 8) = "市电过压警告使能"
            Me.Getname1(i + 9) = "市电过压警告阈值(%)"
            Me.Getname1(i + 10) = "市电过压警告返回值(%)"
            Me.Getname1(i + 11) = "市电过压警告延时值(s)"
            Me.Getname1(i + 12) = "市电欠压警告使能"
            Me.Getname1(i + 13) = "市电欠压警告阈值(%)"
            Me.Getname1(i + 14) = "市电欠压警告返回值(%)"
            Me.Getname1(i + 15) = "市电欠压警告延时值(s)"
            Me.Getname1(i + 16) = "市电过频警告使能"
            Me.Getname1(i + 17) = "市电过频警告阈值(%)"
            Me.Getname1(i + 18) = "市电过频警告返回值(%)"
            Me.Getname1(i + 19) = "市电过频警告延时值(s)"
            Me.Getname1(i + 20) = "市电欠频警告使能"
            Me.Getname1(i + 21) = "市电欠频警告阈值(%)"
            Me.Getname1(i + 22) = "市电欠频警告返回值(%)"
            Me.Getname1(i + 23) = "市电欠频警告延时值(s)"
            Me.Getname1(i + 24) = "缺相监测使能"
            Me.Getname1(i + 25) = "逆相序监测使能"

            '----------------------时间-------------i+26
            i = i + 26
            ' The times block is 26 to 38, 13 entries, matching the 13 that Print's SetValue reads
            ' from 26.
            Me.Getname1(i + 0) = "开机延时(s)"
            Me.Getname1(i + 1) = "停机延时(s)"
            Me.Getname1(i + 2) = "预热时间(s)"
            Me.Getname1(i + 3) = "起动时间(s)"
            Me.Getname1(i + 4) = "起动间隔时间(s)"
            Me.Getname1(i + 5) = "安全运行时间(s)"
            Me.Getname1(i + 6) = "开机怠速时间(s)"
            Me.Getname1(i + 7) = "高速暖机时间(s)"
            Me.Getname1(i + 8) = "高速散热时间(s)"
            Me.Getname1(i + 9) = "停机怠速时间(s)"
            Me.Getname1(i + 10) = "得电停机时间(s)"
            Me.Getname1(i + 11) = "机组停稳时间(s)"
            Me.Getname1(i + 12) = "机组停稳后时间(s)"

            '----------------------发动机---------------i+13
            i = i + 13
            ' The engine block is 39 to 79. Offset 34 here, index 73, is the start-success
            ' condition Print names in B51. Offset 35, index 74, is the percentage it combines
            ' with index 84.
            Me.Getname1(i + 0) = "发动机类型"
            Me.Getname1(i + 1) = "发动机齿数"
            ' Index 41 is the rated speed that Print multiplies by index 75 for the r/min text on
            ' row 52.
            Me.Getname1(i + 2) = "发动机额定转速(r/min)"
            Me.Getname1(i + 3) = "带载转速(%)"
            Me.Getname1(i + 4) = "速度信号丢失延时(s)"
            Me.Getname1(i + 5) = "速度信号丢失动作"
            Me.Getname1(i + 6) = "超速停机使能"
            Me.Getname1(i + 7) = "超速停机阈值(%)"
            Me.Getname1(i + 8) = "超速停机延时值(s)"
            Me.Getname1(i + 9) = "欠速停机使能"
            Me.Getname1(i + 10) = "欠速停机阈值(%)"
            Me.Getname1(i + 11) = "欠速停机延时值(s)"
            Me.Getname1(i + 12) = "超速警告使能"
            Me.Getname1(i + 13) = "超速警告阈值(%)"
            Me.Getname1(i + 14) = "超速警告返回值(%)"
            Me.Getname1(i + 15) = "超速警告延时值(s)"
            Me.Getname1(i + 16) = "欠速警告使能"
            Me.Getname1(i + 17) = "欠速警告阈值(%)"
            Me.Getname1(i + 18) = "欠速警告返回值(%)"
            Me.Getname1(i + 19) = "欠速警告延时值(s)"
            Me.Getname1(i + 20) = "电池额定电压(V)"
            Me.Getname1(i + 21) = "电池电压过高警告使能"
            Me.Getname1(i + 22) = "电池电压过高警告阈值(%)"
            Me.Getname1(i + 23) = "电池电压过高警告返回值(%)"
            Me.Getname1(i + 24) = "电池电压过高警告延时值(s)"
            Me.Getname1(i + 25) = "电池电压过低警告使能"
            Me.Getname1(i + 26) = "电池电压过低警告阈值(%)"
            Me.Getname1(i + 27) = "电池电压过低警告返回值(%)"
            Me.Getname1(i + 28) = "电池电压过低警告延时值(s)"
            Me.Getname1(i + 29) = "充电失败警告使能"
            Me.Getname1(i + 30) = "充电失败警告阈值(%)"
            Me.Getname1(i + 31) = "充电失败警告返回值(%)"
            Me.Getname1(i + 32) = "充电失败警告延时值(s)"
            ' Offsets 33 to 37 are indices 72 to 76, which fall on rows 50 to 52 of the engine
            ' block.
            Me.Getname1(i + 33) = "起动次数"
            Me.Getname1(i + 34) = "起动成功条件内容"
            Me.Getname1(i + 35) = "起动成功频率(%)"
            Me.Getname1(i + 36) = "起动成功转速(%)"
            Me.Getname1(i + 37) = "起动成功油压(kPa)"
            Me.Getname1(i + 38) = ""   ' Index 77 has no name (reserved); Active needs a label to test, so it prints as a bare value.
            '-----------------------ECU参数
            Me.Getname1(i + 39) = "发动机怠速转速(r/min)"
            ' Index 79 is offset 40, the lone last item of the 41-entry engine block, printed in A
            ' and B of row 54.
            Me.Getname1(i + 40) = "ECU显示参数"

            '----------------------发电机----------------i+41
            i = i + 41
            ' The generator block is 80 to 118, 39 entries, the count Print passes from 80.
            Me.Getname1(i + 0) = "交流供电模式"
            Me.Getname1(i + 1) = "发电机极数"
            Me.Getname1(i + 2) = "发电额定电压(V)"
            Me.Getname1(i + 3) = "带载电压(%)"
            ' Index 84 is the rated frequency that B60 shows raw and that Print uses for the
            ' start-success frequency on row 51.
            Me.Getname1(i + 4) = "发电额定频率(Hz)"
            Me.Getname1(i + 5) = "带载频率(%)"
            Me.Getname1(i + 6) = "电压互感器使能"
            Me.Getname1(i + 7) = "电压互感器初级电压(V)"
            Me.Getname1(i + 8) = "电压互感器次级电压(V)"
            Me.Getname1(i + 9) = "发电过压停机使能"
            Me.Getname1(i + 10) = "发电过压停机阈值(%)"
            Me.Getname1(i + 11) = "发电过压停机延时值(s)"
            Me.Getname1(i + 12) = "发电欠压停机使能"
            Me.Getname1(i + 13) = "发电欠压停机阈值(%)"
            Me.Getname1(i + 14) = "发电欠压停机延时值(s)"
            Me.Getname1(i + 15) = "超频停机使能"
            Me.Getname1(i + 16) = "超频停机阈值(%)"
            Me.Getname1(i + 17) = "超频停机延时值(s)"
            Me.Getname1(i + 18) = "欠频停机使能"
            Me.Getname1(i + 19) = "欠频停机阈值(%)"
            Me.Getname1(i + 20) = "欠频停机延时值(s)"
            Me.Getname1(i + 21) = "发电过压警告使能"
            Me.Getname1(i + 22) = "发电过压警告阈值(%)"
            Me.Getname1(i + 23) = "发电过压警告返回值(%)"
            Me.Getname1(i + 24) = "发电过压警告延时值(s)"
            Me.Getname1(i + 25) = "发电欠压警告使能"
            Me.Getname1(i + 26) = "发电欠压警告阈值(%)"
            Me.Getname1(i + 27) = "发电欠压警告返回值(%)"
            Me.Getname1(i + 28) = "发电欠压警告延时值(s)"
            Me.Getname1(i + 29) = "超频警告使能"
            Me.Getname1(i + 30) = "超频警告阈值或百分比"
            Me.Getname1(i + 31) = "超频警告返回值或百分比"
            Me.Getname1(i + 32) = "超频警告延时值"
            Me.Getname1(i + 33) = "欠频警告使能"
            Me.Getname1(i + 34) = "欠频警告阈值(%)"
            Me.Getname1(i + 35) = "欠频警告返回值(%)"
            Me.Getname1(i + 36) = "欠频警告延时值(s)"
            Me.Getname1(i + 37) = "缺相监测使能"
            Me.Getname1(i + 38) = "逆相序监测使能"

            '-------------------负载-------------i+39
            i = i + 39
            ' The load block is 119 to 137. Its last entry, 137, is the over-power action that
            ' ends up alone on row 92.
            Me.Getname1(i + 0) = "电流互感器变比(/5)"
            Me.Getname1(i + 1) = "额定满载电流(A)"
            Me.Getname1(i + 2) = "额定功率(kW)"
            ' Index 122, the over-current enable, is printed through Enb_C in E84 in Chinese.
            Me.Getname1(i + 3) = "过流保护使能"
            Me.Getname1(i + 4) = "过载电流(%)"
            Me.Getname1(i + 5) = "过流保护动作"
            ' Index 125, the delay type that Print names through the DelayType lists in B86.
            Me.Getname1(i + 6) = "过流延时类型选择"
            Me.Getname1(i + 7) = "固定延时值(s)"
            Me.Getname1(i + 8) = "延时倍率"
            Me.Getname1(i + 9) = "逆功率使能"
            Me.Getname1(i + 10) = "逆功率阈值(%)"
            Me.Getname1(i + 11) = "逆功率返回值(%)"
            Me.Getname1(i + 12) = "逆功率延时值(s)"
            Me.Getname1(i + 13) = "逆功率动作"
            Me.Getname1(i + 14) = "过功率使能"
            Me.Getname1(i + 15) = "过功率阈值(%)"
            Me.Getname1(i + 16) = "过功率返回值(%)"
            Me.Getname1(i + 17) = "过功率延时值(s)"
            Me.Getname1(i + 18) = "过功率动作"

            ''ATS
            i = i + 19
            ' The ATS block is 138–143. The module block starts 7 later, at 145, so 144 is never
            ' assigned.
            Me.Getname1(i + 0) = "开关转换间隔(s)"
            Me.Getname1(i + 1) = "合闸时间(s)"
            Me.Getname1(i + 2) = "分闸时间(s)"
            Me.Getname1(i + 3) = "转换检测延时(s)"
            Me.Getname1(i + 4) = "转换失败警告使能"
            Me.Getname1(i + 5) = "分闸检测使能"

            '----------模块
            i = i + 7
            ' The module block starts at 145. Its entry 154 is the stop-bit label that Print
            ' writes on row 107.
            Me.Getname1(i + 0) = "模块上电模式"
            ' Index 146, an odd offset, stays as a number in E105 in both languages.
            Me.Getname1(i + 1) = "模块地址"
            Me.Getname1(i + 2) = "语言选择"
            Me.Getname1(i + 3) = "口令设置"
            Me.Getname1(i + 4) = "通信口1设置"
            Me.Getname1(i + 5) = "通信口2设置"
            Me.Getname1(i + 6) = "通信口3设置"
            Me.Getname1(i + 7) = "Can通信1设置"
            Me.Getname1(i + 8) = "Can通信2设置"
            Me.Getname1(i + 9) = "通信停止位设置"

            '-----------------GSM
            i = i + 10
            ' The GSM block starts at 155. Each phone takes one enable flag plus ten digits, which
            ' matches Print's 156 + (n − 1) × 11.
            Me.Getname1(i + 0) = "GSM使能"
            ' Phone 1's enable flag is 156. Its ten digit labels run to 166, and phone 2's flag
            ' follows at 167.
            Me.Getname1(i + 1) = "电话号码1使能"
            Me.Getname1(i + 2) = "电话号码11"
            Me.Getname1(i + 3) = "电话号码12"
            Me.Getname1(i + 4) = "电话号码13"
            Me.Getname1(i + 5) = "电话号码14"
            Me.Getname1(i + 6) = "电话号码15"
            Me.Getname1(i + 7) = "电话号码16"
            Me.Getname1(i + 8) = "电话号码17"
            Me.Getname1(i + 9) = "电话号码18"
            Me.Getname1(i + 10) = "电话号码19"
            Me.Getname1(i + 11) = "电话号码110"
            Me.Getname1(i + 12) = "电话号码2使能"
            Me.Getname1(i + 13) = "电话号码21"
            Me.Getname1(i + 14) = "电话号码22"
            Me.Getname1(i + 15) = "电话号码23"
            Me.Getname1(i + 16) = "电话号码24"
            Me.Getname1(i + 17) = "电话号码25"
            Me.Getname1(i + 18) = "电话号码26"
            Me.Getname1(i + 19) = "电话号码27"
            Me.Getname1(i + 20) = "电话号码28"
            Me.Getname1(i + 21) = "电话号码29"
            Me.Getname1(i + 22) = "电话号码210"
            Me.Getname1(i + 23) = "电话号码3使能"
            Me.Getname1(i + 24) = "电话号码31"
            Me.Getname1(i + 25) = "电话号码32"
            Me.Getname1(i + 26) = "电话号码33"
            Me.Getname1(i + 27) = "电话号码34"
            Me.Getname1(i + 28) = "电话号码35"
            Me.Getname1(i + 29) = "电话号码36"
            Me.Getname1(i + 30) = "电话号码37"
            Me.Getname1(i + 31) = "电话号码38"
            Me.Getname1(i + 32) = "电话号码39"
            Me.Getname1(i + 33) = "电话号码310"
            Me.Getname1(i + 34) = "电话号码4使能"
            Me.Getname1(i + 35) = "电话号码41"
            Me.Getname1(i + 36) = "电话号码42"
            Me.Getname1(i + 37) = "电话号码43"
            Me.Getname1(i + 38) = "电话号码44"
            Me.Getname1(i + 39) = "电话号码45"
            Me.Getname1(i + 40) = "电话号码46"
            Me.Getname1(i + 41) = "电话号码47"
            Me.Getname1(i + 42) = "电话号码48"
            Me.Getname1(i + 43) = "电话号码49"
            Me.Getname1(i + 44) = "电话号码410"
            Me.Getname1(i + 45) = "电话号码5使能"
            Me.Getname1(i + 46) = "电话号码51"
            Me.Getname1(i + 47) = "电话号码52"
            Me.Getname1(i + 48) = "电话号码53"
            Me.Getname1(i + 49) = "电话号码54"
            Me.Getname1(i + 50) = "电话号码55"
            Me.Getname1(i + 51) = "电话号码56"
            Me.Getname1(i + 52) = "电话号码57"
            Me.Getname1(i + 53) = "电话号码58"
            Me.Getname1(i + 54) = "电话号码59"
            Me.Getname1(i + 55) = "电话号码510"
            ' Descriptions 211 to 230 and message settings 231 to 261 are labelled here. Print
            ' fills the GSM rows from the GSM form and Switch_EC, so these labels do not reach the
            ' sheet.
            Me.Getname1(i + 56) = "描述1"
            Me.Getname1(i + 57) = "描述2"
            Me.Getname1(i + 58) = "描述3"
            Me.Getname1(i + 59) = "描述4"
            Me.Getname1(i + 60) = "描述5"
            Me.Getname1(i + 61) = "描述6"
            Me.Getname1(i + 62) = "描述7"
            Me.Getname1(i + 63) = "描述8"
            Me.Getname1(i + 64) = "描述9"
            Me.Getname1(i + 65) = "描述10"
            Me.Getname1(i + 66) = "描述11"
            Me.Getname1(i + 67) = "描述12"
            Me.Getname1(i + 68) = "描述13"
            Me.Getname1(i + 69) = "描述14"
            Me.Getname1(i + 70) = "描述15"
            Me.Getname1(i + 71) = "描述16"
            Me.Getname1(i + 72) = "描述17"
            Me.Getname1(i + 73) = "描述18"
            Me.Getname1(i + 74) = "描述19"
            Me.Getname1(i + 75) = "描述20"
            Me.Getname1(i + 76) = "短信通知内容设置1"
            Me.Getname1(i + 77) = "短信通知内容设置2"
            Me.Getname1(i + 78) = "短信通知内容设置3"
            Me.Getname1(i + 79) = "短信通知内容设置4"
            Me.Getname1(i + 80) = "短信通知内容设置5"
            Me.Getname1(i + 81) = "短信通知内容设置6"
            Me.Getname1(i + 82) = "短信通知内容设置7"
            Me.Getname1(i + 83) = "短信通知内容设置8"
            Me.Getname1(i + 84) = "短信通知内容设置9"
            Me.Getname1(i + 85) = "短信通知内容设置10"
            Me.Getname1(i + 86) = "短信通知内容设置11"
            Me.Getname1(i + 87) = "短信通知内容设置12"
            Me.Getname1(i + 88) = "短信通知内容设置13"
            Me.Getname1(i + 89) = "短信通知内容设置14"
            Me.Getname1(i + 90) = "短信通知内容设置15"
            Me.Getname1(i + 91) = "短信通知内容设置16"
            Me.Getname1(i + 92) = "短信通知内容设置17"
            Me.Getname1(i + 93) = "短信通知内容设置18"
            Me.Getname1(i + 94) = "短信通知内容设置19"
            Me.Getname1(i + 95) = "短信通知内容设置20"
            Me.Getname1(i + 96) = "短信回传内容设置1"
            Me.Getname1(i + 97) = "短信回传内容设置2"
            Me.Getname1(i + 98) = "短信回传内容设置3"
            Me.Getname1(i + 99) = "短信回传内容设置4"
            Me.Getname1(i + 100) = "短信回传内容设置5"
            Me.Getname1(i + 101) = "短信回传内容设置6"
            Me.Getname1(i + 102) = "短信回传内容设置7"
            Me.Getname1(i + 103) = "短信回传内容设置8"
            Me.Getname1(i + 104) = "短信回传内容设置9"
            Me.Getname1(i + 105) = "短信回传内容设置10"
            Me.Getname1(i + 106) = "短信通信失败动作类型"

            '----------定时-----------------------------------------------------
            i = i + 107
            ' Timing starts at 262. Entries i + 82 and i + 83 are 344 and 345, the values Print
            ' writes on row 132.
            Me.Getname1(i + 0) = "定时开机使能设置"
            Me.Getname1(i + 1) = "定时开机带载设置"
            ' Index 264, the cycle choice that Print names in B124.
            Me.Getname1(i + 2) = "定时开机循环选择"
            Me.Getname1(i + 3) = "定时开机每月日设置"
            Me.Getname1(i + 4) = "定时开机每周设置"
            Me.Getname1(i + 5) = "定时开机时间小时(小时)"
            Me.Getname1(i + 6) = "定时开机时间分钟(分钟)"
            Me.Getname1(i + 7) = "定时开机运行时间(分钟)"
            ' Index 270, offset 8 of the timing block, is printed in B127. Its label contains 使能,
            ' so in Chinese Active shows it as enable text.
            Me.Getname1(i + 8) = "维护使能设置"
            Me.Getname1(i + 9) = "维护时间设置(小时)"
            ' Index 272, the action Print names in B128. The monthly and weekly entries after it
            ' stay numbers.
            Me.Getname1(i + 10) = "维护时间到动作类型"
            Me.Getname1(i + 11) = "不开机使能设置"
            Me.Getname1(i + 12) = "不开机循环选择"
            Me.Getname1(i + 13) = "不开机每月日设置"
            Me.Getname1(i + 14) = "不开机每周设置"
            Me.Getname1(i + 15) = "不开机时间小时(小时)"
            Me.Getname1(i + 16) = "不开机时间分钟(分钟)"
            Me.Getname1(i + 17) = "不开机持续时间分钟(分钟)"
            ' The custom week points run from 280 (offset 18) to 343 (offset 81). They lie past
            ' the 18 entries Print's SetValue covers, so none of them is printed.
            Me.Getname1(i + 18) = "自定义周时间点1日"
            Me.Getname1(i + 19) = "自定义周时间点1时"
            Me.Getname1(i + 20) = "自定义周时间点1分"
            Me.Getname1(i + 21) = "自定义周时间点1时长"
            Me.Getname1(i + 22) = "自定义周时间点2日"
            Me.Getname1(i + 23) = "自定义周时间点2时"
            Me.Getname1(i + 24) = "自定义周时间点2分"
            Me.Getname1(i + 25) = "自定义周时间点2时长"
            Me.Getname1(i + 26) = "自定义周时间点3日"
            Me.Getname1(i + 27) = "自定义周时间点3时"
            Me.Getname1(i + 28) = "自定义周时间点3分"
            Me.Getname1(i + 29) = "自定义周时间点3时长"
            Me.Getname1(i + 30) = "自定义周时间点4日"
            Me.Getname1(i + 31) = "自定义周时间点4时"
            Me.Getname1(i + 32) = "自定义周时间点4分"
            Me.Getname1(i + 33) = "自定义周时间点4时长"
            Me.Getname1(i + 34) = "自定义周时间点5日"
            Me.Getname1(i + 35) = "自定义周时间点5时"
            Me.Getname1(i + 36) = "自定义周时间点5分"
            Me.Getname1(i + 37) = "自定义周时间点5时长"
            Me.Getname1(i + 38) = "自定义周时间点6日"
            Me.Getname1(i + 39) = "自定义周时间点6时"
            Me.Getname1(i + 40) = "自定义周时间点6分"
            Me.Getname1(i + 41) = "自定义周时间点6时长"
            Me.Getname1(i + 42) = "自定义周时间点7日"
            Me.Getname1(i + 43) = "自定义周时间点7时"
            Me.Getname1(i + 44) = "自定义周时间点7分"
            Me.Getname1(i + 45) = "自定义周时间点7时长"
            Me.Getname1(i + 46) = "自定义周时间点8日"
            Me.Getname1(i + 47) = "自定义周时间点8时"
            Me.Getname1(i + 48) = "自定义周时间点8分"
            Me.Getname1(i + 49) = "自定义周时间点8时长"
            Me.Getname1(i + 50) = "自定义周时间点9日"
            Me.Getname1(i + 51) = "自定义周时间点9时"
            Me.Getname1(i + 52) = "自定义周时间点9分"
            Me.Getname1(i + 53) = "自定义周时间点9时长"
            Me.Getname1(i + 54) = "自定义周时间点10日"
            Me.Getname1(i + 55) = "自定义周时间点10时"
            Me.Getname1(i + 56) = "自定义周时间点10分"
            Me.Getname1(i + 57) = "自定义周时间点10时长"
            Me.Getname1(i + 58) = "自定义周时间点11日"
            Me.Getname1(i + 59) = "自定义周时间点11时"
            Me.Getname1(i + 60) = "自定义周时间点11分"
            Me.Getname1(i + 61) = "自定义周时间点11时长"
            Me.Getname1(i + 62) = "自定义周时间点12日"
            Me.Getname1(i + 63) = "自定义周时间点12时"
            Me.Getname1(i + 64) = "自定义周时间点12分"
            Me.Getname1(i + 65) = "自定义周时间点12时长"
            Me.Getname1(i + 66) = "自定义周时间点13日"
            Me.Getname1(i + 67) = "自定义周时间点13时"
            Me.Getname1(i + 68) = "自定义周时间点13分"
            Me.Getname1(i + 69) = "自定义周时间点13时长"
            Me.Getname1(i + 70) = "自定义周时间点14日"
            Me.Getname1(i + 71) = "自定义周时间点14时"
            Me.Getname1(i + 72) = "自定义周时间点14分"
            Me.Getname1(i + 73) = "自定义周时间点14时长"
            Me.Getname1(i + 74) = "自定义周时间点15日"
            Me.Getname1(i + 75) = "自定义周时间点15时"
            Me.Getname1(i + 76) = "自定义周时间点15分"
            Me.Getname1(i + 77) = "自定义周时间点15时长"
            Me.Getname1(i + 78) = "自定义周时间点16日"
            Me.Getname1(i + 79) = "自定义周时间点16时"
            Me.Getname1(i + 80) = "自定义周时间点16分"
            Me.Getname1(i + 81) = "自定义周时间点16时长"
            Me.Getname1(i + 82) = "维护警告1时间设置"
            Me.Getname1(i + 83) = "维护警告2时间设置"
            Me.Getname1(i + 84) = "维护警告显示字符串1"
            Me.Getname1(i + 85) = "维护警告显示字符串2"
            Me.Getname1(i + 86) = "维护警告显示字符串3"
            Me.Getname1(i + 87) = "维护警告显示字符串4"
            Me.Getname1(i + 88) = "维护警告显示字符串5"
            Me.Getname1(i + 89) = "维护警告显示字符串6"
            Me.Getname1(i + 90) = "维护警告显示字符串7"
            Me.Getname1(i + 91) = "维护警告显示字符串8"
            Me.Getname1(i + 92) = "维护警告显示字符串9"
            Me.Getname1(i + 93) = "维护警告显示字符串10"

            '----------------------------------传感器-----温度i+94
            i = i + 94

            ' Sensor blocks start at 356 (temperature), 407 (oil), 450 (fuel), 497 (sensor 1) and
            ' 540 (sensor 2), matching Print's PYConfig arguments.
            Me.Getname1(i + 0) = "类型"
            ' Offset 1, index 357, is the curve type that Print names through the Temperature
            ' lists in E141.
            Me.Getname1(i + 1) = "曲线类型"
            Me.Getname1(i + 2) = "开路动作"
            Me.Getname1(i + 3) = "上限停机值使能"
            Me.Getname1(i + 4) = "上限停机值阈值(%)"
            Me.Getname1(i + 5) = "上限停机值延时值(s)"
            Me.Getname1(i + 6) = "下限停机值使能"
            Me.Getname1(i + 7) = "下限停机值阈值(%)"
            Me.Getname1(i + 8) = "下限停机值延时值(s)"
            Me.Getname1(i + 9) = "上限警告值使能"
            Me.Getname1(i + 10) = "上限警告值阈值(%)"
            Me.Getname1(i + 11) = "上限警告值返回值(%)"
            Me.Getname1(i + 12) = "上限警告延时值(s)"
            Me.Getname1(i + 13) = "下限警告值使能"
            Me.Getname1(i + 14) = "下限警告值阈值(%)"
            Me.Getname1(i + 15) = "下限警告值返回值(%)"
            Me.Getname1(i + 16) = "下限警告值延时值(s)"
            ' The sixteen point labels at offsets 17 to 32 are not written by any SetValue call.
            ' The points reach the sheet only as the Curve_Value string on row 148.
            Me.Getname1(i + 17) = "第1个点X电阻"
            Me.Getname1(i + 18) = "第2个点X电阻"
            Me.Getname1(i + 19) = "第3个点X电阻"
            Me.Getname1(i + 20) = "第4个点X电阻"
            Me.Getname1(i + 21) = "第5个点X电阻"
            Me.Getname1(i + 22) = "第6个点X电阻"
            Me.Getname1(i + 23) = "第7个点X电阻"
            Me.Getname1(i + 24) = "第8个点X电阻"
            Me.Getname1(i + 25) = "第1个点Y值"
            Me.Getname1(i + 26) = "第2个点Y值"
            Me.Getname1(i + 27) = "第3个点Y值"
            Me.Getname1(i + 28) = "第4个点Y值"
            Me.Getname1(i + 29) = "第5个点Y值"
            Me.Getname1(i + 30) = "第6个点Y值"
            Me.Getname1(i + 31) = "第7个点Y值"
            Me.Getname1(i + 32) = "第8个点Y值"
            Me.Getname1(i + 33) = "字符串1"
            Me.Getname1(i + 34) = "字符串2"
            Me.Getname1(i + 35) = "字符串3"
            Me.Getname1(i + 36) = "字符串4"
            Me.Getname1(i + 37) = "字符串5"
            Me.Getname1(i + 38) = "字符串6"
            Me.Getname1(i + 39) = "字符串7"
            Me.Getname1(i + 40) = "字符串8"
            Me.Getname1(i + 41) = "字符串9"
            Me.Getname1(i + 42) = "字符串10"
            ' Offsets 43 to 50 are 399 to 406, the heating and cooling warning entries on rows 149
            ' to 152.
            Me.Getname1(i + 43) = "加热控制警告使能"
            Me.Getname1(i + 44) = "加热控制警告阈值(%)"
            Me.Getname1(i + 45) = "加热控制警告返回值(%)"
            Me.Getname1(i + 46) = "加热控制警告延时值(s)"
            Me.Getname1(i + 47) = "冷却控制警告使能"
            Me.Getname1(i + 48) = "冷却控制警告阈值(%)"
            Me.Getname1(i + 49) = "冷却控制警告返回值(%)"
            Me.Getname1(i + 50) = "冷却控制警告延时值(s)"
            '----------------------------------传感器-----机油i+51
            Me.Getname1(i + 51) = "类型"
            Me.Getname1(i + 52) = "曲线类型"
            Me.Getname1(i + 53) = "开路动作"
            Me.Getname1(i + 54) = "上限停机值使能"
            Me.Getname1(i + 55) = "上限停机值阈值(%)"
            Me.Getname1(i + 56) = "上限停机值延时值(s)"
            Me.Getname1(i + 57) = "下限停机值使能"
            Me.Getname1(i + 58) = "下限停机值阈值(%)"
            Me.Getname1(i + 59) = "下限停机值延时值(s)"
            Me.Getname1(i + 60) = "上限警告值使能"
            Me.Getname1(i + 61) = "上限警告值阈值(%)"
            Me.Getname1(i + 62) = "上限警告值返回值(%)"
            Me.Getname1(i + 63) = "上限警告值延时值(s)"
            Me.Getname1(i + 64) = "下限警告值使能"
            Me.Getname1(i + 65) = "下限警告值阈值(%)"
            Me.Getname1(i + 66) = "下限警告值返回值(%)"
            Me.Getname1(i + 67) = "下限警告值延时值(s)"
            Me.Getname1(i + 68) = "第1个点X电阻"
            Me.Getname1(i + 69) = "第2个点X电阻"
            Me.Getname1(i + 70) = "第3个点X电阻"
            Me.Getname1(i + 71) = "第4个点X电阻"
            Me.Getname1(i + 72) = "第5个点X电阻"
            Me.Getname1(i + 73) = "第6个点X电阻"
            Me.Getname1(i + 74) = "第7个点X电阻"
            Me.Getname1(i + 75) = "第8个点X电阻"
            Me.Getname1(i + 76) = "第1个点Y值"
            Me.Getname1(i + 77) = "第2个点Y值"
            Me.Getname1(i + 78) = "第3个点Y值"
            Me.Getname1(i + 79) = "第4个点Y值"
            Me.Getname1(i + 80) = "第5个点Y值"
            Me.Getname1(i + 81) = "第6个点Y值"
            Me.Getname1(i + 82) = "第7个点Y值"
            Me.Getname1(i + 83) = "第8个点Y值"
            Me.Getname1(i + 84) = "字符串1"
            Me.Getname1(i + 85) = "字符串2"
            Me.Getname1(i + 86) = "字符串3"
            Me.Getname1(i + 87) = "字符串4"
            Me.Getname1(i + 88) = "字符串5"
            Me.Getname1(i + 89) = "字符串6"
            Me.Getname1(i + 90) = "字符串7"
            Me.Getname1(i + 91) = "字符串8"
            Me.Getname1(i + 92) = "字符串9"
            Me.Getname1(i + 93) = "字符串10"

            '-------------------------传感器-燃油i+94
            Me.Getname1(i + 94) = "类型"
            Me.Getname1(i + 95) = "曲线类型"
            Me.Getname1(i + 96) = "开路动作"
            Me.Getname1(i + 97) = "上限停机值使能"
            Me.Getname1(i + 98) = "上限停机值阈值(%)"
            Me.Getname1(i + 99) = "上限停机值延时值(s)"
            Me.Getname1(i + 100) = "下限停机值使能"
            Me.Getname1(i + 101) = "下限停机值阈值(%)"
            Me.Getname1(i + 102) = "下限停机值延时值(s)"
            Me.Getname1(i + 103) = "上限警告值使能"
            Me.Getname1(i + 104) = "上限警告值阈值(%)"
            Me.Getname1(i + 105) = "上限警告值返回值(%)"
            Me.Getname1(i + 106) = "上限警告值延时值(s)"
            Me.Getname1(i + 107) = "下限警告值使能"
            Me.Getname1(i + 108) = "下限警告值阈值(%)"
            Me.Getname1(i + 109) = "下限警告值返回值(%)"
            Me.Getname1(i + 110) = "下限警告值延时值(s)"
            Me.Getname1(i + 111) = "第1个点X电阻"
            Me.Getname1(i + 112) = "第2个点X电阻"
            Me.Getname1(i + 113) = "第3个点X电阻"
            Me.Getname1(i + 114) = "第4个点X电阻"
            Me.Getname1(i + 115) = "第5个点X电阻"
            Me.Getname1(i + 116) = "第6个点X电阻"
            Me.Getname1(i + 117) = "第7个点X电阻"
            Me.Getname1(i + 118) = "第8个点X电阻"
            Me.Getname1(i + 119) = "第1个点Y值"
            Me.Getname1(i + 120) = "第2个点Y值"
            Me.Getname1(i + 121) = "第3个点Y值"
            Me.Getname1(i + 122) = "第4个点Y值"
            Me.Getname1(i + 123) = "第5个点Y值"
            Me.Getname1(i + 124) = "第6个点Y值"
            Me.Getname1(i + 125) = "第7个点Y值"
            Me.Getname1(i + 126) = "第8个点Y值"
            Me.Getname1(i + 127) = "字符串1"
            Me.Getname1(i + 128) = "字符串2"
            Me.Getname1(i + 129) = "字符串3"
            Me.Getname1(i + 130) = "字符串4"
            Me.Getname1(i + 131) = "字符串5"
            Me.Getname1(i + 132) = "字符串6"
            Me.Getname1(i + 133) = "字符串7"
            Me.Getname1(i + 134) = "字符串8"
            Me.Getname1(i + 135) = "字符串9"
            Me.Getname1(i + 136) = "字符串10"

            ' Offsets 137 to 140 are 493 to 496, the fuel-pump warning entries printed on rows 178
            ' and 179.
            Me.Getname1(i + 137) = "燃油泵控制警告使能"
            Me.Getname1(i + 138) = "燃油泵控制警告阈值(%)"
            Me.Getname1(i + 139) = "燃油泵控制警告返回值(%)"
            Me.Getname1(i + 140) = "燃油泵控制警告延时值(s)"
            '----------------------------------传感器-----传感器1 i+141
            Me.Getname1(i + 141) = "类型"
            Me.Getname1(i + 142) = "曲线类型"
            Me.Getname1(i + 143) = "开路动作"
            Me.Getname1(i + 144) = "上限停机值使能"
            Me.Getname1(i + 145) = "上限停机值阈值(%)"
            Me.Getname1(i + 146) = "上限停机值延时值(s)"
            Me.Getname1(i + 147) = "下限停机值使能"
            Me.Getname1(i + 148) = "下限停机值阈值(%)"
            Me.Getname1(i + 149) = "下限停机值延时值(s)"
            Me.Getname1(i + 150) = "上限警告值使能"
            Me.Getname1(i + 151) = "上限警告值阈值(%)"
            Me.Getname1(i + 152) = "上限警告值返回值(%)"
            Me.Getname1(i + 153) = "上限警告值延时值(s)"
            Me.Getname1(i + 154) = "下限警告值使能"
            Me.Getname1(i + 155) = "下限警告值阈值(%)"
            Me.Getname1(i + 156) = "下限警告值返回值(%)"
            Me.Getname1(i + 157) = "下限警告值延时值(s)"
            Me.Getname1(i + 158) = "第1个点X电阻"
            Me.Getname1(i + 159) = "第2个点X电阻"
            Me.Getname1(i + 160) = "第3个点X电阻"
            Me.Getname1(i + 161) = "第4个点X电阻"
            Me.Getname1(i + 162) = "第5个点X电阻"
            Me.Getname1(i + 163) = "第6个点X电阻"
            Me.Getname1(i + 164) = "第7个点X电阻"
            Me.Getname1(i + 165) = "第8个点X电阻"
            Me.Getname1(i + 166) = "第1个点Y值"
            Me.Getname1(i + 167) = "第2个点Y值"
            Me.Getname1(i + 168) = "第3个点Y值"
            Me.Getname1(i + 169) = "第4个点Y值"
            Me.Getname1(i + 170) = "第5个点Y值"
            Me.Getname1(i + 171) = "第6个点Y值"
            Me.Getname1(i + 172) = "第7个点Y值"
            Me.Getname1(i + 173) = "第8个点Y值"
            Me.Getname1(i + 174) = "字符串1"
            Me.Getname1(i + 175) = "字符串2"
            Me.Getname1(i + 176) = "字符串3"
            Me.Getname1(i + 177) = "字符串4"
            Me.Getname1(i + 178) = "字符串5"
            Me.Getname1(i + 179) = "字符串6"
            Me.Getname1(i + 180) = "字符串7"
            Me.Getname1(i + 181) = "字符串8"
            Me.Getname1(i + 182) = "字符串9"
            Me.Getname1(i + 183) = "字符串10"

            '-----------------------------------------传感器-传感器2
            Me.Getname1(i + 184) = "类型"
            Me.Getname1(i + 185) = "曲线类型"
            Me.Getname1(i + 186) = "开路动作"
            Me.Getname1(i + 187) = "上限停机值使能"
            Me.Getname1(i + 188) = "上限停机值阈值(%)"
            Me.Getname1(i + 189) = "上限停机值延时值(s)"
            Me.Getname1(i + 190) = "下限停机值使能"
            Me.Getname1(i + 191) = "下限停机值阈值(%)"
            Me.Getname1(i + 192) = "下限停机值延时值(s)"
            Me.Getname1(i + 193) = "上限警告值使能"
            Me.Getname1(i + 194) = "上限警告值阈值(%)"
            Me.Getname1(i + 195) = "上限警告值返回值(%)"
            Me.Getname1(i + 196) = "上限警告值延时值(s)"
            Me.Getname1(i + 197) = "下限警告值使能"
            Me.Getname1(i + 198) = "下限警告值阈值(%)"
            Me.Getname1(i + 199) = "下限警告值返回值(%)"
            Me.Getname1(i + 200) = "下限警告值延时值(s)"
            Me.Getname1(i + 201) = "第1个点X电阻"
            Me.Getname1(i + 202) = "第2个点X电阻"
            Me.Getname1(i + 203) = "第3个点X电阻"
            Me.Getname1(i + 204) = "第4个点X电阻"
            Me.Getname1(i + 205) = "第5个点X电阻"
            Me.Getname1(i + 206) = "第6个点X电阻"
            Me.Getname1(i + 207) = "第7个点X电阻"
            Me.Getname1(i + 208) = "第8个点X电阻"
            Me.Getname1(i + 209) = "第1个点Y值"
            Me.Getname1(i + 210) = "第2个点Y值"
            Me.Getname1(i + 211) = "第3个点Y值"
            Me.Getname1(i + 212) = "第4个点Y值"
            Me.Getname1(i + 213) = "第5个点Y值"
            Me.Getname1(i + 214) = "第6个点Y值"
            Me.Getname1(i + 215) = "第7个点Y值"
            Me.Getname1(i + 216) = "第8个点Y值"
            Me.Getname1(i + 217) = "字符串1"
            Me.Getname1(i + 218) = "字符串2"
            Me.Getname1(i + 219) = "字符串3"
            Me.Getname1(i + 220) = "字符串4"
            Me.Getname1(i + 221) = "字符串5"
            Me.Getname1(i + 222) = "字符串6"
            Me.Getname1(i + 223) = "字符串7"
            Me.Getname1(i + 224) = "字符串8"
            Me.Getname1(i + 225) = "字符串9"
            Me.Getname1(i + 226) = "字符串10"

            '----------------------------------------开关输入端口-------
            i = i + 229
            ' Inputs start at 585, 15 entries each for 12 inputs. Each entry's offset comes from
            ' HGM7200_Config_Input, looked up by member name. Enum.Parse throws ArgumentException
            ' for a name that is not a member, so every built key must match the enum exactly.
            For k = 1 To 12
                ' Each of the 12 inputs gets 15 labels, five settings and ten display strings.
                ' Each is placed at 585 plus its enum value rather than by a running offset, so
                ' the enum alone decides where an input's entries fall.
                shortname = "开关量输入口" & CStr(k) & "设置"
                Me.Getname1(i + CInt([Enum].Parse(GetType(Mod_ComProtocol.HGM7200_Config_Input), shortname))) = "开关量输入口" & CStr(k) & "设置"
                shortname = "开关量输入口" & CStr(k) & "有效类型"
                Me.Getname1(i + CInt([Enum].Parse(GetType(Mod_ComProtocol.HGM7200_Config_Input), shortname))) = "开关量输入口" & CStr(k) & "有效类型"
                shortname = "开关量输入口" & CStr(k) & "有效范围"
                Me.Getname1(i + CInt([Enum].Parse(GetType(Mod_ComProtocol.HGM7200_Config_Input), shortname))) = "开关量输入口" & CStr(k) & "有效范围"
                shortname = "开关量输入口" & CStr(k) & "有效动作"
                Me.Getname1(i + CInt([Enum].Parse(GetType(Mod_ComProtocol.HGM7200_Config_Input), shortname))) = "开关量输入口" & CStr(k) & "有效动作"
                shortname = "开关量输入口" & CStr(k) & "输入延时"
                ' The enum key ends in 输入延时, while the stored label adds "(s)"; only the label
                ' text carries the unit.
                Me.Getname1(i + CInt([Enum].Parse(GetType(Mod_ComProtocol.HGM7200_Config_Input), shortname))) = "开关量输入口" & CStr(k) & "输入延时(s)"
                For temp As Integer = 1 To 10
                    shortname = "开关量输入口" & CStr(k) & "显示字符串" & CStr(temp)
                    Me.Getname1(i + CInt([Enum].Parse(GetType(Mod_ComProtocol.HGM7200_Config_Input), shortname))) = "开关量输入口" & CStr(k) & "显示字符串" & CStr(temp)
                Next
            Next
            '----------------------------------------开关输出端口--------
            i = i + 12 * 15
            ' Outputs start at 765, valid type at even offsets and setting at odd ones, matching
            ' Print's 765 + 2n and 766 + 2n.
            Me.Getname1(i + 0) = "开关量输出口1有效类型"
            Me.Getname1(i + 1) = "开关量输出口1设置"
            Me.Getname1(i + 2) = "开关量输出口2有效类型"
            Me.Getname1(i + 3) = "开关量输出口2设置"
            Me.Getname1(i + 4) = "开关量输出口3有效类型"
            Me.Getname1(i + 5) = "开关量输出口3设置"
            Me.Getname1(i + 6) = "开关量输出口4有效类型"
            Me.Getname1(i + 7) = "开关量输出口4设置"
            Me.Getname1(i + 8) = "开关量输出口5有效类型"
            Me.Getname1(i + 9) = "开关量输出口5设置"
            Me.Getname1(i + 10) = "开关量输出口6有效类型"
            Me.Getname1(i + 11) = "开关量输出口6设置"
            Me.Getname1(i + 12) = "开关量输出口7有效类型"
            Me.Getname1(i + 13) = "开关量输出口7设置"
            Me.Getname1(i + 14) = "开关量输出口8有效类型"
            Me.Getname1(i + 15) = "开关量输出口8设置"
            Me.Getname1(i + 16) = "开关量输出口9有效类型"
            Me.Getname1(i + 17) = "开关量输出口9设置"
            Me.Getname1(i + 18) = "开关量输出口10有效类型"
            Me.Getname1(i + 19) = "开关量输出口10设置"

            '----------------------------------------自定义时间段计数值--------
            i = i + 20
            ' Time slots start at 785, five entries per slot.
            Me.Getname1(i + 0) = "内容1有效时间段"
            Me.Getname1(i + 1) = "内容1延时输出时间(s)"
            Me.Getname1(i + 2) = "内容1输出时间(s)"
            Me.Getname1(i + 3) = "内容1与输出有效类型"
            Me.Getname1(i + 4) = "内容1与输出内容"
            Me.Getname1(i + 5) = "内容2有效时间段"
            Me.Getname1(i + 6) = "内容2延时输出时间(s)"
            Me.Getname1(i + 7) = "内容2输出时间(s)"
            Me.Getname1(i + 8) = "内容2与输出有效类型"
            Me.Getname1(i + 9) = "内容2与输出内容"
            Me.Getname1(i + 10) = "内容3有效时间段"
            Me.Getname1(i + 11) = "内容3延时输出时间(s)"
            Me.Getname1(i + 12) = "内容3输出时间(s)"
            Me.Getname1(i + 13) = "内容3与输出有效类型"
            Me.Getname1(i + 14) = "内容3与输出内容"
            Me.Getname1(i + 15) = "内容4有效时间段"
            Me.Getname1(i + 16) = "内容4延时输出时间(s)"
            Me.Getname1(i + 17) = "内容4输出时间(s)"
            Me.Getname1(i + 18) = "内容4与输出有效类型"
            Me.Getname1(i + 19) = "内容4与输出内容"
            Me.Getname1(i + 20) = "内容5有效时间段"
            Me.Getname1(i + 21) = "内容5延时输出时间(s)"
            Me.Getname1(i + 22) = "内容5输出时间(s)"
            Me.Getname1(i + 23) = "内容5与输出有效类型"
            Me.Getname1(i + 24) = "内容5与输出内容"
            Me.Getname1(i + 25) = "内容6有效时间段"
            Me.Getname1(i + 26) = "内容6延时输出时间(s)"
            Me.Getname1(i + 27) = "内容6输出时间(s)"
            Me.Getname1(i + 28) = "内容6与输出有效类型"
            Me.Getname1(i + 29) = "内容6与输出内容"
            '----------------------------------------自定义组合输出计数值--------
            i = i + 30
            ' Combination outputs start at 815, six entries per slot.
            Me.Getname1(i + 0) = "内容1或输出1有效类型"
            Me.Getname1(i + 1) = "内容1或输出1内容"
            Me.Getname1(i + 2) = "内容1或输出2有效类型"
            Me.Getname1(i + 3) = "内容1或输出2内容"
            Me.Getname1(i + 4) = "内容1与输出有效类型"
            Me.Getname1(i + 5) = "内容1与输出内容"
            Me.Getname1(i + 6) = "内容2或输出1有效类型"
            Me.Getname1(i + 7) = "内容2或输出1内容"
            Me.Getname1(i + 8) = "内容2或输出2有效类型"
            Me.Getname1(i + 9) = "内容2或输出2内容"
            Me.Getname1(i + 10) = "内容2与输出有效类型"
            Me.Getname1(i + 11) = "内容2与输出内容"
            Me.Getname1(i + 12) = "内容3或输出1有效类型"
            Me.Getname1(i + 13) = "内容3或输出1内容"
            Me.Getname1(i + 14) = "内容3或输出2有效类型"
            Me.Getname1(i + 15) = "内容3或输出2内容"
            Me.Getname1(i + 16) = "内容3与输出有效类型"
            Me.Getname1(i + 17) = "内容3与输出内容"
            Me.Getname1(i + 18) = "内容4或输出1有效类型"
            Me.Getname1(i + 19) = "内容4或输出1内容"
            Me.Getname1(i + 20) = "内容4或输出2有效类型"
            Me.Getname1(i + 21) = "内容4或输出2内容"
            Me.Getname1(i + 22) = "内容4与输出有效类型"
            Me.Getname1(i + 23) = "内容4与输出内容"
            Me.Getname1(i + 24) = "内容5或输出1有效类型"
            Me.Getname1(i + 25) = "内容5或输出1内容"
            Me.Getname1(i + 26) = "内容5或输出2有效类型"
            Me.Getname1(i + 27) = "内容5或输出2内容"
            Me.Getname1(i + 28) = "内容5与输出有效类型"
            Me.Getname1(i + 29) = "内容5与输出内容"
            Me.Getname1(i + 30) = "内容6或输出1有效类型"
            Me.Getname1(i + 31) = "内容6或输出1内容"
            Me.Getname1(i + 32) = "内容6或输出2有效类型"
            Me.Getname1(i + 33) = "内容6或输出2内容"
            Me.Getname1(i + 34) = "内容6与输出有效类型"
            Me.Getname1(i + 35) = "内容6与输出内容"

            '----------------------------------------备用配置1--------
            i = i + 36
            ' Alternative configs start at 851, then 861 and 871.
            Me.Getname1(i + 0) = "配置1使能设置"
            Me.Getname1(i + 1) = "市电交流线制"
            Me.Getname1(i + 2) = "发电交流线制"
            Me.Getname1(i + 3) = "市电额定电压(V)"
            Me.Getname1(i + 4) = "发电额定电压(V)"
            Me.Getname1(i + 5) = "市电额定频率(Hz)"
            Me.Getname1(i + 6) = "发电额定频率(Hz)"
            Me.Getname1(i + 7) = "额定转速(r/min)"
            Me.Getname1(i + 8) = "额定电流(A)"
            Me.Getname1(i + 9) = "额定功率(Kw)"

            '----------备用配置2
            i = i + 10
            Me.Getname1(i + 0) = "配置2使能设置"
            Me.Getname1(i + 1) = "市电交流线制"
            Me.Getname1(i + 2) = "发电交流线制"
            Me.Getname1(i + 3) = "市电额定电压(V)"
            Me.Getname1(i + 4) = "发电额定电压(V)"
            Me.Getname1(i + 5) = "市电额定频率(Hz)"
            Me.Getname1(i + 6) = "发电额定频率(Hz)"
            Me.Getname1(i + 7) = "额定转速(r/min)"
            Me.Getname1(i + 8) = "额定电流(A)"
            Me.Getname1(i + 9) = "额定功率(Kw)"
            '-----------备用配置3
            i = i + 10
            Me.Getname1(i + 0) = "配置3使能设置"
            Me.Getname1(i + 1) = "市电交流线制"
            Me.Getname1(i + 2) = "发电交流线制"
            Me.Getname1(i + 3) = "市电额定电压(V)"
            Me.Getname1(i + 4) = "发电额定电压(V)"
            Me.Getname1(i + 5) = "市电额定频率(Hz)"
            Me.Getname1(i + 6) = "发电额定频率(Hz)"
            Me.Getname1(i + 7) = "额定转速(r/min)"
            Me.Getname1(i + 8) = "额定电流(A)"
            Me.Getname1(i + 9) = "额定功率(Kw)"
            '-----------电池额定电压1-2
            i = i + 10
            ' The battery block starts at 881. Its last entry, i + 71, is 952, the top of the
            ' ReDim above.
            Me.Getname1(i + 0) = "1#电池组额定电压(V)"
            Me.Getname1(i + 1) = "2#电池组额定电压(V)"
            Me.Getname1(i + 2) = "1#电池组节数"
            Me.Getname1(i + 3) = "2#电池组节数"
            Me.Getname1(i + 4) = "1#电池组欠压警告使能"
            Me.Getname1(i + 5) = "1#电池组欠压警告阈值(%)"
            Me.Getname1(i + 6) = "1#电池组欠压警告返回值(%)"
            Me.Getname1(i + 7) = "1#电池组欠压警告延时值(s)"
            Me.Getname1(i + 8) = "2#电池组欠压警告使能"
            Me.Getname1(i + 9) = "2#电池组欠压警告阈值(%)"
            Me.Getname1(i + 10) = "2#电池组欠压警告返回值(%)"
            Me.Getname1(i + 11) = "2#电池组欠压警告延时值(s)"
            Me.Getname1(i + 12) = "1#电池组过压警告使能"
            Me.Getname1(i + 13) = "1#电池组过压警告阈值(%)"
            Me.Getname1(i + 14) = "1#电池组过压警告返回值(%)"
            Me.Getname1(i + 15) = "1#电池组过压警告延时值(s)"
            Me.Getname1(i + 16) = "2#电池组过压警告使能"
            Me.Getname1(i + 17) = "2#电池组过压警告阈值(%)"
            Me.Getname1(i + 18) = "2#电池组过压警告返回值(%)"
            Me.Getname1(i + 19) = "2#电池组过压警告延时值(s)"
            Me.Getname1(i + 20) = "1#电池组欠压停机使能"
            Me.Getname1(i + 21) = "1#电池组欠压停机阈值(%)"
            Me.Getname1(i + 22) = "1#电池组欠压停机延时值(s)"
            Me.Getname1(i + 23) = "2#电池组欠压停机使能"
            Me.Getname1(i + 24) = "2#电池组欠压停机阈值(%)"
            Me.Getname1(i + 25) = "2#电池组欠压停机延时值(s)"
            Me.Getname1(i + 26) = "1#电池组过压停机使能"
            Me.Getname1(i + 27) = "1#电池组过压停机阈值(%)"
            Me.Getname1(i + 28) = "1#电池组过压停机延时值(s)"
            Me.Getname1(i + 29) = "2#电池组过压停机使能"
            Me.Getname1(i + 30) = "2#电池组过压停机阈值(%)"
            Me.Getname1(i + 31) = "2#电池组过压停机延时值(s)"
            Me.Getname1(i + 32) = "温度补偿系数"
            Me.Getname1(i + 33) = "充电开机电压阈值(%)"
            Me.Getname1(i + 34) = "充电开机电压延时值(s)"
            ' Offset 35 is index 916, the charge stop mode Print names through PileStopMode in
            ' E351.
            Me.Getname1(i + 35) = "充电停机方式"
            Me.Getname1(i + 36) = "充电停机电压阈值(%)"
            Me.Getname1(i + 37) = "充电停机电压延时值(s)"
            Me.Getname1(i + 38) = "恒压充电电压(V)"
            Me.Getname1(i + 39) = "额定充电电流(A)"
            Me.Getname1(i + 40) = "恒压充电时间(h)"
            Me.Getname1(i + 41) = "充电停机电流(A)"
            Me.Getname1(i + 42) = "浮充电压(V)"
            Me.Getname1(i + 43) = "负载供电电压(V)"
            Me.Getname1(i + 44) = "充电过流使能"
            Me.Getname1(i + 45) = "充电过流阈值(%)"
            ' Offset 46 is index 927, the over-current action named through the Action lists in
            ' B357.
            Me.Getname1(i + 46) = "充电过流动作"
            Me.Getname1(i + 47) = "充电过流延时值(s)"
            Me.Getname1(i + 48) = "充电电流增量"
            Me.Getname1(i + 49) = "充电间隔使能"
            Me.Getname1(i + 50) = "充电间隔时间(h)"
            Me.Getname1(i + 51) = "充电时间使能"
            ' Offset 52 is index 933, the charge-time action named through Action_C1/Action_E1 in
            ' B360.
            Me.Getname1(i + 52) = "充电时间动作"
            Me.Getname1(i + 53) = "充电时间(h)"
            ' Offsets 54 to 56 are 935 to 937, named in B361, E361 and B362.
            Me.Getname1(i + 54) = "系统应用模式"
            Me.Getname1(i + 55) = "双电池组切换模式"
            Me.Getname1(i + 56) = "控制方式"
            Me.Getname1(i + 57) = "GOV电压最小值"
            Me.Getname1(i + 58) = "GOV电压最大值"
            ' Offset 59 is index 940, the governor interface type named in E363.
            Me.Getname1(i + 59) = "调速板接口类型"
            Me.Getname1(i + 60) = "GOV增益(%)"
            Me.Getname1(i + 61) = "GOV稳定度(%)"
            Me.Getname1(i + 62) = "GOV微分系数"
            Me.Getname1(i + 63) = "AVR电压最小值"
            Me.Getname1(i + 64) = "AVR电压最大值"
            ' Offset 65 is index 946, named in E366 through the same Pile_InterfaceType lists as
            ' 940.
            Me.Getname1(i + 65) = "调压板接口类型"
            Me.Getname1(i + 66) = "AVR增益(%)"
            Me.Getname1(i + 67) = "AVR稳定度(%)"
            Me.Getname1(i + 68) = "AVR微分系数"
            Me.Getname1(i + 69) = "PWM增益(%)"
            Me.Getname1(i + 70) = "PWM稳定度(%)"
            ' Offset 71 is index 952, the last entry Getname1 can hold.
            Me.Getname1(i + 71) = "PWM微分系数"

        ElseIf Define.InitValue(1) = 1 Then 'EN
            ' Same positions as the Chinese branch. A trailing "*" marks an on/off flag, which
            ' Active prints as Enable/Disable and then removes from the label.
            Me.Getname1(i + 0) = "AC System"
            Me.Getname1(i + 1) = "Rated Voltage(V)"
            Me.Getname1(i + 2) = "Rated Frequency(Hz)"
            Me.Getname1(i + 3) = "Normal Time(s)" '正常延时
            Me.Getname1(i + 4) = "Abnormal Time(s)"
            ' The "*" suffix makes Active print this flag through Enb_E and then strip the marker.
            Me.Getname1(i + 5) = "PT*"
            Me.Getname1(i + 6) = "PT Primary(V)"
            Me.Getname1(i + 7) = "PT Sub(V)"
            Me.Getname1(i + 8) = "Over Voltage Warn Enable*"
            Me.Getname1(i + 9) = "Over Voltage Warn SetVal(%)"
            Me.Getname1(i + 10) = "Over Voltage Warn Return(%)"
            Me.Getname1(i + 11) = "Over Voltage Warn Delay(s)"
            Me.Getname1(i + 12) = "Under Voltage Warn Enable*"
            Me.Getname1(i + 13) = "Under Voltage Warn SetVal(%)"
            Me.Getname1(i + 14) = "Under Voltage Warn Return(%)"
            Me.Getname1(i + 15) = "Under Voltage Warn Delay(s)"
            Me.Getname1(i + 16) = "Over Frequency Warn Enable*"
            Me.Getname1(i + 17) = "Over Frequency Warn SetVal(%)"
            Me.Getname1(i + 18) = "Over Frequency Warn Return(%)"
            Me.Getname1(i + 19) = "Over Frequency Warn Delay(s)"
            Me.Getname1(i + 20) = "Under Frequency Warn Enable*"
            Me.Getname1(i + 21) = "Under Frequency Warn SetVal(%)"
            Me.Getname1(i + 22) = "Under Frequency Warn Return(%)"
            Me.Getname1(i + 23) = "Under Frequency Warn Delay(s)"
            ' Lost Phase* and Reverse Phase* are indices 24 and 25, the last mains pair on row 17,
            ' and both print as Enable/Disable.
            Me.Getname1(i + 24) = "Lost Phase*"
            Me.Getname1(i + 25) = "Reverse Phase*"
            '-----时间
            i = i + 26
            Me.Getname1(i + 0) = "Start Delay(s)"
            Me.Getname1(i + 1) = "Return Delay(s)"
            Me.Getname1(i + 2) = "Pre-heating Delay(s)"
            Me.Getname1(i + 3) = "Crank Time(s)"
            Me.Getname1(i + 4) = "Crank Reset Time(s)"
            Me.Getname1(i + 5) = "Safe Time(s)"
            Me.Getname1(i + 6) = "Start Idle Time(s)"
            Me.Getname1(i + 7) = "Warm Up Time(s)"
            Me.Getname1(i + 8) = "Cool Time(s)"
            Me.Getname1(i + 9) = "Stop Idle Time(s)"
            Me.Getname1(i + 10) = "ETS Hold Time(s)"
            Me.Getname1(i + 11) = "Wait Stop Time(s)"
            Me.Getname1(i + 12) = "Over Stop Time(s)"
            '发动机--------------
            i = i + 13
            Me.Getname1(i + 0) = "Engine Type"
            Me.Getname1(i + 1) = "Flywheel Teeth"
            Me.Getname1(i + 2) = "Engine Rated Speed(RPM)"
            Me.Getname1(i + 3) = "Load Speed(%)"
            Me.Getname1(i + 4) = "Lost Speed(s)"
            Me.Getname1(i + 5) = "Lost Speed Act"
            ' The "*" flags in the engine block, such as index 45 here, print as Enable/Disable
            ' the first time SetValue reaches them after Fun_Name_init.
            Me.Getname1(i + 6) = "Over Speed Shutdown Enable*"
            Me.Getname1(i + 7) = "Over Speed Shutdown SetVal(%)"
            Me.Getname1(i + 8) = "Over Speed Shutdown Delay(s)"
            Me.Getname1(i + 9) = "Under Speed Shutdown Enable*"
            Me.Getname1(i + 10) = "Under Speed Shutdown SetVal(%)"
            Me.Getname1(i + 11) = "Under Speed Shutdown Delay(s)"
            Me.Getname1(i + 12) = "Over Speed Warn Enable*"
            Me.Getname1(i + 13) = "Over Speed Warn SetVal(%)"
            Me.Getname1(i + 14) = "Over Speed Warn Return(%)"
            Me.Getname1(i + 15) = "Over Speed Warn Delay(s)"
            Me.Getname1(i + 16) = "Under Speed Warn Enable*"
            Me.Getname1(i + 17) = "Under Speed Warn SetVal(%)"
            Me.Getname1(i + 18) = "Under Speed Warn Return(%)"
            Me.Getname1(i + 19) = "Under Speed Warn Delay(s)"
            Me.Getname1(i + 20) = "Bat.Rated Voltage"
            Me.Getname1(i + 21) = "Bat.Over Voltage Warn Enable*"
            Me.Getname1(i + 22) = "Bat.Over Voltage Warn SetVal(%)"
            Me.Getname1(i + 23) = "Bat.Over Voltage Warn Return(%)"
            Me.Getname1(i + 24) = "Bat.Over Voltage Warn Delay(s)"
            Me.Getname1(i + 25) = "Bat.Under Voltage Warn Enable*"
            Me.Getname1(i + 26) = "Bat.Under Voltage Warn SetVal(%)"
            Me.Getname1(i + 27) = "Bat.Under Voltage Warn Return(%)"
            Me.Getname1(i + 28) = "Bat.Under Voltage Warn Delay(s)"
            Me.Getname1(i + 29) = "Charge Fail Enable*"
            Me.Getname1(i + 30) = "Charge Fail SetVal(%)"
            Me.Getname1(i + 31) = "Charge Fail Return(%)"
            Me.Getname1(i + 32) = "Charge Fail Delay(s)"
            Me.Getname1(i + 33) = "Crank Num"
            ' Index 73. Print overwrites the number Active writes in B51 with the start-success
            ' text, so only this label remains from SetValue's output.
            Me.Getname1(i + 34) = "Disconnect Condition"
            Me.Getname1(i + 35) = "Disconnect Freq"
            Me.Getname1(i + 36) = "Disconnect Speed"
            Me.Getname1(i + 37) = "Disconnect Pressure"
            Me.Getname1(i + 38) = ""   ' Index 77 has no name (reserved); Active needs a label to test, so it prints as a bare value.
            '-----------------------ECU参数
            Me.Getname1(i + 39) = "Idle Speed(r/min)"
            Me.Getname1(i + 40) = "ECU Parameter"
            '----------------------发电机----------------i+41
            i = i + 41
            Me.Getname1(i + 0) = "Eenerator AC System"
            Me.Getname1(i + 1) = "Poles"
            Me.Getname1(i + 2) = "Rated Voltage(V)"
            Me.Getname1(i + 3) = "Load Voltage(%)"
            ' Index 84 again. Its value in B60 is written raw by Print after SetValue.
            Me.Getname1(i + 4) = "Rated Frequency(0.1Hz)"
            Me.Getname1(i + 5) = "Load Frequency(%)"
            Me.Getname1(i + 6) = "PT*"
            Me.Getname1(i + 7) = "PT Primary(V)"
            Me.Getname1(i + 8) = "PT Sub(V)"
            Me.Getname1(i + 9) = "Over Voltage Shutdown Enable*"
            Me.Getname1(i + 10) = "Over Voltage Shutdown SetVal(%)"
            Me.Getname1(i + 11) = "Over Voltage Shutdown Delay(s)"
            Me.Getname1(i + 12) = "Under Voltage Shutdown Enable*"
            Me.Getname1(i + 13) = "Under Voltage Shutdown SetVal(%)"
            Me.Getname1(i + 14) = "Under Voltage Shutdown Delay(s)"
            Me.Getname1(i + 15) = "Over Frequency Shutdown Enable*"
            Me.Getname1(i + 16) = "Over Frequency Shutdown SetVal(%)"
            Me.Getname1(i + 17) = "Over Frequency Shutdown Delay(s)"
            Me.Getname1(i + 18) = "Under Frequency Shutdown Enable*"
            Me.Getname1(i + 19) = "Under Frequency Shutdown SetVal(%)"
            Me.Getname1(i + 20) = "Under Frequency Shutdown Delay(s)"
            Me.Getname1(i + 21) = "Over Voltage Warn Enable*"
            Me.Getname1(i + 22) = "Over Voltage Warn SetVal(%)"
            Me.Getname1(i + 23) = "Over Voltage Warn Return(%)"
            Me.Getname1(i + 24) = "Over Voltage Warn Delay(s)"
            Me.Getname1(i + 25) = "Under Voltage Warn Enable*"
            Me.Getname1(i + 26) = "Under Voltage Warn SetVal(%)"
            Me.Getname1(i + 27) = "Under Voltage Warn Return(%)"
            Me.Getname1(i + 28) = "Under Voltage Warn Delay(s)"
            Me.Getname1(i + 29) = "Over Frequency Warn Enable*"
            Me.Getname1(i + 30) = "Over Frequency Warn SetVal(%)"
            Me.Getname1(i + 31) = "Over Frequency Warn Return(%)"
            Me.Getname1(i + 32) = "Over Frequency Warn Delay(s)"
            Me.Getname1(i + 33) = "Under Frequency Warn Enable*"
            Me.Getname1(i + 34) = "Under Frequency Warn SetVal(%)"
            Me.Getname1(i + 35) = "Under Frequency Warn Return(%)"
            Me.Getname1(i + 36) = "Under Frequency Warn Delay(s)"
            Me.Getname1(i + 37) = "Lost Phase*"
            Me.Getname1(i + 38) = "Reverse Phase*"

            i = i + 39
            Me.Getname1(i + 0) = "CT(/5)"
            Me.Getname1(i + 1) = "Rated Current(A)"
            Me.Getname1(i + 2) = "Rated Power(kW)"
            Me.Getname1(i + 3) = "Over Current Enable*"
            Me.Getname1(i + 4) = "Over Current SetVal(%)"
            Me.Getname1(i + 5) = "Over Current Act"
            Me.Getname1(i + 6) = "Over Current Delay Type" '类型选择
            Me.Getname1(i + 7) = "Over Current Delay(s)"
            Me.Getname1(i + 8) = "Over Current Multiply"
            Me.Getname1(i + 9) = "Reverse Power Enable*"
            Me.Getname1(i + 10) = "Reverse Power SetVal(%)"
            Me.Getname1(i + 11) = "Reverse Power Return(%)"
            Me.Getname1(i + 12) = "Reverse Power Delay(s)"
            Me.Getname1(i + 13) = "Reverse Power Act"
            Me.Getname1(i + 14) = "Over Power Enable*"
            Me.Getname1(i + 15) = "Over Power SetVal(%)"
            Me.Getname1(i + 16) = "Over Power Return(%)"
            Me.Getname1(i + 17) = "Over Power Delay(s)"
            Me.Getname1(i + 18) = "Over Power Act"

            ''ATS
            i = i + 19
            Me.Getname1(i + 0) = "Transfer Rest Time(s)"
            Me.Getname1(i + 1) = "Close Time(s)"
            Me.Getname1(i + 2) = "Open Time(s)"
            Me.Getname1(i + 3) = "Transit Check Time(s)"
            ' Transit Check Fail* and Close Check* are indices 142 and 143, the last ATS pair on
            ' row 99.
            Me.Getname1(i + 4) = "Transit Check Fail*"
            Me.Getname1(i + 5) = "Close Check*"

            '----------模块
            i = i + 7
            Me.Getname1(i + 0) = "Power On Mode"
            Me.Getname1(i + 1) = "Slave ID"
            Me.Getname1(i + 2) = "Language"
            Me.Getname1(i + 3) = "Password"
            Me.Getname1(i + 4) = "Communicate1 Settings"
            Me.Getname1(i + 5) = "Communicate2 Settings"
            Me.Getname1(i + 6) = "Communicate3 Settings"
            Me.Getname1(i + 7) = "Can1 Settings"
            Me.Getname1(i + 8) = "Can2 Settings"
            Me.Getname1(i + 9) = "Com Stop bit Set"

            '-----------------GSM
            i = i + 10
            ' Row 112 is filled with Switch_EC and the Enb lists rather than by Active. This "*"
            ' is therefore never stripped by Print, and the label itself is not placed on the
            ' sheet.
            Me.Getname1(i + 0) = "GSM Enable*"
            Me.Getname1(i + 1) = "Phone1 Enable*"
            Me.Getname1(i + 2) = "Phone11"
            Me.Getname1(i + 3) = "Phone12"
            Me.Getname1(i + 4) = "Phone13"
            Me.Getname1(i + 5) = "Phone14"
            Me.Getname1(i + 6) = "Phone15"
            Me.Getname1(i + 7) = "Phone16"
            Me.Getname1(i + 8) = "Phone17"
            Me.Getname1(i + 9) = "Phone18"
            Me.Getname1(i + 10) = "Phone19"
            Me.Getname1(i + 11) = "Phone110"
            Me.Getname1(i + 12) = "Phone2 Enable*"
            Me.Getname1(i + 13) = "Phone21"
            Me.Getname1(i + 14) = "Phone22"
            Me.Getname1(i + 15) = "Phone23"
            Me.Getname1(i + 16) = "Phone24"
            Me.Getname1(i + 17) = "Phone25"
            Me.Getname1(i + 18) = "Phone26"
            Me.Getname1(i + 19) = "Phone27"
            Me.Getname1(i + 20) = "Phone28"
            Me.Getname1(i + 21) = "Phone29"
            Me.Getname1(i + 22) = "Phone210"
            Me.Getname1(i + 23) = "Phone3 Enable*"
            Me.Getname1(i + 24) = "Phone31"
            Me.Getname1(i + 25) = "Phone32"
            Me.Getname1(i + 26) = "Phone33"
            Me.Getname1(i + 27) = "Phone34"
            Me.Getname1(i + 28) = "Phone35"
            Me.Getname1(i + 29) = "Phone36"
            Me.Getname1(i + 30) = "Phone37"
            Me.Getname1(i + 31) = "Phone38"
            Me.Getname1(i + 32) = "Phone39"
            Me.Getname1(i + 33) = "Phone310"
            Me.Getname1(i + 34) = "Phone4 Enable*"
            Me.Getname1(i + 35) = "Phone41"
            Me.Getname1(i + 36) = "Phone42"
            Me.Getname1(i + 37) = "Phone43"
            Me.Getname1(i + 38) = "Phone44"
            Me.Getname1(i + 39) = "Phone45"
            Me.Getname1(i + 40) = "Phone46"
            Me.Getname1(i + 41) = "Phone47"
            Me.Getname1(i + 42) = "Phone48"
            Me.Getname1(i + 43) = "Phone49"
            Me.Getname1(i + 44) = "Phone410"
            Me.Getname1(i + 45) = "Phone5 Enable*"
            Me.Getname1(i + 46) = "Phone51"
            Me.Getname1(i + 47) = "Phone52"
            Me.Getname1(i + 48) = "Phone53"
            Me.Getname1(i + 49) = "Phone54"
            Me.Getname1(i + 50) = "Phone55"
            Me.Getname1(i + 51) = "Phone56"
            Me.Getname1(i + 52) = "Phone57"
            Me.Getname1(i + 53) = "Phone58"
            Me.Getname1(i + 54) = "Phone59"
            Me.Getname1(i + 55) = "Phone510"
            Me.Getname1(i + 56) = "description1"
            Me.Getname1(i + 57) = "description2"
            Me.Getname1(i + 58) = "description3"
            Me.Getname1(i + 59) = "description4"
            Me.Getname1(i + 60) = "description5"
            Me.Getname1(i + 61) = "description6"
            Me.Getname1(i + 62) = "description7"
            Me.Getname1(i + 63) = "description8"
            Me.Getname1(i + 64) = "description9"
            Me.Getname1(i + 65) = "description10"
            Me.Getname1(i + 66) = "description11"
            Me.Getname1(i + 67) = "description12"
            Me.Getname1(i + 68) = "description13"
            Me.Getname1(i + 69) = "description14"
            Me.Getname1(i + 70) = "description15"
            Me.Getname1(i + 71) = "description16"
            Me.Getname1(i + 72) = "description17"
            Me.Getname1(i + 73) = "description18"
            Me.Getname1(i + 74) = "description19"
            Me.Getname1(i + 75) = "description20"
            Me.Getname1(i + 76) = "Note inform content settings1"
            Me.Getname1(i + 77) = "Note inform content settings2"
            Me.Getname1(i + 78) = "Note inform content settings3"
            Me.Getname1(i + 79) = "Note inform content settings4"
            Me.Getname1(i + 80) = "Note inform content settings5"
            Me.Getname1(i + 81) = "Note inform content settings6"
            Me.Getname1(i + 82) = "Note inform content settings7"
            Me.Getname1(i + 83) = "Note inform content settings8"
            Me.Getname1(i + 84) = "Note inform content settings9"
            Me.Getname1(i + 85) = "Note inform content settings10"
            Me.Getname1(i + 86) = "Note inform content settings11"
            Me.Getname1(i + 87) = "Note inform content settings12"
            Me.Getname1(i + 88) = "Note inform content settings13"
            Me.Getname1(i + 89) = "Note inform content settings14"
            Me.Getname1(i + 90) = "Note inform content settings15"
            Me.Getname1(i + 91) = "Note inform content settings16"
            Me.Getname1(i + 92) = "Note inform content settings17"
            Me.Getname1(i + 93) = "Note inform content settings18"
            Me.Getname1(i + 94) = "Note inform content settings19"
            Me.Getname1(i + 95) = "Note inform content settings20"
            Me.Getname1(i + 96) = "Note back content settings1"
            Me.Getname1(i + 97) = "Note back content settings2"
            Me.Getname1(i + 98) = "Note back content settings3"
            Me.Getname1(i + 99) = "Note back content settings4"
            Me.Getname1(i + 100) = "Note back content settings5"
            Me.Getname1(i + 101) = "Note back content settings6"
            Me.Getname1(i + 102) = "Note back content settings7"
            Me.Getname1(i + 103) = "Note back content settings8"
            Me.Getname1(i + 104) = "Note back content settings9"
            Me.Getname1(i + 105) = "Note back content settings10"
            Me.Getname1(i + 106) = "Note communicate failure act"


            '----------定时
            i = i + 107
            ' Index 262 is offset 0 of the timing block, so Active prints it as Enable/Disable in
            ' B123 and strips its marker.
            Me.Getname1(i + 0) = "Start on time enable*"
            Me.Getname1(i + 1) = "Start on time load setttings"
            Me.Getname1(i + 2) = "Start on time cycle"
            Me.Getname1(i + 3) = "Start on time monthly settings"
            Me.Getname1(i + 4) = "Start on time weekly settings"
            Me.Getname1(i + 5) = "Start on time hour(h)"
            Me.Getname1(i + 6) = "Start on time minute(m)"
            Me.Getname1(i + 7) = "Start on time run time(m)"
            Me.Getname1(i + 8) = "Maintenance enable"
            Me.Getname1(i + 9) = "Maintenance time(h)"
            Me.Getname1(i + 10) = "Maintenance due act"
            Me.Getname1(i + 11) = "Not start enable"
            Me.Getname1(i + 12) = "Not start cycle"
            Me.Getname1(i + 13) = "Not start monthly"
            Me.Getname1(i + 14) = "Not start weekly"
            Me.Getname1(i + 15) = "Not start hour(h)"
            Me.Getname1(i + 16) = "Not start minute(m)"
            Me.Getname1(i + 17) = "Not start continuance minute(m)"
            Me.Getname1(i + 18) = "Custom Week Time1Day"
            Me.Getname1(i + 19) = "Custom Week Time 1Hour"
            Me.Getname1(i + 20) = "Custom Week Time 1Minute"
            Me.Getname1(i + 21) = "Custom Week Time 1Period"
            Me.Getname1(i + 22) = "Custom Week Time 2Day"
            Me.Getname1(i + 23) = "Custom Week Time 2Hour"
            Me.Getname1(i + 24) = "Custom Week Time 2Minute"
            Me.Getname1(i + 25) = "Custom Week Time 2Period"
            Me.Getname1(i + 26) = "Custom Week Time 3Day"
            Me.Getname1(i + 27) = "Custom Week Time 3Hour"
            Me.Getname1(i + 28) = "Custom Week Time 3Minute"
            Me.Getname1(i + 29) = "Custom Week Time 3Period"
            Me.Getname1(i + 30) = "Custom Week Time 4Day"
            Me.Getname1(i + 31) = "Custom Week Time 4Hour"
            Me.Getname1(i + 32) = "Custom Week Time 4Minute"
            Me.Getname1(i + 33) = "Custom Week Time 4Period"
            Me.Getname1(i + 34) = "Custom Week Time 5Day"
            Me.Getname1(i + 35) = "Custom Week Time 5Hour"
            Me.Getname1(i + 36) = "Custom Week Time 5Minute"
            Me.Getname1(i + 37) = "Custom Week Time 5Period"
            Me.Getname1(i + 38) = "Custom Week Time 6Day"
            Me.Getname1(i + 39) = "Custom Week Time 6Hour"
            Me.Getname1(i + 40) = "Custom Week Time 6Minute"
            Me.Getname1(i + 41) = "Custom Week Time 6Period"
            Me.Getname1(i + 42) = "Custom Week Time 7Day"
            Me.Getname1(i + 43) = "Custom Week Time 7Hour"
            Me.Getname1(i + 44) = "Custom Week Time 7Minute"
            Me.Getname1(i + 45) = "Custom Week Time 7Period"
            Me.Getname1(i + 46) = "Custom Week Time 8Day"
            Me.Getname1(i + 47) = "Custom Week Time 8Hour"
            Me.Getname1(i + 48) = "Custom Week Time 8Minute"
            Me.Getname1(i + 49) = "Custom Week Time 8Period"
            Me.Getname1(i + 50) = "Custom Week Time 9Day"
            Me.Getname1(i + 51) = "Custom Week Time 9Hour"
            Me.Getname1(i + 52) = "Custom Week Time 9Minute"
            Me.Getname1(i + 53) = "Custom Week Time 9Period"
            Me.Getname1(i + 54) = "Custom Week Time 10Day"
            Me.Getname1(i + 55) = "Custom Week Time 10Hour"
            Me.Getname1(i + 56) = "Custom Week Time 10Minute"
            Me.Getname1(i + 57) = "Custom Week Time 10Period"
            Me.Getname1(i + 58) = "Custom Week Time 11Day"
            Me.Getname1(i + 59) = "Custom Week Time 11Hour"
            Me.Getname1(i + 60) = "Custom Week Time 11Minute"
            Me.Getname1(i + 61) = "Custom Week Time 11Period"
            Me.Getname1(i + 62) = "Custom Week Time 12Day"
            Me.Getname1(i + 63) = "Custom Week Time 12Hour"
            Me.Getname1(i + 64) = "Custom Week Time 12Minute"
            Me.Getname1(i + 65) = "Custom Week Time 12Period"
            Me.Getname1(i + 66) = "Custom Week Time 13Day"
            Me.Getname1(i + 67) = "Custom Week Time 13Hour"
            Me.Getname1(i + 68) = "Custom Week Time 13Minute"
            Me.Getname1(i + 69) = "Custom Week Time 13Period"
            Me.Getname1(i + 70) = "Custom Week Time 14Day"
            Me.Getname1(i + 71) = "Custom Week Time 14Hour"
            Me.Getname1(i + 72) = "Custom Week Time 14Minute"
            Me.Getname1(i + 73) = "Custom Week Time 14Period"
            Me.Getname1(i + 74) = "Custom Week Time 15Day"
            Me.Getname1(i + 75) = "Custom Week Time 15Hour"
            Me.Getname1(i + 76) = "Custom Week Time 15Minute"
            Me.Getname1(i + 77) = "Custom Week Time 15Period"
            Me.Getname1(i + 78) = "Custom Week Time 16Day"
            Me.Getname1(i + 79) = "Custom Week Time 16Hour"
            Me.Getname1(i + 80) = "Custom Week Time 16Minute"
            Me.Getname1(i + 81) = "Custom Week Time 16Period"
            Me.Getname1(i + 82) = "Maintenance Warning Time 1"
            Me.Getname1(i + 83) = "Maintenance Warning Time 2"
            Me.Getname1(i + 84) = "Maintenance Warning character string1"
            Me.Getname1(i + 85) = "Maintenance Warning character string2"
            Me.Getname1(i + 86) = "Maintenance Warning character string3"
            Me.Getname1(i + 87) = "Maintenance Warning character string4"
            Me.Getname1(i + 88) = "Maintenance Warning character string5"
            Me.Getname1(i + 89) = "Maintenance Warning character string6"
            Me.Getname1(i + 90) = "Maintenance Warning character string7"
            Me.Getname1(i + 91) = "Maintenance Warning character string8"
            Me.Getname1(i + 92) = "Maintenance Warning character string9"
            Me.Getname1(i + 93) = "Maintenance Warning character string10"

            '----------------------------------传感器-----温度i+94
            i = i + 94
            ' The English sensor labels keep the same offsets as the Chinese ones: 0 to 50
            ' temperature, 51 to 93 oil, 94 to 140 fuel, 141 to 183 sensor 1 and 184 to 226 sensor
            ' 2.
            Me.Getname1(i + 0) = "type"
            Me.Getname1(i + 1) = "curve type"
            Me.Getname1(i + 2) = "open circuit act"
            ' Offsets 3, 6, 9, 13, 43 and 47 carry "*", so indices 359, 362, 365, 369, 399 and 403
            ' would print as Enable/Disable. Of these, 362 falls in the range Print does not
            ' print.
            Me.Getname1(i + 3) = "upper limit shutdown enable*"
            Me.Getname1(i + 4) = "upper limit shutdown setval(%)"
            Me.Getname1(i + 5) = "upper limit shutdown delay(s)"
            Me.Getname1(i + 6) = "lower limit shutdown enable*"
            Me.Getname1(i + 7) = "lower limit shutdown setval(%)"
            Me.Getname1(i + 8) = "lower limit shutdown delay(s)"
            Me.Getname1(i + 9) = "upper limit warn enable*"
            Me.Getname1(i + 10) = "upper limit warn setval(%)"
            Me.Getname1(i + 11) = "upper limit warn return(%)"
            Me.Getname1(i + 12) = "upper limit warn delay(s)"
            Me.Getname1(i + 13) = "lower limit warn enable*"
            Me.Getname1(i + 14) = "lower limit warn setval(%)"
            Me.Getname1(i + 15) = "lower limit warn return(%)"
            Me.Getname1(i + 16) = "lower limit warn delay(s)"
            Me.Getname1(i + 17) = "X1 resistance"
            Me.Getname1(i + 18) = "X2 resistance"
            Me.Getname1(i + 19) = "X3 resistance"
            Me.Getname1(i + 20) = "X4 resistance"
            Me.Getname1(i + 21) = "X5 resistance"
            Me.Getname1(i + 22) = "X6 resistance"
            Me.Getname1(i + 23) = "X7 resistance"
            Me.Getname1(i + 24) = "X8 resistance"
            Me.Getname1(i + 25) = "Y1 resistance"
            Me.Getname1(i + 26) = "Y2 resistance"
            Me.Getname1(i + 27) = "Y3 resistance"
            Me.Getname1(i + 28) = "Y4 resistance"
            Me.Getname1(i + 29) = "Y5 resistance"
            Me.Getname1(i + 30) = "Y6 resistance"
            Me.Getname1(i + 31) = "Y7 resistance"
            Me.Getname1(i + 32) = "Y8 resistance"
            Me.Getname1(i + 33) = "character string1"
            Me.Getname1(i + 34) = "character string2"
            Me.Getname1(i + 35) = "character string3"
            Me.Getname1(i + 36) = "character string4"
            Me.Getname1(i + 37) = "character string5"
            Me.Getname1(i + 38) = "character string6"
            Me.Getname1(i + 39) = "character string7"
            Me.Getname1(i + 40) = "character string8"
            Me.Getname1(i + 41) = "character string9"
            Me.Getname1(i + 42) = "character string10"
            Me.Getname1(i + 43) = "heat up control warn enable*"
            Me.Getname1(i + 44) = "heat up control warn setval(%)"
            Me.Getname1(i + 45) = "heat up control warn return(%)"
            Me.Getname1(i + 46) = "heat up control warn delay(s)"
            Me.Getname1(i + 47) = "cooling control warn enable*"
            Me.Getname1(i + 48) = "cooling control warn setval(%)"
            Me.Getname1(i + 49) = "cooling control warn return(%)"
            Me.Getname1(i + 50) = "cooling control warn delay(s)"
            '----------------------------------传感器-----机油i+51
            Me.Getname1(i + 51) = "type"
            Me.Getname1(i + 52) = "curve type"
            Me.Getname1(i + 53) = "open circuit act"
            Me.Getname1(i + 54) = "upper limit shutdown enable*"
            Me.Getname1(i + 55) = "upper limit shutdown setval(%)"
            Me.Getname1(i + 56) = "upper limit shutdown delay(s)"
            Me.Getname1(i + 57) = "lower limit shutdown enable*"
            Me.Getname1(i + 58) = "lower limit shutdown setval(%)"
            Me.Getname1(i + 59) = "lower limit shutdown delay(s)"
            Me.Getname1(i + 60) = "upper limit warn enable*"
            Me.Getname1(i + 61) = "upper limit warn setval(%)"
            Me.Getname1(i + 62) = "upper limit warn return(%)"
            Me.Getname1(i + 63) = "upper limit warn delay(s)"
            Me.Getname1(i + 64) = "lower limit warn enable*"
            Me.Getname1(i + 65) = "lower limit warn setval(%)"
            Me.Getname1(i + 66) = "lower limit warn return(%)"
            Me.Getname1(i + 67) = "lower limit warn delay(s)"
            Me.Getname1(i + 68) = "X1 resistance"
            Me.Getname1(i + 69) = "X2 resistance"
            Me.Getname1(i + 70) = "X3 resistance"
            Me.Getname1(i + 71) = "X4 resistance"
            Me.Getname1(i + 72) = "X5 resistance"
            Me.Getname1(i + 73) = "X6 resistance"
            Me.Getname1(i + 74) = "X7 resistance"
            Me.Getname1(i + 75) = "X8 resistance"
            Me.Getname1(i + 76) = "Y1 resistance"
            Me.Getname1(i + 77) = "Y2 resistance"
            Me.Getname1(i + 78) = "Y3 resistance"
            Me.Getname1(i + 79) = "Y4 resistance"
            Me.Getname1(i + 80) = "Y5 resistance"
            Me.Getname1(i + 81) = "Y6 resistance"
            Me.Getname1(i + 82) = "Y7 resistance"
            Me.Getname1(i + 83) = "Y8 resistance"
            Me.Getname1(i + 84) = "character string1"
            Me.Getname1(i + 85) = "character string2"
            Me.Getname1(i + 86) = "character string3"
            Me.Getname1(i + 87) = "character string4"
            Me.Getname1(i + 88) = "character string5"
            Me.Getname1(i + 89) = "character string6"
            Me.Getname1(i + 90) = "character string7"
            Me.Getname1(i + 91) = "character string8"
            Me.Getname1(i + 92) = "character string9"
            Me.Getname1(i + 93) = "character string10"

            '-------------------------传感器-燃油i+94
            Me.Getname1(i + 94) = " type"
            Me.Getname1(i + 95) = " curve type"
            Me.Getname1(i + 96) = " open circuit act"
            Me.Getname1(i + 97) = " upper limit shutdown enable*"
            Me.Getname1(i + 98) = " upper limit shutdown setval(%)"
            Me.Getname1(i + 99) = " upper limit shutdown delay(s)"
            Me.Getname1(i + 100) = " lower limit shutdown enable*"
            Me.Getname1(i + 101) = " lower limit shutdown setval(%)"
            Me.Getname1(i + 102) = " lower limit shutdown delay(s)"
            Me.Getname1(i + 103) = " upper limit warn enable*"
            Me.Getname1(i + 104) = " upper limit warn setval(%)"
            Me.Getname1(i + 105) = " upper limit warn return(%)"
            Me.Getname1(i + 106) = " upper limit warn delay(s)"
            Me.Getname1(i + 107) = " lower limit warn enable*"
            Me.Getname1(i + 108) = " lower limit warn setval(%)"
            Me.Getname1(i + 109) = " lower limit warn return(%)"
            Me.Getname1(i + 110) = " lower limit warn delay(s)"
            Me.Getname1(i + 111) = " X1 resistance"
            Me.Getname1(i + 112) = " X2 resistance"
            Me.Getname1(i + 113) = " X3 resistance"
            Me.Getname1(i + 114) = " X4 resistance"
            Me.Getname1(i + 115) = " X5 resistance"
            Me.Getname1(i + 116) = " X6 resistance"
            Me.Getname1(i + 117) = " X7 resistance"
            Me.Getname1(i + 118) = " X8 resistance"
            Me.Getname1(i + 119) = " Y1 resistance"
            Me.Getname1(i + 120) = " Y2 resistance"
            Me.Getname1(i + 121) = " Y3 resistance"
            Me.Getname1(i + 122) = " Y4 resistance"
            Me.Getname1(i + 123) = " Y5 resistance"
            Me.Getname1(i + 124) = " Y6 resistance"
            Me.Getname1(i + 125) = " Y7 resistance"
            Me.Getname1(i + 126) = " Y8 resistance"
            Me.Getname1(i + 127) = " character string1"
            Me.Getname1(i + 128) = " character string2"
            Me.Getname1(i + 129) = " character string3"
            Me.Getname1(i + 130) = " character string4"
            Me.Getname1(i + 131) = " character string5"
            Me.Getname1(i + 132) = " character string6"
            Me.Getname1(i + 133) = " character string7"
            Me.Getname1(i + 134) = " character string8"
            Me.Getname1(i + 135) = " character string9"
            Me.Getname1(i + 136) = " character string10"

            ' Index 493 is the first entry printed on row 178, so this flag shows as
            ' Enable/Disable in B178.
            Me.Getname1(i + 137) = "Fuel contorl warn enable*"
            Me.Getname1(i + 138) = "Fuel contorl warn setval"
            Me.Getname1(i + 139) = "Fuel contorl warn return"
            Me.Getname1(i + 140) = "Fuel contorl warn delay(s)"

            '----------------------------------传感器-----传感器1 i+141
            Me.Getname1(i + 141) = "type"
            Me.Getname1(i + 142) = "curve type"
            Me.Getname1(i + 143) = "open circuit act"
            Me.Getname1(i + 144) = "upper limit shutdown enable*"
            Me.Getname1(i + 145) = "upper limit shutdown setval(%)"
            Me.Getname1(i + 146) = "upper limit shutdown delay(s)"
            Me.Getname1(i + 147) = "lower limit shutdown enable*"
            Me.Getname1(i + 148) = "lower limit shutdown setval(%)"
            Me.Getname1(i + 149) = "lower limit shutdown delay(s)"
            Me.Getname1(i + 150) = "upper limit warn enable*"
            Me.Getname1(i + 151) = "upper limit warn setval(%)"
            Me.Getname1(i + 152) = "upper limit warn return(%)"
            Me.Getname1(i + 153) = "upper limit warn delay(s)"
            Me.Getname1(i + 154) = "lower limit warn enable*"
            Me.Getname1(i + 155) = "lower limit warn setval(%)"
            Me.Getname1(i + 156) = "lower limit warn return(%)"
            Me.Getname1(i + 157) = "lower limit warn delay(s)"
            Me.Getname1(i + 158) = "X1 resistance"
            Me.Getname1(i + 159) = "X2 resistance"
            Me.Getname1(i + 160) = "X3 resistance"
            Me.Getname1(i + 161) = "X4 resistance"
            Me.Getname1(i + 162) = "X5 resistance"
            Me.Getname1(i + 163) = "X6 resistance"
            Me.Getname1(i + 164) = "X7 resistance"
            Me.Getname1(i + 165) = "X8 resistance"
            Me.Getname1(i + 166) = "Y1 resistance"
            Me.Getname1(i + 167) = "Y2 resistance"
            Me.Getname1(i + 168) = "Y3 resistance"
            Me.Getname1(i + 169) = "Y4 resistance"
            Me.Getname1(i + 170) = "Y5 resistance"
            Me.Getname1(i + 171) = "Y6 resistance"
            Me.Getname1(i + 172) = "Y7 resistance"
            Me.Getname1(i + 173) = "Y8 resistance"
            Me.Getname1(i + 174) = "character string1"
            Me.Getname1(i + 175) = "character string2"
            Me.Getname1(i + 176) = "character string3"
            Me.Getname1(i + 177) = "character string4"
            Me.Getname1(i + 178) = "character string5"
            Me.Getname1(i + 179) = "character string6"
            Me.Getname1(i + 180) = "character string7"
            Me.Getname1(i + 181) = "character string8"
            Me.Getname1(i + 182) = "character string9"
            Me.Getname1(i + 183) = "character string10"
            '-----------------------------------------传感器-传感器2
            Me.Getname1(i + 184) = "type"
            Me.Getname1(i + 185) = "curve type"
            Me.Getname1(i + 186) = "open circuit act"
            Me.Getname1(i + 187) = "upper limit shutdown enable*"
            Me.Getname1(i + 188) = "upper limit shutdown setval(%)"
            Me.Getname1(i + 189) = "upper limit shutdown delay(s)"
            Me.Getname1(i + 190) = "lower limit shutdown enable*"
            Me.Getname1(i + 191) = "lower limit shutdown setval(%)"
            Me.Getname1(i + 192) = "lower limit shutdown delay(s)"
            Me.Getname1(i + 193) = "upper limit warn enable*"
            Me.Getname1(i + 194) = "upper limit warn setval(%)"
            Me.Getname1(i + 195) = "upper limit warn return(%)"
            Me.Getname1(i + 196) = "upper limit warn delay(s)"
            Me.Getname1(i + 197) = "lower limit warn enable*"
            Me.Getname1(i + 198) = "lower limit warn setval(%)"
            Me.Getname1(i + 199) = "lower limit warn return(%)"
            Me.Getname1(i + 200) = "lower limit warn delay(s)"
            Me.Getname1(i + 201) = "X1 resistance"
            Me.Getname1(i + 202) = "X2 resistance"
            Me.Getname1(i + 203) = "X3 resistance"
            Me.Getname1(i + 204) = "X4 resistance"
            Me.Getname1(i + 205) = "X5 resistance"
            Me.Getname1(i + 206) = "X6 resistance"
            Me.Getname1(i + 207) = "X7 resistance"
            Me.Getname1(i + 208) = "X8 resistance"
            Me.Getname1(i + 209) = "Y1 resistance"
            Me.Getname1(i + 210) = "Y2 resistance"
            Me.Getname1(i + 211) = "Y3 resistance"
            Me.Getname1(i + 212) = "Y4 resistance"
            Me.Getname1(i + 213) = "Y5 resistance"
            Me.Getname1(i + 214) = "Y6 resistance"
            Me.Getname1(i + 215) = "Y7 resistance"
            Me.Getname1(i + 216) = "Y8 resistance"
            Me.Getname1(i + 217) = "character string1"
            Me.Getname1(i + 218) = "character string2"
            Me.Getname1(i + 219) = "character string3"
            Me.Getname1(i + 220) = "character string4"
            Me.Getname1(i + 221) = "character string5"
            Me.Getname1(i + 222) = "character string6"
            Me.Getname1(i + 223) = "character string7"
            Me.Getname1(i + 224) = "character string8"
            Me.Getname1(i + 225) = "character string9"
            Me.Getname1(i + 226) = "character string10"

            '----------------------------------------开关输入端口-------
            i = i + 229
            ' The enum keys stay Chinese in the English branch, because they name
            ' HGM7200_Config_Input members. Only the stored label text is English.
            For k = 1 To 12
                shortname = "开关量输入口" & CStr(k) & "设置"
                ' The stored English text puts a space after the input number, as in "Input1
                ' Settings". The enum key itself stays unchanged.
                Me.Getname1(i + CInt([Enum].Parse(GetType(Mod_ComProtocol.HGM7200_Config_Input), shortname))) = "Input" & CStr(k) & " Settings"
                shortname = "开关量输入口" & CStr(k) & "有效类型"
                Me.Getname1(i + CInt([Enum].Parse(GetType(Mod_ComProtocol.HGM7200_Config_Input), shortname))) = "Input" & CStr(k) & " valid type"
                shortname = "开关量输入口" & CStr(k) & "有效范围"
                Me.Getname1(i + CInt([Enum].Parse(GetType(Mod_ComProtocol.HGM7200_Config_Input), shortname))) = "Input" & CStr(k) & " valid range"
                shortname = "开关量输入口" & CStr(k) & "有效动作"
                Me.Getname1(i + CInt([Enum].Parse(GetType(Mod_ComProtocol.HGM7200_Config_Input), shortname))) = "Input" & CStr(k) & " valid act"
                shortname = "开关量输入口" & CStr(k) & "输入延时"
                Me.Getname1(i + CInt([Enum].Parse(GetType(Mod_ComProtocol.HGM7200_Config_Input), shortname))) = "Input" & CStr(k) & " input delay(s)"
                For temp As Integer = 1 To 10
                    shortname = "开关量输入口" & CStr(k) & "显示字符串" & CStr(temp)
                    Me.Getname1(i + CInt([Enum].Parse(GetType(Mod_ComProtocol.HGM7200_Config_Input), shortname))) = "Input" & CStr(k) & " display character string" & CStr(temp)
                Next
            Next
            '----------------------------------------开关输出端口--------
            i = i + 12 * 15
            ' Outputs, time slots and combination outputs all take their offsets from
            ' HGM7200_Config_Output relative to 765, so i is not advanced between these three
            ' loops. The +86 below moves it to 851, which is 765 + 20 + 30 + 36.
            For k = 1 To 10
                ' Output labels go at 765 plus the enum value, so HGM7200_Config_Output decides
                ' each output's position.
                shortname = "开关量输出口" & CStr(k) & "有效类型"
                Me.Getname1(i + CInt([Enum].Parse(GetType(Mod_ComProtocol.HGM7200_Config_Output), shortname))) = "Output" & CStr(k) & " valid type"
                shortname = "开关量输出口" & CStr(k) & "设置"
                Me.Getname1(i + CInt([Enum].Parse(GetType(Mod_ComProtocol.HGM7200_Config_Output), shortname))) = "Output" & CStr(k) & " Settings"
            Next

            '----------------------------------------自定义时间段计数值--------
            For k = 1 To 6
                shortname = "自定义时间段配置内容" & CStr(k) & "有效时间段"
                Me.Getname1(i + CInt([Enum].Parse(GetType(Mod_ComProtocol.HGM7200_Config_Output), shortname))) = "UserDefined time config" & CStr(k) & " valid time"
                shortname = "自定义时间段配置内容" & CStr(k) & "延时输出时间"
                Me.Getname1(i + CInt([Enum].Parse(GetType(Mod_ComProtocol.HGM7200_Config_Output), shortname))) = "UserDefined time config" & CStr(k) & " Delay output(s)"
                shortname = "自定义时间段配置内容" & CStr(k) & "输出时间"
                Me.Getname1(i + CInt([Enum].Parse(GetType(Mod_ComProtocol.HGM7200_Config_Output), shortname))) = "UserDefined time config" & CStr(k) & " output time(s)"
                shortname = "自定义时间段配置内容" & CStr(k) & "与输出有效类型"
                Me.Getname1(i + CInt([Enum].Parse(GetType(Mod_ComProtocol.HGM7200_Config_Output), shortname))) = "UserDefined time config" & CStr(k) & " AND output type"

                shortname = "自定义时间段配置内容" & CStr(k) & "与输出内容"
                Me.Getname1(i + CInt([Enum].Parse(GetType(Mod_ComProtocol.HGM7200_Config_Output), shortname))) = "UserDefined time config" & CStr(k) & " AND output"
            Next

            '----------------------------------------自定义组合输出计数值--------
            For k = 1 To 6
                shortname = "自定义组合输出配置内容" & CStr(k) & "或输出1有效类型"
                Me.Getname1(i + CInt([Enum].Parse(GetType(Mod_ComProtocol.HGM7200_Config_Output), shortname))) = "config" & CStr(k) & " OR output1 valid type"
                shortname = "自定义组合输出配置内容" & CStr(k) & "或输出1内容"
                Me.Getname1(i + CInt([Enum].Parse(GetType(Mod_ComProtocol.HGM7200_Config_Output), shortname))) = "config" & CStr(k) & " OR output1"
                shortname = "自定义组合输出配置内容" & CStr(k) & "或输出2有效类型"
                Me.Getname1(i + CInt([Enum].Parse(GetType(Mod_ComProtocol.HGM7200_Config_Output), shortname))) = "config" & CStr(k) & " OR output2 valid type"
                shortname = "自定义组合输出配置内容" & CStr(k) & "或输出2内容"
                Me.Getname1(i + CInt([Enum].Parse(GetType(Mod_ComProtocol.HGM7200_Config_Output), shortname))) = "config" & CStr(k) & " OR output2"

                shortname = "自定义组合输出配置内容" & CStr(k) & "与输出有效类型"
                Me.Getname1(i + CInt([Enum].Parse(GetType(Mod_ComProtocol.HGM7200_Config_Output), shortname))) = "config" & CStr(k) & " AND output valid type"

                shortname = "自定义组合输出配置内容" & CStr(k) & "与输出内容"
                Me.Getname1(i + CInt([Enum].Parse(GetType(Mod_ComProtocol.HGM7200_Config_Output), shortname))) = "config" & CStr(k) & " AND output"
            Next

            '----------------------------------------备用配置1--------
            i = i + 86
            ' 851 again, matching the Chinese branch.
            Me.Getname1(i + 0) = "Config 1 enable*"
            Me.Getname1(i + 1) = "Mains AC System"
            Me.Getname1(i + 2) = "Gens AC System"
            Me.Getname1(i + 3) = "Mains Rated Voltage"
            Me.Getname1(i + 4) = "Gens Rated Voltage"
            Me.Getname1(i + 5) = "Mains Rated Frequency(0.1Hz)"
            Me.Getname1(i + 6) = "Gens Rated Frequency(0.1Hz)"
            Me.Getname1(i + 7) = "Engine Rated Speed(RPM)"
            Me.Getname1(i + 8) = "Rated Current(A)"
            Me.Getname1(i + 9) = "Rated Power(kW)"

            '----------备用配置2
            i = i + 10
            Me.Getname1(i + 0) = "Config 2 enable*"
            Me.Getname1(i + 1) = "Mains AC System"
            Me.Getname1(i + 2) = "Gens AC System"
            Me.Getname1(i + 3) = "Mains Rated Voltage"
            Me.Getname1(i + 4) = "Gens Rated Voltage"
            Me.Getname1(i + 5) = "Mains Rated Frequency(0.1Hz)"
            Me.Getname1(i + 6) = "Gens Rated Frequency(0.1Hz)"
            Me.Getname1(i + 7) = "Engine Rated Speed(RPM)"
            Me.Getname1(i + 8) = "Rated Current(A)"
            Me.Getname1(i + 9) = "Rated Power(kW)"
            '-----------备用配置3
            i = i + 10
            Me.Getname1(i + 0) = "Config 3 enable*"
            Me.Getname1(i + 1) = "Mains AC System"
            Me.Getname1(i + 2) = "Gens AC System"
            Me.Getname1(i + 3) = "Mains Rated Voltage"
            Me.Getname1(i + 4) = "Gens Rated Voltage"
            Me.Getname1(i + 5) = "Mains Rated Frequency(0.1Hz)"
            Me.Getname1(i + 6) = "Gens Rated Frequency(0.1Hz)"
            Me.Getname1(i + 7) = "Engine Rated Speed(RPM)"
            Me.Getname1(i + 8) = "Rated Current(A)"
            Me.Getname1(i + 9) = "Rated Power(kW)"
            '-----------电池额定电压1-2
            i = i + 10
            Me.Getname1(i + 0) = "1# Acc.Rated Voltage(V)"
            Me.Getname1(i + 1) = "2# Acc.Rated Voltage(V)"
            Me.Getname1(i + 2) = "1# Acc.Count"
            Me.Getname1(i + 3) = "2# Acc.Count"
            ' Index 885, offset 4, is the first "*" flag in the battery block, printed by Active
            ' as Enable/Disable in B336.
            Me.Getname1(i + 4) = "1# Acc.UV Warn*"
            Me.Getname1(i + 5) = "1# Acc.UV Warn Setval(%)"
            Me.Getname1(i + 6) = "1# Acc.UV Warn Return(%)"
            Me.Getname1(i + 7) = "1# Acc.UV Warn Delay(s)"
            Me.Getname1(i + 8) = "2# Acc.UV Warn*"
            Me.Getname1(i + 9) = "2# Acc.UV Warn Setval(%)"
            Me.Getname1(i + 10) = "2# Acc.UV Warn Return(%)"
            Me.Getname1(i + 11) = "2# Acc.UV Warn Delay(s)"
            Me.Getname1(i + 12) = "1# Acc.OV Warn*"
            Me.Getname1(i + 13) = "1# Acc.OV Warn Setval(%)"
            Me.Getname1(i + 14) = "1# Acc.OV Warn Return(%)"
            Me.Getname1(i + 15) = "1# Acc.OV Warn Delay(s)"
            Me.Getname1(i + 16) = "2# Acc.OV Warn*"
            Me.Getname1(i + 17) = "2# Acc.OV Warn Setval(%)"
            Me.Getname1(i + 18) = "2# Acc.OV Warn Return(%)"
            Me.Getname1(i + 19) = "2# Acc.OV Warn Delay(s)"
            Me.Getname1(i + 20) = "1# Acc.UV ShutDown*"
            Me.Getname1(i + 21) = "1# Acc.UV ShutDown Setval(%)"
            Me.Getname1(i + 22) = "1# Acc.UV ShutDown Delay(s)"
            Me.Getname1(i + 23) = "2# Acc.UV ShutDown*"
            Me.Getname1(i + 24) = "2# Acc.UV ShutDown Setval(%)"
            Me.Getname1(i + 25) = "2# Acc.UV ShutDown Delay(s)"
            Me.Getname1(i + 26) = "1# Acc.OV ShutDown*"
            Me.Getname1(i + 27) = "1# Acc.OV ShutDown Setval(%)"
            Me.Getname1(i + 28) = "1# Acc.OV ShutDown Delay(s)"
            Me.Getname1(i + 29) = "2# Acc.OV ShutDown*"
            Me.Getname1(i + 30) = "2# Acc.OV ShutDown Setval(%)"
            Me.Getname1(i + 31) = "2# Acc.OV ShutDown Delay(s)"
            Me.Getname1(i + 32) = "Temp. Compensation Coefficient"
            Me.Getname1(i + 33) = "Charge Start Volt Setval(%)"
            Me.Getname1(i + 34) = "Charge Start Volt Delay(s)"
            Me.Getname1(i + 35) = "Charge Stop Mode"
            Me.Getname1(i + 36) = "Charge Stop Setval(%)"
            Me.Getname1(i + 37) = "Charge Stop Delay(s)"
            Me.Getname1(i + 38) = "Const Charge Volt(V)"
            Me.Getname1(i + 39) = "Rated Charge Current(A)"
            Me.Getname1(i + 40) = "Const Charget Time(h)"
            Me.Getname1(i + 41) = "Charge Stop Current(A)"
            Me.Getname1(i + 42) = "Float Volt(V)"
            Me.Getname1(i + 43) = "Load Supply Volt(V)"
            Me.Getname1(i + 44) = "Over Charge Current*"
            Me.Getname1(i + 45) = "Over Charge Current Setval(%)"
            Me.Getname1(i + 46) = "Over Charge Current Act"
            Me.Getname1(i + 47) = "Over Charge Current Delay(s)"
            Me.Getname1(i + 48) = "Charge Current Increment"
            Me.Getname1(i + 49) = "Charge Cycle*"
            Me.Getname1(i + 50) = "Charge Cycle Time(h)"
            Me.Getname1(i + 51) = "Charge Delay*"
            Me.Getname1(i + 52) = "Charge Delay Act"
            Me.Getname1(i + 53) = "Charge Time(h)"
            Me.Getname1(i + 54) = "System Application Mode"
            Me.Getname1(i + 55) = "Two Acc's Switch Mode"
            Me.Getname1(i + 56) = "Control Mode"
            Me.Getname1(i + 57) = "GOV Volt. Min"
            Me.Getname1(i + 58) = "GOV Volt. Max"
            Me.Getname1(i + 59) = "GOV Interface Type"
            Me.Getname1(i + 60) = "GOV Gain(%)"
            Me.Getname1(i + 61) = "GOV Stability(%)"
            Me.Getname1(i + 62) = "GOV Differential Coefficient"
            Me.Getname1(i + 63) = "AVR Volt. Min"
            Me.Getname1(i + 64) = "AVR Volt. Max"
            Me.Getname1(i + 65) = "AVR Interface Type"
            Me.Getname1(i + 66) = "AVR Gain(%)"
            Me.Getname1(i + 67) = "AVR Stability(%)"
            Me.Getname1(i + 68) = "AVR Differential Coefficient"
            Me.Getname1(i + 69) = "PWM Gain(%)"
            Me.Getname1(i + 70) = "PWM Stability(%)"
            Me.Getname1(i + 71) = "PWM Differential Coefficient"

        End If
    End Sub

End Class
