' Builds a printable monthly plan-schedule for the worker indexed by rk on the Excel sheet
' xlSheet. The schedule is built from the globals strMonth and strYear and the arrays BD_RU, TP,
' M_TP and GR. ITabRJ first sets page layout, title rows 1–3, header row 4 and numbering row 5,
' then moves the row pointer ktpr down one row per planned task, day by day. It finishes with a
' signature block two rows below the last task. Any exception beeps and is rethrown, so the caller
' sees where filling failed.
Imports excel = Microsoft.Office.Interop.Excel
Partial Public Class Form1
    Inherits Form

    Sub ITabRJ()
        Try
            Dim h As Short
            Dim st As String
            ' b bounds the day loop below; with it, the plan holds one block of rows per day of
            ' the month, from 1 to b.
            KOL = Int(BD_U(1, 13))
            'по глобальным переменным
            b = LearnMonth(Val(strMonth))
            KOL_VO_TP_RL()

            With xlSheet.PageSetup
                .Orientation = excel.XlPageOrientation.xlLandscape
                .zoom = 100 'na100
                .PrintTitleRows = "$4:$4"
                .LeftMargin = 20
                .RightMargin = 20
                .TopMargin = 50
                .BottomMargin = 30
                .rightHeader = "Ф-Ш-3"
            End With
            ' Sets the text format on every cell before writing, so entries such as "1" or "5.мар"
            ' stay exactly as written.
            xlSheet.Cells.NumberFormat = "@"
            ' Pushes the current first row down one row before the titles are written into rows
            ' 1–3.
            xlSheet.Rows(1).Insert(excel.XlDirection.xlUp)

            ' Rows 1–3 each merge A:H, so each title spans the full eight-column table width.
            xlSheet.Range("A" & 1 & ":" & "h" & 1).MergeCells = True
            xlSheet.Cells(1, 1).HorizontalAlignment = 3
            xlSheet.Cells(1, 1).VerticalAlignment = 2

            xlSheet.Cells(1, 1).Font.Size = 12

            xlSheet.Rows(1).RowHeight = 15

            xlSheet.Range("A" & 2 & ":" & "h" & 2).MergeCells = True
            xlSheet.Cells(2, 1).HorizontalAlignment = 3
            xlSheet.Cells(2, 1).VerticalAlignment = 2

            xlSheet.Cells(2, 1).Font.Size = 12

            xlSheet.Rows(2).RowHeight = 15

            xlSheet.Range("A" & 3 & ":" & "h" & 3).MergeCells = True
            xlSheet.Cells(3, 1).HorizontalAlignment = 3
            xlSheet.Cells(3, 1).VerticalAlignment = 2

            xlSheet.Cells(3, 1).Font.Size = 12

            xlSheet.Rows(3).RowHeight = 15

            xlSheet.Cells(1, 1) = "ПЛАН-ГРАФИК"
            xlSheet.Cells(2, 1) = "выполнения технического обслуживания устройств СЦБ на " & MonthName(Val(strMonth)) & "-" & strYear & " г."
            ' The section line is built from fields 39 and 40 of the worker's record, followed by
            ' field 1 after a dash.
            xlSheet.Cells(3, 1) = "Околоток: " & BD_RU(rk, 39) & " " & BD_RU(rk, 40) & " - " & BD_RU(rk, 1)
            xlSheet.Rows().AutoFit()

            xlSheet.Cells(4, 1) = "дата план"
            xlSheet.Cells(4, 2) = "дата факт"
            xlSheet.Cells(4, 3) = "Станция/ Перегон"
            xlSheet.Cells(4, 4) = "§ ИТО"
            xlSheet.Cells(4, 5) = "Устройства (стативы, рц, стрелки, ПЯ, ДТМ и т.д.), станция"
            xlSheet.Cells(4, 6) = "Фамилия исполнителя"
            xlSheet.Cells(4, 7) = "Подпись ответственного исполнителя"
            xlSheet.Cells(4, 8) = "примечание"

            xlSheet.Cells(5, 1) = "1"
            xlSheet.Cells(5, 2) = "2"
            xlSheet.Cells(5, 3) = "3"
            xlSheet.Cells(5, 4) = "4"
            xlSheet.Cells(5, 5) = "5"
            xlSheet.Cells(5, 6) = "6"
            xlSheet.Cells(5, 7) = "7"
            xlSheet.Cells(5, 8) = "8"

            ' Column-wide font and wrapping are set here, and the task rows written later keep
            ' them unless a cell overrides them.
            For g2 As Integer = 1 To 8
                xlSheet.Columns(g2).Font.Name = "Calibri"
                xlSheet.Columns(g2).Font.Size = 8
                xlSheet.Columns(g2).HorizontalAlignment = 3
                xlSheet.Columns(g2).VerticalAlignment = 2
                xlSheet.Columns(g2).WrapText = True

                xlSheet.Cells(4, g2).Borders(3).LineStyle = 1
                xlSheet.Cells(4, g2).Borders(2).LineStyle = 1
                xlSheet.Cells(4, g2).Borders(1).LineStyle = 1
                xlSheet.Cells(4, g2).Borders(4).LineStyle = 1

                xlSheet.Cells(4, g2).Interior.Color = RGB(242, 242, 242)

                xlSheet.Cells(5, g2).Borders(3).LineStyle = 1
                xlSheet.Cells(5, g2).Borders(2).LineStyle = 1
                xlSheet.Cells(5, g2).Borders(1).LineStyle = 1
                xlSheet.Cells(5, g2).Borders(4).LineStyle = 1
                xlSheet.Cells(5, g2).Interior.Color = RGB(242, 242, 242)
            Next

            xlSheet.Columns(1).ColumnWidth = 8
            xlSheet.Columns(2).ColumnWidth = 6
            xlSheet.Columns(3).ColumnWidth = 16
            xlSheet.Columns(4).ColumnWidth = 7
            xlSheet.Columns(5).ColumnWidth = 61
            xlSheet.Columns(6).ColumnWidth = 14
            xlSheet.Columns(7).ColumnWidth = 12
            xlSheet.Columns(8).ColumnWidth = 12

            ' r200 counts the non-empty rows of TP, and the matching loop only tries task numbers
            ' up to it; it is added to, not reset.
            For l As Integer = 0 To 1024
                If TP(l, 1) <> "" Then r200 = r200 + 1
            Next
            ' ktpr is the last row written; it starts at the numbering row, and each matched task
            ' first increments it.
            ktpr = 5 '-начало по оси y
            'расчет и заполнение данными таблицы
            For m As Integer = 1 To b
                ' Draws a line under the current last row, separating the previous day's tasks
                ' from day m's.
                For n As Integer = 1 To 8
                    xlSheet.Cells(ktpr, n).Borders(4).ThemeColor = 2
                    xlSheet.Cells(ktpr, n).Borders(4).LineStyle = 9
                Next
                For d As Integer = 1 To 10
                    For j As Integer = 1 To r200 'по количеству строк в TP
                        ' M_TP(rk, m, d, 1) holds a 1-based task number; when it equals j, one new
                        ' row is opened and TP(j - 1, …) is read, because TP is 0-based. Each slot
                        ' d matches at most one j, and a number of 0 or above r200 produces no
                        ' row.
                        If (Val(M_TP(rk, m, d, 1)) = j) Then KTP = 1 : ktpr = ktpr + 1
                        If (Val(M_TP(rk, m, d, 1)) = j) And (KTP = 1) Then
                            For k As Integer = 1 To 8
                                xlSheet.Cells(ktpr, k).Borders(3).ThemeColor = 7
                                xlSheet.Cells(ktpr, k).Borders(3).LineStyle = 1

                                xlSheet.Cells(ktpr, k).Borders(2).ThemeColor = 7
                                xlSheet.Cells(ktpr, k).Borders(2).LineStyle = 1

                                xlSheet.Cells(ktpr, k).Borders(1).ThemeColor = 7
                                xlSheet.Cells(ktpr, k).Borders(1).LineStyle = 1

                                xlSheet.Cells(ktpr, k).Borders(4).ThemeColor = 7
                                xlSheet.Cells(ktpr, k).Borders(4).LineStyle = 1
                            Next
                            xlSheet.Cells(ktpr, 5).Font.Size = 9
                            xlSheet.Cells(ktpr, 5).HorizontalAlignment = 2
                            xlSheet.Cells(ktpr, 6).Font.Size = 9
                            xlSheet.Cells(ktpr, 7).Font.Size = 7
                            ' A nonzero field 8 marks work done on another section, whose record
                            ' in BD_RU supplies the section name.
                            If Val(M_TP(rk, m, d, 8)) <> 0 Then
                                If iniB(8) = "0" Then
                                    ' The task description is cut to a third of its length plus 10
                                    ' characters; for a 60-character text that is 30 characters,
                                    ' followed by "...". When iniB(8) is not "0", only the slot's
                                    ' own note is written.
                                    xlSheet.Cells(ktpr, 5) = Trim(TP(j - 1, 4)) & " - " & Trim("Работы на околотке: " & BD_RU(Val(M_TP(rk, m, d, 8)), 39) & " - " & BD_RU(Val(M_TP(rk, m, d, 8)), 40) & ". " & Mid(TP(j - 1, 5), 1, TP(j - 1, 5).Length / 3 + 10) & "...") & " - " & M_TP(rk, m, d, 2)
                                Else
                                    xlSheet.Cells(ktpr, 5) = M_TP(rk, m, d, 2)
                                End If
                            Else
                                If iniB(8) = "0" Then
                                    xlSheet.Cells(ktpr, 5) = Trim(TP(j - 1, 4)) & " - " & Trim(TP(j - 1, 5)) & " - " & M_TP(rk, m, d, 2)
                                Else
                                    xlSheet.Cells(ktpr, 5) = M_TP(rk, m, d, 2)
                                End If
                                ' The cell is read back to locate its parts: the description
                                ' prefix is greyed, and the slot note is made bold, italic and
                                ' size 10.
                                Dim ss As String = xlSheet.Cells(ktpr, 5).value
                                Dim ss1, ss2 As Short
                                ss1 = InStr(ss, Trim(TP(j - 1, 4)) & " - " & Trim(TP(j - 1, 5)) & " - ")
                                ss2 = InStr(ss, M_TP(rk, m, d, 2))
                                xlSheet.Range("E" & ktpr).Characters(ss1, Len(Trim(TP(j - 1, 4)) & " - " & Trim(TP(j - 1, 5)) & " - ")).Font.color = RGB(75, 75, 75)
                                ' ss2 is above 1 only when the note follows the prefix. If the
                                ' cell holds just the note, or the note is empty, it stays plain.
                                If ss2 > 1 Then xlSheet.Range("E" & ktpr).Characters(ss2, Len(M_TP(rk, m, d, 2))).Font.Bold = True
                                If ss2 > 1 Then xlSheet.Range("E" & ktpr).Characters(ss2, Len(M_TP(rk, m, d, 2))).Font.Italic = True
                                If ss2 > 1 Then xlSheet.Range("E" & ktpr).Characters(ss2, Len(M_TP(rk, m, d, 2))).Font.size = 10
                            End If
                            ' The executor column shows the worker named in field 7 when it points
                            ' to someone other than rk; otherwise it shows rk's own name.
                            If Val(M_TP(rk, m, d, 7)) <> 0 And Val(M_TP(rk, m, d, 7)) <> rk Then
                                xlSheet.Cells(ktpr, 6) = Trim(BD_RU(Val(M_TP(rk, m, d, 7)), 1))
                            Else
                                xlSheet.Cells(ktpr, 6) = Trim(BD_RU(rk, 1))
                            End If
                            xlSheet.Cells(ktpr, 1).Font.Size = 8

                            ' A negative GR value shows the date as a span ending on day m,
                            ' starting from the previous day. For m = 1 that previous day is the
                            ' last day of the previous month via LMonth, or 31 when the month is
                            ' January.
                            If GR(rk, m, 1) < 0 Then
                                If m > 1 Then
                                    h = m - 1
                                ElseIf Val(strMonth) > 1 Then
                                    h = LMonth(Val(strMonth) - 1, Val(strYear))
                                Else
                                    h = 31
                                End If
                                ' Str puts a leading space before each number and Trim removes
                                ' only the outer one, so h = 5 and m = 6 give "5/ 6." followed by
                                ' the abbreviated month name.
                                xlSheet.Cells(ktpr, 1) = Trim(Str(h) & "/" & Str(m) & "." & MonthName(Val(strMonth), True))
                            Else
                                xlSheet.Cells(ktpr, 1) = Trim(Str(m) & "." & MonthName(Val(strMonth), True))
                            End If


                            xlSheet.Cells(ktpr, 3).Font.Size = 8
                            xlSheet.Cells(ktpr, 3) = Trim(M_TP(rk, m, d, 5))

                            If Val(M_TP(rk, m, d, 6)) = 31 Then st = Strings.Left(FD_NaU, 2) Else st = Strings.Left(RUTPTmp(Val(M_TP(rk, m, d, 6)), 2), 2)
                            xlSheet.Cells(ktpr, 4).Font.Size = 9
                            ' Column 4 shows field 2 of the matched TP row.
                            xlSheet.Cells(ktpr, 4) = Trim(TP(j - 1, 2))

                        End If

                    Next
                Next
                ' Updates the tray tooltip after each day as a progress indicator.
                NotifyIcon1.Text = "идет процесс...работник " & Str(rk) & " - число " & Str(m)
            Next
            ' Closes the last day's block with the same separator under the final task row.
            For n As Integer = 1 To 8
                xlSheet.Cells(ktpr, n).Borders(4).ThemeColor = 2
                xlSheet.Cells(ktpr, n).Borders(4).LineStyle = 9
            Next
            ' One blank row is left after the table, and the signature block goes on the row after
            ' it.
            xlSheet.Rows(ktpr + 2).RowHeight = 45
            xlSheet.Rows(ktpr + 2).HorizontalAlignment = 2
            xlSheet.Rows(ktpr + 2).Font.Size = 11
            xlSheet.Range("A" & ktpr + 2 & ":" & "D" & ktpr + 2).MergeCells = True
            ' "Составил" uses fields 10 and 53 of the worker's own record; "Утвердил" below uses
            ' the same fields of BD_RU record 1.
            xlSheet.Cells(ktpr + 2, 1) = "Составил:" & vbLf & BD_RU(rk, 10) & "____________" & BD_RU(rk, 53) & vbLf & """__"" ___________ 20__"
            xlSheet.Range("F" & ktpr + 2 & ":" & "H" & ktpr + 2).MergeCells = True
            xlSheet.Cells(ktpr + 2, 6) = "Утвердил:" & vbLf & BD_RU(1, 10) & " ___________ " & BD_RU(1, 53) & vbLf & """__"" ___________ 20__"

        Catch ex As Exception
            ' Any failure stops filling where it was, beeps and is passed on to the caller.
            Beep()
            Throw
        End Try
    End Sub
End Class
