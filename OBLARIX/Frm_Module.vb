''' <summary>
''' Module page, IndataConfig 145-154: power-on mode, address, language, password and the stop
''' bits (stored 0 = 2 bits, 1 = 1 bit), the rows PrintExcel prints; the port roles 149-153 are
''' kept as they are.
''' </summary>
Public Class Frm_Module

    Protected Overrides Sub BuildPage()
        AddGroup(Me, "",
                 Choice(145, ShangDianModule_C, ShangDianModule_E),
                 Num(146, 0, 1, 254),
                 Choice(147, Language_C, Language_E),
                 Num(148, 0, 0, 9999),
                 Choice(154, {"2", "1"}))
    End Sub
End Class
