Imports System.IO
Imports System.Reflection
Imports System.Runtime.ExceptionServices
Imports System.Threading

''' <summary>
''' FrmMain's menu and tool-bar jobs, each through the handlers of the running main window
''' (PerformClick on its items); the dialogs they open are answered by a <see cref="DialogDriver"/>.
''' </summary>
Public Class MenuTests
    Implements IClassFixture(Of MainWindowDisposer)

    ''' <summary>
    ''' The nine model names the loops go over. NewItem and ModuleItem map each one to its menu
    ''' item, and HGM7110-DC reaches its items through their Case Else.
    ''' </summary>
    Private Shared ReadOnly Models As String() = {"HGM7110", "HGM7120", "HGM7210", "HGM7220", "HGM7211", "HGM7221", "HGM7110A", "HGM7120A", "HGM7110-DC"}

    ''' <summary>File > New > model item of each model.</summary>
    Private Shared Function NewItem(ByVal main As FrmMain, ByVal model As String) As ToolStripMenuItem
        ' Any name not listed here falls to Case Else, including HGM7110-DC, so an unknown or
        ' misspelt name also gets the HGM7110-DC item.
        Select Case model
            Case "HGM7110" : Return main.HGM7110ToolStripMenuItem2
            Case "HGM7120" : Return main.HGM7120ToolStripMenuItem2
            Case "HGM7210" : Return main.HGM7210ToolStripMenuItem
            Case "HGM7220" : Return main.HGM7220ToolStripMenuItem
            Case "HGM7211" : Return main.HGM7211ToolStripMenuItem
            Case "HGM7221" : Return main.HGM7221ToolStripMenuItem
            Case "HGM7110A" : Return main.HGM7110AToolStripMenuItem
            Case "HGM7120A" : Return main.HGM7120AToolStripMenuItem
            Case Else : Return main.HGM7110DCToolStripMenuItem
        End Select
    End Function

    ''' <summary>Options > Module > model item of each model.</summary>
    Private Shared Function ModuleItem(ByVal main As FrmMain, ByVal model As String) As ToolStripMenuItem
        ' Item names differ from model to model (MenuItem, ToolStripMenuItem1,
        ' ToolStripMenuItem2), so the mapping is written out. Case Else again covers HGM7110-DC
        ' and any other name.
        Select Case model
            Case "HGM7110" : Return main.HGM7110MenuItem
            Case "HGM7120" : Return main.HGM7120MenuItem
            Case "HGM7210" : Return main.HGM7210MenuItem
            Case "HGM7220" : Return main.HGM7220MenuItem
            Case "HGM7211" : Return main.HGM7211ToolStripMenuItem1
            Case "HGM7221" : Return main.HGM7221ToolStripMenuItem1
            Case "HGM7110A" : Return main.HGM7110AToolStripMenuItem2
            Case "HGM7120A" : Return main.HGM7120AToolStripMenuItem2
            Case Else : Return main.HGM7110DCToolStripMenuItem2
        End Select
    End Function

    ''' <summary>File > New > model, answering the confirmation with OK.</summary>
    Private Shared Sub NewConfig(ByVal main As FrmMain, ByVal item As ToolStripMenuItem)
        ' The single queued OK answers the confirmation that File > New shows. Pending 0 proves
        ' that box came, and an empty Unexpected proves no other modal window came.
        Using d As New DialogDriver()
            d.Message(DialogResult.OK)
            item.PerformClick()
            Assert.Equal(0, d.Pending)
            Assert.Empty(d.Unexpected)
        End Using
    End Sub

    ''' <summary>
    ''' Returns a path in a shared temp folder, creating the folder if it is missing. An old file of
    ''' that name is deleted, so a later File.Exists check can pass only if this run wrote the file.
    ''' </summary>
    Private Shared Function TempFile(ByVal name As String) As String
        Dim dir As String = Path.Combine(Path.GetTempPath(), "oblarix-menutests")
        Directory.CreateDirectory(dir)
        Dim file As String = Path.Combine(dir, name)
        If IO.File.Exists(file) Then IO.File.Delete(file)
        Return file
    End Function

    ''' <summary>OBLARIX's ProductVersion (its informational version), as Application.ProductVersion gives it in the program.</summary>
    Private Shared Function ProgramVersion() As String
        ' Reads the first informational-version attribute of the program's assembly. Indexing (0)
        ' throws if the assembly carries none.
        Dim a As Reflection.Assembly = GetType(FrmMain).Assembly
        Return CType(a.GetCustomAttributes(GetType(Reflection.AssemblyInformationalVersionAttribute), False)(0), Reflection.AssemblyInformationalVersionAttribute).InformationalVersion
    End Function

    <Fact>
    Public Sub ProgramVersionIsTheBareFourPartVersion()
        ' .hgm files record it and OpenFile reads it back with New Version(...)
        Assert.Equal(New Version(ProgramVersion()).ToString(4), ProgramVersion())
        ' ToString(4) must give back the same text. A three-part version or one with a build
        ' suffix fails here, either by an exception or by a mismatch. The version must also be
        ' above the fixed one.
        Assert.True(New Version(ProgramVersion()) > New Version("2.0.2.4"))
    End Sub

    ''' <summary>Slots a .hgm file keeps as numbers (the text settings take ten slots each).</summary>
    Private Shared Function NumberSlots() As List(Of Integer)
        ' The starts of the text ranges. Each start t removes t..t+9 from the result; for example,
        ' slot 350 lies in 346..355 and is skipped, while 356 is kept.
        Dim texts As Integer() = {346, 389, 440, 483, 530, 573, 590, 605, 620, 635, 650, 665, 680, 695, 710, 725, 740, 755}
        Dim slots As New List(Of Integer)
        ' Goes over the whole IndataConfig array as it is at call time, so the result follows the
        ' array's current length.
        For i As Integer = 0 To IndataConfig.Length - 1
            Dim inText As Boolean = False
            For Each t As Integer In texts
                If i >= t AndAlso i < t + 10 Then inText = True
            Next
            If Not inText Then slots.Add(i)
        Next
        Return slots
    End Function

    ''' <summary>
    ''' File &gt; New for every model, then the two tool-bar New items, then Cancel on the
    ''' confirmation.
    ''' </summary>
    <Fact>
    Public Sub FileNewStartsEachModelFromItsDefaults()
        Ui.Run(Sub()
                   Dim main As FrmMain = Ui.Main()
                   For Each model As String In Models
                       ' 12345 is a marker. After New, slot 26 must hold the model's default
                       ' InitConfig(26), which shows that New reloaded the defaults instead of
                       ' keeping memory.
                       IndataConfig(26) = 12345
                       NewConfig(main, NewItem(main, model))
                       Assert.Equal(model, InitValue(0))
                       Assert.StartsWith(model, main.Text)
                       Assert.Equal(InitConfig(26), IndataConfig(26))
                       Assert.True(ModuleItem(main, model).Checked, model & " checked under Options > Module")
                       Assert.Equal("模块配置", main.TreeView1.Nodes(0).Text)
                       ' More than five child nodes is taken as proof that the configuration tree
                       ' was built for the model.
                       Assert.True(main.TreeView1.Nodes(0).Nodes.Count > 5, model & " tree")
                       ' New opens no file, so the box that shows the open file's path stays
                       ' hidden.
                       Assert.False(main.ToolStripTextBox4.Visible)
                   Next
                   ' the tool bar's New > HGM72XX > 7211 / 7221
                   For Each item As ToolStripMenuItem In New ToolStripMenuItem() {main.HGM7211ToolStripMenuItem2, main.HGM7221ToolStripMenuItem2}
                       ' These tool-bar items carry the model name as their text, and that text
                       ' must become InitValue(0).
                       NewConfig(main, item)
                       Assert.Equal(item.Text, InitValue(0))
                       Assert.True(item.Checked)
                   Next
                   ' Cancel keeps the configuration in memory
                   IndataConfig(26) = 4321
                   Using d As New DialogDriver()
                       d.Message(DialogResult.Cancel)
                       main.HGM7110ToolStripMenuItem2.PerformClick()
                       Assert.Equal(0, d.Pending)
                   End Using
                   Assert.Equal("HGM7221", InitValue(0))
                   Assert.Equal(4321, CInt(IndataConfig(26)))
               End Sub)
    End Sub

    ''' <summary>
    ''' The same nine names as Models, one case each.
    ''' </summary>
    <Theory>
    <InlineData("HGM7110")>
    <InlineData("HGM7120")>
    <InlineData("HGM7210")>
    <InlineData("HGM7220")>
    <InlineData("HGM7211")>
    <InlineData("HGM7221")>
    <InlineData("HGM7110A")>
    <InlineData("HGM7120A")>
    <InlineData("HGM7110-DC")>
    Public Sub SaveAsThenOpenGivesTheSameValues(ByVal model As String)
        Ui.Run(Sub()
                   Dim main As FrmMain = Ui.Main()
                   NewConfig(main, NewItem(main, model))
                   ' no page open: the values below are the configuration in memory
                   fr.Close()
                   fr = New Form()
                   ' Lets messages queued by earlier tests run first, so they cannot overwrite the
                   ' values set below.
                   Ui.Pump(300) ' what earlier tests left queued runs before the values are set
                   ' The generator is seeded from the model name, so each case has its own values.
                   ' Next(0, 65536) excludes its upper bound, so values span 0..65535, the whole
                   ' UShort range.
                   Dim rnd As New Random(model.GetHashCode())
                   Dim slots As List(Of Integer) = NumberSlots()
                   ' Only number slots get random values; the text ranges are set through
                   ' Config_string below.
                   For Each i As Integer In slots
                       IndataConfig(i) = CUShort(rnd.Next(0, 65536))
                   Next
                   For i As Integer = 0 To 5
                       IndataConfig_V86(i) = CUShort(rnd.Next(0, 65536))
                   Next
                   Config_string.传感器1字符串 = "油温"
                   Config_string.开关量输入口12显示字符串 = "Door-Open"
                   Config_string.维护报警显示字符串 = "保养时间到"
                   ' Clone gives a separate array, so the later Open is compared against the
                   ' values as they were at save time.
                   Dim savedV86 As UInt16() = CType(IndataConfig_V86.Clone(), UInt16())
                   Dim file As String = TempFile(model & ".hgm")

                   Using d As New DialogDriver()
                       ' Answers are used in order: first the save dialog gets the path, then OK
                       ' dismisses the success message.
                       d.File(file).Message(DialogResult.OK)
                       main.另存为ToolStripMenuItem.PerformClick()
                       Assert.Equal(0, d.Pending)
                       Assert.Empty(d.Unexpected)
                       Assert.Equal(Info(ParaSet.info_Text.文件保存成功), d.Messages(0))
                   End Using
                   Assert.True(IO.File.Exists(file))
                   Assert.Equal(file, main.ToolStripTextBox4.Text)
                   Dim lines As String() = IO.File.ReadAllLines(file)
                   ' Application.ProductVersion: the program's own version, or, when the tests run
                   ' without an application domain of their own, the test runner's ("2.9.3+...")
                   Assert.Contains(lines(0), {"File version=Ver" & ProgramVersion(), "File version=Ver" & Application.ProductVersion})
                   Assert.Equal("控制器型号=" & model, lines(1))
                   ' One line per number slot, plus 18, 6 and 2 more. The 2 include the version
                   ' and model lines checked above.
                   Assert.Equal(NumberSlots().Count + 18 + 6 + 2, lines.Length)
                   If lines(0) <> "File version=Ver" & ProgramVersion() Then
                       lines(0) = "File version=Ver" & ProgramVersion()
                       IO.File.WriteAllLines(file, lines, New Text.UTF8Encoding(False))
                   End If

                   ' other values in memory, then File > Open
                   For Each i As Integer In slots
                       ' Setting every slot to 7 differs from the random values, so any slot that
                       ' Open fails to restore shows up in the second file's comparison.
                       IndataConfig(i) = 7
                   Next
                   Config_string.传感器1字符串 = ""
                   Config_string.开关量输入口12显示字符串 = ""
                   Config_string.维护报警显示字符串 = ""
                   ' Switching to HGM7110 first means the model check after Open shows that Open
                   ' set the model, for every case except HGM7110 itself.
                   NewConfig(main, main.HGM7110ToolStripMenuItem2)
                   fr.Close()
                   fr = New Form()
                   Using d As New DialogDriver()
                       d.File(file)
                       main.OpenToolStripMenuItem.PerformClick()
                       Assert.Equal(0, d.Pending)
                       Assert.Empty(d.Unexpected)
                   End Using
                   Assert.Equal(model, InitValue(0))
                   Assert.True(ModuleItem(main, model).Checked)
                   ' Equal here compares the arrays element by element, so all six V86 values must
                   ' come back.
                   Assert.Equal(savedV86, IndataConfig_V86)
                   Assert.Equal("油温", Config_string.传感器1字符串)
                   Assert.Equal("Door-Open", Config_string.开关量输入口12显示字符串)
                   Assert.Equal("保养时间到", Config_string.维护报警显示字符串)
                   ' Saved again, the opened values make the same file (the memory was all 7 before
                   ' Open). The file, not a copy of the memory taken before Save As, is compared: a
                   ' page that an earlier test (another thread's window) left may store into the
                   ' configuration while the dialogs run.
                   Dim again As String = TempFile(model & "-again.hgm")
                   Using d As New DialogDriver()
                       d.File(again).Message(DialogResult.OK)
                       main.另存为ToolStripMenuItem.PerformClick()
                       Assert.Equal(0, d.Pending)
                   End Using
                   Dim linesAgain As String() = IO.File.ReadAllLines(again)
                   linesAgain(0) = lines(0)
                   Assert.Equal(IO.File.ReadAllLines(file).Skip(1), linesAgain.Skip(1))
                   Assert.Equal(again, main.ToolStripTextBox4.Text)
               End Sub)
    End Sub

    ''' <summary>
    ''' Save on a new configuration acts as Save As; once a file exists, the tool-bar Save writes to
    ''' it directly.
    ''' </summary>
    <Fact>
    Public Sub SaveWritesTheOpenFileAndWithoutOneAsksForAName()
        Ui.Run(Sub()
                   Dim main As FrmMain = Ui.Main()
                   NewConfig(main, main.HGM7220ToolStripMenuItem)
                   fr.Close()
                   fr = New Form()
                   ' no file yet: Save asks for a name (Save As)
                   Dim file As String = TempFile("save.hgm")
                   Using d As New DialogDriver()
                       d.File(file).Message(DialogResult.OK)
                       ' No file is open yet, so Save must use both queued answers: the file
                       ' dialog, then the OK.
                       main.SaveToolStripMenuItem.PerformClick()
                       Assert.Equal(0, d.Pending)
                   End Using
                   Assert.True(IO.File.Exists(file))
                   ' with a file: Save writes it at once, no dialog
                   IndataConfig(30) = 321
                   Using d As New DialogDriver()
                       main.SaveToolStripButton.PerformClick()
                       ' Pump gives any dialog time to appear while the driver watches. Empty
                       ' Messages and Unexpected show that none came.
                       Ui.Pump()
                       Assert.Empty(d.Unexpected)
                       Assert.Empty(d.Messages)
                   End Using
                   Assert.Contains(GetName(30) & "=321", IO.File.ReadAllLines(file))
               End Sub)
    End Sub

    ''' <summary>
    ''' Open with a file whose header has the known form but a model name outside the program's
    ''' list.
    ''' </summary>
    <Fact>
    Public Sub OpenRefusesAFileOfNoKnownModel()
        Ui.Run(Sub()
                   Dim main As FrmMain = Ui.Main()
                   NewConfig(main, main.HGM7210ToolStripMenuItem)
                   Dim file As String = TempFile("other.hgm")
                   IO.File.WriteAllLines(file, {"File version=Ver2.0.3.0", "控制器型号=XYZ1000", "a=1"})
                   Using d As New DialogDriver()
                       d.File(file).Message(DialogResult.OK)
                       main.OpenToolStripButton.PerformClick()
                       Assert.Equal(0, d.Pending)
                       ' The queued OK dismisses the box, and its recorded text must be the
                       ' file-type error.
                       Assert.Equal(Info(ParaSet.info_Text.文件类型错误), d.Messages(0))
                   End Using
                   ' The HGM7210 configuration made by New stays in memory after the refused Open.
                   Assert.Equal("HGM7210", InitValue(0))
               End Sub)
    End Sub

    ''' <summary>
    ''' Options &gt; Module switches the model without touching the configuration values.
    ''' </summary>
    <Fact>
    Public Sub OptionsModuleSelectsTheModelAndKeepsTheConfiguration()
        Ui.Run(Sub()
                   Dim main As FrmMain = Ui.Main()
                   NewConfig(main, main.HGM7110ToolStripMenuItem2)
                   fr.Close()
                   fr = New Form()
                   For Each model As String In Models
                       ' The markers are set again before each switch. Both still holding
                       ' afterwards shows the switch kept the configuration.
                       IndataConfig(26) = 777
                       IndataConfig_V86(0) = 55
                       Using d As New DialogDriver()
                           ModuleItem(main, model).PerformClick()
                           Ui.Pump()
                           Assert.Empty(d.Messages)
                       End Using
                       Assert.Equal(model, InitValue(0))
                       Assert.StartsWith(model, main.Text)
                       Assert.True(ModuleItem(main, model).Checked)
                       Assert.True(NewItem(main, model).Checked)
                       Assert.Equal(777, CInt(IndataConfig(26)))
                       Assert.Equal(55, CInt(IndataConfig_V86(0)))
                       ' Expected true for names ending in 20 (HGM7120, HGM7220) and for HGM7120A
                       ' and HGM7221. HGM7210, for example, must not have 市电设置 as its first child
                       ' node.
                       Dim hasMains As Boolean = main.TreeView1.Nodes(0).Nodes(0).Text = "市电设置"
                       Assert.Equal(model.EndsWith("20") OrElse model = "HGM7120A" OrElse model = "HGM7221", hasMains)
                       ' Only the HGM7110-DC tree may have a node keyed 蓄电池组设置.
                       Assert.Equal(model = "HGM7110-DC", main.TreeView1.Nodes(0).Nodes.ContainsKey("蓄电池组设置"))
                       ' Exactly one module item is checked at a time.
                       For Each other As String In Models
                           If other <> model Then Assert.False(ModuleItem(main, other).Checked, other)
                       Next
                   Next
               End Sub)
    End Sub

    ''' <summary>
    ''' Switches to English, checks the texts, then switches back to Chinese.
    ''' </summary>
    <Fact>
    Public Sub LanguageSwitchChangesEveryText()
        Ui.Run(Sub()
                   Dim main As FrmMain = Ui.Main()
                   Using d As New DialogDriver()
                       main.英文ToolStripMenuItem.PerformClick()
                       Ui.Pump()
                       Assert.Empty(d.Messages)
                   End Using
                   ' The Finally switches back to Chinese even when a check fails, so later tests
                   ' start from the Chinese texts.
                   Try
                       Assert.Equal("1", CStr(InitValue(1)))
                       Assert.True(main.英文ToolStripMenuItem.Checked)
                       Assert.Equal("&File", main.FileMenu.Text)
                       Assert.Equal("Save &As...", main.另存为ToolStripMenuItem.Text)
                       Assert.Equal("&Read Config", main.读取配置RToolStripMenuItem.Text)
                       Assert.Equal("O&perate Permission...", main.操作权限ToolStripMenuItem.Text)
                       Assert.Equal("English", main.英文ToolStripMenuItem.Text)
                       Assert.Equal("Read the configuration from the module", main.ToolStripButton9.ToolTipText)
                       Assert.Equal("IP Address:", main.ToolStripLabel1.Text)
                       Assert.Equal("Communication:", main.ToolStripStatusLabel1.Text)
                       Assert.Equal("Cancel", main.Button1.Text)
                       Assert.Equal("HGM7220", main.HGM7220MenuItem.Text)
                       Assert.Equal("Edit Config", main.TreeView1.Nodes(0).Text)
                       Assert.Equal("Module Monitoring", main.TreeView1.Nodes(1).Text)
                       ' the IP box follows its label
                       Assert.Equal(main.ToolStrip.Left + main.ToolStripLabel1.Bounds.Right + 2, main.IpAddr1.Left)
                       ' every text of the form's resources is in English now
                       Dim zh As New Resources.ResourceManager(GetType(FrmMain))
                       For Each item As ToolStripItem In AllItems(main.MenuStrip.Items)
                           Dim chinese As String = zh.GetString(item.Name & ".Text", Globalization.CultureInfo.InvariantCulture)
                           If chinese IsNot Nothing AndAlso Not chinese.StartsWith("HGM") Then Assert.NotEqual(chinese, item.Text)
                       Next
                   Finally
                       Using d As New DialogDriver()
                           main.中文ToolStripMenuItem.PerformClick()
                           Ui.Pump()
                           Assert.Empty(d.Messages)
                       End Using
                   End Try
                   ' InitValue(1) holds the language: "1" after English and "0" after Chinese.
                   Assert.Equal("0", CStr(InitValue(1)))
                   Assert.Equal("文件(&F)", main.FileMenu.Text)
                   Assert.Equal("中文", main.中文ToolStripMenuItem.Text)
                   Assert.Equal("从模块读取配置", main.ToolStripButton9.ToolTipText)
                   Assert.Equal("模块配置", main.TreeView1.Nodes(0).Text)
               End Sub)
    End Sub

    ''' <summary>
    ''' Depth-first: each item is listed right before the items of its drop-down, at every depth, so
    ''' nested submenus are included.
    ''' </summary>
    Private Shared Function AllItems(ByVal items As ToolStripItemCollection) As List(Of ToolStripItem)
        Dim all As New List(Of ToolStripItem)
        For Each item As ToolStripItem In items
            all.Add(item)
            If TypeOf item Is ToolStripDropDownItem Then all.AddRange(AllItems(CType(item, ToolStripDropDownItem).DropDownItems))
        Next
        Return all
    End Function

    ''' <summary>
    ''' PowerOf's mapping of passwords to powers, then the InPW dialog with right, wrong and empty
    ''' input.
    ''' </summary>
    <Fact>
    Public Sub PasswordRules()
        Ui.Run(Sub()
                   Ui.Main()
                   ' OperatePW(1, 0) is the engineer's password, and (0, 0) and (0, 1) are the two
                   ' technicians'. Any password matching none of them, including empty and
                   ' Nothing, gives power 0.
                   OperatePW(0, 0) = "1111" : OperatePW(0, 1) = "2222" : OperatePW(1, 0) = "8888"
                   Assert.Equal(InPW.PowerEngineer, InPW.PowerOf("8888"))
                   Assert.Equal(InPW.PowerTechnician1, InPW.PowerOf("1111"))
                   Assert.Equal(InPW.PowerTechnician2, InPW.PowerOf("2222"))
                   Assert.Equal(0, CInt(InPW.PowerOf("1234")))
                   Assert.Equal(0, CInt(InPW.PowerOf("")))
                   Assert.Equal(0, CInt(InPW.PowerOf(Nothing)))

                   ' through the dialog: right, wrong, empty, and dismissed
                   OperatePower = 0
                   Using d As New DialogDriver()
                       d.Window(Of InPW)(Sub(f)
                                            f.TextBox1.Text = "2222"
                                            f.Button1.PerformClick()
                                        End Sub)
                       Assert.Equal(DialogResult.OK, My.MyProject.Forms.InPW.ShowDialog())
                   End Using
                   Assert.Equal(InPW.PowerTechnician2, OperatePower)
                   ' For a wrong or empty password the window stays open. OK dismisses the error
                   ' box, then Button2 cancels. OperatePower keeps the technician 2 power set
                   ' before.
                   For Each wrong As String In New String() {"2223", ""}
                       Using d As New DialogDriver()
                           d.Window(Of InPW)(Sub(f)
                                                f.TextBox1.Text = wrong
                                                f.Button1.PerformClick()
                                            End Sub)
                           d.Message(DialogResult.OK)
                           d.Window(Of InPW)(Sub(f) f.Button2.PerformClick())
                           Assert.Equal(DialogResult.Cancel, My.MyProject.Forms.InPW.ShowDialog())
                           Assert.Equal(Info(ParaSet.info_Text.密码错误或无权操作), d.Messages.Single())
                       End Using
                       Assert.Equal(InPW.PowerTechnician2, OperatePower)
                   Next
               End Sub)
    End Sub

    ''' <summary>
    ''' The engineer may change any password; technician 1 may change only his own.
    ''' </summary>
    <Fact>
    Public Sub OperatePermissionChangesPasswordsAndKeepsThemInSettings()
        Ui.Run(Sub()
                   Dim main As FrmMain = Ui.Main()
                   OperatePW(0, 0) = "1111" : OperatePW(0, 1) = "2222" : OperatePW(1, 0) = "8888"
                   Try
                       ' the engineer changes technician 2's password
                       Using d As New DialogDriver()
                           d.Window(Of InPW)(Sub(f)
                                                f.TextBox1.Text = "8888"
                                                f.Button1.PerformClick()
                                            End Sub)
                           d.Window(Of OperateSet)(Sub(f)
                                                      ' The engineer is offered three accounts. Index 1 is
                                                      ' technician 2's, as OperatePW(0, 1) and the
                                                      ' Technician2 setting then show.
                                                      Assert.Equal(3, f.ComboBox1.Items.Count)
                                                      f.ComboBox1.SelectedIndex = 1
                                                      f.TextBox1.Text = "2468"
                                                      f.TextBox2.Text = "2468"
                                                      f.Button1.PerformClick()
                                                  End Sub)
                           main.操作权限ToolStripMenuItem.PerformClick()
                           Assert.Equal(0, d.Pending)
                           Assert.Empty(d.Unexpected)
                       End Using
                       Assert.Equal(InPW.PowerEngineer, OperatePower)
                       Assert.Equal("2468", OperatePW(0, 1))
                       Assert.Equal("2468", My.MySettings.Default.Technician2)
                       Assert.Equal(InPW.PowerTechnician2, InPW.PowerOf("2468"))

                       ' technician 1 may change only his own; two different entries are refused
                       Using d As New DialogDriver()
                           d.Window(Of InPW)(Sub(f)
                                                f.TextBox1.Text = "1111"
                                                f.Button1.PerformClick()
                                            End Sub)
                           d.Window(Of OperateSet)(Sub(f)
                                                      ' Technician 1 is offered one account. The two
                                                      ' entries differ, so the mismatch box comes; after
                                                      ' OK, Button2 cancels the window and his password
                                                      ' stays 1111.
                                                      Assert.Equal(1, f.ComboBox1.Items.Count)
                                                      f.TextBox1.Text = "1357"
                                                      f.TextBox2.Text = "1358"
                                                      f.Button1.PerformClick()
                                                  End Sub)
                           d.Message(DialogResult.OK)
                           d.Window(Of OperateSet)(Sub(f) f.Button2.PerformClick())
                           main.操作权限ToolStripMenuItem.PerformClick()
                           Assert.Equal(0, d.Pending)
                           Assert.Equal(Info(ParaSet.info_Text.密码输入不一致), d.Messages.Single())
                       End Using
                       Assert.Equal("1111", OperatePW(0, 0))

                       ' a wrong password opens nothing else
                       Using d As New DialogDriver()
                           ' The wrong password gets the error box, then the password window is
                           ' closed. No OperateSet answer is queued, so if that window appeared it
                           ' would be recorded in Unexpected.
                           d.Window(Of InPW)(Sub(f)
                                                f.TextBox1.Text = "0000"
                                                f.Button1.PerformClick()
                                            End Sub)
                           d.Message(DialogResult.OK)
                           d.Window(Of InPW)(Sub(f) f.Close())
                           main.操作权限ToolStripMenuItem.PerformClick()
                           Assert.Equal(0, d.Pending)
                           Assert.Empty(d.Unexpected)
                       End Using
                   Finally
                       ' Restores technician 2's password and calls SaveConfig, so 2468 is not
                       ' left behind for later tests.
                       OperatePW(0, 1) = "2222"
                       SaveConfig()
                   End Try
               End Sub)
    End Sub

    <Fact>
    Public Sub AboutDisablesTheMainWindowUntilClosed()
        Ui.Run(Sub()
                   Dim main As FrmMain = Ui.Main()
                   ' PerformClick returns while About is still open, so the window is modeless.
                   ' The main window is disabled instead, and Pump lets About show before the
                   ' checks.
                   main.AboutToolStripMenuItem.PerformClick()
                   Dim about As Frm_About = My.MyProject.Forms.Frm_About
                   Ui.Pump()
                   Try
                       Assert.True(about.Visible)
                       Assert.False(main.Enabled)
                       Assert.Matches("^版本：V\d+\.\d+", about.Label3.Text) ' Application.ProductVersion
                   Finally
                       ' Closed in the Finally so a failed check does not leave the main window
                       ' disabled for later tests.
                       about.Button1.PerformClick()
                       Ui.Pump()
                   End Try
                   Assert.False(about.Visible)
                   Assert.True(main.Enabled)
               End Sub)
    End Sub

    <Fact>
    Public Sub HelpContentsOpensTheHelpFileOfTheLanguage()
        Ui.Run(Sub()
                   Dim main As FrmMain = Ui.Main()
                   ' The language is Chinese at this point, so Help_CN.chm is the file that gets
                   ' opened.
                   Dim helpCN As String = Path.Combine(Application.StartupPath, "Help_CN.chm")
                   If File.Exists(helpCN) Then File.Delete(helpCN)
                   ' no help file: the user is told which file is missing
                   Using d As New DialogDriver()
                       d.Message(DialogResult.OK)
                       main.ContentsToolStripMenuItem.PerformClick()
                       Assert.Equal(0, d.Pending)
                       Assert.Contains("Help_CN.chm", d.Messages.Single())
                   End Using
                   ' with the file: the help viewer (here a script named by MONO_HELP_VIEWER) gets it
                   Dim dir As String = Path.GetDirectoryName(TempFile("x"))
                   Dim viewer As String = Path.Combine(dir, "viewer.sh")
                   Dim shown As String = Path.Combine(dir, "viewer.out")
                   If File.Exists(shown) Then File.Delete(shown)
                   ' The script writes its arguments to viewer.out. That file appearing shows the
                   ' viewer was started, and its text shows which file it was given.
                   File.WriteAllText(viewer, "#!/bin/sh" & vbLf & "echo ""$@"" > '" & shown & "'" & vbLf)
                   Process.Start("chmod", "+x " & viewer).WaitForExit()
                   ' The earlier value is kept so the Finally can restore it.
                   Dim before As String = Environment.GetEnvironmentVariable("MONO_HELP_VIEWER")
                   File.WriteAllText(helpCN, "help")
                   Try
                       Environment.SetEnvironmentVariable("MONO_HELP_VIEWER", viewer)
                       Using d As New DialogDriver()
                           main.ContentsToolStripMenuItem.PerformClick()
                           ' Pumps for up to 10 seconds, because the viewer runs as a separate
                           ' process and writes its file some time later.
                           Dim until As Date = Date.Now.AddSeconds(10)
                           Do While Not File.Exists(shown) AndAlso Date.Now < until
                               Ui.Pump()
                           Loop
                           Assert.Empty(d.Messages)
                       End Using
                       Assert.Contains("Help_CN.chm", File.ReadAllText(shown))
                   Finally
                       Environment.SetEnvironmentVariable("MONO_HELP_VIEWER", before)
                       File.Delete(helpCN)
                   End Try
               End Sub)
    End Sub

    ''' <summary>
    ''' The system-tool item must show the translate window, which is then closed.
    ''' </summary>
    <Fact>
    Public Sub SystemToolOpensTheTranslateWindow()
        Ui.Run(Sub()
                   Dim main As FrmMain = Ui.Main()
                   main.系统工具TToolStripMenuItem.PerformClick()
                   Dim f As Frm_Translate = My.MyProject.Forms.Frm_Translate
                   Assert.True(f.Visible)
                   f.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub ExitSavesTheSettingsAndAsksFirst()
        Ui.Run(Sub()
                   Dim main As FrmMain = Ui.Main()
                   NewConfig(main, main.HGM7211ToolStripMenuItem)
                   main.IpAddr1.IpAddress = "127.0.0.2"
                   main.ToolStripTextBox3.Text = "17"
                   ' ModName first gets a wrong value. Finding HGM7211 after Exit shows the
                   ' settings were written before the question was asked, even though Cancel kept
                   ' the program running.
                   My.MySettings.Default.ModName = "x"
                   Using d As New DialogDriver()
                       d.Message(DialogResult.Cancel) ' "你确信退出吗?" Cancel: the program goes on (OK ends it)
                       main.ExitToolStripMenuItem.PerformClick()
                       Assert.Equal(0, d.Pending)
                       Assert.Equal(Info(ParaSet.info_Text.退出), d.Messages.Single())
                   End Using
                   Assert.True(main.Visible)
                   Assert.Equal("HGM7211", My.MySettings.Default.ModName)
                   Assert.Equal("127.0.0.2", My.MySettings.Default.IpAddress)
                   Assert.Equal("17", My.MySettings.Default.ModAddr)
                   main.IpAddr1.IpAddress = "127.0.0.1"
                   main.ToolStripTextBox3.Text = "1"
               End Sub)
    End Sub

End Class

''' <summary>
''' One thread for the tests that drive FrmMain. The program's default form instances (My.Forms:
''' FrmMain, InPW, ...) belong to the thread that made them, and xunit runs tests on varying
''' threads, so each test body runs here through <see cref="Ui.Run"/>. Between bodies the thread
''' waits on a queue, not on X events, so it takes no events from other tests' windows.
''' </summary>
''' <summary>
''' After the last test of the class: the tests' main window is hidden and no page of it stays the
''' program's open page (fr), so later tests (other threads' windows) start as the program does.
''' </summary>
Public NotInheritable Class MainWindowDisposer
    Implements IDisposable

    ''' <summary>
    ''' Switches back to Chinese first, because texts and InitValue(1) follow the language. Then it
    ''' closes the open page and puts an empty form in fr before hiding the window.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        Ui.Run(Sub()
                   Dim main As FrmMain = Ui.Main()
                   main.中文ToolStripMenuItem.PerformClick()
                   fr.Close()
                   fr = New Form()
                   main.Hide()
               End Sub)
    End Sub

End Class

''' <summary>
''' Only shared members: once the first Run creates the queue and the thread, both last for the
''' whole test process.
''' </summary>
Public NotInheritable Class Ui

    Private Shared ReadOnly gate As New Object
    ''' <summary>
    ''' Created once, under gate, by the first Run. It is never completed, so its consumer thread
    ''' keeps waiting for work until the process ends.
    ''' </summary>
    Private Shared work As System.Collections.Concurrent.BlockingCollection(Of System.Action)

    ''' <summary>Runs <paramref name="body"/> on the UI thread and rethrows what it throws.</summary>
    Public Shared Sub Run(ByVal body As System.Action)
        ' Only the creation is locked. Add and the wait below run outside the lock, which
        ' BlockingCollection permits from several threads.
        SyncLock gate
            If work Is Nothing Then
                work = New System.Collections.Concurrent.BlockingCollection(Of System.Action)
                ' One consumer takes the bodies in queue order, so bodies from different tests
                ' never overlap on this thread.
                Dim t As New Thread(Sub()
                                        For Each a As System.Action In work.GetConsumingEnumerable()
                                            a()
                                        Next
                                    End Sub)
                ' Background, so the waiting thread does not keep the process alive. STA, the
                ' apartment Windows Forms and its dialogs expect.
                t.IsBackground = True
                t.SetApartmentState(ApartmentState.STA)
                t.Start()
            End If
        End SyncLock
        Dim err As Exception = Nothing
        ' The caller blocks until the body ends. Run called from inside a body would wait for
        ' itself, because the single thread is busy with that body.
        Using done As New ManualResetEvent(False)
            work.Add(Sub()
                         Try
                             body()
                         Catch ex As Exception
                             err = ex
                         Finally
                             done.Set()
                         End Try
                     End Sub)
            done.WaitOne()
        End Using
        ' ExceptionDispatchInfo rethrows the body's exception on the caller's thread with its
        ' original stack trace, so the test reports the failing assertion.
        If err IsNot Nothing Then ExceptionDispatchInfo.Capture(err).Throw()
    End Sub

    ''' <summary>
    ''' The main window as the program starts it (through the update window, settings read), on the
    ''' UI thread. Call inside <see cref="Run"/>.
    ''' </summary>
    Public Shared Function Main() As FrmMain
        ' Seeds fixed settings before the first start, so every start uses the same model,
        ' language, link and passwords. Frm_UpDate then brings the main window up as the program
        ' does.
        Dim frm As FrmMain = My.MyProject.Forms.FrmMain
        If Not frm.Visible Then
            My.MySettings.Default.ModName = "HGM7220"
            My.MySettings.Default.Languange = "0"
            My.MySettings.Default.Update = "0"
            My.MySettings.Default.Com = "USB"
            My.MySettings.Default.Technician1 = "1111"
            My.MySettings.Default.Technician2 = "2222"
            My.MySettings.Default.Engineer = "8888"
            Using dialogs As New DialogDriver() ' nothing is expected; a stray message box is recorded
                My.MyProject.Forms.Frm_UpDate.Show()
                ' Lets the update window run far enough to show the main window before it is used.
                Application.DoEvents()
            End Using
        End If
        ' No link is tested through this: the main loop (TmrMain) stays still, so no message of a
        ' link (e.g. "read the configuration?") comes up in the middle of a test.
        frm.TmrMain.Stop()
        ' The open page (fr) may be a page of another test's main window, on another thread: not
        ' this window's to close (its handlers would store that page into the configuration).
        If fr.MdiParent IsNot frm Then fr = New Form()
        Return frm
    End Function

    ''' <summary>Lets pending messages (layout, timers) run for about <paramref name="ms"/> milliseconds.</summary>
    Public Shared Sub Pump(Optional ByVal ms As Integer = 50)
        ' The body runs at least once, so Pump(0) still handles the messages already waiting. The
        ' 5 ms sleeps keep the loop from spinning.
        Dim until As Date = Date.Now.AddMilliseconds(ms)
        Do
            Application.DoEvents()
            Thread.Sleep(5)
        Loop While Date.Now < until
    End Sub

End Class

''' <summary>
''' Answers the modal windows a handler opens (message boxes, file dialogs, the program's own
''' dialogs) from a Windows Forms timer, which keeps ticking inside their modal loops. Answers are
''' used in order; a window with no answer left is cancelled and recorded in <see cref="Unexpected"/>.
''' Mono's dialogs are forms: MessageBox's MessageBoxForm and FileDialog's DialogForm.
''' </summary>
Public NotInheritable Class DialogDriver
    Implements IDisposable

    ''' <summary>Each answer: which window it is for, and what it does to it.</summary>
    Private ReadOnly answers As New Queue(Of KeyValuePair(Of Func(Of Form, Boolean), System.Action(Of Form)))
    ''' <summary>
    ''' A Windows Forms timer ticks on the thread that created it. Drivers are made inside Run, so
    ''' Tick runs on the UI thread and keeps ticking inside modal loops. Started in New, so answers
    ''' queued before a handler runs are ready when its window appears.
    ''' </summary>
    Private WithEvents timer As New System.Windows.Forms.Timer With {.Interval = 50}
    ''' <summary>
    ''' Set while an answer is posted but has not yet run, so ticks in between do not post a second
    ''' answer to the same window.
    ''' </summary>
    Private busy As Boolean

    ''' <summary>Texts of the message boxes seen, in order.</summary>
    Public ReadOnly Messages As New List(Of String)
    ''' <summary>Windows that came with no answer left (type name and text).</summary>
    Public ReadOnly Unexpected As New List(Of String)

    Public Sub New()
        timer.Start()
    End Sub

    ''' <summary>Answers the next message box with the button of <paramref name="result"/> (OK, Cancel, Yes, No).</summary>
    Public Function Message(ByVal result As DialogResult) As DialogDriver
        Return Add(AddressOf IsMessageBox,
                   Sub(f As Form)
                       ' OK maps to OkClick and any other result to its name plus Click; for
                       ' example, Cancel gives CancelClick and Yes gives YesClick. The box's
                       ' private handler is invoked by reflection, as a button click would.
                       Dim method As String = If(result = DialogResult.OK, "OkClick", result.ToString() & "Click")
                       f.GetType().GetMethod(method, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(f, New Object() {f, EventArgs.Empty})
                   End Sub)
    End Function

    ''' <summary>
    ''' Returns the driver, so answers chain in the order they are expected. Answer looks only at
    ''' the head, so a window that does not match it counts as unexpected while the head waits for a
    ''' later window.
    ''' </summary>
    Private Function Add(ByVal matches As Func(Of Form, Boolean), ByVal act As System.Action(Of Form)) As DialogDriver
        answers.Enqueue(New KeyValuePair(Of Func(Of Form, Boolean), System.Action(Of Form))(matches, act))
        Return Me
    End Function

    ''' <summary>Answers the next open / save file dialog with <paramref name="path"/>.</summary>
    Public Function File(ByVal path As String) As DialogDriver
        Return Add(Function(f As Form) FileDialogOf(f) IsNot Nothing,
                   Sub(f As Form)
                       Dim dialog As FileDialog = FileDialogOf(f)
                       Dim flags As BindingFlags = BindingFlags.Instance Or BindingFlags.NonPublic
                       ' The path goes into the dialog's private name box, then its open/save
                       ' handler runs as if the button had been pressed.
                       Dim nameBox As ComboBox = CType(GetType(FileDialog).GetField("fileNameComboBox", flags).GetValue(dialog), ComboBox)
                       nameBox.Text = path
                       GetType(FileDialog).GetMethod("OnClickOpenSaveButton", flags).Invoke(dialog, New Object() {dialog, EventArgs.Empty})
                   End Sub)
    End Function

    ''' <summary>Answers the next program window of type <typeparamref name="T"/> with <paramref name="handle"/>.</summary>
    Public Function Window(Of T As Form)(ByVal handle As System.Action(Of T)) As DialogDriver
        ' Matches by type, so a form derived from T also matches.
        Return Add(Function(f As Form) TypeOf f Is T, Sub(f As Form) handle(CType(f, T)))
    End Function

    ''' <summary>
    ''' Tests assert 0 to show that every queued window came and was answered.
    ''' </summary>
    Public ReadOnly Property Pending As Integer
        Get
            Return answers.Count
        End Get
    End Property

    Private Shared Function IsMessageBox(ByVal f As Form) As Boolean
        ' Recognised by type name alone.
        Return f.GetType().Name = "MessageBoxForm"
    End Function

    Private Shared Function FileDialogOf(ByVal f As Form) As FileDialog
        ' Reads the form's private owner field. A form without that field, or one holding
        ' something other than a FileDialog, gives Nothing.
        Dim field As FieldInfo = f.GetType().GetField("owner", BindingFlags.Instance Or BindingFlags.NonPublic)
        If field Is Nothing Then Return Nothing
        Return TryCast(field.GetValue(f), FileDialog)
    End Function

    Private Sub Tick(ByVal sender As Object, ByVal e As EventArgs) Handles timer.Tick
        If busy Then Exit Sub
        Dim top As Form = Nothing
        ' The last visible modal form in OpenForms is taken as the one on top. The driver relies
        ' on a box opened from a dialog being listed after that dialog.
        For Each f As Form In Application.OpenForms
            If f.Visible AndAlso f.Modal Then top = f
        Next
        If top Is Nothing Then Exit Sub
        If IsMessageBox(top) Then
            ' The text is recorded when the box is first seen, before it is answered, so Messages
            ' also holds boxes that had no answer left.
            Messages.Add(CStr(top.GetType().GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(top)))
        End If
        ' The answer runs after this tick, posted to the window: what it opens (a message box, the
        ' next dialog) gets its own modal loop, in which this timer goes on answering.
        busy = True
        Dim window As Form = top
        ' busy is cleared before Answer runs, so a window that Answer opens is picked up by a
        ' later tick.
        window.BeginInvoke(New MethodInvoker(Sub()
                                                  busy = False
                                                  Answer(window)
                                              End Sub))
    End Sub

    Private Sub Answer(ByVal top As Form)
        ' If the head matches, it is used up. With an empty queue or a head that does not match,
        ' the window is recorded and dismissed.
        If answers.Count > 0 AndAlso answers.Peek().Key.Invoke(top) Then
            answers.Dequeue().Value.Invoke(top)
            Exit Sub
        End If
        Unexpected.Add(top.GetType().Name & ": " & top.Text)
        If IsMessageBox(top) Then
            Dim buttons As MessageBoxButtons = CType(top.GetType().GetField("msgbox_buttons", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(top), MessageBoxButtons)
            ' An unexpected box is dismissed with OK when it has only OK and with No for Yes/No.
            ' Any other button set gets CancelClick; a YesNoCancel box, for example, gets
            ' CancelClick.
            Dim method As String = If(buttons = MessageBoxButtons.OK, "OkClick", "CancelClick")
            If buttons = MessageBoxButtons.YesNo Then method = "NoClick"
            top.GetType().GetMethod(method, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(top, New Object() {top, EventArgs.Empty})
        Else
            ' Setting DialogResult on a modal form ends its modal loop with Cancel.
            top.DialogResult = DialogResult.Cancel
        End If
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Any answers still queued are dropped with the driver; tests check Pending before
        ' disposing it.
        timer.Stop()
        timer.Dispose()
    End Sub

End Class
