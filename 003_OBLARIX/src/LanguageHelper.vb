Imports System.ComponentModel
Imports System.Globalization

''' <summary>
''' 切换界面语言：按指定区域重新应用窗体资源（窗体、控件及菜单/工具栏项）
''' </summary>
Public Class LanguageHelper

    Public Shared Sub SetLanguage(ByVal cultureName As String, ByVal frm As Form)
        Dim culture As New CultureInfo(cultureName)
        Threading.Thread.CurrentThread.CurrentUICulture = culture
        Dim resources As New ComponentResourceManager(frm.GetType())
        resources.ApplyResources(frm, "$this", culture)
        ApplyControls(frm.Controls, resources, culture)
    End Sub

    Private Shared Sub ApplyControls(ByVal controls As Control.ControlCollection, ByVal resources As ComponentResourceManager, ByVal culture As CultureInfo)
        For Each ctl As Control In controls
            resources.ApplyResources(ctl, ctl.Name, culture)
            If TypeOf ctl Is ToolStrip Then ApplyItems(CType(ctl, ToolStrip).Items, resources, culture)
            ApplyControls(ctl.Controls, resources, culture)
        Next
    End Sub

    Private Shared Sub ApplyItems(ByVal items As ToolStripItemCollection, ByVal resources As ComponentResourceManager, ByVal culture As CultureInfo)
        For Each item As ToolStripItem In items
            resources.ApplyResources(item, item.Name, culture)
            If TypeOf item Is ToolStripDropDownItem Then ApplyItems(CType(item, ToolStripDropDownItem).DropDownItems, resources, culture)
        Next
    End Sub

End Class
