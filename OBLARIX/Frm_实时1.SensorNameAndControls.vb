' Part of a real-time display form. It fills two sensor captions from configuration words and
' chooses which controls are shown for the connected controller. SensorName reads ten words from
' ModConfig, decodes them into text and writes the text to Label30 or Label31. When the decoded
' text is blank, it uses a fixed Chinese or English caption instead. ControlTypeVisible shows or
' hides group boxes, labels and panels based on RealTimeData(170), Type10or20 and
' RealTimeControlType. A shared click handler maps twelve buttons onto six codes in
' ComCmd.RemoteControl.
Partial Public Class Frm_实时1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Label123, Label131, Label138 and Label139 are shown or hidden together with Panel5, Panel8
    ''' and Panel10 in ControlTypeVisible.
    ''' </summary>
    Friend WithEvents Label131 As System.Windows.Forms.Label
    Friend WithEvents Label123 As System.Windows.Forms.Label
    Friend WithEvents Label138 As System.Windows.Forms.Label
    Friend WithEvents Label139 As System.Windows.Forms.Label
    Friend WithEvents GroupBox9 As System.Windows.Forms.GroupBox

    ''' <summary>
    ''' 读取配置信息
    ''' </summary>
    Private Sub SensorName(ByVal str As String)
        ' Decodes words 530–539 for sensor 1 or words 573–582 for sensor 2. Each word is
        ' byte-swapped, then its bytes are read high then low, so one word yields up to two
        ' characters. A byte of 250 or more is not a character: it starts an index into the text
        ' StrWord & OtherStrWord & LabelStrWord, equal to (byte − 250) × 256 plus the byte that
        ' follows it.
        Dim i As Byte = 0
        Dim val2 As UShort
        ' Holds a prefix byte (250–255) taken from a word's low byte, whose index byte is the high
        ' byte of the next word; zero means nothing is pending.
        Dim d_high As UShort = 0
        Dim d1$
        Dim d_Configuration_Parameter_ As UShort
        d1$ = ""
        i = 0
        Do
            If str = "可编程传感器1" Then
                d_Configuration_Parameter_ = ModConfig(530 + i)
            ElseIf str = "可编程传感器2" Then
                d_Configuration_Parameter_ = ModConfig(573 + i)
            End If
            ' Swaps the two bytes, so a stored &H05FA becomes val2 = &HFA05 = 64005.
            val2 = (CInt(d_Configuration_Parameter_) And &HFF) * 256 + (d_Configuration_Parameter_ >> 8)

            If d_high = 0 Then
                ' 64000 is &HFA00, so this tests for a high byte of 250 or more. For 64005 the
                ' index is (250 − 250) × 256 + 5 = 5, and Mid(StrWord, 6, 1) takes the sixth
                ' character of StrWord.
                If val2 >= 64000 Then
                    d_Configuration_Parameter_ = ((val2 >> 8) - 250) * 256 + (val2 And &HFF)
                    ' An index past all three tables appends two spaces. The other branches
                    ' subtract the lengths of earlier tables to get a position within the matching
                    ' table.
                    If d_Configuration_Parameter_ >= Len(StrWord) + Len(OtherStrWord) + Len(LabelStrWord) Then
                        d1 = d1 & "  "
                    ElseIf d_Configuration_Parameter_ >= Len(StrWord) + Len(OtherStrWord) Then
                        d_Configuration_Parameter_ = d_Configuration_Parameter_ - Len(StrWord) - Len(OtherStrWord)
                        d1 = d1 & Mid(LabelStrWord, d_Configuration_Parameter_ + 1, 1)
                    ElseIf d_Configuration_Parameter_ >= Len(StrWord) Then
                        d_Configuration_Parameter_ = d_Configuration_Parameter_ - Len(StrWord)
                        d1 = d1 & Mid(OtherStrWord, d_Configuration_Parameter_ + 1, 1)
                    Else
                        d1 = d1 & Mid(StrWord, d_Configuration_Parameter_ + 1, 1)
                    End If
                Else
                    ' Plain pair: the high byte is a character code, and the low byte is either a
                    ' second character or a prefix that is finished by the next word.
                    d1 = d1 & Chr(val2 >> 8)
                    If (val2 And &HFF) >= 250 Then
                        d_high = val2 And &HFF
                    Else
                        d1 = d1 & Chr(val2 And &HFF)
                        d_high = 0
                    End If
                End If
            Else
                ' Completes an index split across two words, using the pending prefix plus this
                ' word's high byte.
                d_Configuration_Parameter_ = ((d_high - 250) * 256) + (val2 >> 8)
                If d_Configuration_Parameter_ >= Len(StrWord) + Len(OtherStrWord) + Len(LabelStrWord) Then
                    d1 = d1 & "  "
                ElseIf d_Configuration_Parameter_ >= Len(StrWord) + Len(OtherStrWord) Then
                    d_Configuration_Parameter_ = d_Configuration_Parameter_ - Len(StrWord) - Len(OtherStrWord)
                    d1 = d1 & Mid(LabelStrWord, d_Configuration_Parameter_ + 1, 1)
                ElseIf d_Configuration_Parameter_ >= Len(StrWord) Then
                    d_Configuration_Parameter_ = d_Configuration_Parameter_ - Len(StrWord)
                    d1 = d1 & Mid(OtherStrWord, d_Configuration_Parameter_ + 1, 1)
                Else
                    d1 = d1 & Mid(StrWord, d_Configuration_Parameter_ + 1, 1)
                End If
                If (val2 And &HFF) >= 250 Then
                    d_high = val2 And &HFF
                Else
                    d1 = d1 & Chr(val2 And &HFF)
                    d_high = 0
                End If
            End If
            ' A prefix still pending after the tenth word is not used.
            i += 1
        Loop Until i > 9

        If str = "可编程传感器1" Then
            ' Leading spaces are removed. If nothing remains, InitValue(1) picks the default
            ' caption: 0 gives Chinese and 1 gives English, while any other value leaves the label
            ' unchanged.
            If Len(LTrim(d1)) = 0 Then
                If InitValue(1) = 0 Then
                    Me.Label30.Text = "可编程传感器1"
                ElseIf InitValue(1) = 1 Then
                    Me.Label30.Text = "Configure Sensor 1"
                End If
            Else
                Me.Label30.Text = LTrim(d1)
            End If

        ElseIf str = "可编程传感器2" Then
            If Len(LTrim(d1)) = 0 Then
                If InitValue(1) = 0 Then
                    Me.Label31.Text = "可编程传感器2"
                ElseIf InitValue(1) = 1 Then
                    Me.Label31.Text = "Configure Sensor 2"
                End If
            Else
                Me.Label31.Text = LTrim(d1)
            End If

        End If
    End Sub

    Private Sub ControlTypeVisible()
        ' Values 7200, 7101 and 7201 show GroupBox9 and 7100 hides it. Any other value keeps its
        ' current visibility.
        If RealTimeData(170) = 7200 Or RealTimeData(170) = 7101 Or RealTimeData(170) = 7201 Then
            Me.GroupBox9.Visible = True
        ElseIf RealTimeData(170) = 7100 Then
            Me.GroupBox9.Visible = False
        End If


        ' A value of 0 shows the four labels and three panels; any other value hides them all.
        If Type10or20 = 0 Then
            Me.Label123.Visible = True
            Me.Label138.Visible = True
            Me.Label131.Visible = True
            Me.Label139.Visible = True
            Me.Panel5.Visible = True
            Me.Panel8.Visible = True
            Me.Panel10.Visible = True
        Else
            Me.Label123.Visible = False
            Me.Label138.Visible = False
            Me.Label131.Visible = False
            Me.Label139.Visible = False
            Me.Panel5.Visible = False
            Me.Panel8.Visible = False
            Me.Panel10.Visible = False
        End If

        ' GroupBox10 and Panel11 are shown exactly when GroupBox4 is hidden, decided by one
        ' control type string.
        If RealTimeControlType = "HGM7110-DC" Then
            Me.GroupBox10.Visible = False
            Me.GroupBox4.Visible = True
            Me.Panel11.Visible = False
        Else
            Me.GroupBox10.Visible = True
            Me.GroupBox4.Visible = False
            Me.Panel11.Visible = True
        End If

    End Sub

    ''' <summary>
    ''' Buttons work in pairs that share one code, from 21 to 26. The even-numbered button of each
    ''' pair also resets RemoteContorlFlag to 0 before the code is set. The button is matched by its
    ''' Name, so a renamed button sets nothing.
    ''' </summary>
    Private Sub Multicontrols_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click, Button1.Click, Button12.Click, Button10.Click, Button8.Click, Button6.Click, Button4.Click, Button11.Click, Button9.Click, Button7.Click, Button5.Click, Button3.Click
        Dim btn As Button = CType(sender, Button)
        btn.Cursor = System.Windows.Forms.Cursors.Hand
        Dim index As String = btn.Name
        Select Case index
            Case "Button1"
                ComCmd.RemoteControl = 21
            Case "Button2"
                RemoteContorlFlag = 0
                ComCmd.RemoteControl = 21
            Case "Button3"
                ComCmd.RemoteControl = 22
            Case "Button4"
                RemoteContorlFlag = 0
                ComCmd.RemoteControl = 22
            Case "Button5"
                ComCmd.RemoteControl = 23
            Case "Button6"
                RemoteContorlFlag = 0
                ComCmd.RemoteControl = 23

            Case "Button7"
                ComCmd.RemoteControl = 24
            Case "Button8"
                RemoteContorlFlag = 0
                ComCmd.RemoteControl = 24
            Case "Button9"
                ComCmd.RemoteControl = 25
            Case "Button10"
                RemoteContorlFlag = 0
                ComCmd.RemoteControl = 25
            Case "Button11"
                ComCmd.RemoteControl = 26
            Case "Button12"
                RemoteContorlFlag = 0
                ComCmd.RemoteControl = 26
        End Select
    End Sub
End Class
