''' <summary>
''' GSM page, IndataConfig 155-261 (HGM7200_Config_GSM from HGM7200_PY7): GSM enable, five phone
''' numbers (an enable and ten words of text each), the site description (20 words), 20 SMS
''' notify contents (0 = none, n = row n of GSMAction / GSMAction_HGM7110DC: alarm word and bit),
''' 10 SMS reply contents (0 = none, n = GSMBack item n) and the action on GSM failure. Text is
''' two bytes a word, high byte first (Common.ByteData).
''' </summary>
Public Class Frm_GSM

    Private Const PhoneLen As Integer = 20     ' bytes of a phone number
    Private Const DesLen As Integer = 40       ' bytes of the description

    ''' <summary>IndataConfig index of the first word of phone number n (1-5).</summary>
    Private Shared Function PhoneStart(ByVal n As Integer) As Integer
        Return HGM7200_PY7 + HGM7200_Config_GSM.电话号码11 + (n - 1) * 11
    End Function

    ''' <summary>Decodes Leng bytes of text from IndataConfig(start) on.</summary>
    Private Shared Function ReadText(ByVal start As Integer, ByVal Leng As Integer) As String
        Dim b(Leng - 1) As Byte
        For k = 0 To Leng - 1
            b(k) = ByteData(CType(start, HGM7200_Config_GSM), k)
        Next
        Return System.Text.Encoding.Default.GetString(b).TrimEnd(" "c, ChrW(0))
    End Function

    ''' <summary>Puts phone number Index \ 10 (Index = n * 10 + 1 for phone n, as PrintExcel calls it) into Tb, Leng bytes.</summary>
    Public Sub ReadValue(ByVal Tb As TextBox, ByVal Index As Integer, ByVal Leng As Integer)
        Tb.Text = ReadText(PhoneStart(Index \ 10), Leng)
    End Sub

    ''' <summary>Puts the site description (Leng bytes) into Tb.</summary>
    Public Sub ReadValueDes(ByVal Tb As TextBox, ByVal Leng As Integer)
        Tb.Text = ReadText(HGM7200_PY7 + HGM7200_Config_GSM.描述1, Leng)
    End Sub

    ''' <summary>Names of the alarms an SMS can report, by the model's GSMAction table; entry 0 is none.</summary>
    Private Shared Function NotifyChoices() As String()
        If GetActionName Is Nothing OrElse GetActionName(16) Is Nothing Then Initial_Value.AlarmName()
        Dim table = If(InitValue(0) = C_Type.HGM7110DC, GSMAction_HGM7110DC, GSMAction)
        Dim list As New List(Of String) From {Pick("无", "None")}
        For r = 0 To table.GetLength(0) - 1
            list.Add(GetActionName(16 * (table(r, 0) - 19) + table(r, 1)))
        Next
        Return list.ToArray()
    End Function

    Protected Overrides Sub BuildPage()
        Dim p = HGM7200_PY7
        AddGroup(Me, "", Check(p + HGM7200_Config_GSM.GSM使能))
        For n = 1 To 5
            AddGroup(Me, "", Check(PhoneStart(n) - 1),
                     Bytes(PhoneStart(n), PhoneLen).Named("电话号码" & n, "Telephone" & n))
        Next
        AddGroup(Me, "", Bytes(p + HGM7200_Config_GSM.描述1, DesLen).Named("站点描述", "Description"))
        Dim notify = NotifyChoices()
        Dim items As New List(Of ConfigItem)
        For i = 0 To 19
            items.Add(Choice(p + HGM7200_Config_GSM.短信通知内容设置1 + i, notify))
        Next
        AddGroup(Me, "", items.ToArray())
        items.Clear()
        Dim backC As New List(Of String)(GSMBack_C) : backC.Insert(0, "无")
        Dim backE As New List(Of String)(GSMBack_E) : backE.Insert(0, "None")
        For i = 0 To 9
            items.Add(Choice(p + HGM7200_Config_GSM.短信回传内容设置1 + i, backC.ToArray(), backE.ToArray()))
        Next
        items.Add(Choice(p + HGM7200_Config_GSM.短信通信失败动作类型, Action_C, Action_E))
        AddGroup(Me, "", items.ToArray())
    End Sub
End Class
