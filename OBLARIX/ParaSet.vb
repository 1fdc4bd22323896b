Imports System.Drawing
''' <summary>
''' Module members are Shared, so each array here exists once for the whole program. Any code in the
''' project can overwrite an element of these Public arrays, and every later reader then sees the
''' changed text. Each _C array has an _E partner of the same length and order, and the pair is read
''' with the same index.
''' </summary>
Module ParaSet

#Region "常用预置参数"

    ''' <summary>
    ''' A pair of Short coordinates, each limited to -32768 to 32767. Curve below stores
    ''' System.Drawing.Point rather than this structure.
    ''' </summary>
    Structure Points
        ''' <summary>
        ''' Short keeps each coordinate in two bytes. Storing a wider value needs a narrowing
        ''' conversion, and with VB's default integer overflow checking, CShort(40000) raises
        ''' OverflowException instead of wrapping. A coordinate taken from a System.Drawing.Point,
        ''' whose fields are Integer, must be range-checked before it is stored here. A newly
        ''' declared Points has X = 0.
        ''' </summary>
        Public X As Short
        ''' <summary>
        ''' Y has the same Short range as X. Points is a Structure, so assigning one Points variable
        ''' to another copies both X and Y. Changing Y on the copy leaves the source unchanged.
        ''' </summary>
        Public Y As Short
    End Structure


    ''' <summary>
    ''' Holds a curve as an array of System.Drawing.Point, whose X and Y are Integer. In a new Curve
    ''' the array is Nothing until one is assigned, so reading Points.Length before then throws
    ''' NullReferenceException.
    ''' </summary>
    Structure Curve
        ''' <summary>
        ''' Curve is a value type, but the array it holds is a reference type. Copying a Curve by
        ''' assignment, ByVal argument or return value copies only the reference, so both copies
        ''' point at one array. Writing Points(i) through either copy is then visible through the
        ''' other. Assigning a new array to the copy's Points leaves the original's array untouched.
        ''' DisCurve below is a Curve, so any copy of DisCurve shares its points in the same way.
        ''' </summary>
        Public Points As System.Drawing.Point()
    End Structure

    ''' <summary>
    ''' Wiring types for indices 0 to 3. MainsType_E holds the same four in the same order.
    ''' </summary>
    Public MainsType_C() As String = {"三相四线(3P4L)", "三相三线(3P3L)", "两相三线(2P3L)", "单相(1P2L)"}

    ''' <summary>
    ''' Read with the same index as MainsType_C. For example, index 1 gives "3 phase,3 line(3P3L)"
    ''' here and 三相三线(3P3L) there. The abbreviation in parentheses is identical in both arrays, so
    ''' searching for "3P4L" finds index 0 in either language. Both arrays hold exactly four
    ''' entries, so an index of 4 or above, or a negative index, raises IndexOutOfRangeException.
    ''' </summary>
    Public MainsType_E() As String = {"3 phase,4 line(3P4L)", "3 phase,3 line(3P3L)", "2 phase,3 line(2P3L)", "Single phase,2 line(1P2L)"}

    ''' <summary>
    ''' Each member's value is the index of its message in info_Text_C and info_Text_E. The enum and
    ''' both arrays must keep the same order and length: 60 entries, 0 to 59. Add a new message at
    ''' the end of all three. Inserting one in the middle shifts every later text onto the wrong
    ''' member, and indexing either array past its end raises IndexOutOfRangeException.
    ''' </summary>
    Public Enum info_Text
        通讯失败 = 0
        读取数据失败 = 1
        写入数据失败 = 2
        文件类型错误 = 3
        打开文件时出错 = 4
        提示 = 5
        警告 = 6
        错误 = 7
        读取配置完成 = 8
        模块配置写入完成 = 9
        未连接 = 10
        已连接 = 11
        清除历史记录提示 = 12
        字符不存在_请选用其它字符 = 13
        误差太大_不能写入 = 14
        警告报警 = 15
        停机报警 = 16
        跳闸报警 = 17
        关于 = 18
        同样的设置已经存在输入口 = 19
        确认将配置写入模块_非专业人员请勿操作 = 20
        清除历史记录失败 = 21
        清除历史记录成功 = 22
        读取配置数据错误 = 23
        初始化配置文件不存在_请与厂家联系 = 24
        修改 = 25
        的默认配置后再重新起动 = 26
        初始化错误 = 27
        保存 = 28
        文件保存成功 = 29
        文件不存在 = 30
        缺少字库文件_请与厂家联系 = 31
        保存历史记录成功 = 32
        没有要保存的内容 = 33
        新建 = 34
        密码输入不一致 = 35
        密码错误或无权操作 = 36
        跳闸不停机 = 37
        字库不正确_请与厂家联系 = 38
        确定要取消 = 39
        读历史记录成功 = 40
        读历史记录失败 = 41
        开停机事件 = 42
        停机报警事件 = 43
        跳闸停机报警 = 44
        网络检测失败 = 45
        跳闸不停机报警 = 46
        输入显示内容 = 47
        输入站点信息 = 48
        退出 = 49
        输入传感器名称 = 50
        是否打开此应用程序 = 51
        打印完毕 = 52
        打印发生错误 = 53
        用户自定标签中存在以下新的字符_您可以通过USB连接后写入_或者您选择其它字符代替 = 54
        输入维护报警显示字符串 = 55
        文件错误请与厂家联系 = 56
        该型号控制器的测试软件尚未上传 = 57
        网络连接超时 = 58
        通讯已连接是否读取配置 = 59
    End Enum

    ''' <summary>
    ''' Engine types. The code 00 to 50 in each text equals the index, and the 保留 entries hold the
    ''' reserved codes so every named engine keeps its code. EngineType_E must match this table
    ''' entry for entry, 51 entries in all.
    ''' </summary>
    Public EngineType_C() As String = {"00 普通机组",
                                        "01 通用J1939机组",
                                        "02 Cummins ISB", _
                                        "03 Cummins-CM850", _
                                        "04 Cummins-QSK - Modbus", _
                                        "05 Cummins-QST - Modbus", _
                                        "06 Cummins-QSX - Modbus", _
                                        "07 Cummins QSX15 - CM570", _
                                        "08 Cummins-CM850-PCC13XX", _
                                        "09 Cummins-QSZ13", _
                                        "10 Perkins", _
                                        "11 Perkins-1100", _
                                        "12 保留", _
                                        "13 保留", _
                                        "14 Volvo", _
                                        "15 Volvo-EMS2", _
                                        "16 Volvo-EMS2b", _
                                        "17 VolvoEDC4", _
                                        "18 保留", _
                                        "19 保留", _
                                        "20 Scania", _
                                        "21 Scania-kw2000", _
                                        "22 Scania-kw2k-coo", _
                                        "23 保留", _
                                        "24 保留", _
                                        "25 John Deere", _
                                        "26 mtu-ADEC", _
                                        "27 mtu-ADEC-SAM", _
                                        "28 mtu-MDEC-303", _
                                        "29 mtu-MDEC-304", _
                                        "30 保留", _
                                        "31 保留", _
                                        "32 BOSCH", _
                                        "33 保留", _
                                        "34 GTSC1", _
                                        "35 MTSC1", _
                                        "36 BOSCH-YuChai", _
                                        "37 BOSCH-WeiChai", _
                                        "38 YuChai-LMB", _
                                        "39 保留", _
                                        "40 保留", _
                                        "41 保留", _
                                        "42 保留", _
                                        "43 保留", _
                                        "44 保留", _
                                        "45 保留", _
                                        "46 保留", _
                                        "47 保留", _
                                        "48 保留", _
                                        "49 保留", _
                                        "50 保留"}

    ''' <summary>
    ''' English engine types, the same 51 entries in the same order as EngineType_C.
    ''' </summary>
    Public EngineType_E() As String = {"00 Conventional Engine",
                                        "01 General J1939",
                                        "02 Cummins ISB", _
                                        "03 Cummins-CM850", _
                                        "04 Cummins-QSK-Modbus", _
                                        "05 Cummins-QST-Modbus", _
                                        "06 Cummins-QSX-Modbus", _
                                        "07 Cummins QSX15-CM570", _
                                        "08 Cummins-CM850-PCC13XX", _
                                        "09 Cummins-QSZ13", _
                                        "10 Perkins", _
                                        "11 Perkins-1100", _
                                        "12 Reserved", _
                                        "13 Reserved", _
                                        "14 Volvo", _
                                        "15 Volvo-EMS2", _
                                        "16 Volvo-EMS2b", _
                                        "17 VolvoEDC4", _
                                        "18 Reserved", _
                                        "19 Reserved", _
                                        "20 Scania", _
                                        "21 Scania-kw2000", _
                                        "22 Scania-kw2k-coo", _
                                        "23 Reserved", _
                                        "24 Reserved", _
                                        "25 John Deere", _
                                        "26 mtu-ADEC", _
                                        "27 mtu-ADEC-SAM", _
                                        "28 mtu-MDEC-303", _
                                        "29 mtu-MDEC-304", _
                                        "30 Reserved", _
                                        "31 Reserved", _
                                        "32 BOSCH", _
                                        "33 Reserved", _
                                        "34 GTSC1", _
                                        "35 MTSC1", _
                                        "36 BOSCH-YuChai", _
                                        "37 BOSCH-WeiChai", _
                                        "38 YuChai-LMB", _
                                        "39 Reserved", _
                                        "40 Reserved", _
                                        "41 Reserved", _
                                        "42 Reserved", _
                                        "43 Reserved", _
                                        "44 Reserved", _
                                        "45 Reserved", _
                                        "46 Reserved", _
                                        "47 Reserved", _
                                        "48 Reserved", _
                                        "49 Reserved", _
                                        "50 Reserved"}

    ''' <summary>
    ''' Alarm action texts with five choices. Action_C1 and Action_C2 share indices 0 and 1 with
    ''' this table but differ after that. Index 2 is 跳闸停机 here and in Action_C1, but 无动作 in
    ''' Action_C2. An index chosen from one table only reads correctly against that table.
    ''' </summary>
    Public Action_C() As String = {"警告", "报警停机", "跳闸停机", "跳闸不停机", "指示"}
    ''' <summary>
    ''' English labels for the five Action_C choices, read with the same index. "ELE Trip" at index
    ''' 2 stands for trip with shutdown (跳闸停机), and plain "Trip" at index 3 stands for trip without
    ''' shutdown (跳闸不停机). The two Chinese texts differ only by 不, so any relabelling must keep that
    ''' distinction. Index 4, "Indication", has no counterpart in Action_E1 or Action_E2.
    ''' </summary>
    Public Action_E() As String = {"Warn", "Shutdown", "ELE Trip", "Trip", "Indication"}

    ''' <summary>
    ''' The first four entries of Action_C in the same order, without 指示. An index taken from here
    ''' names the same action in Action_C.
    ''' </summary>
    Public Action_C1() As String = {"警告", "报警停机", "跳闸停机", "跳闸不停机"}
    ''' <summary>
    ''' English half of the four-choice table, where indices 0 to 3 match Action_E exactly. A value
    ''' of 4 (Indication) is valid for Action_E but raises IndexOutOfRangeException here. A setting
    ''' saved from the five-choice list therefore cannot be shown through this pair without a range
    ''' check.
    ''' </summary>
    Public Action_E1() As String = {"Warn", "Shutdown", "ELE Trip", "Trip"}

    ''' <summary>
    ''' Only three choices. Index 2 means no action here, unlike index 2 in Action_C and Action_C1.
    ''' </summary>
    Public Action_C2() As String = {"警告", "报警停机", "无动作"}
    ''' <summary>
    ''' English for Action_C2. Index 2 reads "None" here but "ELE Trip" in Action_E and Action_E1. A
    ''' stored 2 therefore shows either as no action or as trip with shutdown, depending on which
    ''' pair reads it. Only indices 0 and 1 agree across all three English tables.
    ''' </summary>
    Public Action_E2() As String = {"Warn", "Shutdown", "None"}

    ''' <summary>
    ''' Communication port roles, where index 4 is reserved. Conn_E follows the same order.
    ''' </summary>
    Public Conn_C() As String = {"监控通信", "扩展通信", "ECU通信", "模块间通信", "保留"}
    ''' <summary>
    ''' The same five port roles as Conn_C at the same indices, so index 2 is "ECU Comm" in both
    ''' languages. Any index outside 0 to 4 raises IndexOutOfRangeException in either array.
    ''' </summary>
    Public Conn_E() As String = {"Monitor Comm", "Extend Comm", "ECU Comm", "Models Comm", "Reserved"}

    ''' <summary>
    ''' Three operating modes: 0 stop, 1 manual and 2 auto. Their order matches output functions
    ''' 230, 231 and 233 in Output_C, but their numbers do not. Output_C puts manual test at 232,
    ''' between manual and auto. Adding 230 to an index here gives the right output code for stop
    ''' and manual only: 2 + 230 = 232 is the manual-test output, not auto.
    ''' </summary>
    Public ShangDianModule_C() As String = {"停机模式", "手动模式", "自动模式"}

    ''' <summary>
    ''' English modes in the order of ShangDianModule_C, so index 1 is "Manual Mode" in both. There
    ''' are three entries, so an index of 3 or more has no text.
    ''' </summary>
    Public ShangDianModule_E() As String = {"Stop Mode", "Manual Mode", "Auto Mode"}

    ''' <summary>
    ''' Language choices by index: 0 Simplified Chinese, 1 English, 2 other. Every text table in
    ''' this module is either a _C and _E pair or a single shared list. No array in this module
    ''' alone can therefore serve a choice of 2.
    ''' </summary>
    Public Language_C() As String = {"简体中文", "英文", "其他"}
    ''' <summary>
    ''' English names for the same three languages, index for index with Language_C. The two arrays
    ''' are written in different languages, so a selected text looked up by string in the other
    ''' array never matches; match by index instead.
    ''' </summary>
    Public Language_E() As String = {"Chinese", "English", "Other"}

    ''' <summary>
    ''' Index 0 is definite-time delay and 1 is inverse-time delay. DelayType_E labels the same two
    ''' choices "Unchange" and "Multiply", in that order.
    ''' </summary>
    Public DelayType_C() As String = {"定时限延时", "反时限延时"}
    ''' <summary>
    ''' English labels read with the same index as DelayType_C. "Unchange" marks the definite-time
    ''' delay, which stays at its set value. "Multiply" marks the inverse-time delay, which shortens
    ''' as the measured value rises further above its limit. A stored 0 or 1 shows the same choice
    ''' in either language, and any other value has no text.
    ''' </summary>
    Public DelayType_E() As String = {"Unchange", "Multiply"}

    ''' <summary>
    ''' 0 means without load and 1 means with load. A Boolean converted to Integer does not index
    ''' this array correctly: in VB, CInt(True) is -1, which raises IndexOutOfRangeException, while
    ''' CInt(False) is 0. Pick the text with If(flag, 1, 0) or with a stored 0/1 value.
    ''' </summary>
    Public DaiZai_C() As String = {"不带载", "带载"}
    ''' <summary>
    ''' English for DaiZai_C at the same two indices: "Not-Load" at 0 and "Load" at 1. The Boolean
    ''' caution for DaiZai_C applies here as well.
    ''' </summary>
    Public DaiZai_E() As String = {"Not-Load", "Load"}

    ''' <summary>
    ''' Schedule cycles: 0 monthly, 1 weekly, 2 daily and 3 custom weekly. Custom weekly is its own
    ''' index, not a variant of index 1. A check for weekly scheduling that tests index 1 alone does
    ''' not match the custom weekly choice.
    ''' </summary>
    Public Cycle_C() As String = {"每月", "每周", "每天", "自定义每周"}
    ''' <summary>
    ''' English cycles at the same four indices as Cycle_C. An index of 4 or more has no text in
    ''' either array.
    ''' </summary>
    Public Cycle_E() As String = {"Monthly", "Weekly", "Daily", "Custom Weekly"}

    ''' <summary>
    ''' Sunday comes first, matching System.DayOfWeek numbering (Sunday = 0 to Saturday = 6). A
    ''' DayOfWeek value converted to Integer therefore indexes the right day here and in Week_E.
    ''' </summary>
    Public Week_C() As String = {"星期日", "星期一", "星期二", "星期三", "星期四", "星期五", "星期六"}
    ''' <summary>
    ''' Seven days with Sunday at 0, as in Week_C. For example, a date whose DayOfWeek is Wednesday
    ''' converts to 3 and reads "Wednesday" here and 星期三 in Week_C. ISO 8601 numbering agrees for
    ''' Monday to Saturday (1 to 6) but gives Sunday 7, which raises IndexOutOfRangeException here.
    ''' </summary>
    Public Week_E() As String = {"Sunday", "Monday", "Tuesday", "Wednesday", "Thursday", "Friday", "Saturday"}

    ''' <summary>
    ''' Input functions. There are 51 entries, and the code 00 to 50 in each text equals the index.
    ''' Reserved slots keep later functions at their codes. Input_E matches this table entry for
    ''' entry.
    ''' </summary>
    Public Input_C() As String = {"00 用户自定义", _
                               "01 保留", _
                               "02 报警静音", _
                               "03 报警复位", _
                               "04 60Hz选择", _
                               "05 灯测试", _
                               "06 面板按键禁止", _
                               "07 保留", _
                               "08 低速模式", _
                               "09 自动停机禁止", _
                               "10 自动开机禁止", _
                               "11 定时开机禁止", _
                               "12 保留", _
                               "13 发电合闸状态输入", _
                               "14 发电带载禁止", _
                               "15 市电合闸状态输入", _
                               "16 市电带载禁止", _
                               "17 自动模式输入", _
                               "18 自动模式失效", _
                               "19 保留", _
                               "20 保留", _
                               "21 禁止报警停机", _
                               "22 仪表模式", _
                               "23 保留", _
                               "24 复位维护时间", _
                               "25 保留", _
                               "26 温度高停机输入", _
                               "27 油压低停机输入", _
                               "28 远程开机(带载)", _
                               "29 远程开机(不带载)", _
                               "30 手动开机输入", _
                               "31 模拟上翻按键", _
                               "32 模拟下翻按键", _
                               "33 模拟停机按键", _
                               "34 模拟手动按键", _
                               "35 模拟手动试机按键", _
                               "36 模拟自动按键", _
                               "37 模拟起动按键", _
                               "38 模拟发电合分闸按键", _
                               "39 模拟市电合分闸按键", _
                               "40 升速脉冲输入", _
                               "41 降速脉冲输入", _
                               "42 回怠速脉冲输入", _
                               "43 模拟翻页按键", _
                               "44 保留", _
                               "45 模拟市电正常", _
                               "46 模拟市电异常", _
                               "47 选择性配置1有效", _
                               "48 选择性配置2有效", _
                               "49 选择性配置3有效", _
                               "50 保留"}

    ''' <summary>
    ''' English input functions, in the same order and count as Input_C.
    ''' </summary>
    Public Input_E() As String = {"00 User Configured", _
                                    "01 Reserved", _
                                    "02 Alarm Mute", _
                                    "03 Reset Alarm", _
                                    "04 60Hz Select", _
                                    "05 Lamp Test", _
                                    "06 Panel Lock", _
                                    "07 Reserved", _
                                    "08 Idle Control Mode", _
                                    "09 Inhibit Auto Stop", _
                                    "10 Inhibit Auto Start", _
                                    "11 Inhibit Scheduled", _
                                    "12 Reserved", _
                                    "13 Aux Gens Closed", _
                                    "14 Inhibit Gens Load", _
                                    "15 Aux Mains Closed", _
                                    "16 Inhibit Mains Load", _
                                    "17 Auto Mode Lock", _
                                    "18 Auto Mode Invalid", _
                                    "19 Reserved", _
                                    "20 Reserved", _
                                    "21 Inhibit Alarm Stop ", _
                                    "22 Aux Instrument Mode", _
                                    "23 Reserved", _
                                    "24 Reset Maintenance", _
                                    "25 Reserved", _
                                    "26 Aux High Temp", _
                                    "27 Aux Low OP", _
                                    "28 Remote Start On Load", _
                                    "29 Remote Start Off Load", _
                                    "30 Aux Manual Start", _
                                    "31 Simulate Up Key", _
                                    "32 Simulate Down Key", _
                                    "33 Simulate Stop Key", _
                                    "34 Simulate Manual Key", _
                                    "35 Simulate Manual Test Key", _
                                    "36 Simulate Auto Key", _
                                    "37 Simulate Start Key", _
                                    "38 Simulate Gens Load Key", _
                                    "39 Simulate Mains Load Key", _
                                    "40 Rise Speed Pulse In", _
                                    "41 Drop Speed Pulse In", _
                                    "42 Idle Pulse Input", _
                                    "43 Simulate Page Key", _
                                    "44 Reserved", _
                                    "45 Aux Mains OK", _
                                    "46 Aux Mains Fail", _
                                    "47 Configuration 1", _
                                    "48 Configuration 2", _
                                    "49 Configuration 3", _
                                    "50 Reserved"}

    ''' <summary>
    ''' Input activation sense: at 0 the input counts as active when its contact closes, and at 1
    ''' when it opens. Only 0 and 1 have text.
    ''' </summary>
    Public InputAv_C() As String = {"闭合有效", "断开有效"}
    ''' <summary>
    ''' English for InputAv_C at the same two indices. "Close Activate" is 0 and "Open Activate" is
    ''' 1.
    ''' </summary>
    Public InputAv_E() As String = {"Close Activate", "Open Activate"}

    ''' <summary>
    ''' When an input is acted on: 0 after the safety delay, 1 from the start of cranking, 2 always,
    ''' 3 never.
    ''' </summary>
    Public InputRanage_C() As String = {"安全延时后有效", "起动开始有效", "一直有效", "无效"}
    ''' <summary>
    ''' English for the four InputRanage_C choices, read with the same index: 0 "From Safety on", 1
    ''' "From Crank", 2 "Always", 3 "Never". Index 4 or above has no text in either array.
    ''' </summary>
    Public InputRanage_E() As String = {"From Safety on", "From Crank", "Always", "Never"}

    ''' <summary>
    ''' Index 0 is a normally open output and 1 is normally closed. OutputAv_E names them "Open" and
    ''' "Close", in the same order.
    ''' </summary>
    Public OutputAv_C() As String = {"常开输出", "常闭输出"}
    ''' <summary>
    ''' English labels for OutputAv_C. "Open" at index 0 is the normally open output, and "Close" at
    ''' index 1 is the normally closed one. Each word describes the contact's resting state, not an
    ''' action the output performs.
    ''' </summary>
    Public OutputAv_E() As String = {"Open", "Close"}

    ''' <summary>
    ''' Output functions 000 to 239. Each code is written into its text and equals the array index,
    ''' so the 240 entries must stay contiguous. The 保留 entries keep every later function at its own
    ''' code, and removing one would shift all later texts. Output_E mirrors this table entry for
    ''' entry.
    ''' </summary>
    Public Output_C() As String = {"000 未使用", _
                                    "001 自定义时间段输出1", _
                                    "002 自定义时间段输出2", _
                                    "003 自定义时间段输出3", _
                                   "004 自定义时间段输出4", _
                                    "005 自定义时间段输出5", _
                                    "006 自定义时间段输出6", _
                                    "007 自定义输出组合输出1", _
                                    "008 自定义输出组合输出2", _
                                    "009 自定义输出组合输出3", _
                                   "010 自定义输出组合输出4", _
                                    "011 自定义输出组合输出5", _
                                    "012 自定义输出组合输出6", _
                                    "013 保留", _
                                    "014 机油泵控制", _
                                    "015 保留", _
                                    "016 保留", _
                                    "017 风门控制", _
                                    "018 音响报警", _
                                   "019 百叶窗控制", _
                                    "020 燃油泵控制", _
                                   "021 加热器控制", _
                                    "022 冷却器控制", _
                                    "023 预供燃油输出", _
                                    "024 发电机充磁输出", _
                                    "025 机油预润滑输出", _
                                    "026 远程通信控制", _
                                    "027 GSM电源", _
                                    "028 保留", _
                                    "029 发电合闸输出", _
                                    "030 分闸输出", _
                                    "031 市电合闸输出", _
                                    "032 保留", _
                                    "033 起动继电器输出", _
                                    "034 燃油继电器输出", _
                                    "035 怠速控制", _
                                    "036 升速输出", _
                                    "037 降速输出", _
                                    "038 得电停机控制", _
                                    "039 脉冲降速输出", _
                                    "040 ECU停机", _
                                    "041 ECU电源", _
                                    "042 脉冲升速输出", _
                                    "043 起动成功输出", _
                                    "044 发电正常输出", _
                                    "045 发电有效", _
                                    "046 市电正常输出", _
                                    "047 全速输出", _
                                    "048 公共报警", _
                                    "049 公共跳闸停机报警", _
                                   "050 公共停机报警", _
                                    "051 公共跳闸不停机报警", _
                                    "052 公共警告报警", _
                                    "053 保留", _
                                    "054 电池电压过高", _
                                    "055 电池电压过低", _
                                    "056 充电失败", _
                                    "057 保留", _
                                    "058 保留", _
                                    "059 保留", _
                                    "060 ECU警告报警", _
                                   "061 ECU停机报警", _
                                   "062 ECU通信失败", _
                                   "063 保留", _
                                   "064 保留", _
                                   "065 保留", _
                                   "066 保留", _
                                   "067 保留", _
                                   "068 保留", _
                                   "069 输入口1有效", _
                                   "070 输入口2有效", _
                                   "071 输入口3有效", _
                                   "072 输入口4有效", _
                                   "073 输入口5有效", _
                                   "074 输入口6有效", _
                                   "075 输入口7有效", _
                                   "076 保留", _
                                   "077 保留", _
                                   "078 保留", _
                                   "079 保留", _
                                   "080 保留", _
                                   "081 保留", _
                                   "082 保留", _
                                   "083 保留", _
                                   "084 保留", _
                                   "085 保留", _
                                   "086 保留", _
                                   "087 保留", _
                                   "088 保留", _
                                   "089 保留", _
                                   "090 保留", _
                                   "091 保留", _
                                   "092 保留", _
                                   "093 保留", _
                                   "094 保留", _
                                   "095 保留", _
                                   "096 保留", _
                                   "097 保留", _
                                   "098 保留", _
                                   "099 紧急停机报警", _
                                   "100 起动失败报警", _
                                   "101 停机失败警告", _
                                   "102 欠速警告", _
                                   "103 欠速停机", _
                                   "104 超速警告", _
                                   "105 超速停机报警", _
                                   "106 保留", _
                                   "107 保留", _
                                   "108 保留", _
                                   "109 发电过频警告", _
                                   "110 发电过频停机", _
                                   "111 发电过压警告", _
                                   "112 发电过压停机", _
                                   "113 发电欠频警告", _
                                   "114 发电欠频停机", _
                                   "115 发电欠压警告", _
                                   "116 发电欠压停机", _
                                   "117 发电缺相", _
                                   "118 发电逆相序", _
                                   "119 保留", _
                                   "120 过功率报警", _
                                   "121 保留", _
                                   "122 逆功率", _
                                   "123 过流报警", _
                                   "124 保留", _
                                   "125 无市电", _
                                   "126 市电过频", _
                                   "127 市电过压", _
                                   "128 市电欠频", _
                                   "129 市电欠压", _
                                   "130 市电相序错误", _
                                   "131 市电缺相", _
                                   "132 保留", _
                                   "133 保留", _
                                   "134 保留", _
                                   "135 保留", _
                                   "136 保留", _
                                   "137 保留", _
                                   "138 保留", _
                                   "139 高温度警告", _
                                   "140 低温度警告", _
                                   "141 高温度停机报警", _
                                   "142 保留", _
                                   "143 低油压警告", _
                                   "144 低油压停机", _
                                   "145 油压传感器开路", _
                                   "146 保留", _
                                   "147 低燃油位", _
                                   "148 保留", _
                                   "149 保留", _
                                   "150 可编程传感器1高警告", _
                                   "151 可编程传感器1低警告", _
                                   "152 可编程传感器1高停机", _
                                   "153 可编程传感器1低停机", _
                                   "154 可编程传感器2高警告", _
                                   "155 可编程传感器2低警告", _
                                   "156 可编程传感器2高停机", _
                                   "157 可编程传感器2低停机", _
                                   "158 保留", _
                                   "159 保留", _
                                   "160 保留", _
                                   "161 保留", _
                                   "162 保留", _
                                   "163 保留", _
                                   "164 保留", _
                                   "165 保留", _
                                   "166 保留", _
                                   "167 保留", _
                                   "168 保留", _
                                   "169 保留", _
                                   "170 保留", _
                                   "171 保留", _
                                   "172 保留", _
                                   "173 保留", _
                                   "174 保留", _
                                   "175 保留", _
                                   "176 保留", _
                                   "177 保留", _
                                   "178 保留", _
                                   "179 保留", _
                                   "180 保留", _
                                   "181 保留", _
                                   "182 保留", _
                                   "183 保留", _
                                   "184 保留", _
                                   "185 保留", _
                                   "186 保留", _
                                   "187 保留", _
                                   "188 保留", _
                                   "189 保留", _
                                   "190 保留", _
                                   "191 保留", _
                                   "192 保留", _
                                   "193 保留", _
                                   "194 保留", _
                                   "195 保留", _
                                   "196 保留", _
                                   "197 保留", _
                                   "198 保留", _
                                   "199 保留", _
                                   "200 保留", _
                                   "201 保留", _
                                   "202 保留", _
                                   "203 保留", _
                                   "204 保留", _
                                   "205 保留", _
                                   "206 保留", _
                                   "207 保留", _
                                   "208 保留", _
                                   "209 保留", _
                                   "210 保留", _
                                   "211 保留", _
                                   "212 保留", _
                                   "213 保留", _
                                   "214 保留", _
                                   "215 保留", _
                                   "216 保留", _
                                   "217 保留", _
                                   "218 保留", _
                                   "219 保留", _
                                   "220 保留", _
                                   "221 保留", _
                                   "222 保留", _
                                   "223 保留", _
                                   "224 保留", _
                                   "225 保留", _
                                   "226 保留", _
                                   "227 保留", _
                                   "228 保留", _
                                   "229 保留", _
                                   "230 系统在停机模式", _
                                   "231 系统在手动模式", _
                                   "232 系统在手动试机模式", _
                                   "233 系统在自动模式", _
                                   "234 发电带载指示", _
                                   "235 市电带载指示", _
                                   "236 保留", _
                                   "237 保留", _
                                   "238 保留", _
                                   "239 保留"}

    ''' <summary>
    ''' English output functions, 240 entries in the order of Output_C.
    ''' </summary>
    Public Output_E() As String = {"000 Not Used", _
                                    "001 Custom Period 1", _
                                    "002 Custom Period 2", _
                                    "003 Custom Period 3", _
                                    "004 Custom Period 4", _
                                    "005 Custom Period 5", _
                                    "006 Custom Period 6", _
                                    "007 Custom Combined 1", _
                                    "008 Custom Combined 2", _
                                    "009 Custom Combined 3", _
                                    "010 Custom Combined 4", _
                                    "011 Custom Combined 5", _
                                    "012 Custom Combined 6", _
                                    "013 Reserved", _
                                    "014 Oil Pump Control", _
                                    "015 Reserved", _
                                    "016 Reserved", _
                                    "017 Air Flap", _
                                    "018 Audible Alarm", _
                                    "019 Louver Control", _
                                    "020 Fuel Pump Contorl", _
                                    "021 Heater Control", _
                                    "022 Cooler Control", _
                                    "023 Fuel Pre-supply", _
                                    "024 Excite Generator", _
                                    "025 Pre-lubricate", _
                                    "026 RemotePCOutput", _
                                    "027 GSM Power", _
                                    "028 Reserved", _
                                    "029 Close Generator", _
                                    "030 Open Breaker", _
                                    "031 Close Mains", _
                                    "032 Reserved", _
                                    "033 Crank Relay", _
                                    "034 Fuel Relay", _
                                    "035 Idle Control", _
                                    "036 Raise Speed", _
                                    "037 Drop Speed", _
                                    "038 ETS Contorl", _
                                    "039 Pulse Drop Speed", _
                                    "040 ECU Stop", _
                                    "041 ECU Power", _
                                    "042 Pulse Raise Speed", _
                                    "043 Crank Success", _
                                    "044 Generator OK", _
                                    "045 Generator Available", _
                                    "046 Mains OK", _
                                    "047 Loading Speed", _
                                    "048 Common Alarm", _
                                    "049 Common Ele Trip", _
                                    "050 Common Shutdown", _
                                    "051 Common Trip Alarm", _
                                    "052 Common Warn Alarm", _
                                    "053 Reserved", _
                                    "054 Battery Hight Volts", _
                                    "055 Battery Low Volts", _
                                    "056 Charge Alt Failure", _
                                    "057 Reserved", _
                                    "058 Reserved", _
                                    "059 Reserved", _
                                    "060 ECU Warn", _
                                    "061 ECU Shutdown", _
                                    "062 ECU Com Fail", _
                                    "063 Reserved", _
                                    "064 Reserved", _
                                    "065 Reserved", _
                                    "066 Reserved", _
                                    "067 Reserved", _
                                    "068 Reserved", _
                                    "069 Aux Input 1 Active", _
                                    "070 Aux Input 2 Active", _
                                    "071 Aux Input 3 Active", _
                                    "072 Aux Input 4 Active", _
                                    "073 Aux Input 5 Active", _
                                    "074 Aux Input 6 Active", _
                                    "075 Aux Input 7 Active", _
                                    "076 Reserved", _
                                    "077 Reserved", _
                                    "078 Reserved", _
                                    "079 Reserved", _
                                    "080 Reserved", _
                                    "081 Reserved", _
                                    "082 Reserved", _
                                    "083 Reserved", _
                                    "084 Reserved", _
                                    "085 Reserved", _
                                    "086 Reserved", _
                                    "087 Reserved", _
                                    "088 Reserved", _
                                    "089 Reserved", _
                                    "090 Reserved", _
                                    "091 Reserved", _
                                    "092 Reserved", _
                                    "093 Reserved", _
                                    "094 Reserved", _
                                    "095 Reserved", _
                                    "096 Reserved", _
                                    "097 Reserved", _
                                    "098 Reserved", _
                                    "099 Emergency Stop", _
                                    "100 Failed To Start", _
                                    "101 Failed To Stop", _
                                    "102 Under Speed Warn", _
                                    "103 Under Speed Shutdown", _
                                    "104 Over Speed Warn", _
                                    "105 Over Speed Shutdown", _
                                    "106 Reserved", _
                                    "107 Reserved", _
                                    "108 Reserved", _
                                    "109 Gens Over Freq Warn", _
                                    "110 Gens Over Freq Shutdown", _
                                    "111 Gens Over Voltage Warn", _
                                    "112 Gens Over Volt Shutdown", _
                                    "113 Gens Low Freq Warn", _
                                    "114 Gens Low Freq Shutdown", _
                                    "115 Gens Low Voltage Warn", _
                                    "116 Gens Low Voltage Shutdown", _
                                    "117 Gens Loss Of Phase", _
                                    "118 Gens Reverse Phase", _
                                    "119 Reserved", _
                                    "120 Over Power", _
                                    "121 Reserved", _
                                    "122 Reverse power", _
                                    "123 Over Current", _
                                    "124 Reserved", _
                                    "125 Mains Inactive", _
                                    "126 Mains Over Freq", _
                                    "127 Mains Over Volt", _
                                    "128 Mains Under Freq", _
                                    "129 Mains Under Volt", _
                                    "130 Mains Reverse Phase", _
                                    "131 Mains Loss Of Phase", _
                                    "132 Reserved", _
                                    "133 Reserved", _
                                    "134 Reserved", _
                                    "135 Reserved", _
                                    "136 Reserved", _
                                    "137 Reserved", _
                                    "138 Reserved", _
                                    "139 High Temp Warn", _
                                    "140 Low Temp Warn", _
                                    "141 High Temp Shutdown", _
                                    "142 Reserved", _
                                    "143 Low Oil Pressure Warn", _
                                    "144 Low Oil Pressure Shutdown", _
                                    "145 Oil Pressure Sensor Open", _
                                    "146 Reserved", _
                                    "147 Low Level Warn", _
                                    "148 Reserved", _
                                    "149 Reserved", _
                                    "150 Config 1 High Warn", _
                                    "151 Config 1 Low Warn", _
                                    "152 Config 1 High Shutdown", _
                                    "153 Config 1 Low Shutdown", _
                                    "154 Config 2 High Warn", _
                                    "155 Config 2 Low Warn", _
                                    "156 Config 2 High Shutdown", _
                                    "157 Config 2 Low Shutdown", _
                                    "158 Reserved", _
                                    "159 Reserved", _
                                    "160 Reserved", _
                                    "161 Reserved", _
                                    "162 Reserved", _
                                    "163 Reserved", _
                                    "164 Reserved", _
                                    "165 Reserved", _
                                    "166 Reserved", _
                                    "167 Reserved", _
                                    "168 Reserved", _
                                    "169 Reserved", _
                                    "170 Reserved", _
                                    "171 Reserved", _
                                    "172 Reserved", _
                                    "173 Reserved", _
                                    "174 Reserved", _
                                    "175 Reserved", _
                                    "176 Reserved", _
                                    "177 Reserved", _
                                    "178 Reserved", _
                                    "179 Reserved", _
                                    "180 Reserved", _
                                    "181 Reserved", _
                                    "182 Reserved", _
                                    "183 Reserved", _
                                    "184 Reserved", _
                                    "185 Reserved", _
                                    "186 Reserved", _
                                    "187 Reserved", _
                                    "188 Reserved", _
                                    "189 Reserved", _
                                    "190 Reserved", _
                                    "191 Reserved", _
                                    "192 Reserved", _
                                    "193 Reserved", _
                                    "194 Reserved", _
                                    "195 Reserved", _
                                    "196 Reserved", _
                                    "197 Reserved", _
                                    "198 Reserved", _
                                    "199 Reserved", _
                                    "200 Reserved", _
                                    "201 Reserved", _
                                    "202 Reserved", _
                                    "203 Reserved", _
                                    "204 Reserved", _
                                    "205 Reserved", _
                                    "206 Reserved", _
                                    "207 Reserved", _
                                    "208 Reserved", _
                                    "209 Reserved", _
                                    "210 Reserved", _
                                    "211 Reserved", _
                                    "212 Reserved", _
                                    "213 Reserved", _
                                    "214 Reserved", _
                                    "215 Reserved", _
                                    "216 Reserved", _
                                    "217 Reserved", _
                                    "218 Reserved", _
                                    "219 Reserved", _
                                    "220 Reserved", _
                                    "221 Reserved", _
                                    "222 Reserved", _
                                    "223 Reserved", _
                                    "224 Reserved", _
                                    "225 Reserved", _
                                    "226 Reserved", _
                                    "227 Reserved", _
                                    "228 Reserved", _
                                    "229 Reserved", _
                                    "230 In Stop Mode", _
                                    "231 In Manual Mode", _
                                    "232 In Manual Test Mode", _
                                    "233 In Auto Mode", _
                                    "234 Generator On Load", _
                                    "235 Mains On Load", _
                                    "236 Reserved", _
                                    "237 Reserved", _
                                    "238 Reserved", _
                                    "239 Reserved"}

    ''' <summary>
    ''' Index 0 closes when inactive and 1 closes when active. Av_E uses the shorter "Invalid" and
    ''' "Valid" for the same two.
    ''' </summary>
    Public Av_C() As String = {"无效时闭合", "有效时闭合"}
    ''' <summary>
    ''' English for Av_C. "Invalid" at 0 stands for closing while inactive, and "Valid" at 1 for
    ''' closing while active. The English drops the word for closing, so each text reads correctly
    ''' only together with Av_C's meaning for that index.
    ''' </summary>
    Public Av_E() As String = {"Invalid", "Valid"}

    ''' <summary>
    ''' Sensor kinds by index, where 0 means unused. SensorType_E names kinds 2 and 3 as oil
    ''' pressure and fuel level sensors.
    ''' </summary>
    Public SensorType_C() As String = {"不使用", "温度传感器", "压力传感器", "液位传感器"}
    ''' <summary>
    ''' English sensor kinds at the same four indices, with index 0 "Not Used". The three curve
    ''' tables below, Temperature_C, Pressure_C and Percentage_C, also give code 0 the text for not
    ''' used. A kind of 0 and a curve code of 0 therefore both produce a not-used text.
    ''' </summary>
    Public SensorType_E() As String = {"Not Used", "Temperature Sensor", "Oil Pressure Sensor", "Fuel Level Sensor"}

    ''' <summary>
    ''' Temperature sensor curves. Codes 0 to 15 equal the index, so all 16 entries must stay in
    ''' place. The same code names a different curve in each sensor table: 3 is VDO here but SGD in
    ''' Percentage_C.
    ''' </summary>
    Public Temperature_C() As String = {"0 不使用",
                                         "1 自定义电阻曲线",
                                         "2 自定义4-20mA曲线(需定制)",
                                         "3 VDO",
                                         "4 CURTIS",
                                         "5 VOLVO-EC",
                                         "6 DATCON",
                                         "7 SGX",
                                         "8 SGD",
                                         "9 SGH",
                                         "10 PT100",
                                         "11 保留",
                                         "12 保留",
                                         "13 保留",
                                         "14 保留",
                                         "15 保留"}


    ''' <summary>
    ''' English temperature curves, 16 entries matched to Temperature_C by index. The code at the
    ''' front of each text is not zero-padded ("3 VDO", "10 PT100"), unlike the three-digit output
    ''' codes. Sorting these texts as strings therefore places "10 PT100" between "1 Custom Res
    ''' Curve" and "2 Custom 4-20mA Curve(Customized)". Keep the entries in array order, not text
    ''' order. Codes 11 to 15 are reserved.
    ''' </summary>
    Public Temperature_E() As String = {"0 Not Used",
                                         "1 Custom Res Curve",
                                         "2 Custom 4-20mA Curve(Customized)",
                                         "3 VDO",
                                         "4 CURTIS",
                                         "5 VOLVO-EC",
                                         "6 DATCON",
                                         "7 SGX",
                                         "8 SGD",
                                         "9 SGH",
                                         "10 PT100",
                                         "11 Reserved",
                                         "12 Reserved",
                                         "13 Reserved",
                                         "14 Reserved",
                                         "15 Reserved"}

    ''' <summary>
    ''' Pressure sensor curves with the same 16-slot layout as Temperature_C. Codes 0 to 9 name the
    ''' same curves as there, with VDO and DATCON marked 10Bar. Code 10 is reserved here, where
    ''' Temperature_C has PT100.
    ''' </summary>
    Public Pressure_C() As String = {"0 不使用",
                                     "1 自定义电阻曲线",
                                     "2 自定义4-20mA曲线(需定制)",
                                     "3 VDO 10Bar",
                                     "4 CURTIS",
                                     "5 VOLVO-EC",
                                     "6 DATCON 10Bar",
                                     "7 SGX",
                                     "8 SGD",
                                     "9 SGH",
                                     "10 保留",
                                     "11 保留",
                                     "12 保留",
                                     "13 保留",
                                     "14 保留",
                                     "15 保留"}
    ''' <summary>
    ''' English pressure curves, index for index with Pressure_C, with "10Bar" on codes 3 and 6 as
    ''' in the Chinese. In the first eleven entries, this table differs from Temperature_E only by
    ''' those two suffixes and by code 10. Code 10 is PT100 there and Reserved here, so a code
    ''' chosen as a temperature curve reads differently when shown through this table.
    ''' </summary>
    Public Pressure_E() As String = {"0 Not Used",
                                   "1 Custom Res Curve",
                                   "2 Custom 4-20mA Curve(Customized)",
                                   "3 VDO 10Bar",
                                   "4 CURTIS",
                                   "5 VOLVO-EC",
                                   "6 DATCON 10Bar",
                                   "7 SGX",
                                   "8 SGD",
                                   "9 SGH",
                                   "10 Reserved",
                                   "11 Reserved",
                                   "12 Reserved",
                                   "13 Reserved",
                                   "14 Reserved",
                                   "15 Reserved"}

    ''' <summary>
    ''' Level sensor curves. Only codes 0 to 4 are named, and SGD and SGH sit at 3 and 4 rather than
    ''' at 8 and 9 as in Temperature_C and Pressure_C.
    ''' </summary>
    Public Percentage_C() As String = {"0 不使用",
                                     "1 自定义电阻曲线",
                                     "2 自定义4-20mA曲线(需定制)",
                                     "3 SGD",
                                     "4 SGH",
                                     "5 保留",
                                     "6 保留",
                                     "7 保留",
                                     "8 保留",
                                     "9 保留",
                                     "10 保留",
                                     "11 保留",
                                     "12 保留",
                                     "13 保留",
                                     "14 保留",
                                     "15 保留"}
    ''' <summary>
    ''' English level-sensor curves, index for index with Percentage_C, where every code above 4 is
    ''' reserved. For example, code 8 is SGD in Temperature_E and Pressure_E but Reserved here. SGD
    ''' is code 3 here, while code 3 is VDO in the other two tables. A curve code names a curve only
    ''' when it is read against the right table.
    ''' </summary>
    Public Percentage_E() As String = {"0 Not Used",
                                        "1 Custom Res Curve",
                                        "2 Custom 4-20mA Curve(Customized)",
                                        "3 SGD",
                                        "4 SGH",
                                        "5 Reserved",
                                        "6 Reserved",
                                        "7 Reserved",
                                        "8 Reserved",
                                        "9 Reserved",
                                        "10 Reserved",
                                        "11 Reserved",
                                        "12 Reserved",
                                        "13 Reserved",
                                        "14 Reserved",
                                        "15 Reserved"}

    ''' <summary>
    ''' 24 data items by index. GSMBack_E has the same 24 in the same order, so an index names the
    ''' same item in either language.
    ''' </summary>
    Public GSMBack_C() As String = {"工作模式",
                               "市电电压",
                               "发电电压",
                               "负载电流",
                               "市电频率",
                               "发电频率",
                               "有功功率",
                               "视在功率",
                               "功率因数",
                               "电池电压",
                               "D+电压",
                               "水温",
                               "油压",
                               "液位",
                               "转速",
                               "累计运行时间",
                               "油机状态",
                               "电池组电压",
                               "机房温度",
                               "ATS状态",
                               "报警状态",
                               "1#蓄电池组电压",
                               "2#蓄电池组电压",
                               "充电电流"}
    ''' <summary>
    ''' English names for the 24 items of GSMBack_C, read with the same index from 0 to 23. Battery
    ''' voltage (9), battery-group voltage at 17 ("Pile Volt", 电池组电压) and the two numbered groups'
    ''' voltages (21 and 22) are four separate items. Index 24 or above has no text.
    ''' </summary>
    Public GSMBack_E() As String = {"Works Mode",
                                    "Mains Volt",
                                    "Gens Volt",
                                    "Load Current",
                                    "Mains Freq",
                                    "Gens Freq",
                                    "Load KW",
                                    "Load kVA",
                                    "Load PF",
                                    "Battery Volt",
                                    "Charge Volt(D+)",
                                    "Water Temperature(WT)",
                                    "Oil Press(OP)",
                                    "Fuell Level",
                                    "Speed",
                                    "Total Hour",
                                    "Engine State",
                                    "Pile Volt",
                                    "Room Temperature",
                                    "ATS State",
                                    "Alarm State",
                                    "1# Acc.Voltage",
                                    "2# Acc.Voltage",
                                    "Charge Current"}

    ''' <summary>
    ''' A single Curve shared by the whole program. Its Points array is Nothing until code assigns
    ''' one.
    ''' </summary>
    Public DisCurve As Curve

    ''' <summary>
    ''' Four entries for two texts. Indices 0 and 1 both read as normal, and 2 and 3 both read as
    ''' abnormal, so every value from 0 to 3 has a text.
    ''' </summary>
    Public MainState_C() As String = {"市电正常", "市电正常", "市电异常", "市电异常"}
    ''' <summary>
    ''' English for MainState_C. Indices 0 and 1 both read "Normal", and 2 and 3 both read
    ''' "Abnormal". The text alone therefore cannot tell 0 from 1 or 2 from 3; a state of 0 and a
    ''' state of 1 both display "Normal". A value of 4 or more, or below 0, raises
    ''' IndexOutOfRangeException.
    ''' </summary>
    Public MainState_E() As String = {"Normal", "Normal", "Abnormal", "Abnormal"}

    ''' <summary>
    ''' Engine state texts for state numbers 0 to 15, following the start and stop sequence. A state
    ''' number above 15 has no text here or in EngState_E.
    ''' </summary>
    Public EngState_C() As String = {"待机",
                                    "预热",
                                    "燃油输出",
                                    "起动",
                                    "起动间隔",
                                    "安全延时",
                                    "开机怠速",
                                    "高速暖机",
                                    "准备带载",
                                    "正常运行",
                                    "高速散热",
                                    "停机怠速",
                                    "得电停机",
                                    "等待停稳",
                                    "停机失败",
                                    "停稳后"}
    ''' <summary>
    ''' English names for the 16 engine states, index for index with EngState_C. States 0 to 9 run
    ''' from standby through cranking and warm-up to "Working Order". States 10 to 15 run the stop
    ''' sequence from "Cooling Down" to "After Stop". A negative state also has no text. The 7110 DC
    ''' tables further down hold 14 states in another order, so state 9 reads "Working Order" here
    ''' but "Cooling Down" in EngState7110DC_E.
    ''' </summary>
    Public EngState_E() As String = {"Standby",
                                    "Pre-heating",
                                    "Fuel On",
                                    "Crank",
                                    "Crank Rest",
                                    "Safety On",
                                    "Start Idle",
                                    "Warming Up",
                                    "Wait For Load",
                                    "Working Order",
                                    "Cooling Down",
                                    "Stop Idle",
                                    "ETS Hold",
                                    "Wait For Stop",
                                    "Stop Failure",
                                    "After Stop"}
    ''' <summary>
    ''' Index 0 means no remote command, 1 means start and 2 means stop.
    ''' </summary>
    Public RemoteStartState_C() As String = {"无", "开机", "停机"}
    ''' <summary>
    ''' English for RemoteStartState_C: "No" at 0, "Start" at 1 and "Stop" at 2. A value of 3 or
    ''' more has no text in either array.
    ''' </summary>
    Public RemoteStartState_E() As String = {"No", "Start", "Stop"}

    ''' <summary>
    ''' Transfer switch states 0 to 16. Entries 11 to 16 cover the two battery groups. ATSState_E
    ''' matches this table in order.
    ''' </summary>
    Public ATSState_C() As String = {"负载断开",
                                 "市电带载",
                                 "发电带载",
                                 "分闸",
                                 "开关转换",
                                 "市电合闸",
                                 "发电合闸",
                                 "等待分闸",
                                 "等待发电合闸",
                                 "等待市电合闸",
                                 "正常",
                                 "1#电池组合闸",
                                 "1#电池组分闸",
                                 "2#电池组合闸",
                                 "2#电池组分闸",
                                 "1#电池组带载",
                                 "2#电池组带载"}
    ''' <summary>
    ''' English transfer switch states 0 to 16, read with the same index as ATSState_C. States 11 to
    ''' 14 are close and open for battery group 1#, then for 2#, and 15 and 16 are each group on
    ''' load. For example, state 13 reads "Acc.2# Closed" here and 2#电池组合闸 there. A state of 17 or
    ''' above has no text.
    ''' </summary>
    Public ATSState_E() As String = {"Close Load",
                                    "Mains Load",
                                    "Gens Load",
                                    "Breaker Opening",
                                    "Transfer Rest",
                                    "Mains Breaker Closed",
                                    "Gens Breaker Closed",
                                    "Wait Open",
                                    "Wait Gens Close",
                                    "Wait Mains Close",
                                    "Normal",
                                    "Acc.1# Closed",
                                    "Acc.1# Open",
                                    "Acc.2# Closed",
                                    "Acc.2# Open",
                                    "Acc.1# Load",
                                    "Acc.2# Load"}

    ''' <summary>
    ''' Two ways to end charging. Index 0 ends it on charge current and voltage together, and index
    ''' 1 ends it after a charge time.
    ''' </summary>
    Public PileStopMode_C() As String = {"充电电流 + 电压", "充电时间"}
    ''' <summary>
    ''' English for PileStopMode_C at the same indices. "Charge Delay" at 1 is the time-based
    ''' choice.
    ''' </summary>
    Public PileStopMode_E() As String = {"Charge Current + Volt", "Charge Delay"}

    ''' <summary>
    ''' Three system modes: 0 battery priority, 1 generating-set priority and 2 a system with two
    ''' battery groups. Only index 2 involves two groups. The 1# and 2# battery-group entries
    ''' elsewhere in this module use the same group numbering.
    ''' </summary>
    Public PileSysMode_C() As String = {"蓄电池优先", "机组优先", "双蓄电池组系统"}
    ''' <summary>
    ''' English for PileSysMode_C, matched index for index. "Double Acc. System" is at 2.
    ''' </summary>
    Public PileSysMode_E() As String = {"Acc. Priority", "Gen. Priority", "Double Acc. System"}

    ''' <summary>
    ''' Index 0 is interrupted supply and 1 is uninterrupted supply.
    ''' </summary>
    Public PileSwitchMode_C() As String = {"间断供电", "不间断供电"}
    ''' <summary>
    ''' English for PileSwitchMode_C at the same two indices.
    ''' </summary>
    Public PileSwitchMode_E() As String = {"Gap Power Supply", "Uninterrupted Power Supply"}

    ''' <summary>
    ''' Three control methods by index: 0 GOV, 1 PWM, 2 AVR. The Chinese entries add 控制 after each
    ''' abbreviation.
    ''' </summary>
    Public PileControl_C() As String = {"GOV控制", "PWM控制", "AVR控制"}
    ''' <summary>
    ''' English for PileControl_C, keeping only the bare abbreviations at the same indices.
    ''' </summary>
    Public PileControl_E() As String = {"GOV", "PWM", "AVR"}

    ''' <summary>
    ''' Index 0 is normal output and 1 is reversed output.
    ''' </summary>
    Public Pile_InterfaceType_C() As String = {"正向输出", "反向输出"}
    ''' <summary>
    ''' English for Pile_InterfaceType_C at the same two indices.
    ''' </summary>
    Public Pile_InterfaceType_E() As String = {"Normal Output", "Reversed Output"}

    ''' <summary>
    ''' Start-success conditions. If index + 1 is read as a set of bits (frequency 1, speed 2, oil
    ''' pressure 4), the texts line up. For example, 油压+速度 is 4 + 2 = 6 at index 5, and all three
    ''' together is 7 at index 6. Keep this order if entries are added.
    ''' </summary>
    Public Startup_C() As String = {"频率",
                                    "速度",
                                    "频率+速度",
                                    "油压",
                                    "油压+频率",
                                    "油压+速度",
                                    "油压+频率+速度"}
    ''' <summary>
    ''' The same seven conditions in the same order as Startup_C. "Speed+Freq" at index 2 is the
    ''' frequency-plus-speed case at index 2 of Startup_C.
    ''' </summary>
    Public Startup_E() As String = {"Frequency",
                                    "Speed",
                                    "Speed+Freq",
                                    "Oil Pressure",
                                    "OP+Freq",
                                    "OP+Speed",
                                    "OP+Speed+Freq"}

    ''' <summary>
    ''' These two lists have no _E partner, so the same text serves both languages.
    ''' </summary>
    Public Current_Input_Mode() As String = {"1-Iacc  2-Iload", "1-Igen  2-Iload", "1-Igen  2-Iacc"}

    ''' <summary>
    ''' Two curve types by index, 0 "4-20mA" and 1 "0-5V", shown unchanged in either language. Here
    ''' the 4-20mA text is index 0, while in the three sensor curve tables the custom 4-20mA curve
    ''' is code 2. Nothing in this module ties the two numberings together.
    ''' </summary>
    Public Current_Curve_Type() As String = {"4-20mA", "0-5V"}

#End Region

    ''' <summary>
    ''' Chinese message texts, one per info_Text member in value order. Entry 12 is a question split
    ''' over two lines with vbCrLf. The spaces inside and around entries 15 to 17 are part of the
    ''' strings.
    ''' </summary>
    Public info_Text_C() As String = {"通讯失败!",
                                      "读取数据失败!",
                                      "写入数据失败!",
                                      "文件类型错误!",
                                      "打开文件时出错!",
                                      "提示",
                                      "警告",
                                      "错误",
                                      "读取配置完成!",
                                      "模块配置写入完成!",
                                      "通讯故障",
                                      "已连接",
                                      "此次操作将会从模块中彻底删除所" & vbCrLf & "有的事件日志,你确信这样做吗?",
                                      "字符不存在,请选用其它字符!",
                                      "误差太大,不能写入!",
                                      " 警 告 报 警 ",
                                      " 停 机 报 警 ",
                                      " 跳 闸 报 警 ",
                                      "关于",
                                      "同样的设置已经存在输入口",
                                      "确认将配置写入模块?非专业人员请勿操作!",
                                      "清除历史记录失败",
                                      "清除历史记录成功",
                                      "读取配置数据错误",
                                       "初始化配置文件不存在,请与厂家联系!",
                                       "修改",
                                       "的默认配置后再重新起动!",
                                       "初始化错误",
                                       "保存",
                                       "文件保存成功!",
                                        "文件不存在",
                                        "缺少字库文件,请与厂家联系!",
                                        "保存历史记录成功",
                                        "没有要保存的内容",
                                        "此次操作将新建模块,你确信这样做吗?",
                                        "密码输入不一致!",
                                        "密码错误或无权操作!",
                                        "跳闸不停机",
                                        "字库不正确,请与厂家联系!",
                                         "确定要取消?",
                                         "读历史记录成功",
                                         "读历史记录失败",
                                         "开停机事件",
                                         "停机报警",
                                         "跳闸停机报警",
                                         "网络检测失败!",
                                         "跳闸不停机报警",
                                        "输入显示内容,如：温度高警告",
                                        "输入站点信息,如：北城区2号机组.",
                                        "你确信退出吗?",
                                        "输入传感器名称,如：温度传感器2",
                                        "已经打开此程序!",
                                        "打印完毕!",
                                        "打印发生错误!",
                                        "用户自定标签中存在以下新的字符,您可以通过USB连接后写入，或者您选择其它字符代替",
                                        "输入显示内容,如：维护时间到",
                                        "文件错误,请与厂家联系",
                                        "该型号控制器的测试软件尚未上传,请通知厂商添加!",
                                        "网络连接超时!",
                                        "通讯已连接，是否读取配置?"}

    ''' <summary>
    ''' English message texts, in the same order and count as info_Text_C. Entries 12, 20, 54 and 59
    ''' contain vbCrLf, so they span several lines wherever line breaks are honoured.
    ''' </summary>
    Public info_Text_E() As String = {"The communication failure!",
                                      "Read data failure!",
                                      "The download data failure!",
                                      "Document type mistake!",
                                      "Can't open file!",
                                      "Info",
                                      "Warn",
                                      "Error",
                                      "The data reads to complete!",
                                      "The data writes in to complete!",
                                      "COM Err",
                                      "COM OK",
                                      "This time operation will from delete all " & vbCrLf & "clearance logs thoroughly in the module, " & vbCrLf & "do you make sure to do like this?",
                                      "Character does not exist, please choose other characters!",
                                      "The error is too big so it can not write!",
                                      " WARNING ",
                                      " SHUTDOWN ",
                                      " ELRCTRICAL TRIP ",
                                      "About",
                                      "The options of the same hases already exist to input.",
                                      "You make sure config to write in the module? " & vbCrLf & "The not professional personnel pleases not the operation!",
                                      "Clear eventLog failure!",
                                      "Clear eventLog complete!",
                                      "Read config data failure!",
                                      "The config docunment doesn't exist,please contact the manufacturer!",
                                      "After Modify",
                                      "Default config restart!",
                                      "Initialize err",
                                      "Save",
                                      "Save complete!",
                                      "The document doesn't exist",
                                      "The GB document doesn't exist,please contact the manufacturer!",
                                      "Save eventLog complete",
                                      "Nothing to save!",
                                      "This operation will make new module,do you make sure to do like this?",
                                      "Two input anticoincidence!",
                                      "The password err or no power to operate!",
                                      "Trip not Stop",
                                      "The fonts err,please contact the manufacturer!",
                                       "Are you make sure to cancel?",
                                       "Read event log complete!",
                                       "Read event log failure!",
                                       "Start Stop",
                                       "Shutdowm Alarm",
                                       "Electrical trip alarm",
                                       "Network detect is failed!",
                                       " ELRCTRICAL TRIP NOT SHUTDOWN",
                                       "Input display string as:High Tempreture Warn.",
                                       "Input description as:North Urban Area Generator Set Two.",
                                       "Do you make sure to exit?",
                                       "Input config sensor name as:Tempreture2.",
                                       "A previous instance of this application is already opened!",
                                       "Print Success!",
                                       "Print Error!",
                                       "User defined labels of the following new characters, you can write " & vbCrLf & "through USB connection, or you choose another character instead of.",
                                       "Input display string as:Maintenance Time.",
                                       "File error,please contact the manufacturer",
                                       "The module's test software has not been upload yet.",
                                       "Network Timeout",
                                       "Communication has been connected." & vbCrLf & "Read the configuration or not?"}

#Region "7110_DC控制器参数预置"

    ''' <summary>
    ''' Engine states for the 7110 DC controller. There are 14 entries in a different sequence from
    ''' EngState_C, with charging states at 7 and 8 and no idle or warming steps. State 7, for
    ''' example, is 恒流充电 here but 高速暖机 in EngState_C.
    ''' </summary>
    Public EngState7110DC_C() As String = {"待机",
                                      "预热延时",
                                      "燃油输出",
                                      "起动延时",
                                      "起动间隔",
                                      "安全延时",
                                      "准备带载",
                                      "恒流充电",
                                      "恒压充电",
                                      "高速散热",
                                      "停稳延时",
                                      "停机失败",
                                      "停稳后延时",
                                      "手动充电模式"}
    ''' <summary>
    ''' English texts for the 14 states of EngState7110DC_C, in the same order.
    ''' </summary>
    Public EngState7110DC_E() As String = {"Gen At Rest",
                                      "Pre-heating",
                                      "Fuel On",
                                      "Crank",
                                      "Crank Rest",
                                      "Safety On",
                                      "Wait For Load",
                                      "Con-Curr. Charge",
                                      "Con-Volt. Charge",
                                      "Cooling Down",
                                      "Stop Delay",
                                      "Failed To Stop",
                                      "After Stop",
                                      "Manual Charging"}

    ''' <summary>
    ''' Input functions for the 7110 DC controller, with codes 00 to 50 equal to the index as in
    ''' Input_C. Codes 15, 16, 31 and 32 select battery-group functions here, where Input_C has
    ''' mains or key-simulation functions. The same stored code therefore reads differently in the
    ''' two tables.
    ''' </summary>
    Public Input7110DC_C() As String = {"00 用户自定义",
                                        "01 保留",
                                        "02 报警静音",
                                        "03 报警复位",
                                        "04 保留",
                                        "05 灯测试",
                                        "06 面板按键禁止",
                                        "07 保留",
                                        "08 保留",
                                        "09 自动停机禁止",
                                        "10 自动开机禁止",
                                        "11 定时开机禁止",
                                        "12 保留",
                                        "13 发电合闸状态输入",
                                        "14 发电带载禁止",
                                        "15 1#电池组带载输入",
                                        "16 2#电池组带载输入",
                                        "17 自动模式输入",
                                        "18 自动模式失效",
                                        "19 保留",
                                        "20 保留",
                                        "21 禁止报警停机",
                                        "22 仪表模式",
                                        "23 保留",
                                        "24 复位维护时间",
                                        "25 保留",
                                        "26 温度高停机输入",
                                        "27 油压低停机输入",
                                        "28 远程开机(带载)",
                                        "29 保留",
                                        "30 手动开机输入",
                                        "31 1#电池组充电合闸",
                                        "32 2#电池组充电合闸",
                                        "33 模拟停机按键",
                                        "34 模拟手动按键",
                                        "35 保留",
                                        "36 模拟自动按键",
                                        "37 模拟起动按键",
                                        "38 模拟发电合分闸按键",
                                        "39 保留",
                                        "40 保留",
                                        "41 保留",
                                        "42 保留",
                                        "43 模拟升速按键",
                                        "44 模拟降速按键",
                                        "45 保留",
                                        "46 保留",
                                        "47 保留",
                                        "48 保留",
                                        "49 保留",
                                        "50 保留"}

    ''' <summary>
    ''' English inputs for the 7110 DC controller, in the same order and count (51) as
    ''' Input7110DC_C.
    ''' </summary>
    Public Input7110DC_E() As String = {"00 User Configured",
                                        "01 Reserved",
                                        "02 Alarm Mute",
                                        "03 Reset Alarm",
                                        "04 Reserved",
                                        "05 Lamp Test",
                                        "06 Panel Lock",
                                        "07 Reserved",
                                        "08 Reserved",
                                        "09 Inhibit Auto Stop",
                                        "10 Inhibit Auto Start",
                                        "11 Inhibit Scheduled",
                                        "12 Reserved",
                                        "13 Aux Gens Closed",
                                        "14 Inhibit Gens Load",
                                        "15 1# Acc.Load Closed",
                                        "16 2# Acc.Load Closed",
                                        "17 Auto Mode Lock",
                                        "18 Auto Mode Invalid",
                                        "19 Reserved",
                                        "20 Reserved",
                                        "21 Inhibit Alarm Stop ",
                                        "22 Aux Instrument Mode",
                                        "23 Reserved",
                                        "24 Reset Maintenance",
                                        "25 Reserved",
                                        "26 Aux High Temp",
                                        "27 Aux Low OP",
                                        "28 Remote Start On Load",
                                        "29 Reserved",
                                        "30 Aux Manual Start",
                                        "31 1# Acc.Charge Close",
                                        "32 2# Acc.Charge Close",
                                        "33 Simulate Stop Key",
                                        "34 Simulate Manual Key",
                                        "35 Reserved",
                                        "36 Simulate Auto Key",
                                        "37 Simulate Start Key",
                                        "38 Simulate Gens Load Key",
                                        "39 Reserved",
                                        "40 Reserved",
                                        "41 Reserved",
                                        "42 Reserved",
                                        "43 Simulate Rise key",
                                        "44 Simulate Drop key",
                                        "45 Reserved",
                                        "46 Reserved",
                                        "47 Reserved",
                                        "48 Reserved",
                                        "49 Reserved",
                                        "50 Reserved "}

    ''' <summary>
    ''' Output functions for the 7110 DC controller. They use the same 000 to 239 numbering as
    ''' Output_C, but several codes mean something else here. Codes 028, 031, 032, 057 to 059, 063
    ''' to 068, 106, 107 and 134 to 137 are reserved or mains functions in Output_C and preheat,
    ''' generator sensing or battery-group functions in this table. Read a stored code against the
    ''' table for its controller type.
    ''' </summary>
    Public Output7110DC_C() As String = {"000 未使用",
                                    "001 保留",
                                    "002 保留",
                                    "003 保留",
                                    "004 保留",
                                    "005 保留",
                                    "006 保留",
                                    "007 自定义输出组合输出1",
                                    "008 自定义输出组合输出2",
                                    "009 自定义输出组合输出3",
                                   "010 自定义输出组合输出4",
                                    "011 自定义输出组合输出5",
                                    "012 自定义输出组合输出6",
                                    "013 保留",
                                    "014 保留",
                                    "015 保留",
                                    "016 保留",
                                    "017 风门控制",
                                    "018 音响报警",
                                   "019 百叶窗控制",
                                    "020 燃油泵控制",
                                   "021 加热器控制",
                                    "022 冷却器控制",
                                    "023 预供燃油输出",
                                    "024 保留",
                                    "025 机油预润滑输出",
                                    "026 远程通信控制",
                                    "027 GSM电源",
                                    "028 预热",
                                    "029 发电合闸输出",
                                    "030 发电分闸输出",
                                    "031 1#电池组带载合闸",
                                    "032 1#电池组带载分闸",
                                    "033 起动继电器输出",
                                    "034 燃油继电器输出",
                                    "035 保留",
                                    "036 保留",
                                    "037 保留",
                                    "038 得电停机输出",
                                    "039 保留",
                                    "040 ECU停机",
                                    "041 ECU电源",
                                    "042 保留",
                                    "043 起动成功输出",
                                    "044 保留",
                                    "045 保留",
                                    "046 保留",
                                    "047 保留",
                                    "048 公共报警",
                                    "049 公共跳闸停机报警",
                                   "050 公共停机报警",
                                    "051 公共跳闸不停机报警",
                                    "052 公共警告报警",
                                    "053 保留",
                                    "054 电池电压过高",
                                    "055 电池电压过低",
                                    "056 充电失败",
                                    "057 1#电池组充电合闸",
                                    "058 1#电池组充电分闸",
                                    "059 检测发电电压",
                                    "060 ECU警告报警",
                                   "061 ECU停机报警",
                                   "062 ECU通信失败",
                                   "063 2#电池组充电合闸",
                                   "064 2#电池组充电分闸",
                                   "065 1#电池组过压警告",
                                   "066 1#电池组欠压警告",
                                   "067 1#电池组过压停机",
                                   "068 1#电池组欠压停机",
                                   "069 输入口1有效",
                                   "070 输入口2有效",
                                   "071 输入口3有效",
                                   "072 输入口4有效",
                                   "073 输入口5有效",
                                   "074 输入口6有效",
                                   "075 输入口7有效",
                                   "076 保留",
                                   "077 保留",
                                   "078 保留",
                                   "079 保留",
                                   "080 保留",
                                   "081 保留",
                                   "082 保留",
                                   "083 保留",
                                   "084 保留",
                                   "085 保留",
                                   "086 保留",
                                   "087 保留",
                                   "088 保留",
                                   "089 保留",
                                   "090 保留",
                                   "091 保留",
                                   "092 保留",
                                   "093 保留",
                                   "094 保留",
                                   "095 保留",
                                   "096 保留",
                                   "097 保留",
                                   "098 保留",
                                   "099 紧急停机报警",
                                   "100 起动失败报警",
                                   "101 停机失败警告",
                                   "102 欠速警告",
                                   "103 欠速停机",
                                   "104 超速警告",
                                   "105 超速停机报警",
                                   "106 2#电池组带载合闸",
                                   "107 2#电池组带载分闸",
                                   "108 保留",
                                   "109 保留",
                                   "110 保留",
                                   "111 保留",
                                   "112 保留",
                                   "113 保留",
                                   "114 保留",
                                   "115 保留",
                                   "116 保留",
                                   "117 保留",
                                   "118 保留",
                                   "119 保留",
                                   "120 保留",
                                   "121 保留",
                                   "122 保留",
                                   "123 过流报警",
                                   "124 保留",
                                   "125 保留",
                                   "126 保留",
                                   "127 保留",
                                   "128 保留",
                                   "129 保留",
                                   "130 保留",
                                   "131 保留",
                                   "132 保留",
                                   "133 保留",
                                   "134 2#电池组过压警告",
                                   "135 2#电池组欠压警告",
                                   "136 2#电池组过压停机",
                                   "137 2#电池组欠压停机",
                                   "138 保留",
                                   "139 高温度警告",
                                   "140 低温度警告",
                                   "141 高温度停机报警",
                                   "142 保留",
                                   "143 低油压警告",
                                   "144 低油压停机",
                                   "145 油压传感器开路",
                                   "146 保留",
                                   "147 低燃油位",
                                   "148 保留",
                                   "149 保留",
                                   "150 可编程传感器1高警告",
                                   "151 可编程传感器1低警告",
                                   "152 可编程传感器1高停机",
                                   "153 可编程传感器1低停机",
                                   "154 可编程传感器2高警告",
                                   "155 可编程传感器2低警告",
                                   "156 可编程传感器2高停机",
                                   "157 可编程传感器2低停机",
                                   "158 保留",
                                   "159 保留",
                                   "160 保留",
                                   "161 保留",
                                   "162 保留",
                                   "163 保留",
                                   "164 保留",
                                   "165 保留",
                                   "166 保留",
                                   "167 保留",
                                   "168 保留",
                                   "169 保留",
                                   "170 保留",
                                   "171 保留",
                                   "172 保留",
                                   "173 保留",
                                   "174 保留",
                                   "175 保留",
                                   "176 保留",
                                   "177 保留",
                                   "178 保留",
                                   "179 保留",
                                   "180 保留",
                                   "181 保留",
                                   "182 保留",
                                   "183 保留",
                                   "184 保留",
                                   "185 保留",
                                   "186 保留",
                                   "187 保留",
                                   "188 保留",
                                   "189 保留",
                                   "190 保留",
                                   "191 保留",
                                   "192 保留",
                                   "193 保留",
                                   "194 保留",
                                   "195 保留",
                                   "196 保留",
                                   "197 保留",
                                   "198 保留",
                                   "199 保留",
                                   "200 保留",
                                   "201 保留",
                                   "202 保留",
                                   "203 保留",
                                   "204 保留",
                                   "205 保留",
                                   "206 保留",
                                   "207 保留",
                                   "208 保留",
                                   "209 保留",
                                   "210 保留",
                                   "211 保留",
                                   "212 保留",
                                   "213 保留",
                                   "214 保留",
                                   "215 保留",
                                   "216 保留",
                                   "217 保留",
                                   "218 保留",
                                   "219 保留",
                                   "220 保留",
                                   "221 保留",
                                   "222 保留",
                                   "223 保留",
                                   "224 保留",
                                   "225 保留",
                                   "226 保留",
                                   "227 保留",
                                   "228 保留",
                                   "229 保留",
                                   "230 系统在停机模式",
                                   "231 系统在手动模式",
                                   "232 保留",
                                   "233 系统在自动模式",
                                   "234 发电带载指示",
                                   "235 保留",
                                   "236 保留",
                                   "237 保留",
                                   "238 保留",
                                   "239 保留"}

    ''' <summary>
    ''' English outputs for the 7110 DC controller, matching Output7110DC_C entry for entry.
    ''' </summary>
    Public Output7110DC_E() As String = {"000 Not Used",
                                    "001 Reserved",
                                    "002 Reserved",
                                    "003 Reserved",
                                    "004 Reserved",
                                    "005 Reserved",
                                    "006 Reserved",
                                    "007 Custom Combined 1",
                                    "008 Custom Combined 2",
                                    "009 Custom Combined 3",
                                   "010 Custom Combined 4",
                                    "011 Custom Combined 5",
                                    "012 Custom Combined 6",
                                    "013 Reserved",
                                    "014 Reserved",
                                    "015 Reserved",
                                    "016 Reserved",
                                    "017 Air Flap",
                                    "018 Audible Alarm",
                                   "019 Louver Control",
                                    "020 Fuel Pump Contorl",
                                   "021 Heater Control",
                                    "022 Cooler Control",
                                    "023 Fuel Pre-supply",
                                    "024 Reserved",
                                    "025 Pre-lubricate",
                                    "026 RemotePCOutput",
                                    "027 GSM Power",
                                    "028 Preheat",
                                    "029 Close Generator",
                                    "030 Open Breaker",
                                    "031 1# Acc Load Close",
                                    "032 1# Acc Load Open",
                                    "033 Crank Relay",
                                    "034 Fuel Relay",
                                    "035 Reserved",
                                    "036 Reserved",
                                    "037 Reserved",
                                    "038 ETS Control",
                                    "039 Reserved",
                                    "040 ECU Stop",
                                    "041 ECU Power",
                                    "042 Reserved",
                                    "043 Crank Success",
                                    "044 Reserved",
                                    "045 Reserved",
                                    "046 Reserved",
                                    "047 Reserved",
                                    "048 Common Alarm",
                                    "049 Common Ele Trip",
                                   "050 Common Shutdown",
                                    "051 Common Trip Alarm",
                                    "052 Common Warn Alarm",
                                    "053 Reserved",
                                    "054 Battery Hight Volts",
                                    "055 Battery Low Volts",
                                    "056 Charge Alt Failure",
                                    "057 1# Acc Charge Close",
                                    "058 1# Acc Charge Open",
                                    "059 Measuring Gen Volts",
                                    "060 ECU Warn",
                                   "061 ECU Shutdown",
                                   "062 ECU Com Fail",
                                   "063 2# Acc. Charge Close",
                                   "064 2# Acc. Charge Open",
                                   "065 1# Acc. OV Warn",
                                   "066 1# Acc. UV Warn",
                                   "067 1# Acc. OV Shutdown",
                                   "068 1# Acc. UV Shutdown",
                                   "069 Aux Input 1 Active",
                                   "070 Aux Input 2 Active",
                                   "071 Aux Input 3 Active",
                                   "072 Aux Input 4 Active",
                                   "073 Aux Input 5 Active",
                                   "074 Aux Input 6 Active",
                                   "075 Aux Input 7 Active",
                                   "076 Reserved",
                                   "077 Reserved",
                                   "078 Reserved",
                                   "079 Reserved",
                                   "080 Reserved",
                                   "081 Reserved",
                                   "082 Reserved",
                                   "083 Reserved",
                                   "084 Reserved",
                                   "085 Reserved",
                                   "086 Reserved",
                                   "087 Reserved",
                                   "088 Reserved",
                                   "089 Reserved",
                                   "090 Reserved",
                                   "091 Reserved",
                                   "092 Reserved",
                                   "093 Reserved",
                                   "094 Reserved",
                                   "095 Reserved",
                                   "096 Reserved",
                                   "097 Reserved",
                                   "098 Reserved",
                                   "099 Emergency Stop",
                                   "100 Failed To Start",
                                   "101 Failed To Stop",
                                   "102 Under Speed Warn",
                                   "103 Under Speed Shutdown",
                                   "104 Over Speed Warn",
                                   "105 Over Speed Shutdown",
                                   "106 2# Acc. Load Close",
                                   "107 2# Acc. Load Open",
                                   "108 Reserved",
                                   "109 Reserved",
                                   "110 Reserved",
                                   "111 Reserved",
                                   "112 Reserved",
                                   "113 Reserved",
                                   "114 Reserved",
                                   "115 Reserved",
                                   "116 Reserved",
                                   "117 Reserved",
                                   "118 Reserved",
                                   "119 Reserved",
                                   "120 Reserved",
                                   "121 Reserved",
                                   "122 Reserved",
                                   "123 Over Current",
                                   "124 Reserved",
                                   "125 Reserved",
                                   "126 Reserved",
                                   "127 Reserved",
                                   "128 Reserved",
                                   "129 Reserved",
                                   "130 Reserved",
                                   "131 Reserved",
                                   "132 Reserved",
                                   "133 Reserved",
                                   "134 2# Acc. OV Warn",
                                   "135 2# Acc. UV Warn",
                                   "136 2# Acc. OVShutdown",
                                   "137 2# Acc. UVShutdown",
                                   "138 Reserved",
                                   "139 High Temp Warn",
                                   "140 Low Temp Warn",
                                   "141 High Temp Shutdown",
                                   "142 Reserved",
                                   "143 Low Oil Pressure Warn",
                                   "144 Low Oil Pressure Shutdown",
                                   "145 Oil Pressure Sensor Open",
                                   "146 Reserved",
                                   "147 Low Level Warn",
                                   "148 Reserved",
                                   "149 Reserved",
                                   "150 Config 1 High Warn",
                                   "151 Config 1 Low Warn",
                                   "152 Config 1 High Shutdown",
                                   "153 Config 1 Low Shutdown",
                                   "154 Config 2 High Warn",
                                   "155 Config 2 Low Warn",
                                   "156 Config 2 High Shutdown",
                                   "157 Config 2 Low Shutdown",
                                   "158 Reserved",
                                   "159 Reserved",
                                   "160 Reserved",
                                   "161 Reserved",
                                   "162 Reserved",
                                   "163 Reserved",
                                   "164 Reserved",
                                   "165 Reserved",
                                   "166 Reserved",
                                   "167 Reserved",
                                   "168 Reserved",
                                   "169 Reserved",
                                   "170 Reserved",
                                   "171 Reserved",
                                   "172 Reserved",
                                   "173 Reserved",
                                   "174 Reserved",
                                   "175 Reserved",
                                   "176 Reserved",
                                   "177 Reserved",
                                   "178 Reserved",
                                   "179 Reserved",
                                   "180 Reserved",
                                   "181 Reserved",
                                   "182 Reserved",
                                   "183 Reserved",
                                   "184 Reserved",
                                   "185 Reserved",
                                   "186 Reserved",
                                   "187 Reserved",
                                   "188 Reserved",
                                   "189 Reserved",
                                   "190 Reserved",
                                   "191 Reserved",
                                   "192 Reserved",
                                   "193 Reserved",
                                   "194 Reserved",
                                   "195 Reserved",
                                   "196 Reserved",
                                   "197 Reserved",
                                   "198 Reserved",
                                   "199 Reserved",
                                   "200 Reserved",
                                   "201 Reserved",
                                   "202 Reserved",
                                   "203 Reserved",
                                   "204 Reserved",
                                   "205 Reserved",
                                   "206 Reserved",
                                   "207 Reserved",
                                   "208 Reserved",
                                   "209 Reserved",
                                   "210 Reserved",
                                   "211 Reserved",
                                   "212 Reserved",
                                   "213 Reserved",
                                   "214 Reserved",
                                   "215 Reserved",
                                   "216 Reserved",
                                   "217 Reserved",
                                   "218 Reserved",
                                   "219 Reserved",
                                   "220 Reserved",
                                   "221 Reserved",
                                   "222 Reserved",
                                   "223 Reserved",
                                   "224 Reserved",
                                   "225 Reserved",
                                   "226 Reserved",
                                   "227 Reserved",
                                   "228 Reserved",
                                   "229 Reserved",
                                   "230 In Stop Mode",
                                   "231 In Manual Mode",
                                   "232 Reserved",
                                   "233 In Auto Mode",
                                   "234 Generator On Load",
                                   "235 Reserved",
                                   "236 Reserved",
                                   "237 Reserved",
                                   "238 Reserved",
                                   "239 Reserved"}

#End Region

End Module
