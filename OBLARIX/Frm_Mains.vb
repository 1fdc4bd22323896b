''' <summary>
''' Mains page, IndataConfig 0-25. Panel1 holds the options (0-7, 24, 25); Panel2 holds the over /
''' under warnings under CheckBox3 / CheckBox4, voltage 8-15 or frequency 16-23: FrmMain.TreeViewEvents
''' picks one by the captions it gives CheckBox3 / CheckBox4 before the page is shown.
''' </summary>
Public Class Frm_Mains

    ''' <summary>True when TreeViewEvents captioned CheckBox3 for the frequency page.</summary>
    Private Function IsFrequency() As Boolean
        Return CheckBox3.Text = "市电过频" OrElse CheckBox3.Text = "Over Frequency"
    End Function

    Protected Overrides Sub BuildPage()
        AddGroup(Panel1, "",
                 Choice(0, MainsType_C, MainsType_E),
                 Num(1, 0, 30, 30000),
                 Num(2, 1, 10, 75),
                 Num(3, 0, 0, 3600),
                 Num(4, 0, 0, 3600),
                 Check(5),
                 Num(6, 0, 30, 30000),
                 Num(7, 0, 30, 1000),
                 Check(24),
                 Check(25))
        Dim b = If(IsFrequency(), 16, 8)
        AddGroup(Panel2, "", Check(b).Bind(CheckBox3), Num(b + 1, 0, 0, 200), Num(b + 2, 0, 0, 200), Num(b + 3, 0, 0, 3600))
        AddGroup(Panel2, "", Check(b + 4).Bind(CheckBox4), Num(b + 5, 0, 0, 200), Num(b + 6, 0, 0, 200), Num(b + 7, 0, 0, 3600))
    End Sub
End Class
