Imports System.IO

''' <summary>
''' System tool (Frm_Translate) and label glyphs: font and menu strings go to the controller over the
''' USB link. The controller stand-in runs in the test process; the test drives HGM7200_Main's steps
''' and closes the program's message boxes from a timer.
''' </summary>
Public Class TranslateTests
    Implements IDisposable

    Private ReadOnly sim As New Simulator.GensetController("HGM7220")
    Private ReadOnly log As New StringWriter
    Private ReadOnly stopped As New List(Of Timer), hidden As New List(Of Form)
    Private ReadOnly closer As New Timer With {.Interval = 200}

    Public Sub New()
        sim.Log = log
        CommonV20.UsbHid.SimulatorPort = sim.StartUsb(0)
        Dim main As FrmMain = My.MyProject.Forms.FrmMain
        ' The steps are driven here; timers of open forms (TmrMain, the panel's display) would nest
        ' their DoEvents in the steps' DoEvents, which Mono does not return from.
        For Each w As Form In Application.OpenForms
            If w.Visible Then hidden.Add(w)
            For Each fi As Reflection.FieldInfo In w.GetType().GetFields(Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic)
                Dim t As Timer = TryCast(fi.GetValue(w), Timer)
                If t IsNot Nothing AndAlso t.Enabled Then t.Stop() : stopped.Add(t)
            Next
        Next
        main.TmrMain.Stop()
        For Each w As Form In hidden : w.Hide() : Next
        AddHandler closer.Tick, Sub()
                                    For Each w As Form In Application.OpenForms
                                        If w.Modal Then w.Close() : Exit For
                                    Next
                                End Sub
        InitValue(1) = "0" : InitValue(2) = "USB" : ModAddr = 1
        USB_Com = True : ComStyle = 2 : Com_Err = False : ComData_Err = False : Com_Hold = False
        ComCmd = New Cmd()
        If RealTimeData Is Nothing Then ReDim RealTimeData(240) : ReDim IndataConfig(987) : ReDim ModConfig(987)
        RealTimeData(170) = 7200 : RealTimeData(171) = 0
        StrWord = "" : OtherStrWord = "" : LabelStrWord = "" : OtherStrWordUcode = "" : LabelStrWordUcode = ""
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        closer.Dispose()
        USB_Com = False : InitValue(2) = My.MySettings.Default.Com
        sim.Stop()
        For Each t As Timer In stopped : t.Start() : Next
        For Each w As Form In hidden : w.Show() : Next
    End Sub

    ''' <summary>The "flash" lines of the stand-in's log, oldest first.</summary>
    Private Function FlashLines() As List(Of String)
        Dim lines As New List(Of String)
        For Each l As String In log.ToString().Split(ControlChars.Lf)
            If l.Contains(" flash ") Then lines.Add(l.Substring(l.IndexOf("flash")).Trim())
        Next
        Return lines
    End Function

    <Fact>
    Public Sub WriteSendsFontThenMenuStringsToController()
        Dim f As Frm_Translate = My.MyProject.Forms.Frm_Translate
        Try
            f.Show()
            Assert.Equal("主菜单", f.DataGridView1.Rows(0).Cells(1).Value)
            f.DataGridView1.Rows(1).Cells(1).Value = "参数设置A"
            f.Button2.PerformClick()
            Assert.False(f.Button2.Enabled)
            Assert.True(ComCmd.WriteFlag And ComCmd.WriteChars And ComCmd.WriteLangString)
            Dim sent As String = MenuString
            closer.Start()
            WorkNum = 11
            HGM7200_Main() : HGM7200_Main() : HGM7200_Main()   ' steps 12 (erase font), 13 (font, codes), 14 (strings)
            closer.Stop()
            Assert.True(f.Button2.Enabled)
            Assert.False(ComCmd.WriteLangString)

            ' In order: font regions erased, font written and closed (2), strings erased, strings written.
            Dim lines As List(Of String) = FlashLines()
            Assert.Equal("flash &H0803E000 command 0", lines(0))
            Dim fontWrite As Integer = lines.IndexOf("flash &H0803E000 write 52 bytes")
            Dim fontEnd As Integer = lines.IndexOf("flash &H0803E000 command 2")
            Dim strErase As Integer = lines.IndexOf("flash &H08038000 command 0")
            Dim strWrite As Integer = lines.FindIndex(Function(l) l.StartsWith("flash &H08038000 write"))
            Assert.True(0 < fontWrite And fontWrite < fontEnd And fontEnd < strErase And strErase < strWrite)
            ' The whole MenuString (22 bytes a menu item) is in the controller's flash.
            Assert.Equal(44 * f.DataGridView1.Rows.Count, Len(sent))
            For k As Integer = 0 To Len(sent) \ 2 - 1
                Assert.Equal(CByte("&H" & sent.Substring(2 * k, 2)), sim.Flash(CUInt(&H8038000 + k)))
            Next
        Finally
            f.Close()
        End Try
    End Sub

    <Fact>
    Public Sub ConfigurationWithNewLabelCharactersWritesTheirGlyphsFirst()
        Config_string.传感器1字符串 = "新标签"
        WriteZiKuFlag = True
        ComCmd.WConfig = True
        closer.Start()
        WorkNum = 6
        For i As Integer = 1 To 40
            HGM7200_Main()
            If Not ComCmd.WConfig Then Exit For
        Next
        closer.Stop()
        Assert.False(ComCmd.WConfig)
        Assert.False(WriteZiKuFlag)
        Assert.Contains("新标签", LabelStrWord)   ' other labels may add their characters too
        ' Font erased and written before the label's words (IndataConfig &H185 on, register 2033 on).
        Dim lines As List(Of String) = FlashLines()
        Dim fontEnd As Integer = log.ToString().IndexOf("flash &H0803E000 command 2")
        Assert.True(lines.IndexOf("flash &H0803E000 command 0") = 0 And fontEnd > 0)
        Assert.True(log.ToString().IndexOf("write 2033 = ") > fontEnd)
    End Sub

    <Fact>
    Public Sub StringWriteFailsWhenTheControllerGivesNoGoodReply()
        ' A device that takes each frame and answers nothing, then one that answers with an
        ' exception (function with bit 7 set).
        Dim device As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        Dim answer As Boolean = False
        device.Start()
        Dim serve As New Threading.Thread(Sub()
                                              Try
                                                  Using c As Net.Sockets.TcpClient = device.AcceptTcpClient(), s As IO.Stream = c.GetStream()
                                                      Dim head(1) As Byte
                                                      Do While s.Read(head, 0, 2) = 2
                                                          Dim frame(head(0) * 256 + head(1) - 1) As Byte
                                                          s.Read(frame, 0, frame.Length)
                                                          If answer Then s.Write(New Byte() {0, 3, frame(0), frame(1) Or &H80, 1}, 0, 5)
                                                      Loop
                                                  End Using
                                              Catch
                                              End Try
                                          End Sub) With {.IsBackground = True}
        serve.Start()
        CommonV20.UsbHid.SimulatorPort = CType(device.LocalEndpoint, Net.IPEndPoint).Port
        RealTimeData(170) = &H1C21 : MenuString = New String("4"c, 44)
        closer.Start()
        Try
            For Each answer In {False, True}
                ComCmd.WriteLangString = True
                WorkNum = 13
                HGM7200_Main()   ' step 14: the region's erase is refused, nothing more is sent
                Assert.Equal(0, WorkNum)
                Assert.True(ComData_Err)
            Next
        Finally
            closer.Stop()
            device.Stop()
        End Try
    End Sub

End Class
