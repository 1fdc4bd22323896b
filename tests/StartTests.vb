<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Tests run one at a time because they share the program's settings, default form instances and
''' module-level values.
''' </summary>
Public Class StartTests

    <Fact>
    Public Sub StartOpensMainFormWithTreeOfConfiguredModel()
        My.MySettings.Default.ModName = "HGM7220"
        My.MySettings.Default.Update = "0"
        My.MySettings.Default.Languange = "0"
        Dim up As Frm_UpDate = My.MyProject.Forms.Frm_UpDate
        ' Showing only the update form must open FrmMain, with InitValue(0) copied from ModName.
        up.Show()
        Dim main As FrmMain = My.MyProject.Forms.FrmMain
        Assert.True(main.Visible)
        Assert.Equal("HGM7220", InitValue(0))
        Assert.Equal("模块配置", main.TreeView1.Nodes(0).Text)
        Assert.True(main.TreeView1.Nodes(0).Nodes.Count > 0)
    End Sub

End Class
