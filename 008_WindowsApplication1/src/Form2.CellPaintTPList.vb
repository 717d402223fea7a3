' Custom-draws one status column of a grid and fills DataGridView1 with the entries stored for one
' row and one column index. DataGridView_CellPainting chooses one of three resource images from
' three inputs: the cell's numeric value, the row flag in BD_RU column 21 and two GR values. It
' draws that image in the cell's left third and the value as right-aligned text. view_ListTP
' checks the selected column against LearnMonth and dispatches to an individual or an all-rows
' listing. view_ListTP_CengAll appends up to ten M_TP entries for rowCeng, shades entries taken
' from another row and highlights search matches. All of them work through form-level shared
' arrays and counters such as BD_RU, M_TP, TP, col2, rowCeng and Ceng2.
Option Explicit On
Imports Microsoft.Win32
Imports System.Drawing
Imports System.Drawing.Drawing2D
Imports System.Drawing.Text
Imports System.Drawing.Printing
Imports Microsoft.VisualBasic
Imports System.Data.OleDb
Imports System.Math
Imports System.IO.StringWriter
Imports System.Runtime.InteropServices
Imports System.Text.RegularExpressions

Partial Public Class Form2
    Inherits System.Windows.Forms.Form

    Private a1 As Short
    Private a2 As Short

    ''' <summary>
    ''' Only cells of column pcolumn in data rows are custom-painted. The header row (index -1) and
    ''' all other columns fall through to the grid's default painting.
    ''' </summary>
    Public Sub DataGridView_CellPainting(ByVal pcolumn As Integer, ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellPaintingEventArgs)

        ' статус по рабочему времени без 
        Dim imgCPT1 As Image = Nothing
        Dim sformat As New StringFormat

        If e.ColumnIndex = pcolumn AndAlso e.RowIndex > -1 Then
            ' пропуск рисовки ячейки при "вакансия"
            If BD_RU(e.RowIndex + 1, 1) = "вакансия" Or BD_RU(e.RowIndex + 1, 1) = "Вакансия" Or BD_RU(e.RowIndex + 1, 1) = "ВАКАНСИЯ" Then
                ' Leaving here without setting e.Handled lets the grid paint a vacancy row
                ' normally. The name is compared in three letter cases only.
                Exit Sub
            End If
            ' Grid row N maps to data row N + 1. The threshold depends on column 21: above 9 for
            ' "0", above 6 for "1". For any other value (a row not yet filled) no image is chosen
            ' and none is drawn.
            If BD_RU(e.RowIndex + 1, 21) = "0" Then
                ' статус при отличном здоровье всему личн. составу
                Select Case e.Value
                    ' Case order matters here: 0 is caught before Case Is < 10. It gets a2 when
                    ' both GR(row, 34, 1) and GR(row, 34, 2) are zero, and negative values fall to
                    ' the last case. For example, value 12 with both GR values zero gives a3,
                    ' while value 5 gives a1 either way.
                    Case 0
                        If GR(e.RowIndex + 1, 34, 1) = 0 And GR(e.RowIndex + 1, 34, 2) = 0 Then
                            imgCPT1 = My.Resources.a2
                        Else
                            imgCPT1 = My.Resources.a1
                        End If
                    Case Is > 9
                        If GR(e.RowIndex + 1, 34, 1) = 0 And GR(e.RowIndex + 1, 34, 2) = 0 Then
                            imgCPT1 = My.Resources.a3
                        Else
                            imgCPT1 = My.Resources.a1
                        End If
                    Case Is < 10
                        If GR(e.RowIndex + 1, 34, 1) = 0 And GR(e.RowIndex + 1, 34, 2) = 0 Then
                            imgCPT1 = My.Resources.a1
                        Else
                            imgCPT1 = My.Resources.a1
                        End If
                End Select
            End If


            If BD_RU(e.RowIndex + 1, 21) = "1" Then
                ' статус при отличном здоровье всему личн. составу
                Select Case e.Value
                    ' Same layout with threshold 6: value 7 with both GR values zero gives a3, and
                    ' value 6 gives a1.
                    Case 0
                        If GR(e.RowIndex + 1, 34, 1) = 0 And GR(e.RowIndex + 1, 34, 2) = 0 Then
                            imgCPT1 = My.Resources.a2
                        Else
                            imgCPT1 = My.Resources.a1
                        End If
                    Case Is > 6
                        If GR(e.RowIndex + 1, 34, 1) = 0 And GR(e.RowIndex + 1, 34, 2) = 0 Then
                            imgCPT1 = My.Resources.a3
                        Else
                            imgCPT1 = My.Resources.a1
                        End If
                    Case Is < 7
                        If GR(e.RowIndex + 1, 34, 1) = 0 And GR(e.RowIndex + 1, 34, 2) = 0 Then
                            imgCPT1 = My.Resources.a1
                        Else
                            imgCPT1 = My.Resources.a1
                        End If

                End Select
            End If

            ' The background, including the selection colour because of True, is painted first so
            ' the image and text drawn next sit on top of it.
            e.PaintBackground(e.ClipBounds, True)

            ' The image fills the left third of the cell, inset 2 px on the left and 3 px on the
            ' right. MS0 picks the top/bottom insets: 6/6 for 0, 8/10 for 1 and 14/12 for 2, and
            ' any other MS0 draws no image. For example, a 100 px wide cell gives ww3 = 33 and an
            ' image 30 px wide.
            If MS0 = 1 Then
                sformat.LineAlignment = StringAlignment.Center
                sformat.Alignment = StringAlignment.Near
                Dim ww3 As Integer = (e.CellBounds.Width / 3)
                Dim rect As New Rectangle(e.CellBounds.Left + 2, e.CellBounds.Top + 8, ww3 - 3, e.CellBounds.Height - 18)
                If imgCPT1 IsNot Nothing Then e.Graphics.DrawImage(imgCPT1, rect)
            End If

            If MS0 = 2 Then
                sformat.LineAlignment = StringAlignment.Center
                sformat.Alignment = StringAlignment.Near
                Dim ww3 As Integer = (e.CellBounds.Width / 3)
                Dim rect As New Rectangle(e.CellBounds.Left + 2, e.CellBounds.Top + 14, ww3 - 3, e.CellBounds.Height - 26)
                If imgCPT1 IsNot Nothing Then e.Graphics.DrawImage(imgCPT1, rect)
            End If

            If MS0 = 0 Then
                sformat.LineAlignment = StringAlignment.Center
                sformat.Alignment = StringAlignment.Near
                Dim ww3 As Integer = (e.CellBounds.Width / 3)
                Dim rect As New Rectangle(e.CellBounds.Left + 2, e.CellBounds.Top + 6, ww3 - 3, e.CellBounds.Height - 12)
                If imgCPT1 IsNot Nothing Then e.Graphics.DrawImage(imgCPT1, rect)
            End If



            'ТЕКСТ РЯДОМ
            sformat.LineAlignment = StringAlignment.Center
            sformat.Alignment = StringAlignment.Far
            ' Shifting the full-cell rectangle 2 px left keeps the right-aligned text 2 px clear
            ' of the right border.
            Dim rect2 As New Rectangle(e.CellBounds.Left - 2, e.CellBounds.Top, e.CellBounds.Width, e.CellBounds.Height)

            e.Graphics.DrawString(e.Value, New Font("Calibri", 12, FontStyle.Regular), Brushes.Black, rect2, sformat)
            ' Handled stops the grid from painting the cell again over the custom drawing.
            e.Handled = True
        End If
    End Sub

    Private Sub dgv3_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgv3.CellDoubleClick

        ' Only row 0 gets past this check, so with the test below the dialog opens only for the
        ' top-left cell.
        If e.RowIndex < 0 Or e.RowIndex > 0 Then Exit Sub
        ' есть увеличение - уменьшение 
        dgv3.ClearSelection()
        Dim intColu As Integer = e.ColumnIndex
        Dim intRowi As Integer = e.RowIndex
        If intColu = 0 And intRowi = 0 Then
            ' ShowDialog blocks until D_KmTr closes.
            D_KmTr.ShowDialog()
        End If

    End Sub

    ''' <summary>
    ''' Copies Nrow/Ncol into the shared row2/col2. view_ListTP_CengAll later reads col2 as the M_TP
    ''' column index and as the first part of its date text. A column outside
    ''' 1..LearnMonth(intMonth) stops here; otherwise Krow = Nrow picks the individual listing.
    ''' </summary>
    Sub view_ListTP()
        Dim lenCol As Short
        lenCol = LearnMonth(intMonth)
        row2 = Nrow
        col2 = Ncol
        If col2 < 1 Or col2 > lenCol Then
            Exit Sub
        End If

        If Krow = Nrow Then
            Call view_ListTP_individ()
        Else
            Call view_ListTP_all()
        End If

    End Sub

    ''' <summary>
    ''' Appends M_TP entries for rowCeng and column col2 to DataGridView1 without clearing existing
    ''' rows. Ceng2 holds the last row listed, so a repeated call for the same rowCeng returns at
    ''' once.
    ''' </summary>
    Sub view_ListTP_CengAll()
        Dim dm, ddm, dm1 As Integer
        Dim fsubNo, fsub, stp2 As String
        Dim uu As Boolean

        Dim tp7 As String
        Dim det3 As String

        Dim tp6 As String
        Dim FSK As String
        Dim TPe As Integer

        Dim rowC As Integer

        Dim intRow1 As Integer

        Dim ss As String
        Dim StringArray11 As String()

        Dim bColor2 As Color
        Dim ggg() As String


        If rowCeng = Ceng2 Then : Exit Sub

        End If
        vFind = 1
        chkTP = 0
        dm1 = 0

        ' Column 10 shows only when RUTPTmp(40, 1) reads as a number above 1; non-numeric text
        ' gives Val 0 and hides it.
        If Val(RUTPTmp(40, 1)) > 1 Then
            DataGridView1.Columns(10).Visible = True
        Else
            DataGridView1.Columns(10).Visible = False
        End If
        If BD_RU(rowCeng, 1) <> "вакансия" _
            And BD_RU(rowCeng, 1) <> "Вакансия" _
            And BD_RU(rowCeng, 1) <> "ВАКАНСИЯ" Then

            ' Each cell has up to ten slots, and slot field 1 holds a 1-based TP index, so dm is
            ' 0-based. The loop stops at the first slot whose field 1 is empty or below 1, since
            ' Val("") - 1 = -1.
            For ddm = 1 To 10
                dm = Val(M_TP(rowCeng, col2, ddm, 1)) - 1
                If dm < 0 Then : Exit For
                End If
                stp2 = M_TP(rowCeng, col2, ddm, 2) '-время
                tp6 = M_TP(rowCeng, col2, ddm, 5) 'Должность
                TPe = Val(M_TP(rowCeng, col2, ddm, 6))

                ' Entry type 31 takes its two-letter code from BD_U(1, 12); every other type takes
                ' it from RUTPTmp row TPe.
                If TPe = 31 Then
                    tp7 = Strings.Left(BD_U(1, 12), 2)
                Else
                    tp7 = Strings.Left(RUTPTmp(TPe, 2), 2)
                End If

                IndexScb0 = 0
                ' When fields 7 and 8 are both zero, the entry belongs to this row itself, and
                ' tpTXT_ text, when present, replaces the TP name.
                If Val(M_TP(rowCeng, col2, ddm, 7)) = 0 And Val(M_TP(rowCeng, col2, ddm, 8)) = 0 Then
                    If M_TP(rowCeng, col2, ddm, 3) = "1" Then
                        uu = True
                    Else
                        uu = False
                    End If
                    FSK = BD_RU(rowCeng, 1)
                    If tpTXT_(dm, 0) <> "" Then
                        det3 = tpTXT_(dm, 0)
                    Else
                        det3 = TP(dm, 3) '- наименование тр
                    End If
                    ' The date text joins col2 and intMonth, so col2 5 and intMonth 3 give "5.3.".
                    ' Trim drops the leading space Str puts before positive numbers.
                    ggg = New String() {CStr(uu), Trim(Str(col2)) + "." + Trim(Str(intMonth)) + ".", TP(dm, 8), TP(dm, 2), det3, TP(dm, 4), FSK, TP(dm, 5), stp2, tp6, tp7, CStr(dm)}

                    DataGridView1.Rows.Add(ggg)

                End If
                ' When field 7 is set and field 8 is zero, the name comes from the BD_RU row that
                ' field 7 points to. TP(dm, 3) is used without the tpTXT_ override, and column 7
                ' gets the "На околотке" prefix built from BD_RU columns 39 and 40.
                If Val(M_TP(rowCeng, col2, ddm, 7)) <> 0 And Val(M_TP(rowCeng, col2, ddm, 8)) = 0 Then
                    If M_TP(rowCeng, col2, ddm, 3) = "1" Then
                        uu = True
                    Else
                        uu = False
                    End If
                    FSK = BD_RU(Val(M_TP(rowCeng, col2, ddm, 7)), 1)
                    ggg = New String() {CStr(uu), Trim(Str(col2)) + "." + Trim(Str(intMonth)) + ".", TP(dm, 8), TP(dm, 2), TP(dm, 3), TP(dm, 4), FSK, "На околотке:" + BD_RU(rowCeng, 39) + " - " + BD_RU(rowCeng, 40) + "  " + TP(dm, 5), stp2, tp6, tp7, CStr(dm)}
                    DataGridView1.Rows.Add(ggg)

                    DataGridView1.Rows(DataGridView1.Rows.Count - 1).Cells(1).Style.BackColor = Color.Moccasin
                    DataGridView1.Rows(DataGridView1.Rows.Count - 1).Cells(2).Style.BackColor = Color.Moccasin
                    DataGridView1.Rows(DataGridView1.Rows.Count - 1).Cells(3).Style.BackColor = Color.Moccasin
                    DataGridView1.Rows(DataGridView1.Rows.Count - 1).Cells(4).Style.BackColor = Color.Moccasin
                    DataGridView1.Rows(DataGridView1.Rows.Count - 1).Cells(5).Style.BackColor = Color.Moccasin
                    DataGridView1.Rows(DataGridView1.Rows.Count - 1).Cells(6).Style.BackColor = Color.Moccasin
                    DataGridView1.Rows(DataGridView1.Rows.Count - 1).Cells(7).Style.BackColor = Color.Moccasin

                End If

                ' A nonzero field 8 skips the slot with no row added. This also guarantees that
                ' the highlight below lands on the row this slot just added, which is the last
                ' row.
                If Val(M_TP(rowCeng, col2, ddm, 8)) <> 0 Then Continue For
                fsub = TP(dm, 3)
                fsubNo = ""
                Dim gg() As String
                ' An empty name is replaced by digits so the regex below still has something to
                ' match.
                If fsub = "" Then fsub = "999999999"

                ' Pulls numeric tokens from the name, each optionally led by a run of '-', '|' or
                ' '.' characters and with an optional decimal part. For example, "к 12.5 и 40"
                ' gives "12.5" and "40".
                StringArray11 = (From Match1 As Match In Regex.Matches(fsub, "[-|\.]*[0-9]+(\.[0-9]+)?") Select Match1.Value).ToArray()
                ss = String.Join(vbCrLf, StringArray11)
                ' Splitting the CrLf-joined text on CR leaves a leading LF on every token after
                ' the first; Val skips it, so the numeric comparison still holds. The last token
                ' equal to sFind wins.
                gg = ss.Split(vbCr)
                For iii As Short = 0 To gg.Length - 1
                    If Val(gg(iii)) = Val(sFind) Then
                        fsubNo = Trim(gg(iii))
                    End If
                Next iii

                ' With nFind 0, TP(dm, 2) must equal sFind as exact text. With nFind 1, a number
                ' from the name is compared numerically, so "40.0" matches sFind "40".
                If (nFind = 0 And TP(dm, 2) = sFind) _
                    Or (nFind = 1 And fsubNo <> "" And Val(fsubNo) = Val(sFind)) Then
                    DataGridView1.Rows(DataGridView1.Rows.Count - 1).DefaultCellStyle.BackColor = Color.LightPink
                End If

            Next
        End If

        rowC = DataGridView1.Rows.Count
        intRow1 = DataGridView1.VerticalScrollingOffset()
        ' Column 0 is locked and coloured Coral only after the rows are added.
        DataGridView1.Columns(0).ReadOnly = True
        DataGridView1.Columns(0).DefaultCellStyle.BackColor = Color.Coral

        DataGridView1.ClearSelection()
        ' Storing rowCeng here is what makes the early exit at the top skip the next call for the
        ' same row.
        Ceng2 = rowCeng

    End Sub

End Class
