<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class IpAddr
    Inherits System.Windows.Forms.UserControl

    'UserControl 重写 Dispose，以清理组件列表。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.IpPart1 = New System.Windows.Forms.TextBox
        Me.IpPart2 = New System.Windows.Forms.TextBox
        Me.IpPart3 = New System.Windows.Forms.TextBox
        Me.IpPart4 = New System.Windows.Forms.TextBox
        Me.IpDot1 = New System.Windows.Forms.Label
        Me.IpDot2 = New System.Windows.Forms.Label
        Me.IpDot3 = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'IpPart1
        '
        Me.IpPart1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.IpPart1.Location = New System.Drawing.Point(2, 3)
        Me.IpPart1.MaxLength = 3
        Me.IpPart1.Name = "IpPart1"
        Me.IpPart1.Size = New System.Drawing.Size(24, 14)
        Me.IpPart1.TabIndex = 0
        Me.IpPart1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'IpDot1
        '
        Me.IpDot1.BackColor = System.Drawing.SystemColors.Window
        Me.IpDot1.Location = New System.Drawing.Point(26, 0)
        Me.IpDot1.Name = "IpDot1"
        Me.IpDot1.Size = New System.Drawing.Size(6, 18)
        Me.IpDot1.Text = "."
        Me.IpDot1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'IpPart2
        '
        Me.IpPart2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.IpPart2.Location = New System.Drawing.Point(32, 3)
        Me.IpPart2.MaxLength = 3
        Me.IpPart2.Name = "IpPart2"
        Me.IpPart2.Size = New System.Drawing.Size(24, 14)
        Me.IpPart2.TabIndex = 1
        Me.IpPart2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'IpDot2
        '
        Me.IpDot2.BackColor = System.Drawing.SystemColors.Window
        Me.IpDot2.Location = New System.Drawing.Point(56, 0)
        Me.IpDot2.Name = "IpDot2"
        Me.IpDot2.Size = New System.Drawing.Size(6, 18)
        Me.IpDot2.Text = "."
        Me.IpDot2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'IpPart3
        '
        Me.IpPart3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.IpPart3.Location = New System.Drawing.Point(62, 3)
        Me.IpPart3.MaxLength = 3
        Me.IpPart3.Name = "IpPart3"
        Me.IpPart3.Size = New System.Drawing.Size(24, 14)
        Me.IpPart3.TabIndex = 2
        Me.IpPart3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'IpDot3
        '
        Me.IpDot3.BackColor = System.Drawing.SystemColors.Window
        Me.IpDot3.Location = New System.Drawing.Point(86, 0)
        Me.IpDot3.Name = "IpDot3"
        Me.IpDot3.Size = New System.Drawing.Size(6, 18)
        Me.IpDot3.Text = "."
        Me.IpDot3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'IpPart4
        '
        Me.IpPart4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.IpPart4.Location = New System.Drawing.Point(92, 3)
        Me.IpPart4.MaxLength = 3
        Me.IpPart4.Name = "IpPart4"
        Me.IpPart4.Size = New System.Drawing.Size(24, 14)
        Me.IpPart4.TabIndex = 3
        Me.IpPart4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'IpAddr
        '
        Me.BackColor = System.Drawing.SystemColors.Window
        Me.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Controls.Add(Me.IpPart1)
        Me.Controls.Add(Me.IpDot1)
        Me.Controls.Add(Me.IpPart2)
        Me.Controls.Add(Me.IpDot2)
        Me.Controls.Add(Me.IpPart3)
        Me.Controls.Add(Me.IpDot3)
        Me.Controls.Add(Me.IpPart4)
        Me.Name = "IpAddr"
        Me.Size = New System.Drawing.Size(122, 22)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents IpPart1 As System.Windows.Forms.TextBox
    Friend WithEvents IpPart2 As System.Windows.Forms.TextBox
    Friend WithEvents IpPart3 As System.Windows.Forms.TextBox
    Friend WithEvents IpPart4 As System.Windows.Forms.TextBox
    Friend WithEvents IpDot1 As System.Windows.Forms.Label
    Friend WithEvents IpDot2 As System.Windows.Forms.Label
    Friend WithEvents IpDot3 As System.Windows.Forms.Label

End Class
