' Fills one block of rows in the Excel worksheet held in xlSheet, using the shared values im and
' ch rather than parameters. VIEW_WORD takes two or four worksheet rows per im, depending on
' iniB(6), and draws borders on column ch. It writes the fixed columns 1–4, 36 and 37 from BD_RU
' and GR, then turns GR(im, ch, 1..5) into the text, color, alignment and merging of the cell in
' column ch + 4. When BD_RU(im, 1) holds one of the "Вакансия" spellings, the rows are collapsed
' and it returns before columns 36, 37 and ch + 4 are written. CHET_NOCHET5 runs before any cell
' is touched, and chet is read only after that call, to choose the upper or lower row of a pair.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The sub returns nothing and works only through side effects on the sheet. Each formatting
    ''' case for column ch + 4 ends with GoTo M2, so the first test that matches wins and the order
    ''' of the tests sets their priority.
    ''' </summary>
    Private Sub VIEW_WORD()
        Dim shiftText As String
        Dim sheet As Object
        ' endLen and endText are used only in the two-row case, to measure how many characters
        ' GR(im, ch, 2) takes as text.
        Dim endLen As Short
        Dim endText As String
        ' rowStep is the number of worksheet rows in each im block, and every row below is
        ' addressed as im * rowStep plus an offset of 0 to 3.
        Dim rowStep As Short

        ' For im = 3 the block is rows 6 and 7 with the default step, and rows 12 to 15 when
        ' iniB(6) is "1".
        rowStep = 2
        If iniB(6) = "1" Then       ' интервалы c 2007 года
            rowStep = 4
        End If

        shiftText = ""
        ' sheet is declared As Object, so every Cells, Rows, Borders and Range call is bound late
        ' and is resolved only when that line runs.
        sheet = xlSheet

        ' The call is made before any cell is written. Every branch below that reads chet comes
        ' after it.
        CHET_NOCHET5()

        ' The first row gets border indexes 3, 2 and 1, and the second row gets 2, 1 and 4, all on
        ' column ch. LineStyle 1 draws each one as a continuous line.
        With sheet
            .Cells(im * rowStep, ch).Borders(3).LineStyle = 1
            .Cells(im * rowStep, ch).Borders(2).LineStyle = 1
            .Cells(im * rowStep, ch).Borders(1).LineStyle = 1
            .Cells(im * rowStep + 1, ch).Borders(2).LineStyle = 1
            .Cells(im * rowStep + 1, ch).Borders(1).LineStyle = 1
            .Cells(im * rowStep + 1, ch).Borders(4).LineStyle = 1
        End With

        ' The comparison is exact, so only these three spellings count as a vacancy. Any other mix
        ' of cases falls to the normal path.
        If BD_RU(im, 1) = "Вакансия" Or BD_RU(im, 1) = "вакансия" Or BD_RU(im, 1) = "ВАКАНСИЯ" Then
            ' A RowHeight of 0 hides the row. The third and fourth rows are hidden only with the
            ' four-row step, and not when im equals KOL.
            sheet.Rows(im * rowStep).RowHeight = 0
            sheet.Rows(im * rowStep + 1).RowHeight = 0
            If rowStep = 4 And im <> KOL Then
                sheet.Rows(im * rowStep + 2).RowHeight = 0
                sheet.Rows(im * rowStep + 3).RowHeight = 0
            End If
            ' The number, name and position columns are still filled for a vacancy, so the data
            ' stays in the hidden rows.
            sheet.Cells(im * rowStep, 1) = im
            sheet.Cells(im * rowStep, 2).WrapText = True
            ' With "ШМ" in field 10, BD_RU(im, 12) is appended after a space. The same rule is
            ' used for non-vacancy rows.
            If BD_RU(im, 10) = "ШМ" Then
                sheet.Cells(im * rowStep, 2) = BD_RU(im, 50) & " " & BD_RU(im, 12)
            Else
                sheet.Cells(im * rowStep, 2) = BD_RU(im, 50)
            End If
            sheet.Cells(im * rowStep, 3).WrapText = True
            sheet.Cells(im * rowStep, 3) = BD_RU(im, 1)
            sheet.Cells(im * rowStep, 4).WrapText = True
            sheet.Cells(im * rowStep, 4).VerticalAlignment = 1
            sheet.Cells(im * rowStep, 4) = "начало/" & Chr(10) & "окончание" & Chr(10)
            ' With the four-row step, the vacancy branch frames the third and fourth rows with
            ' indexes 2 and 1 only, and the first of them also gets ThemeColor 1.
            If iniB(6) = "1" Then
                sheet.Cells(im * rowStep + 2, ch).Borders(2).ThemeColor = 1
                sheet.Cells(im * rowStep + 2, ch).Borders(2).LineStyle = 1
                sheet.Cells(im * rowStep + 2, ch).Borders(1).LineStyle = 1
                sheet.Cells(im * rowStep + 3, ch).Borders(2).LineStyle = 1
                sheet.Cells(im * rowStep + 3, ch).Borders(1).LineStyle = 1
            End If
            ' The sub leaves here, so a vacancy never reaches columns 36 and 37 or the check of ch
            ' against b.
            Exit Sub
        Else
            ' With the four-row step, the third and fourth rows also get index 4 here, in addition
            ' to indexes 2 and 1.
            If iniB(6) = "1" Then
                sheet.Cells(im * rowStep + 2, ch).Borders(2).LineStyle = 1
                sheet.Cells(im * rowStep + 2, ch).Borders(1).LineStyle = 1
                sheet.Cells(im * rowStep + 3, ch).Borders(2).LineStyle = 1
                sheet.Cells(im * rowStep + 3, ch).Borders(1).LineStyle = 1
                sheet.Cells(im * rowStep + 2, ch).Borders(4).LineStyle = 1
                sheet.Cells(im * rowStep + 3, ch).Borders(4).LineStyle = 1
            End If
            sheet.Cells(im * rowStep, 1) = im
            sheet.Cells(im * rowStep, 2).WrapText = True
            ' "ШМ" blocks get a row height of 32 on their first three rows and other blocks get
            ' 15. With the four-row step, the fourth row keeps whatever height it had.
            If BD_RU(im, 10) = "ШМ" Then
                sheet.Rows(im * rowStep).RowHeight = 32
                sheet.Rows(im * rowStep + 1).RowHeight = 32
                sheet.Rows(im * rowStep + 2).RowHeight = 32
                sheet.Cells(im * rowStep, 2) = BD_RU(im, 50) & " " & BD_RU(im, 12)
                shiftText = BD_RU(im, 51)
            Else
                sheet.Rows(im * rowStep).RowHeight = 15
                sheet.Rows(im * rowStep + 1).RowHeight = 15
                sheet.Rows(im * rowStep + 2).RowHeight = 15
                sheet.Cells(im * rowStep, 2) = BD_RU(im, 50)
                If BD_RU(im, 10) = "ШНС" Then
                    shiftText = BD_RU(im, 51)
                End If
                If BD_RU(im, 10) = "ШН" And BD_RU(im, 21) = "0" Then
                    shiftText = BD_RU(im, 51)
                End If
                If BD_RU(im, 10) = "ШН" And BD_RU(im, 21) = "1" Then
                    shiftText = BD_RU(im, 51) & " -" & BD_RU(im, 52)
                End If
            End If
        End If

M1:     sheet.Cells(im * rowStep, 3).WrapText = True
        ' Chr(10) together with WrapText splits the cell into two lines. For BD_RU(im, 5) = "123",
        ' the second line reads "(Таб № 123)".
        sheet.Cells(im * rowStep, 3) = BD_RU(im, 1) & Chr(10) & "(Таб № " & BD_RU(im, 5) & ")"
        sheet.Cells(im * rowStep, 4).WrapText = True
        sheet.Cells(im * rowStep, 4).VerticalAlignment = 1
        sheet.Cells(im * rowStep, 4) = "начало/" & Chr(10) & "окончание" & Chr(10)
        sheet.Cells(im * rowStep, 37).WrapText = True
        ' A zero in BD_RU(im, 23) selects the first text. Any other value writes the fixed
        ' two-line time text, and both use font size 11.
        If BD_RU(im, 23) = 0 Then
            sheet.Cells(im * rowStep, 37).Font.Size = 11
            sheet.Cells(im * rowStep, 37) = "включен в рабочее время"
        Else
            sheet.Cells(im * rowStep, 37).Font.Size = 11
            sheet.Cells(im * rowStep, 37) = "с 12-00" & Chr(10) & "до 12-42"
        End If
        sheet.Cells(im * rowStep, 36).Font.Size = 14
        ' Column 36 always reads GR(im, 32, 1), whatever ch is. Str puts a leading space before a
        ' non-negative number, so 7 becomes " 7".
        sheet.Cells(im * rowStep, 36) = Str(GR(im, 32, 1))
        ' When ch is above b, only the fixed columns are written and column ch + 4 is left as it
        ' was.
        If ch > b Then
            Exit Sub
        End If

        ' This test comes before every other value check, so a 53 in field 4 gives "Б" whatever
        ' fields 1 to 3 hold. The label is merged across both rows of the pair.
        If GR(im, ch, 4) = 53 Then
            sheet.Cells(im * rowStep, ch + 4).Font.Color = System.Drawing.Color.Brown
            sheet.Range(sheet.Cells(im * rowStep, ch + 4), sheet.Cells(im * rowStep + 1, ch + 4)).MergeCells = True
            sheet.Cells(im * rowStep, ch + 4) = "Б"
            GoTo M2
        End If

        ' This is the two-row case: field 1 is in 1..49, field 2 is in 11..49 and field 3 is zero.
        ' Field 1 goes in the upper row and field 2 in the lower row, and both turn red only when
        ' field 2 is 20 and field 5 is 1.
        If GR(im, ch, 1) > 0 And GR(im, ch, 1) < 50 And GR(im, ch, 2) > 10 And GR(im, ch, 2) < 50 And _
           GR(im, ch, 3) = 0 Then
            If GR(im, ch, 2) = 20 And GR(im, ch, 5) = 1 Then
                sheet.Cells(im * rowStep, ch + 4).Font.Color = System.Drawing.Color.Red
                sheet.Cells(im * rowStep + 1, ch + 4).Font.Color = System.Drawing.Color.Red
            Else
                sheet.Cells(im * rowStep, ch + 4).Font.Color = System.Drawing.Color.Black
                sheet.Cells(im * rowStep + 1, ch + 4).Font.Color = System.Drawing.Color.Black
            End If
            sheet.Cells(im * rowStep, ch + 4).HorizontalAlignment = 3
            sheet.Cells(im * rowStep + 1, ch + 4).HorizontalAlignment = 3
            sheet.Cells(im * rowStep, ch + 4).Font.Size = 11
            sheet.Cells(im * rowStep + 1, ch + 4).Font.Size = 11

            ' With field 1 = 8, the upper cell gets "   8": two spaces written here plus the
            ' leading space that Str adds.
            sheet.Cells(im * rowStep, ch + 4) = "  " & Str(GR(im, ch, 1))
            ' A whole value such as 20 has length 2 and is written as " 20". A fractional value
            ' such as 19.25, if GR holds one, has length 5 and is trimmed and cut to four
            ' characters, giving "19.2".
            endText = CStr(GR(im, ch, 2))
            endLen = Len(endText)
            If endLen = 2 Then
                sheet.Cells(im * rowStep + 1, ch + 4) = Str(GR(im, ch, 2))
            End If
            If endLen > 2 Then
                sheet.Cells(im * rowStep + 1, ch + 4).Font.Size = 11
                sheet.Cells(im * rowStep + 1, ch + 4) = Strings.Left(Trim(Str(GR(im, ch, 2))), 4)
            End If
            GoTo M2

        Else
            ' A field 2 of 11 is already caught by the previous test when fields 1 and 3 match it,
            ' so among whole values only 10 reaches this case. With 8 and 10 the text is " 8- 10",
            ' because Str pads both numbers.
            If GR(im, ch, 1) > 0 And GR(im, ch, 1) < 50 And GR(im, ch, 2) > 9 And GR(im, ch, 2) < 12 And _
               GR(im, ch, 3) = 0 Then
                ' chet = 1 writes to the upper row. Any other value of chet writes to the lower
                ' row.
                If chet = 1 Then
                    sheet.Cells(im * rowStep, ch + 4).Font.Color = System.Drawing.Color.Black
                    sheet.Cells(im * rowStep, ch + 4).Font.Size = 11
                    sheet.Cells(im * rowStep, ch + 4).HorizontalAlignment = 3
                    sheet.Cells(im * rowStep, ch + 4) = Str(GR(im, ch, 1)) & "-" & Str(GR(im, ch, 2))
                Else
                    sheet.Cells(im * rowStep + 1, ch + 4).Font.Color = System.Drawing.Color.Black
                    sheet.Cells(im * rowStep + 1, ch + 4).Font.Size = 11
                    sheet.Cells(im * rowStep + 1, ch + 4).HorizontalAlignment = 3
                    sheet.Cells(im * rowStep + 1, ch + 4) = Str(GR(im, ch, 1)) & "-" & Str(GR(im, ch, 2))
                End If
                GoTo M2
            Else
                ' A negative field 1 with fields 2 and 3 at zero is written as a single number.
                ' Str adds no leading space to a negative, so -3 becomes "-3".
                If GR(im, ch, 1) < 0 And GR(im, ch, 2) = 0 And GR(im, ch, 3) = 0 Then
                    If chet = 1 Then
                        sheet.Cells(im * rowStep, ch + 4).Font.Color = System.Drawing.Color.Black
                        sheet.Cells(im * rowStep, ch + 4).Font.Size = 11
                        sheet.Cells(im * rowStep, ch + 4).HorizontalAlignment = 2
                        sheet.Cells(im * rowStep, ch + 4) = Str(GR(im, ch, 1))
                    Else
                        sheet.Cells(im * rowStep + 1, ch + 4).Font.Color = System.Drawing.Color.Black
                        sheet.Cells(im * rowStep + 1, ch + 4).Font.Size = 11
                        sheet.Cells(im * rowStep + 1, ch + 4).HorizontalAlignment = 2
                        sheet.Cells(im * rowStep + 1, ch + 4) = Str(GR(im, ch, 1))
                    End If
                    GoTo M2
                Else
                    ' Here chet = 2 selects the upper row and any other value the lower row, the
                    ' reverse of the other cases. A field 3 of 24 is shown as "0", and any other
                    ' value in 1..23 is shown as it is.
                    If GR(im, ch, 1) = 0 And GR(im, ch, 2) = 0 And GR(im, ch, 3) > 0 And GR(im, ch, 3) < 25 Then
                        If chet = 2 Then
                            If GR(im, ch, 3) = 20 And GR(im, ch, 5) = 1 Then
                                sheet.Cells(im * rowStep, ch + 4).Font.Color = System.Drawing.Color.Red
                            Else
                                sheet.Cells(im * rowStep, ch + 4).Font.Color = System.Drawing.Color.Black
                            End If
                            sheet.Cells(im * rowStep, ch + 4).Font.Size = 11
                            sheet.Cells(im * rowStep, ch + 4).HorizontalAlignment = 4
                            If GR(im, ch, 3) = 24 Then
                                sheet.Cells(im * rowStep, ch + 4) = "0"
                            Else
                                sheet.Cells(im * rowStep, ch + 4) = Str(GR(im, ch, 3))
                            End If
                        Else
                            If GR(im, ch, 3) = 20 And GR(im, ch, 5) = 1 Then
                                sheet.Cells(im * rowStep + 1, ch + 4).Font.Color = System.Drawing.Color.Red
                            Else
                                sheet.Cells(im * rowStep + 1, ch + 4).Font.Color = System.Drawing.Color.Black
                            End If
                            sheet.Cells(im * rowStep + 1, ch + 4).Font.Size = 11
                            sheet.Cells(im * rowStep + 1, ch + 4).HorizontalAlignment = 4
                            If GR(im, ch, 3) = 24 Then
                                sheet.Cells(im * rowStep + 1, ch + 4) = "0"
                            Else
                                sheet.Cells(im * rowStep + 1, ch + 4) = Str(GR(im, ch, 3))
                            End If
                        End If
                        GoTo M2
                    Else
                        ' The negative field 1 and field 3 share the pair. With chet = 1 the
                        ' negative goes on top and field 3 below; otherwise their places swap.
                        ' Only the field 3 cell can turn red.
                        If GR(im, ch, 1) < 0 And GR(im, ch, 2) = 0 And GR(im, ch, 3) > 0 And GR(im, ch, 3) < 25 Then
                            If chet = 1 Then
                                sheet.Cells(im * rowStep, ch + 4).Font.Color = System.Drawing.Color.Black
                                sheet.Cells(im * rowStep, ch + 4).Font.Size = 11
                                sheet.Cells(im * rowStep, ch + 4).HorizontalAlignment = 2
                                sheet.Cells(im * rowStep, ch + 4) = Str(GR(im, ch, 1))
                                If GR(im, ch, 3) = 20 And GR(im, ch, 5) = 1 Then
                                    sheet.Cells(im * rowStep + 1, ch + 4).Font.Color = System.Drawing.Color.Red
                                Else
                                    sheet.Cells(im * rowStep + 1, ch + 4).Font.Color = System.Drawing.Color.Black
                                End If
                                sheet.Cells(im * rowStep + 1, ch + 4).Font.Size = 11
                                sheet.Cells(im * rowStep + 1, ch + 4).HorizontalAlignment = 4
                                If GR(im, ch, 3) = 24 Then
                                    sheet.Cells(im * rowStep + 1, ch + 4) = "0"
                                Else
                                    sheet.Cells(im * rowStep + 1, ch + 4) = Str(GR(im, ch, 3))
                                End If
                            Else
                                If GR(im, ch, 3) = 20 And GR(im, ch, 5) = 1 Then
                                    sheet.Cells(im * rowStep, ch + 4).Font.Color = System.Drawing.Color.Red
                                Else
                                    sheet.Cells(im * rowStep, ch + 4).Font.Color = System.Drawing.Color.Black
                                End If
                                sheet.Cells(im * rowStep, ch + 4).Font.Size = 11
                                sheet.Cells(im * rowStep, ch + 4).HorizontalAlignment = 4
                                If GR(im, ch, 3) = 24 Then
                                    sheet.Cells(im * rowStep, ch + 4) = "0"
                                Else
                                    sheet.Cells(im * rowStep, ch + 4) = Str(GR(im, ch, 3))
                                End If
                                sheet.Cells(im * rowStep + 1, ch + 4).Font.Color = System.Drawing.Color.Black
                                sheet.Cells(im * rowStep + 1, ch + 4).Font.Size = 11
                                sheet.Cells(im * rowStep + 1, ch + 4).HorizontalAlignment = 2
                                sheet.Cells(im * rowStep + 1, ch + 4) = Str(GR(im, ch, 1))
                            End If
                            GoTo M2
                        Else
                            ' Field 1 must be in 1..9, field 2 in 1..12 and field 3 in 1..24. Trim
                            ' removes the padding from Str, so 8 and 12 give "8-12". Field 3 is
                            ' placed in the other row of the pair, again swapped by chet.
                            If GR(im, ch, 1) > 0 And GR(im, ch, 2) > 0 And GR(im, ch, 3) > 0 And GR(im, ch, 3) < 25 And _
                                GR(im, ch, 1) < 10 And GR(im, ch, 2) < 13 Then
                                If chet = 1 Then
                                    sheet.Cells(im * rowStep, ch + 4).Font.Color = System.Drawing.Color.Black
                                    sheet.Cells(im * rowStep, ch + 4).Font.Size = 11
                                    sheet.Cells(im * rowStep, ch + 4).HorizontalAlignment = 2
                                    ' NumberFormat "@" marks the cell as text before the value is
                                    ' written, so Excel does not parse "8-12" as a date.
                                    sheet.Cells(im * rowStep, ch + 4).NumberFormat = "@"
                                    sheet.Cells(im * rowStep, ch + 4) = Trim(Str(GR(im, ch, 1))) & "-" & Trim(Str(GR(im, ch, 2)))
                                    sheet.Cells(im * rowStep + 1, ch + 4).Font.Color = System.Drawing.Color.Black
                                    sheet.Cells(im * rowStep + 1, ch + 4).Font.Size = 11
                                    sheet.Cells(im * rowStep + 1, ch + 4).HorizontalAlignment = 4
                                    If GR(im, ch, 3) = 24 Then
                                        sheet.Cells(im * rowStep + 1, ch + 4) = "0"
                                    Else
                                        sheet.Cells(im * rowStep + 1, ch + 4) = Str(GR(im, ch, 3))
                                    End If
                                Else
                                    sheet.Cells(im * rowStep, ch + 4).Font.Color = System.Drawing.Color.Black
                                    sheet.Cells(im * rowStep, ch + 4).Font.Size = 11
                                    sheet.Cells(im * rowStep, ch + 4).HorizontalAlignment = 4
                                    If GR(im, ch, 3) = 24 Then
                                        sheet.Cells(im * rowStep, ch + 4) = "0"
                                    Else
                                        sheet.Cells(im * rowStep, ch + 4) = Str(GR(im, ch, 3))
                                    End If
                                    sheet.Cells(im * rowStep + 1, ch + 4).Font.Color = System.Drawing.Color.Black
                                    sheet.Cells(im * rowStep + 1, ch + 4).Font.Size = 11
                                    sheet.Cells(im * rowStep + 1, ch + 4).NumberFormat = "@"
                                    sheet.Cells(im * rowStep + 1, ch + 4).HorizontalAlignment = 2
                                    sheet.Cells(im * rowStep + 1, ch + 4) = Trim(Str(GR(im, ch, 1))) & "-" & Trim(Str(GR(im, ch, 2)))
                                End If
                                GoTo M2
                            Else
                                ' When fields 1 to 3 are all zero, field 5 chooses the label: 0
                                ' gives "В" and 1 gives "НВ". Any other value of field 5 falls
                                ' through to the tests below.
                                If GR(im, ch, 1) = 0 And GR(im, ch, 2) = 0 And GR(im, ch, 3) = 0 And GR(im, ch, 5) = 0 Then
                                    sheet.Cells(im * rowStep, ch + 4).Font.Size = 11
                                    sheet.Cells(im * rowStep, ch + 4).Font.Color = System.Drawing.Color.Blue
                                    sheet.Range(sheet.Cells(im * rowStep, ch + 4), sheet.Cells(im * rowStep + 1, ch + 4)).MergeCells = True
                                    sheet.Cells(im * rowStep, ch + 4).HorizontalAlignment = 3
                                    sheet.Cells(im * rowStep, ch + 4) = "В"
                                    GoTo M2
                                End If
                                If GR(im, ch, 1) = 0 And GR(im, ch, 2) = 0 And GR(im, ch, 3) = 0 And GR(im, ch, 5) = 1 Then
                                    sheet.Cells(im * rowStep, ch + 4).Font.Size = 11
                                    sheet.Cells(im * rowStep, ch + 4).Font.Color = System.Drawing.Color.Blue
                                    sheet.Range(sheet.Cells(im * rowStep, ch + 4), sheet.Cells(im * rowStep + 1, ch + 4)).MergeCells = True
                                    sheet.Cells(im * rowStep, ch + 4).HorizontalAlignment = 3
                                    sheet.Cells(im * rowStep, ch + 4) = "НВ"
                                    GoTo M2
                                End If

                                ' The 50 and 51 days, each also with 24 as its third value, get "OT" here.
                                If (GR(im, ch, 1) = 50 And GR(im, ch, 2) = 50 And (GR(im, ch, 3) = 50 Or GR(im, ch, 3) = 24)) _
                                   Or (GR(im, ch, 1) = 51 And GR(im, ch, 2) = 51 And (GR(im, ch, 3) = 51 _
                                   Or GR(im, ch, 3) = 24)) Then    ''' 10,05,2016
                                    sheet.Cells(im * rowStep, ch + 4).Font.Size = 11
                                    sheet.Cells(im * rowStep, ch + 4).Font.Color = System.Drawing.Color.DarkBlue
                                    sheet.Range(sheet.Cells(im * rowStep, ch + 4), sheet.Cells(im * rowStep + 1, ch + 4)).MergeCells = True
                                    sheet.Cells(im * rowStep, ch + 4).HorizontalAlignment = 3
                                    sheet.Cells(im * rowStep, ch + 4) = "OT"
                                    GoTo M2
                                End If
                                ' Each of these labels needs the same code in all three fields,
                                ' for example 52, 52, 52 for "ПК". If only some of the fields
                                ' match, nothing is written.
                                If (GR(im, ch, 1) = 52 And GR(im, ch, 2) = 52 And GR(im, ch, 3) = 52) Then
                                    sheet.Cells(im * rowStep, ch + 4).Font.Size = 11
                                    sheet.Cells(im * rowStep, ch + 4).Font.Color = System.Drawing.Color.Gray
                                    sheet.Range(sheet.Cells(im * rowStep, ch + 4), sheet.Cells(im * rowStep + 1, ch + 4)).MergeCells = True
                                    sheet.Cells(im * rowStep, ch + 4).HorizontalAlignment = 3
                                    sheet.Cells(im * rowStep, ch + 4) = "ПК"
                                    GoTo M2
                                End If
                                If (GR(im, ch, 1) = 55 And GR(im, ch, 2) = 55 And GR(im, ch, 3) = 55) Then
                                    sheet.Cells(im * rowStep, ch + 4).Font.Size = 11
                                    sheet.Cells(im * rowStep, ch + 4).Font.Color = System.Drawing.Color.Gray
                                    sheet.Range(sheet.Cells(im * rowStep, ch + 4), sheet.Cells(im * rowStep + 1, ch + 4)).MergeCells = True
                                    sheet.Cells(im * rowStep, ch + 4).HorizontalAlignment = 3
                                    sheet.Cells(im * rowStep, ch + 4) = "У"
                                    GoTo M2
                                End If
                                If (GR(im, ch, 1) = 54 And GR(im, ch, 2) = 54 And GR(im, ch, 3) = 54) Then
                                    sheet.Cells(im * rowStep, ch + 4).Font.Size = 11
                                    sheet.Cells(im * rowStep, ch + 4).Font.Color = System.Drawing.Color.Green
                                    sheet.Range(sheet.Cells(im * rowStep, ch + 4), sheet.Cells(im * rowStep + 1, ch + 4)).MergeCells = True
                                    sheet.Cells(im * rowStep, ch + 4).HorizontalAlignment = 3
                                    sheet.Cells(im * rowStep, ch + 4) = "MК"
                                    GoTo M2
                                End If

                                If GR(im, ch, 4) = 53 Then
                                    sheet.Cells(im * rowStep, ch + 4).Font.Size = 11
                                    sheet.Cells(im * rowStep, ch + 4).Font.Color = System.Drawing.Color.Brown
                                    sheet.Range(sheet.Cells(im * rowStep, ch + 4), sheet.Cells(im * rowStep + 1, ch + 4)).MergeCells = True
                                    sheet.Cells(im * rowStep, ch + 4).HorizontalAlignment = 3
                                    sheet.Cells(im * rowStep, ch + 4) = "Б"
                                    GoTo M2
                                Else
                                    ' This line only clears the local reference and does not touch
                                    ' xlSheet. When no case matches, column ch + 4 is left as it
                                    ' was.
                                    sheet = Nothing
                                End If
                            End If
                        End If
                    End If
                End If
            End If
        End If
' Every branch that finishes formatting column ch + 4 jumps here, so no later test can overwrite
' the cell.
M2:
    End Sub
End Class
