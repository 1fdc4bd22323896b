Imports System.IO
Imports System.Net
Imports System.Net.Sockets

''' <summary>Online update (Frm_UpDate): version rules and the release XML of the stand-in server.</summary>
Public Class UpdateTests

    <Fact>
    Public Sub VersionRules()
        Dim f As New Frm_UpDate
        Assert.Equal(0, CInt(f.ChkVersionType("2.0.3.0", "V2.0.4.0")))   ' newer on the server
        Assert.Equal(1, CInt(f.ChkVersionType("2.0.3.0", "V2.0.3.0")))   ' same
        Assert.Equal(1, CInt(f.ChkVersionType("2.0.3.0", "2.0.2.9")))    ' older on the server
        Assert.Equal(2, CInt(f.ChkVersionType("2.0.3.0+9cee276", "2.0.4.0")))   ' bad client version
        Assert.Equal(3, CInt(f.ChkVersionType("2.0.3.0", "2.0.4")))      ' bad server version
        Assert.Equal(0, CInt(f.ChkVersionType("2.0.9.0", "V2.0.10.0")))  ' a part of two digits
        Assert.Equal(0, CInt(ChkVersionType("2.0.9.0", "V2.0.10.0")))
        Assert.Equal(0, CInt(ChkVersionType("2.0.3.0", "V2.0.4.0")))     ' Common's copy agrees
        Assert.Equal(2, CInt(ChkVersionType("2.0", "2.0.4.0")))
        Assert.Equal(3, CInt(ChkVersionType("2.0.3.0", "x")))
        f.Dispose()
    End Sub

    <Fact>
    Public Sub ReadsReleaseFromStandInServer()
        Dim dir As String = AppDomain.CurrentDomain.BaseDirectory
        Do Until Directory.Exists(Path.Combine(dir, "stubs", "UpdateServer"))
            dir = Path.GetDirectoryName(dir.TrimEnd("/"c, "\"c))
        Loop
        Dim l As New TcpListener(IPAddress.Loopback, 0)
        l.Start() : Dim port As Integer = CType(l.LocalEndpoint, IPEndPoint).Port : l.Stop()
        Dim server As Process = Process.Start(New ProcessStartInfo("python3", "-m http.server --bind 127.0.0.1 " & port & " --directory """ & Path.Combine(dir, "stubs", "UpdateServer") & """") With {.UseShellExecute = False, .RedirectStandardOutput = True, .RedirectStandardError = True})
        Dim xmlUrl As String = My.MySettings.Default.UpdateXmlUrl
        Try
            For i As Integer = 1 To 50
                Try
                    Using c As New TcpClient("127.0.0.1", port) : End Using
                    Exit For
                Catch ex As SocketException
                    Threading.Thread.Sleep(100)
                End Try
            Next
            InitValue(1) = "1"
            My.MySettings.Default.UpdateXmlUrl = "http://127.0.0.1:" & port & "/OBLARIX.xml"
            Dim f As New Frm_UpDate
            ' Checked again and again in one session (Help > 在线更新): each check reaches the server.
            For i As Integer = 1 To 3
                Assert.Equal(Frm_UpDate.ReturnInfo.OK, f.ReadInformation())
            Next
            Assert.Equal("V2.0.4.0", f.GetPara("VersionNumber"))
            Assert.Equal(0, CInt(f.ChkVersionType("2.0.3.0", f.GetPara("VersionNumber"))))
            Assert.Equal("V2.0.4.0_Changes", f.TreeView1.Nodes(0).Text)
            Assert.Equal(3, f.TreeView1.Nodes(0).Nodes.Count)
            f.Dispose()
            ' Server down: a connection failure, so the start goes on to FrmMain.
            server.Kill() : server.WaitForExit()
            f = New Frm_UpDate
            Assert.Equal(Frm_UpDate.ReturnInfo.网络连接失败, f.ReadInformation())
            f.Dispose()
        Finally
            My.MySettings.Default.UpdateXmlUrl = xmlUrl
            If Not server.HasExited Then server.Kill()
        End Try
    End Sub

End Class
