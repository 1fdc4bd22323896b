''' <summary>
''' 数据显示: the live readings of the last step 2 (RealTimeData, HGM7200_JianKong order) with names
''' and units, refreshed every 500 ms. Scales are the controller's: volts in V, frequency in
''' 0.01 Hz, current in 0.1 A, power in 0.1 kW / kvar / kVA as 32-bit values (low word first),
''' power factor in 0.01, energy in 0.1 kWh / kvarh / kVAh.
''' </summary>
Public Class Frm_实时

    ''' <summary>
    ''' One displayed reading. Box picks the group box (0 to 5), Index is the position in
    ''' RealTimeData (the low word for kind 3, the first of three words for kind 4), and Kind picks
    ''' the decoding in Reading. BuildRows fills in the two labels.
    ''' </summary>
    Private Structure Item
        Dim Box As Byte
        Dim NameC, NameE, Unit As String
        Dim Index As Integer
        Dim Kind As Byte   ' 0 word, 1 word / 10, 2 word / 100 signed, 3 long / 10 signed, 4 run time, 5 word / 100
        Dim Name, Value As Label
    End Structure

    ''' <summary>
    ''' List order is the top-to-bottom row order inside each group box, because BuildRows gives
    ''' rows out in this order.
    ''' </summary>
    Private Items As New List(Of Item)

    Private Sub Add(ByVal box As Byte, ByVal nameC As String, ByVal nameE As String, ByVal index As Integer, ByVal kind As Byte, ByVal unit As String)
        Dim it As New Item
        it.Box = box : it.NameC = nameC : it.NameE = nameE : it.Index = index : it.Kind = kind : it.Unit = unit
        Items.Add(it)
    End Sub

    Public Sub New()
        InitializeComponent()
        ' This runs after InitializeComponent because it needs GroupBox1 to GroupBox6 to exist.
        ' The Load handler then fills labels that must already be there.
        BuildRows()
    End Sub

    ''' <summary>The reading table and, per reading, a name label and a value label in its group box.</summary>
    Private Sub BuildRows()
        ' The first argument is the box number, so the Mains rows go to GroupBox1. The fifth
        ' argument is the Kind code.
        Add(0, "市电 UAB", "Mains UAB", HGM7200_JianKong.市电UAB, 0, "V")
        Add(0, "市电 UBC", "Mains UBC", HGM7200_JianKong.市电UBC, 0, "V")
        Add(0, "市电 UCA", "Mains UCA", HGM7200_JianKong.市电UCA, 0, "V")
        Add(0, "市电 UA", "Mains UA", HGM7200_JianKong.市电UA, 0, "V")
        Add(0, "市电 UB", "Mains UB", HGM7200_JianKong.市电UB, 0, "V")
        Add(0, "市电 UC", "Mains UC", HGM7200_JianKong.市电UC, 0, "V")
        Add(0, "市电频率", "Mains Frequency", HGM7200_JianKong.市电频率, 5, "Hz")
        Add(1, "发电 UAB", "Gens UAB", HGM7200_JianKong.发电UAB, 0, "V")
        Add(1, "发电 UBC", "Gens UBC", HGM7200_JianKong.发电UBC, 0, "V")
        Add(1, "发电 UCA", "Gens UCA", HGM7200_JianKong.发电UCA, 0, "V")
        Add(1, "发电 UA", "Gens UA", HGM7200_JianKong.发电UA, 0, "V")
        Add(1, "发电 UB", "Gens UB", HGM7200_JianKong.发电UB, 0, "V")
        Add(1, "发电 UC", "Gens UC", HGM7200_JianKong.发电UC, 0, "V")
        Add(1, "发电频率", "Gens Frequency", HGM7200_JianKong.发电频率, 5, "Hz")
        Add(2, "A相电流", "Current A", HGM7200_JianKong.A相电流, 1, "A")
        Add(2, "B相电流", "Current B", HGM7200_JianKong.B相电流, 1, "A")
        Add(2, "C相电流", "Current C", HGM7200_JianKong.C相电流, 1, "A")
        Add(2, "N相电流", "Current N", HGM7200_JianKong.N相电流, 1, "A")
        Add(2, "发动机转速", "Engine Speed", HGM7200_JianKong.发动机转速, 0, "r/min")
        Add(2, "电池电压", "Battery Voltage", HGM7200_JianKong.电池电压, 1, "V")
        Add(2, "充电机电压", "Charger Voltage", HGM7200_JianKong.充电机电压, 1, "V")
        Add(3, "A相有功功率", "Active Power A", HGM7200_JianKong.A相有功功率低, 3, "kW")
        Add(3, "B相有功功率", "Active Power B", HGM7200_JianKong.B相有功功率低, 3, "kW")
        Add(3, "C相有功功率", "Active Power C", HGM7200_JianKong.C相有功功率低, 3, "kW")
        Add(3, "总有功功率", "Total Active Power", HGM7200_JianKong.总有功功率低, 3, "kW")
        Add(3, "总无功功率", "Total Reactive Power", HGM7200_JianKong.总无功功率低, 3, "kvar")
        Add(3, "总视在功率", "Total Apparent Power", HGM7200_JianKong.总视在功率低, 3, "kVA")
        Add(3, "市电有功功率", "Mains Active Power", HGM7200_JianKong.市电有功功率低位, 3, "kW")
        Add(3, "市电无功功率", "Mains Reactive Power", HGM7200_JianKong.市电无功功率低位, 3, "kvar")
        Add(4, "A相功率因数", "Power Factor A", HGM7200_JianKong.A相功率因数, 2, "")
        Add(4, "B相功率因数", "Power Factor B", HGM7200_JianKong.B相功率因数, 2, "")
        Add(4, "C相功率因数", "Power Factor C", HGM7200_JianKong.C相功率因数, 2, "")
        Add(4, "平均功率因数", "Average Power Factor", HGM7200_JianKong.平均功率因数, 2, "")
        Add(4, "市电功率因数", "Mains Power Factor", HGM7200_JianKong.市电功率因数, 2, "")
        Add(5, "累计运行时间", "Total Run Time", HGM7200_JianKong.累计运行小时, 4, "")
        Add(5, "累计开机次数", "Total Starts", HGM7200_JianKong.累计开机次数, 0, "")
        Add(5, "累计电能", "Total Energy", HGM7200_JianKong.累计电能Kwh低, 3, "kWh")
        Add(5, "累计无功电能", "Total Reactive Energy", HGM7200_JianKong.累计电能Kvarh低位, 3, "kvarh")
        Add(5, "累计视在电能", "Total Apparent Energy", HGM7200_JianKong.累计电能KVAh低位, 3, "kVAh")
        Add(5, "维护剩余时间", "Maintenance Due", HGM7200_JianKong.维护剩余时间小时, 4, "")
        ' The array order must match the box numbers 0 to 5. rows counts the rows already placed
        ' in each box, so the third item of box 0 gets y = 22 + 2 * 24 = 70.
        Dim boxes() As GroupBox = {GroupBox1, GroupBox2, GroupBox3, GroupBox4, GroupBox5, GroupBox6}
        Dim rows(5) As Integer
        For k As Integer = 0 To Items.Count - 1
            Dim it As Item = Items(k)
            it.Name = New Label
            it.Name.Location = New Point(10, 22 + rows(it.Box) * 24)
            it.Name.Size = New Size(120, 20)
            it.Value = New Label
            it.Value.Location = New Point(128, 22 + rows(it.Box) * 24)
            it.Value.Size = New Size(102, 20)
            it.Value.TextAlign = ContentAlignment.TopRight
            boxes(it.Box).Controls.Add(it.Name)
            boxes(it.Box).Controls.Add(it.Value)
            rows(it.Box) += 1
            ' Item is a structure, so it is a copy, and the new labels must be written back.
            ' Without this, the list keeps Nothing labels and ShowData skips every row.
            Items(k) = it
        Next
    End Sub

    Private Sub Frm_实时_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim titleC() As String = {"市电", "发电", "电流及发动机", "功率", "功率因数", "累计数据"}
        Dim titleE() As String = {"Mains", "Generator", "Current And Engine", "Power", "Power Factor", "Accumulation"}
        Dim boxes() As GroupBox = {GroupBox1, GroupBox2, GroupBox3, GroupBox4, GroupBox5, GroupBox6}
        For b As Integer = 0 To 5
            ' When InitValue(1) is 0 the Chinese titles are used; any other value selects English.
            boxes(b).Text = IIf(InitValue(1) = 0, titleC(b), titleE(b))
        Next
        For Each it As Item In Items
            ' Changing it here changes only the copy, but Name is a Label reference, so setting
            ' Text still reaches the shown control.
            it.Name.Text = IIf(InitValue(1) = 0, it.NameC, it.NameE)
        Next
        ' One refresh before the timer starts, so values show at once instead of after the first
        ' tick.
        ShowData()
        TmrDisplay.Enabled = True
    End Sub

    Private Sub Frm_实时_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Stopping the timer keeps Tick from refreshing labels after the form has closed.
        TmrDisplay.Enabled = False
    End Sub

    Private Sub TmrDisplay_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TmrDisplay.Tick
        ShowData()
    End Sub

    ''' <summary>The reading of item it as text with its unit, from RealTimeData.</summary>
    Private Function Reading(ByVal it As Item) As String
        Dim i As Integer = it.Index
        Dim s As String = ""
        Select Case it.Kind
            Case 0
                s = RealTimeData(i).ToString
            Case 1
                s = Format(RealTimeData(i) / 10, "0.0")
            Case 2
                ' Kind 2 is signed, so it goes through Cint16 before the division by 100 with two
                ' decimals.
                s = Format(Cint16(RealTimeData(i)) / 100, "0.00")
            Case 3
                ' The high word is at i + 1 and the low word at i. For example, high 1 and low 2
                ' give 65538, shown as 6553.8.
                Dim v As Long = (CLng(RealTimeData(i + 1)) << 16) + RealTimeData(i)
                ' This turns the unsigned 32-bit value into a signed one. For example, high &HFFFF
                ' and low &HFFF6 give 4294967286, which becomes -10 and is shown as -1.0.
                If v >= 2147483648L Then v -= 4294967296L
                s = Format(v / 10, "0.0")
            Case 4
                ' Hours, minutes and seconds in three words.
                s = RealTimeData(i) & "h " & RealTimeData(i + 1) & "m " & RealTimeData(i + 2) & "s"
            Case 5
                ' Kind 5 is unsigned. A word of 5000 is shown as 50.00.
                s = Format(RealTimeData(i) / 100, "0.00")
        End Select
        ' The space and unit are added only when a unit is set, so power factors, counts and run
        ' times have no trailing space.
        If it.Unit <> "" Then s &= " " & it.Unit
        Return s
    End Function

    Private Sub ShowData()
        ' Until the first data arrives, RealTimeData is Nothing, and the labels keep whatever text
        ' they already had.
        If RealTimeData Is Nothing Then Exit Sub
        For Each it As Item In Items
            ' When either error flag is set the values are blanked rather than left stale. IIf
            ' evaluates both arguments, so Reading still runs in that case.
            If it.Value IsNot Nothing Then it.Value.Text = IIf(ComData_Err Or Com_Err, "", Reading(it))
        Next
    End Sub

End Class
