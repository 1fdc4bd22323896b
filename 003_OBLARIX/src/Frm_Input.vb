''' <summary>
''' Digital inputs (IndataConfig 585-764, HGM7200_Config_Input: 15 entries an input). Each input
''' has its function (HGM7110-DC: Input7110DC_C, other models: Input_C), active type, range, action,
''' delay (tenths of a second) and its name (Config_string.开关量输入口n显示字符串, the ten entries
''' after the delay). Range, action, delay and name apply to a user-configured input (function 0)
''' only, as PrintExcel prints them. The page lists the inputs the model has (InputCount).
''' </summary>
Public Class Frm_Input

    ''' <summary>
    ''' The function box of each input shown, by input number - 1.
    ''' </summary>
    Friend FunctionBox As New List(Of ComboBox)
    Private ReadOnly UserItems As New List(Of Control())

    ''' <summary>
    ''' HGM7110 and HGM7120 have inputs 1-5, the other models 1-7 (PrintExcel drops inputs 6 and 7
    ''' for those two; Frm_实时1 names inputs 6 and 7 for the others).
    ''' </summary>
    Friend Shared Function InputCount() As Integer
        If InitValue(0) = C_Type.HGM7110 Or InitValue(0) = C_Type.HGM7120 Then Return 5
        Return 7
    End Function

    Private Shared Function InputName(ByVal n As Integer) As String
        Return CStr(GetType(_Config_string).GetField("开关量输入口" & n & "显示字符串").GetValue(Config_string))
    End Function

    Private Shared Sub SetInputName(ByVal n As Integer, ByVal v As String)
        Dim boxed As Object = Config_string
        GetType(_Config_string).GetField("开关量输入口" & n & "显示字符串").SetValue(boxed, v)
        Config_string = CType(boxed, _Config_string)
    End Sub

    Protected Overrides Sub BuildItems()
        Dim body As FlowLayoutPanel = NewBody()
        Dim t As TableLayoutPanel = NewGroup(body, L("开关量输入口", "Digital Inputs"), 7)
        For Each s As String In New String() {L("输入口", "Input"), L("功能", "Function"), L("有效类型", "Active"), _
                                              L("有效范围", "Arming"), L("有效动作", "Action"), L("输入延时(s)", "Delay(s)"), L("显示名称", "Name")}
            Dim lb As New Label
            lb.Text = s
            lb.AutoSize = True
            t.Controls.Add(lb)
        Next
        Dim functions() As String
        If InitValue(0) = C_Type.HGM7110DC Then
            functions = L(Input7110DC_C, Input7110DC_E)
        Else
            functions = L(Input_C, Input_E)
        End If
        For n As Integer = 1 To InputCount()
            Dim b As Integer = HGM7200_PY10 + CInt([Enum].Parse(GetType(HGM7200_Config_Input), "开关量输入口" & n & "设置"))
            Dim lb As New Label
            lb.Text = L("输入口", "Input ") & n
            lb.AutoSize = True
            lb.Anchor = AnchorStyles.Left
            t.Controls.Add(lb)
            Dim fn As ComboBox = NewCombo(t, b, functions, 220)
            FunctionBox.Add(fn)
            NewCombo(t, b + 1, L(InputAv_C, InputAv_E), 110)
            Dim range As ComboBox = NewCombo(t, b + 2, L(InputRanage_C, InputRanage_E), 130)
            Dim act As ComboBox = NewCombo(t, b + 3, L(Action_C, Action_E), 100)
            Dim delay As New NumericUpDown
            t.Controls.Add(delay)
            BindNum(delay, b + 4, 0, 6553.5D, 0.1D)
            delay.Width = 70
            Dim nameBox As New TextBox
            nameBox.Width = 150
            t.Controls.Add(nameBox)
            Dim k As Integer = n
            BindText(nameBox, Function() InputName(k), Sub(v) SetInputName(k, v))
            Dim user() As Control = {range, act, delay, nameBox}
            UserItems.Add(user)
            AddHandler fn.SelectedIndexChanged, Sub() ShowUserItems(fn, user)
        Next
    End Sub

    Private Function NewCombo(ByVal t As TableLayoutPanel, ByVal index As Integer, ByVal choices() As String, ByVal width As Integer) As ComboBox
        Dim c As New ComboBox
        c.DropDownStyle = ComboBoxStyle.DropDownList
        c.Width = width
        c.Items.AddRange(choices)
        t.Controls.Add(c)
        BindCombo(c, index)
        Return c
    End Function

    Private Shared Sub ShowUserItems(ByVal fn As ComboBox, ByVal user() As Control)
        For Each c As Control In user
            c.Enabled = (fn.SelectedIndex = 0)
        Next
    End Sub

    Protected Overrides Sub AfterLoad()
        For i As Integer = 0 To FunctionBox.Count - 1
            ShowUserItems(FunctionBox(i), UserItems(i))
        Next
    End Sub

End Class
