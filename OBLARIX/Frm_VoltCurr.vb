''' <summary>
''' HGM7110-DC charge voltages and currents (HGM7200_Config_Pile, IndataConfig 919-924) and the
''' current inputs (HGM7200_Current_Curve, 953-987): input mode, and for current 1 and 2 the curve
''' type (4-20mA / 0-5V) with a button that opens the curve editor Frm_Current_Curve.
''' </summary>
Public Class Frm_VoltCurr

    ''' <summary>
    ''' The curve type box of current 1 and 2.
    ''' </summary>
    Friend ReadOnly CurveBox(1) As ComboBox

    Protected Overrides Sub BuildPage()
        Dim p As Integer = HGM7200_PY15
        AddGroup(Me, Pick("充电电压及电流", "Voltage and Current"), _
                 Num(p + HGM7200_Config_Pile.恒压充电电压), _
                 Num(p + HGM7200_Config_Pile.恒流充电电流), _
                 Num(p + HGM7200_Config_Pile.恒压充电时间), _
                 Num(p + HGM7200_Config_Pile.充电停机电流), _
                 Num(p + HGM7200_Config_Pile.浮充电压), _
                 Num(p + HGM7200_Config_Pile.负载供电电压))
        Dim c As Integer = HGM7200_PY16
        Dim t As TableLayoutPanel = AddGrid(Me, Pick("电流输入", "Current Inputs"), 3)
        AddHeader(t, ItemName(c + HGM7200_Current_Curve.电流输入模式))
        AddCell(t, Choice(c + HGM7200_Current_Curve.电流输入模式, Current_Input_Mode), 160)
        AddHeader(t, "")
        For id As Integer = 0 To 1
            Dim index As Integer = c + IIf(id = 0, HGM7200_Current_Curve.自定义电流1曲线, HGM7200_Current_Curve.自定义电流2曲线)
            AddHeader(t, ItemName(index))
            CurveBox(id) = AddCell(t, Choice(index, Current_Curve_Type), 160)
            Dim bt As New Button
            bt.Text = Pick("曲线...", "Curve...")
            bt.AutoSize = True
            Dim k As Integer = id
            AddHandler bt.Click, Sub() OpenCurve(k)
            t.Controls.Add(bt)
        Next
    End Sub

    ''' <summary>
    ''' Opens the curve editor for current id (0 or 1) as the editor expects: Curve_Caption,
    ''' Curve_CommBox (its SelectedItem is the chart's title), Current_Curve_ID (0 mA, 1 V, the
    ''' curve type), Current_ID, and FrmMain disabled until the editor closes. The page is stored
    ''' first, so the editor and the page agree on the curve type.
    ''' </summary>
    Friend Sub OpenCurve(ByVal id As Integer)
        StoreItems()
        Curve_Caption = ItemName(HGM7200_PY16 + IIf(id = 0, HGM7200_Current_Curve.自定义电流1曲线, HGM7200_Current_Curve.自定义电流2曲线))
        Curve_CommBox = CurveBox(id)
        Current_Curve_ID = CByte(Math.Max(CurveBox(id).SelectedIndex, 0))
        Current_ID = CByte(id)
        FrmMain.Enabled = False
        Try
            Frm_Current_Curve.Show()
        Catch ex As Exception
            FrmMain.Enabled = True
            MsgBox(ex.Message, MsgBoxStyle.Exclamation)
        End Try
    End Sub

End Class
