' Menu handlers that pick the controller model, plus a page scraper and a print command. Each
' "new" handler asks for confirmation, then closes the page and stores the model in
' Define.InitValue(0). It then resets the working arrays IndataConfig and IndataConfig_V86 from
' InitConfig and InitConfig_V86. Last, it refreshes the title, menu checks (FreshMenuSelect) and
' tree (TreeLanguage). ModuleMenuItem_Click switches the model without touching the configuration.
' Printing hands the in-memory configuration and model to PrintExcel. GetPage reports network
' failure through the shared NetErr flag.
Imports Microsoft.Office.Interop

Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

    Public Function GetPage(ByVal WebUrl As String) As String
        Dim str As String = WebUrl
        Dim myUri As New System.Uri(str)
        ' The trailing double quote is part of the pattern, so only a quoted path matches. The
        ' lazy group keeps the capture to the shortest text before the first ".rar" quote.
        Dim targetUrl As String = "soft/shuomingshu/OBLARIX(.*?).rar"""
        ' 'soft/shuomingshu/OBLARIXV2.0.2.5.rar"
        Dim target As String = "soft/shuomingshu/OBLARIX"
        ' 'soft/shuomingshu/OBLARIX
        Dim myRex As New System.Text.RegularExpressions.Regex(targetUrl, System.Text.RegularExpressions.RegexOptions.Multiline)
        ' Holds the result. A line that doesn't match resets it to empty, so a page without a
        ' match returns an empty string.
        Dim line As String = ""
        Dim myHttpWebResponse As System.Net.HttpWebResponse = Nothing
        Try
            Dim myHttpWebRequest As System.Net.HttpWebRequest = CType(System.Net.WebRequest.Create(myUri), System.Net.HttpWebRequest)
            myHttpWebRequest.Method = "GET"
            myHttpWebRequest.KeepAlive = False
            myHttpWebResponse = CType(myHttpWebRequest.GetResponse(), System.Net.HttpWebResponse)
            Dim myStreamReader As New System.IO.StreamReader(myHttpWebResponse.GetResponseStream(), System.Text.Encoding.GetEncoding("GB2312"))
            Do While Not myStreamReader.EndOfStream
                line = myStreamReader.ReadLine()
                If myRex.IsMatch(line) Then
                    line = myRex.Match(line).Value
                    If line.Contains(".rar""") Then
                        ' Removing the prefix and then the suffix leaves only the captured version
                        ' text.
                        line = line.Replace(target, "")
                        line = line.Replace(".rar""", "")
                        Exit Do
                    End If
                Else
                    line = ""
                End If
            Loop
            myHttpWebResponse.Close()
            ' An empty return can mean either a failed request or a page with no match. NetErr is
            ' the only thing that tells them apart, so it must be set on both paths.
            NetErr = False
            Return line
        Catch ex As Exception
            ' The response is still Nothing when creating the request or GetResponse threw, so it
            ' is closed only if it was obtained.
            If myHttpWebResponse IsNot Nothing Then myHttpWebResponse.Close()
            NetErr = True
            Return line
        End Try
    End Function

    Private Sub HGM7110ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HGM7110ToolStripMenuItem1.Click, HGM7120ToolStripMenuItem1.Click, HGM7120ToolStripMenuItem2.Click, HGM7110ToolStripMenuItem2.Click
        ' Anything but Ok leaves the current configuration and page untouched.
        If MsgBox(Info(ParaSet.info_Text.新建), MsgBoxStyle.Critical + MsgBoxStyle.OkCancel + MsgBoxStyle.Question, Info(ParaSet.info_Text.警告)) <> MsgBoxResult.Ok Then Exit Sub
        Dim tmpStr As String = ""
        ClosePage()
        Dim temMenu As ToolStripMenuItem = sender
        ' The first seven characters of the clicked item's name give the model, e.g.
        ' HGM7120ToolStripMenuItem2 gives "HGM7120".
        tmpStr = temMenu.Name.ToString.Substring(0, 7)
        ' The model is stored before IndataConfig_Init runs and before the default arrays are
        ' copied over the working ones. The copies discard any unsaved edits in IndataConfig and
        ' IndataConfig_V86.
        Define.InitValue(0) = tmpStr
        IndataConfig_Init()
        InitConfig.CopyTo(IndataConfig, 0)
        InitConfig_V86.CopyTo(IndataConfig_V86, 0)
        Me.Text = tmpStr
        Me.ToolStripTextBox4.Visible = False
        Me.ToolStripLabel4.Visible = False
        ' Only the two prefixes of the handled items can occur here; any other name would skip the
        ' menu refresh.
        If tmpStr.StartsWith("HGM7110") Then
            FreshMenuSelect("HGM7110", False)
        ElseIf tmpStr.StartsWith("HGM7120") Then
            FreshMenuSelect("HGM7120", False)
        End If
        Me.ToolStripTextBox4.Text = ""
        TreeLanguage()
        Me.TreeView1.Nodes.Item(0).Expand()
        ' Selects the first child of the first root node, so the tree must hold a root with at
        ' least one child after TreeLanguage.
        Me.TreeView1.SelectedNode = Me.TreeView1.Nodes.Item(0).Nodes.Item(0)
    End Sub

    ''' <summary>
    ''' Same sequence as the HGM7110/HGM7120 handler. Here the seven-character name is passed to
    ''' FreshMenuSelect directly for all four 72xx models.
    ''' </summary>
    Private Sub HGM7220ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HGM7210ToolStripMenuItem2.Click, HGM7220ToolStripMenuItem2.Click, HGM7210ToolStripMenuItem.Click, HGM7220ToolStripMenuItem.Click, HGM7211ToolStripMenuItem.Click, HGM7221ToolStripMenuItem.Click, HGM7211ToolStripMenuItem2.Click, HGM7221ToolStripMenuItem2.Click
        If MsgBox(Info(ParaSet.info_Text.新建), MsgBoxStyle.Critical + MsgBoxStyle.OkCancel + MsgBoxStyle.Question, Info(ParaSet.info_Text.警告)) <> MsgBoxResult.Ok Then Exit Sub
        Dim tmpStr As String = ""
        ClosePage()
        Dim temMenu As ToolStripMenuItem = sender
        tmpStr = temMenu.Name.ToString.Substring(0, 7)
        Define.InitValue(0) = tmpStr
        IndataConfig_Init()
        InitConfig.CopyTo(IndataConfig, 0)
        InitConfig_V86.CopyTo(IndataConfig_V86, 0)
        Me.Text = tmpStr
        Me.ToolStripTextBox4.Visible = False
        Me.ToolStripLabel4.Visible = False
        ' HGM7210, HGM7220, HGM7211 or HGM7221: the menu checks follow the model.
        FreshMenuSelect(tmpStr, False)

        Me.ToolStripTextBox4.Text = ""
        TreeLanguage()
        Me.TreeView1.Nodes.Item(0).Expand()
        Me.TreeView1.SelectedNode = Me.TreeView1.Nodes.Item(0).Nodes.Item(0)
    End Sub

    Private Sub HGM7110AToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HGM7110AToolStripMenuItem.Click, HGM7110AToolStripMenuItem1.Click
        If MsgBox(Info(ParaSet.info_Text.新建), MsgBoxStyle.Critical + MsgBoxStyle.OkCancel + MsgBoxStyle.Question, Info(ParaSet.info_Text.警告)) <> MsgBoxResult.Ok Then Exit Sub
        ClosePage()
        ' The name is fixed here because a seven-character cut of the item name would drop the "A"
        ' and give "HGM7110".
        Define.InitValue(0) = "HGM7110A"
        IndataConfig_Init()
        InitConfig.CopyTo(IndataConfig, 0)
        InitConfig_V86.CopyTo(IndataConfig_V86, 0)
        Me.Text = Define.InitValue(0)
        Me.ToolStripTextBox4.Visible = False
        Me.ToolStripLabel4.Visible = False
        FreshMenuSelect(Define.InitValue(0), False)
        Me.ToolStripTextBox4.Text = ""
        TreeLanguage()
        Me.TreeView1.Nodes.Item(0).Expand()
        Me.TreeView1.SelectedNode = Me.TreeView1.Nodes.Item(0).Nodes.Item(0)
    End Sub

    Private Sub HGM7120AToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HGM7120AToolStripMenuItem.Click, HGM7120AToolStripMenuItem1.Click
        If MsgBox(Info(ParaSet.info_Text.新建), MsgBoxStyle.Critical + MsgBoxStyle.OkCancel + MsgBoxStyle.Question, Info(ParaSet.info_Text.警告)) <> MsgBoxResult.Ok Then Exit Sub
        ClosePage()
        ' Fixed for the same reason: cutting at seven characters would give "HGM7120" instead of
        ' "HGM7120A".
        Define.InitValue(0) = "HGM7120A"
        IndataConfig_Init()
        InitConfig.CopyTo(IndataConfig, 0)
        InitConfig_V86.CopyTo(IndataConfig_V86, 0)
        Me.Text = Define.InitValue(0)
        Me.ToolStripTextBox4.Visible = False
        Me.ToolStripLabel4.Visible = False
        FreshMenuSelect(Define.InitValue(0), False)
        Me.ToolStripTextBox4.Text = ""
        TreeLanguage()
        Me.TreeView1.Nodes.Item(0).Expand()
        Me.TreeView1.SelectedNode = Me.TreeView1.Nodes.Item(0).Nodes.Item(0)
    End Sub

    Private Sub HGM7110DCToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HGM7110DCToolStripMenuItem1.Click, HGM7110DCToolStripMenuItem.Click
        If MsgBox(Info(ParaSet.info_Text.新建), MsgBoxStyle.Critical + MsgBoxStyle.OkCancel + MsgBoxStyle.Question, Info(ParaSet.info_Text.警告)) <> MsgBoxResult.Ok Then Exit Sub
        ClosePage()
        ' The model string carries a hyphen that the item name "HGM7110DC..." does not have, so it
        ' cannot be cut from the name.
        Define.InitValue(0) = "HGM7110-DC"
        IndataConfig_Init()
        InitConfig.CopyTo(IndataConfig, 0)
        InitConfig_V86.CopyTo(IndataConfig_V86, 0)
        Me.Text = Define.InitValue(0)
        Me.ToolStripTextBox4.Visible = False
        Me.ToolStripLabel4.Visible = False
        FreshMenuSelect("HGM7110-DC", False)
        Me.ToolStripTextBox4.Text = ""
        TreeLanguage()
        Me.TreeView1.Nodes.Item(0).Expand()
        Me.TreeView1.SelectedNode = Me.TreeView1.Nodes.Item(0).Nodes.Item(0)
    End Sub

    ''' <summary>
    ''' Options > Module > model: selects the model (InitValue(0)), its menu checks, the title and
    ''' the tree, and keeps the configuration that is in memory (FreshMenuSelect clicks these items
    ''' after the start, after a file is opened and after the module's configuration is read).
    ''' </summary>
    Private Sub ModuleMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HGM7110MenuItem.Click, HGM7120MenuItem.Click, HGM7210MenuItem.Click, HGM7220MenuItem.Click, HGM7211ToolStripMenuItem1.Click, HGM7221ToolStripMenuItem1.Click, HGM7110AToolStripMenuItem2.Click, HGM7120AToolStripMenuItem2.Click, HGM7110DCToolStripMenuItem2.Click
        Dim itemName As String = CType(sender, ToolStripMenuItem).Name
        Dim model As String
        ' The DC test must come before the others, because its names also start with "HGM7110".
        ' For example, HGM7110DCToolStripMenuItem2 gives "HGM7110-DC" and
        ' HGM7120AToolStripMenuItem2 gives the eight characters "HGM7120A".
        If itemName.StartsWith("HGM7110DC") Then
            model = "HGM7110-DC"
        ElseIf itemName.StartsWith("HGM7110A") Or itemName.StartsWith("HGM7120A") Then
            model = itemName.Substring(0, 8)
        Else
            ' The remaining names give seven characters, e.g. HGM7211ToolStripMenuItem1 gives
            ' "HGM7211".
            model = itemName.Substring(0, 7)
        End If
        ' Unlike the "new" handlers, there is no confirmation, no ClosePage and no reset of
        ' IndataConfig, and the tree selection is left as it was.
        Define.InitValue(0) = model
        Me.Text = model
        FreshMenuSelect(model, False)
        TreeLanguage()
        Me.TreeView1.Nodes.Item(0).Expand()
    End Sub

    Private Sub 打印PToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 打印PToolStripMenuItem.Click
        ReadWriteFlag = False
        Fr.Enabled = False
        Fr.Enabled = True
        Dim print As New PrintExcel
        print.Fun_Name_init()
        ' The printer receives the working array as it stands, including edits not yet saved,
        ' together with the model held in InitValue(0).
        print.ArrData = Define.IndataConfig
        print.ControlType = Define.InitValue(0)
        print.Print(Nothing, Nothing)
        print = Nothing
    End Sub

End Class
