''' <summary>
''' User-defined time output n = 1..6 (Label16.Text, set by TreeViewEvents): the five entries at
''' 785 + 5(n - 1) (HGM7200_Config_Output 自定义时间段配置内容n): the engine states in which it is
''' active (bit k = EngState_C(k); HGM7110-DC: EngState7110DC_C, 14 states, as ActiveTimeStr),
''' output delay (s), output time (s), and the AND output with its active type.
''' </summary>
Public Class Frm_Out_Delay_User

    ''' <summary>
    ''' The output number this page edits, 1..6.
    ''' </summary>
    Friend ReadOnly Property OutputNo() As Integer
        Get
            Dim n As Integer = CInt(Val(Label16.Text))
            Return IIf(n >= 1 And n <= 6, n, 1)
        End Get
    End Property

    Protected Overrides Sub BuildItems()
        Dim body As FlowLayoutPanel = NewBody()
        body.Controls.Add(Label16)
        Label16.Visible = False
        Dim n As Integer = OutputNo
        Dim b As Integer = HGM7200_PY11 + CInt([Enum].Parse(GetType(HGM7200_Config_Output), "自定义时间段配置内容" & n & "有效时间段"))
        Dim states() As String
        If InitValue(0) = C_Type.HGM7110DC Then
            states = L(EngState7110DC_C, EngState7110DC_E)
        Else
            states = L(EngState_C, EngState_E)
        End If
        Dim t As TableLayoutPanel = NewGroup(body, L("自定义时间段输出", "User Defined Time Output ") & n & L("  有效时间段", "  Active in"), 4)
        Dim boxes(states.Length - 1) As CheckBox
        For k As Integer = 0 To states.Length - 1
            boxes(k) = New CheckBox
            boxes(k).Text = states(k)
            boxes(k).AutoSize = True
            t.Controls.Add(boxes(k))
        Next
        BindBits(boxes, b)
        t = NewGroup(body, L("输出", "Output"))
        AddNum(t, L("延时输出时间(s)", "Output Delay(s)"), b + 1, 0, 65535)
        AddNum(t, L("输出时间(s)", "Output Time(s)"), b + 2, 0, 65535)
        AddCombo(t, L("与输出有效类型", "AND Output Active"), b + 3, L(Av_C, Av_E), 120)
        AddCombo(t, L("与输出内容", "AND Output"), b + 4, OutputChoices(), 300)
    End Sub

End Class
