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

    Protected Overrides Sub BuildPage()
        Dim n As Integer = OutputNo
        Dim b As Integer = HGM7200_PY11 + CInt([Enum].Parse(GetType(HGM7200_Config_Output), "自定义时间段配置内容" & n & "有效时间段"))
        Dim statesC() As String = EngState_C, statesE() As String = EngState_E
        If ModelIs(C_Type.HGM7110DC) Then
            statesC = EngState7110DC_C
            statesE = EngState7110DC_E
        End If
        Dim bits As New List(Of ConfigItem)
        For k As Integer = 0 To statesC.Length - 1
            bits.Add(Bit(b, k).Named(statesC(k), statesE(k)))
        Next
        AddGroup(Me, Pick("自定义时间段输出" & n & " 有效时间段", "User Defined Time Output " & n & ": Active In"), bits.ToArray())
        AddGroup(Me, Pick("输出", "Output"), Num(b + 1), Num(b + 2), Choice(b + 3, Av_C, Av_E), OutputChoice(b + 4))
    End Sub

End Class
