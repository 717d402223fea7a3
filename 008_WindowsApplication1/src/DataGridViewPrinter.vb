Imports System.Drawing.Printing

''' <summary>
''' Draft print of a grid (черновая печать): its visible columns and rows, texts and pictures,
''' under the column header texts, as the grid shows them (widths and heights in pixels taken as hundredths of an inch),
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
    ''' Opens the standard print dialog for the grid; its OK sends the pages to the chosen
    ''' printer, its Cancel prints nothing. centerOnPage centres the table between the margins,
    ''' withTitle prints title over it on every page (the callers pass False, True); docName names
    ''' the print job.
    ''' </summary>
    Public Shared Sub StartPrint(ByVal grid As DataGridView, ByVal centerOnPage As Boolean, ByVal withTitle As Boolean, ByVal title As String, ByVal docName As String)
        Try
            ' The pages are laid out for the printer's page, so one must be installed.
            If PrinterSettings.InstalledPrinters.Count = 0 Then
                MessageBox.Show("Не установлен ни один принтер.", docName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If
            Dim p As New DataGridViewPrinter(grid, centerOnPage, withTitle, title)
            Using doc As New PrintDocument(), dlg As New PrintDialog()
                doc.DocumentName = docName
                AddHandler doc.BeginPrint, AddressOf p.BeginPrint
                AddHandler doc.PrintPage, AddressOf p.PrintPage
                dlg.Document = doc
                If dlg.ShowDialog() = DialogResult.OK Then doc.Print()
            End Using
        Catch ex As Exception
            MessageBox.Show("Ошибка печати: " & ex.Message, docName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Logi("Событие: " & Format(Now, "yyyy-MM-dd HH-mm-ss") & " sub=DataGridViewPrinter.StartPrint " & vbLf & "Ошибка: " & vbLf & ex.ToString & vbLf & " ------------------------------------------" & vbLf)
        End Try
    End Sub

    ' Every pass starts again from the first page.
    Private Sub BeginPrint(sender As Object, e As PrintEventArgs)
        rows = grid.Rows.Cast(Of DataGridViewRow)().Where(Function(r) r.Visible AndAlso Not r.IsNewRow).ToList()
        groups = Nothing
        grp = 0
        rowN = 0
    End Sub

    ' The grid's pixels are taken as hundredths of an inch, drawn in points (pt = 0.72). In other
    ' page units Mono's PostScript printing puts text and lines on different scales, and it draws
    ' no text laid out in a rectangle, so text goes at a point.
    Private Const pt As Single = 0.72F

    Private Sub PrintPage(sender As Object, e As PrintPageEventArgs)
        e.Graphics.PageUnit = GraphicsUnit.Point
        Dim m As Rectangle = e.MarginBounds
        If groups Is Nothing Then groups = ColumnGroups(m.Width)
        Dim cols As List(Of DataGridViewColumn) = groups(grp)
        Dim x As Single = m.Left * pt
        Dim w As Integer = cols.Sum(Function(c) c.Width)
        If centerOnPage And w < m.Width Then x += (m.Width - w) / 2 * pt
        Dim y As Single = m.Top * pt
        If withTitle Then
            Using f As New Font(grid.Font.FontFamily, 12, FontStyle.Bold)
                e.Graphics.DrawString(title, f, Brushes.Black, x, y)
                y += f.GetHeight(e.Graphics) + 10 * pt
            End Using
        End If
        y = DrawRow(e.Graphics, cols, Nothing, x, y)
        ' At least one row per page, so a row taller than the page cannot stall the print.
        Dim first As Integer = rowN
        Do While rowN < rows.Count
            If y + rows(rowN).Height * pt > m.Bottom * pt And rowN > first Then Exit Do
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
    Private Function DrawRow(g As Graphics, cols As List(Of DataGridViewColumn), r As DataGridViewRow, x As Single, y As Single) As Single
        Dim h As Single = If(r Is Nothing, grid.ColumnHeadersHeight, r.Height) * pt
        For Each c In cols
            Dim st As DataGridViewCellStyle = If(r Is Nothing, c.HeaderCell.InheritedStyle, r.Cells(c.Index).InheritedStyle)
            Dim v As Object = If(r Is Nothing, c.HeaderText, r.Cells(c.Index).FormattedValue)
            Dim rc As New RectangleF(x, y, c.Width * pt, h)
            If TypeOf v Is Image Then
                ' Shift marks are pictures: drawn at their size, at most the cell's, in its middle.
                Dim img = CType(v, Image)
                Dim iw = Math.Min(img.Width * pt, rc.Width), ih = Math.Min(img.Height * pt, rc.Height)
                g.DrawImage(img, rc.X + (rc.Width - iw) / 2, rc.Y + (rc.Height - ih) / 2, iw, ih)
            End If
            Dim text As String = TryCast(v, String)
            If text <> "" Then
                Do While text.Length > 1 AndAlso g.MeasureString(text, st.Font).Width > rc.Width
                    text = text.Remove(text.Length - 1)
                Loop
                Dim sz As SizeF = g.MeasureString(text, st.Font)
                Dim tx As Single = rc.X
                If st.Alignment.ToString.EndsWith("Center") Then tx += (rc.Width - sz.Width) / 2
                If st.Alignment.ToString.EndsWith("Right") Then tx += rc.Width - sz.Width
                g.DrawString(text, st.Font, Brushes.Black, tx, rc.Y + (rc.Height - sz.Height) / 2)
            End If
            g.DrawRectangle(Pens.Black, rc.X, rc.Y, rc.Width, rc.Height)
            x += rc.Width
        Next
        Return y + h
    End Function
End Class
