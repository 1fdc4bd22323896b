''' <summary>
''' Generator page, IndataConfig 80-118. Panel1 holds the options (80-88, 117, 118); Panel2 holds
''' the shutdowns under CheckBox7 / CheckBox8 and the warnings under CheckBox3 / CheckBox4, voltage
''' (89-94, 101-108) or frequency (95-100, 109-116): FrmMain.TreeViewEvents picks one by the
''' captions it gives the check boxes before the page is shown.
''' </summary>
Public Class Frm_Gens

    ''' <summary>True when TreeViewEvents captioned CheckBox3 for the frequency page.</summary>
    Private Function IsFrequency() As Boolean
        Return CheckBox3.Text = "过频警告" OrElse CheckBox3.Text = "Over Frequency Warn"
    End Function

    Protected Overrides Sub BuildPage()
        AddGroup(Panel1, "",
                 Choice(80, MainsType_C, MainsType_E),
                 Num(81, 0, 2, 64),
                 Num(82, 0, 30, 30000),
                 Num(83, 0, 0, 100),
                 Num(84, 1, 10, 75),
                 Num(85, 0, 0, 100),
                 Check(86),
                 Num(87, 0, 30, 30000),
                 Num(88, 0, 30, 1000),
                 Check(117),
                 Check(118))
        ' Shutdowns: enable, threshold, delay. Warnings: enable, threshold, return, delay.
        Dim s = If(IsFrequency(), 95, 89)
        Dim w = If(IsFrequency(), 109, 101)
        AddGroup(Panel2, "", Check(s).Bind(CheckBox7), Num(s + 1, 0, 0, 200), Num(s + 2, 0, 0, 3600))
        AddGroup(Panel2, "", Check(s + 3).Bind(CheckBox8), Num(s + 4, 0, 0, 200), Num(s + 5, 0, 0, 3600))
        AddGroup(Panel2, "", Check(w).Bind(CheckBox3), Num(w + 1, 0, 0, 200), Num(w + 2, 0, 0, 200), Num(w + 3, 0, 0, 3600))
        AddGroup(Panel2, "", Check(w + 4).Bind(CheckBox4), Num(w + 5, 0, 0, 200), Num(w + 6, 0, 0, 200), Num(w + 7, 0, 0, 3600))
    End Sub
End Class
