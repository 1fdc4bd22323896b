' Rebuilds the main window's navigation tree and some output-label texts for the connected
' controller model and display language, and holds several menu and button handlers. TreeLanguage
' reads the model string from InitValue(0) and the language from InitValue(1): 0 builds Chinese
' text and 1 builds English. It first rewrites the model-dependent entries of Output_C or
' Output_E, then clears TreeView1 and refills it with configuration, monitoring and calibration
' branches. Clearing goes through ClearTree so the selection handler can ignore events raised
' while nodes are removed. Child branches are later found either by position or by the key given
' in two-argument Add calls, so the insertion order and the keys must stay in step.
Imports CommonV20
Imports System.Runtime.InteropServices
Imports Microsoft.Office.Interop
Imports System.Data.OleDb

Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Model groups are tested by name suffix plus a few listed extras. A model that matches
    ''' neither the "20" group nor the "10" group keeps its previous output labels and gets a
    ''' configuration branch with no children.
    ''' </summary>
    Public Sub TreeLanguage()

        ' Language 0 edits only Output_C and any other value edits only Output_E. The table not in
        ' use keeps whatever text it already held.
        If InitValue(1) = 0 Then

            '保存标题用"语言"
            If (InitValue(0).EndsWith("20")) Or (InitValue(0) = "HGM7120A") Or (InitValue(0) = "HGM7221") Then
                ' Models in this group get real labels for outputs 31, 46, 125–131, 232 and 235.
                ' The other group overwrites the same indices with 保留, so switching between the
                ' two groups leaves no stale text.
                Output_C(31) = "031 市电合闸输出"
                Output_C(46) = "046 市电正常输出"
                Output_C(125) = "125 无市电"
                Output_C(126) = "126 市电过频"
                Output_C(127) = "127 市电过压"
                Output_C(128) = "128 市电欠频"
                Output_C(129) = "129 市电欠压"
                Output_C(130) = "130 市电相序错误"
                Output_C(131) = "131 市电缺相"
                Output_C(232) = "232 系统在手动试机模式"
                Output_C(235) = "235 市电带载指示"

                ' Outputs 63 and 64 get DPF labels for one model only. Every other model in this
                ' group marks them reserved.
                If InitValue(0) = "HGM7220" Then
                    Output_C(63) = "063 DPF正在再生输出"
                    Output_C(64) = "064 DPF需要再生"
                Else
                    Output_C(63) = "063 保留"
                    Output_C(64) = "064 保留"
                End If

            ElseIf (InitValue(0).EndsWith("10")) Or (InitValue(0) = "HGM7110-DC") Or (InitValue(0) = "HGM7110A") Or (InitValue(0) = "HGM7211") Then
                Output_C(31) = "031 保留"
                Output_C(46) = "046 保留"
                Output_C(125) = "125 保留"
                Output_C(126) = "126 保留"
                Output_C(127) = "127 保留"
                Output_C(128) = "128 保留"
                Output_C(129) = "129 保留"
                Output_C(130) = "130 保留"
                Output_C(131) = "131 保留"
                Output_C(232) = "232 保留"
                Output_C(235) = "235 保留"

                If InitValue(0) = "HGM7210" Then
                    Output_C(63) = "063 DPF正在再生输出"
                    Output_C(64) = "064 DPF需要再生"
                Else
                    Output_C(63) = "063 保留"
                    Output_C(64) = "064 保留"
                End If

            End If

        Else

            ' English counterpart of the block above, with the same indices and the same model
            ' tests. When an output label is added or changed, both blocks have to be edited.
            If (InitValue(0).EndsWith("20")) Or (InitValue(0) = "HGM7120A") Or (InitValue(0) = "HGM7221") Then
                Output_E(31) = "031 Close Mains"
                Output_E(46) = "046 Mains OK"
                Output_E(125) = "125 Mains Inactive"
                Output_E(126) = "126 Mains Over Freq"
                Output_E(127) = "127 Mains Over Volt"
                Output_E(128) = "128 Mains Under Freq"
                Output_E(129) = "129 Mains Under Volt"
                Output_E(130) = "130 Mains Reverse Phase"
                Output_E(131) = "131 Mains Loss Of Phase"
                Output_E(232) = "232 In Manual Test Mode"
                Output_E(235) = "235 Mains on load"

                If InitValue(0) = "HGM7220" Then
                    Output_E(63) = "063 DPF Regeneration"
                    Output_E(64) = "064 DPF Need Regen"
                Else
                    Output_E(63) = "063 Reserved"
                    Output_E(64) = "064 Reserved"
                End If

            ElseIf (InitValue(0).EndsWith("10")) Or (InitValue(0) = "HGM7110-DC") Or (InitValue(0) = "HGM7110A") Or (InitValue(0) = "HGM7211") Then
                Output_E(31) = "031 Reserved"
                Output_E(46) = "046 Reserved"
                Output_E(125) = "125 Reserved"
                Output_E(126) = "126 Reserved"
                Output_E(127) = "127 Reserved"
                Output_E(128) = "128 Reserved"
                Output_E(129) = "129 Reserved"
                Output_E(130) = "130 Reserved"
                Output_E(131) = "131 Reserved"
                Output_E(232) = "232 Reserved"
                Output_E(235) = "235 Reserved"

                If InitValue(0) = "HGM7210" Then
                    Output_E(63) = "063 DPF Regeneration"
                    Output_E(64) = "064 DPF Need Regen"
                Else
                    Output_E(63) = "063 Reserved"
                    Output_E(64) = "064 Reserved"
                End If

            End If

        End If


        ' Language 0 wraps the rebuild in BeginUpdate, so the control does not redraw after each
        ' Add.
        If InitValue(1) = 0 Then

            ClearTree()
            TreeView1.BeginUpdate()

            ' Root node 0 is the configuration branch, monitoring becomes node 1 and calibration
            ' node 2. The index lookups further down depend on this order.
            TreeView1.Nodes.Add("模块配置")

            If (InitValue(0).EndsWith("10")) Or (InitValue(0) = "HGM7110-DC") Or (InitValue(0) = "HGM7110A") Or (InitValue(0) = "HGM7211") Then

                ' Two-argument Add sets both key and text. Only those nodes can be found later
                ' with Nodes("…"), because single-argument adds create nodes without a key.
                With TreeView1.Nodes(0).Nodes
                    .Add("定时器设置", "定时器设置")
                    .Add("发动机设置", "发动机设置")
                    ' The -DC model skips the generator node, which moves every later sibling up
                    ' one position. That is why later children are reached by key rather than by
                    ' index, except Engine, which is always index 1 after Timers.
                    If InitValue(0) <> "HGM7110-DC" Then .Add("发电机设置", "发电机设置")
                    .Add("负载设置", "负载设置")
                    .Add("开关设置", "开关设置")
                    .Add("模拟传感器设置", "模拟传感器设置")
                    .Add("开关量输入口设置", "开关量输入口设置")
                    .Add("继电器输出口设置", "继电器输出口设置")
                    .Add("模块设置", "模块设置")

                    ' Scheduling and maintenance nodes are added only for the four listed models.
                    ' The others in this group go straight on to the GSM test.
                    If (InitValue(0) = "HGM7210") Or (InitValue(0) = "HGM7110-DC") Or (InitValue(0) = "HGM7110A") Or (InitValue(0) = "HGM7211") Then
                        .Add("调度设置")
                        .Add("定时不开机及维护设置")
                    End If

                    'HGM7110没有GSM设置
                    If (InitValue(0) = "HGM7210") Or (InitValue(0) = "HGM7211") Or (InitValue(0) = "HGM7110-DC") Then
                        .Add("GSM设置")
                    End If

                    If InitValue(0) <> "HGM7110-DC" Then .Add("选择性配置", "选择性配置")

                    ' The battery-group branch exists only for the -DC model. Its children are
                    ' reached through the 蓄电池组设置 key immediately after that node is added.
                    If InitValue(0) = "HGM7110-DC" Then
                        .Add("蓄电池组设置", "蓄电池组设置")
                        TreeView1.Nodes(0).Nodes("蓄电池组设置").Nodes.Add("充电设置")
                        TreeView1.Nodes(0).Nodes("蓄电池组设置").Nodes.Add("充电电压及电流设置")
                        TreeView1.Nodes(0).Nodes("蓄电池组设置").Nodes.Add("1#电池组")
                        TreeView1.Nodes(0).Nodes("蓄电池组设置").Nodes.Add("2#电池组")
                        TreeView1.Nodes(0).Nodes("蓄电池组设置").Nodes.Add("控制设置")
                    End If
                End With

                ' Index 1 is safe here because Timers and Engine are always the first two children
                ' in this group.
                With TreeView1.Nodes(0).Nodes(1).Nodes
                    .Add("发动机选项")
                    If InitValue(0) = "HGM7210" Then
                        .Add("ECU参数显示设置")
                    End If
                    .Add("发动机电池电压")
                    .Add("转速设置")
                End With

                If InitValue(0) <> "HGM7110-DC" Then

                    With TreeView1.Nodes(0).Nodes("发电机设置").Nodes
                        .Add("发电机选项")
                        .Add("发电机电压")
                        .Add("发电机频率")
                    End With

                End If

                With TreeView1.Nodes(0).Nodes("模拟传感器设置").Nodes
                    .Add("温度传感器")
                    .Add("压力传感器")
                    .Add("液位传感器")

                    ' Four listed models get two programmable sensors. The empty ElseIf, like any
                    ' other model in the group, leaves only the three fixed sensors.
                    If (InitValue(0) = "HGM7210") Or (InitValue(0) = "HGM7110-DC") Or (InitValue(0) = "HGM7110A") Or (InitValue(0) = "HGM7211") Then
                        .Add("可编程传感器1")
                        .Add("可编程传感器2")
                    ElseIf (InitValue(0) = "HGM7110") Then

                    End If

                    If (InitValue(0) = "HGM7211") Then
                        .Add("单位设置")
                    End If
                End With

                ' The -DC model omits time-period outputs 1–6. The three combination outputs are
                ' added for every model in the group.
                With TreeView1.Nodes(0).Nodes("继电器输出口设置").Nodes
                    .Add("继电器输出口设置")
                    If InitValue(0) <> "HGM7110-DC" Then
                        .Add("自定义时间段输出1")
                        .Add("自定义时间段输出2")
                        .Add("自定义时间段输出3")
                        .Add("自定义时间段输出4")
                        .Add("自定义时间段输出5")
                        .Add("自定义时间段输出6")
                    End If
                    .Add("自定义组合输出1-2")
                    .Add("自定义组合输出3-4")
                    .Add("自定义组合输出5-6")
                End With

                ' Selective configuration exists only when it was added above, so the same -DC
                ' test guards the key lookup. Without the guard, Nodes("选择性配置") would return
                ' Nothing and reading .Nodes from it would throw.
                If InitValue(0) <> "HGM7110-DC" Then

                    With TreeView1.Nodes(0).Nodes("选择性配置").Nodes
                        .Add("配置1")
                        .Add("配置2")
                        .Add("配置3")
                    End With

                End If

            ElseIf (InitValue(0).EndsWith("20")) Or (InitValue(0) = "HGM7120A") Or (InitValue(0) = "HGM7221") Then

                ' The children here are always added in this order: 0 mains, 1 timers, 2 engine, 3
                ' generator, 4 load, 5 switch, 6 sensors, 7 digital inputs, 8 relay outputs, 9
                ' module. The positional lookups below rely on it, so inserting a node before
                ' index 9 means renumbering them.
                With TreeView1.Nodes(0).Nodes
                    .Add("市电设置", "市电设置")
                    .Add("定时器设置", "定时器设置")
                    .Add("发动机设置", "发动机设置")
                    .Add("发电机设置", "发电机设置")
                    .Add("负载设置", "负载设置")
                    .Add("开关设置", "开关设置")
                    .Add("模拟传感器设置", "模拟传感器设置")
                    .Add("开关量输入口设置", "开关量输入口设置")
                    .Add("继电器输出口设置", "继电器输出口设置")
                    .Add("模块设置", "模块设置")

                    If (InitValue(0) = "HGM7220") Or (InitValue(0) = "HGM7120A") Or (InitValue(0) = "HGM7221") Then
                        .Add("调度设置")
                        .Add("定时不开机及维护设置")
                    End If

                    ' GSM is added for two models only. The empty ElseIf adds nothing for the
                    ' model it names.
                    If (InitValue(0) = "HGM7220") Or (InitValue(0) = "HGM7221") Then
                        .Add("GSM设置")
                    ElseIf (InitValue(0) = "HGM7120") Then 'HGM7120没有GSM设置

                    End If

                    .Add("选择性配置", "选择性配置")
                End With

                With TreeView1.Nodes(0).Nodes(0).Nodes
                    .Add("市电选项")
                    .Add("市电电压")
                    .Add("市电频率")
                End With

                With TreeView1.Nodes(0).Nodes(2).Nodes
                    .Add("发动机选项")
                    If InitValue(0) = "HGM7220" Then
                        .Add("ECU参数显示设置")
                    End If
                    .Add("发动机电池电压")
                    .Add("转速设置")
                End With

                With TreeView1.Nodes(0).Nodes(3).Nodes
                    .Add("发电机选项")
                    .Add("发电机电压")
                    .Add("发电机频率")
                End With

                With TreeView1.Nodes(0).Nodes(6).Nodes
                    .Add("温度传感器")
                    .Add("压力传感器")
                    .Add("液位传感器")

                    If (InitValue(0) = "HGM7220") Or (InitValue(0) = "HGM7120A") Or (InitValue(0) = "HGM7221") Then
                        .Add("可编程传感器1")
                        .Add("可编程传感器2")
                    ElseIf (InitValue(0) = "HGM7120") Then

                    End If

                    If (InitValue(0) = "HGM7221") Then
                        .Add("单位设置")
                    End If
                End With

                With TreeView1.Nodes(0).Nodes(8).Nodes
                    .Add("继电器输出口设置")
                    .Add("自定义时间段输出1")
                    .Add("自定义时间段输出2")
                    .Add("自定义时间段输出3")
                    .Add("自定义时间段输出4")
                    .Add("自定义时间段输出5")
                    .Add("自定义时间段输出6")
                    .Add("自定义组合输出1-2")
                    .Add("自定义组合输出3-4")
                    .Add("自定义组合输出5-6")
                End With

                With TreeView1.Nodes(0).Nodes("选择性配置").Nodes
                    .Add("配置1")
                    .Add("配置2")
                    .Add("配置3")
                End With

            End If

            ' The monitoring root becomes node 1 because the configuration root was added first.
            TreeView1.Nodes.Add("模块监控")

            With TreeView1.Nodes(1).Nodes
                .Add("模拟显示")
                .Add("发电机组状态")
                ' The -DC model gets no data-display node, leaving three monitoring children
                ' instead of four.
                If InitValue(0) = "HGM7110-DC" Then

                Else
                    .Add("数据显示")
                End If

                ' RealTimeData(170) selects the last monitoring item. A value of 7100 gives 模块信息
                ' alone, while 7200, 7101 or any other value, including 0, gives the combined
                ' history and module-info node.
                If (RealTimeData(170) = 7200) Or (RealTimeData(170) = 7101) Then
                    .Add("历史记录及模块信息")
                ElseIf (RealTimeData(170) = 7100) Then
                    .Add("模块信息")
                Else
                    .Add("历史记录及模块信息")
                End If

            End With

            TreeView1.Nodes.Add("模块校准")
            TreeView1.Nodes(2).Nodes.Add("日期/时间及累计数据")
            ' The data calibration child is added only when PNodeIndex is 2 and ChildIndex is 1 at
            ' the moment of the rebuild. Any other pair leaves calibration with just its date/time
            ' child.
            If (PNodeIndex = 2) And (ChildIndex = 1) Then
                TreeView1.Nodes(2).Nodes.Add("数据校准")
            End If

        ElseIf InitValue(1) = 1 Then

            ' Builds the same tree shape with English text. Here the mains group is tested first,
            ' and no model string satisfies both group tests, so the order does not change the
            ' result.
            ClearTree()

            TreeView1.Nodes.Add("Edit Config")

            If (InitValue(0).EndsWith("20")) Or (InitValue(0) = "HGM7120A") Or (InitValue(0) = "HGM7221") Then

                With TreeView1.Nodes(0).Nodes

                    .Add("Mains")
                    .Add("Timers")
                    .Add("Engine")
                    .Add("Generator")
                    .Add("Load")
                    .Add("Switch")
                    .Add("Sensor")
                    .Add("Digital Inputs")
                    .Add("Relay Outputs")
                    .Add("Module")
                    ' Same model list as the Chinese scheduling test, keeping both trees' indices
                    ' identical.
                    If (InitValue(0) = "HGM7220") Or (InitValue(0) = "HGM7120A") Or (InitValue(0) = "HGM7221") Then
                        .Add("Scheduled")
                        .Add("Stop")
                    End If
                    If (InitValue(0) = "HGM7220") Or (InitValue(0) = "HGM7221") Then
                        .Add("GSM")
                    ElseIf (InitValue(0) = "HGM7120") Then 'HGM7120没有GSM设置

                    End If
                    .Add("Alternative Config", "Alternative Config")
                End With

                ' Positional lookups follow the same fixed child order as the Chinese mains-group
                ' tree.
                With TreeView1.Nodes(0).Nodes(0).Nodes
                    .Add("Mains Options")
                    .Add("Mains Voltage")
                    .Add("Mains Frequency")
                End With

                With TreeView1.Nodes(0).Nodes(2).Nodes
                    .Add("Engine Options")
                    If InitValue(0) = "HGM7220" Then
                        .Add("ECU Parameter Display")
                    End If
                    .Add("Engine Battery Voltage")
                    .Add("Speed Settings")
                End With

                With TreeView1.Nodes(0).Nodes(3).Nodes
                    .Add("Gens Options")
                    .Add("Gens Voltage")
                    .Add("Gens Frequency")
                End With

                With TreeView1.Nodes(0).Nodes(6).Nodes
                    .Add("Temperature Sensor")
                    .Add("Oil Pressure Sensor")
                    .Add("Fuel Level Sensor")

                    If (InitValue(0) = "HGM7220") Or (InitValue(0) = "HGM7120A") Or (InitValue(0) = "HGM7221") Then
                        .Add("Config Sensor 1")
                        .Add("Config Sensor 2")
                    ElseIf (InitValue(0) = "HGM7120") Then

                    End If

                    If (InitValue(0) = "HGM7221") Then
                        .Add("Unit Set")
                    End If

                End With

                With TreeView1.Nodes(0).Nodes(8).Nodes
                    .Add("Relay Outputs")
                    .Add("UserDefinedTime1")
                    .Add("UserDefinedTime2")
                    .Add("UserDefinedTime3")
                    .Add("UserDefinedTime4")
                    .Add("UserDefinedTime5")
                    .Add("UserDefinedTime6")
                    .Add("UserCombiOutput1-2")
                    .Add("UserCombiOutput3-4")
                    .Add("UserCombiOutput5-6")
                End With

                With TreeView1.Nodes(0).Nodes("Alternative Config").Nodes
                    .Add("Alternative 1")
                    .Add("Alternative 2")
                    .Add("Alternative 3")
                End With

            ElseIf (InitValue(0).EndsWith("10")) Or (InitValue(0) = "HGM7110-DC") Or (InitValue(0) = "HGM7110A") Or (InitValue(0) = "HGM7211") Then
                With TreeView1.Nodes(0).Nodes
                    .Add("Timers", "Timers")
                    .Add("Engine", "Engine")
                    If InitValue(0) <> "HGM7110-DC" Then .Add("Generator", "Generator")
                    .Add("Load", "Load")
                    .Add("Switch", "Switch")
                    .Add("Sensor", "Sensor")
                    .Add("Digital Inputs", "Digital Inputs")
                    .Add("Relay Outputs", "Relay Outputs")
                    .Add("Module", "Module")
                    If (InitValue(0) = "HGM7210") Or (InitValue(0) = "HGM7110-DC") Or (InitValue(0) = "HGM7110A") Or (InitValue(0) = "HGM7211") Then
                        .Add("Scheduled")
                        .Add("Stop")
                    End If
                    If (InitValue(0) = "HGM7210") Or (InitValue(0) = "HGM7211") Or (InitValue(0) = "HGM7110-DC") Then
                        .Add("GSM")
                    ElseIf (InitValue(0) = "HGM7110") Then 'HGM7110没有GSM设置

                    End If
                    If InitValue(0) <> "HGM7110-DC" Then .Add("Alternative Config", "Alternative Config")
                    If InitValue(0) = "HGM7110-DC" Then
                        ' The key stays 蓄电池组设置 while the displayed text is English, so the lookups
                        ' below use the same key in both languages.
                        .Add("蓄电池组设置", "Acc. Config")
                        TreeView1.Nodes(0).Nodes("蓄电池组设置").Nodes.Add("Charge Config")
                        TreeView1.Nodes(0).Nodes("蓄电池组设置").Nodes.Add("Voltage and Current")
                        TreeView1.Nodes(0).Nodes("蓄电池组设置").Nodes.Add("Acc. 1#")
                        TreeView1.Nodes(0).Nodes("蓄电池组设置").Nodes.Add("Acc. 2#")
                        TreeView1.Nodes(0).Nodes("蓄电池组设置").Nodes.Add("Control Config")
                    End If
                End With

                ' Every branch in this group is found by key. The strings "Engine", "Generator",
                ' "Sensor", "Relay Outputs" and "Alternative Config" must match the two-argument
                ' adds above.
                With TreeView1.Nodes(0).Nodes("Engine").Nodes
                    .Add("Engine Options")
                    If InitValue(0) = "HGM7210" Then
                        .Add("ECU Parameter Display")
                    End If
                    .Add("Engine Battery Voltage")
                    .Add("Speed Settings")
                End With

                If InitValue(0) <> "HGM7110-DC" Then

                    With TreeView1.Nodes(0).Nodes("Generator").Nodes
                        .Add("Gens Options")
                        .Add("Gens Voltage")
                        .Add("Gens Frequency")
                    End With

                End If

                With TreeView1.Nodes(0).Nodes("Sensor").Nodes
                    .Add("Temperature Sensor")
                    .Add("Oil Pressure Sensor")
                    .Add("Fuel Level Sensor")

                    If (InitValue(0) = "HGM7210") Or (InitValue(0) = "HGM7110-DC") Or (InitValue(0) = "HGM7110A") Or (InitValue(0) = "HGM7211") Then
                        .Add("Config Sensor 1")
                        .Add("Config Sensor 2")
                    ElseIf (InitValue(0) = "HGM7110") Then

                    End If

                    If (InitValue(0) = "HGM7211") Then
                        .Add("Unit Set")
                    End If

                End With

                With TreeView1.Nodes(0).Nodes("Relay Outputs").Nodes
                    .Add("Relay Outputs")
                    If InitValue(0) <> "HGM7110-DC" Then
                        .Add("UserDefinedTime1")
                        .Add("UserDefinedTime2")
                        .Add("UserDefinedTime3")
                        .Add("UserDefinedTime4")
                        .Add("UserDefinedTime5")
                        .Add("UserDefinedTime6")
                    End If
                    .Add("UserCombiOutput1-2")
                    .Add("UserCombiOutput3-4")
                    .Add("UserCombiOutput5-6")
                End With

                ' Same guard as in the Chinese tree. Without it, the key lookup would return
                ' Nothing for the -DC model.
                If InitValue(0) <> "HGM7110-DC" Then

                    With TreeView1.Nodes(0).Nodes("Alternative Config").Nodes
                        .Add("Alternative 1")
                        .Add("Alternative 2")
                        .Add("Alternative 3")
                    End With

                End If

            End If


            TreeView1.Nodes.Add("Module Monitoring")

            With TreeView1.Nodes(1).Nodes
                .Add("Analog Display")
                .Add("Generator Status")
                If InitValue(0) = "HGM7110-DC" Then

                Else
                    .Add("Data Display")
                End If

                ' Same RealTimeData(170) rule as the Chinese tree: only 7100 drops the event log.
                If (RealTimeData(170) = 7200) Or (RealTimeData(170) = 7101) Then
                    .Add("Event Log And Module Info")
                ElseIf (RealTimeData(170) = 7100) Then
                    .Add("Module Info")
                Else
                    .Add("Event Log And Module Info")
                End If
            End With

            TreeView1.Nodes.Add("Module Adjust")
            TreeView1.Nodes(2).Nodes.Add("Data/Time And Accumulation")
            ' Same PNodeIndex/ChildIndex condition as the Chinese calibration branch.
            If (PNodeIndex = 2) And (ChildIndex = 1) Then
                TreeView1.Nodes(2).Nodes.Add("Data Adjust")
            End If

        End If

        TreeView1.EndUpdate()


    End Sub

    ''' <summary>
    ''' Empties the tree. Mono's TreeNodeCollection.Clear moves the selection to the next node while
    ''' it removes them, which raises AfterSelect on a half-emptied tree: that handler skips it.
    ''' </summary>
    Private Sub ClearTree()
        ' Set before Clear, so every AfterSelect raised during clearing sees it.
        TreeClearing = True
        Try
            TreeView1.Nodes.Clear()
        Finally
            ' Placed in Finally so an exception from Clear cannot leave the flag set and keep the
            ' selection handler silenced afterwards.
            TreeClearing = False
        End Try
    End Sub

    Private Sub AboutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem.Click
        ' Show is modeless and returns at once. The main window stays disabled until something
        ' re-enables it.
        Me.Enabled = False
        Frm_About.Show()
    End Sub

    ''' <summary>
    ''' 点击菜单栏上面的密码修改按钮时的弹出界面的【取消】事件
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub 密码修改ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 操作权限ToolStripMenuItem.Click

        ''''窗口X和取消按钮被点击，Dialog对象的关闭（Close）按钮事件将自动把DialogResult属性赋值为“Cancel”
        If InPW.ShowDialog() = Windows.Forms.DialogResult.Cancel Then
            ' Cancelling the password dialog ends the handler. Any other result goes on to the
            ' permission check.
            Return
        End If

        ' The settings dialog opens only when OperatePower is above zero. ShowDialog blocks until
        ' that dialog closes, and then Close is called on it.
        If OperatePower > 0 Then
            OperateSet.ShowDialog()
            OperateSet.Close()
        End If

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        '点击取消按钮，给出询问是否确认取消
        If MsgBox(Info(ParaSet.info_Text.确定要取消), MsgBoxStyle.OkCancel Or MsgBoxStyle.Critical Or MsgBoxStyle.Question, Info(ParaSet.info_Text.警告)) = MsgBoxResult.Ok Then
            ' Only an OK answer clears CancelFlag, and choosing Cancel leaves running work
            ' untouched. DoEvents then lets queued window messages run immediately.
            CancelFlag = &H0    '所有线程停止
            Application.DoEvents()
        End If
    End Sub

    ''' <summary>
    ''' 系统工具: the window that writes the controller's menu language to the module. Not modal: its
    ''' write runs in the main loop's steps 12-14 (TmrMain), which a modal loop would hold up.
    ''' </summary>
    Private Sub 系统工具TToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 系统工具TToolStripMenuItem.Click
        Frm_Translate.Show()
    End Sub

    Private Sub 在线更新ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 在线更新ToolStripMenuItem.Click
        ' Set before the modal ShowDialog, so it is already True while the update window runs.
        ' Nothing in this handler resets it afterwards.
        Click_OnLineUpdate = True
        Frm_UpDate.ShowDialog()
    End Sub
End Class
