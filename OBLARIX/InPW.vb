''' <summary>
''' 输入操作密码：按 OperatePW(,) 设置操作权限 OperatePower。
''' </summary>
''' <remarks>
''' The levels its callers test:
''' 1 = engineer (OperatePW(1, 0)): everything;
''' 2 = technician 1 (OperatePW(0, 0)): write the configuration, clear the event log, change its own
'''     password, but not write calibration data (that asks again at level 2);
''' 3 = technician 2 (OperatePW(0, 1)): write calibration data, clear the event log, change its own
'''     password, but not write the configuration (that asks again at level 3).
''' 0 = none. A wrong or empty password is refused and leaves OperatePower as it was; closing the
''' window (X, Cancel or Esc) gives DialogResult.Cancel.
''' </remarks>
Public Class InPW
    Inherits System.Windows.Forms.Form

    Public Const PowerEngineer As Byte = 1
    Public Const PowerTechnician1 As Byte = 2
    Public Const PowerTechnician2 As Byte = 3

    Friend WithEvents Label1 As New Label
    Friend WithEvents TextBox1 As New TextBox
    Friend WithEvents Button1 As New Button
    Friend WithEvents Button2 As New Button

    Public Sub New()
        Me.Name = "InPW"
        Me.FormBorderStyle = FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.ShowInTaskbar = False
        Me.StartPosition = FormStartPosition.CenterScreen
        Me.ClientSize = New Size(300, 120)
        Label1.Name = "Label1"
        Label1.SetBounds(16, 16, 268, 20)
        TextBox1.Name = "TextBox1"
        TextBox1.SetBounds(16, 40, 268, 22)
        TextBox1.PasswordChar = "*"c
        TextBox1.MaxLength = 20
        Button1.Name = "Button1"
        Button1.SetBounds(128, 80, 75, 26)
        Button2.Name = "Button2"
        Button2.SetBounds(209, 80, 75, 26)
        Button2.DialogResult = DialogResult.Cancel
        Controls.AddRange(New Control() {Label1, TextBox1, Button1, Button2})
        Me.AcceptButton = Button1
        Me.CancelButton = Button2
    End Sub

    ''' <summary>The level a password gives (see the class remarks), 0 when it matches none or is empty.</summary>
    Public Shared Function PowerOf(ByVal password As String) As Byte
        If String.IsNullOrEmpty(password) Then Return 0
        If password = OperatePW(1, 0) Then Return PowerEngineer
        If password = OperatePW(0, 0) Then Return PowerTechnician1
        If password = OperatePW(0, 1) Then Return PowerTechnician2
        Return 0
    End Function

    ' Each showing starts empty and in the language chosen now (the default instance is shown again and again).
    Private Sub InPW_VisibleChanged(ByVal sender As Object, ByVal e As EventArgs) Handles Me.VisibleChanged
        If Not Visible Then Exit Sub
        ' Mono keeps the last DialogResult when a form is shown again: closing it with X would
        ' then give the old OK instead of Cancel.
        Me.DialogResult = DialogResult.None
        Dim chinese As Boolean = (Val(InitValue(1)) = 0)
        Me.Text = IIf(chinese, "操作权限", "Operate Permission")
        Label1.Text = IIf(chinese, "请输入操作密码：", "Enter the password:")
        Button1.Text = IIf(chinese, "确定", "OK")
        Button2.Text = IIf(chinese, "取消", "Cancel")
        TextBox1.Text = ""
        TextBox1.Focus()
    End Sub

    Private Sub Button1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button1.Click
        Dim power As Byte = PowerOf(TextBox1.Text)
        If power = 0 Then
            MsgBox(Info(ParaSet.info_Text.密码错误或无权操作), MsgBoxStyle.Exclamation, Info(ParaSet.info_Text.提示))
            TextBox1.Text = ""
            TextBox1.Focus()
            Exit Sub
        End If
        OperatePower = power
        Me.DialogResult = DialogResult.OK
    End Sub

End Class
