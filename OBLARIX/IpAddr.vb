Imports System.ComponentModel

''' <summary>
''' IP address box of the main tool bar (FrmMain.IpAddr1, shown for the "TCP/IP" link): four
''' small text boxes separated by dots. Addr1..Addr4 are the four parts and IpAddress the whole
''' "a.b.c.d"; setting either updates the other, and so does typing. Typing accepts digits only,
''' caps a part at 255, and moves to the next part after three digits or on "." / space;
''' Backspace in an empty part and the arrow keys at either end move between parts.
''' Common.OpenCom reads IpAddress when it connects; FrmMain keeps it in My.Settings.IpAddress.
''' The inner controls have names of their own (IpPart1..4, IpDot1..3), so resources applied to
''' the form's controls by name (LanguageHelper) do not reach them.
''' </summary>
<DefaultProperty("IpAddress")>
Public Class IpAddr

    Private _updating As Boolean

    Public Sub New()
        InitializeComponent()
        For Each box As TextBox In Boxes()
            box.Text = "0"
            AddHandler box.KeyPress, AddressOf Box_KeyPress
            AddHandler box.KeyDown, AddressOf Box_KeyDown
            AddHandler box.TextChanged, AddressOf Box_TextChanged
            AddHandler box.Leave, AddressOf Box_Leave
        Next
        For Each dot As Label In New Label() {IpDot1, IpDot2, IpDot3}
            AddHandler dot.Click, Sub(sender As Object, e As EventArgs) NextBox(CType(sender, Label)).Focus()
        Next
    End Sub

    Private Function Boxes() As TextBox()
        Return New TextBox() {IpPart1, IpPart2, IpPart3, IpPart4}
    End Function

    ''' <summary>The text box after a dot.</summary>
    Private Function NextBox(dot As Label) As TextBox
        If dot Is IpDot1 Then Return IpPart2
        If dot Is IpDot2 Then Return IpPart3
        Return IpPart4
    End Function

#Region "Properties"

    ''' <summary>First part of the address (0-255).</summary>
    <Category("Data"), Description("First part of the IP address.")>
    Public Property Addr1 As Byte
        Get
            Return GetPart(0)
        End Get
        Set(value As Byte)
            SetPart(0, value)
        End Set
    End Property

    ''' <summary>Second part of the address (0-255).</summary>
    <Category("Data"), Description("Second part of the IP address.")>
    Public Property Addr2 As Byte
        Get
            Return GetPart(1)
        End Get
        Set(value As Byte)
            SetPart(1, value)
        End Set
    End Property

    ''' <summary>Third part of the address (0-255).</summary>
    <Category("Data"), Description("Third part of the IP address.")>
    Public Property Addr3 As Byte
        Get
            Return GetPart(2)
        End Get
        Set(value As Byte)
            SetPart(2, value)
        End Set
    End Property

    ''' <summary>Fourth part of the address (0-255).</summary>
    <Category("Data"), Description("Fourth part of the IP address.")>
    Public Property Addr4 As Byte
        Get
            Return GetPart(3)
        End Get
        Set(value As Byte)
            SetPart(3, value)
        End Set
    End Property

    ''' <summary>
    ''' The whole address, "a.b.c.d" (an empty part counts as 0). Setting it takes up to four
    ''' dot-separated numbers; a part that is not a number from 0 to 255 leaves that part as it
    ''' was, and Nothing or "" leaves the address unchanged.
    ''' </summary>
    <Category("Data"), Description("The IP address, a.b.c.d.")>
    Public Property IpAddress As String
        Get
            Return String.Format("{0}.{1}.{2}.{3}", Addr1, Addr2, Addr3, Addr4)
        End Get
        Set(value As String)
            If String.IsNullOrEmpty(value) Then Exit Property
            Dim parts As String() = value.Trim().Split("."c)
            _updating = True
            Try
                For i As Integer = 0 To Math.Min(parts.Length, 4) - 1
                    Dim n As Integer
                    If Integer.TryParse(parts(i).Trim(), n) AndAlso n >= 0 AndAlso n <= 255 Then
                        Boxes()(i).Text = n.ToString()
                    End If
                Next
            Finally
                _updating = False
            End Try
        End Set
    End Property

    Private Function GetPart(index As Integer) As Byte
        Dim n As Integer
        If Integer.TryParse(Boxes()(index).Text, n) Then Return CByte(Math.Max(0, Math.Min(255, n)))
        Return 0
    End Function

    Private Sub SetPart(index As Integer, value As Byte)
        _updating = True
        Try
            Boxes()(index).Text = value.ToString()
        Finally
            _updating = False
        End Try
    End Sub

#End Region

