' Fills one person's block of rows on the Excel sheet xlSheet and one day cell for column ch. It
' reads values not declared here: the row index im, the arrays BD_RU, GR and iniB, and chet. The
' method first draws borders and writes the label cells in columns 1–4 and 36–37, or hides the
' block when BD_RU(im, 1) is the vacancy word, and stops if ch is past b. Otherwise it sorts the
' day by the values GR(im, ch, 1..5) through an ordered run of tests; each test formats column ch
' + 4 and most end with Exit Sub, so earlier tests win. iniB(4) chooses between writing the day
' over two separate rows ("0") or into one merged two-row cell ("1"), and iniB(8) picks the "/0"
' or "/24" suffix on hour counts.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Private Sub VIEW_WORD_tire_slesh4()


        ' Rows per person block: 2 by default, 4 when iniB(6) is "1". Person im starts at row im *
        ' DH, so im = 3 starts at row 6 with DH = 2 and at row 12 with DH = 4.
        Dim DH As Int16 = 2
        If iniB(6) = "1" Then DH = 4
        Dim str52 As String = ""
        Dim Len1 As Int16
        Dim e3 As String
        Dim xxx As Int16
        Dim ob11 As String
        Dim God As String
        Dim Len5 As Int16
        Dim Len0 As Int16
        Dim c0 As String
        Dim ozf As String


        ' Called before any cell is written and before chet is tested in the day branches below.
        CHET_NOCHET5()

        ' Borders go on column ch of the block's first two rows, while the day's own text further
        ' down goes four columns to the right, at ch + 4.
        xlSheet.Cells(im * DH, ch).Borders(3).LineStyle = 1
        xlSheet.Cells(im * DH, ch).Borders(2).LineStyle = 1

        xlSheet.Cells(im * DH, ch).Borders(1).LineStyle = 1
        xlSheet.Cells(im * DH + 1, ch).Borders(2).LineStyle = 1

        xlSheet.Cells(im * DH + 1, ch).Borders(1).LineStyle = 1
        xlSheet.Cells(im * DH + 1, ch).Borders(4).LineStyle = 1

        'все ячейки таб № и кадровый
        If BD_RU(im, 1) = "Вакансия" Or BD_RU(im, 1) = "вакансия" Or BD_RU(im, 1) = "ВАКАНСИЯ" Then
            ' The vacancy test above matches only these three spellings of the word. A vacancy
            ' block gets zero-height rows and its label cells but never a day value, because the
            ' whole day section sits in the Else branch.
            xlSheet.Rows(im * DH).RowHeight = 0
            xlSheet.Rows(im * DH + 1).RowHeight = 0
            ' In a four-row block the third and fourth rows are hidden too, except for the last
            ' person (im = KOL), whose extra rows keep their height.
            If DH = 4 And Not (im = KOL) Then
                xlSheet.Rows(im * DH + 2).RowHeight = 0
                xlSheet.Rows(im * DH + 3).RowHeight = 0
            End If
            xlSheet.Cells(im * DH, 1) = im
            xlSheet.Cells(im * DH, 2).WrapText = True
            ' Column 2 takes BD_RU(im, 50), followed by a space and BD_RU(im, 12) only when
            ' BD_RU(im, 10) is "ШМ". The same rule is repeated for ordinary rows below.
            If BD_RU(im, 10) = "ШМ" Then
                xlSheet.Cells(im * DH, 2) = BD_RU(im, 50) & " " & BD_RU(im, 12)
            Else
                xlSheet.Cells(im * DH, 2) = BD_RU(im, 50)
            End If

            xlSheet.Cells(im * DH, 3).WrapText = True
            xlSheet.Cells(im * DH, 3) = BD_RU(im, 1)

            xlSheet.Cells(im * DH, 4).WrapText = True
            xlSheet.Cells(im * DH, 4).VerticalAlignment = 1
            xlSheet.Cells(im * DH, 4) = "начало/" & vbLf & "окончание" & vbLf

            ' Four-row mode also borders column ch on the third and fourth rows of the hidden
            ' block, but without the Borders(4) lines that ordinary rows get below.
            If iniB(6) = "1" Then
                xlSheet.Cells(im * DH + 2, ch).Borders(2).ThemeColor = 1
                xlSheet.Cells(im * DH + 2, ch).Borders(2).LineStyle = 1
                xlSheet.Cells(im * DH + 2, ch).Borders(1).LineStyle = 1
                xlSheet.Cells(im * DH + 3, ch).Borders(2).LineStyle = 1
                xlSheet.Cells(im * DH + 3, ch).Borders(1).LineStyle = 1

            End If

        Else
            ' Four-row mode borders column ch on the third and fourth rows, including Borders(4)
            ' on each, on top of the two rows bordered before the branch.
            If iniB(6) = "1" Then
                xlSheet.Cells(im * DH + 2, ch).Borders(2).LineStyle = 1
                xlSheet.Cells(im * DH + 2, ch).Borders(1).LineStyle = 1

                xlSheet.Cells(im * DH + 3, ch).Borders(2).LineStyle = 1
                xlSheet.Cells(im * DH + 3, ch).Borders(1).LineStyle = 1

                xlSheet.Cells(im * DH + 2, ch).Borders(4).LineStyle = 1
                xlSheet.Cells(im * DH + 3, ch).Borders(4).LineStyle = 1
            End If


            ' Ordinary person: column 1 gets im, and the row heights and the extra label line
            ' str52 depend on the code in BD_RU(im, 10).
            xlSheet.Cells(im * DH, 1) = im
            xlSheet.Cells(im * DH, 2).WrapText = True
            ' "ШМ" rows are 32 high and all others 15, set on the three rows from im * DH. str52
            ' becomes BD_RU(im, 51) for "ШМ", for "ШНС", and for "ШН" with BD_RU(im, 21) = "0".
            ' "ШН" with "1" adds " -" and BD_RU(im, 52), and any other code leaves str52 empty.
            If BD_RU(im, 10) = "ШМ" Then
                xlSheet.Rows(im * DH).RowHeight = 32
                xlSheet.Rows(im * DH + 1).RowHeight = 32
                xlSheet.Rows(im * DH + 2).RowHeight = 32
                xlSheet.Cells(im * DH, 2) = BD_RU(im, 50) & " " & BD_RU(im, 12)
                str52 = BD_RU(im, 51)
            Else
                xlSheet.Rows(im * DH).RowHeight = 15
                xlSheet.Rows(im * DH + 1).RowHeight = 15
                xlSheet.Rows(im * DH + 2).RowHeight = 15
                xlSheet.Cells(im * DH, 2) = BD_RU(im, 50)
                If BD_RU(im, 10) = "ШНС" Then str52 = BD_RU(im, 51)
                If BD_RU(im, 10) = "ШН" And BD_RU(im, 21) = "0" Then str52 = BD_RU(im, 51)
                If BD_RU(im, 10) = "ШН" And BD_RU(im, 21) = "1" Then str52 = BD_RU(im, 51) & " -" & BD_RU(im, 52)
            End If

            xlSheet.Cells(im * DH, 3).WrapText = True
            ' Three lines in one wrapped cell: BD_RU(im, 1), the "(Таб № …)" line built from
            ' BD_RU(im, 5), then str52. When str52 is empty the text ends in a bare line feed.
            xlSheet.Cells(im * DH, 3) = BD_RU(im, 1) & vbLf & "(Таб № " & BD_RU(im, 5) & ")" & vbLf & str52

            xlSheet.Cells(im * DH, 4).WrapText = True
            xlSheet.Cells(im * DH, 4).VerticalAlignment = 1
            xlSheet.Cells(im * DH, 4) = "начало/" & vbLf & "окончание" & vbLf

            xlSheet.Cells(im * DH, 37).WrapText = True
            ' The column 37 text depends only on whether BD_RU(im, 23) equals 0; any other value
            ' gives the longer day/night text.
            If BD_RU(im, 23) = 0 Then
                xlSheet.Cells(im * DH, 37).Font.Size = 11
                xlSheet.Cells(im * DH, 37) = "включен в рабочее время"
            Else
                xlSheet.Cells(im * DH, 37).Font.Size = 11
                xlSheet.Cells(im * DH, 37) = "днем с 12-00 до 12-42, ночью включен в рабочее время"
            End If

            xlSheet.Cells(im * DH, 36).Font.Size = 14
            ' Column 36 shows GR(im, 32, 1) through Str, which keeps the leading space Str puts
            ' before a non-negative number.
            xlSheet.Cells(im * DH, 36) = Str(GR(im, 32, 1))


            ' Past column b no day cell is written. The borders and labels above have already been
            ' done for this call.
            If ch > b Then Exit Sub
            ' A GR(im, ch, 4) value of 53 overrides every other test: the day becomes a merged
            ' brown "Б" cell and nothing else is written.
            If GR(im, ch, 4) = 53 Then

                xlSheet.Cells(im * DH, ch + 4).Font.Color = System.Drawing.Color.Brown

                xlSheet.Range(xlSheet.Cells(im * DH, ch + 4), xlSheet.Cells(im * DH + 1, ch + 4)).MergeCells = True
                xlSheet.Cells(im * DH, ch + 4) = "Б"
                Exit Sub
            End If

            '                 ****часы целые - внутри рабочего дня работника

            If GR(im, ch, 1) > 0 And GR(im, ch, 1) < 50 And GR(im, ch, 2) > 10 And GR(im, ch, 2) < 50 And GR(im, ch, 3) = 0 Then
                ' First day test (above): the first value is 1..49, the second is above 10 and
                ' below 50, and the third is 0, e.g. (8, 17, 0). Red is used only when the second
                ' value is 20 and GR(im, ch, 5) is 1. No Exit Sub follows, but none of the later
                ' tests can match such values, so nothing overwrites the cell.
                If GR(im, ch, 2) = 20 And GR(im, ch, 5) = 1 Then
                    xlSheet.Cells(im * DH, ch + 4).Font.Color = System.Drawing.Color.Red
                    xlSheet.Cells(im * DH + 1, ch + 4).Font.Color = System.Drawing.Color.Red
                Else
                    xlSheet.Cells(im * DH, ch + 4).Font.Color = System.Drawing.Color.Black
                    xlSheet.Cells(im * DH + 1, ch + 4).Font.Color = System.Drawing.Color.Black
                End If
                xlSheet.Cells(im * DH, ch + 4).HorizontalAlignment = 3
                xlSheet.Cells(im * DH + 1, ch + 4).HorizontalAlignment = 3

                e3 = GR(im, ch, 2)
                Len1 = Len(e3)
                ' Both rows at ch + 4 are merged and the text goes into the top cell, stored as
                ' text ("@") so Excel does not reinterpret it.
                xlSheet.Range(xlSheet.Cells(im * DH, ch + 4), xlSheet.Cells(im * DH + 1, ch + 4)).MergeCells = True

                xlSheet.Cells(im * DH, ch + 4).Font.Name = "Times New Roman"
                xlSheet.Cells(im * DH, ch + 4).NumberFormat = "@"
                If Len1 <= 2 Then
                    xlSheet.Cells(im * DH, ch + 4).Font.Size = 9
                Else
                    xlSheet.Cells(im * DH, ch + 4).Font.Size = 9
                End If

                ' xxx is the length of the trimmed text of the second value. Since that value lies
                ' between 10 and 50, more than two characters can only come from a fractional
                ' value.
                xxx = Len(Trim(Str(GR(im, ch, 2))))

                '****** если минуты на 2 цифры
                If xxx > 2 Then
                    ' Example: a second value of 12.5 gives "12.5". The cell then holds the first
                    ' value, "-", a line feed, "12", ":" and OB22(".5").
                    ob11 = OB22(Microsoft.VisualBasic.Right(Trim(Str(GR(im, ch, 2))), 2))
                    xlSheet.Cells(im * DH, ch + 4) = Trim(Str(GR(im, ch, 1))) & "-" & vbLf & (Microsoft.VisualBasic.Left(Trim(Str(GR(im, ch, 2))), 2)) & ":" & ob11
                    '****** если минуты на 1 цифр
                Else
                    ' Two-character case: (8, 17, 0) yields "8-17" on one line, since Left with 2
                    ' returns the whole text.
                    xlSheet.Cells(im * DH, ch + 4) = Trim(Str(GR(im, ch, 1))) & "-" & (Microsoft.VisualBasic.Left(Trim(Str(GR(im, ch, 2))), 2))

                End If

                '                 ****часы целые - вне дня работника
            ElseIf GR(im, ch, 1) > 0 And GR(im, ch, 1) < 50 And GR(im, ch, 2) > 9 And GR(im, ch, 2) < 12 And GR(im, ch, 3) = 0 Then
                ' Second hours test: the first test already takes second values above 10, so this
                ' ElseIf only sees values above 9 and at most 10, e.g. (8, 10, 0). With iniB(4) =
                ' "0", "8-10" goes into one row chosen by chet: 1 for the first row, any other
                ' value for the second. Then the method exits. With "1" the text goes into the
                ' merged pair and control falls through harmlessly. Any other iniB(4) writes
                ' nothing.
                If iniB(4) = "0" Then
                    If chet = 1 Then
                        xlSheet.Cells(im * DH, ch + 4).Font.Color = System.Drawing.Color.Black
                        xlSheet.Cells(im * DH, ch + 4).Font.Size = 9
                        xlSheet.Cells(im * DH, ch + 4).NumberFormat = "@"
                        xlSheet.Cells(im * DH, ch + 4).HorizontalAlignment = 3
                        xlSheet.Cells(im * DH, ch + 4) = Trim(Str(GR(im, ch, 1))) & "-" & Trim(Str(GR(im, ch, 2)))
                    Else
                        xlSheet.Cells(im * DH + 1, ch + 4).Font.Color = System.Drawing.Color.Black
                        xlSheet.Cells(im * DH + 1, ch + 4).Font.Size = 9
                        xlSheet.Cells(im * DH + 1, ch + 4).NumberFormat = "@"
                        xlSheet.Cells(im * DH + 1, ch + 4).HorizontalAlignment = 3
                        xlSheet.Cells(im * DH + 1, ch + 4) = Trim(Str(GR(im, ch, 1))) & "-" & Trim(Str(GR(im, ch, 2)))
                    End If
                    Exit Sub
                End If
                If iniB(4) = "1" Then
                    xlSheet.Range(xlSheet.Cells(im * DH, ch + 4), xlSheet.Cells(im * DH + 1, ch + 4)).MergeCells = True

                    xlSheet.Cells(im * DH, ch + 4).Font.Color = System.Drawing.Color.Black
                    xlSheet.Cells(im * DH, ch + 4).Font.Size = 9
                    xlSheet.Cells(im * DH, ch + 4).NumberFormat = "@"
                    xlSheet.Cells(im * DH, ch + 4).HorizontalAlignment = 3
                    xlSheet.Cells(im * DH, ch + 4) = Trim(Str(GR(im, ch, 1))) & "-" & Trim(Str(GR(im, ch, 2)))

                End If

            ElseIf iniB(4) = "0" Then
                '              ****отбор часов проживания командировка
                If GR(im, ch, 1) < 0 And GR(im, ch, 2) = 0 And GR(im, ch, 3) = 0 Then
                    ' Separate-row mode, reached only when neither hours test matched. A negative
                    ' first value with the other two at zero, e.g. (-6, 0, 0), writes "0/6" into
                    ' the row chosen by chet and exits.
                    If chet = 1 Then
                        xlSheet.Cells(im * DH, ch + 4).Font.Color = System.Drawing.Color.Black
                        xlSheet.Cells(im * DH, ch + 4).Font.Size = 9
                        xlSheet.Cells(im * DH, ch + 4).NumberFormat = "@"
                        xlSheet.Cells(im * DH, ch + 4).HorizontalAlignment = 2
                        xlSheet.Cells(im * DH, ch + 4) = "0/" & Trim(Str(Math.Abs(GR(im, ch, 1))))
                    Else
                        xlSheet.Cells(im * DH + 1, ch + 4).Font.Color = System.Drawing.Color.Black
                        xlSheet.Cells(im * DH + 1, ch + 4).Font.Size = 9
                        xlSheet.Cells(im * DH + 1, ch + 4).NumberFormat = "@"
                        xlSheet.Cells(im * DH + 1, ch + 4).HorizontalAlignment = 2
                        xlSheet.Cells(im * DH + 1, ch + 4) = "0/" & Trim(Str(Math.Abs(GR(im, ch, 1))))
                    End If
                    Exit Sub
                    '              ****отбор часов проживания ОЗДОРОВИТЕЛЬННЫЙ ОТПУСК
                ElseIf GR(im, ch, 1) = 0 And GR(im, ch, 2) = 0 And GR(im, ch, 3) > 0 And GR(im, ch, 3) < 25 Then

                    ' Positive third value below 25 with the first two at zero, e.g. (0, 0, 8).
                    ' The text goes to the first row when chet is 2 and to the second row
                    ' otherwise, the reverse of the chet rule in the other cases here.
                    If chet = 2 Then

                        If GR(im, ch, 3) = 20 And GR(im, ch, 5) = 1 Then
                            xlSheet.Cells(im * DH, ch + 4).Font.Color = System.Drawing.Color.Red
                        Else
                            xlSheet.Cells(im * DH, ch + 4).Font.Color = System.Drawing.Color.Black
                        End If

                        xlSheet.Cells(im * DH, ch + 4).Font.Size = 9   '******* часов отработано без разрыва во времени
                        xlSheet.Cells(im * DH, ch + 4).NumberFormat = "@"
                        xlSheet.Cells(im * DH, ch + 4).HorizontalAlignment = 4
                        ' iniB(8) picks the suffix: "0" gives "8/0" and "1" gives "8/24". A third
                        ' value of 24 leaves the text empty in both cases, and any other iniB(8)
                        ' writes no text at all.
                        If iniB(8) = "0" Then
                            If GR(im, ch, 3) = 24 Then
                                xlSheet.Cells(im * DH, ch + 4) = ""
                            Else
                                xlSheet.Cells(im * DH, ch + 4) = Trim(Str(GR(im, ch, 3))) & "/0"
                            End If
                        End If


                        If iniB(8) = "1" Then
                            If GR(im, ch, 3) = 24 Then
                                xlSheet.Cells(im * DH, ch + 4) = ""
                            Else
                                xlSheet.Cells(im * DH, ch + 4) = Trim(Str(GR(im, ch, 3))) & "/24"
                            End If
                        End If

                        '****************** если по ошибке оставили отпуск на 2-й строке и удалили 1 строку
                    Else
                        '******* часов отработано без разрыва во времени
                        If GR(im, ch, 3) = 20 And GR(im, ch, 5) = 1 Then
                            xlSheet.Cells(im * DH + 1, ch + 4).Font.Color = System.Drawing.Color.Red
                        Else
                            xlSheet.Cells(im * DH + 1, ch + 4).Font.Color = System.Drawing.Color.Black
                        End If

                        xlSheet.Cells(im * DH + 1, ch + 4).Font.Size = 9
                        xlSheet.Cells(im * DH + 1, ch + 4).NumberFormat = "@"
                        xlSheet.Cells(im * DH + 1, ch + 4).HorizontalAlignment = 4

                        If iniB(8) = "0" Then
                            If GR(im, ch, 3) = 24 Then
                                xlSheet.Cells(im * DH + 1, ch + 4) = ""
                            Else
                                xlSheet.Cells(im * DH + 1, ch + 4) = Trim(Str(GR(im, ch, 3))) & "/0"
                            End If
                        End If

                        If iniB(8) = "1" Then
                            If GR(im, ch, 3) = 24 Then
                                xlSheet.Cells(im * DH + 1, ch + 4) = ""
                            Else
                                xlSheet.Cells(im * DH + 1, ch + 4) = Trim(Str(GR(im, ch, 3))) & "/24"
                            End If
                        End If
                    End If
                    Exit Sub
                    '              ****отбор часов проживания НОЧНЫЕ КОМАНДИРОВКА
                ElseIf GR(im, ch, 1) < 0 And GR(im, ch, 2) = 0 And GR(im, ch, 3) > 0 And GR(im, ch, 3) < 25 Then
                    ' Negative first value and positive third value, e.g. (-6, 0, 8): both rows
                    ' are filled, one with "0/6" and one with the hours text. chet = 1 puts "0/6"
                    ' on top, and any other chet swaps the two rows.
                    If chet = 1 Then
                        xlSheet.Cells(im * DH, ch + 4).Font.Color = System.Drawing.Color.Black
                        xlSheet.Cells(im * DH, ch + 4).Font.Size = 9
                        xlSheet.Cells(im * DH, ch + 4).NumberFormat = "@"
                        xlSheet.Cells(im * DH, ch + 4).HorizontalAlignment = 2
                        xlSheet.Cells(im * DH, ch + 4) = "0/" & Trim(Str(Math.Abs(GR(im, ch, 1))))

                        If GR(im, ch, 3) = 20 And GR(im, ch, 5) = 1 Then
                            xlSheet.Cells(im * DH + 1, ch + 4).Font.Color = System.Drawing.Color.Red
                        Else
                            xlSheet.Cells(im * DH + 1, ch + 4).Font.Color = System.Drawing.Color.Black
                        End If

                        xlSheet.Cells(im * DH + 1, ch + 4).Font.Size = 9
                        xlSheet.Cells(im * DH + 1, ch + 4).NumberFormat = "@"
                        xlSheet.Cells(im * DH + 1, ch + 4).HorizontalAlignment = 4
                        If iniB(8) = "0" Then
                            If GR(im, ch, 3) = 24 Then
                                xlSheet.Cells(im * DH + 1, ch + 4) = ""
                            Else
                                xlSheet.Cells(im * DH + 1, ch + 4) = Trim(Str(GR(im, ch, 3))) & "/0"
                            End If
                        End If
                        If iniB(8) = "1" Then
                            If GR(im, ch, 3) = 24 Then
                                xlSheet.Cells(im * DH + 1, ch + 4) = ""
                            Else
                                xlSheet.Cells(im * DH + 1, ch + 4) = Trim(Str(GR(im, ch, 3))) & "/24"
                            End If
                        End If
                    Else
                        If GR(im, ch, 3) = 20 And GR(im, ch, 5) = 1 Then
                            xlSheet.Cells(im * DH, ch + 4).Font.Color = System.Drawing.Color.Red
                        Else
                            xlSheet.Cells(im * DH, ch + 4).Font.Color = System.Drawing.Color.Black
                        End If

                        xlSheet.Cells(im * DH, ch + 4).Font.Size = 9
                        xlSheet.Cells(im * DH, ch + 4).NumberFormat = "@"
                        xlSheet.Cells(im * DH, ch + 4).HorizontalAlignment = 4
                        If iniB(8) = "0" Then
                            If GR(im, ch, 3) = 24 Then
                                xlSheet.Cells(im * DH, ch + 4) = ""
                            Else
                                xlSheet.Cells(im * DH, ch + 4) = Trim(Str(GR(im, ch, 3))) & "/0"
                            End If
                        End If
                        If iniB(8) = "1" Then
                            If GR(im, ch, 3) = 24 Then
                                xlSheet.Cells(im * DH, ch + 4) = ""
                            Else
                                xlSheet.Cells(im * DH, ch + 4) = Trim(Str(GR(im, ch, 3))) & "/24"
                            End If
                        End If

                        xlSheet.Cells(im * DH + 1, ch + 4).Font.Color = System.Drawing.Color.Black
                        xlSheet.Cells(im * DH + 1, ch + 4).Font.Size = 9
                        xlSheet.Cells(im * DH + 1, ch + 4).NumberFormat = "@"
                        xlSheet.Cells(im * DH + 1, ch + 4).HorizontalAlignment = 2
                        xlSheet.Cells(im * DH + 1, ch + 4) = "0/" & Trim(Str(Math.Abs(GR(im, ch, 1))))
                    End If

                    Exit Sub
                End If
            End If

            ' Merged-cell mode for the same three value patterns. Each merges the two rows at ch +
            ' 4, writes a single text and exits.
            If iniB(4) = "1" Then
                ' (-6, 0, 0) gives one merged "0/6".
                If GR(im, ch, 1) < 0 And GR(im, ch, 2) = 0 And GR(im, ch, 3) = 0 Then
                    xlSheet.Range(xlSheet.Cells(im * DH, ch + 4), xlSheet.Cells(im * DH + 1, ch + 4)).MergeCells = True
                    xlSheet.Cells(im * DH, ch + 4).Font.Color = System.Drawing.Color.Black
                    xlSheet.Cells(im * DH, ch + 4).Font.Size = 9
                    xlSheet.Cells(im * DH, ch + 4).NumberFormat = "@"
                    xlSheet.Cells(im * DH, ch + 4).HorizontalAlignment = 3
                    xlSheet.Cells(im * DH, ch + 4) = "0/" & Trim(Str(Math.Abs(GR(im, ch, 1))))
                    Exit Sub

                ElseIf GR(im, ch, 1) = 0 And GR(im, ch, 2) = 0 And GR(im, ch, 3) > 0 And GR(im, ch, 3) < 25 Then
                    ' (0, 0, 8) gives one merged "8/0" or "8/24" by iniB(8), red under the same
                    ' 20-and-flag rule, or empty text when the third value is 24.
                    xlSheet.Range(xlSheet.Cells(im * DH, ch + 4), xlSheet.Cells(im * DH + 1, ch + 4)).MergeCells = True
                    If GR(im, ch, 3) = 20 And GR(im, ch, 5) = 1 Then
                        xlSheet.Cells(im * DH, ch + 4).Font.Color = System.Drawing.Color.Red
                    Else
                        xlSheet.Cells(im * DH, ch + 4).Font.Color = System.Drawing.Color.Black
                    End If
                    xlSheet.Cells(im * DH, ch + 4).Font.Size = 9   '******* часов отработано без разрыва во времени
                    xlSheet.Cells(im * DH, ch + 4).NumberFormat = "@"
                    xlSheet.Cells(im * DH, ch + 4).HorizontalAlignment = 3
                    If iniB(8) = "0" Then
                        If GR(im, ch, 3) = 24 Then
                            xlSheet.Cells(im * DH, ch + 4) = ""
                        Else
                            xlSheet.Cells(im * DH, ch + 4) = Trim(Str(GR(im, ch, 3))) & "/0"
                        End If
                    End If

                    If iniB(8) = "1" Then
                        If GR(im, ch, 3) = 24 Then
                            xlSheet.Cells(im * DH, ch + 4) = ""
                        Else
                            xlSheet.Cells(im * DH, ch + 4) = Trim(Str(GR(im, ch, 3))) & "/24"
                        End If
                    End If
                    Exit Sub

                ElseIf GR(im, ch, 1) < 0 And GR(im, ch, 2) = 0 And GR(im, ch, 3) > 0 And GR(im, ch, 3) < 25 Then
                    ' Both parts share one merged cell. With (-6, 0, 8) and iniB(8) = "1", the
                    ' text is "0/6", a line feed, then God = "8/24".
                    xlSheet.Range(xlSheet.Cells(im * DH, ch + 4), xlSheet.Cells(im * DH + 1, ch + 4)).MergeCells = True
                    xlSheet.Cells(im * DH, ch + 4).Font.Color = System.Drawing.Color.Black
                    xlSheet.Cells(im * DH, ch + 4).Font.Size = 9
                    xlSheet.Cells(im * DH, ch + 4).NumberFormat = "@"
                    xlSheet.Cells(im * DH, ch + 4).HorizontalAlignment = 3
                    God = ""
                    If iniB(8) = "0" Then
                        If GR(im, ch, 3) = 24 Then
                            God = ""
                        Else
                            God = Trim(Str(GR(im, ch, 3))) & "/0"
                        End If
                    End If
                    If iniB(8) = "1" Then
                        If GR(im, ch, 3) = 24 Then
                            God = ""
                        Else
                            God = Trim(Str(GR(im, ch, 3))) & "/24"
                        End If
                    End If

                    xlSheet.Cells(im * DH, ch + 4) = "0/" & Trim(Str(Math.Abs(GR(im, ch, 1)))) & vbLf & God

                    ' Reads the text back to find where God starts. "0/6", a line feed and "8/24"
                    ' make 8 characters and Len5 = 4, so characters 5 to 8 are recoloured: only
                    ' the hours part turns red under the 20-and-flag rule. When God is empty, the
                    ' length passed is 0.
                    c0 = xlSheet.Cells(im * DH, ch + 4).value
                    Len0 = Len(Trim(c0))
                    Len5 = Len(God)

                    With xlSheet.Cells(im * DH, ch + 4).Characters(Start:=Len0 - Len5 + 1, Length:=Len5).Font
                        If GR(im, ch, 3) = 20 And GR(im, ch, 5) = 1 Then
                            .color = System.Drawing.Color.Red
                        Else
                            .color = System.Drawing.Color.Black
                        End If
                    End With

                    Exit Sub
                End If
            End If

            ' Reached in separate-row mode when none of the earlier patterns exited.
            If iniB(4) = "0" Then
                ' All three values are positive, with the first below 10, the second below 13 and
                ' the third below 25, e.g. (8, 12, 4). "8-12" and the hours text go to separate
                ' rows, ordered by chet as in the negative-first-value case.
                If GR(im, ch, 1) > 0 And GR(im, ch, 2) > 0 And GR(im, ch, 3) > 0 And GR(im, ch, 3) < 25 And GR(im, ch, 1) < 10 And GR(im, ch, 2) < 13 Then
                    If chet = 1 Then
                        xlSheet.Cells(im * DH, ch + 4).Font.Color = System.Drawing.Color.Black
                        xlSheet.Cells(im * DH, ch + 4).Font.Size = 9
                        xlSheet.Cells(im * DH, ch + 4).NumberFormat = "@"
                        xlSheet.Cells(im * DH, ch + 4).HorizontalAlignment = 2
                        xlSheet.Cells(im * DH, ch + 4) = Trim(Str(GR(im, ch, 1))) & "-" & Trim(Str(GR(im, ch, 2)))

                        xlSheet.Cells(im * DH + 1, ch + 4).Font.Color = System.Drawing.Color.Black
                        xlSheet.Cells(im * DH + 1, ch + 4).Font.Size = 9
                        xlSheet.Cells(im * DH + 1, ch + 4).NumberFormat = "@"
                        xlSheet.Cells(im * DH + 1, ch + 4).HorizontalAlignment = 4

                        If iniB(8) = "0" Then
                            If GR(im, ch, 3) = 24 Then
                                xlSheet.Cells(im * DH + 1, ch + 4) = ""
                            Else
                                xlSheet.Cells(im * DH + 1, ch + 4) = Trim(Str(GR(im, ch, 3))) & "/0"
                            End If
                        End If
                        If iniB(8) = "1" Then
                            If GR(im, ch, 3) = 24 Then
                                xlSheet.Cells(im * DH + 1, ch + 4) = ""
                            Else
                                xlSheet.Cells(im * DH + 1, ch + 4) = Trim(Str(GR(im, ch, 3))) & "/24"
                            End If
                        End If

                    Else
                        ' chet other than 1: the hours text takes the first row and "8-12" moves
                        ' to the second.
                        xlSheet.Cells(im * DH, ch + 4).Font.Color = System.Drawing.Color.Black
                        xlSheet.Cells(im * DH, ch + 4).Font.Size = 9
                        xlSheet.Cells(im * DH, ch + 4).NumberFormat = "@"
                        xlSheet.Cells(im * DH, ch + 4).HorizontalAlignment = 4

                        If iniB(8) = "0" Then
                            If GR(im, ch, 3) = 24 Then
                                xlSheet.Cells(im * DH, ch + 4) = ""
                            Else
                                xlSheet.Cells(im * DH, ch + 4) = Trim(Str(GR(im, ch, 3))) & "/0"
                            End If
                        End If
                        If iniB(8) = "1" Then
                            If GR(im, ch, 3) = 24 Then
                                xlSheet.Cells(im * DH, ch + 4) = ""
                            Else
                                xlSheet.Cells(im * DH, ch + 4) = Trim(Str(GR(im, ch, 3))) & "/24"
                            End If
                        End If

                        xlSheet.Cells(im * DH + 1, ch + 4).Font.Color = System.Drawing.Color.Black
                        xlSheet.Cells(im * DH + 1, ch + 4).Font.Size = 9
                        xlSheet.Cells(im * DH + 1, ch + 4).NumberFormat = "@"
                        xlSheet.Cells(im * DH + 1, ch + 4).HorizontalAlignment = 2
                        xlSheet.Cells(im * DH + 1, ch + 4) = Trim(Str(GR(im, ch, 1))) & "-" & Trim(Str(GR(im, ch, 2)))

                    End If
                    Exit Sub
                End If

            End If

            If iniB(4) = "1" Then
                ' Merged version of the previous case: (8, 12, 4) with iniB(8) = "0" gives "8-12",
                ' a line feed and ozf = "4/0". A third value of 24 leaves "8-12" followed by only
                ' the line feed.
                If GR(im, ch, 1) > 0 And GR(im, ch, 2) > 0 And GR(im, ch, 3) > 0 And GR(im, ch, 3) < 25 And GR(im, ch, 1) < 10 And GR(im, ch, 2) < 13 Then
                    xlSheet.Range(xlSheet.Cells(im * DH, ch + 4), xlSheet.Cells(im * DH + 1, ch + 4)).MergeCells = True

                    xlSheet.Cells(im * DH, ch + 4).Font.Color = System.Drawing.Color.Black
                    xlSheet.Cells(im * DH, ch + 4).Font.Size = 9
                    xlSheet.Cells(im * DH, ch + 4).NumberFormat = "@"
                    xlSheet.Cells(im * DH, ch + 4).HorizontalAlignment = 3
                    ozf = ""
                    If iniB(8) = "0" Then
                        If GR(im, ch, 3) = 24 Then
                            ozf = ""
                        Else
                            ozf = Trim(Str(GR(im, ch, 3))) & "/0"
                        End If
                    End If
                    If iniB(8) = "1" Then
                        If GR(im, ch, 3) = 24 Then
                            ozf = ""
                        Else
                            ozf = Trim(Str(GR(im, ch, 3))) & "/24"
                        End If
                    End If

                    xlSheet.Cells(im * DH, ch + 4) = Trim(Str(GR(im, ch, 1))) & "-" & Trim(Str(GR(im, ch, 2))) & vbLf & ozf


                    Exit Sub
                End If

            End If

            ' Fallback labels for days that no earlier test claimed, each merged over the two
            ' rows. All three values 0 give "В" when GR(im, ch, 5) is 0 and "НВ" when it is 1; any
            ' other fifth value writes nothing here.
            If GR(im, ch, 1) = 0 And GR(im, ch, 2) = 0 And GR(im, ch, 3) = 0 And GR(im, ch, 5) = 0 Then
                xlSheet.Cells(im * DH, ch + 4).Font.Size = 9
                xlSheet.Cells(im * DH, ch + 4).Font.Color = System.Drawing.Color.Blue
                xlSheet.Range(xlSheet.Cells(im * DH, ch + 4), xlSheet.Cells(im * DH + 1, ch + 4)).MergeCells = True
                xlSheet.Cells(im * DH, ch + 4).HorizontalAlignment = 3
                xlSheet.Cells(im * DH, ch + 4) = "В"
            ElseIf GR(im, ch, 1) = 0 And GR(im, ch, 2) = 0 And GR(im, ch, 3) = 0 And GR(im, ch, 5) = 1 Then
                xlSheet.Cells(im * DH, ch + 4).Font.Size = 9
                xlSheet.Cells(im * DH, ch + 4).Font.Color = System.Drawing.Color.Blue
                xlSheet.Range(xlSheet.Cells(im * DH, ch + 4), xlSheet.Cells(im * DH + 1, ch + 4)).MergeCells = True
                xlSheet.Cells(im * DH, ch + 4).HorizontalAlignment = 3
                xlSheet.Cells(im * DH, ch + 4) = "НВ"
            ElseIf (GR(im, ch, 1) = 50 And GR(im, ch, 2) = 50 And (GR(im, ch, 3) = 50 Or GR(im, ch, 3) = 24)) Or (GR(im, ch, 1) = 51 And GR(im, ch, 2) = 51 And (GR(im, ch, 3) = 51 Or GR(im, ch, 3) = 24)) Then

                ' Matched by (50, 50, 50), by (51, 51, 51), or by either pair with a third value
                ' of 24.
                xlSheet.Cells(im * DH, ch + 4).Font.Size = 9
                xlSheet.Cells(im * DH, ch + 4).Font.Color = System.Drawing.Color.DarkBlue
                xlSheet.Range(xlSheet.Cells(im * DH, ch + 4), xlSheet.Cells(im * DH + 1, ch + 4)).MergeCells = True
                xlSheet.Cells(im * DH, ch + 4).HorizontalAlignment = 3
                xlSheet.Cells(im * DH, ch + 4) = "OT"
            ElseIf GR(im, ch, 1) = 52 And GR(im, ch, 2) = 52 And GR(im, ch, 3) = 52 Then
                ' Each remaining code needs all three values equal: 52 gives "ПК", 55 gives "У"
                ' and 54 gives "MК", each in its own colour. Values that match no test leave the
                ' day cell without text.
                xlSheet.Cells(im * DH, ch + 4).Font.Size = 9
                xlSheet.Cells(im * DH, ch + 4).Font.Color = System.Drawing.Color.Gray
                xlSheet.Range(xlSheet.Cells(im * DH, ch + 4), xlSheet.Cells(im * DH + 1, ch + 4)).MergeCells = True
                xlSheet.Cells(im * DH, ch + 4).HorizontalAlignment = 3
                xlSheet.Cells(im * DH, ch + 4) = "ПК"
            ElseIf GR(im, ch, 1) = 55 And GR(im, ch, 2) = 55 And GR(im, ch, 3) = 55 Then
                xlSheet.Cells(im * DH, ch + 4).Font.Size = 9
                xlSheet.Cells(im * DH, ch + 4).Font.Color = System.Drawing.Color.Gray
                xlSheet.Range(xlSheet.Cells(im * DH, ch + 4), xlSheet.Cells(im * DH + 1, ch + 4)).MergeCells = True
                xlSheet.Cells(im * DH, ch + 4).HorizontalAlignment = 3
                xlSheet.Cells(im * DH, ch + 4) = "У"
            ElseIf GR(im, ch, 1) = 54 And GR(im, ch, 2) = 54 And GR(im, ch, 3) = 54 Then
                xlSheet.Cells(im * DH, ch + 4).Font.Size = 9
                xlSheet.Cells(im * DH, ch + 4).Font.Color = System.Drawing.Color.Green
                xlSheet.Range(xlSheet.Cells(im * DH, ch + 4), xlSheet.Cells(im * DH + 1, ch + 4)).MergeCells = True
                xlSheet.Cells(im * DH, ch + 4).HorizontalAlignment = 3
                xlSheet.Cells(im * DH, ch + 4) = "MК"
            ElseIf GR(im, ch, 4) = 53 Then

                xlSheet.Cells(im * DH, ch + 4).Font.Size = 9
                xlSheet.Cells(im * DH, ch + 4).Font.Color = System.Drawing.Color.Brown
                xlSheet.Range(xlSheet.Cells(im * DH, ch + 4), xlSheet.Cells(im * DH + 1, ch + 4)).MergeCells = True
                xlSheet.Cells(im * DH, ch + 4).HorizontalAlignment = 3
                xlSheet.Cells(im * DH, ch + 4) = "Б"
                Exit Sub
            End If
        End If
    End Sub
End Class
