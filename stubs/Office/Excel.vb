' Stand-in for Microsoft Excel, the host program the helpers drive, which cannot run here.
' CreateObject("Excel.Application") makes the Application below (its ProgId), and 006 makes one with
' New. It keeps what the code writes: workbooks, sheets and cell values, with inserted and deleted
' rows and columns, readable back. SaveAs writes the workbook as plain text: an "Автор: " line, then
' for each sheet a line "=== Лист: <name>" and its rows up to the last one used, cells separated by
' tabs (a line feed, tab or backslash in a cell written as \n, \t, \\); Workbooks.Open reads such
' a file back. Formatting (fonts, borders, colours, widths, merges, page setup) is accepted and
' ignored, except a cell's fill colour index (Interior.ColorIndex, with which 002 marks the planned
' months), kept with its row and written before the cell's text in braces, e.g. "{3}".
Imports System.Runtime.InteropServices

Namespace Microsoft.Office.Interop.Excel
''' <summary>
''' Member values stay as Excel defines them.
''' </summary>
Public Enum XlDirection
	xlDown = -4121
	xlToLeft = -4159
	xlToRight = -4161
	xlUp = -4162
End Enum
''' <summary>
''' Specifies page orientation.
''' </summary>
Public Enum XlPageOrientation
	xlLandscape = 2
	xlPortrait = 1
End Enum
''' <summary>Excel's application object: its workbooks and the active one.</summary>
<ComVisible(True), ProgId("Excel.Application")>
Public Class Application
    Public Property Visible As Boolean
    Public Property DisplayAlerts As Boolean = True
    Public Property SheetsInNewWorkbook As Integer = 1
    Public ReadOnly Property ActiveWindow As New Window
    Public ReadOnly Property Workbooks As Workbooks
    Public Property ActiveWorkbook As Workbook

    Public Sub New()
        Workbooks = New Workbooks(Me)
    End Sub

    Public ReadOnly Property Worksheets As Sheets
        Get
            Return ActiveWorkbook.Worksheets
        End Get
    End Property

    Public Sub Quit()
        ActiveWorkbook = Nothing
    End Sub
End Class

Public Class Window
    Public Property DisplayGridlines As Boolean = True
End Class

Public Class Workbooks
    Private ReadOnly app As Application

    Friend Sub New(a As Application)
        app = a
    End Sub

    Public Function Add() As Workbook
        Dim wb As New Workbook(app)
        For i = 1 To app.SheetsInNewWorkbook
            wb.Worksheets.Add()
        Next
        app.ActiveWorkbook = wb
        Return wb
    End Function

    ' Throws, as Excel does, when the file is absent.
    Public Function Open(Filename As String) As Workbook
        Dim wb As New Workbook(app)
        wb.Load(Filename)
        app.ActiveWorkbook = wb
        Return wb
    End Function
End Class

Public Class Workbook
    Public ReadOnly Property Application As Application
    Public ReadOnly Property Worksheets As Sheets
    Public ReadOnly Property BuiltinDocumentProperties As New DocumentProperties
    Public Property ActiveSheet As Worksheet
    Public Property FullName As String

    Friend Sub New(a As Application)
        Application = a
        Worksheets = New Sheets(Me)
    End Sub

    Public Sub SaveAs(Filename As String)
        FullName = Filename
        Using sw As New IO.StreamWriter(Filename, False, New Text.UTF8Encoding(False))
            sw.WriteLine("Автор: " & Convert.ToString(BuiltinDocumentProperties("Author").Value))
            For Each sh In Worksheets.List
                sw.WriteLine("=== Лист: " & sh.Name)
                For Each r In sh.Data.Take(sh.Data.FindLastIndex(Function(x) x.Exists(Function(v) v IsNot Nothing)) + 1)
                    sw.WriteLine(String.Join(vbTab, r.Select(Function(v, c) If(sh.Fills.ContainsKey(r) AndAlso sh.Fills(r).ContainsKey(c + 1), "{" & Convert.ToString(sh.Fills(r)(c + 1)) & "}", "") & Escape(Convert.ToString(v)))))
                Next
            Next
        End Using
    End Sub

    Public Sub Close(Optional SaveChanges As Object = False)
        If CBool(SaveChanges) Then SaveAs(FullName)
        If Application.ActiveWorkbook Is Me Then Application.ActiveWorkbook = Nothing
    End Sub

    Friend Sub Load(path As String)
        FullName = path
        Dim sh As Worksheet = Nothing
        For Each line In IO.File.ReadAllLines(path, Text.Encoding.UTF8)
            If line.StartsWith("=== Лист: ") Then
                sh = Worksheets.Add()
                sh.Name = line.Substring(10)
            ElseIf sh IsNot Nothing Then
                sh.Data.Add(line.Split(CChar(vbTab)).Select(Function(v) CObj(If(v = "", Nothing, Unescape(v)))).ToList())
            ElseIf line.StartsWith("Автор: ") Then
                BuiltinDocumentProperties("Author").Value = line.Substring(7)
            End If
        Next
    End Sub

    Friend Shared Function Escape(v As String) As String
        Return v.Replace("\", "\\").Replace(vbLf, "\n").Replace(vbCr, "\r").Replace(vbTab, "\t")
    End Function

    Private Shared Function Unescape(v As String) As String
        Return Text.RegularExpressions.Regex.Replace(v, "\\(.)",
            Function(m) If(m.Groups(1).Value = "n", vbLf, If(m.Groups(1).Value = "r", vbCr, If(m.Groups(1).Value = "t", vbTab, m.Groups(1).Value))))
    End Function
End Class

Public Class DocumentProperties
    Private ReadOnly props As New Dictionary(Of String, DocumentProperty)

    Default Public ReadOnly Property Item(Index As Object) As DocumentProperty
        Get
            If Not props.ContainsKey(CStr(Index)) Then props(CStr(Index)) = New DocumentProperty
            Return props(CStr(Index))
        End Get
    End Property
End Class

Public Class DocumentProperty
    Public Property Value As Object
End Class

''' <summary>A workbook's sheets, by name or by number from 1; a missing name throws, as in Excel.</summary>
Public Class Sheets
    Private ReadOnly book As Workbook
    Friend ReadOnly List As New List(Of Worksheet)

    Friend Sub New(wb As Workbook)
        book = wb
    End Sub

    Default Public ReadOnly Property Item(Index As Object) As Worksheet
        Get
            If Not TypeOf Index Is String Then Return List(CInt(Index) - 1)
            Dim sh = List.Find(Function(s) String.Equals(s.Name, CStr(Index), StringComparison.OrdinalIgnoreCase))
            If sh Is Nothing Then Throw New ArgumentException("Нет листа " & CStr(Index))
            Return sh
        End Get
    End Property

    Public ReadOnly Property Count As Integer
        Get
            Return List.Count
        End Get
    End Property

    ' As in Excel, the new sheet goes before the active one and becomes the active one.
    Public Function Add() As Worksheet
        Dim n = 1
        While List.Exists(Function(s) s.Name = "Лист" & n)
            n += 1
        End While
        Dim sh As New Worksheet With {.Name = "Лист" & n}
        List.Insert(If(book.ActiveSheet Is Nothing, List.Count, List.IndexOf(book.ActiveSheet)), sh)
        book.ActiveSheet = sh
        Return sh
    End Function
End Class

''' <summary>A sheet: its rows of cell values (row 1, column 1 at index 0).</summary>
Public Class Worksheet
    Friend Const MaxRow As Integer = 1048576, MaxCol As Integer = 16384
    Friend ReadOnly Data As New List(Of List(Of Object))
    ' Fill colour indexes by row (its list, so that they move with inserted and deleted rows) and column.
    Friend ReadOnly Fills As New Dictionary(Of List(Of Object), Dictionary(Of Integer, Object))
    Public Property Name As String
    Public ReadOnly Property PageSetup As New PageSetup

    ' Settable, so that Cells(r, c) = value writes the cell, as Excel's default member Value does.
    Public Property Cells(Optional RowIndex As Object = Nothing, Optional ColumnIndex As Object = Nothing) As Object
        Get
            If RowIndex Is Nothing Then Return New Range(Me, 1, 1, MaxRow, MaxCol)
            Return New Range(Me, CInt(RowIndex), CInt(ColumnIndex), CInt(RowIndex), CInt(ColumnIndex))
        End Get
        Set(value As Object)
            SetValue(CInt(RowIndex), CInt(ColumnIndex), value)
        End Set
    End Property

    ' "A1", "A1:H1" or two corner cells; settable like Cells.
    Public Property Range(Cell1 As Object, Optional Cell2 As Object = Nothing) As Object
        Get
            Dim a = ToRange(Cell1), b = If(Cell2 Is Nothing, a, ToRange(Cell2))
            Return New Range(Me, Math.Min(a.R1, b.R1), Math.Min(a.C1, b.C1), Math.Max(a.R2, b.R2), Math.Max(a.C2, b.C2))
        End Get
        Set(value As Object)
            CType(Range(Cell1, Cell2), Range).Value = value
        End Set
    End Property

    ' A row number or "first:last".
    Public ReadOnly Property Rows(Optional RowIndex As Object = Nothing) As Range
        Get
            If RowIndex Is Nothing Then Return New Range(Me, 1, 1, MaxRow, MaxCol, "rows")
            Dim r = CStr(RowIndex).Split(":"c)
            Return New Range(Me, CInt(r(0)), 1, CInt(r(r.Length - 1)), MaxCol, "rows")
        End Get
    End Property

    Public ReadOnly Property Columns(Optional ColumnIndex As Object = Nothing) As Range
        Get
            If ColumnIndex Is Nothing Then Return New Range(Me, 1, 1, MaxRow, MaxCol, "columns")
            Return New Range(Me, 1, CInt(ColumnIndex), MaxRow, CInt(ColumnIndex), "columns")
        End Get
    End Property

    ' From the first to the last row that holds a value.
    Public ReadOnly Property UsedRange As Range
        Get
            Dim first = Data.FindIndex(Function(r) r.Exists(Function(v) v IsNot Nothing))
            Dim last = Data.FindLastIndex(Function(r) r.Exists(Function(v) v IsNot Nothing))
            Dim cols = If(Data.Count = 0, 1, Math.Max(1, Data.Max(Function(r) r.Count)))
            Return New Range(Me, Math.Max(first, 0) + 1, 1, Math.Max(last, 0) + 1, cols)
        End Get
    End Property

    Friend Function GetValue(r As Integer, c As Integer) As Object
        If r > Data.Count OrElse c > Data(r - 1).Count Then Return Nothing
        Return Data(r - 1)(c - 1)
    End Function

    Friend Sub SetValue(r As Integer, c As Integer, v As Object)
        While Data.Count < r
            Data.Add(New List(Of Object))
        End While
        While Data(r - 1).Count < c
            Data(r - 1).Add(Nothing)
        End While
        Data(r - 1)(c - 1) = If(Equals(v, ""), Nothing, v)
    End Sub

    Private Function ToRange(cell As Object) As Range
        If TypeOf cell Is Range Then Return CType(cell, Range)
        Dim parts = CStr(cell).Replace("$", "").Split(":"c)
        Dim a = ParseA1(parts(0)), b = ParseA1(parts(parts.Length - 1))
        Return New Range(Me, a(0), a(1), b(0), b(1))
    End Function

    Private Shared Function ParseA1(a1 As String) As Integer()
        Dim c = 0, i = 0
        While Char.IsLetter(a1(i))
            c = c * 26 + AscW(Char.ToUpperInvariant(a1(i))) - AscW("A"c) + 1
            i += 1
        End While
        Return {CInt(a1.Substring(i)), c}
    End Function
End Class

''' <summary>Cells R1..R2 by C1..C2 of a sheet; whole rows or columns span the sheet.</summary>
Public Class Range
    Private ReadOnly sheet As Worksheet
    Friend ReadOnly R1, C1, R2, C2 As Integer
    Private ReadOnly kind As String

    Friend Sub New(sh As Worksheet, r1 As Integer, c1 As Integer, r2 As Integer, c2 As Integer, Optional kind As String = "")
        sheet = sh : Me.R1 = r1 : Me.C1 = c1 : Me.R2 = r2 : Me.C2 = c2 : Me.kind = kind
    End Sub

    Public Property Value As Object
        Get
            Return sheet.GetValue(R1, C1)
        End Get
        Set(v As Object)
            For r = R1 To R2
                For c = C1 To C2
                    sheet.SetValue(r, c, v)
                Next
            Next
        End Set
    End Property

    Public ReadOnly Property Row As Integer
        Get
            Return R1
        End Get
    End Property

    Public ReadOnly Property Count As Integer
        Get
            If kind = "rows" Then Return R2 - R1 + 1
            If kind = "columns" Then Return C2 - C1 + 1
            Return (R2 - R1 + 1) * (C2 - C1 + 1)
        End Get
    End Property

    Public ReadOnly Property Rows As Range
        Get
            Return New Range(sheet, R1, C1, R2, C2, "rows")
        End Get
    End Property

    Public ReadOnly Property EntireColumn As Range
        Get
            Return New Range(sheet, 1, C1, Worksheet.MaxRow, C2, "columns")
        End Get
    End Property

    ' Whole columns move the columns to their right; any other range inserts whole rows above R1.
    Public Sub Insert(Optional Shift As Object = Nothing)
        If kind = "columns" Then
            For Each r In sheet.Data.Where(Function(x) x.Count >= C1)
                r.InsertRange(C1 - 1, New Object(C2 - C1) {})
            Next
        ElseIf R1 <= sheet.Data.Count Then
            sheet.Data.InsertRange(R1 - 1, Enumerable.Range(R1, R2 - R1 + 1).Select(Function(i) New List(Of Object)))
        End If
    End Sub

    Public Sub Delete(Optional Shift As Object = Nothing)
        If kind = "columns" Then
            For Each r In sheet.Data.Where(Function(x) x.Count >= C1)
                r.RemoveRange(C1 - 1, Math.Min(C2, r.Count) - C1 + 1)
            Next
        ElseIf R1 <= sheet.Data.Count Then
            sheet.Data.RemoveRange(R1 - 1, Math.Min(R2, sheet.Data.Count) - R1 + 1)
        End If
    End Sub

    Public Sub Clear()
        For r = R1 To Math.Min(R2, sheet.Data.Count)
            For c = C1 To Math.Min(C2, sheet.Data(r - 1).Count)
                sheet.Data(r - 1)(c - 1) = Nothing
            Next
        Next
    End Sub

    Public Sub AutoFit()
    End Sub

    Public Sub [Select]()
    End Sub

    Public ReadOnly Property Characters(Optional Start As Object = Nothing, Optional Length As Object = Nothing) As Characters
        Get
            Return New Characters
        End Get
    End Property

    Public ReadOnly Property Borders(Optional Index As Object = Nothing) As Border
        Get
            Return New Border
        End Get
    End Property

    Public ReadOnly Property Font As New Font
    Public ReadOnly Property Interior As Interior
        Get
            Return New Interior(Me)
        End Get
    End Property

    Friend Sub SetFill(v As Object)
        For r = R1 To R2
            For c = C1 To C2
                sheet.SetValue(r, c, sheet.GetValue(r, c))
                If Not sheet.Fills.ContainsKey(sheet.Data(r - 1)) Then sheet.Fills(sheet.Data(r - 1)) = New Dictionary(Of Integer, Object)
                sheet.Fills(sheet.Data(r - 1))(c) = v
            Next
        Next
    End Sub
    Public Property HorizontalAlignment As Object
    Public Property VerticalAlignment As Object
    Public Property WrapText As Object
    Public Property NumberFormat As Object
    Public Property MergeCells As Object
    Public Property RowHeight As Object
    Public Property ColumnWidth As Object
End Class

Public Class Characters
    Public ReadOnly Property Font As New Font
End Class

Public Class Font
    Public Property Name As Object
    Public Property Size As Object
    Public Property Bold As Object
    Public Property Italic As Object
    Public Property Color As Object
End Class

Public Class Interior
    Private ReadOnly cells As Range
    Public Property Color As Object

    Friend Sub New(r As Range)
        cells = r
    End Sub

    Public WriteOnly Property ColorIndex As Object
        Set(v As Object)
            cells.SetFill(v)
        End Set
    End Property
End Class

Public Class Border
    Public Property LineStyle As Object
    Public Property ThemeColor As Object
End Class

Public Class PageSetup
    Public Property Orientation As Object
    Public Property Zoom As Object
    Public Property LeftMargin As Object
    Public Property RightMargin As Object
    Public Property TopMargin As Object
    Public Property BottomMargin As Object
    Public Property HeaderMargin As Object
    Public Property FooterMargin As Object
    Public Property PrintTitleRows As Object
    Public Property RightHeader As Object
End Class
End namespace
