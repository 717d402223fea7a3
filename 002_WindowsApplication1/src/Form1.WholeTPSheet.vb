' Builds the complete maintenance-schedule worksheet on xlSheet: the approval blocks, the title, a
' table of works grouped by periodicity code, a monthly grid for codes above 35, and the signature
' block. The data comes from the shared arrays epTP, epY_TP, Pi, BD_U and BD_RU. The first pass
' writes one row per work in ascending code order and keeps the period name and code in helper
' columns S and T. The later passes read the sheet back through those columns to insert group
' headers, draw borders and place the monthly header. The helper columns are deleted at the end.
Imports Excel = Microsoft.Office.Interop.Excel

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Call itab3 first, because it must leave xlSheet ready. The form-level toep is reset here and
    ''' ends up holding the header row of the first monthly group, or 0 when there is none.
    ''' </summary>
    Private Sub tabl3()                                                                      'собираем ТО и ППР
        Dim U1 As Short, U2 As Integer, U3 As Integer, U4 As String, U5 As Short, U6 As Short, U7 As Short, ii As Short, TO_PPR As Short
        Dim U9 As Integer, U12 As Short, y0 As Short, KOLN As Short
        Call itab3()
        xlSheet.PageSetup.Orientation = Excel.XlPageOrientation.xlLandscape    'ландшафтная ориентация страницы

        ' Applies the base font and wrapping to columns 1–18, the printed width of the table
        ' (A:R).
        U6 = 1
        Do While U6 < 19
            xlSheet.Columns(U6).Font.Name = "Calibri"
            xlSheet.Columns(U6).Font.Size = 10
            xlSheet.Columns(U6).HorizontalAlignment = 3
            xlSheet.Columns(U6).VerticalAlignment = 2
            xlSheet.Columns(U6).WrapText = True
            U6 += 1
        Loop
        xlSheet.Columns(1).ColumnWidth = 9
        xlSheet.Columns(2).ColumnWidth = 9
        xlSheet.Columns(3).ColumnWidth = 9
        xlSheet.Columns(4).ColumnWidth = 9
        xlSheet.Columns(5).ColumnWidth = 6
        xlSheet.Columns(6).ColumnWidth = 80                                         'ширина столбца "наименование работ"
        xlSheet.Columns(6).HorizontalAlignment = 2
        xlSheet.Range("A1:E1").MergeCells = True    'объединение экселевских ячеек
        xlSheet.Range("A2:E2").MergeCells = True    'объединение экселевских ячеек
        xlSheet.Range("A3:E3").MergeCells = True    'объединение экселевских ячеек
        xlSheet.Range("I1:R1").MergeCells = True    'объединение экселевских ячеек
        xlSheet.Range("I2:R2").MergeCells = True    'объединение экселевских ячеек
        xlSheet.Range("I3:R3").MergeCells = True    'объединение экселевских ячеек
        xlSheet.Cells(1, 1) = "ПРОВЕРИЛ"
        ' The approval blocks merge A:E on the left and I:R on the right, so their text sits in
        ' column 1 and column 9.
        xlSheet.Cells(2, 1) = BD_U(1, 7) + " ___________ " + BD_U(1, 6)
        xlSheet.Cells(3, 1) = "<___>_______________ 20___"
        xlSheet.Cells(1, 9) = "УТВЕРЖДАЮ"
        xlSheet.Cells(2, 9) = BD_U(1, 4) + "-" + BD_U(1, 2) + " _______________ " + BD_U(1, 3)
        xlSheet.Cells(3, 9) = "<___>_______________ 20___"
        xlSheet.Rows("1:1").Font.Size = 13
        xlSheet.Rows("2:2").Font.Size = 12
        xlSheet.Rows("3:3").Font.Size = 12
        xlSheet.Rows("1:1").HorizontalAlignment = 2
        xlSheet.Rows("2:2").HorizontalAlignment = 2
        xlSheet.Rows("3:3").HorizontalAlignment = 2
        xlSheet.Range("A4:R4").MergeCells = True    'объединение экселевских ячеек
        xlSheet.Range("A5:R5").MergeCells = True    'объединение экселевских ячеек
        xlSheet.Range("A6:R6").MergeCells = True    'объединение экселевских ячеек
        xlSheet.Rows("4:4").Font.Size = 14
        xlSheet.Rows("5:5").Font.Size = 14
        xlSheet.Rows("6:6").Font.Size = 14
        xlSheet.Cells(4, 1) = "ГРАФИК"
        xlSheet.Cells(5, 1) = "ТЕХНИЧЕСКОГО ОБСЛУЖИВАНИЯ УСТРОЙСТВ СЛУЖБЫ СЦБ" + UUU
        xlSheet.Cells(6, 1) = iniB(2) + " на " + strYear + " год"

        xlSheet.Cells(9, 1) = "п/п ИТО"
        xlSheet.Cells(9, 2) = "№ ТД"
        xlSheet.Cells(9, 3) = "исполнитель"
        xlSheet.Cells(9, 3).Font.Size = 12
        xlSheet.Cells(9, 4) = "оформление"
        xlSheet.Cells(9, 4).Font.Size = 12
        xlSheet.Cells(9, 6) = "наименование работ"

        For U1 = 1 To 6         'фон затените во
            xlSheet.Cells(9, U1).Interior.Color = RGB(225, 225, 225)
        Next
        y0 = 0
        ' Works are emitted grouped by their code in epTP(U1,0), from 1 to 90, so each group is
        ' contiguous. Rows with Pi(U1) non-zero, or with a code outside 1–90, are never printed.
        ' The header-insertion pass below depends on this ordering.
        For ii = 1 To 90
            For U1 = 0 To tcEP
                If Pi(U1) = 0 Then

                    U12 = Val(epTP(U1, 0))
                    If U12 = ii Then
                        For U2 = 1 To 2
                            ' Columns A and B are set to text before writing, so that numbering
                            ' keeps its exact characters instead of being converted to a number.
                            xlSheet.Cells(y0 + 10, U2).NumberFormat = "@"       'формат "текст"
                            xlSheet.Cells(y0 + 10, U2) = epTP(U1, U2 + 1)
                        Next
                        xlSheet.Cells(y0 + 10, 3) = epTP(U1, 6)
                        xlSheet.Cells(y0 + 10, 4) = epTP(U1, 11)
                        If (epTP(U1, 0)) > 35 Then
                            ' Only codes above 35 get the year column and the twelve month cells.
                            ' Lower codes print just the descriptive columns.
                            xlSheet.Cells(y0 + 10, 5) = epY_TP(y, 0, U1, 0)
                        End If
                        xlSheet.Cells(y0 + 10, 6) = epTP(U1, 5)
                        xlSheet.Cells(y0 + 10, 6).Font.Size = 11
                        ' Column S holds the period name and column T holds the numeric code.
                        ' These are hidden working values that later passes read back from the
                        ' sheet, and both columns are removed at the end.
                        xlSheet.Cells(y0 + 10, 19) = epTP(U1, 4)
                        xlSheet.Cells(y0 + 10, 20) = epTP(U1, 0)
                        For U5 = 1 To 12

                            If Val(epTP(U1, 0)) > 35 Then
                                ' A month cell shows its result value only when flag 3 is "1".
                                ' Flag 1 equal to "1" paints it red as done. Both come from epY_TP
                                ' for the current y.
                                If epY_TP(y, U5, U1, 2) <> "" And epY_TP(y, U5, U1, 3) = "1" Then    'результаты выполнения работ
                                    xlSheet.Cells(y0 + 10, 6 + U5) = epY_TP(y, U5, U1, 2)
                                End If
                                If epY_TP(y, U5, U1, 1) = "1" Then      'выполнено
                                    xlSheet.Cells(y0 + 10, 6 + U5).Interior.ColorIndex = 3
                                End If
                                xlSheet.Cells(y0 + 10, 6 + U5).NumberFormat = "@"       'формат "текст"
                            End If

                        Next
                        y0 += 1
                    End If
                End If
            Next
            NotifyIcon1.Text = "идет процесс..." + Str(2 + ii)
        Next

        For U6 = 7 To 18
            xlSheet.Columns(U6).ColumnWidth = 3.86
            xlSheet.Columns(U6).Font.Size = 6
        Next

        Dim w3() As Short
        TO_PPR = 0
        ReDim w3(100)
        ' w3 marks which codes already have a header row, indexed by code. Codes only reach 90
        ' here, so 100 slots suffice.
        For U1 = 0 To 100
            w3(U1) = 0
        Next

        ' The bound adds 90 to tcEP to cover the rows that insertion pushes down, one header per
        ' distinct code.
        For U2 = 1 To tcEP + 90        'вставляем строки с наименованием периодичности
            U4 = xlSheet.Range("S" + CStr(U2 + 9).Trim()).Value             'формируем искомую фразу начиная с экселевской ячейки S10
            U7 = Val(xlSheet.Range("T" + CStr(U2 + 9).Trim()).Value)         'значение периодичности
            If U7 <> 0 Then                'строка содержит плановую работу
                If w3(U7) = 0 Then
                    w3(U7) = 1
                    ' Inserting at the current row shifts that data row down by one. The next
                    ' iteration then reads it again, and w3 stops a second insert. Example: the
                    ' first code-5 work is at row 10. The header goes into row 10, the work moves
                    ' to row 11, and U2=2 rereads it and skips it.
                    xlSheet.Rows(U2 + 9).Insert(Excel.XlDirection.xlDown)
                    xlSheet.Cells(U2 + 9, 6).Font.Size = 13
                    xlSheet.Cells(U2 + 9, 6).Font.Bold = True
                    xlSheet.Cells(U2 + 9, 6).HorizontalAlignment = 3
                    For U3 = 1 To 18
                        ' For codes below 36 the month columns of the header stay unfilled,
                        ' because those groups have no monthly grid.
                        If (U3 > 6) And (U7 < 36) Then

                        Else
                            xlSheet.Cells(U2 + 9, U3).Interior.Color = RGB(255, 255, 212)
                        End If

                    Next
                    For U9 = 1 To 12            'выдеяем жирным текст
                        xlSheet.Cells(U2 + 9, 6 + U9).Font.Bold = True
                        xlSheet.Cells(U2 + 9, 6 + U9).Font.Size = 13
                        If U7 > 35 Then
                            ' Monthly groups get month numbers 1–12 written across their header
                            ' row.
                            xlSheet.Cells(U2 + 9, 6 + U9) = U9
                        End If

                    Next

                    xlSheet.Cells(U2 + 9, 6) = "Периодичность " + U4

                End If
                NotifyIcon1.Text = "идет процесс..." + Str(92 + U2)

            End If
        Next
        toep = 0
        ' Row 9 and every row with text in F get borders. Month columns are skipped when the code
        ' in T is below 36. Header rows have an empty T, so they read as code 0 and get borders on
        ' A:F only here.
        For U2 = 9 To tcEP + 90

            U4 = xlSheet.Range("F" + CStr(U2).Trim()).Value             'формируем искомую фразу начиная с экселевской ячейки F9
            U7 = Val(xlSheet.Range("T" + CStr(U2).Trim()).Value)
            If U4 <> "" Then
                For U3 = 1 To 18
                    If (U3 > 6) And (U7 < 36) Then
                    Else
                        ' Groups are sorted ascending, so the first row with a code above 35
                        ' directly follows its group header. U2-1 is therefore that header, and
                        ' its month cells are bordered from here.
                        If (U3 > 6) And (U7 > 35) Then
                            If toep = 0 Then     'таблица еще не найдена
                                toep = U2 - 1
                            End If


                            xlSheet.Cells(U2 - 1, U3).Borders(1).LineStyle = 1   'верхняя рамка

                            xlSheet.Cells(U2 - 1, U3).Borders(2).LineStyle = 1   'нижняя рамка

                            xlSheet.Cells(U2 - 1, U3).Borders(3).LineStyle = 1   'левая рамка

                            xlSheet.Cells(U2 - 1, U3).Borders(4).LineStyle = 1   'правая рамка
                        End If

                        xlSheet.Cells(U2, U3).Borders(1).LineStyle = 1   'верхняя рамка

                        xlSheet.Cells(U2, U3).Borders(2).LineStyle = 1   'нижняя рамка

                        xlSheet.Cells(U2, U3).Borders(3).LineStyle = 1   'левая рамка

                        xlSheet.Cells(U2, U3).Borders(4).LineStyle = 1   'правая рамка
                    End If
                Next
            End If
            NotifyIcon1.Text = "идет процесс..." + Str(408 + U2)
        Next

        NotifyIcon1.Text = "процесс близится к завершению"

        ' With no printed work coded above 35 there is no monthly part and no header for it.
        If toep > 0 Then
        ' The new row pushes the first monthly group header down by one. This row becomes a second
        ' column-header row with a year column and month abbreviations, whose language follows the
        ' system locale.
        xlSheet.Rows(toep).Insert(Excel.XlDirection.xlUp)
        xlSheet.Cells(toep, 1) = "п/п ИТО"
        xlSheet.Cells(toep, 2) = "№ ТД"
        xlSheet.Cells(toep, 3) = "исполнитель"
        xlSheet.Cells(toep, 3).Font.Size = 12
        xlSheet.Cells(toep, 4) = "оформление"
        xlSheet.Cells(toep, 4).Font.Size = 12
        xlSheet.Cells(toep, 5) = "год выполнения"

        xlSheet.Cells(toep, 6) = "наименование работ"

        For U1 = 1 To 12
            xlSheet.Cells(toep, U1 + 6).Borders(1).LineStyle = 1   'верхняя рамка

            xlSheet.Cells(toep, U1 + 6).Borders(2).LineStyle = 1   'нижняя рамка

            xlSheet.Cells(toep, U1 + 6).Borders(3).LineStyle = 1   'левая рамка

            xlSheet.Cells(toep, U1 + 6).Borders(4).LineStyle = 1   'правая рамка
            xlSheet.Cells(toep, U1 + 6) = MonthName(U1, True)
            xlSheet.Cells(toep, U1 + 6).Font.Size = 10
        Next
        For U1 = 1 To 18         'фон затените во
            xlSheet.Cells(toep, U1).Interior.Color = RGB(225, 225, 225)
        Next
        ' A second insert leaves a blank merged spacer row at toep. The monthly column header
        ' moves to toep+1, which is the row styled below.
        xlSheet.Rows(toep).Insert(Excel.XlDirection.xlUp)
        xlSheet.Range("A" + CStr(toep) + ":R" + CStr(toep)).MergeCells = True    'объединение экселевских ячеек
        End If
        ' In the non-monthly part, D is merged with E because column E (year) is used only in the
        ' monthly part. When toep is 0 this loop does not run.
        For U6 = 9 To toep - 1    'объединение с 9 по т.э.
            xlSheet.Range("D" + CStr(U6) + ":E" + CStr(U6)).MergeCells = True    'объединение экселевских ячеек
        Next
        xlSheet.Cells(9, 6).HorizontalAlignment = 3
        xlSheet.Cells(toep + 1, 6).HorizontalAlignment = 3
        xlSheet.Cells(9, 6).Font.Size = 13
        xlSheet.Cells(toep + 1, 6).Font.Size = 13
        ' KOLN is the last used row. The signature block starts two rows below it.
        KOLN = xlSheet.UsedRange.Row + xlSheet.UsedRange.Rows.Count - 1
        ' Prepares 2*KOL rows of merged A:E and I:R cells. For example, with KOL=3 rows KOLN+2 to
        ' KOLN+7 are merged.
        For U6 = 2 To (KOL * 2 + 1)
            xlSheet.Range("A" + CStr(KOLN + U6) + ":E" + CStr(KOLN + U6)).MergeCells = True    'объединение экселевских ячеек

            xlSheet.Range("I" + CStr(KOLN + U6) + ":R" + CStr(KOLN + U6)).MergeCells = True    'объединение экселевских ячеек
            xlSheet.Cells(KOLN + U6, 1).HorizontalAlignment = 2
            xlSheet.Cells(KOLN + U6, 9).HorizontalAlignment = 2
            xlSheet.Cells(KOLN + U6, 1).Font.Size = 12
            xlSheet.Cells(KOLN + U6, 9).Font.Size = 12
        Next

        ' Persons 2 to KOL sign on the right in pairs: a name line at KOLN+2*U6 and a date line
        ' below it. Person 1 is written separately on the left as the compiler.
        For U6 = 2 To KOL
            xlSheet.Cells(KOLN + U6 * 2, 9) = BD_RU(U6, 10) + "_________" + BD_RU(U6, 1)
            xlSheet.Cells(KOLN + U6 * 2 + 1, 9) = "<__>____________ 20__"
        Next

        xlSheet.Cells(KOLN + 2, 1) = "СОСТАВИЛ"
        xlSheet.Cells(KOLN + 3, 1) = BD_RU(1, 10) + "_________" + BD_RU(1, 1)
        xlSheet.Cells(KOLN + 4, 1) = "<__>____________ 20__"

        xlSheet.Cells(KOLN + 2, 9) = "ОЗНАКОМЛЕНЫ"
        ' Column T is deleted before S so that S is still at index 19 when it is removed.
        xlSheet.Columns(20).EntireColumn.Delete()
        xlSheet.Columns(19).EntireColumn.Delete()
    End Sub


End Class
