''' <summary>
''' Switch page, IndataConfig 138-144: transfer interval, close and open pulse, transfer check
''' delay, transfer fail warning and open check enables, and (models with mains only) trip at once
''' on mains failure. HGM7110-DC has no transfer interval (PrintExcel clears that row for it).
''' </summary>
Public Class Frm_ATS1

    Protected Overrides Sub BuildPage()
        AddGroup(Me, "",
                 Num(138, 0, 0, 3600).When(Function() InitValue(0) <> C_Type.HGM7110DC),
                 Num(139, 0, 0, 3600),
                 Num(140, 0, 0, 3600),
                 Num(141, 0, 0, 3600),
                 Check(142),
                 Check(143),
                 Check(144).When(Function() InitValue(0).EndsWith("20") OrElse ModelIs(C_Type.HGM7120A, C_Type.HGM7221)))
    End Sub
End Class
