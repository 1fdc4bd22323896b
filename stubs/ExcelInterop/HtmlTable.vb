' Part of the stand-in for the Excel automation library (see Excel.vb): the workbook's file form.
' A workbook is an HTML page with one <table> per sheet, written as well-formed markup: one <tr>
' per row (style height:Npt for a set height), one <td> per cell, a merged area as one <td> with
' colspan/rowspan, bold as font-weight:bold and wrapped text as white-space:normal. Spreadsheet
' programs open such a page saved as .xls as a workbook. Read takes the same form, so the
' template Config_Print_Mod.xls is kept in it too.
Option Strict On
Imports System
Imports System.Collections.Generic
Imports System.Globalization
Imports System.Text
Imports System.Xml
Imports System.Xml.Linq

Namespace Microsoft.Office.Interop.Excel

    Friend Module HtmlTable

        Public Function Read(path As String) As List(Of Worksheet)
            ' XDocument.Load takes only well-formed XML, so a page with unclosed tags or HTML
            ' entities throws here, although Excel itself opens loose HTML as a workbook.
            Dim doc As XDocument = XDocument.Load(path)
            Dim sheets As New List(Of Worksheet)
            Dim tables As IEnumerable(Of XElement) = If(doc.Root.Name.LocalName = "table", {doc.Root}, Elements(doc.Root, "table"))
            For Each table As XElement In tables
                sheets.Add(ReadTable(table))
            Next
            If sheets.Count = 0 Then sheets.Add(New Worksheet())
            Return sheets
        End Function

        Private Function ReadTable(table As XElement) As Worksheet
            Dim sheet As New Worksheet()
            ' Positions covered by a rowspan/colspan from an earlier cell.
            Dim covered As New HashSet(Of Long)
            Dim r As Integer = 0
            For Each tr As XElement In Elements(table, "tr")
                r += 1
                Dim row As RowData = sheet.GetRow(r, True)
                Dim height As String = Nothing
                If Style(tr).TryGetValue("height", height) Then row.Height = Points(height)
                Dim c As Integer = 0
                For Each td As XElement In tr.Elements()
                    If td.Name.LocalName <> "td" Then Continue For
                    c += 1
                    Do While covered.Contains(Key(r, c))
                        c += 1
                    Loop
                    Dim cell As CellData = sheet.GetCell(r, c, True)
                    ' Every value read back is the cell's text as a String, so "12" stays text;
                    ' Excel, when it opens an HTML table, turns numeric text into numbers.
                    If td.Value <> "" Then cell.Value = td.Value
                    Dim css As Dictionary(Of String, String) = Style(td)
                    Dim weight As String = Nothing
                    ' Only a style attribute makes a cell bold here; a <b> element inside the cell
                    ' is ignored, which Excel would show as bold.
                    cell.Bold = css.TryGetValue("font-weight", weight) AndAlso (weight = "bold" OrElse weight = "700")
                    Dim space As String = Nothing
                    cell.Wrap = css.TryGetValue("white-space", space) AndAlso space = "normal"
                    cell.MergeRows = Span(td, "rowspan")
                    cell.MergeColumns = Span(td, "colspan")
                    For i As Integer = 0 To cell.MergeRows - 1
                        For j As Integer = 0 To cell.MergeColumns - 1
                            If i > 0 OrElse j > 0 Then covered.Add(Key(r + i, c + j))
                        Next
                    Next
                    c += cell.MergeColumns - 1
                Next
            Next
            Return sheet
        End Function

        Public Sub Write(path As String, sheets As List(Of Worksheet))
            Dim settings As New XmlWriterSettings With {.Indent = True, .OmitXmlDeclaration = True, .Encoding = New UTF8Encoding(True)}
            Using w As XmlWriter = XmlWriter.Create(path, settings)
                w.WriteStartElement("html")
                w.WriteStartElement("head")
                w.WriteStartElement("meta")
                w.WriteAttributeString("http-equiv", "Content-Type")
                w.WriteAttributeString("content", "text/html; charset=utf-8")
                w.WriteEndElement()
                w.WriteElementString("title", System.IO.Path.GetFileNameWithoutExtension(path))
                w.WriteEndElement()
                w.WriteStartElement("body")
                For Each sheet As Worksheet In sheets
                    WriteTable(w, sheet)
                Next
                w.WriteEndElement()
                w.WriteEndElement()
            End Using
        End Sub

        Private Sub WriteTable(w As XmlWriter, sheet As Worksheet)
            ' The grid written is every row up to the last one used and every column up to the
            ' last one a value, format or merge reaches.
            Dim lastRow As Integer = 0, lastColumn As Integer = 1
            For r As Integer = 1 To sheet.RowList.Count
                Dim row As RowData = sheet.RowList(r - 1)
                For Each pair As KeyValuePair(Of Integer, CellData) In row.Cells
                    Dim cell As CellData = pair.Value
                    If cell.Value IsNot Nothing OrElse cell.Bold OrElse cell.Wrap OrElse cell.MergeRows > 1 OrElse cell.MergeColumns > 1 Then
                        lastRow = Math.Max(lastRow, r)
                        lastColumn = Math.Max(lastColumn, pair.Key + cell.MergeColumns - 1)
                    End If
                Next
                If row.Height > 0 Then lastRow = Math.Max(lastRow, r)
            Next
            Dim covered As New HashSet(Of Long)
            w.WriteStartElement("table")
            w.WriteAttributeString("border", "1")
            w.WriteAttributeString("cellspacing", "0")
            For r As Integer = 1 To lastRow
                Dim row As RowData = sheet.RowList(r - 1)
                w.WriteStartElement("tr")
                If row.Height > 0 Then w.WriteAttributeString("style", "height:" & row.Height.ToString(CultureInfo.InvariantCulture) & "pt")
                For c As Integer = 1 To lastColumn
                    If covered.Contains(Key(r, c)) Then Continue For
                    w.WriteStartElement("td")
                    Dim cell As CellData = Nothing
                    If row.Cells.TryGetValue(c, cell) Then
                        Dim rows As Integer = Math.Min(cell.MergeRows, lastRow - r + 1)
                        Dim columns As Integer = Math.Min(cell.MergeColumns, lastColumn - c + 1)
                        If rows > 1 Then w.WriteAttributeString("rowspan", rows.ToString(CultureInfo.InvariantCulture))
                        If columns > 1 Then w.WriteAttributeString("colspan", columns.ToString(CultureInfo.InvariantCulture))
                        For i As Integer = 0 To rows - 1
                            For j As Integer = 0 To columns - 1
                                If i > 0 OrElse j > 0 Then covered.Add(Key(r + i, c + j))
                            Next
                        Next
                        Dim css As New List(Of String)
                        If cell.Bold Then css.Add("font-weight:bold")
                        If cell.Wrap Then css.Add("white-space:normal")
                        If css.Count > 0 Then w.WriteAttributeString("style", String.Join(";", css))
                        If cell.Value IsNot Nothing Then w.WriteString(Convert.ToString(cell.Value, CultureInfo.CurrentCulture))
                    End If
                    w.WriteFullEndElement()
                Next
                w.WriteEndElement()
            Next
            w.WriteEndElement()
        End Sub

        ''' <summary>Descendants of parent with this local name, not looking inside a nested table.</summary>
        Private Iterator Function Elements(parent As XElement, name As String) As IEnumerable(Of XElement)
            For Each child As XElement In parent.Elements()
                If child.Name.LocalName = name Then
                    Yield child
                ElseIf child.Name.LocalName <> "table" Then
                    For Each e As XElement In Elements(child, name)
                        Yield e
                    Next
                End If
            Next
        End Function

        Private Function Style(e As XElement) As Dictionary(Of String, String)
            Dim css As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
            Dim attr As XAttribute = e.Attribute("style")
            If attr Is Nothing Then Return css
            For Each decl As String In attr.Value.Split(";"c)
                Dim colon As Integer = decl.IndexOf(":"c)
                If colon > 0 Then css(decl.Substring(0, colon).Trim()) = decl.Substring(colon + 1).Trim().ToLowerInvariant()
            Next
            Return css
        End Function

        ''' <summary>A CSS length in points: "25pt" or "25".</summary>
        Private Function Points(length As String) As Double
            Dim number As Double
            Double.TryParse(length.TrimEnd("p"c, "t"c), NumberStyles.Float, CultureInfo.InvariantCulture, number)
            Return number
        End Function

        Private Function Span(td As XElement, name As String) As Integer
            Dim n As Integer
            Dim attr As XAttribute = td.Attribute(name)
            If attr Is Nothing OrElse Not Integer.TryParse(attr.Value, n) OrElse n < 1 Then Return 1
            Return n
        End Function

        Private Function Key(r As Integer, c As Integer) As Long
            Return CLng(r) * (Worksheet.MaxColumn + 1) + c
        End Function

    End Module

End Namespace
