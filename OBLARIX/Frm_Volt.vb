''' <summary>
''' Engine battery page, IndataConfig 59-71: rated voltage (0.1 V), battery over / under voltage
''' and charge-fail warnings (enable, threshold %, return %, delay).
''' </summary>
Public Class Frm_Volt

    Protected Overrides Sub BuildPage()
        AddGroup(Me, "", Num(59, 1, 0, 60))
        For i = 60 To 68 Step 4
            AddGroup(Me, "", Check(i), Num(i + 1, 0, 0, 200), Num(i + 2, 0, 0, 200), Num(i + 3, 0, 0, 3600))
        Next
    End Sub
End Class
