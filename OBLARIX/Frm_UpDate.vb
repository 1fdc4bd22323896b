Imports System.Text.RegularExpressions
Imports System.IO
Imports System.Net
Imports System.Xml
Imports System.Threading

Public Class Frm_UpDate

    ''' <summary>
    ''' Values returned by ReadInformation; the OK member is the enum default, which ReadInformation
    ''' returns whenever no failure branch assigns a value.
    ''' </summary>
    Enum ReturnInfo
        OK
        网络连接失败
        软件还未上传
        文件格式错误
        网络连接超时
    End Enum

    ''' <summary>
    ''' The three endpoints come from application settings once, when the form is built: the XML
    ''' manifest, the base URL that the download name is appended to, and the host pinged before any
    ''' HTTP request.
    ''' </summary>
    Dim httpURL_XML As String = My.Settings.UpdateXmlUrl
    Dim httpURL_Exe As String = My.Settings.UpdateExeUrl
    Dim httpIP_Ping As String = My.Settings.UpdatePingHost


    Dim xmlDoc As New XmlDocument
    Dim xmlNode As XmlNode
    Dim Net_Info As ReturnInfo
    ''' <summary>
    ''' Set by ReadInformation from the manifest's VersionNumber element with spaces removed;
    ''' CheckForUpdate compares it, and Button1 turns it into the download file name.
    ''' </summary>
    Dim NetVersion As String
    Dim ExitErr As Boolean = False

    ''' <summary>
    ''' Indexed like ChkVersionType's result: 0 a newer version exists, 1 already current, 2 local
    ''' version malformed, 3 remote version malformed.
    ''' </summary>
    Public ChkType_Result() As String = { _
        "有最新版本是否更新?", _
        "您的测试软件已经是最新版本!", _
        "您的版本号有误，请通知厂商！", _
        "版本号有误，请通知厂商！"}

    Private Sub Linguister()
        ' InitValue(1) = 0 selects the Chinese captions; any other value selects English. The same
        ' test picks the manifest language in ReadInformation.
        If InitValue(1) = 0 Then
            Button1.Text = "升级"
            ' When the check was started by the user, the second button only closes this form;
            ' otherwise it defers the upgrade and opens the main window.
            If Click_OnLineUpdate Then
                Button2.Text = "取消"
            Else
                Button2.Text = "暂不升级"
            End If
            CheckBox1.Text = "以后不再提醒"
            Me.Text = "检测更新"
        Else
            Button1.Text = "Upgrade"
            If Click_OnLineUpdate Then
                Button2.Text = "Cancel"
            Else
                Button2.Text = "Later"
            End If
            CheckBox1.Text = "Don't remind anymore."
            Me.Text = "Check for Updates"
        End If
    End Sub

    Private Sub UpDate_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Re-parents the link label onto the picture box so it is drawn over the picture and
        ' positioned relative to it.
        PictureBox1.Controls.Add(LinkLabel1)
        ' Settings are read only on the startup path, and before Linguister and CheckForUpdate,
        ' because both read InitValue.
        If Click_OnLineUpdate = False Then ReadInitValue()
        Linguister()
        CheckForUpdate()
    End Sub


    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If Click_OnLineUpdate = False Then
            ' Opens httpURL_Exe & NetVersion & ".rar" through explorer, so the download depends on
            ' ReadInformation having already set NetVersion.
            Call Shell("explorer.exe " & " " & httpURL_Exe & NetVersion & ".rar", AppWinStyle.NormalFocus)
        Else
            Call Shell("explorer.exe " & " " & httpURL_Exe & NetVersion & ".rar", AppWinStyle.NormalFocus)
        End If
        Me.Close()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        If Click_OnLineUpdate = False Then
            ' On the startup path this form sits in front of the main window, so closing it must
            ' show FrmMain.
            FrmMain.Show()
            Me.Close()
        Else
            Me.Close()
        End If
    End Sub


    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        If CheckBox1.Checked Then
            ' "0" means "don't remind". The startup check skips the network when InitValue(6) is
            ' 0, and the value is saved immediately so it survives restarts.
            InitValue(6) = "0"
        Else
            InitValue(6) = "1"
        End If
        My.Settings.Update = InitValue(6) : My.Settings.Save()
    End Sub

    Private Sub CheckForUpdate()
        Dim Client_Ver As String = Application.ProductVersion.ToString

        If Click_OnLineUpdate = False Then
            ' Startup path: the form is only ever left open when a newer version is found. A
            ' disabled reminder, any network or manifest failure, or any result other than 0 hands
            ' control straight to FrmMain.
            If InitValue(6) = 0 Then
                FrmMain.Show()
                Me.Close()
                Exit Sub
            End If
            Net_Info = ReadInformation()
            If Net_Info <> ReturnInfo.OK Then
                FrmMain.Show()
                Me.Close()
                Exit Sub
            End If
            Dim Chk_Result As Byte = ChkVersionType(Client_Ver, NetVersion)
            If Chk_Result = 0 Then
                If InitValue(1) = 0 Then
                    Label1.Text = "当前版本:V" & Client_Ver & vbNewLine & "最新版本:" & NetVersion
                Else
                    Label1.Text = "Current Version:V" & Client_Ver & vbNewLine & "Latest  Version:" & NetVersion
                End If
            Else
                FrmMain.Show()
                Me.Close()
            End If
        Else
            ' Syncs the checkbox with the stored setting. Assigning Checked raises CheckedChanged,
            ' which writes back and saves the same value.
            If Val(InitValue(6)) = 0 Then
                CheckBox1.Checked = True
            Else
                CheckBox1.Checked = False
            End If
            Net_Info = ReadInformation()
            ' Manual path: every failure stays visible in Label1 with the upgrade button disabled,
            ' instead of closing the form.
            Select Case Net_Info
                Case ReturnInfo.网络连接失败
                    Label1.Text = Info(ParaSet.info_Text.网络检测失败)
                    Button1.Enabled = False
                Case ReturnInfo.软件还未上传
                    Label1.Text = Info(ParaSet.info_Text.该型号控制器的测试软件尚未上传)
                    Button1.Enabled = False
                Case ReturnInfo.文件格式错误
                    Label1.Text = Info(ParaSet.info_Text.文件错误请与厂家联系)
                    Button1.Enabled = False
                Case ReturnInfo.网络连接超时
                    Label1.Text = Info(ParaSet.info_Text.网络连接超时)
                    Button1.Enabled = False
                Case Else
                    Dim Chk_Result As Byte = ChkVersionType(Client_Ver, NetVersion)
                    Select Case Chk_Result
                        Case 0
                            Button1.Enabled = True
                            If InitValue(1) = 0 Then
                                Label1.Text = "当前版本:V" & Client_Ver & vbNewLine & "最新版本:" & NetVersion
                            Else
                                Label1.Text = "Current Version:V" & Client_Ver & vbNewLine & "Latest  Version:" & NetVersion
                            End If
                        Case 1
                            ' Clears the release notes that ReadInformation loaded, since there is
                            ' nothing to upgrade to.
                            TreeView1.Nodes.Clear()
                            Button1.Enabled = False
                            If InitValue(1) = 0 Then
                                Label1.Text = "当前版本:V" & Client_Ver & vbNewLine & "您的测试软件已经是最新版本!"
                            Else
                                Label1.Text = "Current Version:V" & Client_Ver & vbNewLine & "Your test software is the latest version!"
                            End If
                        Case 2
                            TreeView1.Nodes.Clear()
                            Button1.Enabled = False
                            If InitValue(1) = 0 Then
                                Label1.Text = "您的版本号有误，请通知厂商！"
                            Else
                                Label1.Text = "The version is wrong,inform the manufacturer  please!"
                            End If
                        Case 3
                            TreeView1.Nodes.Clear()
                            Button1.Enabled = False
                            If InitValue(1) = 0 Then
                                Label1.Text = "版本号有误，请通知厂商！"
                            Else
                                Label1.Text = "The version is wrong,inform the manufacturer  please!"
                            End If
                    End Select
            End Select
        End If
       

    End Sub
    Public Function ReadInformation() As ReturnInfo
        Dim Client As New WebClient
        Dim httprequn As HttpWebRequest
        Dim httpresponse As HttpWebResponse

        TreeView1.Nodes.Clear()
        Try
            If My.Computer.Network.IsAvailable Then
                ' A 1000 ms ping filters out an unreachable host before paying the HTTP timeout.
                If My.Computer.Network.Ping(httpIP_Ping, 1000) = False Then
                    ReadInformation = ReturnInfo.网络连接失败
                    Exit Function
                End If
                httprequn = WebRequest.Create(httpURL_XML)
                httprequn.Method = "GET"
                If Click_OnLineUpdate = False Then
                    ' The startup check gets the shorter timeout so a slow server delays the main
                    ' window less.
                    httprequn.Timeout = 3000  ''timeout 3000ms
                Else
                    httprequn.Timeout = 5000  ''timeout 5000ms
                End If

                httprequn.KeepAlive = False ''Http keepalive
                httpresponse = httprequn.GetResponse

                Try
                    ' Any failure to parse the response as XML is reported as 文件格式错误, not as a
                    ' network error.
                    xmlDoc.Load(httpresponse.GetResponseStream)
                Catch ex As Exception
                    ReadInformation = ReturnInfo.文件格式错误
                    Exit Function
                End Try

                Try
                    ' Missing language or VersionNumber elements cause an exception in
                    ' LoadTreeview or GetPara, which this handler maps to 文件格式错误.
                    If InitValue(1) = 0 Then LoadTreeview("Chinese") Else LoadTreeview("English")
                    NetVersion = GetPara("VersionNumber")
                    NetVersion = NetVersion.Replace(" ", "")
                Catch ex As Exception
                    ReadInformation = ReturnInfo.文件格式错误
                    Exit Function
                End Try
            Else
                ReadInformation = ReturnInfo.网络连接失败
                Exit Function
            End If
        Catch ex As WebException
            Select Case ex.Status
                ' A protocol error, such as an HTTP 404 for the manifest URL, is reported as
                ' 软件还未上传. Only a timeout gets its own value, and every other status counts as a
                ' connection failure.
                Case WebExceptionStatus.ProtocolError
                    ReadInformation = ReturnInfo.软件还未上传
                Case WebExceptionStatus.Timeout
                    ReadInformation = ReturnInfo.网络连接超时
                Case Else
                    ReadInformation = ReturnInfo.网络连接失败
            End Select
        Catch ex As Exception
            ReadInformation = ReturnInfo.网络连接失败
            Exit Function
        Finally
            Client.Dispose()
            ' The response is Nothing when GetResponse threw, so it is closed only if it was
            ' obtained.
            If httpresponse IsNot Nothing Then httpresponse.Close()
        End Try

    End Function

    Public Function GetPara(ByVal NodeName As String) As String
        If xmlDoc Is Nothing Then Return Nothing


        ' Because the expression starts with "//", the search covers the whole document and not
        ' just the Controller element. A missing element leaves xmlNode as Nothing, so reading
        ' InnerText throws.
        Dim xn As XmlNode = xmlDoc.SelectSingleNode("Controller")
        xmlNode = xn.SelectSingleNode("//" + NodeName)
        Dim returnStr As String = xmlNode.InnerText 'load the return value.
        Return returnStr
    End Function

    Public Sub LoadTreeview(ByVal NodeName As String)
        TreeView1.Nodes.Clear()
        ' Finds the first element with the language name anywhere in the manifest. Its element
        ' children become root nodes labelled with their tag names.
        xmlNode = xmlDoc.SelectSingleNode("//" & NodeName) 'specify the node which you want recode content
        If Not xmlNode Is Nothing Then
            'temp XmlNodeTemp is used for treview
            Dim tmpXmlNode As XmlNode
            Dim tmpTNode As TreeNode

            'temp XmlNodeListTemp is used for treeview
            Dim tmpXmlNodeList As XmlNodeList = xmlNode.ChildNodes()
            For Each tmpXmlNode In tmpXmlNodeList 'get the tree root
                If tmpXmlNode.NodeType = XmlNodeType.Element Then
                    tmpTNode = New TreeNode(tmpXmlNode.Name)
                    TreeView1.Nodes.Add(tmpTNode)
                    RecTreeNode(tmpTNode, tmpXmlNode) 'circle to treeview
                End If
            Next
        End If
        ' Only the first root is expanded; any others stay collapsed.
        If TreeView1.Nodes.Count > 0 Then TreeView1.Nodes(0).ExpandAll() 'Expand the treeview's root
    End Sub

    ''' <summary>  
    ''' Circle to treeview by recursion method.  
    ''' </summary>  
    ''' <param name="TNode">The Treeview's Node</param>  
    ''' <param name="XN">The XML's Node</param>  
    Private Sub RecTreeNode(ByVal TNode As TreeNode, ByVal XN As XmlNode)
        If XN.HasChildNodes Then
            Dim xnltmp As XmlNodeList = XN.ChildNodes()
            Dim xntmp As XmlNode
            Dim tntmp As TreeNode
            For Each xntmp In xnltmp
                If xntmp.NodeType = XmlNodeType.Element Then
                    ' Below the roots, nodes are labelled with InnerText, which joins the text of
                    ' all descendants, so a parent with child elements repeats its children's
                    ' text. Comments, text and other non-element nodes are skipped.
                    tntmp = New TreeNode(xntmp.InnerText)
                    TNode.Nodes.Add(tntmp)
                    RecTreeNode(tntmp, xntmp)
                End If
            Next
        End If
    End Sub


    Public Function ChkVersionType(ByVal Ver1 As String, ByVal Ver2 As String) As Byte
        Dim VerString1() As String
        Dim VerString2() As String
        Dim i As Byte
        Dim ChkFormatString As String = "^(\d+\.){3}\d+$"
        Dim Chker As New Regex(ChkFormatString)
        Ver1 = Trim(Ver1.Replace("V", ""))
        Ver1 = Trim(Ver1.Replace("v", ""))

        Ver2 = Trim(Ver2.Replace("V", ""))
        Ver2 = Trim(Ver2.Replace("v", ""))

        ' The pattern requires exactly four dot-separated numeric parts, so after these checks
        ' both arrays have four elements and indexing VerString2(i) stays in range.
        If Not Chker.Match(Ver1).Success Then Return 2
        If Not Chker.Match(Ver2).Success Then Return 3

        VerString1 = Ver1.Split(".")
        VerString2 = Ver2.Split(".")
        ' The parts are compared from left to right. The first smaller local part breaks out with
        ' i still inside the range, and the first larger one returns 1 at once.
        For i = 0 To VerString1.Length - 1
            If Val(VerString1(i)) < Val(VerString2(i)) Then Exit For
            If Val(VerString1(i)) > Val(VerString2(i)) Then Return 1
        Next
        If i <= VerString1.Length - 1 Then Return 0 Else Return 1
    End Function

    Private Sub LinkLabel1_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        ' Opens the vendor address stored in settings through explorer.
        Call Shell("explorer.exe " & " " & My.Settings.VendorUrl, AppWinStyle.NormalFocus)
    End Sub
End Class
