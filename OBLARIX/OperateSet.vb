''' <summary>
''' 修改操作密码（OperatePW(,)）。由“选项 > 操作权限”在 InPW 之后打开。
''' </summary>
''' <remarks>
''' The engineer (OperatePower 1) may change all three passwords, a technician only his own. The new
''' password is typed twice, must not be empty, and is kept at once in My.Settings by SaveConfig.
''' </remarks>
Public Class OperateSet
    Inherits System.Windows.Forms.Form

    Friend WithEvents Label1 As New Label
    Friend WithEvents Label2 As New Label
    Friend WithEvents Label3 As New Label
    Friend WithEvents ComboBox1 As New ComboBox
    Friend WithEvents TextBox1 As New TextBox
    Friend WithEvents TextBox2 As New TextBox
    Friend WithEvents Button1 As New Button
    Friend WithEvents Button2 As New Button

    ''' <summary>Roles whose password this window can change, in ComboBox1's order: slots of OperatePW.</summary>
    Private ReadOnly roles As New List(Of Integer())

    Public Sub New()
        Me.Name = "OperateSet"
        Me.FormBorderStyle = FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.ShowInTaskbar = False
        Me.StartPosition = FormStartPosition.CenterScreen
        Me.ClientSize = New Size(320, 160)
        Label1.Name = "Label1" : Label1.SetBounds(16, 19, 110, 20)
        Label2.Name = "Label2" : Label2.SetBounds(16, 51, 110, 20)
        Label3.Name = "Label3" : Label3.SetBounds(16, 83, 110, 20)
        ComboBox1.Name = "ComboBox1" : ComboBox1.SetBounds(130, 16, 174, 22)
        ComboBox1.DropDownStyle = ComboBoxStyle.DropDownList
        TextBox1.Name = "TextBox1" : TextBox1.SetBounds(130, 48, 174, 22)
        TextBox2.Name = "TextBox2" : TextBox2.SetBounds(130, 80, 174, 22)
        For Each t As TextBox In New TextBox() {TextBox1, TextBox2}
            t.PasswordChar = "*"c
            t.MaxLength = 20
        Next
        Button1.Name = "Button1" : Button1.SetBounds(148, 120, 75, 26)
        Button2.Name = "Button2" : Button2.SetBounds(229, 120, 75, 26)
        Button2.DialogResult = DialogResult.Cancel
        Controls.AddRange(New Control() {Label1, ComboBox1, Label2, TextBox1, Label3, TextBox2, Button1, Button2})
        Me.AcceptButton = Button1
        Me.CancelButton = Button2
    End Sub

    ' Each showing lists the roles the present OperatePower may change, in the language chosen now.
    Private Sub OperateSet_VisibleChanged(ByVal sender As Object, ByVal e As EventArgs) Handles Me.VisibleChanged
        If Not Visible Then Exit Sub
        ' Mono keeps the last DialogResult when a form is shown again: closing it with X would
        ' then give the old OK instead of Cancel.
        Me.DialogResult = DialogResult.None
        Dim chinese As Boolean = (Val(InitValue(1)) = 0)
        Me.Text = IIf(chinese, "修改密码", "Change Password")
        Label1.Text = IIf(chinese, "用户：", "User:")
        Label2.Text = IIf(chinese, "新密码：", "New password:")
        Label3.Text = IIf(chinese, "确认新密码：", "Confirm:")
        Button1.Text = IIf(chinese, "修改", "Change")
        Button2.Text = IIf(chinese, "取消", "Cancel")
        roles.Clear()
        ComboBox1.Items.Clear()
        If OperatePower = InPW.PowerEngineer OrElse OperatePower = InPW.PowerTechnician1 Then
            roles.Add(New Integer() {0, 0})
            ComboBox1.Items.Add(IIf(chinese, "技术员1", "Technician 1"))
        End If
        If OperatePower = InPW.PowerEngineer OrElse OperatePower = InPW.PowerTechnician2 Then
            roles.Add(New Integer() {0, 1})
            ComboBox1.Items.Add(IIf(chinese, "技术员2", "Technician 2"))
        End If
        If OperatePower = InPW.PowerEngineer Then
            roles.Add(New Integer() {1, 0})
            ComboBox1.Items.Add(IIf(chinese, "工程师", "Engineer"))
        End If
        If ComboBox1.Items.Count > 0 Then ComboBox1.SelectedIndex = 0
        Button1.Enabled = ComboBox1.Items.Count > 0
        TextBox1.Text = ""
        TextBox2.Text = ""
        TextBox1.Focus()
    End Sub

    ''' <summary>
    ''' Sets the password of the role at <paramref name="roleIndex"/> (ComboBox1's order) and keeps it
    ''' in My.Settings. Returns Nothing when done, else the message that says why not.
    ''' </summary>
    Friend Function ChangePassword(ByVal roleIndex As Integer, ByVal newPassword As String, ByVal confirm As String) As String
        Dim chinese As Boolean = (Val(InitValue(1)) = 0)
        If roleIndex < 0 OrElse roleIndex >= roles.Count Then Return Info(ParaSet.info_Text.密码错误或无权操作)
        If String.IsNullOrEmpty(newPassword) Then Return IIf(chinese, "密码不能为空!", "The password must not be empty!")
        If newPassword <> confirm Then Return Info(ParaSet.info_Text.密码输入不一致)
        Dim slot As Integer() = roles(roleIndex)
        OperatePW(slot(0), slot(1)) = newPassword
        SaveConfig()
        Return Nothing
    End Function

    Private Sub Button1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button1.Click
        Dim message As String = ChangePassword(ComboBox1.SelectedIndex, TextBox1.Text, TextBox2.Text)
        If message IsNot Nothing Then
            MsgBox(message, MsgBoxStyle.Exclamation, Info(ParaSet.info_Text.提示))
            TextBox1.Text = ""
            TextBox2.Text = ""
            TextBox1.Focus()
            Exit Sub
        End If
        Me.DialogResult = DialogResult.OK
    End Sub

End Class
