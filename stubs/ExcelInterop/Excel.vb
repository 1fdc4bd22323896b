' Stand-in for the Excel automation library (Microsoft.Office.Interop.Excel, Excel's COM
' interop assembly), which no package registry serves. Written from its callers in
' OBLARIX/PrintExcel.vb; it has only the members they use: New ApplicationClass,
' Workbooks.Open, Workbook.Sheets(i), Workbook.Save, Application.Quit, Worksheet.Cells(r, c)
' (read, assigned, .Value), Worksheet.Range("B5:E5") with Merge, WrapText, Font.Bold and
' RowHeight, and Cells.Rows("a:b").Delete.
' Cells are held in memory. A workbook file is an HTML table (HtmlTable.vb): Open reads it, and
' Save writes the sheet back to the same path in that form, which spreadsheet programs open as
' a workbook (merges as colspan/rowspan, bold, wrap and row heights kept).
Option Strict On
Imports System
Imports System.Collections.Generic

Namespace Microsoft.Office.Interop.Excel

    ''' <summary>The application object. Holds nothing open between calls: files are read by
    ''' Workbooks.Open and written by Workbook.Save.</summary>
    Public Interface Application
        ReadOnly Property Workbooks As Workbooks
        Sub Quit()
    End Interface

    Public Class ApplicationClass
        Implements Application

        Private ReadOnly _workbooks As New Workbooks()

        Public ReadOnly Property Workbooks As Workbooks Implements Application.Workbooks
            Get
                Return _workbooks
            End Get
        End Property

        ''' <summary>Closes the workbooks without saving, as Excel's Quit does once no unsaved
        ''' work would be lost.</summary>
        Public Sub Quit() Implements Application.Quit
            _workbooks.Clear()
        End Sub
    End Class

    Public Class Workbooks
        Private ReadOnly _open As New List(Of Workbook)

        ''' <summary>Reads the workbook at Filename (the HTML table form that Save writes).
        ''' Throws when the file is missing or not in that form.</summary>
        Public Function Open(Filename As String) As Workbook
            Dim book As New Workbook(Filename, HtmlTable.Read(Filename))
            _open.Add(book)
            Return book
        End Function

        Friend Sub Clear()
            _open.Clear()
        End Sub
    End Class

    Public Class Workbook
        Private ReadOnly _path As String
        Private ReadOnly _sheets As Sheets

        Friend Sub New(path As String, sheets As List(Of Worksheet))
            _path = path
            _sheets = New Sheets(sheets)
        End Sub

        ''' <summary>The workbook's sheets; Sheets(1) is the first.</summary>
        Public ReadOnly Property Sheets As Sheets
            Get
                Return _sheets
            End Get
        End Property

        ''' <summary>Writes every sheet to the file the workbook was opened from.</summary>
        Public Sub Save()
            HtmlTable.Write(_path, _sheets.List)
        End Sub
    End Class

    Public Class Sheets
        Friend ReadOnly List As List(Of Worksheet)

        Friend Sub New(list As List(Of Worksheet))
            Me.List = list
        End Sub

        ''' <summary>The sheet at a 1-based position.</summary>
        Default Public ReadOnly Property Item(Index As Object) As Worksheet
            Get
                Dim i As Integer = CInt(Index)
                If i < 1 OrElse i > List.Count Then Throw New ArgumentOutOfRangeException(NameOf(Index))
                Return List(i - 1)
            End Get
        End Property
    End Class

    ''' <summary>One cell's content and format. A cell whose MergeRows or MergeColumns is above 1
    ''' is the top-left cell of a merged area.</summary>
    Friend NotInheritable Class CellData
        Public Value As Object
        Public Bold As Boolean
        Public Wrap As Boolean
        Public MergeRows As Integer = 1
        Public MergeColumns As Integer = 1
    End Class

    Friend NotInheritable Class RowData
        Public ReadOnly Cells As New Dictionary(Of Integer, CellData)
        ''' <summary>Height in points; 0 is the standard height.</summary>
        Public Height As Double
    End Class

    Public Class Worksheet
        Friend Const MaxRow As Integer = 1048576
        Friend Const MaxColumn As Integer = 16384
        Friend Const StandardHeight As Double = 13.5

        ''' <summary>Row r of the sheet is RowList(r - 1); rows past the end are empty.</summary>
        Friend ReadOnly RowList As New List(Of RowData)

        ''' <summary>Every cell of the sheet; Cells(r, c) is one cell, Cells.Rows("a:b") whole
        ''' rows.</summary>
        Public ReadOnly Property Cells As Range
            Get
                Return New Range(Me, 1, 1, MaxRow, MaxColumn)
            End Get
        End Property

        ''' <summary>The area an A1-style address names ("B5", "B5:E5").</summary>
        Public ReadOnly Property Range(Cell1 As Object) As Range
            Get
                Return Cells.Address(CStr(Cell1))
            End Get
        End Property

        Friend Function GetRow(r As Integer, create As Boolean) As RowData
            If r > RowList.Count Then
                If Not create Then Return Nothing
                Do While RowList.Count < r
                    RowList.Add(New RowData())
                Loop
            End If
            Return RowList(r - 1)
        End Function

        Friend Function GetCell(r As Integer, c As Integer, create As Boolean) As CellData
            Dim row As RowData = GetRow(r, create)
            If row Is Nothing Then Return Nothing
            Dim cell As CellData = Nothing
            If Not row.Cells.TryGetValue(c, cell) AndAlso create Then
                cell = New CellData()
                row.Cells.Add(c, cell)
            End If
            Return cell
        End Function

        ''' <summary>Removes rows r1 to r2; the rows below move up. A merged area reaching into
        ''' the removed rows from above loses those rows.</summary>
        Friend Sub DeleteRows(r1 As Integer, r2 As Integer)
            For r As Integer = 1 To Math.Min(r1 - 1, RowList.Count)
                For Each cell As CellData In RowList(r - 1).Cells.Values
                    Dim bottom As Integer = r + cell.MergeRows - 1
                    If bottom >= r1 Then cell.MergeRows -= Math.Min(bottom, r2) - r1 + 1
                Next
            Next
            Dim last As Integer = Math.Min(r2, RowList.Count)
            If last >= r1 Then RowList.RemoveRange(r1 - 1, last - r1 + 1)
        End Sub
    End Class

    ''' <summary>A rectangular area of a sheet, rows Row1..Row2 and columns Column1..Column2
    ''' (1-based).</summary>
    Public Class Range
        Private ReadOnly _sheet As Worksheet
        Friend ReadOnly Row1, Column1, Row2, Column2 As Integer

        Friend Sub New(sheet As Worksheet, row1 As Integer, column1 As Integer, row2 As Integer, column2 As Integer)
            If row1 < 1 OrElse column1 < 1 OrElse row2 > Worksheet.MaxRow OrElse column2 > Worksheet.MaxColumn OrElse row1 > row2 OrElse column1 > column2 Then
                Throw New ArgumentOutOfRangeException("range", "rows " & row1 & ".." & row2 & ", columns " & column1 & ".." & column2)
            End If
            _sheet = sheet
            Me.Row1 = row1 : Me.Column1 = column1 : Me.Row2 = row2 : Me.Column2 = column2
        End Sub

        ''' <summary>Item(row, column) is the cell at that position within this area (1-based);
        ''' Item("address") the area that address names, counted from this area's top-left
        ''' cell. Assigning to Item sets the Value of what it names.</summary>
        Default Public Property Item(RowIndex As Object, Optional ColumnIndex As Object = Nothing) As Object
            Get
                Return Part(RowIndex, ColumnIndex)
            End Get
            Set(value As Object)
                Part(RowIndex, ColumnIndex).Value = value
            End Set
        End Property

        Private Function Part(RowIndex As Object, ColumnIndex As Object) As Range
            If ColumnIndex Is Nothing Then
                If TypeOf RowIndex Is String Then Return Address(CStr(RowIndex))
                Throw New NotSupportedException("Range.Item with a single number is not part of this stand-in.")
            End If
            Dim r As Integer = Row1 + CInt(RowIndex) - 1
            Dim c As Integer = Column1 + CInt(ColumnIndex) - 1
            Return New Range(_sheet, r, c, r, c)
        End Function

        ''' <summary>The area an A1-style address names, relative to this area's top-left cell.
        ''' "B5" is a cell, "B5:E5" an area, "7" or "7:9" whole rows, "B" or "B:E" whole
        ''' columns.</summary>
        Friend Function Address(text As String) As Range
            Dim parts() As String = text.Replace("$", "").Split(":"c)
            If parts.Length > 2 Then Throw New ArgumentException("Bad address: " & text)
            Dim r1, c1, r2, c2 As Integer
            ParsePart(parts(0), text, r1, c1, r2, c2)
            If parts.Length = 2 Then
                Dim s1, d1, s2, d2 As Integer
                ParsePart(parts(1), text, s1, d1, s2, d2)
                r1 = Math.Min(r1, s1) : c1 = Math.Min(c1, d1) : r2 = Math.Max(r2, s2) : c2 = Math.Max(c2, d2)
            End If
            Return New Range(_sheet, Row1 + r1 - 1, Column1 + c1 - 1,
                             Math.Min(Row1 + r2 - 1, Worksheet.MaxRow), Math.Min(Column1 + c2 - 1, Worksheet.MaxColumn))
        End Function

        ''' <summary>One side of an address: letters (column) and/or digits (row). A side without
        ''' letters spans every column, one without digits every row.</summary>
        Private Shared Sub ParsePart(part As String, text As String, ByRef r1 As Integer, ByRef c1 As Integer, ByRef r2 As Integer, ByRef c2 As Integer)
            part = part.Trim().ToUpperInvariant()
            Dim i As Integer = 0
            Dim column As Integer = 0
            Do While i < part.Length AndAlso part(i) >= "A"c AndAlso part(i) <= "Z"c
                column = column * 26 + (AscW(part(i)) - AscW("A"c) + 1)
                i += 1
            Loop
            Dim row As Integer = 0
            If i < part.Length AndAlso Not Integer.TryParse(part.Substring(i), row) Then Throw New ArgumentException("Bad address: " & text)
            If column = 0 AndAlso row = 0 Then Throw New ArgumentException("Bad address: " & text)
            If column = 0 Then c1 = 1 : c2 = Worksheet.MaxColumn Else c1 = column : c2 = column
            If row = 0 Then r1 = 1 : r2 = Worksheet.MaxRow Else r1 = row : r2 = row
        End Sub

        ''' <summary>The top-left cell's value (Nothing when empty); setting it sets every cell of
        ''' the area.</summary>
        Public Property Value As Object
            Get
                Dim cell As CellData = _sheet.GetCell(Row1, Column1, False)
                Return If(cell Is Nothing, Nothing, cell.Value)
            End Get
            Set(value As Object)
                ForEachCell(Sub(cell) cell.Value = value)
            End Set
        End Property

        ''' <summary>The same area taken as rows: Rows("a:b") names whole rows a to b of it.</summary>
        Public ReadOnly Property Rows As Range
            Get
                Return New Range(_sheet, Row1, Column1, Row2, Column2)
            End Get
        End Property

        Public ReadOnly Property Font As Font
            Get
                Return New Font(Me)
            End Get
        End Property

        Public Property WrapText As Object
            Get
                Return TopLeft(False) IsNot Nothing AndAlso TopLeft(False).Wrap
            End Get
            Set(value As Object)
                Dim wrap As Boolean = CBool(value)
                ForEachCell(Sub(cell) cell.Wrap = wrap)
            End Set
        End Property

        ''' <summary>Height in points of the area's rows (of its first row when read).</summary>
        Public Property RowHeight As Object
            Get
                Dim row As RowData = _sheet.GetRow(Row1, False)
                Return If(row Is Nothing OrElse row.Height = 0, Worksheet.StandardHeight, row.Height)
            End Get
            Set(value As Object)
                Dim height As Double = CDbl(value)
                For r As Integer = Row1 To Row2
                    _sheet.GetRow(r, True).Height = height
                Next
            End Set
        End Property

        ''' <summary>Makes the area one merged cell holding the top-left cell's value; the other
        ''' cells' values are dropped, as Excel drops them.</summary>
        Public Sub Merge()
            ForEachCell(Sub(cell) cell.Value = Nothing, skipTopLeft:=True)
            Dim anchor As CellData = TopLeft(True)
            anchor.MergeRows = Row2 - Row1 + 1
            anchor.MergeColumns = Column2 - Column1 + 1
        End Sub

        ''' <summary>Deletes the area's rows, moving the rows below up. Only whole rows can be
        ''' deleted here (Cells.Rows("a:b").Delete).</summary>
        Public Sub Delete()
            If Column1 <> 1 OrElse Column2 <> Worksheet.MaxColumn Then
                Throw New NotSupportedException("Only whole rows can be deleted in this stand-in.")
            End If
            _sheet.DeleteRows(Row1, Row2)
        End Sub

        Friend Function TopLeft(create As Boolean) As CellData
            Return _sheet.GetCell(Row1, Column1, create)
        End Function

        Friend Sub ForEachCell(action As Action(Of CellData), Optional skipTopLeft As Boolean = False)
            For r As Integer = Row1 To Row2
                For c As Integer = Column1 To Column2
                    If skipTopLeft AndAlso r = Row1 AndAlso c = Column1 Then Continue For
                    action(_sheet.GetCell(r, c, True))
                Next
            Next
        End Sub
    End Class

    Public Class Font
        Private ReadOnly _range As Range

        Friend Sub New(range As Range)
            _range = range
        End Sub

        Public Property Bold As Object
            Get
                Dim cell As CellData = _range.TopLeft(False)
                Return cell IsNot Nothing AndAlso cell.Bold
            End Get
            Set(value As Object)
                Dim bold As Boolean = CBool(value)
                _range.ForEachCell(Sub(cell) cell.Bold = bold)
            End Set
        End Property
    End Class

End Namespace
