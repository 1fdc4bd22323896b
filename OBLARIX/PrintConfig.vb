' Prints the visible columns of a DataGridView as a ruled table under a centred title, one
' PrintDocument page at a time. pd_PrintMain handles every PrintPage event. On the first page it
' measures each column's natural width from its header and cell text, scales all widths down until
' they fit the margin width, and derives a row height from that scale. The shared pNo and hi
' fields then carry the page number and next row across calls. MyDataGridView must be set before
' PrintPreview or Print runs the document.
Imports System.Windows.Forms.DataGridView
Imports System.Drawing.Printing
Imports System.Drawing.Drawing2D
Imports System.Windows.Forms.ToolStripItemDisplayStyle
Imports System.Windows.Forms.TextImageRelation
Imports System.Drawing.Text
Imports Microsoft.Office.Interop

Public Class PrintConfig

    ''' <summary>
    ''' BeginPrint is wired through Handles, while PrintPage is attached by AddHandler in the
    ''' constructor.
    ''' </summary>
    Private WithEvents PrintDocument1 As New System.Drawing.Printing.PrintDocument
    Private WithEvents PageSetupDialog1 As New PageSetupDialog
    Private WithEvents FontDialog1 As New FontDialog
    Private WithEvents PrintPreviewDialog1 As New PrintPreviewDialog

    Private DGV As DataGridView
    Private strTitle As String
    Private tsiDisplayStyle As ToolStripItemDisplayStyle = ToolStripItemDisplayStyle.Image
    Private tirTextImageRelation As TextImageRelation = TextImageRelation.ImageAboveText

    ''' <summary>
    ''' Horizontal and vertical cell padding, also counted per visible column when checking whether
    ''' the table fits.
    ''' </summary>
    Private wInc As Single = 5
    Private hInc As Single = 5
    Private MainStartHeigth As Single
    Private StartHeigth As Single
    Private StartPos As Single

    ''' <summary>
    ''' Used for the header and cell text, and for measuring them; PrintPreviewFont can replace it.
    ''' </summary>
    Public PrintFont As New Font("Arial", 16)

    ''' <summary>
    ''' ColumnsWidth holds the scaled widths actually drawn, and orgColumnsWidth holds the unscaled
    ''' widths measured from text; hidden columns keep 0 in both.
    ''' </summary>
    Private ColumnsWidth As Single()
    Private orgColumnsWidth As Single()
    Private RowHeigth As Single

    ''' <summary>
    ''' pNo and hi are shared by every instance and carry the page number and next row index from
    ''' one PrintPage call to the next; they return to 1 and 0 once every row is printed and when a job begins.
    ''' </summary>
    Private Shared pNo As Integer = 1
    Private Shared hi As Integer = 0

    Public Sub New()
        AddHandler PrintDocument1.PrintPage, AddressOf pd_PrintMain
    End Sub

    Private Sub PrintDocument1_BeginPrint(ByVal sender As Object, ByVal e As PrintEventArgs) Handles PrintDocument1.BeginPrint
        pNo = 1
        hi = 0
    End Sub

    Private Sub GetLargestWidthOfColumn(ByVal g As Graphics)

        ' ReDim clears both arrays, so each job measures from scratch.
        ReDim ColumnsWidth(DGV.Columns.Count - 1)
        ReDim orgColumnsWidth(DGV.Columns.Count - 1)

        For i As Integer = 0 To DGV.Columns.Count - 1

            If Not DGV.Columns(i).Visible Then
                Continue For
            End If

            ' Starts from the on-screen column width, the lower bound used in the comparison
            ' below.
            ColumnsWidth(i) = DGV.Columns(i).Width

        Next

        For i As Integer = 0 To DGV.Columns.Count - 1

            If Not DGV.Columns(i).Visible Then
                Continue For
            End If

            Dim col As DataGridViewColumn = DGV.Columns(i)

            Dim cellSize As New SizeF

            cellSize = g.MeasureString(col.HeaderText, PrintFont)

            If cellSize.Width > ColumnsWidth(i) Then
                orgColumnsWidth(i) = cellSize.Width
            ElseIf orgColumnsWidth(i) > ColumnsWidth(i) * 3 Then
                orgColumnsWidth(i) = ColumnsWidth(i) * 3
            Else
                orgColumnsWidth(i) = ColumnsWidth(i)
            End If

            ' Ends holding the header text height of the last visible column, the base that
            ' GetFitHeightOfRow later enlarges.
            RowHeigth = cellSize.Height

            For r As Integer = 0 To DGV.Rows.Count - 1

                Dim row As DataGridViewRow = DGV.Rows(r)

                ' Null and DBNull cells add no width and are also skipped when drawing.
                If row.Cells(i).Value IsNot Nothing AndAlso Not IsDBNull(row.Cells(i).Value) Then

                    cellSize = g.MeasureString(row.Cells(i).Value.ToString, PrintFont)

                    If orgColumnsWidth(i) < cellSize.Width Then
                        orgColumnsWidth(i) = cellSize.Width
                    End If

                End If

            Next

        Next

    End Sub

    Private Function GetFitWidthOfColumn(ByVal pWidth As Single) As Integer

        Dim len As Integer = orgColumnsWidth.Length
        Dim i As Integer

        ' Tries scales 100 down to 1 and returns the first whose total fits, counting wInc per
        ' visible column. For example, widths 300 and 200 with a 400 page fit at 78: 234 + 156 + 10 = 400.
        ' When none fits, the smallest scale, 1, is used.
        For Scale As Integer = 100 To 1 Step -1

            Dim sum As Single = 0

            For i = 0 To len - 1
                ' Hidden columns are overwritten too, but their orgColumnsWidth is 0, so they stay
                ' 0.
                ColumnsWidth(i) = orgColumnsWidth(i) * Scale / 100
                If DGV.Columns(i).Visible Then
                    sum = sum + orgColumnsWidth(i) * Scale / 100 + wInc
                End If
            Next

            If sum <= pWidth Then
                Return Scale
            End If

        Next
        Return 1

    End Function

    Private Sub GetFitHeightOfRow(ByVal pScale As Integer)
        ' Because RowHeigth was reset to a text height just before, this does not compound across
        ' jobs. For example, with scale 78 and height 20, Fix(100 / 78 + 1) = Fix(2.28) = 2, so
        ' the result is 20 * 2 + 5 = 45. Even at scale 100 the factor is 2.
        RowHeigth = RowHeigth * Fix(100 / pScale + 1) + hInc
    End Sub

    Private Sub pd_PrintMain(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs)

        Dim G As Graphics = e.Graphics

        ' Layout is computed only on the first page, so every later page reuses the same widths
        ' and row height.
        If pNo = 1 Then
            GetLargestWidthOfColumn(G)
            GetFitHeightOfRow(GetFitWidthOfColumn(e.MarginBounds.Width))
        End If

        Dim i As Integer
        Dim size As New SizeF
        Using titleFont As New Font("宋体", 30, FontStyle.Bold)
            size = e.Graphics.MeasureString(Title, titleFont)
        End Using
        ' Space for the 30-point title is reserved at the top of every page, although the title is
        ' drawn only on page 1.
        MainStartHeigth = size.Height + e.MarginBounds.Top
        StartHeigth = MainStartHeigth

        StartPos = e.MarginBounds.Left

        For i = 0 To DGV.Columns.Count - 1

            If Not DGV.Columns(i).Visible Then
                Continue For
            End If

            Dim col As DataGridViewColumn = DGV.Columns(i)
            Dim Pos As New SizeF

            Pos = New SizeF

            Pos = e.Graphics.MeasureString(col.HeaderText, PrintFont, ColumnsWidth(i))

            ' The header row is repeated on each page. Each cell gets only its top and left rules
            ' here; the right and bottom edges come after the row loop.
            G.DrawString(col.HeaderText, PrintFont, Brushes.Black, New RectangleF(StartPos + wInc, StartHeigth + hInc, ColumnsWidth(i) - wInc, RowHeigth - hInc))
            G.DrawLine(Pens.Black, StartPos, StartHeigth, StartPos + ColumnsWidth(i), StartHeigth)
            G.DrawLine(Pens.Black, StartPos, StartHeigth, StartPos, StartHeigth + RowHeigth)
            StartPos = StartPos + ColumnsWidth(i)

        Next

        StartHeigth = StartHeigth + RowHeigth

        ' The test checks only the row's top against the bottom margin, so the last row on a page
        ' may extend past it.
        Do While hi < DGV.Rows.Count And StartHeigth < e.MarginBounds.Bottom

            StartPos = e.MarginBounds.Left

            Dim tmpValue = New Object()
            Dim tmpWidth As Single

            For j As Integer = 0 To DGV.Columns.Count - 1

                If Not DGV.Columns(j).Visible Then
                    Continue For
                End If

                tmpWidth = ColumnsWidth(j)
                G.DrawLine(Pens.Black, StartPos, StartHeigth, StartPos + tmpWidth, StartHeigth)
                G.DrawLine(Pens.Black, StartPos, StartHeigth, StartPos, StartHeigth + RowHeigth)
                StartPos = StartPos + tmpWidth

                Try
                    If DGV.Rows(hi).Cells(j).Value IsNot Nothing AndAlso Not IsDBNull(DGV.Rows(hi).Cells(j).Value) Then
                        tmpValue = DGV.Rows(hi).Cells(j).Value.ToString
                        G.DrawString(tmpValue.ToString, PrintFont, Brushes.Black, New RectangleF(StartPos - tmpWidth + 2, StartHeigth + 3, tmpWidth + 2, RowHeigth))
                    End If
                Catch vError As Exception
                    MessageBox.Show(vError.Message, "Error!", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End Try

            Next

            StartHeigth += RowHeigth
            hi += 1

        Loop

        If pNo = 1 Then
            ' StartPos - MarginBounds.Left is now the table's total width. When the 30-point title
            ' is wider than that, sizes from 30 down to 1 are tried until one fits; if none fits,
            ' no title is drawn.
            If StartPos - e.MarginBounds.Left < size.Width Then

                For i = 30 To 1 Step -1

                    Using titleFont As New Font("宋体", i, FontStyle.Bold)
                        size = e.Graphics.MeasureString(Title, titleFont)
                        If size.Width < StartPos - e.MarginBounds.Left Then
                            ' Centred horizontally over the table, and placed at half the
                            ' difference between MainStartHeigth and the title's height.
                            G.DrawString(Title, titleFont, Brushes.Black, (StartPos - e.MarginBounds.Left - size.Width) / 2 + e.MarginBounds.Left, (MainStartHeigth - size.Height) / 2)
                            Exit For
                        End If
                    End Using

                Next

            Else
                Using titleFont As New Font("宋体", 30, FontStyle.Bold)
                    G.DrawString(Title, titleFont, Brushes.Black, (StartPos - e.MarginBounds.Left - size.Width) / 2 + e.MarginBounds.Left, (MainStartHeigth - size.Height) / 2)
                End Using
            End If
        End If

        ' Closes the table with its bottom rule and its right edge, from the header top down to
        ' the last row.
        G.DrawLine(Pens.Black, e.MarginBounds.Left, StartHeigth, StartPos, StartHeigth)
        G.DrawLine(Pens.Black, StartPos, MainStartHeigth, StartPos, StartHeigth)

        ' More pages are requested only while rows remain and another row would not fit above the
        ' bottom margin.
        If StartHeigth + RowHeigth > e.MarginBounds.Bottom And hi < DGV.Rows.Count Then

            e.HasMorePages = True

            pNo += 1
            StartPos = e.MarginBounds.Left
            StartHeigth = e.MarginBounds.Top

        Else

            e.HasMorePages = False

        End If

        ' Resetting here lets a later preview or print of the same object start again from row 0
        ' on page 1.
        If hi >= DGV.Rows.Count Then
            hi = 0
            pNo = 1
            Exit Sub
        End If

    End Sub

    Public Property MyDataGridView() As DataGridView

        Get
            Return DGV
        End Get

        Set(ByVal Value As DataGridView)
            DGV = Value
        End Set

    End Property

    Public Property Title() As String

        Get
            Return strTitle
        End Get

        Set(ByVal value As String)
            strTitle = value
        End Set

    End Property

    Public Sub PageSetup()
        PageSetupDialog1.Document = PrintDocument1
        PageSetupDialog1.ShowDialog()
        ' Copying the chosen settings back means later previews and prints use their margins for
        ' MarginBounds.
        PrintDocument1.DefaultPageSettings = PageSetupDialog1.PageSettings
    End Sub

    Public Sub PrintPreview()
        ' The preview renders through the same PrintPage handler, and BeginPrint resets pNo and hi
        ' first.
        PrintPreviewDialog1.Document = PrintDocument1
        PrintPreviewDialog1.ShowDialog()
    End Sub

    Public Sub PrintPreviewFont()
        If FontDialog1.ShowDialog() = DialogResult.OK Then
            PrintFont = FontDialog1.Font
        End If
    End Sub

    Public Sub Print()
        PrintDocument1.Print()
    End Sub

End Class
