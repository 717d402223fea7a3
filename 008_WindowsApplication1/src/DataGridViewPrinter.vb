Imports System.Drawing.Printing

''' <summary>
''' Draft print of a grid (черновая печать): its visible columns and rows with the column header
''' texts, as the grid shows them (widths and heights in pixels taken as hundredths of an inch),
''' across as many pages as they need. Columns that do not fit the page width go on further pages,
''' each repeating the frozen columns; rows that do not fit go on the next page.
''' </summary>
Public Class DataGridViewPrinter
    Private ReadOnly grid As DataGridView
    Private ReadOnly centerOnPage As Boolean
    Private ReadOnly withTitle As Boolean
    Private ReadOnly title As String
    Private rows As List(Of DataGridViewRow)
    Private groups As List(Of List(Of DataGridViewColumn)) 'столбцы каждой страницы по ширине
    Private grp As Integer 'текущая группа столбцов
    Private rowN As Integer 'первая строка текущей страницы

    Private Sub New(grid As DataGridView, centerOnPage As Boolean, withTitle As Boolean, title As String)
        Me.grid = grid
        Me.centerOnPage = centerOnPage
        Me.withTitle = withTitle
        Me.title = title
    End Sub

    ''' <summary>
    ''' Opens the standard print preview of the grid; its print button sends the pages to the
    ''' printer. centerOnPage centres the table between the margins, withTitle prints title over it
    ''' on every page (the callers pass False, True); docName names the print job.
    ''' </summary>
    Public Shared Sub StartPrint(ByVal grid As DataGridView, ByVal centerOnPage As Boolean, ByVal withTitle As Boolean, ByVal title As String, ByVal docName As String)
        Try
            ' The preview is laid out for the printer's page, so it too needs one installed.
            If PrinterSettings.InstalledPrinters.Count = 0 Then
                MessageBox.Show("Не установлен ни один принтер.", docName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If
            Dim p As New DataGridViewPrinter(grid, centerOnPage, withTitle, title)
            Using doc As New PrintDocument(), dlg As New PrintPreviewDialog()
                doc.DocumentName = docName
                AddHandler doc.BeginPrint, AddressOf p.BeginPrint
                AddHandler doc.PrintPage, AddressOf p.PrintPage
                dlg.Document = doc
                dlg.Text = docName
                dlg.WindowState = FormWindowState.Maximized
                dlg.ShowDialog()
            End Using
        Catch ex As Exception
            MessageBox.Show("Ошибка печати: " & ex.Message, docName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Logi("Событие: " & Format(Now, "yyyy-MM-dd HH-mm-ss") & " sub=DataGridViewPrinter.StartPrint " & vbLf & "Ошибка: " & vbLf & ex.ToString & vbLf & " ------------------------------------------" & vbLf)
        End Try
    End Sub

    ' Every pass (the preview, then the printer) starts again from the first page.
    Private Sub BeginPrint(sender As Object, e As PrintEventArgs)
        rows = grid.Rows.Cast(Of DataGridViewRow)().Where(Function(r) r.Visible AndAlso Not r.IsNewRow).ToList()
        groups = Nothing
        grp = 0
        rowN = 0
    End Sub

    Private Sub PrintPage(sender As Object, e As PrintPageEventArgs)
        Dim m As Rectangle = e.MarginBounds
        If groups Is Nothing Then groups = ColumnGroups(m.Width)
        Dim cols As List(Of DataGridViewColumn) = groups(grp)
        Dim x As Integer = m.Left
        Dim w As Integer = cols.Sum(Function(c) c.Width)
        If centerOnPage And w < m.Width Then x += (m.Width - w) \ 2
        Dim y As Integer = m.Top
        If withTitle Then
            Using f As New Font(grid.Font.FontFamily, 12, FontStyle.Bold)
                e.Graphics.DrawString(title, f, Brushes.Black, x, y)
                y += CInt(f.GetHeight(e.Graphics)) + 10
            End Using
        End If
        y = DrawRow(e.Graphics, cols, Nothing, x, y)
        ' At least one row per page, so a row taller than the page cannot stall the print.
        Dim first As Integer = rowN
        Do While rowN < rows.Count
            If y + rows(rowN).Height > m.Bottom And rowN > first Then Exit Do
            y = DrawRow(e.Graphics, cols, rows(rowN), x, y)
            rowN += 1
        Loop
        If rowN >= rows.Count Then rowN = 0 : grp += 1
        e.HasMorePages = grp < groups.Count
    End Sub

    ' Splits the visible columns, in display order, into groups no wider than the page.
    Private Function ColumnGroups(width As Integer) As List(Of List(Of DataGridViewColumn))
        Dim cols = grid.Columns.Cast(Of DataGridViewColumn)().Where(Function(c) c.Visible).OrderBy(Function(c) c.DisplayIndex).ToList()
        Dim fixedCols = cols.Where(Function(c) c.Frozen).ToList()
        Dim res As New List(Of List(Of DataGridViewColumn))
        Dim cur As List(Of DataGridViewColumn) = Nothing
        For Each c In cols.Where(Function(k) Not k.Frozen)
            If cur Is Nothing OrElse (cur.Count > fixedCols.Count And cur.Sum(Function(k) k.Width) + c.Width > width) Then
                cur = New List(Of DataGridViewColumn)(fixedCols)
                res.Add(cur)
            End If
            cur.Add(c)
        Next
        If res.Count = 0 Then res.Add(fixedCols)
        Return res
    End Function

    ' Draws one row of cells (r = Nothing: the column headers) and returns the y below it.
    Private Function DrawRow(g As Graphics, cols As List(Of DataGridViewColumn), r As DataGridViewRow, x As Integer, y As Integer) As Integer
        Dim h As Integer = If(r Is Nothing, grid.ColumnHeadersHeight, r.Height)
        For Each c In cols
            Dim st As DataGridViewCellStyle = If(r Is Nothing, c.HeaderCell.InheritedStyle, r.Cells(c.Index).InheritedStyle)
            Dim text As String = If(r Is Nothing, c.HeaderText, TryCast(r.Cells(c.Index).FormattedValue, String))
            Dim rc As New Rectangle(x, y, c.Width, h)
            Using sf As New StringFormat With {.LineAlignment = StringAlignment.Center, .Trimming = StringTrimming.EllipsisCharacter}
                If st.Alignment.ToString.EndsWith("Center") Then sf.Alignment = StringAlignment.Center
                If st.Alignment.ToString.EndsWith("Right") Then sf.Alignment = StringAlignment.Far
                g.DrawString(text, st.Font, Brushes.Black, rc, sf)
            End Using
            g.DrawRectangle(Pens.Black, rc)
            x += c.Width
        Next
        Return y + h
    End Function
End Class
