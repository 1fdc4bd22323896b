''' <summary>
''' Configuration pages, part 2 (inputs, sensors, outputs, alternative configurations, HGM7110-DC
''' battery): each page is opened the way a tree click opens it (FrmMain.TreeViewEvents, or the
''' tree's AfterSelect where the page reads the selected node), shows what IndataConfig holds, and
''' a value changed on it reaches IndataConfig when the program stores the pages (fr toggled with
''' ReadWriteFlag = False, as Save, Print and Write do) or when the page closes.
''' </summary>
Public Class ConfigPages2Tests

    ''' <summary>Starts the program once (as StartTests does), sets the model, opens the node.</summary>
    Private Shared Function Open(ByVal model As String, ByVal node As String) As ConfigPage
        ' Open always goes through Start, so each page opens after the previous one is closed and
        ' stored, with the model set.
        Dim main As FrmMain = Start(model)
        main.TreeViewEvents(node)
        Return DirectCast(fr, ConfigPage)
    End Function

    Private Shared Function Start(ByVal model As String) As FrmMain
        Dim main As FrmMain = My.MyProject.Forms.FrmMain
        ' The program starts only on the first call; later calls reuse the visible FrmMain.
        If Not main.Visible Then
            My.MySettings.Default.ModName = model
            My.MySettings.Default.Update = "0"
            My.MySettings.Default.Languange = "0"
            My.MyProject.Forms.Frm_UpDate.Show()
        End If
        main.TmrMain.Enabled = False
        InitValue(0) = model
        ' InitValue(1) is reset to 0 on every call. fr.Close() stores any page left open before
        ' the caller writes IndataConfig.
        InitValue(1) = 0
        fr.Close()
        Return main
    End Function

    ''' <summary>ReadWriteFlag False: what Save, Print and Write do; True: what Open and a module read do.</summary>
    Private Shared Sub Toggle(ByVal read As Boolean)
        ReadWriteFlag = read
        fr.Enabled = False
        fr.Enabled = True
    End Sub

    Private Shared Function Ctl(Of T As Control)(ByVal page As ConfigPage, ByVal index As Integer) As T
        ' FindItem returns Nothing for an item the page leaves out, so this throws there; tests
        ' check absent items with FindItem directly.
        Return DirectCast(page.FindItem(index).Control, T)
    End Function

    <Fact>
    Public Sub DigitalInputsPage()
        ' Start runs before IndataConfig is written, so the close and store of any earlier page
        ' happen first and cannot overwrite the value the page must show.
        Start("HGM7220")
        IndataConfig(600) = 5
        Dim page As Frm_Input = Open("HGM7220", "开关量输入口设置")
        ' HGM7220 has 7 inputs. Raw 5 at item 600 is the second input's function and is shown as
        ' Input_C(5).
        Assert.Equal(7, page.FunctionBox.Count)
        Assert.Equal(Input_C(5), page.FunctionBox(1).Text)
        ' Item 604 is disabled under function 5 and enabled once function 0 is chosen. It is held
        ' in tenths, so 2.5 is stored as 25.
        Assert.False(page.FindItem(604).Control.Enabled)
        page.FunctionBox(1).SelectedIndex = 0
        Assert.True(page.FindItem(604).Control.Enabled)
        Ctl(Of NumericUpDown)(page, 604).Value = 2.5D
        page.NameBox(1).Text = "油泵"
        fr.Close()
        Assert.Equal(0, CInt(IndataConfig(600)))
        Assert.Equal(25, CInt(IndataConfig(604)))
        ' The second name box is stored as a string in Config_string, not in IndataConfig.
        Assert.Equal("油泵", Config_string.开关量输入口2显示字符串)
    End Sub

    <Fact>
    Public Sub DigitalInputsFollowTheModel()
        Start("HGM7110")
        IndataConfig(585) = 16
        Dim page As Frm_Input = Open("HGM7110", "开关量输入口设置")
        ' HGM7110 has 5 inputs. The same raw 16 shows Input_C(16) there but Input7110DC_C(16) on
        ' HGM7110-DC.
        Assert.Equal(5, page.FunctionBox.Count)
        Assert.Equal(Input_C(16), page.FunctionBox(0).Text)
        page = Open("HGM7110-DC", "开关量输入口设置")
        Assert.Equal(Input7110DC_C(16), page.FunctionBox(0).Text)
    End Sub

    <Fact>
    Public Sub TemperatureSensorPage()
        Start("HGM7220")
        ' Item 381 (356 + 25) holds 65535, which the box shows as -1, that is, the word read as
        ' signed 16-bit.
        IndataConfig(356 + 25) = 65535
        IndataConfig(357) = 3
        Dim page = Open("HGM7220", "温度传感器")
        Assert.Equal(-1D, Ctl(Of NumericUpDown)(page, 381).Value)
        ' The box's grandparent is disabled while item 357 is 3 and is enabled once position 1 is
        ' chosen.
        Assert.False(page.FindItem(381).Control.Parent.Parent.Enabled)
        Ctl(Of ComboBox)(page, 357).SelectedIndex = 1
        Assert.True(page.FindItem(381).Control.Parent.Parent.Enabled)
        Ctl(Of NumericUpDown)(page, 373).Value = 150
        Ctl(Of NumericUpDown)(page, 400).Value = 42
        Toggle(False)
        Assert.Equal(1, CInt(IndataConfig(357)))
        Assert.Equal(150, CInt(IndataConfig(373)))
        Assert.Equal(42, CInt(IndataConfig(400)))
        Assert.Null(page.FindItem(362))
    End Sub

    <Fact>
    Public Sub OilPressureSensorPage()
        Dim page = Open("HGM7220", "压力传感器")
        Assert.Equal(Pressure_C.Length, Ctl(Of ComboBox)(page, 408).Items.Count)
        Ctl(Of NumericUpDown)(page, 414).Value = 120
        page.Items.Find(Function(it) it.Kind = ConfigPage.ItemKind.Text).Control.Text = "机油压力"
        fr.Close()
        Assert.Equal(120, CInt(IndataConfig(414)))
        Assert.Equal("机油压力", Config_string.传感器2字符串)
    End Sub

    <Fact>
    Public Sub FuelLevelSensorPage()
        Start("HGM7220")
        IndataConfig(493) = 0
        Dim page = Open("HGM7220", "液位传感器")
        Ctl(Of CheckBox)(page, 493).Checked = True
        fr.Close()
        Assert.Equal(1, CInt(IndataConfig(493)))
    End Sub

    <Fact>
    Public Sub ProgrammableSensor2Page()
        Start("HGM7220")
        IndataConfig(540) = 2
        IndataConfig(541) = 3
        Dim page As Frm_Sensor1 = Open("HGM7220", "可编程传感器2")
        ' SensorBase 540 places this sensor at items 540 and up. The type at 540 picks the list
        ' for 541: type 2 shows Pressure_C(3), and type 3 switches it to Percentage_C(3).
        Assert.Equal(540, page.SensorBase)
        Assert.Equal(Pressure_C(3), Ctl(Of ComboBox)(page, 541).Text)
        Ctl(Of ComboBox)(page, 540).SelectedIndex = 3
        Assert.Equal(Percentage_C(3), Ctl(Of ComboBox)(page, 541).Text)
        Ctl(Of NumericUpDown)(page, 550).Value = 7
        Toggle(False)
        Assert.Equal(3, CInt(IndataConfig(540)))
        Assert.Equal(7, CInt(IndataConfig(550)))
        Assert.Null(page.FindItem(497))
    End Sub

    <Fact>
    Public Sub RelayOutputsPage()
        Start("HGM7220")
        IndataConfig(770) = 35
        Dim page As Frm_Out_Relay = Open("HGM7220", "继电器输出口设置")
        ' HGM7220 shows 6 relay function boxes. Item 770 belongs to the third, and choosing
        ' position 48 stores 48.
        Assert.Equal(6, page.FunctionBox.Count)
        Assert.Equal(Output_C(35), page.FunctionBox(2).Text)
        page.FunctionBox(2).SelectedIndex = 48
        Ctl(Of ComboBox)(page, 769).SelectedIndex = 1
        Toggle(False)
        Assert.Equal(48, CInt(IndataConfig(770)))
        Assert.Equal(1, CInt(IndataConfig(769)))
        page = Open("HGM7110-DC", "继电器输出口设置")
        ' On HGM7110-DC the function lists hold the Output7110DC_C strings instead.
        Assert.Equal(Output7110DC_C.Length, page.FunctionBox(0).Items.Count)
    End Sub

    <Fact>
    Public Sub UserDefinedTimeOutput3Page()
        Start("HGM7220")
        IndataConfig(795) = 1
        Dim page As Frm_Out_Delay_User = Open("HGM7220", "自定义时间段输出3")
        Assert.Equal(3, page.OutputNo)
        ' Item 795 is one word split into 16 Bit items. Raw 1 checks bit 0, and checking bit 9
        ' adds 512, so 513 is stored.
        Dim bits = page.Items.FindAll(Function(it) it.Kind = ConfigPage.ItemKind.Bit And it.Index = 795)
        Assert.Equal(16, bits.Count)
        Assert.True(DirectCast(bits(0).Control, CheckBox).Checked)
        DirectCast(bits(9).Control, CheckBox).Checked = True
        Ctl(Of NumericUpDown)(page, 796).Value = 30
        fr.Close()
        Assert.Equal(1 + 512, CInt(IndataConfig(795)))
        Assert.Equal(30, CInt(IndataConfig(796)))
    End Sub

    <Fact>
    Public Sub CombinationOutputs3And4Page()
        Dim page = Open("HGM7220", "自定义组合输出3-4")
        Assert.Null(page.FindItem(815))
        Ctl(Of ComboBox)(page, 827).SelectedIndex = 1
        Ctl(Of ComboBox)(page, 838).SelectedIndex = 12
        Toggle(False)
        Assert.Equal(1, CInt(IndataConfig(827)))
        Assert.Equal(12, CInt(IndataConfig(838)))
    End Sub

    <Fact>
    Public Sub AlternativeConfig2PageFromTheTree()
        Dim main As FrmMain = Start("HGM7220")
        IndataConfig(866) = 600
        ' Setting SelectedNode raises AfterSelect, which opens Frm_Config for the node's position
        ' and sets ConfigIndex to 1. Item 866 is held in tenths, so raw 600 shows 60.
        main.TreeView1.SelectedNode = main.TreeView1.Nodes(0).Nodes("选择性配置").Nodes(1)
        Dim page As ConfigPage = DirectCast(fr, Frm_Config)
        Assert.Equal(1, CInt(ConfigIndex))
        Assert.Equal(60D, Ctl(Of NumericUpDown)(page, 866).Value)
        Ctl(Of CheckBox)(page, 861).Checked = True
        Ctl(Of NumericUpDown)(page, 868).Value = 1800
        ' Selecting configuration 0 stores the open page before the new page replaces it, so 861
        ' and 868 reach IndataConfig with no toggle.
        main.TreeView1.SelectedNode = main.TreeView1.Nodes(0).Nodes("选择性配置").Nodes(0)
        Assert.Equal(1, CInt(IndataConfig(861)))
        Assert.Equal(1800, CInt(IndataConfig(868)))
        Assert.NotNull(DirectCast(fr, ConfigPage).FindItem(851))
    End Sub

    <Fact>
    Public Sub ChargeSettingsPage()
        Start("HGM7110-DC")
        IndataConfig(916) = 0
        Dim page = Open("HGM7110-DC", "充电设置")
        Ctl(Of ComboBox)(page, 916).SelectedIndex = 1
        Ctl(Of ComboBox)(page, 933).SelectedIndex = 3
        Toggle(False)
        Assert.Equal(1, CInt(IndataConfig(916)))
        Assert.Equal(3, CInt(IndataConfig(933)))
    End Sub

    <Fact>
    Public Sub VoltageAndCurrentPagePreparesTheCurveEditor()
        Start("HGM7110-DC")
        IndataConfig(971) = 0
        Dim page As Frm_VoltCurr = Open("HGM7110-DC", "充电电压及电流设置")
        Ctl(Of NumericUpDown)(page, 923).Value = 54
        ' CurveBox(1) is the choice for item 971 and shows the Current_Curve_Type entries.
        page.CurveBox(1).SelectedIndex = 1
        Toggle(False)
        Assert.Equal(54, CInt(IndataConfig(923)))
        Assert.Equal(1, CInt(IndataConfig(971)))
        Assert.Equal(Current_Curve_Type(1), page.CurveBox(1).Text)
        ' OpenCurve(1) disables FrmMain, shows the editor and passes curve 1 through
        ' Current_Curve_ID, Current_ID and Curve_CommBox. Closing the editor enables FrmMain
        ' again.
        page.OpenCurve(1)
        Dim editor As Frm_Current_Curve = My.MyProject.Forms.Frm_Current_Curve
        Assert.False(My.MyProject.Forms.FrmMain.Enabled)
        Assert.True(editor.Visible)
        Assert.Equal(1, CInt(Current_Curve_ID))
        Assert.Equal(1, CInt(Current_ID))
        Assert.Same(page.CurveBox(1), Curve_CommBox)
        Assert.Equal("V", editor.Label1.Text)
        editor.Close()
        Assert.True(My.MyProject.Forms.FrmMain.Enabled)
    End Sub

    <Fact>
    Public Sub Battery1And2Pages()
        Dim page = Open("HGM7110-DC", "1#电池组")
        Assert.Null(page.FindItem(882))
        Ctl(Of NumericUpDown)(page, 886).Value = 90
        ' Opening battery 2 closes battery 1, which stores 886 = 90. Page 1 has no item 882 and
        ' page 2 has no item 881.
        page = Open("HGM7110-DC", "2#电池组")
        Assert.Equal(90, CInt(IndataConfig(886)))
        Assert.Null(page.FindItem(881))
        IndataConfig(890) = 91
        Toggle(True)
        Assert.Equal(91D, Ctl(Of NumericUpDown)(page, 890).Value)
    End Sub

    <Fact>
    Public Sub ControlSettingsPage()
        Dim page = Open("HGM7110-DC", "控制设置")
        Ctl(Of ComboBox)(page, 937).SelectedIndex = 2
        Ctl(Of ComboBox)(page, 946).SelectedIndex = 1
        fr.Close()
        Assert.Equal(2, CInt(IndataConfig(937)))
        Assert.Equal(1, CInt(IndataConfig(946)))
    End Sub

End Class
