' Fills one employee's block of rows in the Excel worksheet xlSheet: the header columns (number,
' column 2 text, name with tab number, a start/end label, columns 36 and 37) and then the single
' day cell in column ch + 4. Everything comes from form-level state: im selects the employee row
' in BD_RU and GR, ch selects the day, and chet, b and KOL steer layout, so im and ch must be set
' before each call. The day cell is picked from the five GR(im, ch, k) values by an ordered chain
' of range tests, where the first match writes the cell and returns. iniB(4) chooses between
' spreading a day over two rows or merging them into one cell, and iniB(8) picks how an end at
' midnight is written.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Rows for employee im start at im * KS, and the day text only ever goes into that row or the
    ''' one below it; the extra pair of a four-row layout gets borders and heights only. Vacancy
    ''' rows are hidden and never get a day cell, because all day logic sits in the non-vacancy
    ''' branch.
    ''' </summary>
    Private Sub VIEW_WORD_tire2()
        ' KS is 2 rows per employee, or 4 when iniB(6) is "1", so employee 3 starts at row 6 or
        ' row 12.
        Dim KS As Short = 2
        If iniB(6) = "1" Then KS = 4
        Dim i2k As String = ""
        Dim d As Short
        Dim e As String
        Dim f As Short
        Dim g As String
        Dim C1, C2 As Short
        Dim txt As String
        With xlSheet
            ' chet is first read only after this call returns.
            CHET_NOCHET5()
            ' LineStyle 1 is a continuous line; these borders go on the two day-column cells
            ' before the vacancy test, so hidden rows get them too.
            .Cells(im * KS, ch).Borders(3).LineStyle = 1
            .Cells(im * KS, ch).Borders(2).LineStyle = 1
            .Cells(im * KS, ch).Borders(1).LineStyle = 1
            .Cells(im * KS + 1, ch).Borders(2).LineStyle = 1
            .Cells(im * KS + 1, ch).Borders(1).LineStyle = 1
            .Cells(im * KS + 1, ch).Borders(4).LineStyle = 1

            ' Only these three exact spellings count as a vacancy; any other casing is treated as
            ' an ordinary employee.
            If BD_RU(im, 1) = "Вакансия" Or BD_RU(im, 1) = "вакансия" Or BD_RU(im, 1) = "ВАКАНСИЯ" Then
                .Rows(im * KS).RowHeight = 0
                .Rows(im * KS + 1).RowHeight = 0
                ' In the four-row layout the third and fourth rows are hidden too, except for the
                ' employee whose number equals KOL.
                If KS = 4 And im <> KOL Then
                    .Rows(im * KS + 2).RowHeight = 0
                    .Rows(im * KS + 3).RowHeight = 0
                End If
                .Cells(im * KS, 1) = im
                .Cells(im * KS, 2).WrapText = True
                ' For category "ШМ" BD_RU(im, 12) is appended after a space; every other category
                ' shows BD_RU(im, 50) alone, the same rule as the non-vacancy branch below.
                If BD_RU(im, 10) = "ШМ" Then .Cells(im * KS, 2) = BD_RU(im, 50) & " " & BD_RU(im, 12) Else .Cells(im * KS, 2) = BD_RU(im, 50)
                .Cells(im * KS, 3).WrapText = True
                .Cells(im * KS, 3) = BD_RU(im, 1)
                .Cells(im * KS, 4).WrapText = True
                .Cells(im * KS, 4).VerticalAlignment = 1
                ' Chr(10) in a wrapped cell is a line break, so the label spans two lines followed
                ' by an empty third.
                .Cells(im * KS, 4) = "начало/" & Chr(10) & "окончание" & Chr(10)
                If iniB(6) = "1" Then
                    .Cells(im * KS + 2, ch).Borders(2).ThemeColor = 1
                    .Cells(im * KS + 2, ch).Borders(2).LineStyle = 1
                    .Cells(im * KS + 2, ch).Borders(1).LineStyle = 1
                    .Cells(im * KS + 3, ch).Borders(2).LineStyle = 1
                    .Cells(im * KS + 3, ch).Borders(1).LineStyle = 1
                End If
            Else
                ' Unlike the vacancy path, the third and fourth rows here also get border index 4
                ' on both cells.
                If iniB(6) = "1" Then
                    .Cells(im * KS + 2, ch).Borders(2).LineStyle = 1
                    .Cells(im * KS + 2, ch).Borders(1).LineStyle = 1
                    .Cells(im * KS + 3, ch).Borders(2).LineStyle = 1
                    .Cells(im * KS + 3, ch).Borders(1).LineStyle = 1
                    .Cells(im * KS + 2, ch).Borders(4).LineStyle = 1
                    .Cells(im * KS + 3, ch).Borders(4).LineStyle = 1
                End If

                .Cells(im * KS, 1) = im
                .Cells(im * KS, 2).WrapText = True
                ' "ШМ" rows are made 32 high and others 15, always for three rows starting at im *
                ' KS.
                If BD_RU(im, 10) = "ШМ" Then
                    .Rows(im * KS).RowHeight = 32
                    .Rows(im * KS + 1).RowHeight = 32
                    .Rows(im * KS + 2).RowHeight = 32
                    .Cells(im * KS, 2) = BD_RU(im, 50) & " " & BD_RU(im, 12)
                    i2k = BD_RU(im, 51)
                Else
                    .Rows(im * KS).RowHeight = 15
                    .Rows(im * KS + 1).RowHeight = 15
                    .Rows(im * KS + 2).RowHeight = 15
                    .Cells(im * KS, 2) = BD_RU(im, 50)
                    ' i2k is the extra line shown under the name in column 3; categories other
                    ' than ШМ, ШНС and ШН leave it empty, as does ШН with BD_RU(im, 21) other than
                    ' "0" or "1".
                    If BD_RU(im, 10) = "ШНС" Then i2k = BD_RU(im, 51)
                    If BD_RU(im, 10) = "ШН" And BD_RU(im, 21) = "0" Then i2k = BD_RU(im, 51)
                    ' With flag "1", BD_RU(im, 51) and BD_RU(im, 52) are joined by " -", so values
                    ' A and B give "A -B".
                    If BD_RU(im, 10) = "ШН" And BD_RU(im, 21) = "1" Then i2k = BD_RU(im, 51) & " -" & BD_RU(im, 52)
                End If

                .Cells(im * KS, 3).WrapText = True
                ' Column 3 holds three lines: the name, "(Таб № " with BD_RU(im, 5) and ")", then
                ' i2k; with i2k empty the third line is blank.
                .Cells(im * KS, 3) = BD_RU(im, 1) & Chr(10) & "(Таб № " & BD_RU(im, 5) & ")" & Chr(10) & i2k
                .Cells(im * KS, 4).WrapText = True
                .Cells(im * KS, 4).VerticalAlignment = 1
                .Cells(im * KS, 4) = "начало/" & Chr(10) & "окончание" & Chr(10)
                .Cells(im * KS, 37).WrapText = True
                ' In a single-line If the statements joined by colons all belong to their branch,
                ' so size and text change together; 0 in BD_RU(im, 23) gives the short text, any
                ' other value the longer one.
                If BD_RU(im, 23) = 0 Then .Cells(im * KS, 37).Font.Size = 11 : .Cells(im * KS, 37) = "включен в рабочее время" Else .Cells(im * KS, 37).Font.Size = 11 : .Cells(im * KS, 37) = "днем с 12-00 до 12-42, ночью включен в рабочее время"
                ' Str puts a leading space before a non-negative number, and this value is not
                ' trimmed, unlike the day texts below.
                .Cells(im * KS, 36).Font.Size = 14 : .Cells(im * KS, 36) = Str(GR(im, 32, 1))

                ' Past day b only the header is refreshed; no day cell is written for this ch.
                If ch > b Then Exit Sub

                ' GR(im, ch, 4) = 53 outranks every other value and gives a brown "Б" merged over
                ' both rows.
                If GR(im, ch, 4) = 53 Then
                    .Cells(im * KS, ch + 4).Font.Color = Color.Brown : .Range(.Cells(im * KS, ch + 4), .Cells(im * KS + 1, ch + 4)).MergeCells = True : .Cells(im * KS, ch + 4) = "Б"
                ElseIf GR(im, ch, 1) > 0 And GR(im, ch, 1) < 50 And GR(im, ch, 2) > 10 And GR(im, ch, 2) < 50 And GR(im, ch, 3) = 0 Then
                    ' Red marks GR 2 = 20 together with GR 5 = 1; every other pair is black. The
                    ' same rule with the value 20 recurs below for GR 3.
                    If GR(im, ch, 2) = 20 And GR(im, ch, 5) = 1 Then .Cells(im * KS, ch + 4).Font.Color = Color.Red : .Cells(im * KS + 1, ch + 4).Font.Color = Color.Red Else .Cells(im * KS, ch + 4).Font.Color = Color.Black : .Cells(im * KS + 1, ch + 4).Font.Color = Color.Black
                    .Cells(im * KS, ch + 4).HorizontalAlignment = 3
                    .Cells(im * KS + 1, ch + 4).HorizontalAlignment = 3
                    e = CStr(GR(im, ch, 2))
                    d = Len(e) ' количество символов в минутах
                    .Range(.Cells(im * KS, ch + 4), .Cells(im * KS + 1, ch + 4)).MergeCells = True
                    .Cells(im * KS, ch + 4).Font.Name = "Times New Roman"
                    .Cells(im * KS, ch + 4).NumberFormat = "@"
                    If d <= 2 Then .Cells(im * KS, ch + 4).Font.Size = 9 Else .Cells(im * KS, ch + 4).Font.Size = 9
                    ' f counts the digits of GR 2; Trim removes the sign space Str adds. With more
                    ' than two digits, the first two become hours and the last two go through OB22
                    ' after a colon on a second line: GR 1 = 8 and GR 2 = 1730 give "8-", a line
                    ' break, then "17:" followed by OB22's result for "30".
                    f = Len(Trim(Str(GR(im, ch, 2))))
                    If f > 2 Then
                        g = OB22(Microsoft.VisualBasic.Right(Trim(Str(GR(im, ch, 2))), 2))
                        .Cells(im * KS, ch + 4) = Trim(Str(GR(im, ch, 1))) & "-" & Chr(10) & Microsoft.VisualBasic.Left(Trim(Str(GR(im, ch, 2))), 2) & ":" & g
                    Else
                        ' With one or two digits Left keeps the whole number, so GR 1 = 8 and GR 2
                        ' = 20 give "8-20".
                        .Cells(im * KS, ch + 4) = Trim(Str(GR(im, ch, 1))) & "-" & Microsoft.VisualBasic.Left(Trim(Str(GR(im, ch, 2))), 2)
                    End If

                Else
                    ' Only GR 2 above 9 and at most 10 reaches this test. In split mode (iniB(4)
                    ' "0") the pair goes to the top row when chet is 1 and to the lower row
                    ' otherwise, then the method returns.
                    If GR(im, ch, 1) > 0 And GR(im, ch, 1) < 50 And GR(im, ch, 2) > 9 And GR(im, ch, 2) < 12 And GR(im, ch, 3) = 0 Then
                        If iniB(4) = "0" Then
                            If chet = 1 Then
                                .Cells(im * KS, ch + 4).Font.Color = Color.Black
                                .Cells(im * KS, ch + 4).Font.Size = 9
                                .Cells(im * KS, ch + 4).NumberFormat = "@"
                                .Cells(im * KS, ch + 4).HorizontalAlignment = 3
                                .Cells(im * KS, ch + 4) = Trim(Str(GR(im, ch, 1))) & "-" & Trim(Str(GR(im, ch, 2)))
                            Else
                                .Cells(im * KS + 1, ch + 4).Font.Color = Color.Black
                                .Cells(im * KS + 1, ch + 4).Font.Size = 9
                                .Cells(im * KS + 1, ch + 4).NumberFormat = "@"
                                .Cells(im * KS + 1, ch + 4).HorizontalAlignment = 3
                                .Cells(im * KS + 1, ch + 4) = Trim(Str(GR(im, ch, 1))) & "-" & Trim(Str(GR(im, ch, 2)))
                            End If
                            Exit Sub

                        ElseIf iniB(4) = "1" Then
                            ' Merged mode writes the pair without returning, but none of the tests
                            ' below can match, since GR 3 is 0, GR 1 is positive and under 50, and
                            ' GR 4 is not 53, so the cell keeps this text. With iniB(4) other than
                            ' "0" or "1" nothing is written for such a pair.
                            .Range(.Cells(im * KS, ch + 4), .Cells(im * KS + 1, ch + 4)).MergeCells = True
                            .Cells(im * KS, ch + 4).Font.Color = Color.Black
                            .Cells(im * KS, ch + 4).Font.Size = 9
                            .Cells(im * KS, ch + 4).NumberFormat = "@"
                            .Cells(im * KS, ch + 4).HorizontalAlignment = 3
                            .Cells(im * KS, ch + 4) = Trim(Str(GR(im, ch, 1))) & "-" & Trim(Str(GR(im, ch, 2)))
                        End If
                    End If

                    ' A negative GR 1 is shown as its absolute value after "0-", so -8 becomes
                    ' "0-8". A GR 3 from 1 to 24 becomes GR 3 followed by "-0", or "-24" when
                    ' iniB(8) is "1", and exactly 24 leaves the cell empty.
                    If iniB(4) = "0" Then
                        If GR(im, ch, 1) < 0 And GR(im, ch, 2) = 0 And GR(im, ch, 3) = 0 Then
                            If chet = 1 Then
                                .Cells(im * KS, ch + 4).Font.Color = Color.Black
                                .Cells(im * KS, ch + 4).Font.Size = 9
                                .Cells(im * KS, ch + 4).NumberFormat = "@"
                                .Cells(im * KS, ch + 4).HorizontalAlignment = 2
                                .Cells(im * KS, ch + 4) = "0-" & Trim(Str(Math.Abs(GR(im, ch, 1))))
                            Else
                                .Cells(im * KS + 1, ch + 4).Font.Color = Color.Black
                                .Cells(im * KS + 1, ch + 4).Font.Size = 9
                                .Cells(im * KS + 1, ch + 4).NumberFormat = "@"
                                .Cells(im * KS + 1, ch + 4).HorizontalAlignment = 2
                                .Cells(im * KS + 1, ch + 4) = "0-" & Trim(Str(Math.Abs(GR(im, ch, 1))))
                            End If
                            Exit Sub

                        ElseIf GR(im, ch, 1) = 0 And GR(im, ch, 2) = 0 And GR(im, ch, 3) > 0 And GR(im, ch, 3) < 25 Then
                            ' This GR 3-only text goes to the top row when chet is 2, the reverse
                            ' of the GR 1-only case above, where chet 1 picks the top row.
                            ' Example: GR 3 = 20 with iniB(8) "0" gives "20-0", in red when GR 5
                            ' is 1.
                            If chet = 2 Then
                                If GR(im, ch, 3) = 20 And GR(im, ch, 5) = 1 Then .Cells(im * KS, ch + 4).Font.Color = Color.Red Else .Cells(im * KS, ch + 4).Font.Color = Color.Black
                                .Cells(im * KS, ch + 4).Font.Size = 9
                                .Cells(im * KS, ch + 4).NumberFormat = "@"
                                .Cells(im * KS, ch + 4).HorizontalAlignment = 4
                                ' In each nested single-line If the Else binds to the inner test,
                                ' so an iniB(8) other than "0" or "1" leaves the cell text
                                ' unchanged.
                                If iniB(8) = "0" Then If GR(im, ch, 3) = 24 Then .Cells(im * KS, ch + 4) = "" Else .Cells(im * KS, ch + 4) = Trim(Str(GR(im, ch, 3))) & "-0"
                                If iniB(8) = "1" Then If GR(im, ch, 3) = 24 Then .Cells(im * KS, ch + 4) = "" Else .Cells(im * KS, ch + 4) = Trim(Str(GR(im, ch, 3))) & "-24"

                            Else
                                If GR(im, ch, 3) = 20 And GR(im, ch, 5) = 1 Then .Cells(im * KS + 1, ch + 4).Font.Color = Color.Red Else .Cells(im * KS + 1, ch + 4).Font.Color = Color.Black
                                .Cells(im * KS + 1, ch + 4).Font.Size = 9
                                .Cells(im * KS + 1, ch + 4).NumberFormat = "@"
                                .Cells(im * KS + 1, ch + 4).HorizontalAlignment = 4
                                If iniB(8) = "0" Then If GR(im, ch, 3) = 24 Then .Cells(im * KS + 1, ch + 4) = "" Else .Cells(im * KS + 1, ch + 4) = Trim(Str(GR(im, ch, 3))) & "-0"
                                If iniB(8) = "1" Then If GR(im, ch, 3) = 24 Then .Cells(im * KS + 1, ch + 4) = "" Else .Cells(im * KS + 1, ch + 4) = Trim(Str(GR(im, ch, 3))) & "-24"
                            End If
                            Exit Sub

                        ElseIf GR(im, ch, 1) < 0 And GR(im, ch, 2) = 0 And GR(im, ch, 3) > 0 And GR(im, ch, 3) < 25 Then
                            ' With both halves present, chet 1 puts "0-" and |GR 1| on top and the
                            ' GR 3 text below; otherwise they swap rows. Only the GR 3 text can
                            ' turn red.
                            If chet = 1 Then

                                .Cells(im * KS, ch + 4).Font.Color = Color.Black
                                .Cells(im * KS, ch + 4).Font.Size = 9
                                .Cells(im * KS, ch + 4).NumberFormat = "@"
                                .Cells(im * KS, ch + 4).HorizontalAlignment = 2
                                .Cells(im * KS, ch + 4) = "0-" & Trim(Str(Math.Abs(GR(im, ch, 1))))
                                If GR(im, ch, 3) = 20 And GR(im, ch, 5) = 1 Then .Cells(im * KS + 1, ch + 4).Font.Color = Color.Red Else .Cells(im * KS + 1, ch + 4).Font.Color = Color.Black
                                .Cells(im * KS + 1, ch + 4).Font.Size = 9
                                .Cells(im * KS + 1, ch + 4).NumberFormat = "@"
                                .Cells(im * KS + 1, ch + 4).HorizontalAlignment = 4
                                If iniB(8) = "0" Then If GR(im, ch, 3) = 24 Then .Cells(im * KS + 1, ch + 4) = "" Else .Cells(im * KS + 1, ch + 4) = Trim(Str(GR(im, ch, 3))) & "-0"
                                If iniB(8) = "1" Then If GR(im, ch, 3) = 24 Then .Cells(im * KS + 1, ch + 4) = "" Else .Cells(im * KS + 1, ch + 4) = Trim(Str(GR(im, ch, 3))) & "-24"

                            Else

                                If GR(im, ch, 3) = 20 And GR(im, ch, 5) = 1 Then .Cells(im * KS, ch + 4).Font.Color = Color.Red Else .Cells(im * KS, ch + 4).Font.Color = Color.Black
                                .Cells(im * KS, ch + 4).Font.Size = 9
                                .Cells(im * KS, ch + 4).NumberFormat = "@"
                                .Cells(im * KS, ch + 4).HorizontalAlignment = 4
                                If iniB(8) = "0" Then If GR(im, ch, 3) = 24 Then .Cells(im * KS, ch + 4) = "" Else .Cells(im * KS, ch + 4) = Trim(Str(GR(im, ch, 3))) & "-0"
                                If iniB(8) = "1" Then If GR(im, ch, 3) = 24 Then .Cells(im * KS, ch + 4) = "" Else .Cells(im * KS, ch + 4) = Trim(Str(GR(im, ch, 3))) & "-24"
                                .Cells(im * KS + 1, ch + 4).Font.Color = Color.Black
                                .Cells(im * KS + 1, ch + 4).Font.Size = 9
                                .Cells(im * KS + 1, ch + 4).NumberFormat = "@"
                                .Cells(im * KS + 1, ch + 4).HorizontalAlignment = 2
                                .Cells(im * KS + 1, ch + 4) = "0-" & Trim(Str(Math.Abs(GR(im, ch, 1))))
                            End If
                            Exit Sub

                        End If

                    ElseIf iniB(4) = "1" Then
                        ' Merged mode puts each of these forms in one centred cell spanning both
                        ' rows and returns.
                        If GR(im, ch, 1) < 0 And GR(im, ch, 2) = 0 And GR(im, ch, 3) = 0 Then
                            .Range(.Cells(im * KS, ch + 4), .Cells(im * KS + 1, ch + 4)).MergeCells = True
                            .Cells(im * KS, ch + 4).Font.Color = Color.Black
                            .Cells(im * KS, ch + 4).Font.Size = 9
                            .Cells(im * KS, ch + 4).NumberFormat = "@"
                            .Cells(im * KS, ch + 4).HorizontalAlignment = 3
                            .Cells(im * KS, ch + 4) = "0-" & Trim(Str(Math.Abs(GR(im, ch, 1))))
                            Exit Sub

                        ElseIf GR(im, ch, 1) = 0 And GR(im, ch, 2) = 0 And GR(im, ch, 3) > 0 And GR(im, ch, 3) < 25 Then
                            .Range(.Cells(im * KS, ch + 4), .Cells(im * KS + 1, ch + 4)).MergeCells = True
                            If GR(im, ch, 3) = 20 And GR(im, ch, 5) = 1 Then .Cells(im * KS, ch + 4).Font.Color = Color.Red Else .Cells(im * KS, ch + 4).Font.Color = Color.Black
                            .Cells(im * KS, ch + 4).Font.Size = 9
                            .Cells(im * KS, ch + 4).NumberFormat = "@"
                            .Cells(im * KS, ch + 4).HorizontalAlignment = 3
                            If iniB(8) = "0" Then If GR(im, ch, 3) = 24 Then .Cells(im * KS, ch + 4) = "" Else .Cells(im * KS, ch + 4) = Trim(Str(GR(im, ch, 3))) & "-0"
                            If iniB(8) = "1" Then If GR(im, ch, 3) = 24 Then .Cells(im * KS, ch + 4) = "" Else .Cells(im * KS, ch + 4) = Trim(Str(GR(im, ch, 3))) & "-24"
                            Exit Sub

                        ElseIf GR(im, ch, 1) < 0 And GR(im, ch, 2) = 0 And GR(im, ch, 3) > 0 And GR(im, ch, 3) < 25 Then
                            .Range(.Cells(im * KS, ch + 4), .Cells(im * KS + 1, ch + 4)).MergeCells = True
                            .Cells(im * KS, ch + 4).Font.Color = Color.Black
                            .Cells(im * KS, ch + 4).Font.Size = 9
                            .Cells(im * KS, ch + 4).NumberFormat = "@"
                            .Cells(im * KS, ch + 4).HorizontalAlignment = 3
                            ' i2k is reused as scratch here; column 3 was already filled from it,
                            ' so overwriting it does not change that cell.
                            i2k = ""
                            If iniB(8) = "0" Then If GR(im, ch, 3) = 24 Then i2k = "" Else i2k = Trim(Str(GR(im, ch, 3))) & "-0"
                            If iniB(8) = "1" Then If GR(im, ch, 3) = 24 Then i2k = "" Else i2k = Trim(Str(GR(im, ch, 3))) & "-24"
                            ' Both halves share one cell on two lines: GR 1 = -8, GR 3 = 20 and
                            ' iniB(8) "0" give "0-8", a line break, "20-0".
                            .Cells(im * KS, ch + 4) = "0-" & Trim(Str(Math.Abs(GR(im, ch, 1)))) & Chr(10) & i2k

                            ' To colour only the second line, the cell text is read back and its
                            ' length compared with i2k: "0-8" plus Chr(10) plus "20-0" is 8
                            ' characters and i2k is 4, so Characters starts at 8 - 4 + 1 = 5 for 4
                            ' characters, exactly "20-0".
                            txt = .Cells(im * KS, ch + 4).value
                            C2 = (Len(Trim(txt)))
                            C1 = Len(i2k)

                            With .Cells(im * KS, ch + 4).Characters(Start:=C2 - C1 + 1, Length:=C1).Font
                                ' The second line follows the same red rule, GR 3 = 20 with GR 5 =
                                ' 1, as the split form.
                                If GR(im, ch, 3) = 20 And GR(im, ch, 5) = 1 Then .color = Color.Red Else .color = Color.Black
                            End With
                            Exit Sub
                        End If
                    End If

                    If iniB(4) = "0" Then
                        ' A pair (GR 1 above 0 and below 10, GR 2 above 0 and below 13) together
                        ' with a GR 3 from 1 to 24. In split mode chet 1 puts the pair on top and
                        ' the GR 3 text below, otherwise they swap. No red is applied in this
                        ' case.
                        If GR(im, ch, 1) > 0 And GR(im, ch, 2) > 0 And GR(im, ch, 3) > 0 And GR(im, ch, 3) < 25 And GR(im, ch, 1) < 10 And GR(im, ch, 2) < 13 Then
                            If chet = 1 Then
                                .Cells(im * KS, ch + 4).Font.Color = Color.Black
                                .Cells(im * KS, ch + 4).Font.Size = 9
                                .Cells(im * KS, ch + 4).NumberFormat = "@"
                                .Cells(im * KS, ch + 4).HorizontalAlignment = 2
                                .Cells(im * KS, ch + 4) = Trim(Str(GR(im, ch, 1))) & "-" & Trim(Str(GR(im, ch, 2)))
                                .Cells(im * KS + 1, ch + 4).Font.Color = Color.Black
                                .Cells(im * KS + 1, ch + 4).Font.Size = 9
                                .Cells(im * KS + 1, ch + 4).NumberFormat = "@"
                                .Cells(im * KS + 1, ch + 4).HorizontalAlignment = 4
                                If iniB(8) = "0" Then If GR(im, ch, 3) = 24 Then .Cells(im * KS + 1, ch + 4) = "" Else .Cells(im * KS + 1, ch + 4) = Trim(Str(GR(im, ch, 3))) & "-0"
                                If iniB(8) = "1" Then If GR(im, ch, 3) = 24 Then .Cells(im * KS + 1, ch + 4) = "" Else .Cells(im * KS + 1, ch + 4) = Trim(Str(GR(im, ch, 3))) & "-24"

                            Else

                                .Cells(im * KS, ch + 4).Font.Color = Color.Black
                                .Cells(im * KS, ch + 4).Font.Size = 9
                                .Cells(im * KS, ch + 4).NumberFormat = "@"
                                .Cells(im * KS, ch + 4).HorizontalAlignment = 4
                                If iniB(8) = "0" Then If GR(im, ch, 3) = 24 Then .Cells(im * KS, ch + 4) = "" Else .Cells(im * KS, ch + 4) = Trim(Str(GR(im, ch, 3))) & "-0"
                                If iniB(8) = "1" Then If GR(im, ch, 3) = 24 Then .Cells(im * KS, ch + 4) = "" Else .Cells(im * KS, ch + 4) = Trim(Str(GR(im, ch, 3))) & "-24"

                                .Cells(im * KS + 1, ch + 4).Font.Color = Color.Black
                                .Cells(im * KS + 1, ch + 4).Font.Size = 9
                                .Cells(im * KS + 1, ch + 4).NumberFormat = "@"
                                .Cells(im * KS + 1, ch + 4).HorizontalAlignment = 2
                                .Cells(im * KS + 1, ch + 4) = Trim(Str(GR(im, ch, 1))) & "-" & Trim(Str(GR(im, ch, 2)))

                            End If
                            Exit Sub
                        End If

                    ElseIf iniB(4) = "1" Then
                        If GR(im, ch, 1) > 0 And GR(im, ch, 2) > 0 And GR(im, ch, 3) > 0 And GR(im, ch, 3) < 25 And GR(im, ch, 1) < 10 And GR(im, ch, 2) < 13 Then
                            .Range(.Cells(im * KS, ch + 4), .Cells(im * KS + 1, ch + 4)).MergeCells = True
                            .Cells(im * KS, ch + 4).Font.Color = Color.Black
                            .Cells(im * KS, ch + 4).Font.Size = 9
                            .Cells(im * KS, ch + 4).NumberFormat = "@"
                            .Cells(im * KS, ch + 4).HorizontalAlignment = 3
                            i2k = ""
                            If iniB(8) = "0" Then If GR(im, ch, 3) = 24 Then i2k = "" Else i2k = Trim(Str(GR(im, ch, 3))) & "-0"
                            If iniB(8) = "1" Then If GR(im, ch, 3) = 24 Then i2k = "" Else i2k = Trim(Str(GR(im, ch, 3))) & "-24"
                            ' Merged form: GR 1 = 8, GR 2 = 12, GR 3 = 20 and iniB(8) "0" give
                            ' "8-12", a line break, "20-0", all in black.
                            .Cells(im * KS, ch + 4) = Trim(Str(GR(im, ch, 1))) & "-" & Trim(Str(GR(im, ch, 2))) & Chr(10) & i2k
                            Exit Sub
                        End If
                    End If

                    ' The last codes are reached only when no test above returned. Three zeros
                    ' give "В", or "НВ" when GR 5 is 1; any other GR 5 with three zeros leaves the
                    ' cell unwritten.
                    If GR(im, ch, 1) = 0 And GR(im, ch, 2) = 0 And GR(im, ch, 3) = 0 And GR(im, ch, 5) = 0 Then
                        .Cells(im * KS, ch + 4).Font.Size = 9
                        .Cells(im * KS, ch + 4).Font.Color = Color.Blue
                        .Range(.Cells(im * KS, ch + 4), .Cells(im * KS + 1, ch + 4)).MergeCells = True
                        .Cells(im * KS, ch + 4).HorizontalAlignment = 3
                        .Cells(im * KS, ch + 4) = "В"

                    ElseIf GR(im, ch, 1) = 0 And GR(im, ch, 2) = 0 And GR(im, ch, 3) = 0 And GR(im, ch, 5) = 1 Then
                        .Cells(im * KS, ch + 4).Font.Size = 9
                        .Cells(im * KS, ch + 4).Font.Color = Color.Blue
                        .Range(.Cells(im * KS, ch + 4), .Cells(im * KS + 1, ch + 4)).MergeCells = True
                        .Cells(im * KS, ch + 4).HorizontalAlignment = 3
                        .Cells(im * KS, ch + 4) = "НВ"

                    ElseIf GR(im, ch, 1) = 50 And GR(im, ch, 2) = 50 And (GR(im, ch, 3) = 50 Or GR(im, ch, 3) = 24) Or _
                        GR(im, ch, 1) = 51 And GR(im, ch, 2) = 51 And (GR(im, ch, 3) = 51 Or GR(im, ch, 3) = 24) Then
                        ' And binds tighter than Or, so each of the two triples is a separate
                        ' alternative: 50, 50 and 50 or 24, or 51, 51 and 51 or 24, both give
                        ' "OT".
                        .Cells(im * KS, ch + 4).Font.Size = 9
                        .Cells(im * KS, ch + 4).Font.Color = Color.DarkBlue

                        .Range(.Cells(im * KS, ch + 4), .Cells(im * KS + 1, ch + 4)).MergeCells = True
                        .Cells(im * KS, ch + 4).HorizontalAlignment = 3
                        .Cells(im * KS, ch + 4) = "OT"

                    ElseIf GR(im, ch, 1) = 52 And GR(im, ch, 2) = 52 And GR(im, ch, 3) = 52 Then
                        ' The triples 52, 55 and 54 give "ПК", "У" and "MК", each merged over both
                        ' rows and centred. A triple that does not match exactly, such as 52, 52,
                        ' 24, matches nothing and leaves the cell unwritten.
                        .Cells(im * KS, ch + 4).Font.Size = 9
                        .Cells(im * KS, ch + 4).Font.Color = Color.Gray

                        .Range(.Cells(im * KS, ch + 4), .Cells(im * KS + 1, ch + 4)).MergeCells = True
                        .Cells(im * KS, ch + 4).HorizontalAlignment = 3
                        .Cells(im * KS, ch + 4) = "ПК"

                    ElseIf GR(im, ch, 1) = 55 And GR(im, ch, 2) = 55 And GR(im, ch, 3) = 55 Then
                        .Cells(im * KS, ch + 4).Font.Size = 9
                        .Cells(im * KS, ch + 4).Font.Color = Color.Gray

                        .Range(.Cells(im * KS, ch + 4), .Cells(im * KS + 1, ch + 4)).MergeCells = True
                        .Cells(im * KS, ch + 4).HorizontalAlignment = 3
                        .Cells(im * KS, ch + 4) = "У"

                    ElseIf GR(im, ch, 1) = 54 And GR(im, ch, 2) = 54 And GR(im, ch, 3) = 54 Then
                        .Cells(im * KS, ch + 4).Font.Size = 9
                        .Cells(im * KS, ch + 4).Font.Color = Color.Green

                        .Range(.Cells(im * KS, ch + 4), .Cells(im * KS + 1, ch + 4)).MergeCells = True
                        .Cells(im * KS, ch + 4).HorizontalAlignment = 3
                        .Cells(im * KS, ch + 4) = "MК"

                    ElseIf GR(im, ch, 4) = 53 Then
                        .Cells(im * KS, ch + 4).Font.Size = 9
                        .Cells(im * KS, ch + 4).Font.Color = Color.Brown
                        .Range(.Cells(im * KS, ch + 4), .Cells(im * KS + 1, ch + 4)).MergeCells = True
                        .Cells(im * KS, ch + 4).HorizontalAlignment = 3
                        .Cells(im * KS, ch + 4) = "Б"
                    End If
                End If
            End If
        End With
    End Sub
End Class
