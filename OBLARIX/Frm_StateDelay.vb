''' <summary>
''' Timers page, IndataConfig 26-38 (HGM7200_Config_State), in seconds. HGM7110-DC has no start
''' idle, warming up, stop idle and ETS hold times (32, 33, 35, 36: PrintExcel drops those rows for
''' it).
''' </summary>
Public Class Frm_StateDelay

    Protected Overrides Sub BuildPage()
        Dim items As New List(Of ConfigItem)
        For i = HGM7200_PY1 To HGM7200_PY2 - 1
            Dim it = Num(i, 0, 0, 3600)
            If i = 32 OrElse i = 33 OrElse i = 35 OrElse i = 36 Then it.When(Function() InitValue(0) <> C_Type.HGM7110DC)
            items.Add(it)
        Next
        AddGroup(Me, "", items.ToArray())
    End Sub
End Class
