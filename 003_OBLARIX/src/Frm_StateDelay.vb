''' <summary>Timers page, IndataConfig 26-38 (HGM7200_Config_State), in seconds.</summary>
Public Class Frm_StateDelay

    Protected Overrides Sub BuildPage()
        Dim items As New List(Of ConfigItem)
        For i = HGM7200_PY1 To HGM7200_PY2 - 1
            items.Add(Num(i, 0, 0, 3600))
        Next
        AddGroup(Me, "", items.ToArray())
    End Sub
End Class
