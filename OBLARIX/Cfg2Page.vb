''' <summary>
''' Additions to ConfigPage that the part-2 pages (inputs, sensors, outputs, alternative
''' configurations, HGM7110-DC battery) use: grid groups (one row per input or curve point), the
''' model's output function list, and a hook after loading.
''' </summary>
Public Class Cfg2Page
    Inherits ConfigPage

    ''' <summary>
    ''' An empty group (AddGroup) whose table takes columns cells a row; cells are added with
    ''' AddCell and AddHeader, left to right.
    ''' </summary>
    Protected Function AddGrid(ByVal parent As Control, ByVal title As String, ByVal columns As Integer) As TableLayoutPanel
        Dim box As GroupBox = AddGroup(parent, title)
        Dim t As TableLayoutPanel = CType(box.Controls(0), TableLayoutPanel)
        t.ColumnCount = columns
        Return t
    End Function

    ''' <summary>
    ''' Adds one label cell for each text.
    ''' </summary>
    Protected Shared Sub AddHeader(ByVal t As TableLayoutPanel, ByVal ParamArray texts() As String)
        For Each s As String In texts
            Dim lb As New Label
            lb.Text = s
            lb.AutoSize = True
            lb.Anchor = AnchorStyles.Left
            t.Controls.Add(lb)
        Next
    End Sub

    ''' <summary>
    ''' Registers the item (AddItem) and puts its control in the next cell.
    ''' </summary>
    Protected Function AddCell(ByVal t As TableLayoutPanel, ByVal it As ConfigItem, Optional ByVal width As Integer = 0) As Control
        AddItem(it)
        If width > 0 Then it.Control.Width = width
        it.Control.Anchor = AnchorStyles.Left
        it.Control.Margin = New Padding(3, 2, 3, 2)
        t.Controls.Add(it.Control)
        Return it.Control
    End Function

    ''' <summary>
    ''' An output function: HGM7110-DC has its own list (Output7110DC_C), the other models Output_C
    ''' (PrintExcel, exact match on the model name).
    ''' </summary>
    Protected Shared Function OutputChoice(ByVal index As Integer) As ConfigItem
        If InitValue(0) = C_Type.HGM7110DC Then Return Choice(index, Output7110DC_C, Output7110DC_E)
        Return Choice(index, Output_C, Output_E)
    End Function

    ''' <summary>
    ''' Runs after every LoadItems, for states that depend on the loaded values.
    ''' </summary>
    Protected Overridable Sub AfterLoad()
    End Sub

    Public Overrides Sub LoadItems()
        MyBase.LoadItems()
        AfterLoad()
    End Sub

    ''' <summary>
    ''' The groups wrap left to right across the page (scrolling when they don't fit) instead of
    ''' one tall column: Mono leaves a page much taller than the window partly unpainted. The
    ''' page then takes the window's size (maximized) rather than its content's (AutoSize).
    ''' </summary>
    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
        MyBase.OnLoad(e)
        AutoSize = False
        WrapFlow(Me)
    End Sub

    Protected Shared Sub WrapFlow(ByVal parent As Control)
        Dim flow As FlowLayoutPanel = TryCast(parent.Controls("ConfigFlow"), FlowLayoutPanel)
        If flow Is Nothing Then Exit Sub
        flow.AutoSize = False
        flow.FlowDirection = FlowDirection.LeftToRight
        flow.WrapContents = True
        flow.AutoScroll = True
        flow.Dock = DockStyle.Fill
    End Sub

End Class
