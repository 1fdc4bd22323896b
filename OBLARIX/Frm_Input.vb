''' <summary>
''' Digital inputs (IndataConfig 585-764, HGM7200_Config_Input: 15 entries an input). Each input
''' has its function (HGM7110-DC: Input7110DC_C, other models: Input_C), active type, range, action,
''' delay (0.1 s) and its name (Config_string.开关量输入口n显示字符串, held over the ten entries
''' after the delay). Range, action, delay and name apply to a user-configured input (function 0)
''' only, as PrintExcel prints them. The page lists the inputs the model has (InputCount).
''' </summary>
Public Class Frm_Input

    ''' <summary>
    ''' The function box of each input shown, by input number - 1.
    ''' </summary>
    Friend ReadOnly FunctionBox As New List(Of ComboBox)
    ''' <summary>
    ''' The name box of each input shown, by input number - 1.
    ''' </summary>
    Friend ReadOnly NameBox As New List(Of TextBox)
    Private ReadOnly UserItems As New List(Of Control())

    ''' <summary>
    ''' HGM7110 and HGM7120 have inputs 1-5, the other models 1-7 (PrintExcel drops inputs 6 and 7
    ''' for those two; Frm_实时1 names inputs 6 and 7 for the others).
    ''' </summary>
    Friend Shared Function InputCount() As Integer
        If ModelIs(C_Type.HGM7110, C_Type.HGM7120) Then Return 5
        Return 7
    End Function

    Private Shared Function InputName(ByVal n As Integer) As String
        Select Case n
            Case 1 : Return Config_string.开关量输入口1显示字符串
            Case 2 : Return Config_string.开关量输入口2显示字符串
            Case 3 : Return Config_string.开关量输入口3显示字符串
            Case 4 : Return Config_string.开关量输入口4显示字符串
            Case 5 : Return Config_string.开关量输入口5显示字符串
            Case 6 : Return Config_string.开关量输入口6显示字符串
            Case 7 : Return Config_string.开关量输入口7显示字符串
            Case 8 : Return Config_string.开关量输入口8显示字符串
            Case 9 : Return Config_string.开关量输入口9显示字符串
            Case 10 : Return Config_string.开关量输入口10显示字符串
            Case 11 : Return Config_string.开关量输入口11显示字符串
            Case 12 : Return Config_string.开关量输入口12显示字符串
        End Select
        Return ""
    End Function

    Private Shared Sub SetInputName(ByVal n As Integer, ByVal v As String)
        Select Case n
            Case 1 : Config_string.开关量输入口1显示字符串 = v
            Case 2 : Config_string.开关量输入口2显示字符串 = v
            Case 3 : Config_string.开关量输入口3显示字符串 = v
            Case 4 : Config_string.开关量输入口4显示字符串 = v
            Case 5 : Config_string.开关量输入口5显示字符串 = v
            Case 6 : Config_string.开关量输入口6显示字符串 = v
            Case 7 : Config_string.开关量输入口7显示字符串 = v
            Case 8 : Config_string.开关量输入口8显示字符串 = v
            Case 9 : Config_string.开关量输入口9显示字符串 = v
            Case 10 : Config_string.开关量输入口10显示字符串 = v
            Case 11 : Config_string.开关量输入口11显示字符串 = v
            Case 12 : Config_string.开关量输入口12显示字符串 = v
        End Select
    End Sub

    Protected Overrides Sub BuildPage()
        Dim t As TableLayoutPanel = AddGrid(Me, Pick("开关量输入口", "Digital Inputs"), 7)
        AddHeader(t, Pick("输入口", "Input"), Pick("功能", "Function"), Pick("有效类型", "Active"), Pick("有效范围", "Arming"), _
                  Pick("有效动作", "Action"), Pick("输入延时(s)", "Delay(s)"), Pick("显示名称", "Name"))
        Dim dc As Boolean = ModelIs(C_Type.HGM7110DC)
        For n As Integer = 1 To InputCount()
            Dim b As Integer = HGM7200_PY10 + CInt([Enum].Parse(GetType(HGM7200_Config_Input), "开关量输入口" & n & "设置"))
            Dim k As Integer = n
            AddHeader(t, Pick("输入口", "Input ") & n)
            Dim fn As ComboBox = AddCell(t, IIf(dc, Choice(b, Input7110DC_C, Input7110DC_E), Choice(b, Input_C, Input_E)), 170)
            FunctionBox.Add(fn)
            AddCell(t, Choice(b + 1, InputAv_C, InputAv_E), 90)
            Dim user() As Control = {AddCell(t, Choice(b + 2, InputRanage_C, InputRanage_E), 110), _
                                     AddCell(t, Choice(b + 3, Action_C, Action_E), 90), _
                                     AddCell(t, Num(b + 4, 1), 60), _
                                     AddCell(t, TextItem(Function() InputName(k), Sub(v) SetInputName(k, v), 20), 110)}
            UserItems.Add(user)
            NameBox.Add(user(3))
            AddHandler fn.SelectedIndexChanged, Sub() ShowUserItems(fn, user)
        Next
    End Sub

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
