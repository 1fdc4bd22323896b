Imports System.Text

''' <summary>
''' Shared base of the configuration pages (Frm_Mains, Frm_StateDelay, ... Frm_Input, ...).
'''
''' API (kept stable; additions only):
'''
''' A page inherits ConfigPage and overrides BuildPage, where it lays out its items:
'''     Protected Overrides Sub BuildPage()
'''         AddGroup(Me, "title", Num(3), Choice(0, MainsType_C, MainsType_E), Check(5), ...)
'''     End Sub
''' BuildPage runs once, on Load, after the caller (FrmMain.TreeViewEvents) has set up the page
''' (panel visibility, check-box captions, labels), and before the first LoadItems.
'''
''' Item builders (Shared, each returns a ConfigItem; the item's name defaults to GetName(index),
''' the table Initial_Value.Fun_Name_init fills in the current language):
'''     Num(index, scale, min, max, unit)   NumericUpDown; IndataConfig(index) = value * 10^scale;
'''                                         min/max in shown units (defaults 0 .. 65535 / 10^scale)
'''     NumS(index, scale, min, max, unit)  the same for a signed (Int16) word
'''     Choice(index, namesC(), namesE())   drop-down list; the stored value is the list position
'''                                         (a value outside the list shows blank and is kept)
'''     Check(index)                        check box; ticked = 1, clear = 0
'''     Bit(index, bit)                     check box for one bit of IndataConfig(index)
'''     TextItem(getter, setter, maxByte)   text box for text held outside IndataConfig (for
'''                                         example Config_string fields), length checked with
'''                                         ChkTxtMaxByte(maxByte)
'''     Bytes(index, maxByte)               text packed into IndataConfig from index, two bytes a
'''                                         word, high byte first, padded with spaces
''' ConfigItem modifiers (each returns the item, so they chain):
'''     .V86()                  the index is into IndataConfig_V86 instead of IndataConfig
'''     .Named(c, e)            name in Chinese / English instead of GetName(index)
'''     .WithUnit(u)            unit text shown after the control
'''     .When(Func(Of Boolean)) the item is laid out (and so loaded and stored) only when this
'''                             gives True at BuildPage (model or firmware gates)
'''     .Bind(control)          use an existing control (for example a designer CheckBox whose
'''                             caption a caller sets) instead of creating one; its row shows no
'''                             name label
''' ConfigItem members: Index, Kind, Control (the control showing the value, after AddGroup),
''' Name, Scale, Min, Max, Unit, Signed, IsV86, BitNo, MaxByte, Choices.
'''
''' Layout: AddGroup(parent, title, items...) adds a GroupBox (title "" = a plain box) holding one
''' row per item (name | control | unit) to parent, stacked top-down in a FlowLayoutPanel that it
''' creates in parent on first use; parent may be the page (Me) or any Panel on it. It returns
''' the GroupBox. Items can also be registered without layout by AddItem(item) (the page places
''' item.Control itself, created by NewControl(item) when it is Nothing).
'''
''' Data: LoadItems() copies IndataConfig / IndataConfig_V86 / getters into the controls,
''' StoreItems() copies the controls back (only after a LoadItems, so a page never shown writes
''' nothing). Both are Overridable (call MyBase). They run: LoadItems on Load; when Enabled goes
''' False -> True, LoadItems if ReadWriteFlag is True (after Open and after a module read) else
''' StoreItems (before Save, Print and Write); StoreItems on FormClosing (FrmMain closes `fr` on
''' every tree click). A page with its own data (outside the items) overrides both.
''' Items (all registered items), FindItem(index[, v86]) give access, for tests as well.
'''
''' Helpers (Shared): IsChinese (InitValue(1) = 0), Pick(c, e), ModelIs(ParamArray models),
''' ItemName(index), Pow10(scale).
''' </summary>
Public Class ConfigPage
    Inherits System.Windows.Forms.Form

    Public Enum ItemKind
        Number
        Choice
        Check
        Bit
        Text
        Bytes
    End Enum

    ''' <summary>One configuration value and the control that shows it.</summary>
    Public Class ConfigItem
        Public Index As Integer
        Public Kind As ItemKind
        Public Control As Control
        Public NameC, NameE As String
        Public Scale As Integer
        Public Min, Max As Decimal
        Public Unit As String = ""
        Public Signed As Boolean
        Public IsV86 As Boolean
        Public BitNo As Integer
        Public MaxByte As Integer
        Public ChoicesC, ChoicesE As String()
        Public Getter As Func(Of String)
        Public Setter As Action(Of String)
        Public Condition As Func(Of Boolean)

        ''' <summary>The name in the current language: Named(c, e) if given, else GetName(Index).</summary>
        Public ReadOnly Property Name As String
            Get
                If NameC IsNot Nothing OrElse NameE IsNot Nothing Then Return Pick(NameC, NameE)
                Return ItemName(Index)
            End Get
        End Property

        Public ReadOnly Property Choices As String()
            Get
                Return If(IsChinese(), ChoicesC, If(ChoicesE, ChoicesC))
            End Get
        End Property

        Public Function V86() As ConfigItem
            IsV86 = True
            Return Me
        End Function
        Public Function Named(ByVal c As String, ByVal e As String) As ConfigItem
            NameC = c : NameE = e
            Return Me
        End Function
        Public Function WithUnit(ByVal u As String) As ConfigItem
            Unit = u
            Return Me
        End Function
        Public Function [When](ByVal cond As Func(Of Boolean)) As ConfigItem
            Condition = cond
            Return Me
        End Function
        Public Function Bind(ByVal ctl As Control) As ConfigItem
            Control = ctl
            Return Me
        End Function
    End Class

    Private ReadOnly _items As New List(Of ConfigItem)
    Private _built As Boolean
    Private _loaded As Boolean
    Private _ownToggle As Boolean

    ''' <summary>Every item registered by AddGroup / AddItem, in order.</summary>
    Public ReadOnly Property Items As List(Of ConfigItem)
        Get
            Return _items
        End Get
    End Property

    ''' <summary>The registered item for an index (of IndataConfig, or of IndataConfig_V86 when v86), or Nothing.</summary>
    Public Function FindItem(ByVal index As Integer, Optional ByVal v86 As Boolean = False) As ConfigItem
        For Each it In _items
            If it.Index = index AndAlso it.IsV86 = v86 AndAlso it.Kind <> ItemKind.Text Then Return it
        Next
        Return Nothing
    End Function

#Region "Builders"
    Public Shared Function Num(ByVal index As Integer, Optional ByVal scale As Integer = 0, Optional ByVal min As Decimal = 0, Optional ByVal max As Decimal = -1, Optional ByVal unit As String = "") As ConfigItem
        Return New ConfigItem With {.Index = index, .Kind = ItemKind.Number, .Scale = scale, .Min = min,
                                    .Max = If(max < 0, 65535D / Pow10(scale), max), .Unit = unit}
    End Function
    Public Shared Function NumS(ByVal index As Integer, Optional ByVal scale As Integer = 0, Optional ByVal min As Decimal = -32768, Optional ByVal max As Decimal = 32767, Optional ByVal unit As String = "") As ConfigItem
        Dim it = Num(index, scale, min, max, unit)
        it.Signed = True
        Return it
    End Function
    Public Shared Function Choice(ByVal index As Integer, ByVal namesC As String(), Optional ByVal namesE As String() = Nothing) As ConfigItem
        Return New ConfigItem With {.Index = index, .Kind = ItemKind.Choice, .ChoicesC = namesC, .ChoicesE = namesE}
    End Function
    Public Shared Function Check(ByVal index As Integer) As ConfigItem
        Return New ConfigItem With {.Index = index, .Kind = ItemKind.Check}
    End Function
    Public Shared Function Bit(ByVal index As Integer, ByVal bitNo As Integer) As ConfigItem
        Return New ConfigItem With {.Index = index, .Kind = ItemKind.Bit, .BitNo = bitNo}
    End Function
    Public Shared Function TextItem(ByVal getter As Func(Of String), ByVal setter As Action(Of String), Optional ByVal maxByte As Integer = 20) As ConfigItem
        Return New ConfigItem With {.Index = -1, .Kind = ItemKind.Text, .Getter = getter, .Setter = setter, .MaxByte = maxByte}
    End Function
    Public Shared Function Bytes(ByVal index As Integer, ByVal maxByte As Integer) As ConfigItem
        Return New ConfigItem With {.Index = index, .Kind = ItemKind.Bytes, .MaxByte = maxByte}
    End Function
#End Region

#Region "Helpers"
    Public Shared Function IsChinese() As Boolean
        Return Val(InitValue(1)) = 0
    End Function
    Public Shared Function Pick(ByVal c As String, ByVal e As String) As String
        Return If(IsChinese(), c, e)
    End Function
    Public Shared Function ModelIs(ByVal ParamArray models As String()) As Boolean
        Return Array.IndexOf(models, InitValue(0)) >= 0
    End Function
    Public Shared Function Pow10(ByVal scale As Integer) As Decimal
        Dim p As Decimal = 1
        For i = 1 To scale
            p *= 10
        Next
        Return p
    End Function

    Private Shared _namesLanguage As String
    ''' <summary>GetName(index) in the current language (Fun_Name_init is run again when the language changed).</summary>
    Public Shared Function ItemName(ByVal index As Integer) As String
        If GetName Is Nothing OrElse GetName.Length < 988 OrElse GetName(0) Is Nothing OrElse _namesLanguage <> InitValue(1) Then
            Initial_Value.Fun_Name_init()
            _namesLanguage = InitValue(1)
        End If
        If index < 0 OrElse index >= GetName.Length Then Return ""
        Return If(GetName(index), "")
    End Function
#End Region

#Region "Layout"
    ''' <summary>Override to lay out the page's items (AddGroup / AddItem). Runs once, on Load.</summary>
    Protected Overridable Sub BuildPage()
    End Sub

    ''' <summary>Registers an item without laying it out; creates its control if it has none.</summary>
    Protected Function AddItem(ByVal it As ConfigItem) As ConfigItem
        If it.Control Is Nothing Then it.Control = NewControl(it)
        _items.Add(it)
        Return it
    End Function

    ''' <summary>Creates the control that fits the item's kind.</summary>
    Protected Overridable Function NewControl(ByVal it As ConfigItem) As Control
        Select Case it.Kind
            Case ItemKind.Number
                Dim n As New NumericUpDown With {.DecimalPlaces = it.Scale, .Increment = 1D / Pow10(it.Scale),
                                                 .Minimum = it.Min, .Maximum = it.Max, .Width = 100}
                Return n
            Case ItemKind.Choice
                Dim c As New ComboBox With {.DropDownStyle = ComboBoxStyle.DropDownList, .Width = 240}
                c.Items.AddRange(it.Choices)
                Return c
            Case ItemKind.Check, ItemKind.Bit
                Return New CheckBox With {.Text = it.Name, .AutoSize = True}
            Case Else
                Dim t As New TextBox With {.Width = 240}
                Dim max = it.MaxByte
                AddHandler t.TextChanged, Sub(s, e) ChkTxtMaxByte(s, max)
                Return t
        End Select
    End Function

    ''' <summary>Adds a group of items (one row each: name, control, unit) to parent, below the earlier groups (not shown when none of its items is).</summary>
    Protected Function AddGroup(ByVal parent As Control, ByVal title As String, ByVal ParamArray items As ConfigItem()) As GroupBox
        Dim flow = TryCast(parent.Controls("ConfigFlow"), FlowLayoutPanel)
        If flow Is Nothing Then
            flow = New FlowLayoutPanel With {.Name = "ConfigFlow", .FlowDirection = FlowDirection.TopDown, .WrapContents = False,
                                             .AutoSize = True, .AutoSizeMode = AutoSizeMode.GrowAndShrink, .Location = New Point(0, 0)}
            parent.Controls.Add(flow)
        End If
        Dim box As New GroupBox With {.Text = title, .AutoSize = True, .AutoSizeMode = AutoSizeMode.GrowAndShrink, .Padding = New Padding(6)}
        Dim table As New TableLayoutPanel With {.ColumnCount = 3, .AutoSize = True, .AutoSizeMode = AutoSizeMode.GrowAndShrink,
                                                .Location = New Point(6, 18)}
        Dim row = 0
        For Each it In items
            If it Is Nothing Then Continue For
            If it.Condition IsNot Nothing AndAlso Not it.Condition() Then Continue For
            Dim bound = it.Control IsNot Nothing
            AddItem(it)
            it.Control.Anchor = AnchorStyles.Left
            it.Control.Margin = New Padding(3, 2, 3, 2)
            If bound OrElse it.Kind = ItemKind.Check OrElse it.Kind = ItemKind.Bit Then
                table.Controls.Add(it.Control, 0, row)
                table.SetColumnSpan(it.Control, 3)
            Else
                table.Controls.Add(New Label With {.Text = it.Name, .AutoSize = True, .Anchor = AnchorStyles.Left}, 0, row)
                table.Controls.Add(it.Control, 1, row)
                If it.Unit <> "" Then table.Controls.Add(New Label With {.Text = it.Unit, .AutoSize = True, .Anchor = AnchorStyles.Left}, 2, row)
            End If
            row += 1
        Next
        ' Mono gives every column zero width when all of a table's controls span columns.
        If Not table.Controls.OfType(Of Label)().Any() Then
            For Each c As Control In table.Controls
                table.SetColumnSpan(c, 1)
            Next
        End If
        box.Controls.Add(table)
        If row = 0 AndAlso items.Length > 0 Then Return box
        flow.Controls.Add(box)
        Return box
    End Function
#End Region

#Region "Data"
    Private Shared Function Raw(ByVal it As ConfigItem, Optional ByVal offset As Integer = 0) As UInt16
        If it.IsV86 Then Return IndataConfig_V86(it.Index + offset)
        Return IndataConfig(it.Index + offset)
    End Function
    Private Shared Sub SetRaw(ByVal it As ConfigItem, ByVal v As UInt16, Optional ByVal offset As Integer = 0)
        If it.IsV86 Then IndataConfig_V86(it.Index + offset) = v Else IndataConfig(it.Index + offset) = v
    End Sub

    ''' <summary>Copies the stored values into the controls.</summary>
    Public Overridable Sub LoadItems()
        If IndataConfig Is Nothing Then Exit Sub
        For Each it In _items
            Select Case it.Kind
                Case ItemKind.Number
                    Dim n = DirectCast(it.Control, NumericUpDown)
                    Dim v As Decimal = If(it.Signed, CDec(Cint16(Raw(it))), CDec(Raw(it))) / Pow10(it.Scale)
                    n.Value = Math.Min(n.Maximum, Math.Max(n.Minimum, v))
                Case ItemKind.Choice
                    Dim c = DirectCast(it.Control, ComboBox)
                    Dim v = CInt(Raw(it))
                    c.SelectedIndex = If(v < c.Items.Count, v, -1)
                Case ItemKind.Check
                    DirectCast(it.Control, CheckBox).Checked = Raw(it) <> 0
                Case ItemKind.Bit
                    DirectCast(it.Control, CheckBox).Checked = (Raw(it) >> it.BitNo And 1) = 1
                Case ItemKind.Text
                    it.Control.Text = If(it.Getter(), "").Trim()
                Case ItemKind.Bytes
                    Dim b(it.MaxByte - 1) As Byte
                    For k = 0 To it.MaxByte - 1
                        Dim w = Raw(it, k \ 2)
                        b(k) = CByte(If(k Mod 2 = 0, w >> 8, w And &HFF))
                    Next
                    it.Control.Text = Encoding.Default.GetString(b).TrimEnd(" "c, ChrW(0))
            End Select
        Next
        _loaded = True
    End Sub

    ''' <summary>Copies the controls back into IndataConfig / IndataConfig_V86 / the setters (after a LoadItems only).</summary>
    Public Overridable Sub StoreItems()
        If Not _loaded OrElse IndataConfig Is Nothing Then Exit Sub
        For Each it In _items
            Select Case it.Kind
                Case ItemKind.Number
                    Dim n = DirectCast(it.Control, NumericUpDown)
                    Dim typed As Decimal
                    ' Mono's box may not yet have taken typed text into Value: take it, clamped as the box clamps.
                    If Decimal.TryParse(n.Text, typed) Then n.Value = Math.Min(n.Maximum, Math.Max(n.Minimum, typed))
                    Dim v = CInt(Math.Round(n.Value * Pow10(it.Scale)))
                    SetRaw(it, If(it.Signed, Cuint16(CShort(v)), CUShort(v)))
                Case ItemKind.Choice
                    Dim i = DirectCast(it.Control, ComboBox).SelectedIndex
                    If i >= 0 Then SetRaw(it, CUShort(i))
                Case ItemKind.Check
                    SetRaw(it, If(DirectCast(it.Control, CheckBox).Checked, 1US, 0US))
                Case ItemKind.Bit
                    SetRaw(it, BitSet(DirectCast(it.Control, CheckBox).Checked, Raw(it), it.BitNo))
                Case ItemKind.Text
                    it.Setter(it.Control.Text)
                Case ItemKind.Bytes
                    Dim src = Encoding.Default.GetBytes(it.Control.Text)
                    Dim b(it.MaxByte - 1) As Byte
                    For k = 0 To it.MaxByte - 1
                        b(k) = If(k < src.Length, src(k), CByte(&H20))
                    Next
                    For k = 0 To it.MaxByte - 1 Step 2
                        Dim lo As Integer = If(k + 1 < it.MaxByte, b(k + 1), &H20)
                        SetRaw(it, CUShort(b(k) * 256 + lo), k \ 2)
                    Next
            End Select
        Next
    End Sub
#End Region

#Region "Life cycle"
    Protected Overrides Sub OnLoad(ByVal e As EventArgs)
        If Not _built Then
            _built = True
            BuildPage()
        End If
        MyBase.OnLoad(e)
        LoadItems()
    End Sub

    ''' <summary>
    ''' The program toggles fr.Enabled False -> True to ask the open page to reload (ReadWriteFlag
    ''' True) or store (False). Mono also disables every form, the main one first, while a dialog
    ''' is up and enables them after it: that toggle is not the program's, and is ignored.
    ''' </summary>
    Protected Overrides Sub OnEnabledChanged(ByVal e As EventArgs)
        MyBase.OnEnabledChanged(e)
        If Not Enabled Then
            _ownToggle = MdiParent Is Nothing OrElse MdiParent.Enabled
            Exit Sub
        End If
        If Not _built OrElse Not _ownToggle Then Exit Sub
        _ownToggle = False
        If ReadWriteFlag Then LoadItems() Else StoreItems()
    End Sub

    Protected Overrides Sub OnFormClosing(ByVal e As FormClosingEventArgs)
        StoreItems()
        MyBase.OnFormClosing(e)
    End Sub
#End Region
End Class
