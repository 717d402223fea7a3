' Builds a one-month landscape work-schedule worksheet in xlSheet. It reads shared settings and
' employee tables, then draws a header grid of four identity columns, 31 day columns and three
' closing columns. Each employee row and column is then handed to VIEW_WORD. Afterwards it
' optionally adds the timesheet part, draws a bordered summary block and a signature line below
' the employee rows, merges each employee's cells into one block and calls VIEW_WORD2. Last, it
' inserts two rows on top for the approval and title text. Rows are deleted and inserted along the
' way, so each step's row arithmetic holds only for the layout at that moment.
Imports Microsoft.Office.Interop.Excel.XlPageOrientation
Imports Microsoft.Office.Interop.Excel.XlDirection

Partial Public Class Form1
    Inherits System.Windows.Forms.Form


    Sub ITabTP()
        Dim W, Q, ii, col, i, j, k, t, g As Integer
        Dim c1, Sm As Short

        ' KOL is the number of employee entries; it sizes the row area and bounds the per-employee
        ' loops below.
        KOL = Int(BD_U(1, 13))

        b = LearnMonth(Val(strMonth)) 'кол-во дней в месяце
        ' KTP is one more than the numeric value of iniG(1024,3), so an empty or non-numeric entry
        ' still gives 1; it sets how many summary rows are drawn near the end.
        KTP = Val(iniG(1024, 3)) + 1
        KTPl = KTP + 1
        KTPko = Val(iniG(1024, 2))



        If KTP > 0 Then
            ' For each code 1 to 21, all 1024 iniG rows are scanned. A row whose column 0 equals
            ' the code supplies its text and its index, and a later match overwrites an earlier
            ' one.
            For W = 1 To 21
                For Q = 0 To 1023
                    If Val(iniG(Q, 0)) = W Then
                        KTP8(W, 0) = iniG(Q, 1)
                        KTP8(W, 1) = Str(Q)
                    End If
                Next
            Next
        End If

        With xlSheet

            NotifyIcon1.Text = "идет процесс...3"
            With .PageSetup
                .Orientation = xlLandscape
                .LeftMargin = 30
                .RightMargin = 20
                .TopMargin = 30
                .BottomMargin = 30
                .HeaderMargin = 0.31496062992126
                .FooterMargin = 0.31496062992126
            End With
            'шапка
            c1 = 1
            .Cells(c1, 1) = "№"
            .Cells(c1, 2) = "ФИО"
            .Cells(c1, 3) = "Таб.№"
            .Cells(c1, 4) = "Долж"



            .Columns(1).Font.Size = 8
            .Columns(1).ColumnWidth = 1.7
            .Columns(2).Font.Size = 9
            .Columns(2).ColumnWidth = 15
            .Columns(3).Font.Size = 8
            .Columns(3).ColumnWidth = 6.5
            .Columns(4).Font.Size = 8
            .Columns(4).ColumnWidth = 3.3


            .Columns(3).NumberFormat = "@"
            .Columns(1).NumberFormat = "@"


            ' Borders 1 to 4 together outline the cell on every side with a continuous line; the
            ' same pattern repeats for the day and closing columns.
            For ii = 1 To 4

                .Columns(ii).HorizontalAlignment = 3
                .Columns(ii).VerticalAlignment = 2
                .Cells(c1, ii).Borders(3).LineStyle = 1
                .Cells(c1, ii).Borders(2).LineStyle = 1
                .Cells(c1, ii).Borders(1).LineStyle = 1
                .Cells(c1, ii).Borders(4).LineStyle = 1
            Next ii

            'ШИРИНА И ДНИ НЕДЕЛИ
            For W = 1 To 31
                ' Day W sits in column W+4, so day 31 lands in column 35. All 31 day columns are
                ' drawn whatever the month length held in b.
                WeekEndDays(W)

                .Columns(W + 4).Font.Name = "Calibri"
                .Columns(W + 4).Font.Size = 8
                .Columns(W + 4).HorizontalAlignment = 3
                .Columns(W + 4).VerticalAlignment = 2
                .Columns(W + 4).ColumnWidth = 2.29

                .Cells(c1, W + 4).Borders(3).LineStyle = 1
                .Cells(c1, W + 4).Borders(2).LineStyle = 1

                .Cells(c1, W + 4).Borders(1).LineStyle = 1
                .Cells(c1, W + 4).Borders(4).LineStyle = 1

                .Cells(c1, W + 4).Font.Size = 9
                .Cells(c1, W + 4) = W
            Next W

            'часы ночи для подписей
            .Cells(c1, 36) = "часы"
            .Cells(c1, 37) = "ночи"
            .Cells(c1, 38) = "подпись"


            .Columns(36).Font.Size = 8
            .Columns(36).ColumnWidth = 4.3
            .Columns(37).Font.Size = 8
            .Columns(37).ColumnWidth = 4
            .Columns(38).Font.Size = 8
            .Columns(38).ColumnWidth = 6

            For col = 36 To 38

                .Columns(col).HorizontalAlignment = 3
                .Columns(col).VerticalAlignment = 2
                .Cells(c1, col).Borders(3).LineStyle = 1

                .Cells(c1, col).Borders(2).LineStyle = 1
                .Cells(c1, col).Borders(1).LineStyle = 1
                .Cells(c1, col).Borders(4).LineStyle = 1
            Next col


            ' rsm is the number of sheet rows per employee: 4 when iniB(6) is "1" (timesheet
            ' mode), otherwise 2. For example, KOL=10 gives Sm=42 or 22 rows set to height 11.
            ' ccsm is the offset from the employee area to the summary block.
            If iniB(6) = "1" Then
                rsm = 4
                Sm = KOL * rsm + 2
                ccsm = 2
            Else
                rsm = 2
                Sm = KOL * rsm + 2
                ccsm = 2
            End If

            For i = 1 To Sm
                .Rows(i).RowHeight = 11
            Next i

            .Rows(1).RowHeight = 12

        End With

        ' VIEW_WORD is called once for every pair of employee index im and column ch from 1 to 38.
        ' The tray-icon progress text is updated after each employee.
        For im = 1 To KOL
            For ch = 1 To 38
                VIEW_WORD()
            Next ch
            NotifyIcon1.Text = "идет процесс..." & Str(3 + im)
        Next im

        'ТАБЕЛЬ
        If iniB(6) = "1" Then view_tabel()

        'ДЛЯ СОТРУДНИКОВ
        If iniB(6) = "1" Then
            ' Deleting row 2 twice pulls every row below it up by two. This happens only in 4-row
            ' mode, after view_tabel has run.
            xlSheet.Rows(2).Delete()
            xlSheet.Rows(2).Delete()
        End If


        With xlSheet

            ' Summary rows start right after the employee area at KOL*rsm+ccsm+1. For example,
            ' KOL=10, rsm=2 and ccsm=2 give rows 23 through 22+KTP, each outlined across 38
            ' columns with columns 1–4 and 36–38 merged.
            For W = 1 To KTP ' perebor total razdel

                For j = 1 To 38
                    .Cells(KOL * rsm + ccsm + W, j).Borders(3).LineStyle = 1
                    .Cells(KOL * rsm + ccsm + W, j).Borders(2).LineStyle = 1
                    .Cells(KOL * rsm + ccsm + W, j).Borders(1).LineStyle = 1
                    .Cells(KOL * rsm + ccsm + W, j).Borders(4).LineStyle = 1
                Next



                .Range(.Cells(KOL * rsm + ccsm + W, 1), .Cells(KOL * rsm + ccsm + W, 4)).MergeCells = True
                .Range(.Cells(KOL * rsm + ccsm + W, 36), .Cells(KOL * rsm + ccsm + W, 38)).MergeCells = True

                ' The label for W is written one row below the bordered row of the same W, which
                ' leaves column 1 of the first summary row for the caption set below.
                .Cells(KOL * rsm + ccsm + W + 1, 1) = KTP8(W, 0)


            Next W

            If KTPko = 0 Then .Cells(KOL * rsm + ccsm + 1, 1) = "Осмотр стрелок и Комиссионный..."


            .Cells(KOL * rsm + ccsm + 1, 36).Font.color = Color.Gray
            .Cells(KOL * rsm + ccsm + 1, 36) = "Примечание"

            ' The signature line sits one row after the last summary row, with the compiler at
            ' column 4 and the checker at column 25.
            .Cells(KOL * rsm + ccsm + KTP + 2, 4).Font.size = 11
            .Cells(KOL * rsm + ccsm + KTP + 2, 4) = "Составил: " & BD_RU(1, 10) & "___________ " & BD_RU(1, 53)
            .Cells(KOL * rsm + ccsm + KTP + 2, 25).Font.Size = 11
            .Cells(KOL * rsm + ccsm + KTP + 2, 25) = "Проверил: " & BD_U(1, 7) & "___________" & BD_U(1, 6)


            t = KOL * rsm + ccsm + KTP + 2

            For i = 1 To KOL
                ' A vacancy is recognised only by these three exact spellings in BD_RU(i,1).
                If BD_RU(i, 1) = "Вакансия" Or BD_RU(i, 1) = "вакансия" Or BD_RU(i, 1) = "ВАКАНСИЯ" Then

                    For k = 1 To 38

                        If rsm = 4 Then

                            ' In 4-row mode, employee i occupies rows i*4-2 to i*4+1 (i=1 gives
                            ' rows 2–5, i=2 gives rows 6–9). A vacancy merges that whole span in
                            ' every column and draws its bottom edge.
                            .Range(.Cells(i * rsm - 2, k), .Cells(i * rsm + 1, k)).MergeCells = True
                            .Cells(i * rsm + 1, k).Borders(4).LineStyle = 1


                        End If

                        If k = 38 And rsm = 4 Then
                            .Cells(i * rsm - 2, 38).Borders(2).LineStyle = 1
                        End If
                        ' Column 38 also gets a right edge on the vacancy's lower rows in both
                        ' modes.
                        If k = 38 Then
                            .Cells(i * rsm, 38).Borders(2).LineStyle = 1
                        End If

                        If k = 38 Then
                            .Cells(i * rsm + 1, 38).Borders(2).LineStyle = 1
                        End If

                    Next k

                Else

                    ' A filled position keeps day, hours and night columns split per row; only the
                    ' identity columns 1–4 and the signature column are merged over the four rows.
                    If rsm = 4 Then
                        g = i * rsm - 2
                        .Range(.Cells(i * rsm - 2, 1), .Cells(i * rsm + 1, 1)).MergeCells = True
                        .Range(.Cells(i * rsm - 2, 2), .Cells(i * rsm + 1, 2)).MergeCells = True
                        .Range(.Cells(i * rsm - 2, 3), .Cells(i * rsm + 1, 3)).MergeCells = True
                        .Range(.Cells(i * rsm - 2, 4), .Cells(i * rsm + 1, 4)).MergeCells = True

                        .Range(.Cells(i * rsm - 2, 38), .Cells(i * rsm + 1, 38)).MergeCells = True

                    Else
                        ' In 2-row mode, employee i spans rows i*2 to i*2+1 (i=1 gives rows 2–3),
                        ' and the same columns are merged over those two rows.
                        .Range(.Cells(i * rsm, 1), .Cells(i * rsm + 1, 1)).MergeCells = True
                        .Range(.Cells(i * rsm, 2), .Cells(i * rsm + 1, 2)).MergeCells = True
                        .Range(.Cells(i * rsm, 3), .Cells(i * rsm + 1, 3)).MergeCells = True
                        .Range(.Cells(i * rsm, 4), .Cells(i * rsm + 1, 4)).MergeCells = True
                        .Range(.Cells(i * rsm, 38), .Cells(i * rsm + 1, 38)).MergeCells = True
                    End If


                End If

            Next i

        End With


        ' VIEW_WORD2 works on the sheet after merging and before the title rows are inserted.
        VIEW_WORD2() 'сведения и ведомость на тп на последяя страницу,а список дублиров. в начало

        With xlSheet
            ' Inserting two rows at the top pushes the whole schedule down by two, freeing rows 1
            ' and 2 for the approval block and title.
            .Rows(1).Insert(xlUp)
            .Rows(1).Insert(xlUp)

            'в 1-х двух строках Блок?
            .Range("Z" & 1 & ":AL" & 1).MergeCells = True

            ' Z1:AL1 covers columns 26 to 38, so the approval text goes into its top-left cell,
            ' column 26.
            .Cells(1, 26).HorizontalAlignment = 2
            .Cells(1, 26).VerticalAlignment = 2
            .Cells(1, 26).WrapText = True
            .Rows(1).RowHeight = 32

            .Cells(1, 26).Font.Size = 11

            .Cells(1, 26) = "УТВЕРЖДАЮ" & vbLf & BD_U(1, 4) & "-" & BD_U(1, 2) & " _______________ " & BD_U(1, 3)


            .Range("A" & 1 & ":J" & 1).MergeCells = True
            .Cells(1, 1).HorizontalAlignment = 2
            .Cells(1, 1).VerticalAlignment = 2
            .Cells(1, 1).Font.Size = 11
            .Cells(1, 1) = "Председатель " & vbLf & "цех.комитета" & " ______________ " & BD_U(1, 9)

            ' The title row is merged across all 38 columns and made taller for its two-line text.
            .Range("A" & 2 & ":AL" & 2).MergeCells = True
            .Cells(2, 1).HorizontalAlignment = 3
            .Cells(2, 1).VerticalAlignment = 2
            .Cells(2, 1).WrapText = True
            .Rows(2).RowHeight = 50
            .Cells(2, 1).Font.Size = 12

            ' The title combines iniB(2), the month name from strMonth and strYear, split over two
            ' lines.
            .Cells(2, 1) = "ГРАФИК РАБОТЫ" & vbLf & iniB(2) & " на " & MonthName(Val(strMonth)) & " " & strYear & " года"

        End With


    End Sub
End Class
