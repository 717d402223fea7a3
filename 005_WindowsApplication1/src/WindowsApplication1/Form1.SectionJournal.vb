' Builds a monthly maintenance plan-schedule on the Excel sheet xlSheet from arrays that this
' method does not declare. It reads BD_U and BD_RU for staff records, TP and tpTXT_ for task
' texts, M_TP for task slots per worker and day, and Gr for per-day flags. The sheet is filled
' top-down in one pass: page setup, fixed approval and compiled-by blocks in rows 1 to 5, a
' variable number of four-row worker signature blocks, then the title, two header rows and the
' task rows. Rows below the signature area are placed through the offset RabD, and the running row
' counter ktpr gains one row per task written.
Option Explicit On
Imports Microsoft.Office.Interop
Namespace WindowsApplication1
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills the active sheet with the approval and signature blocks, the title and one row per
    ''' planned task. Any exception is passed on to the caller after a beep, leaving the sheet partly filled.
    ''' </summary>
    Public Sub ITabRJ()
        Try
            Dim i As Int32, ji As Int32, j As Int32, jj As Int32, jj1 As Int32, jjj1 As Int32, ii As Int32
            Dim RabD As Int16, jW As Int16, Si2 As Int16, Si21 As Int16, Si22 As Int16, Si23 As Int16, Si24 As Int16, temp_any As Int16
            Dim SOK As String, Ms As String

            ' KOL bounds both the signature-block loop and the j loop over M_TP. b bounds the day
            ' loop, because jj is printed as the day of the month.
            KOL = Int(BD_U(1, 13))
            b = LearnMonth(Val(strMonth))
            KOL_VO_TP_RL()
            With xlSheet

                With .PageSetup
                    .Orientation = Excel.XlPageOrientation.xlLandscape
                    .Zoom = 100
                    .PrintTitleRows = "$7:$7"
                    .LeftMargin = 20
                    .RightMargin = 20
                    .TopMargin = 50
                    .BottomMargin = 30
                    .RightHeader = "Ф-Ш-" & "" & "3"
                End With

                ' Text format on every cell keeps values such as the column numbers and the
                ' day.month labels as typed strings, so Excel does not convert them to numbers or
                ' dates.
                .Cells.NumberFormat = "@"

                ' Right-hand approval block in F:H. Row 2 holds BD_U(1, 8) over a ruled line, row
                ' 3 a small caption, row 4 BD_U(1, 6) right-aligned over another line, and row 5
                ' the date/signature/name caption.
                .Range("F" & 1 & ":" & "H" & 1).MergeCells = True
                .Cells(1, 6) = "УТВЕРЖДАЮ:"
                .Range("F" & 2 & ":" & "H" & 2).MergeCells = True
                .Cells(2, 6).HorizontalAlignment = -4108 'по центру в ячейке
                .Cells(2, 6) = BD_U(1, 8)

                .Cells(2, 6).Borders(4).LineStyle = 1
                .Cells(2, 7).Borders(4).LineStyle = 1
                .Cells(2, 8).Borders(4).LineStyle = 1

                .Range("F" & 3 & ":" & "H" & 3).MergeCells = True
                .Cells(3, 6).Font.Size = 6
                .Cells(3, 6).VerticalAlignment = 1
                .Cells(3, 6).HorizontalAlignment = 3
                .Cells(3, 6) = "(должность лица, курирующего данный участок по организационной структуре)"
                .Rows(3).AutoFit

                .Range("F" & 4 & ":" & "H" & 4).MergeCells = True
                .Cells(4, 6).HorizontalAlignment = -4152
                .Cells(4, 6) = BD_U(1, 6)

                .Cells(4, 6).Borders(4).LineStyle = 1
                .Cells(4, 7).Borders(4).LineStyle = 1
                .Cells(4, 8).Borders(4).LineStyle = 1

                .Range("F" & 5 & ":" & "H" & 5).MergeCells = True
                .Cells(5, 6).Font.Size = 5
                .Cells(5, 6).VerticalAlignment = -4160
                .Cells(5, 6).HorizontalAlignment = 3
                .Cells(5, 6) = "(дата)         (подпись)          (ФИО)"
                .Rows(5).AutoFit

                ' Left-hand compiled-by block in A:C mirrors the approval block. Its name line
                ' comes from BD_RU(1, 53), the first staff record.
                .Range("A" & 1 & ":" & "C" & 1).MergeCells = True
                .Cells(1, 1) = "Составил(и):"
                .Range("A" & 2 & ":" & "C" & 2).MergeCells = True
                .Cells(2, 1).HorizontalAlignment = 3
                .Cells(2, 1) = "Старший электромеханик"

                .Cells(2, 1).Borders(4).LineStyle = 1
                .Cells(2, 2).Borders(4).LineStyle = 1
                .Cells(2, 3).Borders(4).LineStyle = 1

                .Range("A" & 3 & ":" & "C" & 3).MergeCells = True
                .Cells(3, 1).Font.Size = 6
                .Cells(3, 1).VerticalAlignment = -4160
                .Cells(3, 1).HorizontalAlignment = 3
                .Cells(3, 1) = "(должность руководителя участка по организационной структуре)"
                .Rows(3).AutoFit

                .Range("A" & 4 & ":" & "C" & 4).MergeCells = True
                .Cells(4, 1).Borders(4).LineStyle = 1
                .Cells(4, 2).Borders(4).LineStyle = 1
                .Cells(4, 3).Borders(4).LineStyle = 1

                .Cells(4, 1).HorizontalAlignment = -4152
                .Cells(4, 1) = BD_RU(1, 53)

                .Range("A" & 5 & ":" & "C" & 5).MergeCells = True
                .Cells(5, 1).Font.Size = 5
                .Cells(5, 1).VerticalAlignment = -4160
                .Cells(5, 1).HorizontalAlignment = 3
                .Cells(5, 1) = "(дата)         (подпись)          (ФИО)"
                .Rows(5).AutoFit

                SOK = ""

                ' Si2 is the last row used by signature blocks. Starting at 5 puts the first extra
                ' block in rows 6 to 9.
                Si2 = 5

                ' Adds a block for each staff record from 2 to KOL whose column 10 is "ШН" and
                ' whose column 1 is not "Вакансия". Each block moves Si2 on by 4, so two matching
                ' workers fill rows 6–9 and 10–13 and leave Si2 = 13.
                For jW = 2 To KOL
                    If BD_RU(jW, 10) = "ШН" And BD_RU(jW, 1) <> "Вакансия" Then
                        Si21 = Si2 + 1
                        .Range("A" & Si21 & ":" & "C" & Si21).MergeCells = True
                        .Cells(Si21, 1).HorizontalAlignment = 3
                        .Cells(Si21, 1) = "Электромеханик"
                        .Range("A" & Si21 & ":" & "D" & Si21).select

                        .Cells(Si21, 1).Borders(4).LineStyle = 1
                        .Cells(Si21, 2).Borders(4).LineStyle = 1
                        .Cells(Si21, 3).Borders(4).LineStyle = 1

                        Si22 = Si2 + 2
                        .Range("A" & Si22 & ":" & "C" & Si22).MergeCells = True
                        .Cells(Si22, 1).Font.Size = 6
                        .Cells(Si22, 1).VerticalAlignment = -4160
                        .Cells(Si22, 1).HorizontalAlignment = 3
                        .Cells(Si22, 1) = "(должность работника участка по организационной структуре)"
                        .Rows(Si22).AutoFit

                        Si23 = Si2 + 3
                        .Range("A" & Si23 & ":" & "C" & Si23).MergeCells = True

                        .Cells(Si23, 1).Borders(4).LineStyle = 1
                        .Cells(Si23, 2).Borders(4).LineStyle = 1
                        .Cells(Si23, 3).Borders(4).LineStyle = 1

                        .Cells(Si23, 1).HorizontalAlignment = -4152
                        ' The name line of each block uses the worker's BD_RU column 53, the same
                        ' field as the compiled-by name.
                        .Cells(Si23, 1) = BD_RU(jW, 53)

                        Si24 = Si2 + 4
                        .Range("A" & Si24 & ":" & "C" & Si24).MergeCells = True
                        .Cells(Si24, 1).Font.Size = 5
                        .Cells(Si24, 1).VerticalAlignment = -4160
                        .Cells(Si24, 1).HorizontalAlignment = 3
                        .Cells(Si24, 1) = "(дата)      (подпись)       (ФИО)"
                        .Rows(Si24).AutoFit

                        Si2 = Si2 + 4
                        .Rows(5).RowHeight = 10
                    End If
                Next jW

                NotifyIcon1.Text = "идет процесс.."

                ' RabD turns the signature area into an offset so that the title starts on the
                ' first free row: 3 + RabD equals Si2 + 1. With no extra blocks Si2 = 5, RabD = 3
                ' and the title goes to row 6. With two blocks Si2 = 13, RabD = 11 and it goes to
                ' row 14.
                RabD = Si2 - 2
                ' A blank row is inserted at the title position before formatting, pushing down
                ' whatever already sits there.
                .Rows((3 + RabD)).Insert(Excel.XlDirection.xlUp)

                ' Each of the four title rows, 3 + RabD to 6 + RabD, is merged across A:H and
                ' given the same centred 12-point style and fixed height.
                .Range("A" & (3 + RabD) & ":" & "H" & (3 + RabD)).MergeCells = True
                .Cells((3 + RabD), 1).HorizontalAlignment = 3
                .Cells((3 + RabD), 1).VerticalAlignment = 2
                .Cells((3 + RabD), 1).Font.Size = 12
                .Rows((3 + RabD)).RowHeight = 15

                .Range("A" & (4 + RabD) & ":" & "H" & (4 + RabD)).MergeCells = True
                .Cells((4 + RabD), 1).HorizontalAlignment = 3
                .Cells((4 + RabD), 1).VerticalAlignment = 2
                .Cells((4 + RabD), 1).Font.Size = 12
                .Rows((4 + RabD)).RowHeight = 15

                .Range("A" & (5 + RabD) & ":" & "H" & (5 + RabD)).MergeCells = True
                .Cells((5 + RabD), 1).HorizontalAlignment = 3
                .Cells((5 + RabD), 1).VerticalAlignment = 2
                .Cells((5 + RabD), 1).Font.Size = 12
                .Rows((5 + RabD)).RowHeight = 15

                .Range("A" & (6 + RabD) & ":" & "H" & (6 + RabD)).MergeCells = True
                .Cells((6 + RabD), 1).HorizontalAlignment = 3
                .Cells((6 + RabD), 1).VerticalAlignment = 2
                .Cells((6 + RabD), 1).Font.Size = 12
                .Rows((6 + RabD)).RowHeight = 15

                .Cells(3 + RabD, 1) = "ПЛАН-ГРАФИК"
                .Cells(4 + RabD, 1) = "выполнения технического обслуживания и ремонта оборудования, устройств СЦБ"
                ' strMonth and strYear are converted with Val. A non-numeric or zero month makes
                ' MonthName throw, which reaches the Catch below.
                .Cells(5 + RabD, 1) = iniB(2) & " на " & MonthName(Val(strMonth)) & "-" & strYear & " г."
                .Cells(6 + RabD, 1) = "ШУ-ВР"
                .Rows.AutoFit
                ' Column headings go in row 7 + RabD and the column numbers 1 to 8 in the row
                ' below. Chr(10) splits headings into lines inside a cell, which shows because
                ' wrapping is switched on for these columns.
                .Cells(7 + RabD, 1) = "дата" & Chr(10) & "план"
                .Cells(7 + RabD, 2) = "дата" & Chr(10) & "факт"
                .Cells(7 + RabD, 3) = "Станция/ Перегон"
                .Cells(7 + RabD, 4) = "№" & Chr(10) & "п/п" & Chr(10) & "ИТО"
                .Cells(7 + RabD, 5) = "Устройства (стативы, рц, стрелки, шкафы и т.д.)"
                .Cells(7 + RabD, 6) = "Фамилия ответственного исполнителя"
                .Cells(7 + RabD, 7) = "Подпись исполнителя"
                .Cells(7 + RabD, 8) = "примечание"
                .Cells((8 + RabD), 1) = "1"
                .Cells((8 + RabD), 2) = "2"
                .Cells((8 + RabD), 3) = "3"
                .Cells((8 + RabD), 4) = "4"
                .Cells((8 + RabD), 5) = "5"
                .Cells((8 + RabD), 6) = "6"
                .Cells((8 + RabD), 7) = "7"
                .Cells((8 + RabD), 8) = "8"
                ' Font, alignment and wrapping are set on whole columns, so they also apply to the
                ' task rows written later. Only the two header rows get borders and the grey fill.
                For i = 1 To 8
                    .Columns(i).Font.Name = "Calibri"
                    .Columns(i).Font.Size = 8
                    .Columns(i).HorizontalAlignment = 3
                    .Columns(i).VerticalAlignment = 2
                    .Columns(i).WrapText = True

                    .Cells((7 + RabD), i).Borders(3).LineStyle = 1
                    .Cells((7 + RabD), i).Borders(2).LineStyle = 1
                    .Cells((7 + RabD), i).Borders(1).LineStyle = 1
                    .Cells((7 + RabD), i).Borders(4).LineStyle = 1
                    .Cells((7 + RabD), i).Interior.Color = RGB(242, 242, 242)

                    .Cells((8 + RabD), i).Borders(3).LineStyle = 1
                    .Cells((8 + RabD), i).Borders(2).LineStyle = 1
                    .Cells((8 + RabD), i).Borders(1).LineStyle = 1
                    .Cells((8 + RabD), i).Borders(4).LineStyle = 1
                    .Cells((8 + RabD), i).Interior.Color = RGB(242, 242, 242)
                Next i
                .Columns(1).ColumnWidth = 8
                .Columns(2).ColumnWidth = 8
                .Columns(3).ColumnWidth = 16
                .Columns(4).ColumnWidth = 42
                .Columns(5).ColumnWidth = 24
                .Columns(6).ColumnWidth = 14
                .Columns(7).ColumnWidth = 12
                .Columns(8).ColumnWidth = 12

                ' Adds to r200 the number of non-empty TP(i, 1) entries in slots 0 to 1024. r200
                ' is then the upper bound of the ji loop that matches slots to TP entries.
                For i = 0 To 1024
                    If TP(i, 1) <> "" Then r200 = r200 + 1
                Next i

                ' ktpr starts on the column-number row and always points at the last row written.
                ' Each matched slot moves it down one row before it is filled.
                ktpr = 8 + RabD
                ' One pass per day of the month, from 1 to b. Rows appear in day order, then by
                ' worker j, then by slot i (up to ten per worker per day).
                For jj = 1 To b
                    ' Draws a styled bottom edge on the current last row, separating the previous
                    ' day's rows, or the header, from this day's rows.
                    For jjj1 = 1 To 8
                        xlSheet.Cells(ktpr, jjj1).Borders(4).ThemeColor = 2
                        xlSheet.Cells(ktpr, jjj1).Borders(4).LineStyle = 9
                    Next jjj1
                    For j = 1 To KOL
                        For i = 1 To 10
                            For ji = 1 To r200
                                ' M_TP(j, jj, i, 1) holds a 1-based index into TP, so a slot gets
                                ' a row only when that value lies between 1 and r200. A value of 0
                                ' or one above r200 matches no ji and writes nothing. Because KTP
                                ' is set on the same line, the next test passes whenever this one
                                ' did, giving exactly one row per matching slot.
                                If Val(M_TP(j, jj, i, 1)) = ji Then KTP = 1 : ktpr = ktpr + 1
                                If Val(M_TP(j, jj, i, 1)) = ji And KTP = 1 Then
                                    For ii = 1 To 8
                                        .Cells(ktpr, ii).Borders(3).ThemeColor = 7
                                        .Cells(ktpr, ii).Borders(3).LineStyle = 1
                                        .Cells(ktpr, ii).Borders(2).ThemeColor = 7
                                        .Cells(ktpr, ii).Borders(2).LineStyle = 1
                                        .Cells(ktpr, ii).Borders(1).ThemeColor = 7
                                        .Cells(ktpr, ii).Borders(1).LineStyle = 1
                                        .Cells(ktpr, ii).Borders(4).ThemeColor = 7
                                        .Cells(ktpr, ii).Borders(4).LineStyle = 1
                                    Next ii

                                    .Cells(ktpr, 6).Font.Size = 9
                                    .Cells(ktpr, 6).HorizontalAlignment = 2
                                    .Cells(ktpr, 7).Font.Size = 9

                                    .Cells(ktpr, 8).Font.Size = 7
                                    .Cells(ktpr, 4).Font.Size = 9

                                    ' Column 4 starts with the task name TP(ji - 1, 2). A second
                                    ' line is appended from tpTXT_(ji - 1, 0) if that is
                                    ' non-empty, otherwise from TP(ji - 1, 3) if that is
                                    ' non-empty. TS keeps the tpTXT_ text, or is cleared.
                                    If tpTXT_(ji - 1, 0) <> "" Then
                                        TS = Trim(tpTXT_(ji - 1, 0))
                                        Ce1 = Trim(TP(ji - 1, 2)) & Chr(10) & TS
                                    Else
                                        TS = ""
                                        If Trim(TP(ji - 1, 3)) = "" Then Ce1 = Trim(TP(ji - 1, 2)) Else Ce1 = Trim(TP(ji - 1, 2)) & Chr(10) & Trim(TP(ji - 1, 3))
                                    End If

                                    ' A non-zero M_TP(j, jj, i, 8) is a BD_RU row index. For that
                                    ' row, columns 39 and 40 are named in the text and TP(ji - 1,
                                    ' 5) is shortened.
                                    If Val(M_TP(j, jj, i, 8)) <> 0 Then
                                        If iniB(8) = "0" Then
                                            ' The shortened text keeps about a third of TP(ji - 1,
                                            ' 5) plus 10 characters. A 30-character text keeps 20
                                            ' characters. A 9-character text asks for 13, and Mid
                                            ' returns all 9, so "..." is appended to the full
                                            ' text.
                                            Ce2 = Trim(Ce) & Trim(TP(ji - 1, 4)) & " - " & Trim("Работы на околотке: " & BD_RU(Val(M_TP(j, jj, i, 8)), 39) & " - " & BD_RU(Val(M_TP(j, jj, i, 8)), 40) & ". " & Mid(TP(ji - 1, 5), 1, TP(ji - 1, 5).Length / 3 + 10) & "...")
                                            .Cells(ktpr, 4).WrapText = True

                                            .Cells(ktpr, 4) = Ce1 & Chr(10) & Ce2
                                            .Cells(ktpr, 5) = M_TP(j, jj, i, 2)
                                            .Cells(ktpr, 5).WrapText = True
                                        Else
                                            ' When iniB(8) is not "0", column 4 stays empty and
                                            ' only column 5 is filled from M_TP(j, jj, i, 2). The
                                            ' same holds in the branch below.
                                            .Cells(ktpr, 5) = M_TP(j, jj, i, 2)
                                            .Cells(ktpr, 5).WrapText = True
                                        End If
                                    Else
                                        If iniB(8) = "0" Then
                                            Ce2 = Trim(Ce) & Trim(TP(ji - 1, 4)) & " - " & Trim(TP(ji - 1, 5))

                                            .Cells(ktpr, 4).WrapText = True

                                            .Cells(ktpr, 4) = Ce1 & Chr(10) & Ce2
                                            .Cells(ktpr, 5) = M_TP(j, jj, i, 2)
                                            .Cells(ktpr, 5).WrapText = True
                                        Else
                                            .Cells(ktpr, 5) = M_TP(j, jj, i, 2)
                                            .Cells(ktpr, 5).WrapText = True
                                        End If
                                    End If
                                    ' The executor name normally comes from the slot's own worker
                                    ' j. A non-zero M_TP(j, jj, i, 7) that names another row
                                    ' overrides it with that BD_RU row's name.
                                    If Val(M_TP(j, jj, i, 7)) <> 0 And Val(M_TP(j, jj, i, 7)) <> j Then
                                        .Cells(ktpr, 6) = Trim(BD_RU(Val(M_TP(j, jj, i, 7)), 1))
                                    Else
                                        .Cells(ktpr, 6) = Trim(BD_RU(j, 1))
                                    End If

                                    .Cells(ktpr, 1).Font.Size = 8

                                    ' A negative Gr(j, jj, 1) prints the date as a span starting
                                    ' on the previous day. On day 1 it uses LMonth for the
                                    ' previous month, or 31 in January, since the month before is
                                    ' December.
                                    If Gr(j, jj, 1) < 0 Then
                                        If jj > 1 Then temp_any = jj - 1 Else _
                                            If Val(strMonth) > 1 Then temp_any = LMonth(Val(strMonth) - 1, Val(strYear)) Else temp_any = 31
                                        ' Str adds a leading space to positive numbers, and Trim
                                        ' only removes outer spaces. So day 5 after day 4 prints
                                        ' as "4/ 5." followed by the abbreviated month name.
                                        .Cells(ktpr, 1) = Trim(Str(temp_any) & "/" & Str(jj) & "." & MonthName(Val(strMonth), True))
                                    Else
                                        .Cells(ktpr, 1) = Trim(Str(jj) & "." & MonthName(Val(strMonth), True))
                                    End If
                                    .Cells(ktpr, 3).Font.Size = 8

                                    .Cells(ktpr, 3) = Trim(M_TP(j, jj, i, 5))

                                    If Val(M_TP(j, jj, i, 6)) = 31 Then
                                        Ms = Strings.Left(FD_NaU, 2)
                                    Else
                                        Ms = Strings.Left(RUTPTmp(Val(M_TP(j, jj, i, 6)), 2), 2)
                                    End If
                                End If
                            Next ji
                        Next i
                    Next j
                    ' The tray icon text reports which day has just been filled.
                    NotifyIcon1.Text = "идет процесс...заполняем - " & Str(jj) & " число"

                Next jj

                ' Repeats the day separator style on the last written row, closing the table after
                ' the final day.
                For jj1 = 1 To 8
                    xlSheet.Cells(ktpr, jj1).Borders(4).ThemeColor = 2
                    xlSheet.Cells(ktpr, jj1).Borders(4).LineStyle = 9
                Next jj1

                ' The row two below the table is given a taller height, left alignment and
                ' 11-point type. No text is written to it here.
                .Rows(ktpr + 2).RowHeight = 45
                .Rows(ktpr + 2).HorizontalAlignment = 2
                .Rows(ktpr + 2).Font.Size = 11

                NotifyIcon1.Text = "почти готово..."
            End With
        Catch ex As Exception
            Beep()
            ' A bare Throw rethrows the same exception with its original stack trace.
            Throw
        End Try
    End Sub
End Class
End Namespace
