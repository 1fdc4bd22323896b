' Stand-in for the genset controller (a device): the HGM7110 / 7120 / 7210 / 7220 / 7211 / 7221 /
' 7110A / 7120A / 7110-DC module that OBLARIX configures. It is not the controller's firmware: it
' holds a plain array of 65,536 registers seeded so that the program identifies a model, and
' answers Modbus function 3 (read, any address, never an exception), 6 (write one register, echo),
' 5 (coil command, echo, remembered) and, on the USB link, 9 / 10 (font flash commands, echo).
' Any slave address is answered, 0 included. Links: Modbus TCP (MBAP, any unit id), Modbus RTU
' over a file (the simulator's end of a socat pseudo-terminal pair) and the local socket of the
' USB stand-in (stubs/CommonV20), where each frame travels with a two-byte length in front.
' A test can host this class in-process; Program.vb is only a thin command line around it.

Option Strict On
Option Explicit On

Imports System.Collections.Generic
Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Threading

''' <summary>
''' A coil command received by function 5: the coil number (ComCmd.RemoteControl - 1 in the
''' program) and the value (&amp;HFF00 press, 0 release).
''' </summary>
Public Structure CoilCommand
    Public Coil As Integer
    Public Value As Integer
    Public Sub New(coil As Integer, value As Integer)
        Me.Coil = coil : Me.Value = value
    End Sub
    Public Overrides Function ToString() As String
        Return String.Format("coil {0} = &H{1:X4}", Coil, Value)
    End Function
End Structure

''' <summary>
''' A register written by function 6 (or by a function 10 write into the code table area).
''' </summary>
Public Structure RegisterWrite
    Public Register As Integer
    Public Value As Integer
    Public Sub New(register As Integer, value As Integer)
        Me.Register = register : Me.Value = value
    End Sub
    Public Overrides Function ToString() As String
        Return String.Format("reg {0} = {1}", Register, Value)
    End Function
End Structure

''' <summary>
''' A function 9 command on the USB link: a 32-bit flash address and the step (0 and 1 erase,
''' 2 ends a write).
''' </summary>
Public Structure FlashCommand
    Public Address As UInteger
    Public Code As Integer
    Public Sub New(address As UInteger, code As Integer)
        Me.Address = address : Me.Code = code
    End Sub
    Public Overrides Function ToString() As String
        Return String.Format("flash &H{0:X8} command {1}", Address, Code)
    End Function
End Structure

Public Class GensetController
    Implements IDisposable

    ''' <summary>The nine models the simulator can act as.</summary>
    Public Shared ReadOnly Models As String() = {"HGM7110", "HGM7120", "HGM7110A", "HGM7120A",
        "HGM7210", "HGM7220", "HGM7211", "HGM7221", "HGM7110-DC"}

    ''' <summary>Register 217 (RealTimeData 170): the model code the program decodes in step 2.</summary>
    Public Const ModelRegister As Integer = 217
    ''' <summary>Register 218 (RealTimeData 171): firmware version; 86 reaches every branch.</summary>
    Public Const VersionRegister As Integer = 218
    ''' <summary>Register 9000: 0 names the x20 model of a code, anything else the x10 model.</summary>
    Public Const Type10or20Register As Integer = 9000
    ''' <summary>Register 10000: event count, 10001: stop-alarm count, records at 10002 + 4k.</summary>
    Public Const EventRegister As Integer = 10000
    ''' <summary>Register 20000: the character code tables (&amp;HFFFF in the first = none yet).</summary>
    Public Const CodeTableRegister As Integer = 20000
    ''' <summary>Register 500: the 88 bytes of the panel's LCD, 22 columns by 4 rows.</summary>
    Public Const LcdRegister As Integer = 500
    ''' <summary>Register 47: the 241 monitoring words (RealTimeData); 0 to 46 are the status bits.</summary>
    Public Const LiveRegister As Integer = 47

    ''' <summary>The register array. Lock SyncRoot while changing several words at once.</summary>
    Public ReadOnly Registers(65535) As UShort
    Public ReadOnly SyncRoot As New Object
    ''' <summary>Every function 5 command received, oldest first.</summary>
    Public ReadOnly CoilCommands As New List(Of CoilCommand)
    ''' <summary>Every register write received, oldest first.</summary>
    Public ReadOnly Writes As New List(Of RegisterWrite)
    ''' <summary>Every function 9 command received, oldest first.</summary>
    Public ReadOnly FlashCommands As New List(Of FlashCommand)
    ''' <summary>Bytes written by function 10 to flash addresses (above &amp;HFFFF).</summary>
    Public ReadOnly Flash As New Dictionary(Of UInteger, Byte)

    ''' <summary>Where requests are reported (Nothing = silent).</summary>
    Public Property Log As TextWriter
    ''' <summary>Also report every read, not only writes and commands.</summary>
    Public Property LogReads As Boolean
    ''' <summary>Keep the clock registers (225-231) on the PC's time.</summary>
    Public Property LiveClock As Boolean = True

    Private _model As String
    Private ReadOnly _listeners As New List(Of TcpListener)
    Private ReadOnly _clients As New List(Of TcpClient)
    Private ReadOnly _threads As New List(Of Thread)
    Private _rtuStream As FileStream
    Private _stopping As Boolean
    Private _tcpPort As Integer = -1, _usbPort As Integer = -1

    Public Sub New(Optional model As String = "HGM7220")
        _model = NormalizeModel(model)
        Seed()
    End Sub

    Public ReadOnly Property Model As String
        Get
            Return _model
        End Get
    End Property

    ''' <summary>The port Modbus TCP listens on (after StartTcp; useful with port 0).</summary>
    Public ReadOnly Property TcpPort As Integer
        Get
            Return _tcpPort
        End Get
    End Property

    ''' <summary>The port the USB stand-in's socket listens on (after StartUsb).</summary>
    Public ReadOnly Property UsbPort As Integer
        Get
            Return _usbPort
        End Get
    End Property

    Public Shared Function NormalizeModel(model As String) As String
        Dim m As String = If(model, "").Trim().ToUpperInvariant()
        If Not m.StartsWith("HGM") Then m = "HGM" & m
        If m = "HGM7110DC" Then m = "HGM7110-DC"
        If Array.IndexOf(Models, m) < 0 Then
            Throw New ArgumentException("Unknown model '" & model & "'; one of: " & String.Join(", ", Models))
        End If
        Return m
    End Function

    ''' <summary>The register 217 code for a model (the program's step 2 Select Case).</summary>
    Public Shared Function ModelCode(model As String) As Integer
        Select Case NormalizeModel(model)
            Case "HGM7110-DC" : Return 7000
            Case "HGM7110", "HGM7120" : Return 7100
            Case "HGM7110A", "HGM7120A" : Return 7101
            Case "HGM7210", "HGM7220" : Return 7200
            Case Else : Return 7201 ' HGM7211, HGM7221
        End Select
    End Function

#Region "Registers"

    Public Function GetRegister(register As Integer) As Integer
        SyncLock SyncRoot
            Return Registers(register And &HFFFF)
        End SyncLock
    End Function

    Public Sub SetRegister(register As Integer, value As Integer)
        SyncLock SyncRoot
            Registers(register And &HFFFF) = CUShort(value And &HFFFF)
        End SyncLock
    End Sub

    ''' <summary>The last coil command received, or Nothing.</summary>
    Public Function LastCoilCommand() As CoilCommand?
        SyncLock SyncRoot
            If CoilCommands.Count = 0 Then Return Nothing
            Return CoilCommands(CoilCommands.Count - 1)
        End SyncLock
    End Function

    ''' <summary>Puts ASCII text on the LCD (4 rows of 22 characters, padded with spaces).</summary>
    Public Sub SetLcdText(ParamArray rows As String())
        Dim bytes(87) As Byte
        For i As Integer = 0 To 87
            Dim row As Integer = i \ 22, col As Integer = i Mod 22
            Dim text As String = If(row < rows.Length AndAlso rows(row) IsNot Nothing, rows(row), "")
            bytes(i) = If(col < text.Length AndAlso AscW(text(col)) < 128, CByte(AscW(text(col))), CByte(&H20))
        Next
        SyncLock SyncRoot
            For i As Integer = 0 To 43
                Registers(LcdRegister + i) = CUShort(bytes(2 * i) * 256 + bytes(2 * i + 1))
            Next
        End SyncLock
    End Sub

    ''' <summary>
    ''' Seeds the registers for the current model: identity, live values, status bits, LCD, the
    ''' configuration from the program's factory defaults (two timers changed so a read shows the
    ''' module's values), calibration, a short event log and empty code tables.
    ''' </summary>
    Public Sub Seed()
        SyncLock SyncRoot
            Array.Clear(Registers, 0, Registers.Length)
            SeedConfiguration()
            SeedLive()
            ' Calibration words 9000..9056 (Frm_Calibrate_VoltCurrent): 9000 also tells x10 from
            ' x20 in step 2 and doubles as the measure / calibrate mode flag.
            Registers(Type10or20Register) = CUShort(If(_model.EndsWith("20") OrElse _model.EndsWith("21") OrElse _model = "HGM7120A", 0, 1))
            For r As Integer = 9001 To 9056
                Registers(r) = 1000
            Next
            ' Event log (HGM7200MainF.ReadEventlog): word 0 = type << 8 | name index, then
            ' year, month / day, hour / minute, second, one byte each, high byte first.
            SetEvent(0, 0, 0, New DateTime(2024, 5, 1, 8, 30, 0))   ' start/stop: manual start
            SetEvent(1, 0, 1, New DateTime(2024, 5, 1, 9, 45, 12))  ' start/stop: manual stop
            SetEvent(2, 1, 0, New DateTime(2024, 5, 2, 14, 5, 33))  ' stop alarm: first alarm name
            Registers(EventRegister) = 3
            Registers(EventRegister + 1) = 1
            ' No character code tables yet: step 15 takes a first count above 1000 as "not set up".
            For r As Integer = CodeTableRegister To CodeTableRegister + 3
                Registers(r) = &HFFFF
            Next
        End SyncLock
        SetLcdText(_model & " stand-in", "Mains  400V  50.00Hz", "Gens     0V   0.00Hz", "Auto mode     Standby")
    End Sub

    Private Sub SetEvent(slot As Integer, type As Integer, nameIndex As Integer, t As DateTime)
        Dim r As Integer = EventRegister + 2 + 4 * slot
        Registers(r) = CUShort(type * 256 + nameIndex)
        Registers(r + 1) = CUShort((t.Year Mod 100) * 256 + t.Month)
        Registers(r + 2) = CUShort(t.Day * 256 + t.Hour)
        Registers(r + 3) = CUShort(t.Minute * 256 + t.Second)
    End Sub

    ''' <summary>
    ''' The configuration blocks ReadModConfig reads (register, length, InData offset), filled
    ''' from the program's defaults in the same InData order.
    ''' </summary>
    Private Shared ReadOnly ConfigBlocks As Integer(,) = {
        {1000, 26, 0}, {1100, 13, 26}, {1200, 41, 39}, {1300, 39, 80}, {1400, 19, 119},
        {1500, 7, 138}, {1600, 10, 145}, {1700, 107, 155}, {1900, 94, 262}, {2000, 229, 356},
        {2500, 180, 585}, {3000, 86, 765}, {4000, 10, 851}, {4100, 10, 861}, {4200, 10, 871},
        {4500, 72, 881}, {1419, 35, 953}}

    Private Sub SeedConfiguration()
        Dim words As String() = ConfigDefaults.Words.Split(","c)
        For b As Integer = 0 To ConfigBlocks.GetLength(0) - 1
            For k As Integer = 0 To ConfigBlocks(b, 1) - 1
                Dim index As Integer = ConfigBlocks(b, 2) + k
                If index < words.Length Then
                    Registers(ConfigBlocks(b, 0) + k) = CUShort(CInt(words(index)) And &HFFFF)
                End If
            Next
        Next
        ' InitConfig(73) (register 1234) is the one model-dependent default.
        Registers(1234) = CUShort(If(_model = "HGM7110-DC", 1, 2))
        ' Start and stop delay (1100, 1101): 5 s and 3 s instead of the defaults 1 and 1, so
        ' reading the module visibly changes the Timers page.
        Registers(1100) = 5
        Registers(1101) = 3
        ' The six ECU words at &H4D9 (IndataConfig_V86, read from firmware 86 on).
        Dim v86 As Integer() = {1, 1, 1, 10, 15, 5}
        For k As Integer = 0 To 5
            Registers(&H4D9 + k) = CUShort(v86(k))
        Next
    End Sub

    ''' <summary>
    ''' Live values at 47 + RealTimeData index (Mod_ComProtocol.HGM7200_JianKong): volts in V,
    ''' frequency in 0.01 Hz, current in 0.1 A, power in 0.1 kW (low word first), power factor
    ''' in 0.01, battery in 0.1 V, speed in r/min, pressures in kPa, temperatures in degC.
    ''' </summary>
    Private Sub SeedLive()
        Dim L As Integer = LiveRegister
        ' Status bits (BitData 0..46): word 0 bit 9 = auto mode; word 43 bit 4 = mains closed.
        Registers(0) = CUShort(1 << 9)
        Registers(43) = CUShort(1 << 4)
        ' Mains 400 / 230 V, 50.00 Hz, phases 0 / 120 / 240.
        For k As Integer = 8 To 10 : Registers(L + k) = 400 : Next
        For k As Integer = 11 To 13 : Registers(L + k) = 230 : Next
        Registers(L + 14) = 0 : Registers(L + 15) = 120 : Registers(L + 16) = 240
        Registers(L + 17) = 5000
        ' Load on the mains: 85.0 A a phase, 0.90 power factor, 53.0 kW.
        For k As Integer = 48 To 50 : Registers(L + k) = 850 : Next
        Registers(L + 51) = 12
        For k As Integer = 80 To 83 : Registers(L + k) = 90 : Next
        SetLong(L + 135, 530) : SetLong(L + 137, 257) : SetLong(L + 139, 589)
        Registers(L + 133) = 53 : Registers(L + 134) = 26 : Registers(L + 141) = 90
        ' Engine stopped, battery 24.5 V, charger 27.0 V, GSM signal 20.
        Registers(L + 95) = 245 : Registers(L + 96) = 270 : Registers(L + 97) = 20
        ' Sensors 1..6: resistance and value.
        Dim sensors As Integer() = {120, 25, 45, 0, 80, 75, 0, 0, 0, 0, 0, 0}
        For k As Integer = 0 To 11 : Registers(L + 101 + k) = CUShort(sensors(k)) : Next
        ' ECU values not present (32767).
        For k As Integer = 115 To 123 : Registers(L + k) = 32767 : Next
        SetLong(L + 124, &H7FFFFFFF)
        ' DC model: battery A / B, generator, charge and load current.
        Registers(L + 126) = 538 : Registers(L + 127) = 540 : Registers(L + 128) = 536 : Registers(L + 129) = 540
        Registers(L + 130) = 0 : Registers(L + 131) = 0 : Registers(L + 132) = 125
        ' Generator state 0 (standby), mains state 1 (normal), ATS on mains.
        Registers(L + 142) = 0 : Registers(L + 148) = 1 : Registers(L + 146) = 1
        ' Totals: 1234 h 56 min, 321 starts, 98765.4 kWh and so on.
        Registers(L + 152) = 1234 : Registers(L + 153) = 56 : Registers(L + 154) = 7
        Registers(L + 155) = 321
        SetLong(L + 156, 987654) : SetLong(L + 158, 123456) : SetLong(L + 160, 1100000) : SetLong(L + 162, 0)
        Registers(L + 164) = 250 : Registers(L + 165) = 0 : Registers(L + 166) = 0
        ' Identity: model, firmware 86, hardware 10, release date 2020-06-15.
        Registers(ModelRegister) = CUShort(ModelCode(_model))
        Registers(VersionRegister) = 86
        Registers(L + 172) = 10
        Registers(L + 173) = 20 : Registers(L + 174) = 6 : Registers(L + 175) = 15
        UpdateClock()
        ' Urea / soot (7220 family): not present.
        Registers(L + 224) = 32767 : Registers(L + 229) = 32767 : Registers(L + 232) = 32767
    End Sub

    Private Sub SetLong(register As Integer, value As Integer)
        Registers(register) = CUShort(value And &HFFFF)
        Registers(register + 1) = CUShort((value >> 16) And &HFFFF)
    End Sub

    ''' <summary>Controller clock at 225..231: year (two digits), month, day, weekday, h, min, s.</summary>
    Private Sub UpdateClock()
        If Not LiveClock Then Return
        Dim t As DateTime = DateTime.Now, L As Integer = LiveRegister
        Registers(L + 178) = CUShort(t.Year Mod 100) : Registers(L + 179) = CUShort(t.Month)
        Registers(L + 180) = CUShort(t.Day) : Registers(L + 181) = CUShort(CInt(t.DayOfWeek))
        Registers(L + 182) = CUShort(t.Hour) : Registers(L + 183) = CUShort(t.Minute)
        Registers(L + 184) = CUShort(t.Second)
    End Sub

    ''' <summary>
    ''' A remote start (coil 0, &amp;HFF00) runs the generator; a remote stop (coil 1) stops it.
    ''' The monitoring words follow so the data pages and the LCD show the change.
    ''' </summary>
    Private Sub ApplyCoil(coil As Integer, value As Integer)
        If value <> &HFF00 Then Return
        Dim L As Integer = LiveRegister
        If coil = 0 Then
            For k As Integer = 28 To 30 : Registers(L + k) = 400 : Next
            For k As Integer = 31 To 33 : Registers(L + k) = 231 : Next
            Registers(L + 34) = 0 : Registers(L + 35) = 120 : Registers(L + 36) = 240
            Registers(L + 37) = 5002 : Registers(L + 94) = 1500 : Registers(L + 142) = 9
            SetLcdText(_model & " stand-in", "Mains  400V  50.00Hz", "Gens   400V  50.02Hz", "Auto mode     Running")
        ElseIf coil = 1 Then
            For k As Integer = 28 To 37 : Registers(L + k) = 0 : Next
            Registers(L + 94) = 0 : Registers(L + 142) = 0
            SetLcdText(_model & " stand-in", "Mains  400V  50.00Hz", "Gens     0V   0.00Hz", "Auto mode     Standby")
        End If
    End Sub

#End Region

#Region "Protocol"

    ''' <summary>Modbus CRC-16 (reflected polynomial &amp;HA001, start &amp;HFFFF), as Common.Calc_CRC.</summary>
    Public Shared Function Crc16(data As Byte(), offset As Integer, count As Integer) As Integer
        Dim crc As Integer = &HFFFF
        For i As Integer = offset To offset + count - 1
            crc = crc Xor data(i)
            For b As Integer = 0 To 7
                If (crc And 1) <> 0 Then crc = (crc >> 1) Xor &HA001 Else crc >>= 1
            Next
        Next
        Return crc
    End Function

    ''' <summary>True when the last two bytes of frame(0..length-1) are its CRC, low byte first.</summary>
    Public Shared Function CrcOk(frame As Byte(), length As Integer) As Boolean
        If length < 4 Then Return False
        Dim crc As Integer = Crc16(frame, 0, length - 2)
        Return frame(length - 2) = (crc And &HFF) AndAlso frame(length - 1) = (crc >> 8)
    End Function

    ''' <summary>Appends the CRC (low byte first) to address + pdu.</summary>
    Public Shared Function WithCrc(address As Byte, pdu As Byte()) As Byte()
        Dim frame(pdu.Length + 2) As Byte
        frame(0) = address
        Array.Copy(pdu, 0, frame, 1, pdu.Length)
        Dim crc As Integer = Crc16(frame, 0, pdu.Length + 1)
        frame(pdu.Length + 1) = CByte(crc And &HFF)
        frame(pdu.Length + 2) = CByte(crc >> 8)
        Return frame
    End Function

    ''' <summary>
    ''' Answers one request PDU (function code and data, no address, no CRC) and returns the reply
    ''' PDU. Function 3 reads any address (wrapping at 65536; at most 127 words), 6 stores and
    ''' echoes, 5 remembers the command and echoes, 9 / 10 (font flash) echo their header. Other
    ''' functions get exception 1.
    ''' </summary>
    Public Function HandlePdu(pdu As Byte(), Optional link As String = "") As Byte()
        If pdu Is Nothing OrElse pdu.Length = 0 Then Return New Byte() {&H80, 3}
        Dim fun As Byte = pdu(0)
        SyncLock SyncRoot
            Select Case fun
                Case 3
                    If pdu.Length < 5 Then Return New Byte() {&H83, 3}
                    Dim start As Integer = pdu(1) * 256 + pdu(2)
                    Dim count As Integer = Math.Min(pdu(3) * 256 + pdu(4), 127)
                    UpdateClock()
                    Dim reply(1 + 2 * count) As Byte
                    reply(0) = 3 : reply(1) = CByte(2 * count)
                    For k As Integer = 0 To count - 1
                        Dim v As UShort = Registers((start + k) And &HFFFF)
                        reply(2 + 2 * k) = CByte(v >> 8)
                        reply(3 + 2 * k) = CByte(v And &HFF)
                    Next
                    If LogReads Then Report(link, String.Format("read {0} x {1}", start, count))
                    Return reply
                Case 6
                    If pdu.Length < 5 Then Return New Byte() {&H86, 3}
                    Dim register As Integer = pdu(1) * 256 + pdu(2)
                    Dim value As Integer = pdu(3) * 256 + pdu(4)
                    Registers(register) = CUShort(value)
                    Writes.Add(New RegisterWrite(register, value))
                    Report(link, String.Format("write {0} = {1}", register, value))
                    Return Copy(pdu, 5)
                Case 5
                    If pdu.Length < 5 Then Return New Byte() {&H85, 3}
                    Dim coil As Integer = pdu(1) * 256 + pdu(2)
                    Dim value As Integer = pdu(3) * 256 + pdu(4)
                    CoilCommands.Add(New CoilCommand(coil, value))
                    ApplyCoil(coil, value)
                    Report(link, String.Format("coil {0} = &H{1:X4}", coil, value))
                    Return Copy(pdu, 5)
                Case 9
                    If pdu.Length < 7 Then Return New Byte() {&H89, 3}
                    Dim address As UInteger = ReadUInt32(pdu, 1)
                    Dim code As Integer = pdu(5) * 256 + pdu(6)
                    FlashCommands.Add(New FlashCommand(address, code))
                    Report(link, String.Format("flash &H{0:X8} command {1}", address, code))
                    Return Copy(pdu, 7)
                Case 10
                    If pdu.Length < 6 Then Return New Byte() {&H8A, 3}
                    Dim address As UInteger = ReadUInt32(pdu, 1)
                    Dim n As Integer = Math.Min(CInt(pdu(5)), pdu.Length - 6)
                    For k As Integer = 0 To n - 1
                        WriteFlashByte(address + CUInt(k), pdu(6 + k))
                    Next
                    Report(link, String.Format("flash &H{0:X8} write {1} bytes", address, n))
                    Return Copy(pdu, 6)
                Case Else
                    Report(link, String.Format("function {0}: exception 1", fun))
                    Return New Byte() {CByte(fun Or &H80), 1}
            End Select
        End SyncLock
    End Function

    ''' <summary>
    ''' Function 10 below &amp;H10000 writes the code tables: byte offsets from register 20000
    ''' (ChineseUcode_Addr), high byte at the even offset. Above, bytes go to Flash.
    ''' </summary>
    Private Sub WriteFlashByte(address As UInteger, value As Byte)
        If address >= CodeTableRegister AndAlso address < &H10000UI Then
            Dim offset As Integer = CInt(address) - CodeTableRegister
            Dim register As Integer = CodeTableRegister + offset \ 2
            If register > &HFFFF Then Return
            Dim old As Integer = Registers(register)
            Dim word As Integer = If(offset Mod 2 = 0, (CInt(value) << 8) Or (old And &HFF), (old And &HFF00) Or value)
            Registers(register) = CUShort(word)
            If offset Mod 2 = 1 Then Writes.Add(New RegisterWrite(register, word))
        Else
            Flash(address) = value
        End If
    End Sub

    Private Shared Function ReadUInt32(data As Byte(), offset As Integer) As UInteger
        Return (CUInt(data(offset)) << 24) Or (CUInt(data(offset + 1)) << 16) Or (CUInt(data(offset + 2)) << 8) Or data(offset + 3)
    End Function

    Private Shared Function Copy(data As Byte(), count As Integer) As Byte()
        Dim result(count - 1) As Byte
        Array.Copy(data, result, count)
        Return result
    End Function

    ''' <summary>
    ''' Answers one RTU frame (address, PDU, CRC). A frame whose CRC is wrong gets no reply
    ''' (Nothing). The reply carries the request's address, whatever it is.
    ''' </summary>
    Public Function HandleRtu(frame As Byte(), length As Integer, Optional link As String = "RTU") As Byte()
        If Not CrcOk(frame, length) Then
            Report(link, "frame with a bad CRC ignored")
            Return Nothing
        End If
        Dim pdu(length - 4) As Byte
        Array.Copy(frame, 1, pdu, 0, length - 3)
        Return WithCrc(frame(0), HandlePdu(pdu, link))
    End Function

    ''' <summary>
    ''' Length of the RTU request at the start of buf, from its function code, or -1 when more
    ''' bytes are needed to tell.
    ''' </summary>
    Public Shared Function RequestLength(buf As List(Of Byte)) As Integer
        If buf.Count < 2 Then Return -1
        Select Case buf(1)
            Case 9 : Return 10
            Case 10, 15, 16 ' 7 header bytes (count in the last), the data, the CRC
                If buf.Count < 7 Then Return -1
                Return 9 + buf(6)
            Case Else : Return 8
        End Select
    End Function

    Private Sub Report(link As String, text As String)
        Dim w As TextWriter = Log
        If w Is Nothing Then Return
        Try
            w.WriteLine("{0:HH:mm:ss.fff} {1,-4} {2}", DateTime.Now, link, text)
            w.Flush()
        Catch
        End Try
    End Sub

#End Region

#Region "Links"

    ''' <summary>Starts Modbus TCP on 127.0.0.1:port (502 for the program; 0 picks a free port).</summary>
    Public Function StartTcp(Optional port As Integer = 502) As Integer
        Dim listener As New TcpListener(IPAddress.Loopback, port)
        listener.Start()
        _tcpPort = CType(listener.LocalEndpoint, IPEndPoint).Port
        SyncLock _listeners
            _listeners.Add(listener)
        End SyncLock
        StartThread("tcp-accept", Sub() AcceptLoop(listener, AddressOf ServeTcp))
        Report("TCP", "listening on 127.0.0.1:" & _tcpPort)
        Return _tcpPort
    End Function

    ''' <summary>Starts the USB stand-in's socket on 127.0.0.1:port (default 5020).</summary>
    Public Function StartUsb(Optional port As Integer = 5020) As Integer
        Dim listener As New TcpListener(IPAddress.Loopback, port)
        listener.Start()
        _usbPort = CType(listener.LocalEndpoint, IPEndPoint).Port
        SyncLock _listeners
            _listeners.Add(listener)
        End SyncLock
        StartThread("usb-accept", Sub() AcceptLoop(listener, AddressOf ServeUsb))
        Report("USB", "listening on 127.0.0.1:" & _usbPort)
        Return _usbPort
    End Function

    ''' <summary>
    ''' Serves Modbus RTU on a file: the simulator's end of a pseudo-terminal pair (for example
    ''' /tmp/simtty from `socat pty,raw,echo=0,link=/dev/ttyUSB9 pty,raw,echo=0,link=/tmp/simtty`).
    ''' </summary>
    Public Sub StartRtu(path As String)
        _rtuStream = New FileStream(path, FileMode.Open, FileAccess.ReadWrite, FileShare.ReadWrite, 1)
        StartThread("rtu", Sub() ServeRtu(_rtuStream))
        Report("RTU", "serving " & path)
    End Sub

    Private Sub StartThread(name As String, body As ThreadStart)
        Dim t As New Thread(body) With {.IsBackground = True, .Name = name}
        SyncLock _threads
            _threads.Add(t)
        End SyncLock
        t.Start()
    End Sub

    Private Sub AcceptLoop(listener As TcpListener, serve As Action(Of TcpClient))
        Do While Not _stopping
            Dim client As TcpClient
            Try
                client = listener.AcceptTcpClient()
            Catch
                Exit Do
            End Try
            client.NoDelay = True
            SyncLock _clients
                _clients.Add(client)
            End SyncLock
            StartThread("client", Sub()
                                      Try
                                          serve(client)
                                      Catch
                                      Finally
                                          client.Close()
                                          SyncLock _clients
                                              _clients.Remove(client)
                                          End SyncLock
                                      End Try
                                  End Sub)
        Loop
    End Sub

    Private Shared Function ReadExactly(s As Stream, buf As Byte(), count As Integer) As Boolean
        Dim got As Integer = 0
        Do While got < count
            Dim n As Integer = s.Read(buf, got, count - got)
            If n <= 0 Then Return False
            got += n
        Loop
        Return True
    End Function

    ''' <summary>Modbus TCP: MBAP header (transaction, protocol, length, unit), then the PDU.</summary>
    Private Sub ServeTcp(client As TcpClient)
        Dim s As NetworkStream = client.GetStream()
        Dim header(6) As Byte
        Do While Not _stopping
            If Not ReadExactly(s, header, 7) Then Exit Do
            Dim length As Integer = header(4) * 256 + header(5)
            If length < 2 OrElse length > 260 Then Exit Do
            Dim pdu(length - 2) As Byte
            If Not ReadExactly(s, pdu, length - 1) Then Exit Do
            Dim reply As Byte() = HandlePdu(pdu, "TCP")
            Dim frame(6 + reply.Length) As Byte
            Array.Copy(header, frame, 4)
            frame(4) = CByte((reply.Length + 1) >> 8) : frame(5) = CByte((reply.Length + 1) And &HFF)
            frame(6) = header(6)
            Array.Copy(reply, 0, frame, 7, reply.Length)
            s.Write(frame, 0, frame.Length)
        Loop
    End Sub

    ''' <summary>
    ''' The USB stand-in's socket: each frame (as WriteReport gets it: tag, function, ..., CRC)
    ''' comes with a two-byte big-endian length in front; the reply goes back the same way.
    ''' </summary>
    Private Sub ServeUsb(client As TcpClient)
        Dim s As NetworkStream = client.GetStream()
        Dim lengthBytes(1) As Byte
        Do While Not _stopping
            If Not ReadExactly(s, lengthBytes, 2) Then Exit Do
            Dim length As Integer = lengthBytes(0) * 256 + lengthBytes(1)
            Dim frame(Math.Max(length, 1) - 1) As Byte
            If length > 0 AndAlso Not ReadExactly(s, frame, length) Then Exit Do
            Dim reply As Byte() = HandleRtu(frame, length, "USB")
            If reply Is Nothing Then Continue Do
            Dim output(reply.Length + 1) As Byte
            output(0) = CByte(reply.Length >> 8) : output(1) = CByte(reply.Length And &HFF)
            Array.Copy(reply, 0, output, 2, reply.Length)
            s.Write(output, 0, output.Length)
        Loop
    End Sub

    ''' <summary>
    ''' RTU on a byte stream: gathers bytes, answers each request whose CRC checks, and drops a
    ''' byte at a time to find the next frame start after noise or a bad CRC.
    ''' </summary>
    Private Sub ServeRtu(s As Stream)
        Dim buf As New List(Of Byte)
        Dim chunk(255) As Byte
        Do While Not _stopping
            Dim n As Integer
            Try
                n = s.Read(chunk, 0, chunk.Length)
            Catch ex As Exception
                If _stopping Then Exit Do
                Report("RTU", "read failed: " & ex.Message)
                Thread.Sleep(200)
                Continue Do
            End Try
            If n <= 0 Then Thread.Sleep(20) : Continue Do
            For k As Integer = 0 To n - 1 : buf.Add(chunk(k)) : Next
            Do
                Dim length As Integer = RequestLength(buf)
                If length < 0 OrElse buf.Count < length Then Exit Do
                Dim frame As Byte() = buf.GetRange(0, length).ToArray()
                If CrcOk(frame, length) Then
                    buf.RemoveRange(0, length)
                    Dim reply As Byte() = HandleRtu(frame, length, "RTU")
                    Try
                        s.Write(reply, 0, reply.Length)
                        s.Flush()
                    Catch ex As Exception
                        If _stopping Then Exit Do
                        Report("RTU", "write failed: " & ex.Message)
                    End Try
                Else
                    buf.RemoveAt(0)
                End If
            Loop
        Loop
    End Sub

    ''' <summary>Closes every link. Threads are background threads and end with the links.</summary>
    Public Sub [Stop]()
        _stopping = True
        SyncLock _listeners
            For Each l As TcpListener In _listeners
                Try : l.Stop() : Catch : End Try
            Next
            _listeners.Clear()
        End SyncLock
        SyncLock _clients
            For Each c As TcpClient In _clients
                Try : c.Close() : Catch : End Try
            Next
            _clients.Clear()
        End SyncLock
        If _rtuStream IsNot Nothing Then
            Try : _rtuStream.Dispose() : Catch : End Try
            _rtuStream = Nothing
        End If
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        [Stop]()
    End Sub

#End Region

End Class
