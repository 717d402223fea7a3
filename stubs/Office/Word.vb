' Stand-in for Microsoft Word, the host program that 001 and 004 drive, which cannot run here.
' It keeps what the code writes: the document's paragraphs (text inserted at the end through the
' Selection, or a template's text) and its tables, with cell texts, merged cells and inserted rows.
' Cell(row, column) counts cells as Word does: a horizontal merge leaves one cell in its row, a
' vertical merge keeps the column numbers of the rows it covers. SaveAs writes the document as plain
' text: each paragraph on a line, each table after a line "=== Таблица", one line per row with its
' cells separated by tabs (a covered cell empty; a line feed, tab or backslash in a cell written as
' \n, \t, \\). Find replaces text in the paragraphs. Formatting (fonts, borders, shading, widths,
' page setup) is accepted and ignored.
Namespace Global.Microsoft.Office.Interop.Word

    ''' <summary>
    ''' One Application holds the active document and a single Selection shared by all its
    ''' documents. Documents.Add makes the new document active and takes the selection out of any
    ''' cell, and Cell.Select puts it in a cell. InsertAfter then writes into that cell, or onto the
    ''' document's last paragraph, or into a new paragraph when the document ends with a table.
    ''' InsertRowsBelow copies the cell widths of the last row that the latest SelectRow covered, so
    ''' SelectRow has to come first.
    ''' </summary>
    Public Class Application
        Public Property Visible As Boolean
        Public ReadOnly Property Documents As Documents
        Public ReadOnly Property Selection As Selection
        Public Property ActiveDocument As Document

        Public Sub New()
            Documents = New Documents(Me)
            Selection = New Selection(Me)
        End Sub

        ''' <summary>
        ''' SaveChanges is ignored and only ActiveDocument is cleared; Word closes its documents and
        ''' ends its process.
        ''' </summary>
        Public Sub Quit(Optional SaveChanges As Object = Nothing)
            ActiveDocument = Nothing
        End Sub
    End Class

    Public Class Documents
        Private ReadOnly app As Application

        Friend Sub New(a As Application)
            app = a
        End Sub

        ' A template's lines become the new document's paragraphs; a missing template throws.
        Public Function Add(Optional Template As Object = Nothing) As Document
            Dim doc As New Document(app)
            If Template IsNot Nothing Then doc.Content.AddRange(IO.File.ReadAllLines(CStr(Template)).Select(Function(l) CObj(New Text.StringBuilder(l))))
            app.ActiveDocument = doc
            app.Selection.InCell = Nothing
            Return doc
        End Function
    End Class

    Public Class Document
        Public ReadOnly Property Application As Application
        Public ReadOnly Property Tables As New Tables(Me)
        Public ReadOnly Property PageSetup As New PageSetup
        Public Property Saved As Boolean
        ' Paragraphs (StringBuilder) and tables, in document order.
        Friend ReadOnly Content As New List(Of Object) From {New Text.StringBuilder}

        Friend Sub New(a As Application)
            Application = a
        End Sub

        Public Sub Activate()
            Application.ActiveDocument = Me
        End Sub

        Public Sub SaveAs(FileName As Object)
            Using sw As New IO.StreamWriter(CStr(FileName), False, New Text.UTF8Encoding(False))
                For Each item In Content
                    If TypeOf item Is Table Then
                        sw.WriteLine("=== Таблица")
                        For Each r In CType(item, Table).Grid
                            sw.WriteLine(String.Join(vbTab, r.Select(Function(c) If(c.Over Is Nothing, Escape(c.Text), ""))))
                        Next
                    Else
                        sw.WriteLine(item.ToString())
                    End If
                Next
            End Using
            Saved = True
        End Sub

        ''' <summary>
        ''' SaveChanges is ignored and nothing is written; Word saves, discards or prompts as that
        ''' argument says.
        ''' </summary>
        Public Sub Close(Optional SaveChanges As Object = Nothing)
            If Application.ActiveDocument Is Me Then Application.ActiveDocument = Nothing
        End Sub

        Private Shared Function Escape(v As String) As String
            Return v.Replace("\", "\\").Replace(vbLf, "\n").Replace(vbCr, "\r").Replace(vbTab, "\t")
        End Function
    End Class

    ''' <summary>The insertion point: the end of the active document, or a table cell.</summary>
    Public Class Selection
        Public ReadOnly Property Application As Application
        Public ReadOnly Property Font As New Font
        Public ReadOnly Property ParagraphFormat As New ParagraphFormat
        Friend InCell As Cell
        Private rowsTo As Integer

        Friend Sub New(a As Application)
            Application = a
        End Sub

        Public ReadOnly Property Range As Range
            Get
                ' A new Range with no cell is returned each time, so its Text reads "" and writes
                ' are dropped; in Word it is the selected text.
                Return New Range
            End Get
        End Property

        Public Sub InsertAfter(Text As String)
            Dim doc = Application.ActiveDocument
            If InCell IsNot Nothing Then
                InCell.Text &= Text
            ElseIf TypeOf doc.Content.Last() Is Table Then
                doc.Content.Add(New Text.StringBuilder(Text))
            Else
                CType(doc.Content.Last(), Text.StringBuilder).Append(Text)
            End If
        End Sub

        Public Sub InsertParagraphAfter()
            ' Inside a cell this does nothing, whereas Word adds a paragraph mark to the cell.
            If InCell Is Nothing Then Application.ActiveDocument.Content.Add(New Text.StringBuilder)
        End Sub

        ''' <summary>
        ''' This does nothing, unlike Word, which moves or extends the selection to the end of the
        ''' unit.
        ''' </summary>
        Public Sub EndOf(Optional Unit As Object = Nothing, Optional Extend As Object = Nothing)
        End Sub

        ' To the end of the document, out of any table.
        Public Sub EndKey(Optional Unit As Object = Nothing, Optional Extend As Object = Nothing)
            InCell = Nothing
        End Sub

        Public ReadOnly Property Find As New Find(Me)

        ' Down from a cell leaves its table, as from the table's last row.
        Public Sub MoveDown(Optional Unit As Object = Nothing, Optional Count As Object = Nothing, Optional Extend As Object = Nothing)
            InCell = Nothing
        End Sub

        ''' <summary>
        ''' This does nothing, unlike Word, which moves the insertion point, for instance into the
        ''' next cell of a table.
        ''' </summary>
        Public Sub MoveRight(Optional Unit As Object = Nothing, Optional Count As Object = Nothing, Optional Extend As Object = Nothing)
        End Sub

        ' The selected cell's rows, all the rows its vertical merge covers.
        Public Sub SelectRow()
            rowsTo = InCell.RowIndex + InCell.RowSpan - 1
        End Sub

        ' New rows below the selected ones, each cut into cells as the last selected row is.
        Public Sub InsertRowsBelow(Optional NumRows As Object = 1)
            Dim t = InCell.Table
            For i = 1 To CInt(NumRows)
                Dim row As New List(Of Cell)
                For Each c In t.Grid(rowsTo - 1)
                    row.Add(New Cell(t) With {.Width = c.Width})
                Next
                t.Grid.Insert(rowsTo, row)
            Next
        End Sub
    End Class

    ''' <summary>Find, and replace all, over the paragraphs of the active document.</summary>
    Public Class Find
        Private ReadOnly sel As Selection

        Friend Sub New(s As Selection)
            sel = s
        End Sub

        ''' <summary>
        ''' Wrap is ignored and table cells are not searched. Without wdReplaceAll, nothing is
        ''' selected or changed, and only whether the text occurs is reported.
        ''' </summary>
        Public Function Execute(Optional FindText As Object = Nothing, Optional Wrap As Object = Nothing, Optional ReplaceWith As Object = Nothing, Optional Replace As Object = Nothing) As Boolean
            Dim found = False
            For Each p In sel.Application.ActiveDocument.Content.OfType(Of Text.StringBuilder)()
                If p.ToString().Contains(CStr(FindText)) Then
                    found = True
                    If Equals(Replace, WdReplace.wdReplaceAll) Then p.Replace(CStr(FindText), CStr(ReplaceWith))
                End If
            Next
            Return found
        End Function
    End Class

    Public Class Tables
        Private ReadOnly doc As Document

        Friend Sub New(d As Document)
            doc = d
        End Sub

        ''' <summary>
        ''' Range is ignored: the table always goes at the end of the document, where Word puts it
        ''' at that range.
        ''' </summary>
        Public Function Add(Range As Range, NumRows As Integer, NumColumns As Integer) As Table
            Dim t As New Table With {.Doc = doc}
            For r = 1 To NumRows
                t.Grid.Add(Enumerable.Range(1, NumColumns).Select(Function(c) New Cell(t)).ToList())
            Next
            doc.Content.Add(t)
            Return t
        End Function
    End Class

    Public Class Table
        Friend ReadOnly Grid As New List(Of List(Of Cell))
        Friend Doc As Document

        Public Function Cell(Row As Integer, Column As Integer) As Cell
            Return Grid(Row - 1)(Column - 1)
        End Function

        Public ReadOnly Property Rows As New Rows
        Public ReadOnly Property Columns As New Columns
        Public ReadOnly Property Range As New Range
    End Class

    Public Class Cell
        Public ReadOnly Property Table As Table
        Public ReadOnly Property Shading As New Shading
        Public Property LeftPadding As Single
        Public Property RightPadding As Single
        Public Property VerticalAlignment As WdCellVerticalAlignment
        Friend Text As String = ""
        Friend Width As Integer = 1
        Friend RowSpan As Integer = 1
        ' The cell whose vertical merge covers this one.
        Friend Over As Cell

        Friend Sub New(t As Table)
            Table = t
        End Sub

        Public ReadOnly Property Range As Range
            Get
                Return New Range(Me)
            End Get
        End Property

        Public ReadOnly Property Borders(Index As WdBorderType) As Border
            Get
                Return New Border
            End Get
        End Property

        Friend ReadOnly Property RowIndex As Integer
            Get
                Return Table.Grid.FindIndex(Function(r) r.Contains(Me)) + 1
            End Get
        End Property

        Private ReadOnly Property ColumnIndex As Integer
            Get
                Return Table.Grid(RowIndex - 1).IndexOf(Me) + 1
            End Get
        End Property

        Public Sub [Select]()
            Table.Doc.Application.Selection.InCell = Me
        End Sub

        ' Along a row the cells between become one; down a column the cells below are covered.
        Public Sub Merge(MergeTo As Cell)
            Dim r1 = RowIndex, c1 = ColumnIndex, r2 = MergeTo.RowIndex
            If r2 = r1 Then
                Dim cells = Table.Grid(r1 - 1).GetRange(c1, MergeTo.ColumnIndex - c1)
                Width += cells.Sum(Function(c) c.Width)
                Text = String.Join(vbCr, {Text}.Concat(cells.Select(Function(c) c.Text)).Where(Function(t) t <> ""))
                Table.Grid(r1 - 1).RemoveRange(c1, cells.Count)
            Else
                Dim last = r2 + MergeTo.RowSpan - 1
                For r = r1 + RowSpan To last
                    Dim c = Table.Grid(r - 1)(c1 - 1)
                    If c.Text <> "" Then Text = If(Text = "", c.Text, Text & vbCr & c.Text)
                    c.Over = Me
                Next
                RowSpan = last - r1 + 1
            End If
        End Sub
    End Class

    Public Class Rows
        Default Public ReadOnly Property Item(Index As Integer) As Row
            Get
                ' Each call gives a new Row with no link to the table, so its settings are not
                ' kept. An out-of-range index does not throw as in Word.
                Return New Row
            End Get
        End Property
        Public Property Height As Single
    End Class

    Public Class Row
        Public ReadOnly Property Range As New Range
        Public ReadOnly Property Shading As New Shading
        Public Property Height As Single
        Public ReadOnly Property Borders(Index As WdBorderType) As Border
            Get
                Return New Border
            End Get
        End Property
    End Class

    Public Class Columns
        Default Public ReadOnly Property Item(Index As Integer) As Column
            Get
                ' Each call gives a new Column with no link to the table, and an out-of-range
                ' index does not throw as in Word.
                Return New Column
            End Get
        End Property
        Public Property Width As Single
    End Class

    Public Class Column
        Public Property Width As Single
        Public ReadOnly Property Cells As New Cells
        Public ReadOnly Property Borders(Index As WdBorderType) As Border
            Get
                Return New Border
            End Get
        End Property
    End Class

    Public Class Cells
        Public Property VerticalAlignment As WdCellVerticalAlignment
    End Class

    ''' <summary>A cell's text, or the formatting of a row, a table or the selection.</summary>
    Public Class Range
        Private ReadOnly cell As Cell
        Public ReadOnly Property Font As New Font
        Public ReadOnly Property ParagraphFormat As New ParagraphFormat
        Public ReadOnly Property Columns As New Columns

        Friend Sub New(Optional c As Cell = Nothing)
            cell = c
        End Sub

        Public Property Text As String
            Get
                Return If(cell Is Nothing, "", cell.Text)
            End Get
            Set(value As String)
                If cell IsNot Nothing Then cell.Text = value
            End Set
        End Property
    End Class

    Public Class Font
        Public Property Name As String
        Public Property Size As Single
        Public Property Bold As Integer
        Public Property Italic As Integer
        Public Property Color As WdColor
    End Class

    Public Class ParagraphFormat
        Public Property Alignment As WdParagraphAlignment
        Public Property SpaceBefore As Single
        Public Property SpaceAfter As Single
        Public Property SpaceAfterAuto As Integer
        Public Property LineSpacingRule As WdLineSpacing
        Public Property LineUnitBefore As Single
        Public Property LineUnitAfter As Single
        Public Property FirstLineIndent As Single
        Public Property RightIndent As Single
    End Class

    Public Class PageSetup
        Public Property Orientation As WdOrientation
        Public Property TopMargin As Single
        Public Property BottomMargin As Single
        Public Property LeftMargin As Single
        Public Property RightMargin As Single
    End Class

    Public Class Shading
        Public Property BackgroundPatternColor As WdColor
    End Class

    Public Class Border
        Public Property LineStyle As WdLineStyle
        Public Property LineWidth As WdLineWidth
        Public Property Color As WdColor
    End Class

    Public Enum WdReplace
        wdReplaceNone = 0
        wdReplaceAll = 2
    End Enum

    Public Enum WdFindWrap
        wdFindContinue = 1
    End Enum

    Public Enum WdUnits
        wdStory = 6
    End Enum

    Public Enum WdBorderType
        wdBorderTop = -1
        wdBorderLeft = -2
        wdBorderBottom = -3
        wdBorderRight = -4
    End Enum

    Public Enum WdLineStyle
        wdLineStyleNone = 0
        wdLineStyleSingle = 1
        wdLineStyleDouble = 7
    End Enum

    Public Enum WdLineWidth
        wdLineWidth025pt = 2
    End Enum

    Public Enum WdParagraphAlignment
        wdAlignParagraphLeft = 0
        wdAlignParagraphCenter = 1
        wdAlignParagraphRight = 2
        wdAlignParagraphJustify = 3
    End Enum

    Public Enum WdOrientation
        wdOrientPortrait = 0
        wdOrientLandscape = 1
    End Enum

    Public Enum WdLineSpacing
        wdLineSpaceSingle = 0
    End Enum

    Public Enum WdCellVerticalAlignment
        wdCellAlignVerticalTop = 0
        wdCellAlignVerticalCenter = 1
        wdCellAlignVerticalBottom = 3
    End Enum

    Public Enum WdColor
        wdColorAutomatic = -16777216
        wdColorRed = 255
        wdColorYellow = 65535
        wdColorGreen = 32768
        wdColorBrown = 13209
        wdColorAqua = 13421619
        wdColorLightBlue = 16737843
        wdColorRose = 13408767
        wdColorLightYellow = 10092543
        wdColorGray05 = 15987699
        wdColorGray10 = 15132390
        wdColorGray15 = 14277081
        wdColorGray25 = 12632256
        wdColorGray40 = 10066329
        wdColorGray45 = 9211020
        wdColorGray55 = 7566195
    End Enum
End Namespace
