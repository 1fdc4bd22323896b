''' <summary>
''' What the analogue sensor pages share. A sensor block (HGM7200_Config_Sensor) is 43 entries from
''' its base: type, curve type, open-circuit action, high and low shutdown (enable, threshold,
''' delay), high and low warning (enable, threshold, return, delay), 8 curve X values, 8 curve Y
''' values (signed words) and the name text, held in Config_string, over the last ten entries.
''' </summary>
Public Class Cfg2SensorPage
    Inherits Cfg2Page

    Private CurveBox As ComboBox
    Private TypeBox As ComboBox
    Private CurveGroup As Control
    ''' <summary>
    ''' True for the programmable sensors: the curve list follows the type (PrintExcel: 0 and 1
    ''' temperature, 2 pressure, 3 level).
    ''' </summary>
    Private CurveByType As Boolean

    ''' <summary>
    ''' Adds the items of the sensor whose block starts at b. curveC/curveE is the curve list, or
    ''' Nothing when the type chooses it. The flags pick the limit groups the sensor has.
    ''' </summary>
    Protected Sub BuildSensor(ByVal body As Control, ByVal b As Integer, ByVal curveC() As String, ByVal curveE() As String, ByVal unit As String, _
                              ByVal highShut As Boolean, ByVal lowShut As Boolean, ByVal highWarn As Boolean, ByVal lowWarn As Boolean, _
                              ByVal getName As Func(Of String), ByVal setName As System.Action(Of String))
        Dim t As TableLayoutPanel = NewGroup(body, L("传感器", "Sensor"))
        TypeBox = AddCombo(t, L("类型", "Type"), b + 0, L(SensorType_C, SensorType_E))
        CurveByType = (curveC Is Nothing)
        If CurveByType Then
            CurveBox = AddCombo(t, L("曲线类型", "Curve Type"), b + 1, CurvesOfType(IndataConfig(b)), 240)
            AddHandler TypeBox.SelectedIndexChanged, AddressOf TypeChanged
        Else
            CurveBox = AddCombo(t, L("曲线类型", "Curve Type"), b + 1, L(curveC, curveE), 240)
        End If
        AddCombo(t, L("开路动作", "Open Circuit Action"), b + 2, L(Action_C2, Action_E2))
        AddText(t, L("传感器名称", "Sensor Name"), getName, setName)
        If highShut Then
            t = NewGroup(body, L("上限停机", "High Shutdown"))
            AddCheck(t, L("上限停机", "High Shutdown"), b + 3)
            AddNum(t, L("阈值", "Set Value") & unit, b + 4, 0, 65535)
            AddNum(t, L("延时(s)", "Delay(s)"), b + 5, 0, 65535)
        End If
        If lowShut Then
            t = NewGroup(body, L("下限停机", "Low Shutdown"))
            AddCheck(t, L("下限停机", "Low Shutdown"), b + 6)
            AddNum(t, L("阈值", "Set Value") & unit, b + 7, 0, 65535)
            AddNum(t, L("延时(s)", "Delay(s)"), b + 8, 0, 65535)
        End If
        If highWarn Then AddWarnGroup(body, L("上限警告", "High Warning"), b + 9, unit)
        If lowWarn Then AddWarnGroup(body, L("下限警告", "Low Warning"), b + 13, unit)
        t = NewGroup(body, L("传感器曲线(自定义曲线)", "Sensor Curve (custom curves)"), 3)
        CurveGroup = t.Parent
        For Each s As String In New String() {L("点", "Point"), L("X (电阻 Ω / mA)", "X (Res. Ω / mA)"), L("Y 值", "Y Value") & unit}
            Dim lb As New Label
            lb.Text = s
            lb.AutoSize = True
            t.Controls.Add(lb)
        Next
        For i As Integer = 0 To 7
            Dim lb As New Label
            lb.Text = CStr(i + 1)
            lb.AutoSize = True
            lb.Anchor = AnchorStyles.Left
            t.Controls.Add(lb)
            Dim x As New NumericUpDown
            t.Controls.Add(x)
            BindNum(x, b + 17 + i, -32768, 32767, 1D, True)
            Dim y As New NumericUpDown
            t.Controls.Add(y)
            BindNum(y, b + 25 + i, -32768, 32767, 1D, True)
        Next
        AddHandler CurveBox.SelectedIndexChanged, Sub() CurveGroup.Enabled = CustomCurve()
    End Sub

    ''' <summary>
    ''' A warning group of four entries from i: enable, threshold, return value, delay.
    ''' </summary>
    Protected Sub AddWarnGroup(ByVal body As Control, ByVal caption As String, ByVal i As Integer, ByVal unit As String)
        Dim t As TableLayoutPanel = NewGroup(body, caption)
        AddCheck(t, caption, i)
        AddNum(t, L("阈值", "Set Value") & unit, i + 1, 0, 65535)
        AddNum(t, L("返回值", "Return Value") & unit, i + 2, 0, 65535)
        AddNum(t, L("延时(s)", "Delay(s)"), i + 3, 0, 65535)
    End Sub

    ''' <summary>
    ''' Curve types 1 (custom resistance) and 2 (custom 4-20mA) use the points.
    ''' </summary>
    Private Function CustomCurve() As Boolean
        Return CurveBox.SelectedIndex = 1 Or CurveBox.SelectedIndex = 2
    End Function

    Private Shared Function CurvesOfType(ByVal type As Integer) As String()
        Select Case type
            Case 2
                Return L(Pressure_C, Pressure_E)
            Case 3
                Return L(Percentage_C, Percentage_E)
            Case Else
                Return L(Temperature_C, Temperature_E)
        End Select
    End Function

    Private Sub TypeChanged(ByVal sender As Object, ByVal e As EventArgs)
        If TypeBox.SelectedIndex < 0 Then Exit Sub
        Dim keep As Integer = CurveBox.SelectedIndex
        CurveBox.Items.Clear()
        CurveBox.Items.AddRange(CurvesOfType(TypeBox.SelectedIndex))
        CurveBox.SelectedIndex = IIf(keep < CurveBox.Items.Count, keep, -1)
    End Sub

    Protected Overrides Sub AfterLoad()
        If CurveGroup IsNot Nothing Then CurveGroup.Enabled = CustomCurve()
    End Sub

    ''' <summary>
    ''' The unit of a sensor's values by its type: temperature, pressure, level.
    ''' </summary>
    Protected Shared Function UnitOf(ByVal kind As Integer) As String
        Select Case kind
            Case 1 : Return "(℃)"
            Case 2 : Return "(kPa)"
            Case 3 : Return "(%)"
            Case Else : Return ""
        End Select
    End Function

End Class
