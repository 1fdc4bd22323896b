''' <summary>
''' HGM7110-DC battery 1# (HGM7200_Config_Pile 电池组A, IndataConfig 881-912): rated voltage, cell
''' count, under / over voltage warnings and shutdowns.
''' </summary>
Public Class Frm_PileA

    Protected Overrides Sub BuildPage()
        Dim p As Integer = HGM7200_PY15
        AddGroup(Me, Pick("1#电池组", "Acc. 1#"), Num(p + HGM7200_Config_Pile.电池组A额定电压), Num(p + HGM7200_Config_Pile.电池组A节数))
        AddWarn(p + HGM7200_Config_Pile.电池组A欠压警告使能, 4)
        AddWarn(p + HGM7200_Config_Pile.电池组A过压警告使能, 4)
        AddWarn(p + HGM7200_Config_Pile.电池组A欠压停机使能, 3)
        AddWarn(p + HGM7200_Config_Pile.电池组A过压停机使能, 3)
    End Sub

    ''' <summary>
    ''' A group of an enable at i and count - 1 numbers after it.
    ''' </summary>
    Private Sub AddWarn(ByVal i As Integer, ByVal count As Integer)
        Dim list As New List(Of ConfigItem)
        list.Add(Check(i))
        For k As Integer = 1 To count - 1
            list.Add(Num(i + k))
        Next
        AddGroup(Me, "", list.ToArray())
    End Sub

End Class
