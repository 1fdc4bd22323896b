Imports System.IO
Imports System.Linq
Imports System.Net
Imports System.Net.Sockets
Imports System.Reflection
Imports System.Threading
Imports Simulator

''' <summary>
''' Communication with the genset controller: choosing the link in the tool bar's port list,
''' connecting (the status bar names the link state and the model), the offer to read, reading and
''' writing the configuration, a link that fails and recovers, and the rules these rest on (Modbus
''' TCP framing, the RTU CRC, function 3 split into chunks). The controller stand-in
''' (stubs/Simulator) runs in the test process; FrmMain runs as after the program's start, and its
''' TmrMain drives HGM7200_Main while the test pumps messages. A timer on the test thread answers
''' the program's message boxes and the password dialog, keeping their texts. Modbus TCP uses
''' 127.0.0.1:502, the port Common.OpenCom fixes.
''' </summary>
Public Class CommTests
    Implements IDisposable

    Private Const UsbPort As Integer = 5031
    ''' <summary>Listed by Mono's SerialPort.GetPortNames; not the start script's /dev/ttyUSB9, which a running stand-in may hold.</summary>
    Private Const SerialPort As String = "/dev/ttyUSB7"
    ''' <summary>
    ''' The simulator's end of the socat pseudo-terminal pair. StartRtu opens this end, and the
    ''' program opens SerialPort, the other end.
    ''' </summary>
    Private Const SimulatorEnd As String = "/tmp/commtests_simtty"

    ''' <summary>
    ''' Made fresh in each test that needs a module. It is disposed in Dispose, so its listeners and
    ''' ports close before the next test opens them again.
    ''' </summary>
    Private _sim As GensetController
    ''' <summary>
    ''' Kept so that StopSocat can end the same process that StartSocat began.
    ''' </summary>
    Private _socat As Process
    ''' <summary>
    ''' The project's default FrmMain instance. It is shared by every test, so Prepare and Dispose
    ''' reset the state it leaves behind.
    ''' </summary>
    Private _main As FrmMain
    ''' <summary>
    ''' Ticks on the test thread. A modal dialog runs its own message loop on that thread, so these
    ''' ticks still arrive while ShowDialog or a message box blocks the program's code.
    ''' </summary>
    Private _closer As System.Windows.Forms.Timer
    ''' <summary>Texts of the message boxes answered, oldest first; "InPW" for the password dialog.</summary>
    Private ReadOnly _messages As New List(Of String)
    ''' <summary>The answer to the offer to read the configuration after connecting.</summary>
    Private _readOffer As DialogResult = DialogResult.Cancel
    ''' <summary>The answer to the confirmation before writing the configuration.</summary>
    Private _confirmWrite As DialogResult = DialogResult.OK

    Public Sub Dispose() Implements IDisposable.Dispose
        If _main IsNot Nothing Then
            _main.TmrMain.Stop()
            ' Back on the start link, so no later test opens a serial port that is gone.
            If InitValue(2) <> "TCP/IP" Then _main.ToolStripSplitButton1.SelectedItem = "TCP/IP"
            ' These flags are module-level state and outlive this instance, so they are cleared
            ' here and again in Prepare.
            Com_Err = False : ComData_Err = False
        End If
        If _closer IsNot Nothing Then _closer.Dispose()
        ' Set to Nothing so that Prepare and the next test see no open TCP link.
        If TCPClient IsNot Nothing Then TCPClient.DisConnect() : TCPClient = Nothing
        If COM.IsOpen Then COM.Close()
        If _sim IsNot Nothing Then _sim.Dispose()
        StopSocat()
    End Sub

    <Fact>
    Public Sub TcpIpLinkConnectsShowsTheModelAndOffersToReadOnce()
        Prepare(offerToRead:=True)
        _sim = New GensetController("HGM7210")
        _sim.StartTcp(502)
        _main.IpAddr1.IpAddress = "127.0.0.1"
        ChooseLink("TCP/IP")
        WaitConnected("HGM7210")
        ' ComStyle tells the link kinds apart. These tests expect 3 for TCP/IP, 2 for USB and 1
        ' for the serial port.
        Assert.Equal(3, CInt(ComStyle))
        Assert.Equal(&H1C20, CInt(RealTimeData(170)))
        Assert.True(_main.ToolStripButton9.Enabled)
        Assert.True(_main.ToolStripButton8.Enabled)
        Assert.True(WaitFor(Function() _messages.Contains(Info(ParaSet.info_Text.通讯已连接是否读取配置)), 3), String.Join(" | ", _messages))
        ' The program's timer keeps running passes during this pause. Assert.Single then proves
        ' the offer is made once, not on every pass.
        Pump(600)
        Assert.Single(_messages, Info(ParaSet.info_Text.通讯已连接是否读取配置))
        ' The offer is answered with Cancel (the default _readOffer), so no configuration read may
        ' be left pending.
        Assert.False(ComCmd.RConfig)

        ' The alarm banner follows the status bits (word 0: bit 1 shutdown, 2 warning).
        _sim.SetRegister(0, (1 << 9) Or (1 << 2))
        Assert.True(WaitFor(Function() _main.ToolStripStatusLabel6.Text = Info(ParaSet.info_Text.警告报警), 3))
        Assert.True(_main.ToolStripStatusLabel6.Visible)
        _sim.SetRegister(0, (1 << 9) Or (1 << 1) Or (1 << 2))
        Assert.True(WaitFor(Function() _main.ToolStripStatusLabel6.Text = Info(ParaSet.info_Text.停机报警), 3))
        _sim.SetRegister(0, 1 << 9)
        Assert.True(WaitFor(Function() _main.ToolStripStatusLabel6.Text = "", 3))
        Assert.False(_main.ToolStripStatusLabel6.Visible)
    End Sub

    <Fact>
    Public Sub UsbLinkConnectsAndShowsTheModel()
        Prepare()
        _sim = New GensetController("HGM7221")
        _sim.StartUsb(UsbPort)
        ' This must be set before USB is chosen, because opening the USB link goes to this port.
        CommonV20.UsbHid.SimulatorPort = UsbPort
        ChooseLink("USB")
        WaitConnected("HGM7221")
        Assert.Equal(2, CInt(ComStyle))
        Assert.True(USB_Com)
        Assert.Equal(&H1C21, CInt(RealTimeData(170)))
    End Sub

    ''' <summary>
    ''' Needs the ptyshim preloaded into the test process (Mono's SerialPort refuses a
    ''' pseudo-terminal otherwise) and socat.
    ''' </summary>
    <Fact>
    Public Sub SerialLinkChosenFromThePortListConnectsAndShowsTheModel()
        ' Reads the process's memory map (Linux /proc) to check that the shim library is mapped
        ' in.
        Assert.True(File.ReadAllText("/proc/self/maps").Contains("libptyshim"),
                    "run the tests with LD_PRELOAD=<abs>/stubs/ptyshim/libptyshim.so")
        Prepare()
        StartSocat()
        _sim = New GensetController("HGM7120")
        Dim log As New StringWriter
        _sim.Log = log
        _sim.LogReads = True
        _sim.StartRtu(SimulatorEnd)
        ' The list is refreshed after socat has made the link, so that SerialPort appears in it.
        _main.ToolStripButton7.PerformClick()                ' 刷新: the port list again
        Assert.Contains(SerialPort, _main.ToolStripSplitButton1.Items.Cast(Of Object)().Select(Function(o) CStr(o)))
        _main.ToolStripTextBox3.Text = "7"                   ' station address
        ' Typing in the station box sets ModAddr at once. The serial link then talks to station 7.
        Assert.Equal(7, CInt(ModAddr))
        ChooseLink(SerialPort)
        WaitConnected("HGM7120")
        Assert.Equal(1, CInt(ComStyle))
        Assert.True(COM.IsOpen)
        Assert.Equal(SerialPort, COM.PortName)
        Assert.Contains("RTU  read 47 x 120", log.ToString())
        Assert.Empty(_messages)
    End Sub

    ''' <summary>A serial port that cannot be opened (here one that went away after the list was made).</summary>
    <Fact>
    Public Sub SerialPortThatFailsToOpenShowsItsErrorAndWorksWhenChosenAgainOnceThere()
        Assert.True(File.ReadAllText("/proc/self/maps").Contains("libptyshim"),
                    "run the tests with LD_PRELOAD=<abs>/stubs/ptyshim/libptyshim.so")
        Prepare()
        StartSocat()
        ' The port list is made while the pty exists. Stopping socat right after makes the chosen
        ' port one that has gone away.
        _main.ToolStripButton7.PerformClick()
        StopSocat()
        ChooseLink(SerialPort)
        Assert.True(WaitFor(Function() _messages.Count > 0, 3))
        ' Com_Err stays set while the port can't be opened. The status bar then shows not
        ' connected.
        Assert.True(Com_Err)
        Assert.False(COM.IsOpen)
        Assert.True(WaitFor(Function() _main.ToolStripStatusLabel2.Text = Info(ParaSet.info_Text.未连接), 3))
        Pump(600)
        Assert.Single(_messages)                             ' the error is shown once, not on every pass

        ' With socat back and a module on its end, choosing the same port again must connect.
        ' ChooseLink switches away first, so this counts as a change.
        StartSocat()
        _sim = New GensetController("HGM7110A")
        _sim.StartRtu(SimulatorEnd)
        ChooseLink(SerialPort)
        WaitConnected("HGM7110A")
        Assert.True(COM.IsOpen)
    End Sub

    <Fact>
    Public Sub PortMenuChoosesTheClickedLink()
        Prepare()
        _sim = New GensetController("HGM7211")
        _sim.StartUsb(UsbPort)
        CommonV20.UsbHid.SimulatorPort = UsbPort
        ChooseLink("TCP/IP")
        ' The USB entry is found by its text in the port menu, not by its position. Clicking it
        ' must set the tool bar list too.
        Dim usb As ToolStripItem = _main.端口UToolStripMenuItem.DropDownItems.Cast(Of ToolStripItem)().First(Function(i) i.Text = "USB")
        usb.PerformClick()                                   ' 连接 > 端口 > USB
        Assert.Equal("USB", CStr(_main.ToolStripSplitButton1.SelectedItem))
        WaitConnected("HGM7211")
    End Sub

    <Fact>
    Public Sub ReadAfterTheOfferAndFromTheToolBarFillsTheConfigurationFromTheModule()
        ' offerToRead makes FirstConnect False, which brings the offer on connect. The offer is
        ' answered OK here, so the read follows.
        Prepare(offerToRead:=True)
        _readOffer = DialogResult.OK
        _sim = New GensetController("HGM7220")
        ' Distinct values at the ends of blocks and on both sides of the 120-word chunk border.
        For Each r In {1000, 1025, 1112, 1240, 1338, 1418, 1993, 2119, 2120, 2228, 2604, 3085, 4209}
            _sim.SetRegister(r, 40000 + r)
        Next
        _sim.StartTcp(502)
        _main.IpAddr1.IpAddress = "127.0.0.1"
        ChooseLink("TCP/IP")
        WaitConnected("HGM7220")
        Dim done As String = Info(ParaSet.info_Text.读取配置完成)
        Assert.True(WaitFor(Function() _messages.Contains(done), 8), String.Join(" | ", _messages))
        AssertConfigurationIsTheModules()
        Assert.Equal({1, 1, 1, 10, 15, 5}, IndataConfig_V86.Take(6).Select(Function(v) CInt(v)).ToArray())
        Assert.Equal("HGM7220", InitValue(0))

        ' The tool bar's read takes the module's new values.
        _sim.SetRegister(1101, 42)
        _sim.SetRegister(2500, 43)
        _main.ToolStripButton9.PerformClick()
        ' A second "read finished" message marks the end of the tool bar's read.
        Assert.True(WaitFor(Function() _messages.Where(Function(m) m = done).Count() = 2, 8), String.Join(" | ", _messages))
        Assert.Equal(42, CInt(IndataConfig(27)))
        Assert.Equal(43, CInt(IndataConfig(585)))
        AssertConfigurationIsTheModules()
    End Sub

    <Fact>
    Public Sub WriteAfterConfirmSendsExactlyTheChangedWordsAndTheModuleHoldsThem()
        ConnectHgm7220AndRead()
        ' Index to register, by the block table: 27 → 1101, 476 = 356 + 120 → 2120, 800 = 765 + 35
        ' → 3035. The V86 word 3 goes to &H4D9 + 3 = 1244.
        IndataConfig(27) = 9                  ' 1101 stop delay
        IndataConfig(476) = 1234              ' 2120, the second chunk of the 2000 block
        ' The 2500 block covers indexes 585 to 689, so index 690 maps to no register that is
        ' written.
        IndataConfig(690) = 5                 ' past the 2500 block that is read (585 to 689): not written
        IndataConfig(800) = 7                 ' 3035
        IndataConfig_V86(3) = 12              ' &H4D9 + 3

        ' Cancel at the confirmation: nothing more is said and nothing is written.
        _confirmWrite = DialogResult.Cancel
        ' The list is cleared so the exact-list check sees only this attempt's messages.
        _messages.Clear()
        _main.ToolStripButton8.PerformClick()
        ' Only the confirmation was shown. After Cancel there is no further message, and the
        ' password dialog does not appear.
        Assert.Equal({Info(ParaSet.info_Text.确认将配置写入模块_非专业人员请勿操作)}, _messages.ToArray())
        ' Without permission the password dialog comes; closed, it leaves no permission and nothing is written.
        _confirmWrite = DialogResult.OK
        OperatePower = 0
        _main.ToolStripButton8.PerformClick()
        ' Skip(2) passes over the two confirmation texts, one from each click so far. After the
        ' second one come the password dialog (answered Cancel) and the refusal message.
        Assert.Equal({"InPW", Info(ParaSet.info_Text.密码错误或无权操作)}, _messages.Skip(2).ToArray())
        Pump(500)
        Assert.Empty(_sim.Writes)

        OperatePower = 1
        _main.ToolStripButton8.PerformClick()
        Assert.Contains(Info(ParaSet.info_Text.确认将配置写入模块_非专业人员请勿操作), _messages)
        Assert.True(WaitFor(Function() _messages.Contains(Info(ParaSet.info_Text.模块配置写入完成)), 8), String.Join(" | ", _messages))
        ' The write sends only the changed words, each as its own register write, in this order.
        ' Index 690 does not appear.
        Assert.Equal({"reg 1101 = 9", "reg 2120 = 1234", "reg 3035 = 7", "reg 1244 = 12"},
                     _sim.Writes.Select(Function(w) w.ToString()).ToArray())
        Assert.Equal(9, _sim.GetRegister(1101))
        Assert.Equal(1234, _sim.GetRegister(2120))
        Assert.Equal(7, _sim.GetRegister(3035))
        Assert.Equal(12, _sim.GetRegister(&H4D9 + 3))
    End Sub

    ''' <summary>An edit on the open page reaches the write although the confirmation box comes between.</summary>
    <Fact>
    Public Sub WriteRightAfterAnEditOnTheOpenPageSendsTheEdit()
        ConnectHgm7220AndRead()
        ' Opens the timer settings page. It becomes fr, the open configuration page.
        _main.TreeViewEvents("定时器设置")
        ' Item 26 is index 26, the first word of the 1100 block, which is register 1100.
        DirectCast(fr, ConfigPage).FindItem(26).Control.Text = "21"    ' 1100 start delay, typed and taken by the box
        _main.ToolStripButton8.PerformClick()
        Assert.True(WaitFor(Function() _messages.Contains(Info(ParaSet.info_Text.模块配置写入完成)), 8), String.Join(" | ", _messages))
        Assert.Contains("reg 1100 = 21", _sim.Writes.Select(Function(w) w.ToString()))
        ' The page is closed so that fr does not carry into later tests.
        fr.Close()
    End Sub

    <Fact>
    Public Sub Hgm7110DcReadsAndWritesItsBatteryAndCurrentBlocksToo()
        Prepare(offerToRead:=True)
        _readOffer = DialogResult.OK
        _sim = New GensetController("HGM7110-DC")
        ' Both ends of the 72-word 4500 block (4500 + 71 = 4571) and of the 35-word 1419 block
        ' (1419 + 34 = 1453) get distinct values.
        For Each r In {4500, 4571, 1419, 1453}
            _sim.SetRegister(r, 30000 + r)
        Next
        _sim.StartTcp(502)
        _main.IpAddr1.IpAddress = "127.0.0.1"
        ChooseLink("TCP/IP")
        WaitConnected("HGM7110-DC")
        Assert.True(WaitFor(Function() _messages.Contains(Info(ParaSet.info_Text.读取配置完成)), 8), String.Join(" | ", _messages))
        AssertConfigurationIsTheModules()
        For k As Integer = 0 To 71
            ' The 4500 block lands at index 881, right after the 4200 block's 871 + 10.
            Assert.Equal(_sim.GetRegister(4500 + k), CInt(IndataConfig(881 + k)))
        Next
        For k As Integer = 0 To 34
            ' The 1419 block follows at 881 + 72 = 953.
            Assert.Equal(_sim.GetRegister(1419 + k), CInt(IndataConfig(953 + k)))
        Next

        ' 900 = 881 + 19 → 4519, and 987 = 953 + 34 → 1453. Exactly these two writes may go out,
        ' in this order.
        IndataConfig(900) = 11                ' 4519
        IndataConfig(987) = 12                ' 1453
        _main.ToolStripButton8.PerformClick()
        Assert.True(WaitFor(Function() _messages.Contains(Info(ParaSet.info_Text.模块配置写入完成)), 8), String.Join(" | ", _messages))
        Assert.Equal({"reg 4519 = 11", "reg 1453 = 12"}, _sim.Writes.Select(Function(w) w.ToString()).ToArray())
    End Sub

    <Fact>
    Public Sub FailingTcpIpLinkShowsNotConnectedAndRecoversWhenTheModuleComesUp()
        Prepare()
        _main.IpAddr1.IpAddress = "127.0.0.1"
        ChooseLink("TCP/IP")
        Assert.True(WaitFor(Function() _main.ToolStripStatusLabel2.Text = Info(ParaSet.info_Text.未连接), 5))
        Assert.True(ComData_Err)
        Assert.False(_main.ToolStripButton9.Enabled)
        Assert.False(_main.ToolStripButton8.Enabled)
        ' The status must stay "not connected" across many timer passes. The program must not flap
        ' between states.
        Pump(1200)
        Assert.Equal(Info(ParaSet.info_Text.未连接), _main.ToolStripStatusLabel2.Text)

        ' The module comes up on port 502 with no further action by the test. The program's own
        ' passes must reconnect.
        _sim = New GensetController("HGM7220")
        _sim.StartTcp(502)
        WaitConnected("HGM7220")
        Assert.True(_main.ToolStripButton9.Enabled)
        ' A failing TCP link shows no message box, unlike the serial port that can't be opened.
        Assert.Empty(_messages)
    End Sub

    <Fact>
    Public Sub CalcCrcGivesTheModbusCrc()
        ' Calc_CRC gives the standard Modbus CRC-16, low byte first as it is sent. 01 03 00 00 00
        ' 0A gives C5 CD.
        Assert.Equal({&HC5, &HCD}, Crc(1, 3, 0, 0, 0, 10))
        Assert.Equal({&HD8, &HEB}, Crc(1, 6, 4, &H4D, 0, 9))
        Assert.Equal({&H17, &H60}, Crc(&H11, 3, 0, &HD9, 0, 2))
    End Sub

    <Fact>
    Public Sub FunctionThreeIsSplitAt93WordsOverUsbAnd120OverTcpIpAndEachChunkLandsAtItsOffset()
        Prepare()
        _main.TmrMain.Stop()
        _sim = New GensetController("HGM7220")
        ' Fills registers 2000 to 2228 (229 words) with 1000 + k, so each word shows where it came
        ' from.
        For k As Integer = 0 To 228
            _sim.SetRegister(2000 + k, 1000 + k)
        Next
        Dim log As New StringWriter
        _sim.Log = log
        _sim.LogReads = True
        _sim.StartUsb(UsbPort)
        _sim.StartTcp(502)
        CommonV20.UsbHid.SimulatorPort = UsbPort

        InitValue(2) = "USB"
        Assert.True(OpenCom())
        Assert.True(ReadWriteData(ModAddr, 3, 2000, 229))
        ' Over USB the 229 words go as 93 + 93 + 43. Each chunk starts where the one before it
        ' ended.
        Assert.Equal({"read 2000 x 93", "read 2093 x 93", "read 2186 x 43"}, Reads(log))
        For k As Integer = 0 To 228
            ' Register 2000 + k must land at InData(356 + k) whatever the chunk size. This is the
            ' same index the 2000 block has in IndataConfig.
            Assert.Equal(1000 + k, CInt(InData(356 + k)))
        Next

        log.GetStringBuilder().Clear()
        _main.IpAddr1.IpAddress = "127.0.0.1"
        InitValue(2) = "TCP/IP"
        ' On TCP/IP the connect is asynchronous, so the test waits for Connected before reading.
        OpenCom()
        Assert.True(WaitFor(Function() TCPClient.Connected, 3))
        ' InData is cleared so the values checked after this read must come from TCP/IP, not from
        ' the USB read.
        ReDim InData(987)
        Assert.True(ReadWriteData(ModAddr, 3, 2000, 229))
        ' 120 + 109 = 229 words.
        Assert.Equal({"read 2000 x 120", "read 2120 x 109"}, Reads(log))
        For k As Integer = 0 To 228
            Assert.Equal(1000 + k, CInt(InData(356 + k)))
        Next
    End Sub

    <Fact>
    Public Sub UsbReplyWithABadCrcIsRefusedAfterThreeTries()
        Prepare()
        _main.TmrMain.Stop()
        _sim = New GensetController("HGM7220")
        Dim corrupt As Boolean = True
        Dim requests As Integer = 0
        Dim listener As New TcpListener(IPAddress.Loopback, 0)
        listener.Start()
        Dim server As New Thread(Sub()
                                     Try
                                         Using client = listener.AcceptTcpClient(), s = client.GetStream()
                                             Do
                                                 Dim frame As Byte() = ReadLengthPrefixed(s)
                                                 If frame Is Nothing Then Exit Do
                                                 Interlocked.Increment(requests)
                                                 Dim reply As Byte() = _sim.HandleRtu(frame, frame.Length)
                                                 ' Flips bits in the last byte, the CRC's high byte,
                                                 ' so the frame's CRC no longer matches.
                                                 If corrupt Then reply(reply.Length - 1) = CByte(reply(reply.Length - 1) Xor &H55)
                                                 ' Each reply is sent with a two-byte big-endian
                                                 ' length in front, the framing that
                                                 ' ReadLengthPrefixed reads.
                                                 s.Write({CByte(reply.Length >> 8), CByte(reply.Length And &HFF)}, 0, 2)
                                                 s.Write(reply, 0, reply.Length)
                                             Loop
                                         End Using
                                     Catch
                                     End Try
                                 End Sub) With {.IsBackground = True}
        server.Start()
        Try
            CommonV20.UsbHid.SimulatorPort = CType(listener.LocalEndpoint, IPEndPoint).Port
            InitValue(2) = "USB"
            OpenCom()
            ReDim InData(987)
            Assert.False(ReadWriteData(ModAddr, 3, 217, 2))
            Assert.True(ComData_Err)
            ' The request is sent three times and then given up. Nothing from the bad replies
            ' reaches InData.
            Assert.Equal(3, requests)
            Assert.Equal(0, CInt(InData(0)))

            corrupt = False
            ' Once replies are good again, the same read succeeds and clears ComData_Err.
            ' Registers 217 and 218 land at InData(0) and InData(1).
            Assert.True(ReadWriteData(ModAddr, 3, 217, 2))
            Assert.False(ComData_Err)
            Assert.Equal({&H1C20, 86}, {CInt(InData(0)), CInt(InData(1))})
        Finally
            listener.Stop()
            ' Back to the fixed port, so later USB tests don't aim at this closed listener.
            CommonV20.UsbHid.SimulatorPort = UsbPort
        End Try
    End Sub

    <Fact>
    Public Sub ModbusTcpSendsMbapFramesWithTheStationAddressAndTakesOnlyTheReplyToItsRequest()
        ' Nothing listens on loopback port 1, so the asynchronous connect must end with no
        ' connection.
        Dim refused As New ModbusTCP("127.0.0.1", 1)
        refused.Connect()
        Assert.True(WaitFor(Function() Not refused.AsynConnecting, 4))
        Assert.False(refused.Connected)

        Dim listener As New TcpListener(IPAddress.Loopback, 0)
        listener.Start()
        Dim tcp As New ModbusTCP("127.0.0.1", CType(listener.LocalEndpoint, IPEndPoint).Port)
        Try
            tcp.Connect()
            Using client = listener.AcceptTcpClient(), s = client.GetStream()
                Assert.True(WaitFor(Function() tcp.Connected, 3))
                ModAddr = 17
                ' This call reads 2 words from register 1000 with function 3.
                tcp.WriteAsyncData(1000, 2, 3)
                Dim request(11) As Byte
                Assert.Equal(12, s.Read(request, 0, 12))
                ' Skip(2) leaves out the transaction id. What follows is protocol 0, length 6,
                ' station 17 (ModAddr), function 3, start &H03E8 = 1000 and count 2.
                Assert.Equal({0, 0, 0, 6, 17, 3, &H3, &HE8, 0, 2}, request.Skip(2).Select(Function(b) CInt(b)).ToArray())
                ' A reply under another transaction id is not this request's.
                Dim other As Byte() = {request(0), CByte(request(1) Xor 1), 0, 0, 0, 7, 17, 3, 4, 9, 9, 9, 9}
                s.Write(other, 0, other.Length)
                Pump(200)
                Assert.False(tcp.ReadSuccess())
                ' The reply carries byte count 4, then the two words.
                Dim reply As Byte() = {request(0), request(1), 0, 0, 0, 7, 17, 3, 4, &H12, &H34, &H56, &H78}
                s.Write(reply, 0, reply.Length)
                Assert.True(WaitFor(Function() tcp.ReadSuccess(), 3))
                Assert.Equal({&H12, &H34, &H56, &H78}, tcp.ReadData.Select(Function(b) CInt(b)).ToArray())

                ' This call writes 9 to register 1101 (&H044D) with function 6.
                tcp.WriteAsyncData(1101, 9, 6)
                ' A new request drops the success of the earlier one.
                Assert.False(tcp.ReadSuccess())
                Assert.Equal(12, s.Read(request, 0, 12))
                ' Skip(7) starts at the function code: 6, address &H044D, value 0 9.
                Assert.Equal({6, &H4, &H4D, 0, 9}, request.Skip(7).Select(Function(b) CInt(b)).ToArray())
                Dim echo As Byte() = {request(0), request(1), 0, 0, 0, 6, 17, 6, &H4, &H4D, 0, 9}
                s.Write(echo, 0, echo.Length)
                Assert.True(WaitFor(Function() tcp.ReadSuccess(), 3))
                ' For function 6, ReadData holds the echoed value bytes.
                Assert.Equal({0, 9}, tcp.ReadData.Select(Function(b) CInt(b)).ToArray())
            End Using
            ' Closing the server side makes Connected go False.
            Assert.True(WaitFor(Function() Not tcp.Connected, 3))
        Finally
            ' ModAddr is shared, so it goes back to the station address the other tests use.
            ModAddr = 1
            tcp.DisConnect()
            listener.Stop()
        End Try
    End Sub

#Region "Helpers"

    ''' <summary>
    ''' Shows FrmMain as the program's start does (once), takes its timer onto this thread, drops
    ''' the link and the state of an earlier test, and starts answering dialogs.
    ''' </summary>
    Private Sub Prepare(Optional offerToRead As Boolean = False)
        ' Settings are set only before the first show, because FrmMain and its start stay up for
        ' the rest of the run.
        _main = My.MyProject.Forms.FrmMain
        If Not _main.Visible Then
            My.MySettings.Default.ModName = "HGM7220"
            My.MySettings.Default.Update = "0"
            My.MySettings.Default.Languange = "0"
            My.MySettings.Default.Com = "TCP/IP"
            My.MySettings.Default.IpAddress = "127.0.0.1"
            My.MyProject.Forms.Frm_UpDate.Show()
        End If
        _main.TmrMain.Stop()
        If TCPClient IsNot Nothing Then TCPClient.DisConnect() : TCPClient = Nothing
        If COM.IsOpen Then COM.Close()
        ' Clears the link and error flags left by an earlier test or by Dispose.
        Com_Err = False : ComData_Err = False : Com_Hold = False
        ' A fresh Cmd drops any pending read or write command.
        ComCmd = New Cmd()
        WorkNum = 0
        ' The offer to read is made only when the test asks for it; otherwise FirstConnect is set
        ' True and the test sees no offer.
        FirstConnect = Not offerToRead
        OperatePower = 1
        RealTimeControlType = ""
        ReDim RealTimeData(240)
        ModAddr = 1
        _main.ToolStripStatusLabel2.Text = ""
        ' A new timer per test, feeding this instance's _messages and answers.
        _closer = New System.Windows.Forms.Timer With {.Interval = 50}
        AddHandler _closer.Tick, AddressOf AnswerDialogs
        _closer.Start()
        ' 5 ms passes keep the waits short. The timer only ticks while WaitFor or a modal loop
        ' pumps messages.
        _main.TmrMain.Interval = 5
        _main.TmrMain.Start()
    End Sub

    ''' <summary>Connects to an HGM7220 stand-in over TCP/IP and reads its configuration from the tool bar.</summary>
    Private Sub ConnectHgm7220AndRead()
        Prepare()
        _sim = New GensetController("HGM7220")
        _sim.StartTcp(502)
        _main.IpAddr1.IpAddress = "127.0.0.1"
        ChooseLink("TCP/IP")
        WaitConnected("HGM7220")
        _main.ToolStripButton9.PerformClick()
        Assert.True(WaitFor(Function() _messages.Contains(Info(ParaSet.info_Text.读取配置完成)), 8), String.Join(" | ", _messages))
    End Sub

    ''' <summary>Picks the link in the tool bar's port list as the user does (another one first, so the choice is a change).</summary>
    Private Sub ChooseLink(name As String)
        Dim list As ToolStripComboBox = _main.ToolStripSplitButton1
        ' The list is set to another entry first. The second assignment is then always a change,
        ' so the program reacts as it does to a user's pick.
        list.SelectedItem = If(name = "USB", "TCP/IP", "USB")
        list.SelectedItem = name
        ' The choice must reach InitValue(2), the link name OpenCom uses.
        Assert.Equal(name, InitValue(2))
    End Sub

    Private Sub WaitConnected(model As String)
        ' The connected status joins the connected text and the model with " - ".
        Dim expected As String = Info(ParaSet.info_Text.已连接) & " - " & model
        Assert.True(WaitFor(Function() _main.ToolStripStatusLabel2.Text = expected, 8),
                    "status: " & _main.ToolStripStatusLabel2.Text & "; messages: " & String.Join(" | ", _messages))
    End Sub

    ''' <summary>Every configuration word read by ReadModConfig equals its module register.</summary>
    Private Sub AssertConfigurationIsTheModules()
        ' Register of the first word, word count, index in IndataConfig (non-DC, firmware 86).
        Dim blocks = {({1000, 26, 0}), ({1100, 13, 26}), ({1200, 41, 39}), ({1300, 39, 80}), ({1400, 19, 119}),
                      ({1500, 7, 138}), ({1600, 10, 145}), ({1700, 107, 155}), ({1900, 94, 262}), ({2000, 229, 356}),
                      ({2500, 105, 585}), ({3000, 86, 765}), ({4000, 10, 851}), ({4100, 10, 861}), ({4200, 10, 871})}
        ' Each block is {first register, word count, first index}. Register b(0) + k must equal
        ' IndataConfig(b(2) + k).
        For Each b In blocks
            For k As Integer = 0 To b(1) - 1
                Dim expected As Integer = _sim.GetRegister(b(0) + k)
                ' Index 78 is register 1239. When the module holds more than 6000 there, the
                ' configuration holds 750, so the check expects 750.
                If b(2) + k = 78 AndAlso expected > 6000 Then expected = 750
                Assert.True(expected = IndataConfig(b(2) + k), String.Format("IndataConfig({0}) = {1}, register {2} = {3}", b(2) + k, IndataConfig(b(2) + k), b(0) + k, expected))
            Next
        Next
    End Sub

    ''' <summary>Answers message boxes (the read offer as set, the rest with OK) and cancels the password dialog.</summary>
    Private Sub AnswerDialogs(sender As Object, e As EventArgs)
        ' A copy of the list is used, because answering closes forms while the loop runs.
        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
            Select Case f.GetType().Name
                Case "MessageBoxForm"
                    ' The message box form's text sits in a private field, read through
                    ' reflection.
                    Dim text As String = CStr(f.GetType().GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic)?.GetValue(f))
                    _messages.Add(text)
                    ' The read offer and the write confirmation get the answers the test set. Any
                    ' other box is answered OK.
                    f.DialogResult = If(text = Info(ParaSet.info_Text.通讯已连接是否读取配置), _readOffer,
                                        If(text = Info(ParaSet.info_Text.确认将配置写入模块_非专业人员请勿操作), _confirmWrite, DialogResult.OK))
                Case "InPW"
                    ' Setting DialogResult hides the modal dialog. Checking Visible keeps each
                    ' showing from being recorded more than once.
                    If f.Visible Then
                        _messages.Add("InPW")
                        f.DialogResult = DialogResult.Cancel
                    End If
            End Select
        Next
    End Sub

    ''' <summary>
    ''' Polls every 5 ms and pumps messages in between. This lets FrmMain's timer and _closer run on
    ''' this thread while the test waits.
    ''' </summary>
    Private Shared Function WaitFor(condition As Func(Of Boolean), seconds As Double) As Boolean
        Dim watch As Stopwatch = Stopwatch.StartNew()
        Do Until condition()
            If watch.Elapsed.TotalSeconds > seconds Then Return False
            Application.DoEvents()
            Thread.Sleep(5)
        Loop
        Return True
    End Function

    Private Shared Sub Pump(milliseconds As Integer)
        ' The condition is never true, so this pumps for the full time.
        WaitFor(Function() False, milliseconds / 1000)
    End Sub

    ''' <summary>
    ''' Uses the shared CRCH and CRCL, starting each call from &amp;HFF &amp;HFF, so earlier frames
    ''' don't leak in.
    ''' </summary>
    Private Shared Function Crc(ParamArray frame As Byte()) As Integer()
        CRCH = &HFF : CRCL = &HFF
        For Each b As Byte In frame
            Calc_CRC(b)
        Next
        Return {CInt(CRCL), CInt(CRCH)}
    End Function

    Private Shared Function Reads(log As StringWriter) As String()
        ' Keeps only the log's read lines, from "read " on. "RTU  read 47 x 120" becomes "read 47
        ' x 120".
        Return log.ToString().Split({vbLf}, StringSplitOptions.RemoveEmptyEntries).
            Where(Function(l) l.Contains(" read ")).Select(Function(l) l.Substring(l.IndexOf("read ")).Trim()).ToArray()
    End Function

    ''' <summary>
    ''' Reads a two-byte big-endian length, then exactly that many bytes. A head of 0 8 gives an
    ''' 8-byte frame. It returns Nothing when the stream ends.
    ''' </summary>
    Private Shared Function ReadLengthPrefixed(s As Stream) As Byte()
        Dim head(1) As Byte
        If s.Read(head, 0, 2) < 2 Then Return Nothing
        Dim frame(head(0) * 256 + head(1) - 1) As Byte
        Dim got As Integer = 0
        Do While got < frame.Length
            Dim n As Integer = s.Read(frame, got, frame.Length - got)
            If n <= 0 Then Return Nothing
            got += n
        Loop
        Return frame
    End Function

    ''' <summary>A pseudo-terminal pair: the program's end in the port list, the simulator's end in /tmp.</summary>
    Private Sub StartSocat()
        For Each link In {SerialPort, SimulatorEnd}
            ' Old links are removed first, so the File.Exists wait sees only the links this socat
            ' makes.
            Process.Start("rm", "-f " & link).WaitForExit()
        Next
        _socat = Process.Start(New ProcessStartInfo("socat", String.Format("pty,raw,echo=0,link={0} pty,raw,echo=0,link={1}", SerialPort, SimulatorEnd)) With {.UseShellExecute = False})
        Assert.True(WaitFor(Function() File.Exists(SerialPort) AndAlso File.Exists(SimulatorEnd), 5), "socat did not make " & SerialPort)
    End Sub

    Private Sub StopSocat()
        If _socat Is Nothing OrElse _socat.HasExited Then Return
        ' TERM, so socat removes its links.
        Process.Start("kill", _socat.Id.ToString()).WaitForExit()
        ' Waits up to 2 s, so the links are gone before a later StartSocat.
        _socat.WaitForExit(2000)
    End Sub

#End Region

End Class
