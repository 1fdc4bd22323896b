''' <summary>
''' Relay outputs (IndataConfig 765-784, HGM7200_Config_Output): output n's active type (OutputAv_C)
''' at 765 + 2(n - 1) and its function (Output_C, HGM7110-DC: Output7110DC_C) at 766 + 2(n - 1).
''' The page lists the outputs the model has (OutputCount).
''' </summary>
Public Class Frm_Out_Relay

    ''' <summary>
    ''' The function box of each output shown, by output number - 1.
    ''' </summary>
    Friend FunctionBox As New List(Of ComboBox)

    ''' <summary>
    ''' HGM7110 and HGM7120 have outputs 1-4, the other models 1-6 (PrintExcel drops outputs 5 and 6
    ''' for those two).
    ''' </summary>
    Friend Shared Function OutputCount() As Integer
        If InitValue(0) = C_Type.HGM7110 Or InitValue(0) = C_Type.HGM7120 Then Return 4
        Return 6
    End Function

    Protected Overrides Sub BuildItems()
        Dim body As FlowLayoutPanel = NewBody()
        Dim t As TableLayoutPanel = NewGroup(body, L("继电器输出口", "Relay Outputs"), 3)
        For Each s As String In New String() {L("输出口", "Output"), L("输出内容", "Function"), L("有效类型", "Contact")}
            Dim lb As New Label
            lb.Text = s
            lb.AutoSize = True
            t.Controls.Add(lb)
        Next
        For n As Integer = 1 To OutputCount()
            Dim b As Integer = HGM7200_PY11 + CInt([Enum].Parse(GetType(HGM7200_Config_Output), "开关量输出口" & n & "有效类型"))
            Dim lb As New Label
            lb.Text = L("输出口", "Output ") & n
            lb.AutoSize = True
            lb.Anchor = AnchorStyles.Left
            t.Controls.Add(lb)
            Dim fn As New ComboBox
            fn.DropDownStyle = ComboBoxStyle.DropDownList
            fn.Width = 300
            fn.Items.AddRange(OutputChoices())
            t.Controls.Add(fn)
            BindCombo(fn, b + 1)
            FunctionBox.Add(fn)
            Dim av As New ComboBox
            av.DropDownStyle = ComboBoxStyle.DropDownList
            av.Width = 120
            av.Items.AddRange(L(OutputAv_C, OutputAv_E))
            t.Controls.Add(av)
            BindCombo(av, b)
        Next
    End Sub

End Class
