''' <summary>
''' Configuration pages, part 1: each page opened through FrmMain.TreeViewEvents stores a value set
''' on it into IndataConfig when the program toggles fr.Enabled with ReadWriteFlag = False, shows a
''' value put into IndataConfig when it toggles with ReadWriteFlag = True, and stores when closed.
''' </summary>
Public Class ConfigPages1Tests

    ''' <summary>Starts the program once (as StartTests does) with the model, then opens the node.</summary>
    Private Shared Function Open(ByVal model As String, ByVal node As String) As ConfigPage
        ' The program is started only on the first call; later calls find FrmMain visible and
        ' reuse it, so these settings affect only that first start.
        Dim main As FrmMain = My.MyProject.Forms.FrmMain
        If Not main.Visible Then
            My.MySettings.Default.ModName = model
            My.MySettings.Default.Update = "0"
            My.MySettings.Default.Languange = "0"
            My.MyProject.Forms.Frm_UpDate.Show()
        End If
        ' TmrMain is stopped on every call, so its Tick handler does not run while a test edits a
        ' page.
        main.TmrMain.Enabled = False
        InitValue(0) = model
        ' Closing the page left open stores its values before TreeViewEvents puts the next page
        ' into fr.
        fr.Close()
        main.TreeViewEvents(node)
        ' DirectCast throws if the node opened a form that is not a ConfigPage.
        Return DirectCast(fr, ConfigPage)
    End Function

    Private Shared Sub Toggle(ByVal read As Boolean)
        ' Set the flag before the toggle: disabling and re-enabling fr makes the page read
        ' IndataConfig (True) or store into it (False).
        ReadWriteFlag = read
        fr.Enabled = False
        fr.Enabled = True
    End Sub

    ''' <summary>Sets the item's control to v (a shown value or a list position), stores, and checks IndataConfig(index) = raw.</summary>
    Private Shared Sub CheckStore(ByVal page As ConfigPage, ByVal index As Integer, ByVal v As Decimal, ByVal raw As Integer)
        Dim it = page.FindItem(index)
        ' Number items take v in shown units, Choice items take it as a list position, and any
        ' other kind is a CheckBox, checked for any nonzero v.
        Select Case it.Kind
            Case ConfigPage.ItemKind.Number : DirectCast(it.Control, NumericUpDown).Value = v
            Case ConfigPage.ItemKind.Choice : DirectCast(it.Control, ComboBox).SelectedIndex = CInt(v)
            Case Else : DirectCast(it.Control, CheckBox).Checked = v <> 0
        End Select
        Toggle(False)
        Assert.Equal(raw, CInt(IndataConfig(index)))
    End Sub

    ''' <summary>Puts raw into IndataConfig(index), reloads, and checks the control's text.</summary>
    Private Shared Sub CheckLoad(ByVal page As ConfigPage, ByVal index As Integer, ByVal raw As Integer, ByVal shown As String)
        IndataConfig(index) = raw
        Toggle(True)
        Dim c = page.FindItem(index).Control
        ' A CheckBox is compared by its Checked state, which Boolean.ToString spells "True" or
        ' "False"; other controls are compared by Text.
        If TypeOf c Is CheckBox Then
            Assert.Equal(shown, DirectCast(c, CheckBox).Checked.ToString())
        Else
            Assert.Equal(shown, c.Text)
        End If
    End Sub

    <Fact>
    Public Sub MainsOptionsAndFrequency()
        Dim page = Open("HGM7220", "市电选项")
        ' Item 2 is held in tenths, so 60.5 shown becomes 605 in IndataConfig.
        CheckStore(page, 2, 60.5D, 605)
        CheckLoad(page, 0, 3, MainsType_C(3))
        page = Open("HGM7220", "市电频率")
        ' Item 16 must use the designer's CheckBox3 itself, with its text unchanged, and not a
        ' control the page makes.
        Assert.Equal("市电过频", DirectCast(page, Frm_Mains).CheckBox3.Text)
        Assert.Same(DirectCast(page, Frm_Mains).CheckBox3, page.FindItem(16).Control)
        CheckStore(page, 17, 112, 112)
        ' There is no toggle here, so closing the page alone must store the checked box as 1.
        DirectCast(page.FindItem(20).Control, CheckBox).Checked = True
        fr.Close()
        Assert.Equal(1, CInt(IndataConfig(20)))
    End Sub

    <Fact>
    Public Sub TimersPage()
        Dim page = Open("HGM7220", "定时器设置")
        CheckStore(page, 30, 15, 15)
        CheckLoad(page, 38, 7, "7")
    End Sub

    <Fact>
    Public Sub TypedNumbersAreStoredWhenThePageIsLeftClampedToTheBox()
        ' The loads page is opened and closed before items 30 and 31 are zeroed. The store done by
        ' closing it comes before the zeroing, so the timers page loads 0 into both boxes.
        Open("HGM7220", "负载设置").Close()
        IndataConfig(30) = 0 : IndataConfig(31) = 0
        Dim page = Open("HGM7220", "定时器设置")
        ' One key each into boxes showing 0, as the keyboard types it: into the text field, no spin.
        page.FindItem(30).Control.Controls.OfType(Of TextBox)().Single().Text = "17"
        page.FindItem(31).Control.Controls.OfType(Of TextBox)().Single().Text = "70000"
        fr.Close()
        Assert.Equal(17, CInt(IndataConfig(30)))
        ' 70000 is above item 31's Maximum, so the stored value is that Maximum and not the typed
        ' text.
        Assert.Equal(DirectCast(page.FindItem(31).Control, NumericUpDown).Maximum, CDec(IndataConfig(31)))
    End Sub

    <Fact>
    Public Sub DcModelLeavesOutTheRowsPrintExcelDrops()
        Dim page = Open(C_Type.HGM7110DC, "定时器设置")
        ' For HGM7110DC the timers page has no item 32 but keeps 34, and the loads page drops 121
        ' and renames 119.
        Assert.Null(page.FindItem(32))
        Assert.NotNull(page.FindItem(34))
        page = Open(C_Type.HGM7110DC, "负载设置")
        Assert.Null(page.FindItem(121))
        Assert.Equal("分流器变比(/75mV)", page.FindItem(119).Name)
    End Sub

    <Fact>
    Public Sub EnginePage()
        Dim page = Open("HGM7220", "发动机选项")
        CheckStore(page, 73, 5, 5)
        CheckLoad(page, 41, 1800, "1800")
    End Sub

    <Fact>
    Public Sub SpeedPage()
        Dim page = Open("HGM7220", "转速设置")
        CheckStore(page, 46, 115, 115)
        CheckLoad(page, 55, 0, "False")
    End Sub

    <Fact>
    Public Sub BatteryPage()
        Dim page = Open("HGM7220", "发动机电池电压")
        CheckStore(page, 59, 12.5D, 125)
        CheckLoad(page, 60, 1, "True")
    End Sub

    <Fact>
    Public Sub EcuPage()
        Dim page = Open("HGM7220", "ECU参数显示设置")
        IndataConfig(79) = &HFFFF
        Toggle(True)
        ' Items(2) is taken by position. Clearing it turns &HFFFF into &HFFFB, so it owns the bit
        ' of value 4 in word 79.
        DirectCast(page.Items(2).Control, CheckBox).Checked = False
        Toggle(False)
        Assert.Equal(&HFFFB, CInt(IndataConfig(79)))
        ' With True, FindItem looks up index 3 in IndataConfig_V86, as the store on close shows.
        DirectCast(page.FindItem(3, True).Control, NumericUpDown).Value = 20
        fr.Close()
        Assert.Equal(20, CInt(IndataConfig_V86(3)))
    End Sub

    <Fact>
    Public Sub GensVoltagePage()
        Dim page = Open("HGM7220", "发电机电压")
        Assert.Equal("过压停机", DirectCast(page, Frm_Gens).CheckBox7.Text)
        CheckStore(page, 90, 125, 125)
        CheckLoad(page, 106, 70, "70")
        page = Open("HGM7220", "发电机选项")
        ' Item 84 is also held in tenths, so 60 becomes 600.
        CheckStore(page, 84, 60, 600)
    End Sub

    <Fact>
    Public Sub LoadPage()
        Dim page = Open("HGM7220", "负载设置")
        CheckStore(page, 125, 1, 1)
        CheckLoad(page, 137, 2, Action_C(2))
    End Sub

    <Fact>
    Public Sub SwitchPage()
        Dim page = Open("HGM7220", "开关设置")
        CheckStore(page, 139, 40, 40)
        Assert.NotNull(page.FindItem(144))
    End Sub

    <Fact>
    Public Sub ModulePage()
        Dim page = Open("HGM7220", "模块设置")
        CheckStore(page, 146, 17, 17)
        CheckLoad(page, 154, 1, "1")
    End Sub

    <Fact>
    Public Sub GsmPageAndPrintReaders()
        Dim page = Open("HGM7220", "GSM设置")
        ' Digits are packed two to a word, first character in the high byte, so "13" gives &H3133
        ' at HGM7200_PY7 + 2.
        page.FindItem(HGM7200_PY7 + 2).Control.Text = "13800138000"
        Toggle(False)
        Assert.Equal(&H3133, CInt(IndataConfig(HGM7200_PY7 + 2)))
        Dim tb As New TextBox
        ' ReadValue rebuilds the same digits from the stored words into a separate TextBox.
        DirectCast(page, Frm_GSM).ReadValue(tb, 11, 20)
        Assert.Equal("13800138000", tb.Text)
        ' &H4142 must read back as "AB" both through ReadValueDes and in the page's own control
        ' after a read toggle.
        IndataConfig(HGM7200_PY7 + 56) = &H4142
        Toggle(True)
        DirectCast(page, Frm_GSM).ReadValueDes(tb, 40)
        Assert.Equal("AB", tb.Text)
        Assert.Equal("AB", page.FindItem(HGM7200_PY7 + 56).Control.Text)
    End Sub

    <Fact>
    Public Sub SchedulePage()
        Dim page = Open("HGM7220", "调度设置")
        CheckStore(page, 264, 3, 3)
        CheckLoad(page, 281, 10, "10")
    End Sub

    <Fact>
    Public Sub StopAndMaintenancePage()
        Dim page = Open("HGM7220", "定时不开机及维护设置")
        CheckStore(page, 271, 500, 500)
        ' The first Text item is a free string, and closing stores it in Config_string rather than
        ' in IndataConfig.
        page.Items.Find(Function(i) i.Kind = ConfigPage.ItemKind.Text).Control.Text = "换机油"
        fr.Close()
        Assert.Equal("换机油", Config_string.维护报警显示字符串)
    End Sub

    <Fact>
    Public Sub UnitPage()
        Dim page = Open("HGM7221", "单位设置")
        CheckStore(page, 584, 2, 2)
        CheckLoad(page, 583, 1, "℉")
    End Sub
End Class
