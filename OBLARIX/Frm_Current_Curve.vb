''' <summary>
''' Lets the user view and drag a two-point current curve on a TeeChart, then writes it back into
''' the shared IndataConfig table. Load sets the button captions by language, then Initial_Caure
''' reads eight X/Y pairs from IndataConfig into DisCurve.Points, and Refurbish_display plots the
''' first two. The three mouse handlers share CurrentPoint: mouse down picks the point, mouse move
''' drags and clamps it, and mouse up releases it. OK writes points 0 and 1 back to IndataConfig and
''' copies point 1 into slots 2 to 7; OK and Cancel both close the form, which re-enables FrmMain.
''' </summary>
Public Class Frm_Current_Curve
    ''' <summary>
    ''' Initial_Caure fills this with a 2x2 grid of fixed, column-aligned text rows; Current2_Curve
    ''' gets the same text.
    ''' </summary>
    Public Current1_Curve(,) As String
    Public Current2_Curve(,) As String
    ''' <summary>
    ''' Index of the chart point being dragged, or -1 when none is; mouse down sets it, mouse move
    ''' reads it, mouse up resets it.
    ''' </summary>
    Dim CurrentPoint As Short
    Private Sub Frm_Current_Curve_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        FrmMain.Enabled = True
    End Sub

    Private Sub Frm_Current_Curve_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Any InitValue(1) other than 0 or 1 leaves the designer captions on the buttons.
        If InitValue(1) = 0 Then                        '中文
            Button1.Text = "确定"
            Button2.Text = "取消"
        ElseIf InitValue(1) = 1 Then
            Button1.Text = "Ok"
            Button2.Text = "Cancel"
        End If
        ' Must run before Refurbish_display, because that method plots DisCurve.Points, which this
        ' call fills.
        Initial_Caure()
        CurrentPoint = -1                              '为了处理控股界面左键下压时不能移动的问题
        Call Refurbish_display()
    End Sub

    ''' <summary>
    ''' Redraws only points 0 and 1 of DisCurve and sizes the axes around them; the window title and
    ''' header come from shared Curve_Caption and Curve_CommBox.
    ''' </summary>
    Private Sub Refurbish_display()
        AxTChart1.ClipPoints = True
        AxTChart1.Series(0).Clear()
        Text = Curve_Caption
        AxTChart1.Header.Text(0) = Curve_CommBox.SelectedItem
        Dim i As Byte
        ' These start at 0 and the loop only widens them, so the min values never rise above 0 and
        ' the max values never fall below 0.
        Dim Xmax, Ymax, Xmin, Ymin As Short
        If Current_Curve_ID = 0 Then
            For i = 0 To 1
                AxTChart1.Series(0).AddXY(DisCurve.Points(i).X, DisCurve.Points(i).Y, , RGB(&HFF, 0, 0))
                If Xmax < DisCurve.Points(i).X Then
                    Xmax = DisCurve.Points(i).X
                End If
                If Xmin > DisCurve.Points(i).X Then
                    Xmin = DisCurve.Points(i).X
                End If
                If Ymax < DisCurve.Points(i).Y Then
                    Ymax = DisCurve.Points(i).Y
                End If
                If Ymin > DisCurve.Points(i).Y Then
                    Ymin = DisCurve.Points(i).Y
                End If
            Next i
            ' Example: X values 4 and 20 with Y values 0 and 100 give a bottom axis of -5 to 22
            ' and a left axis of -5 to 120.
            AxTChart1.Axis.Bottom.SetMinMax(Xmin * 0.9 - 5, Xmax * 1.1)
            AxTChart1.Axis.Left.SetMinMax(Ymin * 0.9 - 5, Ymax * 1.2)
        Else
            For i = 0 To 1
                ' In voltage mode, stored X values are tenths, so 25 is plotted at 2.5; assigning
                ' to the Short bounds rounds them.
                AxTChart1.Series(0).AddXY(DisCurve.Points(i).X / 10, DisCurve.Points(i).Y, , RGB(&HFF, 0, 0))
                If Xmax < DisCurve.Points(i).X / 10 Then
                    Xmax = DisCurve.Points(i).X / 10
                End If
                If Xmin > DisCurve.Points(i).X / 10 Then
                    Xmin = DisCurve.Points(i).X / 10
                End If
                If Ymax < DisCurve.Points(i).Y Then
                    Ymax = DisCurve.Points(i).Y
                End If
                If Ymin > DisCurve.Points(i).Y Then
                    Ymin = DisCurve.Points(i).Y
                End If
            Next i
            ' The voltage X axis is fixed at -0.5 to 5.5, whatever the data.
            AxTChart1.Axis.Bottom.SetMinMax(-0.5, 5.5)
            AxTChart1.Axis.Left.SetMinMax(Ymin * 0.9 - 5, Ymax * 1.2)
        End If
        AxTChart1.Series(0).Cursor = 2020
    End Sub

    Private Sub AxTChart1_OnMouseDown(ByVal sender As Object, ByVal e As AxTeeChart.ITChartEvents_OnMouseDownEvent) Handles AxTChart1.OnMouseDown
        ' Clicked gives the index of the point under the cursor, or a negative value when no point
        ' is hit.
        CurrentPoint = AxTChart1.Series(0).Clicked(e.x, e.y)               '获取点击的哪个点
        ' Zoom stays on for clicks on empty chart space and is turned off while a point is held,
        ' so the drag moves the point instead of zooming.
        If CurrentPoint < 0 Then
            AxTChart1.Zoom.Enable = True
        Else
            AxTChart1.Zoom.Enable = False
        End If
    End Sub

    Private Sub AxTChart1_OnMouseMove(ByVal sender As Object, ByVal e As AxTeeChart.ITChartEvents_OnMouseMoveEvent) Handles AxTChart1.OnMouseMove
        Dim Series1 As TeeChart.ISeries = AxTChart1.Series(0)
        If CurrentPoint > -1 Then
            ' The new Y is kept at 0 or above and within the current left-axis range.
            If (Series1.YScreenToValue(e.y)) < 0 Then
                Series1.PointValue(CurrentPoint) = 0
            ElseIf (Series1.YScreenToValue(e.y) > AxTChart1.Axis.Left.Maximum) Then
                Series1.PointValue(CurrentPoint) = AxTChart1.Axis.Left.Maximum
            ElseIf (Series1.YScreenToValue(e.y)) < AxTChart1.Axis.Left.Minimum Then
                Series1.PointValue(CurrentPoint) = AxTChart1.Axis.Left.Minimum
            Else
                Series1.PointValue(CurrentPoint) = Series1.YScreenToValue(e.y)
            End If
            ' Hard X limit: 20 in mA mode, 5 in voltage mode.
            Dim Xmax As Short
            If Current_Curve_ID = 0 Then
                Xmax = 20
            Else
                Xmax = 5
            End If
            If Series1.Xscreentovalue(e.x) < 0 Then
                Series1.ValueLists(0).Value(CurrentPoint) = 0
            ElseIf (Format(Series1.Xscreentovalue(e.x), "0") > AxTChart1.Axis.Bottom.Maximum And Format(Series1.Xscreentovalue(e.x), "0") <= Xmax) Then
                Series1.ValueLists(0).Value(CurrentPoint) = AxTChart1.Axis.Bottom.Maximum
            ElseIf (Format(Series1.Xscreentovalue(e.x), "0") < AxTChart1.Axis.Bottom.Minimum) Then
                Series1.ValueLists(0).Value(CurrentPoint) = AxTChart1.Axis.Bottom.Minimum
            Else
                ' X snaps to whole numbers in mA mode and to one decimal place in voltage mode,
                ' capped at Xmax.
                If Current_Curve_ID = 0 Then
                    If Format(Series1.Xscreentovalue(e.x), "0") > Xmax Then Series1.ValueLists(0).Value(CurrentPoint) = Xmax Else Series1.ValueLists(0).Value(CurrentPoint) = Format(Series1.Xscreentovalue(e.x), "0")
                Else
                    If Format(Series1.Xscreentovalue(e.x), "0.0") > Xmax Then Series1.ValueLists(0).Value(CurrentPoint) = Xmax Else Series1.ValueLists(0).Value(CurrentPoint) = Format(Series1.Xscreentovalue(e.x), "0.0")
                End If

            End If
            ' Keeps the two points in X order. Point 1 cannot move left of point 0, and point 0
            ' cannot move right of point 1; if it would, it takes the other point's X.
            If CurrentPoint > 0 AndAlso Series1.ValueLists(0).Value(CurrentPoint - 1) > Format(Series1.Xscreentovalue(e.x), "0") Then
                Series1.ValueLists(0).Value(CurrentPoint) = Series1.ValueLists(0).Value(CurrentPoint - 1)
            ElseIf CurrentPoint < 1 AndAlso Series1.ValueLists(0).Value(CurrentPoint + 1) < Format(Series1.Xscreentovalue(e.x), "0") Then
                Series1.ValueLists(0).Value(CurrentPoint) = Series1.ValueLists(0).Value(CurrentPoint + 1)
            End If
            AxTChart1.Repaint()
        End If
        Series1 = Nothing
    End Sub

    Private Sub AxTChart1_OnMouseUp(ByVal sender As Object, ByVal e As AxTeeChart.ITChartEvents_OnMouseUpEvent) Handles AxTChart1.OnMouseUp
        ' Releasing the mouse ends the drag, so later mouse moves leave the points unchanged.
        CurrentPoint = -1
        AxTChart1.Repaint()
    End Sub

    ''' <summary>
    ''' Loads the curve for the current selected by Current_ID (1 for any value other than 0 or 1)
    ''' into DisCurve.Points and sets the unit label for the mode.
    ''' </summary>
    Private Sub Initial_Caure()
        ReDim Current1_Curve(1, 1)
        Current1_Curve(0, 0) = "    4   20   30   40   50   60   70   80"
        Current1_Curve(0, 1) = "    4   20   30   40   50   60   70   80"
        Current1_Curve(1, 0) = "    0  100  100  100  100  100  100  100"
        Current1_Curve(1, 1) = "    0  100  100  100  100  100  100  100"

        ReDim Current2_Curve(1, 1)
        Current2_Curve(0, 0) = "    4   20   30   40   50   60   70   80"
        Current2_Curve(0, 1) = "    4   20   30   40   50   60   70   80"
        Current2_Curve(1, 0) = "    0  100  100  100  100  100  100  100"
        Current2_Curve(1, 1) = "    0  100  100  100  100  100  100  100"
        ' Eight points are read, but only the first two are shown and edited.
        ReDim DisCurve.Points(7)
        Dim i As Byte
        Dim enum_point1, enum_point2 As HGM7200_Config_Sensor
        Dim enumstr1, enumstr2 As String
        If Current_Curve_ID = 0 Then
            If Current_ID = 0 Then
                enumstr1 = "电流1第1个点X值"
                enumstr2 = "电流1第1个点Y值"
            ElseIf Current_ID = 1 Then
                enumstr1 = "电流2第1个点X值"
                enumstr2 = "电流2第1个点Y值"
            Else
                enumstr1 = "电流1第1个点X值"
                enumstr2 = "电流1第1个点Y值"
            End If
            ' The enum name is parsed from HGM7200_Current_Curve and used as an offset. X values
            ' sit at 953 + enum_point1 + i and Y values at 953 + enum_point2 + i, eight in a row
            ' each.
            enum_point1 = CType([Enum].Parse(GetType(HGM7200_Current_Curve), enumstr1), HGM7200_Config_Sensor)
            enum_point2 = CType([Enum].Parse(GetType(HGM7200_Current_Curve), enumstr2), HGM7200_Config_Sensor)

            For i = 0 To 7
                ' mA X values above 20 are clamped to 20, and the clamp is written back into
                ' IndataConfig as well as into DisCurve.
                IndataConfig(953 + enum_point1 + i) = CType(IIf(IndataConfig(953 + enum_point1 + i) > 20, 20, IndataConfig(953 + enum_point1 + i)), UShort)
                DisCurve.Points(i).X = IndataConfig(953 + enum_point1 + i)
                DisCurve.Points(i).Y = IndataConfig(953 + enum_point2 + i)
            Next i
            AxTChart1.Tools(1).asAnnotation.Text = "mA"
            Label1.Text = "mA"
        ElseIf Current_Curve_ID = 1 Then
            If Current_ID = 0 Then
                enumstr1 = "电流1第1个点X值"
                enumstr2 = "电流1第1个点Y值"
            ElseIf Current_ID = 1 Then
                enumstr1 = "电流2第1个点X值"
                enumstr2 = "电流2第1个点Y值"
            Else
                enumstr1 = "电流1第1个点X值"
                enumstr2 = "电流1第1个点Y值"
            End If
            enum_point1 = CType([Enum].Parse(GetType(HGM7200_Current_Curve), enumstr1), HGM7200_Config_Sensor)
            enum_point2 = CType([Enum].Parse(GetType(HGM7200_Current_Curve), enumstr2), HGM7200_Config_Sensor)
            ' Voltage X values are copied unchanged, still in tenths; Refurbish_display divides
            ' them by 10.
            For i = 0 To 7
                DisCurve.Points(i).X = IndataConfig(953 + enum_point1 + i)
                DisCurve.Points(i).Y = IndataConfig(953 + enum_point2 + i)
            Next i
            AxTChart1.Tools(1).asAnnotation.Text = "V"
            Label1.Text = "V"
        End If
        Label1.BackColor = Color.FromArgb(&H81, &HFF, &HFF)
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Saves the two dragged points into IndataConfig at the offsets Initial_Caure read from, then
    ''' closes the form.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim i As Byte
        Dim enum_point1, enum_point2 As HGM7200_Config_Sensor
        Dim enumstr1, enumstr2 As String
        ' Every nonzero Current_ID writes to current 2.
        If Current_ID = 0 Then
            enumstr1 = "电流1第1个点X值"
            enumstr2 = "电流1第1个点Y值"
        Else
            enumstr1 = "电流2第1个点X值"
            enumstr2 = "电流2第1个点Y值"
        End If
        enum_point1 = CType([Enum].Parse(GetType(HGM7200_Current_Curve), enumstr1), HGM7200_Config_Sensor)
        enum_point2 = CType([Enum].Parse(GetType(HGM7200_Current_Curve), enumstr2), HGM7200_Config_Sensor)

        If Current_Curve_ID = 0 Then
            IndataConfig(953 + enum_point1 + 0) = CType(AxTChart1.Series(0).ValueLists(0).Value(0), UShort)
        Else
            ' Voltage X is turned back into tenths. Example: 2.5 becomes "25", which the
            ' assignment converts to a number.
            IndataConfig(953 + enum_point1 + 0) = Format(AxTChart1.Series(0).ValueLists(0).Value(0) * 10, "0")
        End If

        ' A negative Y is saved as 0.
        If AxTChart1.Series(0).PointValue(0) < 0 Then
            IndataConfig(953 + enum_point2 + 0) = 0
        Else
            IndataConfig(953 + enum_point2 + 0) = AxTChart1.Series(0).PointValue(0)
        End If
        If Current_Curve_ID = 0 Then
            IndataConfig(953 + enum_point1 + 1) = AxTChart1.Series(0).ValueLists(0).Value(1)
        Else
            IndataConfig(953 + enum_point1 + 1) = Format(AxTChart1.Series(0).ValueLists(0).Value(1) * 10, "0")
        End If
        If AxTChart1.Series(0).PointValue(1) < 0 Then
            IndataConfig(953 + enum_point2 + 1) = 0
        Else
            IndataConfig(953 + enum_point2 + 1) = AxTChart1.Series(0).PointValue(1)
        End If
        ' Slots 2 to 7 all repeat point 1, so the stored eight-point curve is flat past the second
        ' point.
        For i = 2 To 7
            IndataConfig(953 + enum_point1 + i) = IndataConfig(953 + enum_point1 + 1)
            IndataConfig(953 + enum_point2 + i) = IndataConfig(953 + enum_point2 + 1)
        Next i


        Close()
    End Sub

End Class