#Region "Layout"

    ''' <summary>Spreads the four boxes and three dots over the width, boxes centred vertically.</summary>
    Protected Overrides Sub OnLayout(e As LayoutEventArgs)
        MyBase.OnLayout(e)
        If IpPart1 Is Nothing Then Exit Sub
        Dim area As Rectangle = ClientRectangle
        Dim dotWidth As Integer = Math.Max(4, TextRenderer.MeasureText(".", Font).Width - 4)
        Dim boxWidth As Integer = Math.Max(8, (area.Width - 3 * dotWidth) \ 4)
        Dim boxHeight As Integer = IpPart1.PreferredHeight
        Dim top As Integer = Math.Max(0, (area.Height - boxHeight) \ 2)
        Dim x As Integer = area.Left
        Dim dots As Label() = {IpDot1, IpDot2, IpDot3}
        Dim parts As TextBox() = Boxes()
        For i As Integer = 0 To 3
            parts(i).SetBounds(x, top, boxWidth, boxHeight)
            x += boxWidth
            If i < 3 Then
                dots(i).SetBounds(x, area.Top, dotWidth, area.Height)
                x += dotWidth
            End If
        Next
    End Sub

    Protected Overrides Sub OnFontChanged(e As EventArgs)
        MyBase.OnFontChanged(e)
        PerformLayout()
    End Sub

#End Region

#Region "Editing"

    Private Function IndexOf(box As Object) As Integer
        Return Array.IndexOf(Boxes(), box)
    End Function

    Private Sub FocusPart(index As Integer, selectAll As Boolean)
        If index < 0 OrElse index > 3 Then Exit Sub
        Dim box As TextBox = Boxes()(index)
        box.Focus()
        If selectAll Then box.SelectAll() Else box.SelectionStart = box.TextLength
    End Sub

    Private Sub Box_KeyPress(sender As Object, e As KeyPressEventArgs)
        Dim box As TextBox = CType(sender, TextBox)
        Dim index As Integer = IndexOf(box)
        If e.KeyChar = "."c OrElse e.KeyChar = " "c Then
            ' A dot moves on, unless the part is still empty.
            e.Handled = True
            If box.TextLength > 0 AndAlso box.SelectionLength = 0 Then FocusPart(index + 1, True)
        ElseIf e.KeyChar = ControlChars.Back Then
            If box.TextLength = 0 AndAlso index > 0 Then
                e.Handled = True
                FocusPart(index - 1, False)
            End If
        ElseIf Char.IsControl(e.KeyChar) Then
            ' Copy, paste, cut and the like stay with the text box.
        ElseIf Not Char.IsDigit(e.KeyChar) Then
            e.Handled = True
        End If
    End Sub

    Private Sub Box_KeyDown(sender As Object, e As KeyEventArgs)
        Dim box As TextBox = CType(sender, TextBox)
        Dim index As Integer = IndexOf(box)
        If e.KeyCode = Keys.Right AndAlso box.SelectionStart = box.TextLength AndAlso index < 3 Then
            e.Handled = True
            FocusPart(index + 1, False)
            Boxes()(index + 1).SelectionStart = 0
        ElseIf e.KeyCode = Keys.Left AndAlso box.SelectionStart = 0 AndAlso box.SelectionLength = 0 AndAlso index > 0 Then
            e.Handled = True
            FocusPart(index - 1, False)
        End If
    End Sub

    Private Sub Box_TextChanged(sender As Object, e As EventArgs)
        If _updating Then Exit Sub
        Dim box As TextBox = CType(sender, TextBox)
        ' Keep digits only (a paste may bring anything) and cap the part at 255.
        Dim digits As New System.Text.StringBuilder
        For Each c As Char In box.Text
            If Char.IsDigit(c) AndAlso digits.Length < 3 Then digits.Append(c)
        Next
        Dim text As String = digits.ToString()
        Dim n As Integer
        If Integer.TryParse(text, n) AndAlso n > 255 Then text = "255"
        If text <> box.Text Then
            _updating = True
            Try
                box.Text = text
                box.SelectionStart = box.TextLength
            Finally
                _updating = False
            End Try
        End If
        ' Three digits typed at the end: on to the next part.
        If box.Focused AndAlso box.TextLength = 3 AndAlso box.SelectionStart = 3 Then
            FocusPart(IndexOf(box) + 1, True)
        End If
    End Sub

    Private Sub Box_Leave(sender As Object, e As EventArgs)
        ' A part left empty shows 0; leading zeros go.
        Dim box As TextBox = CType(sender, TextBox)
        Dim shown As String = GetPart(IndexOf(box)).ToString()
        If box.Text <> shown Then
            _updating = True
            Try
                box.Text = shown
            Finally
                _updating = False
            End Try
        End If
    End Sub

#End Region

End Class
