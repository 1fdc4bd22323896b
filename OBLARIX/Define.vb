' Holds the program-wide shared state: the serial port object, command flags, word buffers, byte
' tables, display strings, brushes and fixed constants, all public so any form or module can reach
' them without qualification. Fields are set up the first time the module is touched, but arrays
' declared with empty parentheses stay Nothing until some code ReDims them. Most state here is
' plain mutable globals, so each reader sees the last value written by any caller.
Imports System.IO.Ports

Module Define
    Public CRCL, CRCH As Byte     'Commu Flags
    Public Curve_Type As Byte
    Public Curve_Caption As String
    Public Curve_CommBox As ComboBox
    ''' <summary>
    ''' Unsized 16-bit unsigned arrays; indexing one before it is ReDimmed throws a
    ''' NullReferenceException.
    ''' </summary>
    Public InData(), InitConfig(), IndataConfig(), ModConfig(), RealTimeData(), _
    BitData() As UInt16   ' Serial Write and Read Data
    ''' <summary>
    ''' Const values are copied into each expression that uses them at compile time, so changing one
    ''' needs a rebuild; the values rise strictly from 26 to 988.
    ''' </summary>
    Public Const HGM7200_PY1 As Integer = 26
    Public Const HGM7200_PY2 As Integer = 39
    Public Const HGM7200_PY3 As Integer = 80
    Public Const HGM7200_PY4 As Integer = 119
    Public Const HGM7200_PY5 As Integer = 138
    Public Const HGM7200_PY6 As Integer = 145
    Public Const HGM7200_PY7 As Integer = 155
    Public Const HGM7200_PY8 As Integer = 262
    Public Const HGM7200_PY9 As Integer = 356
    Public Const HGM7200_PY10 As Integer = 585
    Public Const HGM7200_PY11 As Integer = 765
    Public Const HGM7200_PY12 As Integer = 851
    Public Const HGM7200_PY13 As Integer = 861
    Public Const HGM7200_PY14 As Integer = 871
    Public Const HGM7200_PY15 As Integer = 881
    Public Const HGM7200_PY16 As Integer = 953
    Public Const HGM7200_PY17 As Integer = 988

    ''' <summary>
    ''' Backed by Byte, so the values run 0 to 5; the last member, 总数, equals 5, the count of the
    ''' members before it, and so works as an upper bound.
    ''' </summary>
    Public Enum Action As Byte
        报警停机 = 0
        跳闸停机
        不停机
        警告
        指示
        总数
    End Enum

    ''' <summary>
    ''' The Const members belong to the type and are read through C_Type itself; only HGM is a
    ''' per-instance field. HGM7110DC's text carries a hyphen its member name lacks.
    ''' </summary>
    Public Structure C_Type
        Public Const HGM7120 As String = "HGM7120"
        Public Const HGM7110 As String = "HGM7110"
        Public Const HGM7210 As String = "HGM7210"
        Public Const HGM7220 As String = "HGM7220"
        Public Const HGM7110DC As String = "HGM7110-DC"
        Public Const HGM7110A As String = "HGM7110A"
        Public Const HGM7120A As String = "HGM7120A"
        Public Const HGM7211 As String = "HGM7211"
        Public Const HGM7221 As String = "HGM7221"
        Public HGM As String
    End Structure

    ''' <summary>
    ''' Numbering starts at 1, so USB is 2 and TCP_IP is 3; a ComType left at its default holds 0,
    ''' which matches no member.
    ''' </summary>
    Public Enum ComType
        Com = 1
        USB
        TCP_IP
    End Enum

    ''' <summary>
    ''' A value type: copying ComCmd into a local and setting a flag there leaves ComCmd unchanged.
    ''' RemoteControl, RData and WriteJZData are numeric rather than Boolean, so they can carry more
    ''' than on or off.
    ''' </summary>
    Public Structure Cmd
        Public RConfig As Boolean       'Command Config Line
        Public WConfig As Boolean  'Command Write Config
        Public RemoteControl As Byte 'Command Remote Control
        Public RData As Byte             'Command Read Data
        Public RModeConfig As Boolean      'Command Read Mode Config
        Public RLCDDisPlay As Boolean    'Command Read LCD Display
        Public ClrEventLog As Boolean     'Command Clear Event Log
        Public ReadEventLog As Boolean  'Command Read Event Log
        Public ReadJZData As Boolean      'Command Read Jia zheng zhi
        Public WriteJZData As UInteger    'Command Write Jia Zheng Zhi
        Public WriteFlag As Boolean
        Public WriteChars As Boolean ' Command Write Chars
        Public WriteLangString As Boolean 'Command Write LanguageStr
        Public ReadUcode As Boolean ' Command Read UCODE
    End Structure
    Public ComCmd As Cmd
    Public EventLog(,) As String
    Public GetName(), GetActionName(), GetValue() As String
    Public JZSJData() As UInt16
    Public JZDataBuf() As UInt16
    Public DelayDisplayTime As Byte

    Public ZK_Num_HZ, ZK_Num_OHZ, ZK_Num_OASC, ZK_Num_Label As Integer
    Public StrWord, OtherStrWord, OtherStrAsc, LabelStrWord, MenuString As String
    Public StrWordUcode, OtherStrWordUcode, OtherStrAscUcode, LabelStrWordUcode As String
    Public WorkNum As Byte
    ''' <summary>
    ''' Built with default settings and closed; a port name must be set and Open called before any
    ''' read or write.
    ''' </summary>
    Public COM As New SerialPort
    ''' <summary>
    ''' VB upper bounds are inclusive, so this has 88 bytes, indices 0 to 87.
    ''' </summary>
    Public LCD_Buffer(87) As Byte
    ''' <summary>
    ''' Sizes are 1024×24 = 24576, 246×12 = 2952, 512×24 = 12288 and 512×12 = 6144 bytes.
    ''' </summary>
    Public Hzk(1023, 23), Ezk(245, 11), Tzk(511, 23), Qzk(511, 11) As Byte
    Public OperatePower As Byte
    Public OperatePW(1, 1) As String
    Public CloseForm As String
    Public USB_Com As Boolean
    Public YzCode As Byte  ' 0 Nation , 1 In, 2 Out
    Public KeyName As String
    Public ActionType() As String
    ''' <summary>
    ''' Seven entries, indices 0 to 6; InitValue(6) below likewise has seven slots.
    ''' </summary>
    Public InitStr() As String = {"模块", "语言", "端口", _
                             "技术员1", "技术员2", "工程师", "Update"}
    Public InitValue(6) As String
    Public SensorIndex, InputIndex As Byte
    Public WriteZiKuFlag As Boolean = True
    Public ReturnFlag As Boolean
    Public LanguageNameStr, LanguagePath As String
    Public Enum Language
        简体中文
        英文
        其它
    End Enum
    Public WriteChinese, WriteOther As Boolean
    Public ConfigIndex As Byte
    ''' <summary>
    ''' Both flags start at 1, not the Byte default of 0.
    ''' </summary>
    Public RemoteContorlFlag As Byte = 1
    Public CancelFlag As Byte = 1
    Public Type10or20 As UInt16 = 1
    Public RealTimeControlType As String = "HGM7110"
    Public ConfigControlType As String = "HGM7110"
    Public SpeedFlag As Boolean = True
    Public ComStyle As Byte
    Public ControlTypeFlag As Boolean = False
    Public ByteNum As String = ""
    Public WStrWordUcodeFlag As Boolean
    Public Current_Curve_ID, Current_ID As Byte
    Public Wi As Short = 0 ' Word index
    Public Si As Short = 0 'Symbol index
    Public Oi As Short = 0 ' Other index
    Public Qi As Short = 0 ' Otherchar index
    ''' <summary>
    ''' String fields in a structure default to Nothing until assigned.
    ''' </summary>
    Public Structure _Config_string
        Public 传感器1字符串 As String
        Public 传感器2字符串 As String
        Public 传感器3字符串 As String
        Public 传感器4字符串 As String
        Public 传感器5字符串 As String
        Public 开关量输入口1显示字符串 As String
        Public 开关量输入口2显示字符串 As String
        Public 开关量输入口3显示字符串 As String
        Public 开关量输入口4显示字符串 As String
        Public 开关量输入口5显示字符串 As String
        Public 开关量输入口6显示字符串 As String
        Public 开关量输入口7显示字符串 As String
        Public 开关量输入口8显示字符串 As String
        Public 开关量输入口9显示字符串 As String
        Public 开关量输入口10显示字符串 As String
        Public 开关量输入口11显示字符串 As String
        Public 开关量输入口12显示字符串 As String
        Public 维护报警显示字符串 As String
    End Structure
    Public Config_string As _Config_string
    ''' <summary>
    ''' One shared brush each; disposing either would break every later use.
    ''' </summary>
    Public LcdBackColor As New System.Drawing.SolidBrush(Color.GreenYellow)
    Public LcdFontColor As New System.Drawing.SolidBrush(Color.Black)
    Public fr As New Form
    Public NowWriteZK As Boolean = False
    Public Click_OnLineUpdate As Boolean = False
    '==============TCp/ip====MB Tcp======
    Public TCPClient As ModbusTCP
    Public FirstConnect As Boolean
    Public Tmr_Rxd_Flag As Boolean

    '==============Variables For InitConfig 0x86======
    Public InitConfig_V86(5), IndataConfig_V86(5), ModConfig_V86(5) As UInt16   ' Serial Write and Read Data
    Public ModAddr As Byte
    Public Com_Hold As Boolean                                    'Modbus hold 
    Public Com_Err As Boolean                                           'Serial Error hapen once or more
    Public ComData_Err As Boolean                                         'Serial Data Frame Error
    Public ReadWriteFlag As Boolean        'Serial Write and Read Flag 

End Module
