Imports System.ComponentModel
Imports System.Globalization
Imports System.Resources

''' <summary>
''' 切换界面语言：按指定区域重新应用窗体资源中的文字（窗体、控件及菜单/工具栏项）
''' </summary>
''' <remarks>
''' Only the texts are applied (every String entry "&lt;object&gt;.&lt;property&gt;" of the form's
''' neutral resources, such as Text and ToolTipText), each in the culture asked for with the usual
''' fall-back (zh-CN, for which there is no satellite, falls back to the neutral Chinese resources).
''' Sizes, places and visibility stay as the program and the user left them.
''' </remarks>
Public Class LanguageHelper

    Public Shared Sub SetLanguage(ByVal cultureName As String, ByVal frm As Form)
        Dim culture As New CultureInfo(cultureName)
        Threading.Thread.CurrentThread.CurrentUICulture = culture
        Dim resources As New ComponentResourceManager(frm.GetType())
        ' object name -> keys of its string resources
        Dim texts As New Dictionary(Of String, List(Of String))
        Try
            Dim neutral As ResourceSet = resources.GetResourceSet(CultureInfo.InvariantCulture, True, False)
            If neutral Is Nothing Then Exit Sub
            Dim e As IDictionaryEnumerator = neutral.GetEnumerator()
            While e.MoveNext()
                Dim key As String = CStr(e.Key)
                Dim dot As Integer = key.LastIndexOf("."c)
                If TypeOf e.Value Is String AndAlso dot > 0 Then
                    Dim objectName As String = key.Substring(0, dot)
                    If Not texts.ContainsKey(objectName) Then texts(objectName) = New List(Of String)
                    texts(objectName).Add(key)
                End If
            End While
        Catch ex As MissingManifestResourceException
            Exit Sub ' a form without resources has no texts to change
        End Try
        Apply(frm, "$this", texts, resources, culture)
        ApplyControls(frm.Controls, texts, resources, culture)
    End Sub

    Private Shared Sub Apply(ByVal value As Object, ByVal name As String, ByVal texts As Dictionary(Of String, List(Of String)), ByVal resources As ComponentResourceManager, ByVal culture As CultureInfo)
        If String.IsNullOrEmpty(name) OrElse Not texts.ContainsKey(name) Then Exit Sub
        Dim props As PropertyDescriptorCollection = TypeDescriptor.GetProperties(value)
        For Each key As String In texts(name)
            Dim prop As PropertyDescriptor = props.Find(key.Substring(name.Length + 1), False)
            If prop Is Nothing OrElse prop.IsReadOnly OrElse prop.PropertyType IsNot GetType(String) Then Continue For
            Dim text As String = resources.GetString(key, culture)
            If text IsNot Nothing Then prop.SetValue(value, text)
        Next
    End Sub

    Private Shared Sub ApplyControls(ByVal controls As Control.ControlCollection, ByVal texts As Dictionary(Of String, List(Of String)), ByVal resources As ComponentResourceManager, ByVal culture As CultureInfo)
        For Each ctl As Control In controls
            ' An MDI container's client area holds the child forms: each has resources of its own.
            If TypeOf ctl Is MdiClient OrElse TypeOf ctl Is Form Then Continue For
            Apply(ctl, ctl.Name, texts, resources, culture)
            If TypeOf ctl Is ToolStrip Then ApplyItems(CType(ctl, ToolStrip).Items, texts, resources, culture)
            ApplyControls(ctl.Controls, texts, resources, culture)
        Next
    End Sub

    Private Shared Sub ApplyItems(ByVal items As ToolStripItemCollection, ByVal texts As Dictionary(Of String, List(Of String)), ByVal resources As ComponentResourceManager, ByVal culture As CultureInfo)
        For Each item As ToolStripItem In items
            Apply(item, item.Name, texts, resources, culture)
            If TypeOf item Is ToolStripDropDownItem Then ApplyItems(CType(item, ToolStripDropDownItem).DropDownItems, texts, resources, culture)
        Next
    End Sub

End Class
