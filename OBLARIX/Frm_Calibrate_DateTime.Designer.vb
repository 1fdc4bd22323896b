<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Calibrate_DateTime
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

    ''' <summary>
    ''' Groupbox1 run time and starts, Groupbox2 the controller clock, Groupbox3 the energy totals,
    ''' Groupbox4 the maintenance time left; each shows the module's value beside the new one and
    ''' has its own write button. Groupbox2 sits right above Groupbox3 and 4, so TreeViewEvents can
    ''' hide it and lift them by its height (type 7100 has no clock).
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.Groupbox1 = New System.Windows.Forms.GroupBox
        Me.Groupbox2 = New System.Windows.Forms.GroupBox
        Me.Groupbox3 = New System.Windows.Forms.GroupBox
        Me.Groupbox4 = New System.Windows.Forms.GroupBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.NumericUpDown1 = New System.Windows.Forms.NumericUpDown
        Me.NumericUpDown2 = New System.Windows.Forms.NumericUpDown
        Me.NumericUpDown3 = New System.Windows.Forms.NumericUpDown
        Me.NumericUpDown4 = New System.Windows.Forms.NumericUpDown
        Me.NumericUpDown5 = New System.Windows.Forms.NumericUpDown
        Me.NumericUpDown6 = New System.Windows.Forms.NumericUpDown
        Me.NumericUpDown7 = New System.Windows.Forms.NumericUpDown
        Me.DateTimePicker1 = New System.Windows.Forms.DateTimePicker
        Me.Button1 = New System.Windows.Forms.Button
        Me.Button2 = New System.Windows.Forms.Button
        Me.Button3 = New System.Windows.Forms.Button
        Me.Button4 = New System.Windows.Forms.Button
        Me.Button5 = New System.Windows.Forms.Button
        Me.TmrDisplay = New System.Windows.Forms.Timer(Me.components)
        Me.SuspendLayout()
        '
        'Groupbox1: Label1-3 names, Label4-6 module values, NumericUpDown1-3 new values, Button1
        '
        Me.Groupbox1.Location = New System.Drawing.Point(8, 8)
        Me.Groupbox1.Size = New System.Drawing.Size(600, 120)
        Me.Groupbox1.Name = "Groupbox1"
        Me.Groupbox1.TabStop = False
        Row(Me.Groupbox1, 0, Me.Label1, Me.Label4, Me.NumericUpDown1)
        Row(Me.Groupbox1, 1, Me.Label2, Me.Label5, Me.NumericUpDown2)
        Row(Me.Groupbox1, 2, Me.Label3, Me.Label6, Me.NumericUpDown3)
        Me.NumericUpDown1.Maximum = 65535
        Me.NumericUpDown2.Maximum = 59
        Me.NumericUpDown3.Maximum = 65535
        Me.Button1.Location = New System.Drawing.Point(490, 84)
        Me.Button1.Size = New System.Drawing.Size(100, 26)
        Me.Button1.Name = "Button1"
        Me.Groupbox1.Controls.Add(Me.Button1)
        '
        'Groupbox2: Label7 name, Label8 module clock, DateTimePicker1 new clock, Button5 (PC time), Button2
        '
        Me.Groupbox2.Location = New System.Drawing.Point(8, 134)
        Me.Groupbox2.Size = New System.Drawing.Size(600, 90)
        Me.Groupbox2.Name = "Groupbox2"
        Me.Groupbox2.TabStop = False
        Me.Label7.Location = New System.Drawing.Point(10, 24)
        Me.Label7.Size = New System.Drawing.Size(150, 20)
        Me.Label8.Location = New System.Drawing.Point(165, 24)
        Me.Label8.Size = New System.Drawing.Size(160, 20)
        Me.DateTimePicker1.Location = New System.Drawing.Point(330, 20)
        Me.DateTimePicker1.Size = New System.Drawing.Size(180, 24)
        Me.DateTimePicker1.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePicker1.CustomFormat = "yyyy-MM-dd HH:mm:ss"
        Me.DateTimePicker1.Name = "DateTimePicker1"
        Me.Button5.Location = New System.Drawing.Point(380, 54)
        Me.Button5.Size = New System.Drawing.Size(100, 26)
        Me.Button5.Name = "Button5"
        Me.Button2.Location = New System.Drawing.Point(490, 54)
        Me.Button2.Size = New System.Drawing.Size(100, 26)
        Me.Button2.Name = "Button2"
        Me.Groupbox2.Controls.Add(Me.Label7)
        Me.Groupbox2.Controls.Add(Me.Label8)
        Me.Groupbox2.Controls.Add(Me.DateTimePicker1)
        Me.Groupbox2.Controls.Add(Me.Button5)
        Me.Groupbox2.Controls.Add(Me.Button2)
        '
        'Groupbox3: Label9-11 names, Label12-14 module values, NumericUpDown4-6 new values, Button3
        '
        Me.Groupbox3.Location = New System.Drawing.Point(8, 230)
        Me.Groupbox3.Size = New System.Drawing.Size(600, 120)
        Me.Groupbox3.Name = "Groupbox3"
        Me.Groupbox3.TabStop = False
        Row(Me.Groupbox3, 0, Me.Label9, Me.Label12, Me.NumericUpDown4)
        Row(Me.Groupbox3, 1, Me.Label10, Me.Label13, Me.NumericUpDown5)
        Row(Me.Groupbox3, 2, Me.Label11, Me.Label14, Me.NumericUpDown6)
        For Each n As NumericUpDown In New NumericUpDown() {Me.NumericUpDown4, Me.NumericUpDown5, Me.NumericUpDown6}
            n.DecimalPlaces = 1
            n.Maximum = 214748364
        Next
        Me.Button3.Location = New System.Drawing.Point(490, 84)
        Me.Button3.Size = New System.Drawing.Size(100, 26)
        Me.Button3.Name = "Button3"
        Me.Groupbox3.Controls.Add(Me.Button3)
        '
        'Groupbox4: Label15 name, Label16 module value, NumericUpDown7 new value, Button4
        '
        Me.Groupbox4.Location = New System.Drawing.Point(8, 356)
        Me.Groupbox4.Size = New System.Drawing.Size(600, 90)
        Me.Groupbox4.Name = "Groupbox4"
        Me.Groupbox4.TabStop = False
        Row(Me.Groupbox4, 0, Me.Label15, Me.Label16, Me.NumericUpDown7)
        Me.NumericUpDown7.Maximum = 65535
        Me.Button4.Location = New System.Drawing.Point(490, 54)
        Me.Button4.Size = New System.Drawing.Size(100, 26)
        Me.Button4.Name = "Button4"
        Me.Groupbox4.Controls.Add(Me.Button4)
        '
        'TmrDisplay
        '
        Me.TmrDisplay.Interval = 500
        '
        'Frm_Calibrate_DateTime
        '
        Me.ClientSize = New System.Drawing.Size(620, 456)
        Me.Controls.Add(Me.Groupbox1)
        Me.Controls.Add(Me.Groupbox2)
        Me.Controls.Add(Me.Groupbox3)
        Me.Controls.Add(Me.Groupbox4)
        Me.Name = "Frm_Calibrate_DateTime"
        Me.ResumeLayout(False)

    End Sub

    ''' <summary>One row of a group box: name, module value, new value.</summary>
    Private Sub Row(ByVal box As GroupBox, ByVal r As Integer, ByVal name As Label, ByVal value As Label, ByVal edit As NumericUpDown)
        name.Location = New System.Drawing.Point(10, 24 + r * 28)
        name.Size = New System.Drawing.Size(150, 20)
        value.Location = New System.Drawing.Point(165, 24 + r * 28)
        value.Size = New System.Drawing.Size(160, 20)
        edit.Location = New System.Drawing.Point(330, 20 + r * 28)
        edit.Size = New System.Drawing.Size(140, 24)
        box.Controls.Add(name)
        box.Controls.Add(value)
        box.Controls.Add(edit)
    End Sub

    Friend WithEvents Groupbox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Groupbox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Groupbox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Groupbox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDown1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown3 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown4 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown5 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown6 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown7 As System.Windows.Forms.NumericUpDown
    Friend WithEvents DateTimePicker1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents TmrDisplay As System.Windows.Forms.Timer
End Class
