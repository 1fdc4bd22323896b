''' <summary>
''' Relay outputs (IndataConfig 765-784, HGM7200_Config_Output): output n's active type (OutputAv_C)
''' at 765 + 2(n - 1) and its function (Output_C, HGM7110-DC: Output7110DC_C) at 766 + 2(n - 1).
''' The page lists the outputs the model has (OutputCount).
''' </summary>
Public Class Frm_Out_Relay

    ''' <summary>
    ''' The function box of each output shown, by output number - 1.
    ''' </summary>
    Friend ReadOnly FunctionBox As New List(Of ComboBox)

    ''' <summary>
    ''' HGM7110 and HGM7120 have outputs 1-4, the other models 1-6 (PrintExcel drops outputs 5 and 6
    ''' for those two).
    ''' </summary>
    Friend Shared Function OutputCount() As Integer
        If ModelIs(C_Type.HGM7110, C_Type.HGM7120) Then Return 4
        Return 6
    End Function

    Protected Overrides Sub BuildPage()
        Dim t As TableLayoutPanel = AddGrid(Me, Pick("继电器输出口", "Relay Outputs"), 3)
        AddHeader(t, Pick("输出口", "Output"), Pick("输出内容", "Function"), Pick("有效类型", "Contact"))
        For n As Integer = 1 To OutputCount()
            Dim b As Integer = HGM7200_PY11 + CInt([Enum].Parse(GetType(HGM7200_Config_Output), "开关量输出口" & n & "有效类型"))
            AddHeader(t, Pick("输出口", "Output ") & n)
            FunctionBox.Add(AddCell(t, OutputChoice(b + 1), 300))
            AddCell(t, Choice(b, OutputAv_C, OutputAv_E), 120)
        Next
    End Sub

End Class
