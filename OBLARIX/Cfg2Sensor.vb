''' <summary>
''' What the analogue sensor pages share. A sensor block (HGM7200_Config_Sensor) is 43 entries from
''' its base: type, curve type, open-circuit action, high and low shutdown (enable, threshold,
''' delay), high and low warning (enable, threshold, return, delay), 8 curve X values, 8 curve Y
''' values (signed words) and the name text, held in Config_string, over the last ten entries.
''' </summary>
Public Class Cfg2SensorPage
    Inherits Cfg2Page

    Private TypeBox, CurveBox As ComboBox
    Private CurveGroup As Control

    ''' <summary>
    ''' Adds the items of the sensor whose block starts at b. curveC/curveE is the curve list, or
    ''' Nothing when the type chooses it (programmable sensors; PrintExcel: types 0 and 1
    ''' temperature, 2 pressure, 3 level). The flags pick the limit groups the sensor has.
    ''' </summary>
    Protected Sub BuildSensor(ByVal parent As Control, ByVal b As Integer, ByVal curveC() As String, ByVal curveE() As String, _
                              ByVal highShut As Boolean, ByVal lowShut As Boolean, ByVal highWarn As Boolean, ByVal lowWarn As Boolean, _
                              ByVal getName As Func(Of String), ByVal setName As System.Action(Of String))
        Dim typeItem As ConfigItem = Choice(b, SensorType_C, SensorType_E)
        Dim curveItem As ConfigItem
        If curveC Is Nothing Then
            curveItem = Choice(b + 1, Temperature_C, Temperature_E)
        Else
            curveItem = Choice(b + 1, curveC, curveE)
        End If
        AddGroup(parent, Pick("传感器", "Sensor"), typeItem, curveItem, Choice(b + 2, Action_C2, Action_E2), _
                 TextItem(getName, setName, 20).Named("传感器名称", "Sensor Name"))
        TypeBox = CType(typeItem.Control, ComboBox)
        CurveBox = CType(curveItem.Control, ComboBox)
        If curveC Is Nothing Then AddHandler TypeBox.SelectedIndexChanged, AddressOf TypeChanged
        If highShut Then AddGroup(parent, Pick("上限停机", "High Shutdown"), Check(b + 3), Num(b + 4), Num(b + 5))
        If lowShut Then AddGroup(parent, Pick("下限停机", "Low Shutdown"), Check(b + 6), Num(b + 7), Num(b + 8))
        If highWarn Then AddGroup(parent, Pick("上限警告", "High Warning"), Check(b + 9), Num(b + 10), Num(b + 11), Num(b + 12))
        If lowWarn Then AddGroup(parent, Pick("下限警告", "Low Warning"), Check(b + 13), Num(b + 14), Num(b + 15), Num(b + 16))
        ' The eight points (X resistance or mA, Y value) apply to the custom curves (types 1 and 2).
        Dim t As TableLayoutPanel = AddGrid(parent, Pick("传感器曲线(自定义曲线)", "Sensor Curve (custom curves)"), 3)
        CurveGroup = t.Parent
        AddHeader(t, Pick("点", "Point"), Pick("X (电阻/mA)", "X (Res./mA)"), Pick("Y 值", "Y Value"))
        For i As Integer = 0 To 7
            AddHeader(t, CStr(i + 1))
            AddCell(t, NumS(b + 17 + i))
            AddCell(t, NumS(b + 25 + i))
        Next
        AddHandler CurveBox.SelectedIndexChanged, Sub() CurveGroup.Enabled = CustomCurve()
    End Sub

    Private Function CustomCurve() As Boolean
        Return CurveBox.SelectedIndex = 1 Or CurveBox.SelectedIndex = 2
    End Function

    Private Sub TypeChanged(ByVal sender As Object, ByVal e As EventArgs)
        If TypeBox.SelectedIndex < 0 Then Exit Sub
        Dim curves() As String
        Select Case TypeBox.SelectedIndex
            Case 2
                curves = IIf(IsChinese(), Pressure_C, Pressure_E)
            Case 3
                curves = IIf(IsChinese(), Percentage_C, Percentage_E)
            Case Else
                curves = IIf(IsChinese(), Temperature_C, Temperature_E)
        End Select
        Dim keep As Integer = CurveBox.SelectedIndex
        CurveBox.Items.Clear()
        CurveBox.Items.AddRange(curves)
        CurveBox.SelectedIndex = IIf(keep < CurveBox.Items.Count, keep, -1)
    End Sub

    Protected Overrides Sub AfterLoad()
        If CurveGroup IsNot Nothing Then CurveGroup.Enabled = CustomCurve()
    End Sub

End Class
