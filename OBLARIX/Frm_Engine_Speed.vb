''' <summary>
''' Speed protection page, IndataConfig 45-58: over / under speed shutdown (enable, threshold %,
''' delay) and over / under speed warning (enable, threshold %, return %, delay).
''' </summary>
Public Class Frm_Engine_Speed

    Protected Overrides Sub BuildPage()
        AddGroup(Me, "", Check(45), Num(46, 0, 0, 200), Num(47, 0, 0, 3600))
        AddGroup(Me, "", Check(48), Num(49, 0, 0, 200), Num(50, 0, 0, 3600))
        AddGroup(Me, "", Check(51), Num(52, 0, 0, 200), Num(53, 0, 0, 200), Num(54, 0, 0, 3600))
        AddGroup(Me, "", Check(55), Num(56, 0, 0, 200), Num(57, 0, 0, 200), Num(58, 0, 0, 3600))
    End Sub
End Class
