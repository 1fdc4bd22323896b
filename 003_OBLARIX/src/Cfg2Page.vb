''' <summary>
''' Base of the configuration pages of part 2 (digital inputs, sensors, relay outputs, alternative
''' configurations, HGM7110-DC battery). Each item of a page is bound to one IndataConfig entry (or
''' to a text of Config_string). The items are loaded when the page opens and when the program
''' toggles Enabled with ReadWriteFlag = True (after Open and after a module read), and stored back
''' when it toggles Enabled with ReadWriteFlag = False (before Save, Print and Write) and when the
''' page closes. An Enabled change that only follows the main window (FrmMain.Enabled around a
''' dialog) is not such a toggle and is ignored.
''' </summary>
Public Class Cfg2Page
    Inherits System.Windows.Forms.Form

    Private ReadOnly Loaders As New List(Of System.Action)
    Private ReadOnly Storers As New List(Of System.Action)
    Private FromParent As Boolean
    Private Built As Boolean
    ''' <summary>
    ''' The bound control of each IndataConfig index on this page.
    ''' </summary>
    Friend ReadOnly Items As New Dictionary(Of Integer, Control)
    ''' <summary>
    ''' True while the items are being filled from IndataConfig.
    ''' </summary>
    Protected Loading As Boolean

    ''' <summary>
    ''' Pages add their items here; it runs once, at Load, when the model and language are known.
    ''' </summary>
    Protected Overridable Sub BuildItems()
    End Sub

    ''' <summary>
    ''' Runs after the items were loaded, for states that depend on several items.
    ''' </summary>
    Protected Overridable Sub AfterLoad()
    End Sub

    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
        If Not Built Then
            Built = True
            SuspendLayout()
            BuildItems()
            ResumeLayout(True)
        End If
        LoadItems()
        MyBase.OnLoad(e)
    End Sub

    Protected Overrides Sub OnParentEnabledChanged(ByVal e As System.EventArgs)
        FromParent = True
        Try
            MyBase.OnParentEnabledChanged(e)
        Finally
            FromParent = False
        End Try
    End Sub

    Protected Overrides Sub OnEnabledChanged(ByVal e As System.EventArgs)
        MyBase.OnEnabledChanged(e)
        If FromParent Or Not Built Or IsDisposed Then Exit Sub
        If Enabled Then
            If ReadWriteFlag Then
                LoadItems()
            Else
                StoreItems()
            End If
        End If
    End Sub

    Protected Overrides Sub OnFormClosing(ByVal e As System.Windows.Forms.FormClosingEventArgs)
        If Built Then StoreItems()
        MyBase.OnFormClosing(e)
    End Sub

    Public Sub LoadItems()
        Loading = True
        Try
            For Each a As System.Action In Loaders
                a()
            Next
        Finally
            Loading = False
        End Try
        AfterLoad()
    End Sub

    Public Sub StoreItems()
        For Each a As System.Action In Storers
            a()
        Next
    End Sub

#Region "Items"
    ''' <summary>
    ''' The Chinese text when InitValue(1) is 0, else the English one.
    ''' </summary>
    Protected Shared Function L(ByVal cn As String, ByVal en As String) As String
        Return IIf(InitValue(1) = 0, cn, en)
    End Function

    Protected Shared Function L(ByVal cn() As String, ByVal en() As String) As String()
        Return IIf(InitValue(1) = 0, cn, en)
    End Function

    ''' <summary>
    ''' A wrapping flow panel that fills the page and holds its groups.
    ''' </summary>
    Protected Function NewBody() As FlowLayoutPanel
        Dim body As New FlowLayoutPanel
        body.Dock = DockStyle.Fill
        body.AutoScroll = True
        body.WrapContents = True
        body.FlowDirection = FlowDirection.LeftToRight
        Controls.Add(body)
        Return body
    End Function

    ''' <summary>
    ''' A captioned group on the body with a two-column table (name, value) inside.
    ''' </summary>
    Protected Function NewGroup(ByVal body As Control, ByVal caption As String, Optional ByVal columns As Integer = 2) As TableLayoutPanel
        Dim gb As New GroupBox
        gb.Text = caption
        gb.AutoSize = True
        gb.AutoSizeMode = AutoSizeMode.GrowAndShrink
        gb.Padding = New Padding(6, 3, 6, 6)
        gb.Margin = New Padding(6)
        Dim t As New TableLayoutPanel
        t.AutoSize = True
        t.AutoSizeMode = AutoSizeMode.GrowAndShrink
        t.ColumnCount = columns
        t.Dock = DockStyle.Fill
        gb.Controls.Add(t)
        body.Controls.Add(gb)
        Return t
    End Function

    Private Shared Sub AddRow(ByVal t As TableLayoutPanel, ByVal caption As String, ByVal c As Control)
        Dim lb As New Label
        lb.Text = caption
        lb.AutoSize = True
        lb.Anchor = AnchorStyles.Left
        lb.Margin = New Padding(3, 6, 3, 3)
        t.Controls.Add(lb)
        t.Controls.Add(c)
    End Sub

    Protected Function AddCombo(ByVal t As TableLayoutPanel, ByVal caption As String, ByVal index As Integer, ByVal choices() As String, Optional ByVal width As Integer = 200) As ComboBox
        Dim c As New ComboBox
        c.DropDownStyle = ComboBoxStyle.DropDownList
        c.Width = width
        c.Items.AddRange(choices)
        AddRow(t, caption, c)
        BindCombo(c, index)
        Return c
    End Function

    Protected Function AddNum(ByVal t As TableLayoutPanel, ByVal caption As String, ByVal index As Integer, ByVal min As Decimal, ByVal max As Decimal, Optional ByVal scale As Decimal = 1D, Optional ByVal signed As Boolean = False) As NumericUpDown
        Dim n As New NumericUpDown
        AddRow(t, caption, n)
        BindNum(n, index, min, max, scale, signed)
        Return n
    End Function

    Protected Function AddCheck(ByVal t As TableLayoutPanel, ByVal caption As String, ByVal index As Integer) As CheckBox
        Dim c As New CheckBox
        c.AutoSize = True
        c.Text = L("使能", "Enable")
        AddRow(t, caption, c)
        BindCheck(c, index)
        Return c
    End Function

    Protected Function AddText(ByVal t As TableLayoutPanel, ByVal caption As String, ByVal getter As Func(Of String), ByVal setter As System.Action(Of String), Optional ByVal maxByte As Integer = 20) As TextBox
        Dim x As New TextBox
        x.Width = 200
        AddRow(t, caption, x)
        BindText(x, getter, setter, maxByte)
        Return x
    End Function

    ''' <summary>
    ''' The combo's position is the stored value. A stored value past the list shows no choice and
    ''' is kept as it is when stored.
    ''' </summary>
    Protected Sub BindCombo(ByVal c As ComboBox, ByVal index As Integer)
        Items(index) = c
        Loaders.Add(Sub()
                        Dim v As Integer = IndataConfig(index)
                        c.SelectedIndex = IIf(v < c.Items.Count, v, -1)
                    End Sub)
        Storers.Add(Sub()
                        If c.SelectedIndex >= 0 Then IndataConfig(index) = CUShort(c.SelectedIndex)
                    End Sub)
    End Sub

    ''' <summary>
    ''' Shown value = stored value x scale (0.1 shows tenths); signed reads the word as Int16.
    ''' </summary>
    Protected Sub BindNum(ByVal n As NumericUpDown, ByVal index As Integer, ByVal min As Decimal, ByVal max As Decimal, Optional ByVal scale As Decimal = 1D, Optional ByVal signed As Boolean = False)
        Items(index) = n
        n.Width = 100
        n.TextAlign = HorizontalAlignment.Right
        If scale < 1D Then n.DecimalPlaces = CInt(Math.Round(-Math.Log10(scale)))
        n.Increment = scale
        n.Minimum = min
        n.Maximum = max
        Loaders.Add(Sub()
                        Dim v As Decimal = IIf(signed, CDec(Common.Cint16(IndataConfig(index))), CDec(IndataConfig(index))) * scale
                        n.Value = Math.Min(Math.Max(v, n.Minimum), n.Maximum)
                    End Sub)
        Storers.Add(Sub()
                        Dim raw As Integer = CInt(Math.Round(n.Value / scale))
                        If raw < 0 Then raw += 65536
                        IndataConfig(index) = CUShort(raw And &HFFFF)
                    End Sub)
    End Sub

    Protected Sub BindCheck(ByVal c As CheckBox, ByVal index As Integer)
        Items(index) = c
        Loaders.Add(Sub() c.Checked = (IndataConfig(index) <> 0))
        Storers.Add(Sub() IndataConfig(index) = IIf(c.Checked, 1US, 0US))
    End Sub

    ''' <summary>
    ''' A name text held in Config_string; its length is held to maxByte bytes (ChkTxtMaxByte).
    ''' </summary>
    Protected Sub BindText(ByVal x As TextBox, ByVal getter As Func(Of String), ByVal setter As System.Action(Of String), Optional ByVal maxByte As Integer = 20)
        AddHandler x.TextChanged, Sub(sender As Object, e As EventArgs) ChkTxtMaxByte(sender, maxByte)
        Loaders.Add(Sub() x.Text = getter())
        Storers.Add(Sub() setter(x.Text))
    End Sub

    ''' <summary>
    ''' The output functions of the model: HGM7110-DC has its own list (PrintExcel, exact match).
    ''' </summary>
    Protected Shared Function OutputChoices() As String()
        If InitValue(0) = C_Type.HGM7110DC Then Return L(Output7110DC_C, Output7110DC_E)
        Return L(Output_C, Output_E)
    End Function

    ''' <summary>
    ''' Check box k is bit k of the entry.
    ''' </summary>
    Protected Sub BindBits(ByVal boxes() As CheckBox, ByVal index As Integer)
        If boxes.Length > 0 Then Items(index) = boxes(0)
        Loaders.Add(Sub()
                        For k As Integer = 0 To boxes.Length - 1
                            boxes(k).Checked = ((IndataConfig(index) >> k) And 1) <> 0
                        Next
                    End Sub)
        Storers.Add(Sub()
                        Dim v As Integer = IndataConfig(index)
                        For k As Integer = 0 To boxes.Length - 1
                            If boxes(k).Checked Then v = v Or (1 << k) Else v = v And Not (1 << k)
                        Next
                        IndataConfig(index) = CUShort(v And &HFFFF)
                    End Sub)
    End Sub
#End Region

End Class
