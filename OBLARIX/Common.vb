' Talks to a controller over a serial port, a USB report channel or Modbus TCP, and holds the
' helpers the forms use to show and edit what it reads. OpenCom picks the transport from
' InitValue(2), which ReadInitValue loads from My.Settings, so settings must be loaded before the
' first open. ReadWriteData then frames a Modbus RTU request, waits on the Tmr_Rxd timeout while
' pumping messages, checks the CRC built by Calc_CRC and ShiftR, and unpacks registers into
' InData; ReadModConfig chains those reads block by block, and ReadWriteZiKu streams font data
' over USB in chunks. Module-level flags (Com_Hold, Com_Err, ComData_Err, Tmr_Rxd_Flag, CRCH/CRCL,
' YzCode) are shared by every transfer, so transfers must not overlap. The remaining helpers turn
' register words into bits, images, text and durations, and keep settings, font tables and menu
' check marks in step.
Imports System.Threading
Imports System.IO.Ports
Imports Microsoft.VisualBasic
Imports System.Text
Imports System.Text.RegularExpressions
Module Common
#Region "采集相关指令"

    ''' <summary>
    ''' Four prompts; ChkVersionType returns the codes 0 to 3, which match these four positions.
    ''' </summary>
    Public ChkType_Result() As String = {"有最新版本是否更新?", "您的测试软件已经是最新版本!", "您的版本号有误，请通知厂商！", "版本号有误，请通知厂商！"}

    ''' <summary>
    ''' 打开串口
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function OpenCom() As Boolean
        ' Any runtime error below, such as COM.Open failing on a busy or missing port, jumps to
        ' ErrorHandler, which sets Com_Err and shows the error text.
        On Error GoTo ErrorHandler
        ' InitValue(2) holds the word USB, the word TCP/IP or a serial port name such as COM3;
        ' each branch closes the other transports before selecting its own.
        If InitValue(2) = "USB" Then
            If COM.IsOpen Then COM.Close()
            ' comStyle is the same variable that ReadWriteData reads as ComStyle, since VB names
            ' ignore case: 2 selects the USB report path, 3 TCP and 1 the serial port.
            comStyle = 2
            USB_Com = True
            ' Dropping the TCP client here means a later switch back to TCP/IP builds a fresh
            ' connection.
            If TCPClient IsNot Nothing Then
                If TCPClient.Connected Then TCPClient.DisConnect()
                TCPClient = Nothing
            End If
        ElseIf InitValue(2) = "TCP/IP" Then

            If COM.IsOpen Then COM.Close()
            comStyle = 3
            USB_Com = False
            If TCPClient IsNot Nothing Then
                ' A connected client is reused as it is, and a connect still in progress returns
                ' False so the caller tries again later instead of starting a second connection.
                If TCPClient.Connected Then
                    Com_Err = False : Return True
                ElseIf TCPClient.AsynConnecting Then
                    Return False
                Else
                    ' A client that is neither connected nor connecting is disconnected and
                    ' replaced by the new one below.
                    TCPClient.DisConnect() : TCPClient = Nothing
                End If
            End If
            Dim ip As String = FrmMain.IpAddr1.IpAddress
            ' 502 is the standard Modbus TCP port. Unless Connect raises an error, the function
            ' returns True right after it is issued; ReadWriteData checks TCPClient.Connected
            ' before each frame and fails the transfer while it is not yet connected.
            TCPClient = New ModbusTCP(ip, 502)
            TCPClient.Connect()
        Else
            If TCPClient IsNot Nothing Then
                If TCPClient.Connected Then TCPClient.DisConnect()
                TCPClient = Nothing
            End If
            comStyle = 1
            USB_Com = False
            If COM.IsOpen Then
                ' An open port is kept only when it is the configured one; a port with another
                ' name is closed and reopened under the new name below.
                If COM.PortName <> InitValue(2) Then
                    COM.Close()
                Else
                    Com_Err = False : Return True
                End If
            Else
                ' When the last open of this same port name failed, Com_Err is still set, so the
                ' function gives up without another Open and without another message box; a
                ' different port name is tried normally.
                If Com_Err And COM.PortName = InitValue(2) Then
                    Return False
                End If
            End If
            ' PortName can only be set while the port is closed, which every path reaching this
            ' line ensures.
            COM.PortName = InitValue(2) : COM.Open()
        End If
        Com_Err = False : Return True

ErrorHandler:
        ' MsgBox style 48 shows the warning icon; Com_Err stays True until a later open succeeds.
        Com_Err = True : MsgBox(Err.Description, 48)
        Return False
    End Function

    ''' <summary>
    ''' 通信数据转换short
    ''' </summary>
    ''' <param name="Data"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function Cint16(ByVal Data As UInt16) As Int16
        ' Reinterprets a raw 16-bit register as two's complement: 65535 becomes -1 and 32768
        ' becomes -32768, while 0 to 32767 pass through unchanged.
        If Data >= 2 ^ 15 Then
            Cint16 = Data - 2 ^ 16
        Else
            Cint16 = Data
        End If
    End Function

    ''' <summary>
    ''' 转换成通信数据
    ''' </summary>
    ''' <param name="Data"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function Cuint16(ByVal Data As Int16) As UInt16
        ' Inverse of Cint16: -1 becomes 65535 and -32768 becomes 32768, so a signed value can be
        ' written back as a raw register.
        If Data < 0 Then
            Cuint16 = 2 ^ 16 + Data
        Else
            Cuint16 = Data
        End If
    End Function


    ''' <summary>
    ''' 读参数配置
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function ReadModConfig() As Boolean
        ' Reads the whole configuration as a fixed chain of holding-register blocks (function 3);
        ' the first block that fails returns False at once, leaving the blocks already read in
        ' InData.
        ReadModConfig = False
        If Not OpenCom() Then Exit Function
        ' ReadWriteData places each block at an InData offset chosen by its start address, e.g.
        ' 0x3E8 (1000, 26 registers) at 0, 0x44C (1100, 13 registers) at 26 and 0x4B0 (1200) at
        ' 39, so these blocks sit back to back.
        If ReadWriteData(ModAddr, 3, &H3E8, &H1A) Then
            ' When ComCmd.WConfig is set the bar moves on a smaller scale and reaches at most 60
            ' in this function; otherwise it climbs to 99 over the reads.
            If Not ComCmd.WConfig Then
                FrmMain.ToolStripProgressBar1.Value = 10
            Else
                FrmMain.ToolStripProgressBar1.Value = 5
            End If
        Else
            Exit Function
        End If
        If ReadWriteData(ModAddr, 3, &H44C, &HD) Then
            If Not ComCmd.WConfig Then
                FrmMain.ToolStripProgressBar1.Value = 20
            Else
                FrmMain.ToolStripProgressBar1.Value = 10
            End If
        Else
            Exit Function
        End If
        If ReadWriteData(ModAddr, 3, &H4B0, &H29) Then
            If Not ComCmd.WConfig Then
                FrmMain.ToolStripProgressBar1.Value = 30
            Else
                FrmMain.ToolStripProgressBar1.Value = 15
            End If
            ' Once the 0x4B0 block has landed, InData(78) is replaced by 750 whenever it reads
            ' above 6000, so later code never sees a value over that limit.
            If InData(78) > 6000 Then InData(78) = 750
        Else
            Exit Function
        End If
        If ReadWriteData(ModAddr, 3, &H514, &H27) Then
            If Not ComCmd.WConfig Then
                FrmMain.ToolStripProgressBar1.Value = 40
            Else
                FrmMain.ToolStripProgressBar1.Value = 20
            End If
        Else
            Exit Function
        End If
        If ReadWriteData(ModAddr, 3, &H578, &H13) Then
            If Not ComCmd.WConfig Then
                FrmMain.ToolStripProgressBar1.Value = 50
            Else
                FrmMain.ToolStripProgressBar1.Value = 25
            End If
        Else
            Exit Function
        End If
        If ReadWriteData(ModAddr, 3, &H5DC, &H7) Then
            If Not ComCmd.WConfig Then
                FrmMain.ToolStripProgressBar1.Value = 55
            Else
                FrmMain.ToolStripProgressBar1.Value = 30
            End If
        Else
            Exit Function
        End If
        If ReadWriteData(ModAddr, 3, &H640, &HA) Then
            If Not ComCmd.WConfig Then
                FrmMain.ToolStripProgressBar1.Value = 60
            Else
                FrmMain.ToolStripProgressBar1.Value = 35
            End If
        Else
            Exit Function
        End If
        ' 107 registers exceed the 93-register USB chunk, so on USB ReadWriteData splits this
        ' block into two frames; on the serial port it fits in one 120-register frame.
        If ReadWriteData(ModAddr, 3, &H6A4, &H6B) Then
            If Not ComCmd.WConfig Then
                FrmMain.ToolStripProgressBar1.Value = 70
            Else
                FrmMain.ToolStripProgressBar1.Value = 45
            End If
        Else
            Exit Function
        End If
        ' The 0x76C block is read as 94 registers when RealTimeData(171) is above 23 or
        ' RealTimeData(170) equals 7201, and as 18 registers otherwise; either way it starts at
        ' InData offset 262.
        If RealTimeData(171) > 23 Or RealTimeData(170) = 7201 Then
            If ReadWriteData(ModAddr, 3, &H76C, &H5E) Then
                If Not ComCmd.WConfig Then
                    FrmMain.ToolStripProgressBar1.Value = 75
                Else
                    FrmMain.ToolStripProgressBar1.Value = 50
                End If
            Else
                Exit Function
            End If
        Else
            If ReadWriteData(ModAddr, 3, &H76C, &H12) Then
                If Not ComCmd.WConfig Then
                    FrmMain.ToolStripProgressBar1.Value = 75
                Else
                    FrmMain.ToolStripProgressBar1.Value = 50
                End If
            Else
                Exit Function
            End If
        End If
        ' 229 registers are split into chunks: serial frames carry 120 then 109, USB frames 93, 93
        ' then 43, each chunk placed at offset 356 plus the count of registers already received.
        If ReadWriteData(ModAddr, 3, &H7D0, &HE5) Then
            If Not ComCmd.WConfig Then
                FrmMain.ToolStripProgressBar1.Value = 80
            Else
                FrmMain.ToolStripProgressBar1.Value = 55
            End If
        Else
            Exit Function
        End If
        ' With WConfig set the bar is left where it was for this block.
        If ReadWriteData(ModAddr, 3, &H9C4, &H69) Then
            If Not ComCmd.WConfig Then
                FrmMain.ToolStripProgressBar1.Value = 90
            End If
        Else
            Exit Function
        End If
        If ReadWriteData(ModAddr, 3, &HBB8, &H56) Then
            If Not ComCmd.WConfig Then
                FrmMain.ToolStripProgressBar1.Value = 95
            Else
                FrmMain.ToolStripProgressBar1.Value = 60
            End If
        Else
            Exit Function
        End If
        If RealTimeData(171) >= 14 Or RealTimeData(170) = 7201 Then '第14个版本读取三相发电机和互感器
            ' These three 10-register blocks land at InData offsets 851, 861 and 871.
            If ReadWriteData(ModAddr, 3, &HFA0, &HA) Then
                If Not ComCmd.WConfig Then
                    FrmMain.ToolStripProgressBar1.Value = 97
                Else
                End If
            Else
                Exit Function
            End If
            If ReadWriteData(ModAddr, 3, &H1004, &HA) Then
                If Not ComCmd.WConfig Then
                    FrmMain.ToolStripProgressBar1.Value = 98
                Else
                End If
            Else
                Exit Function
            End If
            If ReadWriteData(ModAddr, 3, &H1068, &HA) Then
                If Not ComCmd.WConfig Then
                    FrmMain.ToolStripProgressBar1.Value = 99
                Else
                End If
            Else
                Exit Function
            End If
        End If
        ' Only the controller type named here gets these two extra blocks, which ReadWriteData
        ' maps to offsets 881 and 953 (0x58B is 1419).
        If RealTimeControlType = "HGM7110-DC" Then '读取分合闸的相关参数
            If ReadWriteData(ModAddr, 3, &H1194, &H48) Then
                If Not ComCmd.WConfig Then
                    FrmMain.ToolStripProgressBar1.Value = 99
                Else
                End If
            Else
                Exit Function
            End If
            If ReadWriteData(ModAddr, 3, &H58B, &H23) Then
                If Not ComCmd.WConfig Then
                    FrmMain.ToolStripProgressBar1.Value = 99
                Else
                End If
            Else
                Exit Function
            End If
        End If
        ReadModConfig = True
    End Function

    ''' <summary>
    ''' 读写数据
    ''' </summary>
    ''' <param name="Addr"></param>
    ''' <param name="FunNum"></param>
    ''' <param name="StartAddr"></param>
    ''' <param name="DataLeng"></param>
    ''' <param name="ByteNum"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function ReadWriteData(ByVal Addr As Byte, ByVal FunNum As Byte, ByVal StartAddr As UInt16, ByVal DataLeng As UInt16, Optional ByVal ByteNum As UInt16 = 0) As Boolean
        ' Locals keep their values across the GoTo jumps below: SendLeng counts registers already
        ' sent, Num is the current chunk size, Num1 the remaining attempts, MulNum the index of
        ' the first data byte in the reply and ByteStart the number of data bytes to unpack.
        Dim Data() As Byte, MultiEnd As UInt16 = 0, SendLeng As UInt16 = 0, Num As UInt16
        Dim ByteStart As UInt16, RLeng As UInt16, Num1 As Byte = 3, MulNum As Byte = 3, DaddOffset As UInt16 = 0
        Dim [ENum] As UInt16
        ' Any runtime error, such as a serial read timeout, jumps to the exit block with the
        ' result still False, which sets ComData_Err.
        On Error GoTo ErrorHandler1
        ' Com_Hold stays True for the whole transfer, across every chunk and retry, and is cleared
        ' in the exit block.
        Com_Hold = True
' Re-entered for every chunk and every TCP timeout retry, so the chunk size and the USB tag are
' computed again each time.
MultiCom:
        If ComStyle = 2 Then
            ' USB reports carry at most 93 registers per read, the other transports 120.
            RLeng = 93
            ' On USB the first frame byte is a rolling tag from 1 to 255 instead of the Addr
            ' argument; after 255 it wraps back to 1.
            If YzCode = 255 Then YzCode = 0
            YzCode += 1 : Addr = YzCode
        Else
            RLeng = 120
        End If
        ' Only reads are split; for function 5 or 6 DataLeng is the value written and goes into
        ' frame bytes 4 and 5 unchanged.
        If DataLeng > RLeng And FunNum = 3 Then
            Num = RLeng
        Else
            Num = DataLeng
        End If
' Retry point after a bad or missing USB or serial reply: the same chunk is framed and sent again.
LoopRead:
        ' The result restarts as False for every attempt; the two checks that follow fail the
        ' transfer before anything is sent when the TCP client is not connected or the last open
        ' failed.
        ReadWriteData = False
        '==================================================================================================
        '组帧
        If ComStyle = 3 AndAlso Not IsNothing(TCPClient) AndAlso Not TCPClient.Connected Then GoTo ErrorHandler1
        If Com_Err Then GoTo ErrorHandler1
        '==================================================================================================
        If ByteNum = 0 Then
            ' Expected reply sizes: function 3 returns address, function, byte count, 2 bytes per
            ' register and 2 CRC bytes, so Num 26 gives 57 bytes with data from byte 3; functions
            ' 5 and 6 expect 8 bytes, and one word is unpacked from byte 4 (function 5) or byte 3
            ' (function 6).
            If FunNum = 3 Then
                ByteNum = Num * 2 + 5 : ByteStart = ByteNum - 5 : MulNum = 3
            ElseIf FunNum = 5 Then
                ByteNum = 8 : ByteStart = ByteNum - 6 : MulNum = 4
            ElseIf FunNum = 6 Then
                ByteNum = 8 : ByteStart = ByteNum - 6 : MulNum = 3
            End If
        Else
            ' A caller-given ByteNum is the whole reply length; for function 12 the data start at
            ' byte 2 with 4 bytes of overhead, for any other function at byte 3 with 5.
            If FunNum = 12 Then
                ByteStart = ByteNum - 4 : MulNum = 2
            Else
                ByteStart = ByteNum - 5 : MulNum = 3
            End If
        End If
        ' Request frame: address or tag, function, start register high and low, count high and
        ' low, then the CRC low byte first. The TCP client builds its own frame, so none is built
        ' here for style 3.
        ReDim Data(7) '组帧
        If ComStyle <> 3 Then
            ' The start register is offset by SendLeng for later chunks: in the second serial
            ' chunk of the 229-register read at 0x7D0, SendLeng is 120, so bytes 2 and 3 are 08 48
            ' and bytes 4 and 5 are 00 6D (109).
            Data(0) = Addr : Data(1) = FunNum : Data(2) = (StartAddr + SendLeng) >> 8 : Data(3) = (StartAddr + SendLeng) And &HFF
            Data(4) = Num >> 8 : Data(5) = Num And &HFF
            ' The CRC must restart at 0xFFFF for each frame, because Calc_CRC accumulates into the
            ' shared CRCH and CRCL.
            CRCH = &HFF : CRCL = &HFF
            Calc_CRC(Data(0)) : Calc_CRC(Data(1)) : Calc_CRC(Data(2)) : Calc_CRC(Data(3)) : Calc_CRC(Data(4)) : Calc_CRC(Data(5))
            Data(6) = CRCL : Data(7) = CRCH
        End If
        '==================================================================================================
        If ComStyle = 2 Then
            ' A failed USB write gets one more try after 5 ms before the transfer fails.
            If WriteReport(Data) = 0 Then
                Thread.Sleep(5)
                If WriteReport(Data) = 0 Then GoTo ErrorHandler1
            End If
        ElseIf ComStyle = 1 Then
            COM.WriteTimeout = 1000 : COM.ReadTimeout = 1000
            ' Stale bytes are discarded in both directions so the byte count checked below only
            ' sees this reply.
            COM.DiscardOutBuffer() : COM.DiscardInBuffer()
            COM.Write(Data, 0, 8)
        End If
        ' Without an expected length (a function other than 3, 5 or 6 and no ByteNum) the request
        ' is only sent, and the function returns here without running the exit block, so Com_Hold
        ' keeps the True set above.
        If ByteNum = 0 Then Exit Function
        '===================================================================================================
        ReDim Data(ByteNum - 1)
        '=================================================================================================
        Tmr_Rxd_Flag = False : Tmr_Rxd.Interval = 1000 : Tmr_Rxd.Enabled = True
        '循环读串口？
        If ComStyle = 2 Then
            ' Tmr_Rxd is a Windows Forms timer whose Tick runs only while messages are pumped, so
            ' each wait loop calls Application.DoEvents; without it the flag would never rise and
            ' a missing reply would block the UI. The limit is 1 s here and 5 s for TCP.
            Do Until Tmr_Rxd_Flag
                ' ReadReport fills Data with the next USB report; the loop ends on the first
                ' report or on the timeout.
                If ReadReport(Data) Then
                    Exit Do
                End If
                Application.DoEvents()
            Loop
            Tmr_Rxd.Enabled = False
        ElseIf ComStyle = 3 Then
            ' TCP: WriteAsyncData sends the register address and count, and the loop polls
            ' ReadSuccess and then takes ReadData, which is unpacked from byte 0 with no header
            ' and no CRC.
            If IsNothing(TCPClient) Then GoTo ErrorHandler1
            Tmr_Rxd.Interval = 5000
            TCPClient.WriteAsyncData(StartAddr + SendLeng, Num, FunNum)
            Do Until Tmr_Rxd_Flag
                If Not IsNothing(TCPClient) AndAlso TCPClient.ReadSuccess() Then Data = TCPClient.ReadData : Exit Do
                Application.DoEvents()
            Loop
            ' A TCP timeout goes back to MultiCom and resends the same chunk until Num1 runs out
            ' after three attempts.
            If Tmr_Rxd_Flag Then
                Num1 -= 1 : If Num1 <= 0 Then GoTo ErrorHandler1
                GoTo MultiCom
            Else
                Tmr_Rxd.Enabled = False
            End If
        Else
            ' Serial: waits until exactly ByteNum bytes are buffered; a shorter or longer reply
            ' ends the wait only at the timeout.
            Do Until Tmr_Rxd_Flag
                If COM.BytesToRead = ByteNum Then Exit Do
                Application.DoEvents()
            Loop
            Tmr_Rxd.Enabled = False
            ' Whatever has arrived is read into Data, and the rest of the buffer is dropped so it
            ' cannot be taken for the next reply.
            If COM.BytesToRead Then
                COM.Read(Data, 0, ByteNum)
            End If
            COM.DiscardInBuffer()
        End If
        '===================================================================================================
        If ComStyle <> 3 Then
            ' The CRC is recomputed over every byte but the last two and compared with them below;
            ' TCP replies carry no CRC and skip this.
            CRCH = &HFF : CRCL = &HFF
            For [ENum] = 0 To ByteNum - 3
                Calc_CRC(Data([ENum]))
                Application.DoEvents()
            Next
        End If
        ' InData is resized for the address range: 20000 and up use 1000 words, 10000 to 19999 use
        ' 398 and lower addresses 988, which ends at the last word of the 35-register block placed
        ' at offset 953. ReDim Preserve keeps the values already stored.
        If StartAddr >= &H2710 Then
            If StartAddr >= &H4E20 Then
                ReDim Preserve InData(999)
            Else
                ReDim Preserve InData(397)
            End If
            DaddOffset = 0
        Else
            ReDim Preserve InData(987)
        End If
        ' Known block starts map to fixed InData offsets; any address not listed, including those
        ' of 10000 and up, lands at offset 0.
        Select Case StartAddr '转换到 InData
            Case 0, JianKongAddr, 1000, 1241
                DaddOffset = 0
            Case 1100 : DaddOffset = 26
            Case 1200 : DaddOffset = 39
            Case 1300 : DaddOffset = 80
            Case 1400 : DaddOffset = 119
            Case 1500 : DaddOffset = 138
            Case 1600 : DaddOffset = 145
            Case 1700 : DaddOffset = 155
            Case 1900 : DaddOffset = 262
            Case 2000 : DaddOffset = 356
            Case 2500 : DaddOffset = 585
            Case 3000 : DaddOffset = 765
            Case 4000 : DaddOffset = 851
            Case 4100 : DaddOffset = 861
            Case 4200 : DaddOffset = 871
            Case 4500 : DaddOffset = 881
            Case 1419 : DaddOffset = 953
        End Select
        ' Each register is rebuilt big-endian, high byte shifted left 8 plus low byte, and stored
        ' at DaddOffset plus its index within the chunk plus SendLeng; the first register of the
        ' second 0x7D0 chunk goes to 356 + 0 + 120 = 476.
        If ComStyle = 3 Then
            For [ENum] = 0 To ByteStart - 1 Step 2
                InData(DaddOffset + [ENum] \ 2 + SendLeng) = Data([ENum])
                InData(DaddOffset + [ENum] \ 2 + SendLeng) = (InData(DaddOffset + [ENum] \ 2 + SendLeng) << 8) + Data([ENum] + 1)
            Next
            ReadWriteData = True
        ElseIf Data(ByteNum - 2) = CRCL And Data(ByteNum - 1) = CRCH Then
            For [ENum] = 0 To ByteStart - 1 Step 2
                InData(DaddOffset + [ENum] \ 2 + SendLeng) = Data([ENum] + MulNum)
                InData(DaddOffset + [ENum] \ 2 + SendLeng) = (InData(DaddOffset + [ENum] \ 2 + SendLeng) << 8) + Data([ENum] + MulNum + 1)
            Next
            ReadWriteData = True
        End If
        ' Num1 starts at 3 and is not reset between chunks or TCP retries, so one whole call
        ' allows three failed attempts in total.
        If ReadWriteData = False Then
            Num1 -= 1
            If Num1 > 0 Then GoTo LoopRead Else GoTo ErrorHandler1
        End If
        ' When registers remain, the start moves on by the chunk just read, DataLeng shrinks and
        ' ByteNum is cleared so the next reply length is recomputed for the new chunk size.
        If DataLeng > RLeng And FunNum <> &H1 And FunNum <> &H5 And FunNum <> &H6 Then
            SendLeng += RLeng : DataLeng -= RLeng : ByteNum = 0 : GoTo MultiCom
        End If

ErrorHandler1:
        ' ComData_Err mirrors the final result for code that checks it after the call.
        If ReadWriteData = False Then ComData_Err = True Else ComData_Err = False
        Com_Hold = False
    End Function

    ''' <summary>
    ''' 读写相关命令
    ''' </summary>
    ''' <param name="Addr"></param>
    ''' <param name="FunNum"></param>
    ''' <param name="StartAddr"></param>
    ''' <param name="DataLeng"></param>
    ''' <param name="ByteNum"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function ReadWriteZiKu(ByVal Addr As Byte, ByVal FunNum As Byte, ByVal StartAddr As ULong, ByVal DataLeng As ULong, Optional ByVal ByteNum As String = "0") As Boolean
        ' CountLeng keeps the original length for the progress bar while DataLeng shrinks as
        ' chunks go out.
        Dim Data(0) As Byte, MultiEnd As UInt16 = 0, SendLeng As UInt16 = 0, Num As UInt16
        Dim RLeng As UInt16, Num1 As Byte = 3, MulNum As Byte = 3
        Dim [ENum] As UInt16, DaddOffset As UInt16 = 0, CountLeng As ULong = DataLeng
        ' Without a USB link the function returns False at once, leaving Com_Hold and ComData_Err
        ' untouched.
        If Not USB_Com Then Exit Function
        On Error GoTo ErrorHandler
        Com_Hold = True
MultiCom:
        ' Each chunk takes the next rolling tag from YzCode (1 to 255) as its first byte, and the
        ' reply must echo it.
        If YzCode = 255 Then YzCode = 0
        YzCode += 1 : Addr = YzCode
        ' ByteNum holds the payload as a hex string and DataLeng counts its hex digits; one chunk
        ' carries up to 104 digits, that is 52 bytes.
        RLeng = 104
        If DataLeng > RLeng Then Num = RLeng Else Num = DataLeng
LoopRead:
        ReadWriteZiKu = False
        '组帧
        '==================================================================================================
        If Com_Err Then GoTo ErrorHandler
        ' Function 9 frame: tag, function, 32-bit start address big-endian, 16-bit count, then CRC
        ' low and high.
        If FunNum = 9 Then
            ReDim Data(9)
            Data(0) = Addr : Data(1) = FunNum : Data(2) = StartAddr >> 24
            Data(3) = (StartAddr >> 16) And &HFF : Data(4) = (StartAddr >> 8) And &HFF
            Data(5) = StartAddr And &HFF
            Data(6) = Num >> 8 : Data(7) = Num And &HFF
            CRCH = &HFF : CRCL = &HFF
            For [ENum] = 0 To 7
                Calc_CRC(Data([ENum]))
            Next
            Data(8) = CRCL : Data(9) = CRCH
        ElseIf FunNum = 10 Then
            ' Function 10 frame: tag, function, 32-bit byte address, payload byte count, Num/2
            ' payload bytes and the CRC. The address moves by SendLeng/2 because SendLeng counts
            ' hex digits, so 300 digits go out as 52, 52 and 46 bytes at StartAddr, StartAddr + 52
            ' and StartAddr + 104.
            ReDim Data(7 + Num / 2 + 1)
            Data(0) = Addr : Data(1) = FunNum
            Data(2) = (StartAddr + SendLeng / 2) >> 24 : Data(3) = ((StartAddr + SendLeng / 2) >> 16) And &HFF
            Data(4) = ((StartAddr + SendLeng / 2) >> 8) And &HFF : Data(5) = (StartAddr + SendLeng / 2) And &HFF
            Data(6) = Num / 2
            If Num = 0 Then
                Data(7) = "&h" & ByteNum.Substring(2 * SendLeng, 2)
            ElseIf Num / 2 >= 1 Then
                For [ENum] = 0 To Num / 2 - 1
                    ' Each pair of hex digits becomes a byte through the string conversion of an
                    ' &h literal, so "&h1F" stores 31.
                    Data(7 + [ENum]) = "&h" & ByteNum.Substring(2 * [ENum] + SendLeng, 2)
                Next
            End If
            CRCH = &HFF : CRCL = &HFF
            For [ENum] = 0 To 6 + Num / 2
                Calc_CRC(Data([ENum]))
            Next
            Data(7 + Num / 2) = CRCL : Data(8 + Num / 2) = CRCH
        End If
        '==================================================================================================
        If USB_Com Then
            If WriteReport(Data) = 0 Then  '判断WriteReport是否成功写入
                GoTo ErrorHandler
            End If
        End If
        ' Reply buffers hold 10 bytes for function 9 and 7 + Num + 1 elements for function 10.
        ReDim Data(9)
        If FunNum = 10 Then ReDim Data(7 + Num + 1)
        '=================================================================================================
        Tmr_Rxd_Flag = False
        ' The reply wait here is 300 ms; Tmr_Rxd_Tick raises the flag, and DoEvents in the loop
        ' lets it run.
        Tmr_Rxd.Interval = 300 : Tmr_Rxd.Enabled = True
        '循环读串口？
        Do Until Tmr_Rxd_Flag
            If ReadReport(Data) Then
                Exit Do
            End If
            If Tmr_Rxd_Flag Then
                Exit Do
            End If
            Application.DoEvents()
        Loop
        Tmr_Rxd.Enabled = False
        ' No reply in time, or a reply that does not echo the frame's tag and function, fails the
        ' transfer.
        If Tmr_Rxd_Flag OrElse Data(0) <> Addr OrElse Data(1) <> FunNum Then GoTo ErrorHandler
        ' Progress goes from 30 upward by chunks completed, counted before DataLeng shrinks: with
        ' CountLeng 520 there are 5 chunks, the first reply shows 30 and the second 30 + 1 * 70 /
        ' 5 = 44.
        If NowWriteZK AndAlso CountLeng >= RLeng Then FrmMain.ToolStripProgressBar1.Value = 30 + ((CountLeng \ RLeng - DataLeng \ RLeng) * 70) / (CountLeng \ RLeng)
        ' With more than one chunk left, SendLeng advances by the 104 digits just sent and the
        ' next frame is built with a new tag.
        If DataLeng > RLeng Then
            SendLeng += RLeng : DataLeng -= RLeng
            GoTo MultiCom
        Else
            ReadWriteZiKu = True
            GoTo ErrorHandler1
        End If
' Both labels share one exit: ComData_Err mirrors the result, Com_Hold is released and NowWriteZK
' is cleared, so a caller must set NowWriteZK again before each call it wants shown on the bar.
ErrorHandler:
ErrorHandler1:
        If ReadWriteZiKu = False Then ComData_Err = True Else ComData_Err = False
        Com_Hold = False
        NowWriteZK = False
    End Function

    ''' <summary>
    ''' 接收定时器
    ''' </summary>
    ''' <remarks></remarks>
    Public WithEvents Tmr_Rxd As New System.Windows.Forms.Timer
    ''' <summary>
    ''' 接收定时器
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Public Sub Tmr_Rxd_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tmr_Rxd.Tick
        ' Raising the flag ends whichever wait loop is running; disabling the timer makes each
        ' timeout fire once until it is enabled again.
        Tmr_Rxd_Flag = True : Tmr_Rxd.Enabled = False
    End Sub

    ''' <summary>
    ''' 计算CRC校验
    ''' </summary>
    ''' <param name="Va"></param>
    ''' <remarks></remarks>
    Public Sub Calc_CRC(ByVal Va As Byte)
        ' Advances the Modbus CRC-16 (reflected polynomial 0xA001, start 0xFFFF) by one byte, kept
        ' as two bytes in CRCH and CRCL, which callers reset to 0xFF before each frame. Each of
        ' the 8 steps shifts the 16-bit value right by one and, when the bit shifted out was 1,
        ' XORs 0xA0 into the high byte and 0x01 into the low, which is 0xA001 as a whole.
        Dim I As Int16
        CRCL = CRCL Xor Va
        For I = 0 To 7
            If (CRCL And &H1) = 1 Then
                ShiftR(CRCH, CRCL)
                CRCH = CRCH Xor &HA0
                CRCL = CRCL Xor 1
            Else
                ShiftR(CRCH, CRCL)
            End If
        Next
    End Sub

    ''' <summary>
    ''' 向右移
    ''' </summary>
    ''' <param name="VH"></param>
    ''' <param name="VL"></param>
    ''' <remarks></remarks>
    Public Sub ShiftR(ByRef VH As Byte, ByRef VL As Byte)
        ' Shifts the 16-bit value VH:VL right by one, carrying bit 0 of VH into bit 7 of VL: VH
        ' 0x01 with VL 0x00 becomes VH 0x00 with VL 0x80.
        VL = VL \ 2
        If VH And &H1 Then VL = VL Or &H80
        VH = VH \ 2
    End Sub

    ''' <summary>
    ''' 显示信息
    ''' </summary>
    ''' <param name="inftxt"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function Info(ByVal inftxt As info_Text) As String
        Dim infostring As String
        ' InitValue(1) equal to 0 picks the _C table and any other value the _E table;
        ' ReadInitValue limits it to 0 or 1.
        If InitValue(1) = 0 Then
            infostring = info_Text_C(inftxt)
        Else
            infostring = info_Text_E(inftxt)
        End If
        Return infostring
    End Function

    ''' <summary>
    ''' 定值设定
    ''' </summary>
    ''' <param name="a"></param>
    ''' <param name="b"></param>
    ''' <param name="c"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function ValueSet(ByVal a As UInt16, ByVal b As UInt16, ByVal c As UInt16) As UInt16
        Dim d As UInt16
        ' d is 0xFFF0, so (a >> c) And d clears the 4-bit field at bits c to c+3 of a; b is added
        ' there, shifted back, and the low c bits of a are restored. E.g. a 0x1234, b 5, c 4:
        ' 0x123 And 0xFFF0 is 0x120, plus 5 is 0x125, shifted gives 0x1250, plus 4 gives 0x1254. A
        ' b wider than 4 bits carries into the next field.
        d = &HF : d = Not (d)
        ValueSet = ((((a >> (c And &HF)) And d) + b) << (c And &HF)) + a Mod (2 ^ c)
    End Function

    ''' <summary>
    ''' 位设置
    ''' </summary>
    ''' <param name="Checked"></param>
    ''' <param name="a"></param>
    ''' <param name="b"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function BitSet(ByVal Checked As Boolean, ByVal a As UInt16, ByVal b As UInt16) As UInt16
        ' Sets or clears bit b, taken modulo 16, of a: checked with a 0x0001 and b 3 gives 0x0009,
        ' unchecked with a 0x0009 and b 0 gives 0x0008.
        BitSet = IIf(Checked, a Or ((1 << (b And &HF))), a And Not (1 << (b And &HF)))
    End Function

    ''' <summary>
    '''数字开关显示
    ''' </summary>
    ''' <param name="Pbox"></param>
    ''' <param name="Bit"></param>
    ''' <remarks></remarks>
    Public Sub DigitalDisplayN(ByRef Pbox As PictureBox, ByVal Bit As UInt16, ByVal bit1 As UInt16)
        ' BitDataN tests bit bit1 of BitData(Bit); a set bit shows one switch image and a clear
        ' bit the other.
        If BitDataN(Bit, bit1) Then
            Pbox.Image = My.Resources.开关_合
        Else
            Pbox.Image = My.Resources.开关_断
        End If
    End Sub

    ''' <summary>
    ''' LED显示
    ''' </summary>
    ''' <param name="Pbox"></param>
    ''' <param name="Bit"></param>
    ''' <remarks></remarks>
    Public Sub LedDisplay(ByRef Pbox As PictureBox, ByVal Bit As UInt16)
        ' BitState decodes Bit into a word and a bit number, then the LED image follows that bit.
        If BitState(Bit) Then
            Pbox.Image = My.Resources.LED亮
        Else
            Pbox.Image = My.Resources.ULight
        End If
    End Sub

    ''' <summary>
    ''' 位的状态
    ''' </summary>
    ''' <param name="D"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function BitState(ByVal D As UInt16) As Boolean
        ' D packs a word index (D \ 16) and a bit number (D Mod 16) with the two bytes swapped:
        ' numbers 0 to 7 test word bits 8 to 15 and numbers 8 to 15 test bits 0 to 7. E.g. D 0x23
        ' tests bit 11 of BitData(2) and D 0x2B tests bit 3.
        If D Mod &H10 < 8 Then
            Return IIf((((BitData(D \ &H10) >> ((D Mod &H10) + 8)) And &H1) = 1), True, False)
        Else
            Return IIf((((BitData(D \ &H10) >> ((D Mod &H10) - 8)) And &H1) = 1), True, False)
        End If
    End Function

    ''' <summary>
    ''' LED显示n
    ''' </summary>
    ''' <param name="Pbox"></param>
    ''' <param name="Bit"></param>
    ''' <remarks></remarks>
    Public Sub LedDisplayN(ByRef Pbox As PictureBox, ByVal Bit As UInt16, ByVal bit1 As UInt16)
        ' Same bit test as DigitalDisplayN, shown with a different pair of images.
        If BitDataN(Bit, bit1) Then
            Pbox.Image = My.Resources.Light
        Else
            Pbox.Image = My.Resources.ULightGray
        End If
    End Sub

    ''' <summary>
    ''' LED显示n
    ''' </summary>
    ''' <param name="Pbox"></param>
    ''' <param name="Bit"></param>
    ''' <remarks></remarks>
    Public Sub LedDisplayN2(ByRef Pbox As PictureBox, ByVal Bit As UInt16, ByVal bit1 As UInt16)
        ' Same bit test again, with a third pair of images.
        If BitDataN(Bit, bit1) Then
            Pbox.Image = My.Resources.BlackL
        Else
            Pbox.Image = My.Resources.ULightBlack
        End If
    End Sub
    ''' <summary>
    ''' LED显示n
    ''' </summary>
    ''' <param name="Pbox"></param>
    ''' <param name="Bit"></param>
    ''' <remarks></remarks>
    Public Sub LedDisplayN1(ByRef Pbox As PictureBox, ByVal Bit As UInt16, ByVal bit1 As UInt16)
        ' Same bit test, with the images LedDisplay uses, but addressed by word and bit without
        ' the byte swap.
        If BitDataN(Bit, bit1) Then
            Pbox.Image = My.Resources.LED亮
        Else
            Pbox.Image = My.Resources.ULight
        End If
    End Sub

    ''' <summary>
    ''' 获取某位的状态
    ''' </summary>
    ''' <param name="D"></param>
    ''' <param name="d1"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function BitDataN(ByVal D As UInt16, ByVal d1 As UInt16) As Boolean
        ' Reads bit d1, modulo 16, of BitData(D) directly, without the byte swap that BitState
        ' applies.
        Return IIf((((BitData(D) >> (d1 And &HF)) And &H1) = 1), True, False)
    End Function

    ''' <summary>
    ''' 事件查询
    ''' </summary>
    ''' <param name="num"></param>
    ''' <param name="Num1"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function EventLogName(ByVal num As Byte, ByVal Num1 As Byte) As String
        Dim value As String = ""
        ' num selects the log kind: 0 is a start or stop reason named here in the current
        ' language, 1 and 2 pass Num1 to GetActionName offset by 0x10 and 0xC0, and any other kind
        ' gives a single space.
        Select Case num
            Case 0
                ' A Num1 above 14, or a language value other than 0 or 1, leaves value empty.
                If InitValue(1) = 0 Then
                    Select Case Num1
                        Case 0
                            value = "手动开机"
                        Case 1
                            value = "手动停机"
                        Case 2
                            value = "自动停机"
                        Case 3
                            value = "远端不带载开机"
                        Case 4
                            value = "远端带载开机"
                        Case 5
                            value = "输入口市电异常开机"
                        Case 6
                            value = "市电异常开机"
                        Case 7
                            value = "调度不带载开机"
                        Case 8
                            value = "调度带载开机"
                        Case 9
                            value = "电池组充电开机"
                        Case 10
                            value = "恒流充电开始"
                        Case 11
                            value = "恒压充电开始"
                        Case 12
                            value = "浮充充电开始"
                        Case 13
                            value = "充电完成停机"
                        Case 14
                            value = "充电时间到停机"
                    End Select
                ElseIf InitValue(1) = 1 Then
                    Select Case Num1
                        Case 0
                            value = "Manual Start"
                        Case 1
                            value = "Manual Stop"
                        Case 2
                            value = "Auto Stop"
                        Case 3
                            value = "Remote Start(Off Load)"
                        Case 4
                            value = "Remote Start(On Load)"
                        Case 5
                            value = "Aux Mains Fail Start"
                        Case 6
                            value = "Mains Fail Start"
                        Case 7
                            value = "Scheduled Run Off Load"
                        Case 8
                            value = "Scheduled Run On Load"
                        Case 9
                            value = "Bat Charge Start"
                        Case 10
                            value = "Con-Curr. Charge"
                        Case 11
                            value = "Con-Volt. Charge"
                        Case 12
                            value = "Floating Charge"
                        Case 13
                            value = "Charge Finish"
                        Case 14
                            value = "Charge Time Over"
                    End Select
                End If
                Return value
            Case 1
                Return GetActionName(&H10 + Num1)
            Case 2
                Return GetActionName(&HC0 + Num1)
            Case Else
                Return " "
        End Select
    End Function

    ''' <summary>
    ''' 读取字库
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub ReadWords()
        ' sta marks that a block is being collected, GF that the leading comment block is done,
        ' GSi which table the next bytes go to (0 Hzk, 1 Ezk, 2 Tzk) and j the byte within the
        ' current glyph.
        Dim UartStr As String, FileNum As Int16, i As Int16, j As Byte
        Dim lineText As String = "", t As Int16 = 0, sta As Boolean = False
        Dim [CChar](12) As String, GF As Boolean, GSi As Byte
        Try
            ' Each Input call reads one comma- or line-delimited field, so lineText holds a field
            ' of fonts.h rather than always a whole line.
            UartStr = Application.StartupPath & "\fonts.h"
            FileNum = FreeFile()
            FileOpen(FileNum, UartStr, OpenMode.Input)
            ' StrWord is rebuilt from the file, while StrWordUcode is appended to and not cleared
            ' here.
            StrWord = ""
            While Not EOF(FileNum)
                My.Application.DoEvents()
                Input(FileNum, lineText)
                If Not GF Then
                    If InStr(lineText, "/*") > 0 Then
                        sta = True
                    ElseIf sta = True Then
                        If InStr(lineText, "*/") > 0 Then
                            sta = False : GF = True
                            For i = 1 To Len(StrWord)
                                StrWordUcode += Hex(AscW(Mid(StrWord, i, 1)))
                            Next
                        Else
                            StrWord += Trim(lineText)
                        End If
                    End If
                ElseIf InStr(lineText, "//" & LTrim(Str(Wi))) > 0 Then
                    ' A marker of // followed by the current Wi count starts a 24-byte glyph for
                    ' Hzk row Wi - 1; Wi is module state, so it must hold the expected start value
                    ' before the call.
                    GSi = 0 : sta = True : Wi += 1 : j = 0
                ElseIf sta And GSi = 0 Then
                    lineText = LTrim(lineText)
                    If lineText.Length > 3 Then
                        ' Characters 3 and 4 of each field are the byte's hex digits, so a field
                        ' 0x3F stores &h3F; fields of 3 characters or fewer are skipped.
                        Hzk(Wi - 1, j) = "&h" & Mid(lineText, 3, 2)
                        j += 1
                    End If
                    If j >= 24 Then sta = False
                ElseIf InStr(lineText, "--" & Hex(Si \ 16) & Hex(Si Mod 16) & "H") > 0 Then
                    GSi = 1 : sta = True : Si += 1 : j = 0
                ElseIf sta And GSi = 1 Then
                    lineText = LTrim(lineText)
                    If lineText.Length > 3 Then
                        Ezk(Si - 1, j) = "&h" & Mid(lineText, 3, 2)
                        j += 1
                    End If
                    If j >= 12 Then sta = False
                ElseIf InStr(lineText, "Tzk") > 0 Then
                    GSi = 2
                ElseIf GSi = 2 And InStr(lineText, "//") > 0 Then
                    sta = True : Oi += 1 : j = 0
                ElseIf sta And GSi = 2 Then
                    lineText = LTrim(lineText)
                    If lineText.Length > 3 Then
                        Tzk(Oi - 1, j) = "&h" & Mid(lineText, 3, 2)
                        j += 1
                    End If
                    If j >= 24 Then sta = False
                End If
            End While
            FileClose(FileNum)
        Catch exp As Exception
            ' Any error, including a missing file or a row past a table's bounds, shows the
            ' font-table message and closes the file.
            MsgBox(Info(info_Text.字库不正确_请与厂家联系), MsgBoxStyle.Critical)
            FileClose(FileNum)
        End Try
    End Sub

    ''' <summary>
    ''' 获取ByteData值
    ''' </summary>
    ''' <param name="InDataStart"></param>
    ''' <param name="Num"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function ByteData(ByVal InDataStart As HGM7200_Config_GSM, ByVal Num As Byte) As Byte
        ' Two bytes per config word: even Num takes the high byte and odd Num the low byte of word
        ' InDataStart + Num \ 2, so Num 3 reads the low byte of word InDataStart + 1.
        If Num Mod 2 = 0 Then
            Return IndataConfig(InDataStart + Num \ 2) >> 8
        Else
            Return IndataConfig(InDataStart + Num \ 2) And &HFF
        End If
    End Function
    ''' <summary>
    '''获取ByteDataG
    ''' </summary>
    ''' <param name="InDataStart"></param>
    ''' <param name="Num"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function ByteDataG(ByVal InDataStart As HGM7200_Config_GSM, ByVal Num As Byte) As Byte
        ' Same word indexing as ByteData with the byte order reversed, so even Num gives the low
        ' byte.
        If Num Mod 2 = 0 Then
            Return IndataConfig(InDataStart + Num \ 2) And &HFF
        Else
            Return IndataConfig(InDataStart + Num \ 2) >> 8
        End If
    End Function

    ''' <summary>
    ''' 获取ByteData 值
    ''' </summary>
    ''' <param name="InDataStart"></param>
    ''' <param name="Num"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function ByteDataN(ByVal InDataStart As HGM7200_Config_Sensor, ByVal Num As Byte) As Byte
        ' Same as ByteData, taking its start from the sensor enum instead.
        If Num Mod 2 = 0 Then
            Return IndataConfig(InDataStart + Num \ 2) >> 8
        Else
            Return IndataConfig(InDataStart + Num \ 2) And &HFF
        End If
    End Function

    ''' <summary>
    ''' 输出端子定义，缩小显示缩写
    ''' </summary>
    ''' <param name="data"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function OutItemStr(ByVal data As UInt16) As String
        ' Picks the table by language (InitValue(1)) and by whether the module name in
        ' InitValue(0) is the one type with its own table, then drops the first 4 characters of
        ' the entry.
        If InitValue(1) = 0 Then
            If InitValue(0) = "HGM7110-DC" Then
                Return Output7110DC_C(data).Substring(4)

            Else
                Return Output_C(data).Substring(4)
            End If
        Else
            If InitValue(0) = "HGM7110-DC" Then
                Return Output7110DC_E(data).Substring(4)
            Else
                Return Output_E(data).Substring(4)
            End If
        End If
    End Function
    ''' <summary>
    ''' 输入端子定义，缩小显示缩写
    ''' </summary>
    ''' <param name="data"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function DInItemStr(ByVal data As UInt16) As String
        Try
            ' As OutItemStr but dropping 3 characters. The Catch repeats the same lookups, so an
            ' exception thrown there reaches the caller.
            If InitValue(1) = 0 Then
                If InitValue(0) = "HGM7110-DC" Then
                    Return Input7110DC_C(data).Substring(3)
                Else
                    Return Input_C(data).Substring(3)
                End If
            Else
                If InitValue(0) = "HGM7110-DC" Then
                    Return Input7110DC_E(data).Substring(3)
                Else
                    Return Input_E(data).Substring(3)
                End If
            End If
        Catch ex As Exception
            If InitValue(1) = 0 Then
                If InitValue(0) = "HGM7110-DC" Then
                    Return Input7110DC_C(data).Substring(3)

                Else
                    Return Input_C(data).Substring(3)
                End If

            Else
                If InitValue(0) = "HGM7110-DC" Then
                    Return Input7110DC_E(data).Substring(3)
                Else
                    Return Input_E(data).Substring(3)
                End If
            End If
        End Try
    End Function
    ''' <summary>
    ''' 显示时间
    ''' </summary>
    ''' <param name="Sec"></param>
    ''' <param name="multiple"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function DisTime(ByVal Sec As UInt32, Optional ByVal multiple As Decimal = 1) As String
        ' Scales the count by multiple as a Decimal and formats it in d, h, m and s parts, leaving
        ' out zero parts; whole parts are truncated with Int and only seconds keep fractions. E.g.
        ' 90 gives "1m 30s", 3600 "1h ", 3601 "1h 1s", 90061 "1d 1h 1m 1s", and Sec 905 with
        ' multiple 0.1 gives "1m 30.5s"; results without seconds keep a trailing space.
        Dim TimeValue As Decimal = multiple * CType(Sec, Decimal)
        If TimeValue < 60 Then '时间小于60秒
            Return CStr(TimeValue) & "s"
        ElseIf TimeValue < 3600 Then '时间小于1小时
            If TimeValue Mod 60 = 0 Then
                Return CType(Int(TimeValue), Int64) \ 60 & "m "
            Else
                Return CType(Int(TimeValue), Int64) \ 60 & "m " & CStr(TimeValue Mod 60) & "s"
            End If
        ElseIf TimeValue < 86400 Then '时间小于1天
            ' Minutes are zero here only when the value is within a minute of a whole hour; the
            ' inner test then decides whether seconds are shown.
            If CType(Int(TimeValue Mod 3600), Int64) \ 60 = 0 Then
                If (TimeValue Mod 3600) Mod 60 = 0 Then
                    Return CType(Int(TimeValue), Int64) \ 3600 & "h "
                Else
                    Return CType(Int(TimeValue), Int64) \ 3600 & "h " & CStr((TimeValue Mod 3600) Mod 60) & "s"
                End If
            Else
                If (TimeValue Mod 3600) Mod 60 = 0 Then
                    Return CType(Int(TimeValue), Int64) \ 3600 & "h " & CType(Int(TimeValue Mod 3600), Int64) \ 60 & "m "
                Else
                    Return CType(Int(TimeValue), Int64) \ 3600 & "h " & CType(Int(TimeValue Mod 3600), Int64) \ 60 & "m " & CStr((TimeValue Mod 3600) Mod 60) & "s"
                End If
            End If
        Else '大于1天
            Return CType(Int(TimeValue), Int64) \ 86400 & "d " & IIf(CType(Int(TimeValue Mod 86400), Int64) \ 3600 = 0, "", CType(Int(TimeValue Mod 86400), Int64) \ 3600 & "h ") & IIf(CType(Int((TimeValue Mod 86400) Mod 3600), Int64) \ 60 = 0, "", CType(Int((TimeValue Mod 86400) Mod 3600), Int64) \ 60 & "m ") & _
                IIf(((TimeValue Mod 86400) Mod 3600) Mod 60 = 0, "", ((TimeValue Mod 86400) Mod 3600) Mod 60 & "s")
        End If
    End Function

    ''' <summary>
    ''' 改变语言
    ''' </summary>
    ''' <param name="languageName"></param>
    ''' <remarks></remarks>
    Public Sub changeLanguage(ByVal languageName As String, ByVal frm As Form)
        Try
            ' The main form is switched first, then each of its MDI children; any error is
            ' rethrown to the caller.
            LanguageHelper.SetLanguage(languageName, frm)
            Dim cFrom As Form
            For Each cFrom In frm.MdiChildren
                LanguageHelper.SetLanguage(languageName, cFrom)
            Next
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' 初始化读取数据
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub ReadInitValue()
        ' InitValue slots: 0 module name, 1 language, 2 port or transport, 3 to 5 the three
        ' passwords, 6 the update setting.
        InitValue(0) = My.Settings.ModName
        InitValue(1) = My.Settings.Languange
        InitValue(2) = My.Settings.Com
        InitValue(3) = My.Settings.Technician1
        InitValue(4) = My.Settings.Technician2
        InitValue(5) = My.Settings.Engineer
        InitValue(6) = My.Settings.Update
        OperatePW(0, 0) = InitValue(3)
        OperatePW(0, 1) = InitValue(4)
        OperatePW(1, 0) = InitValue(5)
        ' A language outside 0 and 1 falls back to 1, so Info and EventLogName find one of their
        ' two tables.
        If InitValue(1) <> 0 And InitValue(1) <> 1 Then
            InitValue(1) = 1
        End If
        ' Empty settings can come back as Nothing; they are replaced with empty strings so the
        ' password slots hold a string.
        If OperatePW(0, 0) Is Nothing Then
            OperatePW(0, 0) = ""
        End If
        If OperatePW(0, 1) Is Nothing Then
            OperatePW(0, 1) = ""
        End If
        If OperatePW(1, 0) Is Nothing Then
            OperatePW(1, 0) = ""
        End If
    End Sub
    ''' <summary>
    ''' 保存配置
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub SaveConfig()
        ' Passwords edited in OperatePW are copied back into InitValue first, so the saved
        ' settings include them.
        InitValue(3) = OperatePW(0, 0)
        InitValue(4) = OperatePW(0, 1)
        InitValue(5) = OperatePW(1, 0)
        ' An empty update setting is saved as "0".
        If InitValue(6) = "" Then InitValue(6) = "0"
        My.Settings.ModName = InitValue(0)
        My.Settings.Languange = InitValue(1)
        My.Settings.Com = InitValue(2)
        My.Settings.Technician1 = InitValue(3)
        My.Settings.Technician2 = InitValue(4)
        My.Settings.Engineer = InitValue(5)
        My.Settings.Update = InitValue(6)
        My.Settings.Save()
    End Sub

    '将字符串转换成拼音码。其中，以1开始的为汉字（汉字）；以0开始的为其他字符（英文或缩写）。
    ''' <summary>
    ''' 写字库
    ''' </summary>
    ''' <param name="DataGridstr"></param>
    ''' <param name="LabelStr"></param>
    ''' <remarks></remarks>
    Public Sub WriteZiKu(ByVal DataGridstr As String, Optional ByVal LabelStr As Boolean = False)
        ' Encodes exactly 22 display cells of DataGridstr, padding with spaces past the end of the
        ' text. oneByteData counts cells: a wide character takes two, and one that would start at
        ' cell 22 is replaced by a space.
        Dim oneByteData, k As Integer
        k = 1 : oneByteData = 1
        Do
            Dim GetOneBytestr As String
            If Len(DataGridstr) < k Then
                GetOneBytestr = " "
            Else
                GetOneBytestr = Mid(DataGridstr, k, 1)
                k += 1
            End If
            ' A non-ASCII character counts as wide only when its code is 247 or more and its Asc
            ' value is not 128; codes 128 to 246 are handled as single cells.
            If (Asc(GetOneBytestr) < 0) Or (AscW(GetOneBytestr) >= 128) Then '文件中的汉字都是Unicode，这是两字节编码，这保证读取的是汉字
                If (Asc(GetOneBytestr) = 128) Or (AscW(GetOneBytestr) < 247) Then
                Else
                    If (oneByteData = 22) Then GetOneBytestr = " "
                    oneByteData += 1
                    ' A wide character not yet in either list is added once: to OtherStrWord with
                    ' its 4-digit hex code (0x00F8 plus 65536 gives 100F8, and Mid keeps 00F8), or
                    ' in label mode to LabelStrWord; both paths also append it to ByteNum and
                    ' raise Wi.
                    If InStr(StrWord, GetOneBytestr, vbTextCompare) = 0 And InStr(OtherStrWord, GetOneBytestr, vbTextCompare) = 0 Then
                        If Not LabelStr Then
                            OtherStrWord += GetOneBytestr
                            OtherStrWordUcode += Mid(Hex(AscW(GetOneBytestr) + 65536), 2, 4)
                            ByteNum += GetOneBytestr
                            ZK_Num_OHZ += 1
                            Wi += 1
                        Else
                            If InStr(LabelStrWord, GetOneBytestr, vbTextCompare) = 0 Then
                                LabelStrWord += GetOneBytestr
                                LabelStrWordUcode += Mid(Hex(AscW(GetOneBytestr) + 65536), 2, 4)
                                ByteNum += GetOneBytestr
                                ZK_Num_Label += 1
                                Wi += 1
                            End If
                        End If
                    End If
                    ' WriteChinese is set whenever the text holds a wide character, whether or not
                    ' it was new.
                    WriteChinese = True
                End If
            End If
            If Not LabelStr Then
                ' Each cell adds a code to MenuString: its position in StrWord plus 0xFA00 - 1, so
                ' the first entry gives FA00; OtherStrWord entries continue after StrWord, so with
                ' a 100-character StrWord its second entry gives FA65; anything else gives its
                ' character code in hex, such as 20 for a space. Label mode adds nothing.
                If InStr(StrWord, GetOneBytestr, vbTextCompare) > 0 Then
                    MenuString += Hex(InStr(StrWord, GetOneBytestr, vbTextCompare) + &HFA00 - 1) ' InStr的字符串返回的第一个位置是随着1开始
                ElseIf InStr(OtherStrWord, GetOneBytestr, vbTextCompare) > 0 Then
                    MenuString += Hex(InStr(OtherStrWord, GetOneBytestr, vbTextCompare) + &HFA00 + Len(StrWord) - 1)
                Else
                    MenuString += Hex(Asc(GetOneBytestr))
                End If
            End If
            oneByteData += 1
        Loop Until oneByteData > 22

    End Sub

    ''' <summary>
    ''' 判断版本位数
    ''' </summary>
    ''' <param name="Ver1"></param>
    ''' <param name="Ver2"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function ChkVersionType(ByVal Ver1 As String, ByVal Ver2 As String) As Byte
        ' Both versions must be four dot-separated numbers once every V and v is removed;
        ' otherwise 2 is returned for Ver1 and 3 for Ver2.
        Dim strReg As String = "^(\d+\.){3}\d+$" '版本规则
        Dim arrey1(), arrey2() As String, k As Byte
        Dim isMatching As New Regex(strReg)
        Ver1 = Trim(Ver1.Replace("V", "")) : Ver1 = Trim(Ver1.Replace("v", ""))
        Ver2 = Trim(Ver2.Replace("V", "")) : Ver2 = Trim(Ver2.Replace("v", ""))
        If Not isMatching.Match(Ver1).Success Then Return 2
        If Not isMatching.Match(Ver2).Success Then Return 3
        arrey1 = Ver1.Split(".") : arrey2 = Ver2.Split(".")
        For k = 0 To arrey1.Length - 1
            If Val(arrey1(k)) < Val(arrey2(k)) Then Exit For
            If Val(arrey1(k)) > Val(arrey2(k)) Then Return 1
        Next
        ' After a full loop k is 4, so equal versions fall through to 1.
        If k <= arrey1.Length - 1 Then
            Return 0
        End If
        Return 1
    End Function

    ''' <summary>
    ''' 模式更改
    ''' </summary>
    ''' <param name="ConType"></param>
    ''' <remarks></remarks>
    Public Sub FreshMenuSelect(ByVal ConType As String, Optional ByVal ifClick As Boolean = False)
        ' Check marks under the three menu trees are cleared first, so only the chosen model's
        ' items end up checked; an unknown ConType leaves all of them unchecked.
        ClearFlgMenu(FrmMain.NewToolStripMenuItem)   '文件
        ClearFlgMenu(FrmMain.ToolStripSplitButton2)   '控制
        ClearFlgMenu(FrmMain.模块MToolStripMenuItem)   '选项
        With FrmMain
            Select Case ConType
                Case "HGM7110"
                    .HGM71XXToolStripMenuItem1.Checked = True
                    .HGM7110ToolStripMenuItem2.Checked = True
                    .HGM7110ToolStripMenuItem.Checked = True
                    .HGM7110ToolStripMenuItem1.Checked = True
                    .HGM71XXToolStripMenuItem.Checked = True
                    .HGM7110MenuItem.Checked = True
                    ' ifClick also runs the item's Click handler, as if the user had picked it.
                    If ifClick Then
                        .HGM7110MenuItem.PerformClick()
                    End If
                Case "HGM7120"
                    .HGM71XXToolStripMenuItem1.Checked = True
                    .HGM7120ToolStripMenuItem2.Checked = True
                    .HGM7110ToolStripMenuItem.Checked = True
                    .HGM7120ToolStripMenuItem1.Checked = True
                    .HGM71XXToolStripMenuItem.Checked = True
                    .HGM7120MenuItem.Checked = True
                    If ifClick Then
                        .HGM7120MenuItem.PerformClick()
                    End If
                Case "HGM7210"
                    .HGM72XXToolStripMenuItem1.Checked = True
                    .HGM7210ToolStripMenuItem.Checked = True
                    .HGM72XXToolStripMenuItem2.Checked = True
                    .HGM7210ToolStripMenuItem2.Checked = True
                    .HGM72XXToolStripMenuItem.Checked = True
                    .HGM7210MenuItem.Checked = True
                    If ifClick Then
                        .HGM7210MenuItem.PerformClick()
                    End If
                Case "HGM7220"
                    .HGM72XXToolStripMenuItem1.Checked = True
                    .HGM7220ToolStripMenuItem.Checked = True
                    .HGM72XXToolStripMenuItem2.Checked = True
                    .HGM7220ToolStripMenuItem2.Checked = True
                    .HGM72XXToolStripMenuItem.Checked = True
                    .HGM7220MenuItem.Checked = True
                    If ifClick Then
                        .HGM7220MenuItem.PerformClick()
                    End If
                Case "HGM7110-DC"
                    .HGM7110DCToolStripMenuItem.Checked = True
                    .HGM7110DCToolStripMenuItem1.Checked = True
                    .HGM7110DCToolStripMenuItem2.Checked = True
                    If ifClick Then
                        .HGM7110DCToolStripMenuItem2.PerformClick()
                    End If
                Case "HGM7110A"
                    .HGM71XXAToolStripMenuItem2.Checked = True
                    .HGM7110AToolStripMenuItem.Checked = True
                    .HGM71XXAToolStripMenuItem.Checked = True
                    .HGM7110AToolStripMenuItem1.Checked = True
                    .HGM71XXAToolStripMenuItem1.Checked = True
                    .HGM7110AToolStripMenuItem2.Checked = True
                    If ifClick Then
                        .HGM7110AToolStripMenuItem2.PerformClick()
                    End If
                Case "HGM7120A"
                    .HGM71XXAToolStripMenuItem2.Checked = True
                    .HGM7120AToolStripMenuItem.Checked = True
                    .HGM71XXAToolStripMenuItem.Checked = True
                    .HGM7120AToolStripMenuItem1.Checked = True
                    .HGM71XXAToolStripMenuItem1.Checked = True
                    .HGM7120AToolStripMenuItem2.Checked = True
                    If ifClick Then
                        .HGM7120AToolStripMenuItem2.PerformClick()
                    End If
                Case "HGM7211"
                    .HGM72XXToolStripMenuItem1.Checked = True
                    .HGM7211ToolStripMenuItem.Checked = True
                    .HGM72XXToolStripMenuItem2.Checked = True
                    .HGM7211ToolStripMenuItem2.Checked = True
                    .HGM72XXToolStripMenuItem.Checked = True
                    .HGM7211ToolStripMenuItem1.Checked = True
                    If ifClick Then
                        .HGM7211ToolStripMenuItem1.PerformClick()
                    End If
                Case "HGM7221"
                    .HGM72XXToolStripMenuItem1.Checked = True
                    .HGM7221ToolStripMenuItem.Checked = True
                    .HGM72XXToolStripMenuItem2.Checked = True
                    .HGM7221ToolStripMenuItem2.Checked = True
                    .HGM72XXToolStripMenuItem.Checked = True
                    .HGM7221ToolStripMenuItem1.Checked = True
                    If ifClick Then
                        .HGM7221ToolStripMenuItem1.PerformClick()
                    End If
            End Select
        End With
    End Sub

    ''' <summary>
    ''' 清除菜单多选标记
    ''' </summary>
    ''' <param name="TSMenu"></param>
    ''' <remarks></remarks>
    Private Sub ClearFlgMenu(ByVal TSMenu)
        ' TSMenu is untyped and late-bound, so the same routine takes the split button at the top
        ' and the menu items below it; only a ToolStripMenuItem has Checked cleared, and the
        ' recursion walks every drop-down level.
        Dim itsm As System.Windows.Forms.ToolStripMenuItem
        If TypeOf (TSMenu) Is ToolStripMenuItem Then
            TSMenu.Checked = False
        End If
        For Each itsm In TSMenu.DropDownItems
            ClearFlgMenu(itsm)
        Next
    End Sub

    ''' <summary>
    ''' 延迟时间
    ''' </summary>
    ''' <param name="num"></param>
    ''' <remarks></remarks>
    Public Sub DelayTime(ByVal num As Long)
        ' Waits num milliseconds (10000 ticks each, so 500 is 5,000,000 ticks) while pumping
        ' messages, so timers and the UI keep running during the delay.
        Dim dt1 As DateTime = DateTime.Now
        Dim dt2 As DateTime
        Do
            My.Application.DoEvents()
            dt2 = DateTime.Now
        Loop Until dt2.Ticks - dt1.Ticks >= num * 10000
    End Sub

    ''' <summary>
    ''' 检测输入数据字节数
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="MaxByte"></param>
    ''' <remarks></remarks>
    Public Sub ChkTxtMaxByte(ByVal sender As Object, Optional ByVal MaxByte As Integer = 20)
        Dim ns, i, num As Integer
        ' Length is measured in bytes of Encoding.Default, where a wide character can take more
        ' than one byte. When over the limit, prefixes from half of MaxByte upward are tried until
        ' one reaches MaxByte: an exact match keeps that prefix, an overshoot keeps one character
        ' less so a wide character is not cut. E.g. MaxByte 20 with eleven 2-byte characters keeps
        ' 10; the caret position is restored afterwards.
        If Encoding.Default.GetBytes(sender.Text).Length > MaxByte Then
            ns = sender.SelectionStart
            For i = Int(MaxByte / 2) To MaxByte
                num = Encoding.Default.GetBytes(Left(sender.Text, i)).Length
                If num = MaxByte Then
                    sender.Text = Left(sender.Text, i)
                    sender.SelectionStart = ns
                    Exit For
                ElseIf num > MaxByte Then
                    sender.Text = Left(sender.Text, i - 1)
                    sender.SelectionStart = ns
                    Exit For
                End If
            Next
        End If
    End Sub

#End Region
End Module
