''' <summary>
''' Engine options page: IndataConfig 39-44 (type, teeth, rated and on-load speed, speed signal
''' loss), 72-76 (crank attempts and crank disconnect conditions) and 78 (idle speed). 77 is
''' reserved; speed protection (45-58), battery (59-71) and ECU (79) have their own pages.
''' HGM7110-DC has no oil pressure crank disconnect (76: PrintExcel clears that cell for it).
''' </summary>
Public Class Frm_Engine

    Protected Overrides Sub BuildPage()
        AddGroup(Me, "",
                 Choice(39, EngineType_C, EngineType_E),
                 Num(40, 0, 10, 300),
                 Num(41, 0, 0, 6000),
                 Num(42, 0, 0, 100),
                 Num(43, 0, 0, 3600),
                 Choice(44, Action_C1, Action_E1),
                 Num(72, 0, 1, 10),
                 Choice(73, Startup_C, Startup_E),
                 Num(74, 0, 0, 200),
                 Num(75, 0, 0, 200),
                 Num(76, 0, 0, 1000).When(Function() InitValue(0) <> C_Type.HGM7110DC),
                 Num(78, 0, 0, 6000))
    End Sub
End Class
