' Shows the currently set status bits as five categorised lists, each with a flashing caption.
' AlarmsDisplay reads BitDataN, then names each set bit with Define.GetActionName and files it
' under a category with ActionType. It rebuilds only the lists whose contents changed, using the
' field ActionStr as the previous snapshot. Captions change colour on every call, so the method is
' meant to run repeatedly. Either error flag hides everything instead.
Partial Public Class Frm_实时1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Names shown on the previous successful call, with one row per category and up to 51 names
    ''' per row in bit order.
    ''' </summary>
    Public ActionStr(5, 50) As String

    Friend WithEvents ListBox5 As System.Windows.Forms.ListBox
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents ListBox2 As System.Windows.Forms.ListBox
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents ListBox3 As System.Windows.Forms.ListBox
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents ListBox4 As System.Windows.Forms.ListBox
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents Label44 As System.Windows.Forms.Label

#Region "显示报警"
    Public Sub AlarmsDisplay()

        Dim j As UInt16
        Dim Actionstr1(5, 50) As String
        Dim ActionNum(5) As Byte
        Dim ActionTemp(543) As String
        ' ActionStr is not updated here, so once the error clears, lists are compared with the
        ' last names shown before it, and an unchanged list is just made visible again.
        If ComData_Err Or Com_Err Then
            ListBox1.Visible = False
            ListBox2.Visible = False
            ListBox3.Visible = False
            ListBox4.Visible = False
            ListBox5.Visible = False
            Label43.Visible = False
            Label44.Visible = False
            Label45.Visible = False
            Label46.Visible = False
            Label47.Visible = False
            Exit Sub
        End If

        For j = 0 To UBound(ActionTemp)
            ' Bit j takes name index 16 + j, so bit 0 uses name 16 and bit 543 uses name 559.
            ActionTemp(j) = Define.GetActionName((16 + j)) ' 动作名称
        Next

        For j = 0 To 543
            ' Each word holds sixteen bits, starting at word 1: j = 37 reads word 3, bit 5, so
            ' words 1 to 34 are scanned and word 0 is never read.
            If BitDataN(((j \ 16) + 1), (j Mod 16)) = True Then
                ' When Type10or20 is 1, bit 529 (word 34, bit 1) appears in no list.
                If Type10or20 = 1 And j = 529 Then

                Else
                    ' ActionType(j) picks the row, and ActionNum counts that row's names so far,
                    ' so each row fills from column 0 in ascending bit order.
                    Actionstr1(ActionType(j), ActionNum(ActionType(j))) = ActionTemp(j)
                    ActionNum(ActionType(j)) += 1
                End If
            End If
        Next j
        ' The list is cleared and refilled only when one of its names differs from the
        ' previous call. An unchanged list is not touched, so its selection and scroll position
        ' stay.
        For j = 0 To 50
            ' Unused columns are Nothing in both arrays and compare equal; if a row shrinks from 3
            ' names to 2, column 2 differs (name versus Nothing) and forces the rebuild.
            If ActionStr(0, j) <> Actionstr1(0, j) Then
                ListBox1.Items.Clear()
                ' Copies columns 0 to ActionNum(0) - 1; a count of 0 adds nothing and leaves the
                ' box empty.
                For i As UInt16 = 1 To ActionNum(0)
                    ListBox1.Items.Add(Actionstr1(0, i - 1))
                Next
                Exit For
            End If
        Next

        For j = 0 To 50
            ' The same rule repeats for rows 1 to 4 into ListBox2 to ListBox5; row 5 is never
            ' shown.
            If ActionStr(1, j) <> Actionstr1(1, j) Then
                ListBox2.Items.Clear()
                For i As UInt16 = 1 To ActionNum(1)
                    ListBox2.Items.Add(Actionstr1(1, i - 1))
                Next
                Exit For
            End If
        Next

        For j = 0 To 50
            If ActionStr(2, j) <> Actionstr1(2, j) Then
                ListBox3.Items.Clear()
                For i As UInt16 = 1 To ActionNum(2)
                    ListBox3.Items.Add(Actionstr1(2, i - 1))
                Next
                Exit For
            End If
        Next

        For j = 0 To 50
            If ActionStr(3, j) <> Actionstr1(3, j) Then
                ListBox4.Items.Clear()
                For i As UInt16 = 1 To ActionNum(3)
                    ListBox4.Items.Add(Actionstr1(3, i - 1))
                Next
                Exit For
            End If
        Next

        For j = 0 To 50
            If ActionStr(4, j) <> Actionstr1(4, j) Then
                ListBox5.Items.Clear()
                For i As UInt16 = 1 To ActionNum(4)
                    ListBox5.Items.Add(Actionstr1(4, i - 1))
                Next
                Exit For
            End If
        Next

        ' ActionStr now refers to this call's freshly built local array, the baseline for the next
        ' comparison.
        ActionStr = Actionstr1

        If ListBox1.Items.Count = 0 Then
            Label43.Visible = False
            ListBox1.Visible = False
        Else
            ' With 0 the caption is Chinese text with the item count, with 1 it is an English word
            ' without a count, and any other value keeps the previous caption text.
            If InitValue(1) = 0 Then
                Label43.Text = "停机报警 (" & ListBox1.Items.Count & ")"
            ElseIf InitValue(1) = 1 Then
                Label43.Text = "Shutdown"
            End If

            Label43.Visible = True
            ' Swapping the two colours on each call makes the caption flash at the rate
            ' AlarmsDisplay is called.
            If Label43.BackColor = Color.Red Then
                Label43.BackColor = Color.White
                Label43.ForeColor = Color.Red
            Else
                Label43.BackColor = Color.Red
                Label43.ForeColor = Color.White
            End If
            ListBox1.Visible = True
        End If

        If ListBox2.Items.Count = 0 Then
            Label44.Visible = False
            ListBox2.Visible = False
        Else
            If InitValue(1) = 0 Then
                Label44.Text = "跳闸停机 (" & ListBox2.Items.Count & ")"
            ElseIf InitValue(1) = 1 Then
                Label44.Text = "ELE Trip"
            End If

            Label44.Visible = True
            If Label44.BackColor = Color.Purple Then
                Label44.BackColor = Color.White
                Label44.ForeColor = Color.Purple
            Else
                Label44.BackColor = Color.Purple
                Label44.ForeColor = Color.White
            End If
            ListBox2.Visible = True
        End If

        If ListBox3.Items.Count = 0 Then
            Label45.Visible = False
            ListBox3.Visible = False
        Else
            If InitValue(1) = 0 Then
                Label45.Text = "分闸报警 (" & ListBox3.Items.Count & ")"
            ElseIf InitValue(1) = 1 Then
                Label45.Text = "Trip"
            End If

            Label45.Visible = True
            If Label45.BackColor = Color.Olive Then
                Label45.BackColor = Color.White
                Label45.ForeColor = Color.Olive
            Else
                Label45.BackColor = Color.Olive
                Label45.ForeColor = Color.White
            End If
            ListBox3.Visible = True
        End If

        If ListBox4.Items.Count = 0 Then
            Label46.Visible = False
            ListBox4.Visible = False
        Else
            If InitValue(1) = 0 Then
                Label46.Text = "警告 (" & ListBox4.Items.Count & ")"
            ElseIf InitValue(1) = 1 Then
                Label46.Text = "Warn"
            End If

            Label46.Visible = True
            ' Only the background alternates here; the text stays black in both states.
            If Label46.BackColor = Color.Yellow Then
                Label46.BackColor = Color.White
                Label46.ForeColor = Color.Black
            Else
                Label46.BackColor = Color.Yellow
                Label46.ForeColor = Color.Black
            End If
            ListBox4.Visible = True
        End If

        If ListBox5.Items.Count = 0 Then
            Label47.Visible = False
            ListBox5.Visible = False
        Else
            If InitValue(1) = 0 Then
                Label47.Text = "指示 (" & ListBox5.Items.Count & ")"
            ElseIf InitValue(1) = 1 Then
                Label47.Text = "Indication"
            End If

            Label47.Visible = True
            If Label47.BackColor = Color.LimeGreen Then
                Label47.BackColor = Color.White
                Label47.ForeColor = Color.LimeGreen
            Else
                Label47.BackColor = Color.LimeGreen
                Label47.ForeColor = Color.White
            End If
            ListBox5.Visible = True
        End If
    End Sub

#End Region

End Class
