''' <summary>
''' Load page, IndataConfig 119-137: CT ratio, rated current and power, over current (enable, %,
''' action, delay type, fixed delay, multiple), reverse power and over power (enable, threshold,
''' return, delay, action). HGM7110-DC keeps the rows PrintExcel keeps for it: 119 as the shunt
''' ratio, 120 and 123-126.
''' </summary>
Public Class Frm_Loads

    Protected Overrides Sub BuildPage()
        Dim ac As Func(Of Boolean) = Function() InitValue(0) <> C_Type.HGM7110DC
        AddGroup(Me, "",
                 Num(119, 0, 5, 6000).Named(If(ac(), Nothing, "分流器变比(/75mV)"), If(ac(), Nothing, "Shunt Ratio(/75mV)")),
                 Num(120, 0, 5, 6000),
                 Num(121, 0, 1, 6000).When(ac),
                 Check(122).When(ac),
                 Num(123, 0, 50, 200),
                 Choice(124, Action_C, Action_E),
                 Choice(125, DelayType_C, DelayType_E),
                 Num(126, 0, 0, 3600),
                 Num(127, 0, 1, 36).When(ac))
        AddGroup(Me, "", Check(128).When(ac), Num(129, 0, 0, 200).When(ac), Num(130, 0, 0, 200).When(ac),
                 Num(131, 0, 0, 3600).When(ac), Choice(132, Action_C, Action_E).When(ac))
        AddGroup(Me, "", Check(133).When(ac), Num(134, 0, 0, 200).When(ac), Num(135, 0, 0, 200).When(ac),
                 Num(136, 0, 0, 3600).When(ac), Choice(137, Action_C, Action_E).When(ac))
    End Sub
End Class
