''' <summary>
''' User-defined combination outputs k = Label70.Text and Label69.Text (the pair TreeViewEvents
''' sets, 1-2, 3-4 or 5-6). Output k has six entries at 815 + 6(k - 1) (HGM7200_Config_Output
''' 自定义组合输出配置内容k): OR output 1 active type and function, OR output 2 active type and
''' function, AND output active type and function.
''' </summary>
Public Class Frm_Out_Relay_Com

    ''' <summary>
    ''' The first IndataConfig index of combination output k.
    ''' </summary>
    Friend Shared Function BaseOf(ByVal k As Integer) As Integer
        Return HGM7200_PY11 + CInt([Enum].Parse(GetType(HGM7200_Config_Output), "自定义组合输出配置内容" & k & "或输出1有效类型"))
    End Function

    Private Shared Function NumberOf(ByVal lb As Label, ByVal otherwise As Integer) As Integer
        Dim k As Integer = CInt(Val(lb.Text))
        Return IIf(k >= 1 And k <= 6, k, otherwise)
    End Function

    Protected Overrides Sub BuildItems()
        Dim body As FlowLayoutPanel = NewBody()
        body.Controls.Add(Label70)
        body.Controls.Add(Label69)
        Label70.Visible = False
        Label69.Visible = False
        For Each k As Integer In New Integer() {NumberOf(Label70, 1), NumberOf(Label69, 2)}
            Dim b As Integer = BaseOf(k)
            Dim t As TableLayoutPanel = NewGroup(body, L("自定义组合输出", "User Combination Output ") & k)
            AddCombo(t, L("或输出1有效类型", "OR Output 1 Active"), b, L(Av_C, Av_E), 120)
            AddCombo(t, L("或输出1内容", "OR Output 1"), b + 1, OutputChoices(), 300)
            AddCombo(t, L("或输出2有效类型", "OR Output 2 Active"), b + 2, L(Av_C, Av_E), 120)
            AddCombo(t, L("或输出2内容", "OR Output 2"), b + 3, OutputChoices(), 300)
            AddCombo(t, L("与输出有效类型", "AND Output Active"), b + 4, L(Av_C, Av_E), 120)
            AddCombo(t, L("与输出内容", "AND Output"), b + 5, OutputChoices(), 300)
        Next
    End Sub

End Class
