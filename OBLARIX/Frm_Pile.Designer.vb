<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Pile
    Inherits System.Windows.Forms.Form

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

    Private components As System.ComponentModel.IContainer

    ''' <summary>GroupBox1 with nine rows: NameLabels(i) and ValueLabels(i).</summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.TmrDisplay = New System.Windows.Forms.Timer(Me.components)
        Me.SuspendLayout()
        Me.GroupBox1.Location = New System.Drawing.Point(8, 8)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(400, 250)
        Me.GroupBox1.TabStop = False
        For i As Integer = 0 To 8
            Me.NameLabels(i) = New System.Windows.Forms.Label
            Me.NameLabels(i).Location = New System.Drawing.Point(12, 24 + i * 24)
            Me.NameLabels(i).Size = New System.Drawing.Size(220, 20)
            Me.ValueLabels(i) = New System.Windows.Forms.Label
            Me.ValueLabels(i).Location = New System.Drawing.Point(240, 24 + i * 24)
            Me.ValueLabels(i).Size = New System.Drawing.Size(145, 20)
            Me.ValueLabels(i).TextAlign = System.Drawing.ContentAlignment.TopRight
            Me.GroupBox1.Controls.Add(Me.NameLabels(i))
            Me.GroupBox1.Controls.Add(Me.ValueLabels(i))
        Next
        Me.TmrDisplay.Interval = 500
        Me.ClientSize = New System.Drawing.Size(420, 270)
        Me.Controls.Add(Me.GroupBox1)
        Me.Name = "Frm_Pile"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend NameLabels(8) As System.Windows.Forms.Label
    Friend ValueLabels(8) As System.Windows.Forms.Label
    Friend WithEvents TmrDisplay As System.Windows.Forms.Timer
End Class
