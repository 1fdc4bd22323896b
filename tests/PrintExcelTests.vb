Imports System.IO
Imports System.Linq
Imports System.Reflection
Imports System.Xml.Linq

''' <summary>
''' File > 打印: PrintExcel fills the template Config_Print_Mod.xls through the Excel stand-in
''' (stubs/ExcelInterop) and saves it to the file chosen in its save dialog. Each test sets a
''' model's default configuration as File > New does, changes a few items, exports it the way the
''' menu handler does (FrmMain.ModelMenus.vb) and reads the saved HTML table back.
''' PrintExcel asks for the file name with its own SaveFileDialog; a timer on the test thread
''' answers that dialog (Mono's managed dialog form: file name box and Save button) and closes the
''' message box that tells where the file is when nothing can open it.
''' </summary>
Public Class PrintExcelTests
    Implements IDisposable

    Private ReadOnly _dir As String = Path.Combine(Path.GetTempPath(), "PrintExcelTests_" & Guid.NewGuid().ToString("N"))
    Private ReadOnly _messages As New List(Of String)

    Public Sub New()
        Directory.CreateDirectory(_dir)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Directory.Delete(_dir, True)
    End Sub

    <Fact>
    Public Sub HGM7220InChineseHasItsSectionsWithNamesAndValuesAndNoBatteryRows()
        Dim rows = Export("HGM7220", "0", Sub()
                                              IndataConfig(1) = 231        ' 市电额定电压
                                              IndataConfig(2) = 600        ' 市电额定频率, tenths
                                              IndataConfig(41) = 1800      ' 发动机额定转速
                                              IndataConfig(75) = 40        ' 起动成功转速(%): 1800 × 40 passes 65535
                                              IndataConfig(155) = 1        ' GSM使能
                                              IndataConfig(851) = 1        ' 备用配置1 使能
                                              Config_string.维护报警显示字符串 = "换机油"
                                              Config_string.传感器4字符串 = "传感器甲"   ' 可配置传感器1
                                              Config_string.传感器5字符串 = "传感器乙"   ' 可配置传感器2
                                          End Sub)
        Assert.Equal("参数配置", rows(0)(0))
        Assert.Equal({"", "控制器型号:", "", "HGM7220"}, rows(1).Take(4).ToArray())
        Dim headings = {"市电配置", "时间配置", "发动机配置", "发电机配置", "负载配置", "ATS配置", "模块配置", "GSM配置",
                        "定时及维护配置", "传感器配置", "温度传感器", "机油压力传感器", "燃油液位传感器", "可配置传感器1",
                        "可配置传感器2", "开关量输入", "继电器输出", "自定义时间段输出", "自定义组合输出", "备用配置",
                        "备用配置1", "备用配置2", "备用配置3"}
        Assert.Equal(headings, ColumnA(rows).Where(Function(a) headings.Contains(a) OrElse a = "电池组配置").ToArray())

        Assert.Equal("231", Value(rows, "市电配置", "市电额定电压(V)"))
        Assert.Equal("60.0", Value(rows, "市电配置", "市电额定频率(Hz)"))
        Assert.Equal("1800", Value(rows, "发动机配置", "发动机额定转速(r/min)"))
        Assert.Equal("40%(720.0r/min)", Value(rows, "发动机配置", "起动成功转速(%)"))
        Assert.Equal(ParaSet.Action_C(IndataConfig(132)), Value(rows, "负载配置", "逆功率动作"))
        Assert.Equal("使能", Value(rows, "GSM配置", "GSM使能"))
        Assert.Equal("换机油", Value(rows, "定时及维护配置", "维护报警显示字符串"))
        Assert.Equal("使能", Value(rows, "备用配置1", "配置1使能设置"))
        Assert.Equal("传感器甲", Value(rows, "可配置传感器1", "传感器字符串"))
        Assert.Equal("传感器乙", Value(rows, "可配置传感器2", "传感器字符串"))
        ' The inputs keep all seven of theirs on the HGM72 models.
        Assert.Equal("开关量输入口7设置", rows(Row(rows, "开关量输入") + 19)(0))
        ' The battery block (template rows 333 to 369) is only for HGM7110-DC.
        Assert.DoesNotContain(rows, Function(r) r.Any(Function(c) c.StartsWith("1#")))
        Assert.Empty(_messages.Where(Function(m) m.Contains("占用")))
    End Sub

    <Fact>
    Public Sub HGM7110DCInEnglishHasItsSectionsWithNamesAndValuesAndNotTheRowsItLacks()
        Dim rows = Export("HGM7110-DC", "1", Sub()
                                                 IndataConfig(41) = 1500      ' Engine Rated Speed
                                                 IndataConfig(881) = 24       ' 1# Acc. rated voltage
                                                 IndataConfig(916) = 1        ' Charge stop mode: Charge Delay
                                                 IndataConfig(935) = 0        ' System application mode
                                             End Sub)
        Assert.Equal("Configuration", rows(0)(0))
        Assert.Equal({"", "Control Type:", "", "HGM7110-DC"}, rows(1).Take(4).ToArray())
        Dim present = {"Times Config", "Engine Config", "Load Config", "ATS Config", "Module Config",
                       "Scheduled Maintenance Config", "Sensor Config", "Temperature Sensor", "Oil Pressure Sensor",
                       "Fuel Level Sensor", "Config Sensor 1", "Config Sensor 2", "Digital Inputs", "Relay Outputs",
                       "UserCombiOutput", "Acc. Config"}
        Dim absent = {"Mains Config", "Generator Config", "GSM Config", "UserDefinedTime", "Alternative Config",
                      "Alternative 1", "Alternative 2", "Alternative 3"}
        Assert.Equal(present, ColumnA(rows).Where(Function(a) present.Contains(a) OrElse absent.Contains(a)).ToArray())

        Assert.Equal("1500", Value(rows, "Engine Config", "Engine Rated Speed(RPM)"))
        Assert.Equal("24", Value(rows, "Acc. Config", "1# Acc.Rated Voltage(V)"))
        Assert.Equal("Charge Delay", Value(rows, "Acc. Config", "Charge Stop Mode"))
        Assert.Equal(ParaSet.PileSysMode_E(0), Value(rows, "Acc. Config", "System Application Mode"))
        ' The DC model's load block keeps the shunt ratio on its first row.
        Assert.Equal("分流器变比(/75Mv)", rows(Row(rows, "Load Config") + 1)(0))
        ' Gone with their blocks: the mains, generator, GSM, time-slot and alternative rows.
        For Each lacking In {"Mains AC System", "Eenerator AC System", "GSM Enable", "Valid Time1", "Config 1 enable"}
            Assert.DoesNotContain(rows, Function(r) r.Contains(lacking))
        Next
        Assert.Empty(_messages.Where(Function(m) m.Contains("occupied")))
    End Sub

    ''' <summary>Sets model and language, the model's default configuration and the changes,
    ''' exports through PrintExcel as File > 打印 does, and returns the saved sheet's rows (each
    ''' row its cells' texts, a merged cell followed by empty texts for the columns it
    ''' spans).</summary>
    Private Function Export(model As String, language As String, change As System.Action) As List(Of String())
        InitValue(0) = model
        InitValue(1) = language
        ReDim IndataConfig(987)
        IndataConfig_Init()
        InitConfig.CopyTo(IndataConfig, 0)
        Config_string = New _Config_string()
        change()

        Dim target As String = Path.Combine(_dir, model & "_" & language & ".xls")
        Dim waited As Integer = 0
        Dim timer As New Timer With {.Interval = 100}
        AddHandler timer.Tick, Sub()
                                   waited += 1
                                   For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
                                       AnswerDialog(f, target, giveUp:=waited > 300)
                                   Next
                               End Sub
        timer.Start()
        Try
            Dim print As New PrintExcel
            print.Fun_Name_init()
            print.ArrData = IndataConfig
            print.ControlType = InitValue(0)
            print.Print(Nothing, Nothing)
        Finally
            timer.Dispose()
        End Try

        Assert.True(File.Exists(target), "no workbook saved; messages: " & String.Join(" | ", _messages))
        Dim rows As New List(Of String())
        For Each tr As XElement In XDocument.Load(target).Descendants("tr")
            Dim cells As New List(Of String)
            For Each td As XElement In tr.Elements("td")
                cells.Add(td.Value)
                Dim span As XAttribute = td.Attribute("colspan")
                cells.AddRange(Enumerable.Repeat("", If(span Is Nothing, 0, CInt(span.Value) - 1)))
            Next
            rows.Add(cells.ToArray())
        Next
        Return rows
    End Function

    ''' <summary>Answers PrintExcel's save dialog with the target file and closes message boxes,
    ''' keeping their text. Cancels whatever is still open after giving up.</summary>
    Private Sub AnswerDialog(f As Form, target As String, giveUp As Boolean)
        Select Case f.GetType().Name
            Case "DialogForm"
                Dim name = Controls(f).OfType(Of ComboBox)().FirstOrDefault(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown)
                Dim save = Controls(f).OfType(Of Button)().FirstOrDefault(Function(b) b.Text = "Save")
                If giveUp OrElse name Is Nothing OrElse save Is Nothing Then
                    f.DialogResult = DialogResult.Cancel
                Else
                    name.Text = target
                    save.PerformClick()
                End If
            Case "MessageBoxForm"
                _messages.Add(CStr(f.GetType().GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic)?.GetValue(f)))
                f.DialogResult = DialogResult.OK
        End Select
    End Sub

    Private Shared Iterator Function Controls(parent As Control) As IEnumerable(Of Control)
        For Each c As Control In parent.Controls
            Yield c
            For Each d In Controls(c)
                Yield d
            Next
        Next
    End Function

    Private Shared Function ColumnA(rows As List(Of String())) As IEnumerable(Of String)
        Return rows.Select(Function(r) If(r.Length > 0, r(0), ""))
    End Function

    Private Shared Function Row(rows As List(Of String()), heading As String) As Integer
        Dim i As Integer = ColumnA(rows).ToList().IndexOf(heading)
        Assert.True(i >= 0, "no row " & heading)
        Return i
    End Function

    ''' <summary>The value printed beside an item name in the section under a heading: B for a
    ''' name in A, E for a name in D, looked for up to the next empty row.</summary>
    Private Shared Function Value(rows As List(Of String()), heading As String, name As String) As String
        For i As Integer = Row(rows, heading) + 1 To rows.Count - 1
            Dim r As String() = rows(i)
            If r.All(Function(c) c = "") Then Exit For
            If r(0) = name Then Return r(1)
            If r.Length > 4 AndAlso r(3) = name Then Return r(4)
        Next
        Throw New Xunit.Sdk.XunitException("no item " & name & " under " & heading)
    End Function

End Class
