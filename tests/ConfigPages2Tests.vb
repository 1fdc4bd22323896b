''' <summary>
''' Configuration pages, part 2: each page is opened the way a tree click opens it
''' (FrmMain.TreeViewEvents), shows what IndataConfig holds, and a value changed on it reaches
''' IndataConfig when the program stores the pages (fr toggled with ReadWriteFlag = False, as Save,
''' Print and Write do) or when the page closes (the next tree click).
''' </summary>
Public Class ConfigPages2Tests

    Private Shared Function StartAs(ByVal model As String) As FrmMain
        My.MySettings.Default.ModName = model
        My.MySettings.Default.Update = "0"
        My.MySettings.Default.Languange = "0"
        Dim main As FrmMain = My.MyProject.Forms.FrmMain
        If Not main.Visible Then My.MyProject.Forms.Frm_UpDate.Show()
        fr.Close()
        InitValue(0) = model
        InitValue(1) = 0
        Return main
    End Function

    ''' <summary>
    ''' What Save, Print and Write do before they read IndataConfig.
    ''' </summary>
    Private Shared Sub StoreLikeSave()
        ReadWriteFlag = False
        fr.Enabled = False
        fr.Enabled = True
    End Sub

    ''' <summary>
    ''' What Open and a module read do after they filled IndataConfig.
    ''' </summary>
    Private Shared Sub LoadLikeOpen()
        ReadWriteFlag = True
        fr.Enabled = False
        fr.Enabled = True
    End Sub

    Private Shared Sub Shot(ByVal name As String)
        If Environment.GetEnvironmentVariable("CFG2_SHOTS") Is Nothing Then Exit Sub
        Dim f As Form = fr
        f.WindowState = FormWindowState.Normal
        f.Size = New Drawing.Size(1100, 800)
        Using bmp As New Drawing.Bitmap(f.Width, f.Height)
            f.DrawToBitmap(bmp, New Drawing.Rectangle(0, 0, f.Width, f.Height))
            bmp.Save("/tmp/cfg2_" & name & ".png")
        End Using
    End Sub

    <Fact>
    Public Sub DigitalInputsPageEditsFunctionAndName()
        Dim main As FrmMain = StartAs("HGM7220")
        IndataConfig(585 + 15) = 5
        main.TreeViewEvents("开关量输入口设置")
        Dim page As Frm_Input = CType(fr, Frm_Input)
        Shot("input")
        Assert.Equal(7, page.FunctionBox.Count)
        Assert.Equal(5, page.FunctionBox(1).SelectedIndex)
        page.FunctionBox(1).SelectedIndex = 0
        CType(page.Items(585 + 15 + 4), NumericUpDown).Value = 2.5D
        fr.Close()
        Assert.Equal(0US, IndataConfig(600))
        Assert.Equal(25US, IndataConfig(604))
    End Sub

    <Fact>
    Public Sub TemperatureSensorPageKeepsCurveAndName()
        Dim main As FrmMain = StartAs("HGM7220")
        IndataConfig(356 + 25) = CUShort(65535)
        main.TreeViewEvents("温度传感器")
        Dim page As Frm_Sensor_Temp = CType(fr, Frm_Sensor_Temp)
        Shot("temp")
        Assert.Equal(-1D, CType(page.Items(381), NumericUpDown).Value)
        CType(page.Items(357), ComboBox).SelectedIndex = 1
        CType(page.Items(356 + 4), NumericUpDown).Value = 105
        StoreLikeSave()
        Assert.Equal(1US, IndataConfig(357))
        Assert.Equal(105US, IndataConfig(360))
    End Sub

End Class
