''' <summary>
''' User-defined combination outputs k = Label70.Text and Label69.Text (the pair TreeViewEvents
''' sets: 1-2, 3-4 or 5-6). Output k has six entries at 815 + 6(k - 1) (HGM7200_Config_Output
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

    Protected Overrides Sub BuildPage()
        For Each k As Integer In New Integer() {NumberOf(Label70, 1), NumberOf(Label69, 2)}
            Dim b As Integer = BaseOf(k)
            AddGroup(Me, Pick("自定义组合输出" & k, "User Combination Output " & k), _
                     Choice(b, Av_C, Av_E), OutputChoice(b + 1), Choice(b + 2, Av_C, Av_E), OutputChoice(b + 3), _
                     Choice(b + 4, Av_C, Av_E), OutputChoice(b + 5))
        Next
    End Sub

End Class
