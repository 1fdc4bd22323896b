Public Class CurveEditorTests

    ' HGM7110-DC current input 1: X at 953 + 2 .. (mA), Y at 953 + 10 .. (eight points each).
    Const X0 As Integer = 953 + HGM7200_Current_Curve.电流1第1个点X值
    Const Y0 As Integer = 953 + HGM7200_Current_Curve.电流1第1个点Y值

    ''' <summary>Drags a point through the chart's mouse events, as the user's mouse would.</summary>
    Private Shared Sub Drag(chart As AxTeeChart.AxTChart, index As Integer, toX As Double, toY As Double)
        Dim s As TeeChart.ISeries = chart.Series(0)
        Dim ctl As AxTeeChart.IAxStandInControl = chart.StandIn
        ctl.MouseDown(New MouseEventArgs(MouseButtons.Left, 1, s.CalcXPos(index), s.CalcYPos(index), 0))
        ctl.MouseMove(New MouseEventArgs(MouseButtons.Left, 0, s.CalcXPosValue(toX), s.CalcYPosValue(toY), 0))
        ctl.MouseUp(New MouseEventArgs(MouseButtons.Left, 1, s.CalcXPosValue(toX), s.CalcYPosValue(toY), 0))
    End Sub

    <Fact>
    Public Sub DraggedPointsKeepTheirLimitsAndOkStoresThem()
        ReDim IndataConfig(987)
        IndataConfig(X0) = 4 : IndataConfig(X0 + 1) = 20
        IndataConfig(Y0) = 0 : IndataConfig(Y0 + 1) = 100
        InitValue(1) = "1"
        Current_Curve_ID = 0
        Current_ID = 0
        Curve_Caption = "Current 1"
        Curve_CommBox = New ComboBox()
        Curve_CommBox.Items.Add("4-20mA")
        Curve_CommBox.SelectedIndex = 0
        Dim f As New Frm_Current_Curve()
        f.Show()
        Dim s As TeeChart.ISeries = f.AxTChart1.Series(0)
        Assert.Equal(120.0, f.AxTChart1.Axis.Left.Maximum)

        ' Point 2 up past the left axis maximum: Y stops at 120, X snaps to whole mA.
        Drag(f.AxTChart1, 1, 15.4, 150)
        Assert.Equal(15.0, s.ValueLists(0).Value(1))
        Assert.Equal(120.0, CDbl(s.PointValue(1)))

        ' Point 1 right past point 2 and below zero: X stops at point 2's, Y at 0.
        Drag(f.AxTChart1, 0, 18, -20)
        Assert.Equal(15.0, s.ValueLists(0).Value(0))
        Assert.Equal(0.0, CDbl(s.PointValue(0)))

        ' A move without a held point changes nothing.
        f.AxTChart1.StandIn.MouseMove(New MouseEventArgs(MouseButtons.None, 0, 10, 10, 0))
        Assert.Equal(15.0, s.ValueLists(0).Value(0))

        f.Button1.PerformClick()
        Assert.Equal(New UShort() {15, 15, 15, 15, 15, 15, 15, 15}, IndataConfig.Skip(X0).Take(8).ToArray())
        Assert.Equal(New UShort() {0, 120, 120, 120, 120, 120, 120, 120}, IndataConfig.Skip(Y0).Take(8).ToArray())
        Assert.True(f.IsDisposed)
        Curve_CommBox.Dispose()
    End Sub

End Class
