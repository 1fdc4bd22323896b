''' <summary>
''' 关于：程序名称、用途和版本。
''' </summary>
''' <remarks>
''' Help > About disables FrmMain and shows this window (Show, not ShowDialog); closing it, by OK,
''' Esc or X, gives FrmMain back.
''' </remarks>
Public Class Frm_About
    Inherits System.Windows.Forms.Form

    Friend WithEvents Label1 As New Label
    Friend WithEvents Label2 As New Label
    Friend WithEvents Label3 As New Label
    Friend WithEvents Button1 As New Button

    Public Sub New()
        Me.Name = "Frm_About"
        Me.FormBorderStyle = FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.ShowInTaskbar = False
        Me.StartPosition = FormStartPosition.CenterScreen
        Me.TopMost = True
        Me.ClientSize = New Size(400, 190)
        Label1.Name = "Label1"
        Label1.SetBounds(20, 16, 360, 32)
        Label1.Font = New Font(Me.Font.FontFamily, 16, FontStyle.Bold)
        Label1.Text = "OBLARIX"
        Label2.Name = "Label2"
        Label2.SetBounds(20, 56, 360, 60)
        Label3.Name = "Label3"
        Label3.SetBounds(20, 120, 360, 20)
        Button1.Name = "Button1"
        Button1.SetBounds(305, 152, 75, 26)
        Button1.DialogResult = DialogResult.OK
        Controls.AddRange(New Control() {Label1, Label2, Label3, Button1})
        Me.AcceptButton = Button1
        Me.CancelButton = Button1
    End Sub

    Private Sub Frm_About_VisibleChanged(ByVal sender As Object, ByVal e As EventArgs) Handles Me.VisibleChanged
        If Not Visible Then Exit Sub
        Dim chinese As Boolean = (Val(InitValue(1)) = 0)
        Me.Text = Info(ParaSet.info_Text.关于) & " OBLARIX"
        Label2.Text = IIf(chinese,
            "HGM7110/7120、HGM7110A/7120A、HGM7210/7220、HGM7211/7221 及 HGM7110-DC 发电机组控制器的配置、监控与校准软件。",
            "Configuration, monitoring and calibration of the HGM7110/7120, HGM7110A/7120A, HGM7210/7220, HGM7211/7221 and HGM7110-DC genset controllers.")
        Label3.Text = IIf(chinese, "版本：V", "Version: V") & Application.ProductVersion
        Button1.Text = IIf(chinese, "确定", "OK")
    End Sub

    Private Sub Button1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

    ' FrmMain was disabled while this window is up: give it back (without making a main window
    ' where there is none, as My.Forms' FrmMain would).
    Private Sub Frm_About_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
        For Each f As Form In Application.OpenForms
            If TypeOf f Is FrmMain Then
                f.Enabled = True
                f.Activate()
            End If
        Next
    End Sub

End Class
