' Builds a printable Excel maintenance schedule on xlSheet. tabl1 calls itab1, then writes the
' approval and title header and one row per selected work item in ascending code order. It then
' inserts a group header row before each new periodicity code, draws borders, and adds a second
' column header for the month-by-month part. Signature lines come last. Columns S and T hold each
' item's periodicity text and code only while the sheet is built: the later passes read them back
' from the sheet, so those passes must run before both columns are deleted at the end.
Imports Microsoft.Office.Interop
Partial Public Class Form1
    Inherits Form

    Private Sub tabl1()
        Call itab1()

        Dim i As Short
        Dim j As Short
        Dim k As Short
        Dim a As String
        Dim IUI As Short
        Dim sm As Short
        Dim st As String
        Dim osn As Short
        Dim oe As Short
        Dim ks As Short
        Dim per() As Short
        Dim tl As Integer, ii As Integer
        With xlSheet
            .PageSetup.Orientation = Excel.XlPageOrientation.xlLandscape
            ' Columns 1 to 18 make up the printed grid: 1 to 5 hold the item's identifying fields,
            ' 6 the work name, and 7 to 18 one column per month.
            For i = 1 To 18
                .Columns(i).Font.Name = "Calibri"
                .Columns(i).Font.Size = 10
                .Columns(i).HorizontalAlignment = 3
                .Columns(i).VerticalAlignment = 2
                .Columns(i).WrapText = True
            Next i
            .Columns(1).ColumnWidth = 9
            .Columns(2).ColumnWidth = 9
            .Columns(3).ColumnWidth = 9
            .Columns(4).ColumnWidth = 9
            .Columns(5).ColumnWidth = 6
            .Columns(6).ColumnWidth = 80
            .Columns(6).HorizontalAlignment = 2
            With .Range("A1:E1")
                .MergeCells = True
            End With
            With .Range("A2:E2")
                .MergeCells = True
            End With
            With .Range("A3:E3")
                .MergeCells = True
            End With
            With .Range("I1:R1")
                .MergeCells = True
            End With
            With .Range("I2:R2")
                .MergeCells = True
            End With
            With .Range("I3:R3")
                .MergeCells = True
            End With
            .Cells(1, 1) = "ПРОВЕРИЛ"
            ' Row 1 of BD_U fills the right-hand approval line; row 1 of BD_U also fills the
            ' left-hand line.
            .Cells(2, 1) = BD_U(1, 7) + " ___________ " + BD_U(1, 6)
            .Cells(3, 1) = "<___>_______________ 20___"
            .Cells(1, 9) = "УТВЕРЖДАЮ"
            .Cells(2, 9) = BD_U(1, 4) + "-" + BD_U(1, 2) + " _______________ " + BD_U(1, 3)
            .Cells(3, 9) = "<___>_______________ 20___"
            .Rows("1:1").Font.Size = 13
            .Rows("2:2").Font.Size = 12
            .Rows("3:3").Font.Size = 12
            .Rows("1:1").HorizontalAlignment = 2
            .Rows("2:2").HorizontalAlignment = 2
            .Rows("3:3").HorizontalAlignment = 2
            With .Range("A4:R4")
                .MergeCells = True
            End With
            With .Range("A5:R5")
                .MergeCells = True
            End With
            With .Range("A6:R6")
                .MergeCells = True
            End With
            .Rows("4:4").Font.Size = 14
            .Rows("5:5").Font.Size = 14
            .Rows("6:6").Font.Size = 14
            .Cells(4, 1) = "ГРАФИК"
            .Cells(5, 1) = "ТЕХНИЧЕСКОГО ОБСЛУЖИВАНИЯ УСТРОЙСТВ СЛУЖБЫ СЦБ - " + UUU
            .Cells(6, 1) = iniB(2) + " на " + strYear + " год"

            .Cells(9, 1) = "п/п ИТО"
            .Cells(9, 2) = "№ ТД"
            .Cells(9, 3) = "исполнитель"
            .Cells(9, 3).Font.Size = 12
            .Cells(9, 4) = "оформление"
            .Cells(9, 4).Font.Size = 12
            .Cells(9, 6) = "наименование работ"
            For i = 1 To 6
                .Cells(9, i).Interior.Color = RGB(225, 225, 225)
            Next i
            ' k counts the item rows written so far, and item rows start at row 10, directly under
            ' the column header in row 9.
            k = 0
            ' Looping over codes 1 to 90 on the outside sorts items by code. Items whose code is
            ' outside 1..90, or whose Pi entry is nonzero, are never written. For example, items
            ' coded 40, 3 and 40 land in rows 10, 11 and 12 as 3, 40, 40.
            For sm = 1 To 90
                For j = 0 To tcEP ' табл1
                    If Pi(j) = 0 Then

                        IUI = Val(epTP(j, 0))


                        'удовл1
                        If IUI = sm Then

                            For i = 1 To 2
                                ' Text format keeps these cells as they were typed instead of
                                ' letting Excel turn them into numbers.
                                .Cells(k + 10, i).NumberFormat = "@"
                                .Cells(k + 10, i) = epTP(j, i + 1)
                            Next i

                            .Cells(k + 10, 3) = epTP(j, 6)
                            .Cells(k + 10, 4) = epTP(j, 11)
                            ' Column 5 (year) and the month grid are filled only for codes above
                            ' 35, which form the monthly part of the schedule.
                            If epTP(j, 0) > 35 Then .Cells(k + 10, 5) = epY_TP(y, 0, j, 0)
                            .Cells(k + 10, 6) = epTP(j, 5)
                            .Cells(k + 10, 6).Font.Size = 11
                            ' Columns S and T are helper columns read back by the grouping and
                            ' border passes and deleted at the end.
                            .Cells(k + 10, 19) = epTP(j, 4)
                            .Cells(k + 10, 20) = epTP(j, 0)
                            For i = 1 To 12
                                If Val(epTP(j, 0)) > 35 Then
                                    ' A month cell shows its value only when flag 3 is "1"; flag 1
                                    ' colours the cell red independently of whether a value is
                                    ' shown.
                                    If epY_TP(y, i, j, 2) <> "" And epY_TP(y, i, j, 3) = "1" Then
                                        .Cells(k + 10, 6 + i) = epY_TP(y, i, j, 2)
                                    End If
                                    If epY_TP(y, i, j, 1) = "1" Then
                                        .Cells(k + 10, 6 + i).Interior.ColorIndex = 3
                                    End If
                                    .Cells(k + 10, 6 + i).NumberFormat = "@"
                                End If
                            Next i

                            ' k advances only for written items, so item rows stay contiguous with
                            ' no gaps.
                            k = k + 1
                        End If
                    End If
                Next j

                NotifyIcon1.Text = "идет процесс..." + Str(2 + sm)
            Next sm
            '-----------форматирование
            For i = 7 To 18
                .Columns(i).ColumnWidth = 3.86
                .Columns(i).Font.Size = 6
            Next i
            oe = 0
            ' per marks codes that already have a group header and is indexed directly by code.
            ReDim per(100)
            For i = 0 To 100
                per(i) = 0
            Next i
            ' табл2
            For i = 1 To tcEP + 90
                a = .Range("S" + Trim(i + 9)).Value
                IUI = Val(.Range("T" + Trim(i + 9)).Value)
                'удовл2
                If IUI <> 0 Then
                    If per(IUI) = 0 Then
                        per(IUI) = 1
                        ' Inserting here moves the current item to row i+10, so the next iteration
                        ' reads that same item again, and per(IUI) = 1 stops a second header. For
                        ' example, items coded 40 in rows 12 and 13: i=3 inserts a header at 12,
                        ' the items move to 13 and 14, and i=4 and i=5 skip them.
                        .Rows(i + 9).Insert(Excel.XlDirection.xlDown)
                        .Cells(i + 9, 6).Font.Size = 13
                        .Cells(i + 9, 6).Font.Bold = True
                        .Cells(i + 9, 6).HorizontalAlignment = 3
                        For osn = 1 To 18
                            ' Codes below 36 have no month grid, so only columns 1 to 6 of their
                            ' header are shaded.
                            If osn > 6 And IUI < 36 Then

                            Else

                                .Cells(i + 9, osn).Interior.Color = RGB(255, 255, 212)
                            End If

                        Next osn
                        For ii = 1 To 12
                            xlSheet.Cells(i + 9, 6 + ii).Font.Bold = True
                            xlSheet.Cells(i + 9, 6 + ii).Font.Size = 13
                            If IUI > 35 Then
                                xlSheet.Cells(i + 9, 6 + ii) = ii
                            End If
                        Next ii
                        xlSheet.Cells(i + 9, 6) = "Периодичность " + a
                        If IUI < 36 Then

                        End If
                    End If
                    NotifyIcon1.Text = "идет процесс..." + Str(92 + i)
                End If

            Next i
            toep = 0
            ' The border pass frames only rows with text in column F. That covers the row-9
            ' header, every item and every group header.
            For tl = 9 To tcEP + 90
                st = .Range("F" + Trim(tl)).Value
                IUI = Val(xlSheet.Range("T" + Trim(tl)).Value)

                If st <> "" Then
                    For i = 1 To 18

                        ' Month columns are skipped when the code is below 36. Group header rows
                        ' have an empty T column, so IUI is 0 for them and their month cells are
                        ' skipped here too.
                        If i > 6 And IUI < 36 Then

                        Else
                            'граница при повторении
                            If i > 6 And IUI > 35 Then
                                If toep = 0 Then toep = tl - 1
                                .Cells(tl - 1, i).Borders(1).LineStyle = 1
                                .Cells(tl - 1, i).Borders(2).LineStyle = 1
                                .Cells(tl - 1, i).Borders(3).LineStyle = 1
                                .Cells(tl - 1, i).Borders(4).LineStyle = 1
                            End If
                            'граница ячейки
                            .Cells(tl, i).Borders(1).LineStyle = 1
                            .Cells(tl, i).Borders(2).LineStyle = 1
                            .Cells(tl, i).Borders(3).LineStyle = 1
                            .Cells(tl, i).Borders(4).LineStyle = 1
                        End If
                    Next i
                End If
                NotifyIcon1.Text = "идет процесс..." + Str(408 + tl)
            Next tl

            NotifyIcon1.Text = "процесс близится к завершению"

            ' With no printed work coded above 35 there is no monthly part and no header for it.
            If toep > 0 Then
            ' This insert pushes the first monthly group header down, and the new row at toep
            ' becomes a second column header. The second insert below adds a merged spacer row
            ' above it, so afterwards toep is the spacer and toep+1 is the header.
            .Rows(toep).Insert(Excel.XlDirection.xlUp)

            .Cells(toep, 1) = "п/п ИТО"
            .Cells(toep, 2) = "№ ТД"
            .Cells(toep, 3) = "исполнитель"
            .Cells(toep, 3).Font.Size = 12
            .Cells(toep, 4) = "оформление"
            .Cells(toep, 4).Font.Size = 12
            .Cells(toep, 5) = "год выполнения"
            .Cells(toep, 6) = "наименование работ"
            For i = 1 To 12
                .Cells(toep, 6 + i).Borders(1).LineStyle = 1
                .Cells(toep, 6 + i).Borders(2).LineStyle = 1
                .Cells(toep, 6 + i).Borders(3).LineStyle = 1
                .Cells(toep, 6 + i).Borders(4).LineStyle = 1

                ' MonthName with True returns the abbreviated month name in the current culture.
                .Cells(toep, 6 + i) = MonthName(i, True)
                .Cells(toep, 6 + i).Font.Size = 10
            Next i

            For i = 1 To 18
                .Cells(toep, i).Interior.Color = RGB(225, 225, 225)
            Next i
            .Rows(toep).Insert(Excel.XlDirection.xlUp)

            .Range("A" & toep & ":R" & toep).MergeCells = True
            End If

            ' Rows 9 up to the spacer belong to the part with no year column, so D and E are
            ' merged there. When toep is 0 this loop does not run.
            For i = 9 To toep - 1
                .Range("D" & i & ":E" & i).MergeCells = True
            Next i

            .Cells(9, 6).HorizontalAlignment = 3
            .Cells(toep + 1, 6).HorizontalAlignment = 3
            .Cells(9, 6).Font.Size = 13
            .Cells(toep + 1, 6).Font.Size = 13
            ' ks is the last used row, and the signature block starts two rows below it.
            ks = .UsedRange.Row + .UsedRange.Rows.Count - 1
            ' The block spans 2*KOL rows, from ks+2 to ks+2*KOL+1. With KOL = 3 that is rows ks+2
            ' to ks+7.
            For i = 2 To KOL * 2 + 1
                .Range("A" & (ks + i) & ":E" & (ks + i)).MergeCells = True
                .Range("I" & (ks + i) & ":R" & (ks + i)).MergeCells = True
                .Cells(ks + i, 1).HorizontalAlignment = 2
                .Cells(ks + i, 9).HorizontalAlignment = 2
                .Cells(ks + i, 1).Font.Size = 12
                .Cells(ks + i, 9).Font.Size = 12
            Next i
            ' Signers 2 to KOL take two rows each, a name line at ks+2i and a date line below it,
            ' under the heading at ks+2. With KOL = 3 the name lines are at ks+4 and ks+6.
            For i = 2 To KOL
                .Cells(ks + i * 2, 9) = BD_RU(i, 10) + "_________" + BD_RU(i, 1)
                .Cells(ks + i * 2 + 1, 9) = "<__>____________ 20__"
            Next i
            ' BD_RU row 1 is the compiler, shown alone in the left column.
            .Cells(ks + 2, 1) = "СОСТАВИЛ"
            .Cells(ks + 3, 1) = BD_RU(1, 10) + "_________" + BD_RU(1, 1)
            .Cells(ks + 4, 1) = "<__>____________ 20__"
            .Cells(ks + 2, 9) = "ОЗНАКОМЛЕНЫ"
            ' Column 20 is deleted before 19 so that 19 still means S. In the reverse order, T
            ' would shift into 19 and deleting 20 would remove column U instead.
            .Columns(20).EntireColumn.Delete()
            .Columns(19).EntireColumn.Delete()

        End With
    End Sub


End Class
