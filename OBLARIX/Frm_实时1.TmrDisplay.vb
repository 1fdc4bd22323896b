' Refreshes the real-time monitoring form on every tick of TmrDisplay by turning the shared
' RealTimeData, ModConfig and InitValue arrays into label text, control visibility and indicator
' images. When either communication error flag is set, the tick puts placeholder text and neutral
' images on every field. Otherwise it decodes each value: it converts units, expands two reserved
' codes into symbol strings, joins pairs of words into 32-bit counters, and picks state text from
' Chinese or English string tables by index. Later steps overwrite earlier ones, so the order of
' the blocks sets which text and visibility win.
Partial Public Class Frm_实时1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs once per timer tick on the UI thread. It first calls AlarmsDisplay and InputOutput,
    ''' then takes either the error branch or the data branch. The branch is chosen only from the
    ''' two error flags, so a tick with good data repaints every field the next branch owns.
    ''' </summary>
    Private Sub TmrDisplay_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TmrDisplay.Tick '实时数据动态刷新
        ' This flag is set on every tick, before the display routines run, whatever the error
        ' state.
        ComCmd.RModeConfig = True
        AlarmsDisplay()
        InputOutput()

        ' A single Byte counter is reused by every loop below. Each loop reassigns it, so no loop
        ' depends on the value left by an earlier one.
        Dim i As Byte = 0
        ' Either flag is enough to drop all live values. This keeps stale readings from staying on
        ' screen after the link fails.
        If ComData_Err Or Com_Err Then
            If ModConfig(39) = 0 Then '为0，非电流
                GroupBox11.Visible = False
            Else
                ' With the group enabled, each of its fields shows the placeholder instead of a
                ' blank. The group is also made visible, so the user sees that the values are
                ' missing rather than hidden.
                Label1.Text = "- - -"
                Label2.Text = "- - -"
                Label3.Text = "- - -"
                Label4.Text = "- - -"
                Label5.Text = "- - -"
                Label6.Text = "- - -"
                Label7.Text = "- - -"
                Label8.Text = "- - -"
                Label70.Text = "- - -"
                Label71.Text = "- - -"
                Label65.Text = "- - -"
                Label67.Text = "- - -"
                Label72.Text = "- - -"
                GroupBox11.Visible = True
            End If

            ' These fields are blanked whatever the configuration, including fields the data
            ' branch may hide.
            Label9.Text = "- - -"
            Label10.Text = "- - -"
            Label11.Text = "- - -"
            Label12.Text = "- - -"
            Label32.Text = "- - -"
            Label33.Text = "- - -"
            Label34.Text = "- - -"
            Label36.Text = "- - -"
            Label35.Text = "- - -"
            Label38.Text = "- - -"
            Label40.Text = "- - -"
            Label90.Text = "- - -"
            Label91.Text = "- - -"
            Label92.Text = "- - -"
            Label96.Text = "- - -"
            Label97.Text = "- - -"
            Label99.Text = "- - -"
            Label133.Text = "- - -"
            Label135.Text = "- - -"
            Label137.Text = "- - -"
            Label139.Text = "- - -"
            Label132.Text = "- - -"
            Label134.Text = "- - -"
            Label136.Text = "- - -"
            Label138.Text = "- - -"
            ' The date and time labels get letter masks instead of the dash placeholder, so they
            ' keep their usual shape.
            Label118.Text = "XX-XX-XX"
            Label120.Text = "XX:XX:XX"
            ' Every input and output indicator falls back to the same neutral image, so no light
            ' shows a state left over from the last good read.
            PictureBox26.Image = My.Resources.ULight
            PictureBox27.Image = My.Resources.ULight
            PictureBox28.Image = My.Resources.ULight
            PictureBox29.Image = My.Resources.ULight
            PictureBox30.Image = My.Resources.ULight
            PictureBox31.Image = My.Resources.ULight
            PictureBox32.Image = My.Resources.ULight
            PictureBox33.Image = My.Resources.ULight
            PictureBox34.Image = My.Resources.ULight
            PictureBox35.Image = My.Resources.ULight
            ' The four picture boxes are hidden for 7100 and shown for the three other listed
            ' codes. Any other value leaves their visibility as it was.
            If RealTimeData(170) = 7100 Then
                PictureBox6.Visible = False
                PictureBox7.Visible = False
                PictureBox18.Visible = False
                PictureBox19.Visible = False
            ElseIf RealTimeData(170) = 7200 Or RealTimeData(170) = 7101 Or RealTimeData(170) = 7201 Then
                PictureBox6.Visible = True
                PictureBox7.Visible = True
                PictureBox18.Visible = True
                PictureBox19.Visible = True

            End If
            ' Every child of Panel2 and Panel3 is cast to PictureBox, so any other control type
            ' added to these panels raises an InvalidCastException here.
            For i = 0 To Panel2.Controls.Count - 1
                CType(Panel2.Controls.Item(i), PictureBox).Image = My.Resources.开关_断
            Next
            For i = 0 To Panel3.Controls.Count - 1
                CType(Panel3.Controls.Item(i), PictureBox).Image = My.Resources.ULight
            Next

            PictureBox24.Image = My.Resources.ULight
            PictureBox25.Image = My.Resources.ULight
            PictureBox13.Image = My.Resources.急停_合
            ' Visibility of the extra status controls is keyed only on the model string in
            ' InitValue(0). It is a suffix test plus two exact matches, so a model ending in "20"
            ' shows them even without an exact entry.
            If InitValue(0).EndsWith("20") Or InitValue(0) = "HGM7120A" Or InitValue(0) = "HGM7221" Then
                Label123.Visible = True
                Label138.Visible = True
                Panel5.Visible = True
                Panel8.Visible = True
                Panel10.Visible = True
            Else
                Label123.Visible = False
                Label138.Visible = False
                Label131.Visible = False
                Label139.Visible = False
                Panel5.Visible = False
                Panel8.Visible = False
                Panel10.Visible = False
            End If
            ' For this one model the engine-state controls are hidden. Every other model shows the
            ' state labels again, but the countdown pair Label126/Label133 is left as it was.
            If InitValue(0) = "HGM7110-DC" Then
                Label122.Visible = False
                Label132.Visible = False
                Label126.Visible = False
                Label133.Visible = False
            Else
                Label122.Visible = True
                Label132.Visible = True
            End If


        Else
            ' The data branch. ControlTypeVisible runs first, and the blocks below then set
            ' visibility again for the fields they control.
            ControlTypeVisible()
            If ModConfig(39) = 0 Then '为0，非电流
                GroupBox11.Visible = False
            Else
                ' The same pattern repeats throughout. A raw value of 32767 renders as plus signs
                ' and 32766 as hash signs, with the units kept. Any other value is converted and
                ' formatted.
                If RealTimeData(117) = 32767 Then
                    Label1.Text = "++++kPa,++++Bar,++++Psi"
                ElseIf RealTimeData(117) = 32766 Then
                    Label1.Text = "####kPa,####Bar,####Psi"
                Else
                    ' Pressure arrives in kPa. Bar is kPa/100 and Psi is kPa×0.145, so 250 gives
                    ' "250kPa,2.50Bar,36.25Psi".
                    Label1.Text = RealTimeData(117) & "kPa," & Format(RealTimeData(117) / 100, "0.00") & "Bar," & Format(RealTimeData(117) * 0.145, "0.00") & "Psi"
                End If
                If RealTimeData(118) = 32767 Then
                    Label2.Text = "++++kPa,++++Bar,++++Psi"
                ElseIf RealTimeData(118) = 32766 Then
                    Label2.Text = "####kPa,####Bar,####Psi"
                Else
                    Label2.Text = RealTimeData(118) & "kPa," & Format(RealTimeData(118) / 100, "0.00") & "Bar," & Format(RealTimeData(118) * 0.145, "0.00") & "Psi"
                End If
                If RealTimeData(119) = 32767 Then
                    Label3.Text = "++++°C,++++°F"
                ElseIf RealTimeData(119) = 32766 Then
                    Label3.Text = "####°C,####°F"
                Else
                    ' Temperatures pass through Cint16 before display. Fahrenheit is 32+°C×1.8,
                    ' formatted with "###" to a whole number, so 21 gives "21°C,70°F" (69.8 rounds
                    ' to 70).
                    Label3.Text = Cint16(RealTimeData(119)) & "°C," & Format(32 + Cint16(RealTimeData(119)) * 1.8, "###") & "°F"
                End If
                If RealTimeData(120) = 32767 Then
                    Label4.Text = "++++°C,++++°F"
                ElseIf RealTimeData(120) = 32766 Then
                    Label4.Text = "####°C,####°F"
                Else
                    Label4.Text = Cint16(RealTimeData(120)) & "°C," & Format(32 + Cint16(RealTimeData(120)) * 1.8, "###") & "°F"
                End If
                If RealTimeData(121) = 32767 Then
                    Label5.Text = "++++°C,++++°F"
                ElseIf RealTimeData(121) = 32766 Then
                    Label5.Text = "####°C,####°F"
                Else
                    Label5.Text = Cint16(RealTimeData(121)) & "°C," & Format(32 + Cint16(RealTimeData(121)) * 1.8, "###") & "°F"
                End If
                If RealTimeData(122) = 32767 Then
                    Label6.Text = "++++kPa,++++Bar,++++Psi"
                ElseIf RealTimeData(122) = 32766 Then
                    Label6.Text = "####kPa,####Bar,####Psi"
                Else
                    Label6.Text = RealTimeData(122) & "kPa," & Format(RealTimeData(122) / 100, "0.00") & "Bar," & Format(RealTimeData(122) * 0.145, "0.00") & "Psi"
                End If
                If RealTimeData(123) = 32767 Then
                    Label7.Text = "++++ L/h"
                ElseIf RealTimeData(123) = 32766 Then
                    Label7.Text = "#### L/h"
                Else

                    ' The flow value is stored in tenths, so 123 displays as "12.3 L/h". The "0"
                    ' before the decimal point keeps values under 10 from losing their leading
                    ' digit.
                    Label7.Text = Format(RealTimeData(123) / 10, "#######0.0") & " L/h"
                End If
                If RealTimeData(115) = 32767 Then
                    Label38.Text = "+++%"
                ElseIf RealTimeData(115) = 32766 Then
                    Label38.Text = "###%"
                Else
                    Label38.Text = RealTimeData(115) & "%"
                End If
                If RealTimeData(116) = 32767 Then
                    Label40.Text = "++++°C"
                ElseIf RealTimeData(116) = 32766 Then
                    Label40.Text = "####°C"
                Else

                    ' This temperature shows only Celsius, with no Fahrenheit part.
                    Label40.Text = Cint16(RealTimeData(116)) & "°C"
                End If
                ' The total is built from two 16-bit words, high word (125) shifted left 16 and
                ' added to the low word (124). High 1 and low 5 give 65541. The reserved codes
                ' here are the 32-bit ones, 2147483647 and 2147483646, not the 16-bit ones.
                If (CLng(RealTimeData(125)) << 16) + RealTimeData(124) = 2147483647 Then
                    Label8.Text = "++++ L"
                ElseIf (CLng(RealTimeData(125)) << 16) + RealTimeData(124) = 2147483646 Then
                    Label8.Text = "#### L"
                Else
                    Label8.Text = (CLng(RealTimeData(125)) << 16) + RealTimeData(124) & " L"
                End If
                If RealTimeData(132) = 32767 Then
                    Label70.Text = "++++°C,++++°F"
                ElseIf RealTimeData(132) = 32766 Then
                    Label70.Text = "####°C,####°F"
                Else
                    Label70.Text = Cint16(RealTimeData(132)) & "°C," & Format(32 + Cint16(RealTimeData(132)) * 1.8, "###") & "°F"
                End If
                If RealTimeData(133) = 32767 Then
                    Label71.Text = "++++kPa,++++Bar,++++Psi"
                ElseIf RealTimeData(133) = 32766 Then
                    Label71.Text = "####kPa,####Bar,####Psi"
                Else
                    Label71.Text = RealTimeData(133) & "kPa," & Format(RealTimeData(133) / 100, "0.00") & "Bar," & Format(RealTimeData(133) * 0.145, "0.00") & "Psi"
                End If
                If (CLng(RealTimeData(135)) << 16) + RealTimeData(134) = 2147483647 Then
                    Label65.Text = "++++ h"
                ElseIf (CLng(RealTimeData(135)) << 16) + RealTimeData(134) = 2147483646 Then
                    Label65.Text = "#### h"
                Else
                    ' This counter is also stored in tenths, so a combined value of 12345 displays
                    ' as "1234.5 h".
                    Label65.Text = Format(((CLng(RealTimeData(135)) << 16) + RealTimeData(134)) / 10, "0.0") & " h"
                End If
                If RealTimeData(224) = 32767 Then
                    Label67.Text = "+++%"
                ElseIf RealTimeData(224) = 32766 Then
                    Label67.Text = "###%"
                Else
                    ' A percentage in tenths: 875 displays as "87.5%".
                    Label67.Text = Format(RealTimeData(224) / 10, "0.0") & "%"
                End If
                If RealTimeData(229) = 32767 Then
                    Label72.Text = "++++°C,++++°F"
                ElseIf RealTimeData(229) = 32766 Then
                    Label72.Text = "####°C,####°F"
                Else
                    Label72.Text = Cint16(RealTimeData(229)) & "°C," & Format(32 + Cint16(RealTimeData(229)) * 1.8, "###") & "°F"
                End If
                GroupBox11.Visible = True
            End If

            ' Fields from here to the end of the branch are drawn whether or not the configured
            ' group above is shown.
            If RealTimeData(94) = 32767 Then
                Label9.Text = "++++ r/min "
            ElseIf RealTimeData(94) = 32766 Then
                Label9.Text = "#### r/min "
            Else
                Label9.Text = RealTimeData(94) & " r/min "
            End If
            If RealTimeData(95) = 32767 Then
                Label10.Text = "++++ V"
            ElseIf RealTimeData(95) = 32766 Then
                Label10.Text = "#### V"
            Else
                ' Both voltages are stored in tenths, so 245 gives "24.5 V". The second label also
                ' gets a trailing space.
                Label10.Text = Format(RealTimeData(95) / 10, "###0.0") & " V"
            End If
            If RealTimeData(96) = 32767 Then
                Label11.Text = "++++ V"
            ElseIf RealTimeData(96) = 32766 Then
                Label11.Text = "#### V"
            Else
                Label11.Text = Format(RealTimeData(96) / 10, "###0.0") & " V "
            End If
            ' The signal row is shown only when this setting is 1. The text is written only for
            ' language values 0 and 1, so any other language setting leaves the previous text in
            ' place.
            If ModConfig(155) = 1 Then
                Label115.Visible = True
                Label12.Visible = True
                If InitValue(1) = 0 Then
                    ' Bands for the raw signal value: 0 or 32 and above mean no signal, 24–31
                    ' strong, 9–23 medium, and anything else (such as 1–8) weak.
                    If RealTimeData(97) = 0 Or RealTimeData(97) >= 32 Then
                        Label12.Text = "无信号"
                    ElseIf RealTimeData(97) >= 24 And RealTimeData(97) < 32 Then
                        Label12.Text = "强"
                    ElseIf RealTimeData(97) > 8 And RealTimeData(97) < 24 Then
                        Label12.Text = "中"
                    Else
                        Label12.Text = "弱"
                    End If

                ElseIf InitValue(1) = 1 Then
                    If RealTimeData(97) = 0 Or RealTimeData(97) >= 32 Then
                        Label12.Text = "No Signal"
                    ElseIf RealTimeData(97) >= 24 And RealTimeData(97) < 32 Then
                        Label12.Text = "Strong"
                    ElseIf RealTimeData(97) > 8 And RealTimeData(97) < 24 Then
                        Label12.Text = "Medium"
                    Else
                        Label12.Text = "Weak"
                    End If
                End If
            Else
                Label115.Visible = False
                Label12.Visible = False
            End If
            ' Each optional sensor follows the same rule. A zero setting hides both its caption
            ' and its value. Any non-zero setting formats the value and then shows both.
            If ModConfig(357) = 0 Then
                Label27.Visible = False
                Label32.Visible = False
            Else
                If RealTimeData(102) = 32767 Then
                    Label32.Text = "++++°C,++++°F"
                ElseIf RealTimeData(102) = 32766 Then
                    Label32.Text = "####°C,####°F"
                Else
                    Label32.Text = Cint16(RealTimeData(102)) & "°C," & Format(32 + Cint16(RealTimeData(102)) * 1.8, "###") & "°F"
                End If

                Label27.Visible = True
                Label32.Visible = True
            End If
            If ModConfig(408) = 0 Then
                Label28.Visible = False
                Label33.Visible = False
            Else
                If RealTimeData(104) = 32767 Then
                    Label33.Text = "++++kPa,++++Bar,++++Psi"
                ElseIf RealTimeData(104) = 32766 Then
                    Label33.Text = "####kPa,####Bar,####Psi"
                Else
                    Label33.Text = RealTimeData(104) & "kPa," & Format(RealTimeData(104) / 100, "0.00") & "Bar," & Format(RealTimeData(104) * 0.145, "0.00") & "Psi"
                End If
                Label28.Visible = True
                Label33.Visible = True
            End If
            If ModConfig(451) = 0 Then
                Label29.Visible = False
                Label34.Visible = False
            Else
                If RealTimeData(106) = 32767 Then
                    Label34.Text = "++++%"
                ElseIf RealTimeData(106) = 32766 Then
                    Label34.Text = "####%"
                Else
                    Label34.Text = RealTimeData(106) & "%"
                End If

                Label29.Visible = True
                Label34.Visible = True
            End If
            If ModConfig(498) = 0 Then
                Label30.Visible = False
                Label35.Visible = False
            Else
                ' The sensor's caption is refreshed through SensorName before its value is
                ' formatted.
                SensorName("可编程传感器1")
                ' The setting picks how the raw value is read: 1 as temperature, 2 as pressure, 3
                ' as percent. Any other value leaves the old text but still makes the row visible.
                Select Case ModConfig(497)
                    Case 1
                        If RealTimeData(108) = 32767 Then
                            Label35.Text = "++++°C,++++°F"
                        ElseIf RealTimeData(108) = 32766 Then
                            Label35.Text = "####°C,####°F"
                        Else
                            Label35.Text = Cint16(RealTimeData(108)) & "°C," & Format(32 + Cint16(RealTimeData(108)) * 1.8, "###") & "°F"
                        End If
                    Case 2
                        If RealTimeData(108) = 32767 Then
                            Label35.Text = "++++kPa,++++Bar,++++Psi"
                        ElseIf RealTimeData(108) = 32766 Then
                            Label35.Text = "####kPa,####Bar,####Psi"
                        Else
                            Label35.Text = RealTimeData(108) & "kPa," & Format(RealTimeData(108) / 100, "0.00") & "Bar," & Format(RealTimeData(108) * 0.145, "0.00") & "Psi"
                        End If
                    Case 3
                        If RealTimeData(108) = 32767 Then
                            Label35.Text = "++++%"
                        ElseIf RealTimeData(108) = 32766 Then
                            Label35.Text = "####%"
                        Else
                            Label35.Text = RealTimeData(108) & "%"
                        End If
                End Select
                Label30.Visible = True
                Label35.Visible = True
            End If
            If ModConfig(541) = 0 Then
                Label31.Visible = False
                Label36.Visible = False
            Else
                SensorName("可编程传感器2")
                ' Same type selection as the first programmable sensor, using its own setting and
                ' data slot.
                Select Case ModConfig(540)
                    Case 1
                        If RealTimeData(110) = 32767 Then
                            Label36.Text = "++++°C,++++°F"
                        ElseIf RealTimeData(110) = 32766 Then
                            Label36.Text = "####°C,####°F"
                        Else
                            Label36.Text = Cint16(RealTimeData(110)) & "°C," & Format(32 + Cint16(RealTimeData(110)) * 1.8, "###") & "°F"
                        End If
                    Case 2
                        If RealTimeData(110) = 32767 Then
                            Label36.Text = "++++kPa,++++Bar,++++Psi"
                        ElseIf RealTimeData(110) = 32766 Then
                            Label36.Text = "####kPa,####Bar,####Psi"
                        Else
                            Label36.Text = RealTimeData(110) & "kPa," & Format(RealTimeData(110) / 100, "0.00") & "Bar," & Format(RealTimeData(110) * 0.145, "0.00") & "Psi"
                        End If
                    Case 3
                        If RealTimeData(110) = 32767 Then
                            Label36.Text = "++++%"
                        ElseIf RealTimeData(110) = 32766 Then
                            Label36.Text = "####%"
                        Else
                            Label36.Text = RealTimeData(110) & "%"
                        End If
                End Select
                Label31.Visible = True
                Label36.Visible = True
            End If
            GroupBox3.Visible = IIf(ModConfig(270) = 1, True, False) '为1使用保养 为0没有
            ' This must follow the group's assignment, because it copies the visibility just
            ' computed.
            Label90.Visible = GroupBox3.Visible
            ' Each part carries its colon inside the format string. Hours 1234, minutes 5 and
            ' seconds 7 give "1234:05:07", and the hours are not capped at two digits.
            Label90.Text = Format(RealTimeData(164), "######0:") & Format(RealTimeData(165), "00:") & Format(RealTimeData(166), "00")
            Label91.Text = Format(RealTimeData(152), "######0:") & Format(RealTimeData(153), "00:") & Format(RealTimeData(154), "00")
            Label92.Text = RealTimeData(155)
            ' The three counters are built the same way, high word shifted 16 plus low word, then
            ' divided by 10 for one decimal place.
            Label96.Text = Format(((CLng(RealTimeData(157)) << 16) + RealTimeData(156)) / 10, "0.0")
            Label97.Text = Format(((CLng(RealTimeData(159)) << 16) + RealTimeData(158)) / 10, "0.0")
            Label99.Text = Format(((CLng(RealTimeData(161)) << 16) + RealTimeData(160)) / 10, "0.0")
            ' The year is stored as two digits, and the century prefix "20" is fixed in the
            ' string. Month and day are zero-padded to two digits.
            Label118.Text = "20" & Format(RealTimeData(178), "00") & "-" & Format(RealTimeData(179), "00") & "-" & Format(RealTimeData(180), "00")
            Label120.Text = Format(RealTimeData(182), "00") & ":" & Format(RealTimeData(183), "00") & ":" & Format(RealTimeData(184), "00")
            ' The hour uses "##0", so 7 and 30 give "7:30" with no leading zero.
            Label59.Text = Format(RealTimeData(237), "##0") & ":" & Format(RealTimeData(238), "00") '定时启动
            Label58.Text = Format(RealTimeData(239), "##0") & ":" & Format(RealTimeData(240), "00") '定时停机
            ' State text comes from the Chinese tables for 0 and the English tables for 1. Any
            ' other value skips every state label, so they keep their earlier text.
            If InitValue(1) = 0 Then '为0，中文
                If InitValue(0) = "HGM7110-DC" Then '动力柜
                    ' The loop finds the table entry whose index equals the raw state. If the raw
                    ' value is past the end of the table, nothing matches and the label keeps its
                    ' previous text.
                    For i = 0 To UBound(EngState7110DC_C)
                        If i = RealTimeData(142) Then
                            Label132.Text = EngState7110DC_C(i)
                            ' The listed state indexes hide the countdown pair. Every other state
                            ' shows the remaining seconds from RealTimeData(143).
                            If i = 0 Or i = 2 Or i = 6 Or i = 7 Or i = 8 Or i = 11 Or i = 13 Then
                                Label126.Visible = False
                                Label133.Visible = False
                            Else
                                Label133.Text = RealTimeData(143) & "s"
                                Label126.Visible = True
                                Label133.Visible = True

                            End If
                            Exit For
                        End If
                    Next
                Else
                    ' The general engine table uses a different set of indexes without a countdown
                    ' than the one in the model-specific table.
                    For i = 0 To UBound(EngState_C)
                        If i = RealTimeData(142) Then
                            Label132.Text = EngState_C(i)
                            If i = 0 Or i = 2 Or i = 8 Or i = 9 Or i = 14 Then
                                Label126.Visible = False
                                Label133.Visible = False
                            Else
                                Label133.Text = RealTimeData(143) & "s"
                                Label126.Visible = True
                                Label133.Visible = True

                            End If
                            Exit For

                        End If

                    Next
                End If
                ' State 0 hides the delay pair. Any other state shows the delay.
                For i = 0 To UBound(RemoteStartState_C)
                    If i = RealTimeData(144) Then
                        Label134.Text = RemoteStartState_C(i)
                        If i = 0 Then
                            Label142.Visible = False
                            Label135.Visible = False
                        Else
                            ' The raw delay is in tenths of a second. CLng rounds half to even, so
                            ' 125 shows "12s" and 135 shows "14s".
                            Label135.Text = CLng(RealTimeData(145) / 10) & "s"
                            Label142.Visible = True
                            Label135.Visible = True

                        End If
                        Exit For
                    End If
                Next
                ' Seven of the state indexes hide the countdown. The rest show RealTimeData(147)
                ' in whole seconds without scaling.
                For i = 0 To UBound(ATSState_C)
                    If i = RealTimeData(146) Then
                        Label136.Text = ATSState_C(i)
                        If i = 0 Or i = 1 Or i = 2 Or i = 7 Or i = 8 Or i = 9 Or i = 10 Then
                            Label103.Visible = False
                            Label137.Visible = False
                        Else
                            Label137.Text = RealTimeData(147) & "s"
                            Label103.Visible = True
                            Label137.Visible = True
                        End If
                        Exit For
                    End If
                Next
                ' States 0 and 2 hide the delay. The rest show the value in tenths, rounded by
                ' CLng as above.
                For i = 0 To UBound(MainState_C)
                    If i = RealTimeData(148) Then
                        Label138.Text = MainState_C(i)
                        If i = 0 Or i = 2 Then
                            Label131.Visible = False
                            Label139.Visible = False
                        Else
                            Label139.Text = CLng(RealTimeData(149) / 10) & "s"
                            Label131.Visible = True
                            Label139.Visible = True
                        End If
                        Exit For
                    End If
                Next

            ElseIf InitValue(1) = 1 Then '为1，英文
                ' The English branch mirrors the Chinese one with the same index rules, and
                ' differs only in the tables it reads.
                If InitValue(0) = "HGM7110-DC" Then '动力柜
                    For i = 0 To UBound(EngState7110DC_E)
                        If i = RealTimeData(142) Then
                            Label132.Text = EngState7110DC_E(i)
                            If i = 0 Or i = 2 Or i = 6 Or i = 7 Or i = 8 Or i = 11 Or i = 13 Then
                                Label126.Visible = False
                                Label133.Visible = False
                            Else
                                Label133.Text = RealTimeData(143) & "s"
                                Label126.Visible = True
                                Label133.Visible = True

                            End If
                            Exit For
                        End If
                    Next
                Else
                    For i = 0 To UBound(EngState_E)
                        If i = RealTimeData(142) Then
                            Label132.Text = EngState_E(i)
                            If i = 0 Or i = 2 Or i = 8 Or i = 9 Or i = 14 Then
                                Label126.Visible = False
                                Label133.Visible = False
                            Else
                                Label133.Text = RealTimeData(143) & "s"
                                Label126.Visible = True
                                Label133.Visible = True

                            End If
                            Exit For
                        End If
                    Next
                End If
                For i = 0 To UBound(RemoteStartState_E)
                    If i = RealTimeData(144) Then
                        Label134.Text = RemoteStartState_E(i)
                        If i = 0 Then
                            Label142.Visible = False
                            Label135.Visible = False
                        Else
                            Label135.Text = CLng(RealTimeData(145) / 10) & "s"
                            Label142.Visible = True
                            Label135.Visible = True
                        End If
                        Exit For
                    End If
                Next
                For i = 0 To UBound(ATSState_E)
                    If i = RealTimeData(146) Then
                        Label136.Text = ATSState_E(i)
                        If i = 0 Or i = 1 Or i = 2 Or i = 7 Or i = 8 Or i = 9 Or i = 10 Then
                            Label103.Visible = False
                            Label137.Visible = False
                        Else
                            Label137.Text = RealTimeData(147) & "s"
                            Label103.Visible = True
                            Label137.Visible = True
                        End If
                        Exit For
                    End If
                Next
                For i = 0 To UBound(MainState_E)
                    If i = RealTimeData(148) Then
                        Label138.Text = MainState_E(i)
                        If i = 0 Or i = 2 Then
                            Label131.Visible = False
                            Label139.Visible = False
                        Else
                            Label139.Text = CLng(RealTimeData(149) / 10) & "s"
                            Label131.Visible = True
                            Label139.Visible = True
                        End If
                        Exit For
                    End If
                Next
            End If

            ' The first four indicators pass a fixed group 0 with a bit number. The others pass
            ' group 43 with an enum member, so LedDisplayN1 is expected to read bits by group and
            ' position.
            LedDisplayN1(PictureBox26, 0, 11)
            LedDisplayN1(PictureBox27, 0, 10)
            LedDisplayN1(PictureBox28, 0, 8)
            LedDisplayN1(PictureBox29, 0, 9)
            LedDisplayN1(PictureBox30, 43, JianKong36.输入口18状态)
            LedDisplayN1(PictureBox31, 43, JianKong36.输入口19状态)
            LedDisplayN1(PictureBox32, 43, JianKong36.输入口20状态)
            LedDisplayN1(PictureBox33, 43, JianKong36.输入口21状态)
            LedDisplayN1(PictureBox34, 0, 0)
            LedDisplayN1(PictureBox35, 43, JianKong36.输入口24状态)
            ' The enum member name is built from the loop index, so the control at position i maps
            ' to port i+1. Reordering the panel's children changes which input each picture shows,
            ' and a name missing from the enum makes Enum.Parse throw.
            For i = 0 To Panel2.Controls.Count - 1
                DigitalDisplayN(CType(Panel2.Controls.Item(i), PictureBox), 35, CInt([Enum].Parse(GetType(JianKong36), "输入口" & i + 1 & "状态")))
            Next
            For i = 0 To Panel3.Controls.Count - 1
                ' Output lights map the same way, the control at index i to output i+1 of
                ' JianKong38. The two lights after the loop are set by name instead.
                LedDisplayN1(CType(Panel3.Controls.Item(i), PictureBox), 37, CInt([Enum].Parse(GetType(JianKong38), "可编程输出口" & i + 1 & "状态")))
            Next
            LedDisplayN1(PictureBox24, 37, JianKong38.可编程输出口19状态)
            LedDisplayN1(PictureBox25, 37, JianKong38.可编程输出口20状态)
            ' The image follows the emergency-stop bit of group 35. This replaces the image set in
            ' the error branch once data is good again.
            If BitDataN(35, JianKong36.急停) Then
                PictureBox13.Image = My.Resources.急停_合
            Else
                PictureBox13.Image = My.Resources.急停_断
            End If
            ' This block runs last and overrides earlier results for this model. It hides the
            ' engine-state labels filled above and reuses the signal caption and value pair.
            If RealTimeControlType = "HGM7110-DC" Then '动力柜
                Label122.Visible = False
                Label132.Visible = False
                Label126.Visible = False
                Label133.Visible = False
                ' Setting 0 shows one output value and setting 2 the other, both as percentages.
                ' Any other value leaves the caption and value text from earlier, but the pair is
                ' still made visible.
                Select Case ModConfig(937)

                    Case 0
                        If InitValue(1) = 0 Then
                            Label115.Text = "GOV输出"

                        Else
                            Label115.Text = "GOV Output"
                        End If

                        Label12.Text = RealTimeData(45) & "%"
                    Case 2
                        If InitValue(1) = 0 Then
                            Label115.Text = "AVR输出"
                        Else
                            Label115.Text = "AVR Output"
                        End If
                        Label12.Text = RealTimeData(46) & "%"
                End Select
                Label115.Visible = True
                Label12.Visible = True

            End If
        End If


    End Sub

End Class
