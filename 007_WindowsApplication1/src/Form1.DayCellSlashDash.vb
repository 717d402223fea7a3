' Writes one person's block and one day column into the Excel sheet xlSheet. It draws borders,
' sets row heights, and fills the label columns 1–4 and 36–37 from BD_RU and GR, then formats the
' day cell in column ch + 4. The block starts at row im * ind_vx and covers two rows, or four when
' iniB(6) is "1". All inputs are values not declared in the method, and CHET_NOCHET5 runs before
' chet is read. The day cell is chosen by testing GR(im, ch, 1..5) against a chain of cases, most
' of which leave through Exit Sub once they have written. iniB(4) picks between two separate rows
' ("0") and one merged two-row cell ("1").
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Handles one (im, ch) pair per call, so building a full sheet means calling it once for each
    ''' person and day column. Columns 1–4 and 36–37 are rewritten on every call for the same
    ''' person, so repeat calls just overwrite them with the same values.
    ''' </summary>
    Private Sub VIEW_WORD_slesh_tire3()
        ' Row stride per person, so person im starts at row im * ind_vx. With the default 2, im =
        ' 3 uses rows 6 and 7.
        Dim ind_vx As Short = 2
        Dim DOB As String
        Dim DLINA3 As String
        Dim DLINA4 As Short
        Dim DLINA8 As Short
        Dim lk, lkr As String
        Dim DLINA5 As String
        Dim DLINA6, DLINA As Short
        Dim DLINA7 As String
        Dim DLINA_9 As String

        'если висят заголовки, то ставим
        If iniB(6) = "1" Then
            ' With a stride of 4, im = 3 starts at row 12, and rows 14 and 15 also belong to that
            ' person.
            ind_vx = 4 'если у нас есть деление на начало рабочего дня и ночь\окончание рабочего дня
        End If

        ' DOB starts empty so that every path that sets no extra text still ends the third-column
        ' text with an empty last line.
        DOB = ""

        With xlSheet
            ' Must stay before every read of chet, which decides whether the top or the bottom row
            ' of the pair takes a value in the unmerged layout.
            CHET_NOCHET5()
            '=====================================================
            'граници
            'сетка

            'рамка для начала и окончания дня уже заполнена!
            'ставим сетку
            .Cells(im * ind_vx, ch).Borders(3).LineStyle = 1
            ' These borders are drawn for every person, vacancy or not, before the branch below,
            ' so even hidden rows keep their grid lines.
            .Cells(im * ind_vx, ch).Borders(2).LineStyle = 1
            .Cells(im * ind_vx, ch).Borders(1).LineStyle = 1

            ' The second row of the pair gets its own edges so that the pair reads as one framed
            ' block, whether or not the day cell is merged later.
            .Cells(im * ind_vx + 1, ch).Borders(2).LineStyle = 1
            .Cells(im * ind_vx + 1, ch).Borders(1).LineStyle = 1
            .Cells(im * ind_vx + 1, ch).Borders(4).LineStyle = 1
            '=====================================================

            If BD_RU(im, 1) = "Вакансия" Or BD_RU(im, 1) = "вакансия" Or BD_RU(im, 1) = "ВАКАНСИЯ" Then
                ' A row height of 0 hides the row in Excel, so a vacancy's rows stay in the sheet
                ' but are not shown.
                .Rows(im * ind_vx).RowHeight = 0 'прячем строку ночи
                .Rows(im * ind_vx + 1).RowHeight = 0 'высота строки
                ' Rows +2 and +3 exist only in the four-row layout, and for the person where im
                ' equals KOL they are left at their current height.
                If ind_vx = 4 And im <> KOL Then
                    .Rows(im * ind_vx + 2).RowHeight = 0 'прячем строку ночи
                    .Rows(im * ind_vx + 3).RowHeight = 0 'высота строки
                End If
                .Cells(im * ind_vx, 1) = im
                .Cells(im * ind_vx, 2).WrapText = True
                ' For "ШМ" the second column joins BD_RU(im, 50) and BD_RU(im, 12) with one space;
                ' otherwise it holds BD_RU(im, 50) alone.
                If BD_RU(im, 10) = "ШМ" Then
                    .Cells(im * ind_vx, 2) = BD_RU(im, 50) & " " & BD_RU(im, 12)
                Else
                    .Cells(im * ind_vx, 2) = BD_RU(im, 50) 'таб номер
                End If
                .Cells(im * ind_vx, 3).WrapText = True
                .Cells(im * ind_vx, 3) = BD_RU(im, 1) 'ФИО
                .Cells(im * ind_vx, 4).WrapText = True
                .Cells(im * ind_vx, 4).VerticalAlignment = 1
                .Cells(im * ind_vx, 4) = "начало/" & vbLf & "окончание" & vbLf
                ' A hidden vacancy still gets left and right edges on rows +2 and +3, matching the
                ' grid of the rows around it.
                If iniB(6) = "1" Then
                    .Cells(im * ind_vx + 2, ch).Borders(2).ThemeColor = 1
                    .Cells(im * ind_vx + 2, ch).Borders(2).LineStyle = 1

                    .Cells(im * ind_vx + 2, ch).Borders(1).LineStyle = 1

                    .Cells(im * ind_vx + 3, ch).Borders(2).LineStyle = 1

                    .Cells(im * ind_vx + 3, ch).Borders(1).LineStyle = 1
                End If
            Else
                '================================
                If iniB(6) = "1" Then
                    ' In the four-row layout, rows +2 and +3 of a shown person get left, right and
                    ' bottom edges, on top of the two rows framed above.
                    .Cells(im * ind_vx + 2, ch).Borders(2).LineStyle = 1

                    .Cells(im * ind_vx + 2, ch).Borders(1).LineStyle = 1

                    .Cells(im * ind_vx + 3, ch).Borders(2).LineStyle = 1

                    .Cells(im * ind_vx + 3, ch).Borders(1).LineStyle = 1

                    .Cells(im * ind_vx + 2, ch).Borders(4).LineStyle = 1

                    .Cells(im * ind_vx + 3, ch).Borders(4).LineStyle = 1
                End If
                '================================
                .Cells(im * ind_vx, 1) = im
                .Cells(im * ind_vx, 2).WrapText = True
                ' "ШМ" rows are 32 high and all others 15. In both cases only rows +0 to +2 are
                ' resized; row +3 keeps its height.
                If BD_RU(im, 10) = "ШМ" Then
                    .Rows(im * ind_vx).RowHeight = 32 'высота строки
                    .Rows(im * ind_vx + 1).RowHeight = 32 'высота строки
                    .Rows(im * ind_vx + 2).RowHeight = 32 'высота строки
                    '=======================================
                    .Cells(im * ind_vx, 2) = BD_RU(im, 50) & " " & BD_RU(im, 12) 'таб номер
                    'добавили потом ШМ или ШМС и смену
                    DOB = BD_RU(im, 51)
                    '=======================================
                Else

                    .Rows(im * ind_vx).RowHeight = 15 'высота строки
                    .Rows(im * ind_vx + 1).RowHeight = 15 'высота строки
                    .Rows(im * ind_vx + 2).RowHeight = 15 'высота строки

                    .Cells(im * ind_vx, 2) = BD_RU(im, 50) 'таб номер

                    ' DOB rules for the other codes: "ШНС" takes BD_RU(im, 51); "ШН" takes
                    ' BD_RU(im, 51) when BD_RU(im, 21) is "0", or BD_RU(im, 51) & " -" & BD_RU(im,
                    ' 52) when it is "1". For example, "A" and "B" give "A -B". Any other code
                    ' leaves DOB empty.
                    If BD_RU(im, 10) = "ШНС" Then
                        DOB = BD_RU(im, 51)
                    End If
                    If BD_RU(im, 10) = "ШН" And BD_RU(im, 21) = "0" Then
                        DOB = BD_RU(im, 51)
                    End If

                    If BD_RU(im, 10) = "ШН" And BD_RU(im, 21) = "1" Then
                        DOB = BD_RU(im, 51) & " -" & BD_RU(im, 52)
                    End If
                End If
                .Cells(im * ind_vx, 3).WrapText = True
                ' Three lines in one wrapped cell: BD_RU(im, 1), then "(Таб № " with BD_RU(im, 5),
                ' then DOB, which may be empty.
                .Cells(im * ind_vx, 3) = BD_RU(im, 1) & vbLf & "(Таб № " & BD_RU(im, 5) & ")" & vbLf & DOB
                .Cells(im * ind_vx, 4).WrapText = True
                .Cells(im * ind_vx, 4).VerticalAlignment = 1
                .Cells(im * ind_vx, 4) = "начало/" & vbLf & "окончание" & vbLf


                .Cells(im * ind_vx, 37).WrapText = True
                ' BD_RU(im, 23) is compared with the number 0 here, unlike the string tests on the
                ' other BD_RU fields.
                If BD_RU(im, 23) = 0 Then
                    .Cells(im * ind_vx, 37).Font.Size = 11
                    .Cells(im * ind_vx, 37) = "включен в рабочее время"
                Else
                    .Cells(im * ind_vx, 37).Font.Size = 11
                    .Cells(im * ind_vx, 37) = "днем с 12-00 до 12-42, ночью включен в рабочее время"
                End If
                .Cells(im * ind_vx, 36).Font.Size = 14
                ' Str keeps a leading space for values that are not negative and nothing trims it
                ' here, so 160 is written as " 160".
                .Cells(im * ind_vx, 36) = Str(GR(im, 32, 1))

                ' Columns 36 and 37 are written before this check. A call with ch past b still
                ' refreshes them, but it stops before touching any day cell.
                If ch > b Then 'b это число столбцов для графиков
                    Exit Sub
                End If

                ' A fourth value of 53 takes priority over all other values: the two rows are
                ' merged and show a brown "Б", whatever GR(im, ch, 1..3) hold.
                If GR(im, ch, 4) = 53 Then
                    .Cells(im * ind_vx, ch + 4).Font.Color = System.Drawing.Color.Brown

                    .Range(.Cells(im * ind_vx, ch + 4), .Cells(im * ind_vx + 1, ch + 4)).MergeCells = True
                    .Cells(im * ind_vx, ch + 4) = "Б"
                Else

                    ' First case: GR(im, ch, 1) from 1 to 49, GR(im, ch, 2) above 10 and below 50,
                    ' and GR(im, ch, 3) equal to 0. For example, 8, 20 and 0 give "8/20" in a
                    ' merged cell, whatever iniB(4) is.
                    If GR(im, ch, 1) > 0 And GR(im, ch, 1) < 50 And GR(im, ch, 2) > 10 And GR(im, ch, 2) < 50 And GR(im, ch, 3) = 0 Then

                        ' Red only when the second value is exactly 20 and the fifth is 1. Both
                        ' rows are coloured before the merge, and the merged cell keeps the top
                        ' row's colour.
                        If GR(im, ch, 2) = 20 And GR(im, ch, 5) = 1 Then
                            .Cells(im * ind_vx, ch + 4).Font.Color = System.Drawing.Color.Red

                            .Cells(im * ind_vx + 1, ch + 4).Font.Color = System.Drawing.Color.Red

                        Else
                            .Cells(im * ind_vx, ch + 4).Font.Color = System.Drawing.Color.Black

                            .Cells(im * ind_vx + 1, ch + 4).Font.Color = System.Drawing.Color.Black

                        End If
                        .Cells(im * ind_vx, ch + 4).HorizontalAlignment = 3

                        .Cells(im * ind_vx + 1, ch + 4).HorizontalAlignment = 3

                        DLINA3 = GR(im, ch, 2)
                        DLINA4 = Len(DLINA3)
                        .Range(.Cells(im * ind_vx, ch + 4), .Cells(im * ind_vx + 1, ch + 4)).MergeCells = True
                        .Cells(im * ind_vx, ch + 4).Font.Name = "Times New Roman"
                        .Cells(im * ind_vx, ch + 4).NumberFormat = "@"
                        If DLINA4 <= 2 Then
                            .Cells(im * ind_vx, ch + 4).Font.Size = 9
                        Else
                            .Cells(im * ind_vx, ch + 4).Font.Size = 9
                        End If

                        ' Str always uses "." as the decimal point, so only a fractional second
                        ' value is longer than 2 characters (all whole values here have two
                        ' digits). For 20.5, Left gives "20" and Right gives ".5", which goes to
                        ' OB22. The text becomes "8/", a line feed, then "20:" followed by OB22's
                        ' result.
                        DLINA8 = Len(Trim(Str(GR(im, ch, 2))))
                        If DLINA8 > 2 Then

                            lk = Microsoft.VisualBasic.Right(Trim(Str(GR(im, ch, 2))), 2)
                            lkr = OB22(lk)

                            .Cells(im * ind_vx, ch + 4) = Trim(Str(GR(im, ch, 1))) & "/" & vbLf & Microsoft.VisualBasic.Left(Trim(Str(GR(im, ch, 2))), 2) & ":" & lkr
                        Else
                            .Cells(im * ind_vx, ch + 4) = Trim(Str(GR(im, ch, 1))) & "/" & Microsoft.VisualBasic.Left(Trim(Str(GR(im, ch, 2))), 2)
                        End If
                    Else
                        ' Values above 10 were taken by the first test, so with the same limits on
                        ' the other values this case catches a second value above 9 and no more
                        ' than 10. For example, 8 and 10 give "8/10".
                        If GR(im, ch, 1) > 0 And GR(im, ch, 1) < 50 And GR(im, ch, 2) > 9 And GR(im, ch, 2) < 12 And GR(im, ch, 3) = 0 Then
                            ' Unmerged layout: chet = 1 puts the text in the top row, and any
                            ' other chet value puts it in the bottom row. Either way the call
                            ' ends.
                            If iniB(4) = "0" Then

                                If chet = 1 Then
                                    .Cells(im * ind_vx, ch + 4).Font.Color = System.Drawing.Color.Black

                                    .Cells(im * ind_vx, ch + 4).Font.Size = 9
                                    .Cells(im * ind_vx, ch + 4).NumberFormat = "@"
                                    .Cells(im * ind_vx, ch + 4).HorizontalAlignment = 3
                                    .Cells(im * ind_vx, ch + 4) = Trim(Str(GR(im, ch, 1))) & "/" & Trim(Str(GR(im, ch, 2)))
                                Else
                                    .Cells(im * ind_vx + 1, ch + 4).Font.Color = System.Drawing.Color.Black

                                    .Cells(im * ind_vx + 1, ch + 4).Font.Size = 9
                                    .Cells(im * ind_vx + 1, ch + 4).NumberFormat = "@"
                                    .Cells(im * ind_vx + 1, ch + 4).HorizontalAlignment = 3
                                    .Cells(im * ind_vx + 1, ch + 4) = Trim(Str(GR(im, ch, 1))) & "/" & Trim(Str(GR(im, ch, 2)))
                                End If
                                Exit Sub
                            End If
                            ' There is no Exit Sub here, so the later tests still run. Each of
                            ' them needs a first value of 0 or less, or of 50 or more, a third
                            ' value above 0, or a fourth value of 53, so none of them rewrites
                            ' this cell. If iniB(4) is neither "0" nor "1", this case writes
                            ' nothing.
                            If iniB(4) = "1" Then
                                .Range(.Cells(im * ind_vx, ch + 4), .Cells(im * ind_vx + 1, ch + 4)).MergeCells = True

                                .Cells(im * ind_vx, ch + 4).Font.Color = System.Drawing.Color.Black

                                .Cells(im * ind_vx, ch + 4).Font.Size = 9
                                .Cells(im * ind_vx, ch + 4).NumberFormat = "@"
                                .Cells(im * ind_vx, ch + 4).HorizontalAlignment = 3
                                .Cells(im * ind_vx, ch + 4) = Trim(Str(GR(im, ch, 1))) & "/" & Trim(Str(GR(im, ch, 2)))

                            End If

                        End If



                        ' Reached only when no earlier case matched or exited. In this "0" layout
                        ' each part of the day's value goes into its own row of the pair.
                        If iniB(4) = "0" Then
                            ' Math.Abs drops the sign before Str, so -8 becomes "0-8" and not
                            ' "0--8". chet = 1 writes the top row; any other value writes the
                            ' bottom row.
                            If GR(im, ch, 1) < 0 And GR(im, ch, 2) = 0 And GR(im, ch, 3) = 0 Then 'НВД тире
                                If chet = 1 Then
                                    .Cells(im * ind_vx, ch + 4).Font.Color = System.Drawing.Color.Black

                                    .Cells(im * ind_vx, ch + 4).Font.Size = 9
                                    .Cells(im * ind_vx, ch + 4).NumberFormat = "@"
                                    .Cells(im * ind_vx, ch + 4).HorizontalAlignment = 2
                                    .Cells(im * ind_vx, ch + 4) = "0-" & Trim(Str(Math.Abs(GR(im, ch, 1))))
                                Else

                                    .Cells(im * ind_vx + 1, ch + 4).Font.Color = System.Drawing.Color.Black

                                    .Cells(im * ind_vx + 1, ch + 4).Font.Size = 9
                                    .Cells(im * ind_vx + 1, ch + 4).NumberFormat = "@"
                                    .Cells(im * ind_vx + 1, ch + 4).HorizontalAlignment = 2
                                    .Cells(im * ind_vx + 1, ch + 4) = "0-" & Trim(Str(Math.Abs(GR(im, ch, 1))))
                                End If
                                Exit Sub
                            End If

                            ' In this case chet = 2 selects the top row, while the neighbouring
                            ' cases use chet = 1 for the top. The text is the third value followed
                            ' by "-0" when iniB(8) is "0", or by "-24" when it is "1", so 20 gives
                            ' "20-0" or "20-24". A value of 24 gives an empty cell. Any other
                            ' iniB(8) value leaves the text unchanged.
                            If GR(im, ch, 1) = 0 And GR(im, ch, 2) = 0 And GR(im, ch, 3) > 0 And GR(im, ch, 3) < 25 Then 'если день не учитывается
                                If chet = 2 Then
                                    ' Red needs the third value to be exactly 20 together with a
                                    ' fifth value of 1. The same test repeats in every case below
                                    ' that shows the third value.
                                    If GR(im, ch, 3) = 20 And GR(im, ch, 5) = 1 Then
                                        .Cells(im * ind_vx, ch + 4).Font.Color = System.Drawing.Color.Red
                                    Else
                                        .Cells(im * ind_vx, ch + 4).Font.Color = System.Drawing.Color.Black
                                    End If

                                    .Cells(im * ind_vx, ch + 4).Font.Size = 9
                                    .Cells(im * ind_vx, ch + 4).NumberFormat = "@"
                                    .Cells(im * ind_vx, ch + 4).HorizontalAlignment = 4
                                    If iniB(8) = "0" Then
                                        If GR(im, ch, 3) = 24 Then
                                            .Cells(im * ind_vx, ch + 4) = ""
                                        Else
                                            .Cells(im * ind_vx, ch + 4) = Trim(Str(GR(im, ch, 3))) & "-0"
                                        End If
                                    End If
                                    If iniB(8) = "1" Then
                                        If GR(im, ch, 3) = 24 Then
                                            .Cells(im * ind_vx, ch + 4) = ""
                                        Else
                                            .Cells(im * ind_vx, ch + 4) = Trim(Str(GR(im, ch, 3))) & "-24"
                                        End If
                                    End If
                                Else
                                    If GR(im, ch, 3) = 20 And GR(im, ch, 5) = 1 Then
                                        .Cells(im * ind_vx + 1, ch + 4).Font.Color = System.Drawing.Color.Red
                                    Else
                                        .Cells(im * ind_vx + 1, ch + 4).Font.Color = System.Drawing.Color.Black
                                    End If

                                    .Cells(im * ind_vx + 1, ch + 4).Font.Size = 9
                                    .Cells(im * ind_vx + 1, ch + 4).NumberFormat = "@"
                                    .Cells(im * ind_vx + 1, ch + 4).HorizontalAlignment = 4
                                    If iniB(8) = "0" Then
                                        If GR(im, ch, 3) = 24 Then
                                            .Cells(im * ind_vx + 1, ch + 4) = ""
                                        Else
                                            .Cells(im * ind_vx + 1, ch + 4) = Trim(Str(GR(im, ch, 3))) & "-0"
                                        End If
                                    End If
                                    If iniB(8) = "1" Then
                                        If GR(im, ch, 3) = 24 Then
                                            .Cells(im * ind_vx + 1, ch + 4) = ""
                                        Else
                                            .Cells(im * ind_vx + 1, ch + 4) = Trim(Str(GR(im, ch, 3))) & "-24"
                                        End If
                                    End If
                                End If
                                Exit Sub
                            End If

                            ' Both parts are shown. With chet = 1 the "0-N" text goes on top and
                            ' the third-value text below; otherwise the two swap rows. For
                            ' example, -8 and 20 with iniB(8) "0" give "0-8" and "20-0".
                            If GR(im, ch, 1) < 0 And GR(im, ch, 2) = 0 And GR(im, ch, 3) > 0 And GR(im, ch, 3) < 25 Then
                                If chet = 1 Then 'день например 1-9

                                    .Cells(im * ind_vx, ch + 4).Font.Color = System.Drawing.Color.Black

                                    .Cells(im * ind_vx, ch + 4).Font.Size = 9
                                    .Cells(im * ind_vx, ch + 4).NumberFormat = "@"
                                    .Cells(im * ind_vx, ch + 4).HorizontalAlignment = 2
                                    .Cells(im * ind_vx, ch + 4) = "0-" & Trim(Str(Math.Abs(GR(im, ch, 1))))
                                    ' Only the cell that holds the third-value text can turn red;
                                    ' the "0-N" cell is always set to black.
                                    If GR(im, ch, 3) = 20 And GR(im, ch, 5) = 1 Then
                                        .Cells(im * ind_vx + 1, ch + 4).Font.Color = System.Drawing.Color.Red
                                    Else
                                        .Cells(im * ind_vx + 1, ch + 4).Font.Color = System.Drawing.Color.Black
                                    End If
                                    .Cells(im * ind_vx + 1, ch + 4).Font.Size = 9
                                    .Cells(im * ind_vx + 1, ch + 4).NumberFormat = "@"
                                    .Cells(im * ind_vx + 1, ch + 4).HorizontalAlignment = 4

                                    If iniB(8) = "0" Then
                                        If GR(im, ch, 3) = 24 Then
                                            .Cells(im * ind_vx + 1, ch + 4) = ""
                                        Else
                                            .Cells(im * ind_vx + 1, ch + 4) = Trim(Str(GR(im, ch, 3))) & "-0"
                                        End If
                                    End If
                                    If iniB(8) = "1" Then
                                        If GR(im, ch, 3) = 24 Then
                                            .Cells(im * ind_vx + 1, ch + 4) = ""
                                        Else
                                            .Cells(im * ind_vx + 1, ch + 4) = Trim(Str(GR(im, ch, 3))) & "-24"
                                        End If
                                    End If
                                Else
                                    If GR(im, ch, 3) = 20 And GR(im, ch, 5) = 1 Then
                                        .Cells(im * ind_vx, ch + 4).Font.Color = System.Drawing.Color.Red
                                    Else
                                        .Cells(im * ind_vx, ch + 4).Font.Color = System.Drawing.Color.Black
                                    End If
                                    .Cells(im * ind_vx, ch + 4).Font.Size = 9
                                    .Cells(im * ind_vx, ch + 4).NumberFormat = "@"
                                    .Cells(im * ind_vx, ch + 4).HorizontalAlignment = 4

                                    If iniB(8) = "0" Then
                                        If GR(im, ch, 3) = 24 Then
                                            .Cells(im * ind_vx, ch + 4) = ""
                                        Else
                                            .Cells(im * ind_vx, ch + 4) = Trim(Str(GR(im, ch, 3))) & "-0"
                                        End If
                                    End If
                                    If iniB(8) = "1" Then
                                        If GR(im, ch, 3) = 24 Then
                                            .Cells(im * ind_vx, ch + 4) = ""
                                        Else
                                            .Cells(im * ind_vx, ch + 4) = Trim(Str(GR(im, ch, 3))) & "-24"
                                        End If
                                    End If

                                    .Cells(im * ind_vx + 1, ch + 4).Font.Color = System.Drawing.Color.Black

                                    .Cells(im * ind_vx + 1, ch + 4).Font.Size = 9
                                    .Cells(im * ind_vx + 1, ch + 4).NumberFormat = "@"
                                    .Cells(im * ind_vx + 1, ch + 4).HorizontalAlignment = 2
                                    .Cells(im * ind_vx + 1, ch + 4) = "0-" & Trim(Str(Math.Abs(GR(im, ch, 1))))
                                End If
                                Exit Sub
                            End If
                        End If

                        ' The "1" layout merges the pair first, so each of these cases writes into
                        ' the single top-left cell of the merged range.
                        If iniB(4) = "1" Then
                            If GR(im, ch, 1) < 0 And GR(im, ch, 2) = 0 And GR(im, ch, 3) = 0 Then

                                .Range(.Cells(im * ind_vx, ch + 4), .Cells(im * ind_vx + 1, ch + 4)).MergeCells = True

                                .Cells(im * ind_vx, ch + 4).Font.Color = System.Drawing.Color.Black

                                .Cells(im * ind_vx, ch + 4).Font.Size = 9
                                .Cells(im * ind_vx, ch + 4).NumberFormat = "@"
                                .Cells(im * ind_vx, ch + 4).HorizontalAlignment = 3
                                .Cells(im * ind_vx, ch + 4) = "0-" & Trim(Str(Math.Abs(GR(im, ch, 1))))
                                Exit Sub
                            End If

                            ' Same text rules as the unmerged case with the first value 0, but
                            ' centred in one merged cell, and chet plays no part.
                            If GR(im, ch, 1) = 0 And GR(im, ch, 2) = 0 And GR(im, ch, 3) > 0 And GR(im, ch, 3) < 25 Then

                                .Range(.Cells(im * ind_vx, ch + 4), .Cells(im * ind_vx + 1, ch + 4)).MergeCells = True
                                If GR(im, ch, 3) = 20 And GR(im, ch, 5) = 1 Then
                                    .Cells(im * ind_vx, ch + 4).Font.Color = System.Drawing.Color.Red
                                Else

                                    .Cells(im * ind_vx, ch + 4).Font.Color = System.Drawing.Color.Black
                                End If

                                .Cells(im * ind_vx, ch + 4).Font.Size = 9
                                .Cells(im * ind_vx, ch + 4).NumberFormat = "@"
                                .Cells(im * ind_vx, ch + 4).HorizontalAlignment = 3
                                If iniB(8) = "0" Then
                                    If GR(im, ch, 3) = 24 Then
                                        .Cells(im * ind_vx, ch + 4) = ""
                                    Else
                                        .Cells(im * ind_vx, ch + 4) = Trim(Str(GR(im, ch, 3))) & "-0"
                                    End If
                                End If
                                If iniB(8) = "1" Then
                                    If GR(im, ch, 3) = 24 Then
                                        .Cells(im * ind_vx, ch + 4) = ""
                                    Else
                                        .Cells(im * ind_vx, ch + 4) = Trim(Str(GR(im, ch, 3))) & "-24"
                                    End If
                                End If
                                Exit Sub
                            End If

                            If GR(im, ch, 1) < 0 And GR(im, ch, 2) = 0 And GR(im, ch, 3) > 0 And GR(im, ch, 3) < 25 Then
                                .Range(.Cells(im * ind_vx, ch + 4), .Cells(im * ind_vx + 1, ch + 4)).MergeCells = True

                                .Cells(im * ind_vx, ch + 4).Font.Color = System.Drawing.Color.Black

                                .Cells(im * ind_vx, ch + 4).Font.Size = 9
                                .Cells(im * ind_vx, ch + 4).NumberFormat = "@"
                                .Cells(im * ind_vx, ch + 4).HorizontalAlignment = 3

                                ' DLINA5 holds the second line, built with the same iniB(8) rules.
                                ' It stays empty for a third value of 24 or for any iniB(8) other
                                ' than "0" or "1".
                                DLINA5 = ""
                                If iniB(8) = "0" Then
                                    If GR(im, ch, 3) = 24 Then
                                        DLINA5 = ""
                                    Else
                                        DLINA5 = Trim(Str(GR(im, ch, 3))) & "-0"
                                    End If
                                End If
                                If iniB(8) = "1" Then
                                    If GR(im, ch, 3) = 24 Then
                                        DLINA5 = ""
                                    Else
                                        DLINA5 = Trim(Str(GR(im, ch, 3))) & "-24"
                                    End If
                                End If
                                ' For -8 and 20 with iniB(8) "1", the cell holds "0-8", a line
                                ' feed, then "20-24".
                                .Cells(im * ind_vx, ch + 4) = "0-" & Trim(Str(Math.Abs(GR(im, ch, 1)))) & vbLf & DLINA5
                                ' The text is read back from the cell, so the length used for the
                                ' character range is that of the value Excel stored, not of the
                                ' string built above.
                                DLINA7 = .Cells(im * ind_vx, ch + 4).value
                                DLINA = Trim(DLINA7).Length
                                ' For "0-8", a line feed and "20-24", DLINA6 is 5 and DLINA is
                                ' 9. The colour covers characters 5 to 9, the second line,
                                ' because Characters counts from 1.
                                DLINA6 = DLINA5.Length
                                'если 7.2-20 то : вахтовик
                                With .Cells(im * ind_vx, ch + 4).Characters(Start:=DLINA - DLINA6 + 1, Length:=DLINA6).Font
                                    If GR(im, ch, 3) = 20 And GR(im, ch, 5) = 1 Then
                                        .color = System.Drawing.Color.Red
                                    Else
                                        .color = System.Drawing.Color.Black
                                    End If
                                End With
                                Exit Sub
                            End If
                        End If


                        If iniB(4) = "0" Then
                            ' Both parts are shown: a first value from 1 to 9, a second from 1 to
                            ' 12 and a third from 1 to 24. For example, 8, 12 and 20 give "8/12"
                            ' and "20-0". chet = 1 puts the slash text on top; otherwise it goes
                            ' below.
                            If GR(im, ch, 1) > 0 And GR(im, ch, 2) > 0 And GR(im, ch, 3) > 0 And GR(im, ch, 3) < 25 And GR(im, ch, 1) < 10 And GR(im, ch, 2) < 13 Then
                                If chet = 1 Then
                                    .Cells(im * ind_vx, ch + 4).Font.Color = System.Drawing.Color.Black

                                    .Cells(im * ind_vx, ch + 4).Font.Size = 9
                                    .Cells(im * ind_vx, ch + 4).NumberFormat = "@"
                                    .Cells(im * ind_vx, ch + 4).HorizontalAlignment = 2

                                    .Cells(im * ind_vx, ch + 4) = Trim(Str(GR(im, ch, 1))) & "/" & Trim(Str(GR(im, ch, 2)))

                                    .Cells(im * ind_vx + 1, ch + 4).Font.Color = System.Drawing.Color.Black

                                    .Cells(im * ind_vx + 1, ch + 4).Font.Size = 9
                                    .Cells(im * ind_vx + 1, ch + 4).NumberFormat = "@"
                                    .Cells(im * ind_vx + 1, ch + 4).HorizontalAlignment = 4

                                    If iniB(8) = "0" Then
                                        If GR(im, ch, 3) = 24 Then
                                            .Cells(im * ind_vx + 1, ch + 4) = ""
                                        Else
                                            .Cells(im * ind_vx + 1, ch + 4) = Trim(Str(GR(im, ch, 3))) & "-0"
                                        End If
                                    End If
                                    If iniB(8) = "1" Then
                                        If GR(im, ch, 3) = 24 Then
                                            .Cells(im * ind_vx + 1, ch + 4) = ""
                                        Else
                                            .Cells(im * ind_vx + 1, ch + 4) = Trim(Str(GR(im, ch, 3))) & "-24"
                                        End If
                                    End If
                                Else
                                    .Cells(im * ind_vx, ch + 4).Font.Color = System.Drawing.Color.Black

                                    .Cells(im * ind_vx, ch + 4).Font.Size = 9
                                    .Cells(im * ind_vx, ch + 4).NumberFormat = "@"
                                    .Cells(im * ind_vx, ch + 4).HorizontalAlignment = 4

                                    If iniB(8) = "0" Then
                                        If GR(im, ch, 3) = 24 Then
                                            .Cells(im * ind_vx, ch + 4) = ""
                                        Else
                                            .Cells(im * ind_vx, ch + 4) = Trim(Str(GR(im, ch, 3))) & "-0"
                                        End If
                                    End If
                                    If iniB(8) = "1" Then
                                        If GR(im, ch, 3) = 24 Then
                                            .Cells(im * ind_vx, ch + 4) = ""
                                        Else
                                            .Cells(im * ind_vx, ch + 4) = Trim(Str(GR(im, ch, 3))) & "-24"
                                        End If
                                    End If

                                    .Cells(im * ind_vx + 1, ch + 4).Font.Color = System.Drawing.Color.Black

                                    .Cells(im * ind_vx + 1, ch + 4).Font.Size = 9
                                    .Cells(im * ind_vx + 1, ch + 4).NumberFormat = "@"
                                    .Cells(im * ind_vx + 1, ch + 4).HorizontalAlignment = 2

                                    .Cells(im * ind_vx + 1, ch + 4) = Trim(Str(GR(im, ch, 1))) & "/" & Trim(Str(GR(im, ch, 2)))
                                End If
                                Exit Sub
                            End If
                        End If

                        If iniB(4) = "1" Then
                            ' Merged version of the case above, for example "8/12", a line feed,
                            ' then "20-24". Unlike the merged "0-N" case, no part of the text is
                            ' coloured red.
                            If GR(im, ch, 1) > 0 And GR(im, ch, 2) > 0 And GR(im, ch, 3) > 0 And GR(im, ch, 3) < 25 And GR(im, ch, 1) < 10 And GR(im, ch, 2) < 13 Then
                                .Range(.Cells(im * ind_vx, ch + 4), .Cells(im * ind_vx + 1, ch + 4)).MergeCells = True

                                .Cells(im * ind_vx, ch + 4).Font.Color = System.Drawing.Color.Black

                                .Cells(im * ind_vx, ch + 4).Font.Size = 9
                                .Cells(im * ind_vx, ch + 4).NumberFormat = "@"
                                .Cells(im * ind_vx, ch + 4).HorizontalAlignment = 3

                                DLINA_9 = ""
                                If iniB(8) = "0" Then
                                    If GR(im, ch, 3) = 24 Then
                                        DLINA_9 = ""
                                    Else
                                        DLINA_9 = Trim(Str(GR(im, ch, 3))) & "-0"
                                    End If
                                End If
                                If iniB(8) = "1" Then
                                    If GR(im, ch, 3) = 24 Then
                                        DLINA_9 = ""
                                    Else
                                        DLINA_9 = Trim(Str(GR(im, ch, 3))) & "-24"
                                    End If
                                End If
                                .Cells(im * ind_vx, ch + 4) = Trim(Str(GR(im, ch, 1))) & "/" & Trim(Str(GR(im, ch, 2))) & vbLf & DLINA_9
                                Exit Sub
                            End If
                        End If

                        'кодировка ниже правильная
                        If GR(im, ch, 1) = 0 And GR(im, ch, 2) = 0 And GR(im, ch, 3) = 0 And GR(im, ch, 5) = 0 Then 'граф нормально заполнен
                            ' Reached for either iniB(4) value when the first three values are all
                            ' 0. A fifth value of 0 gives a blue "В", and 1 (tested next) gives
                            ' "НВ". Any other fifth value falls on to the tests further down.
                            .Cells(im * ind_vx, ch + 4).Font.Size = 9
                            .Cells(im * ind_vx, ch + 4).Font.Color = System.Drawing.Color.Blue


                            .Range(.Cells(im * ind_vx, ch + 4), .Cells(im * ind_vx + 1, ch + 4)).MergeCells = True

                            .Cells(im * ind_vx, ch + 4).HorizontalAlignment = 3
                            .Cells(im * ind_vx, ch + 4) = "В"
                        Else
                            If GR(im, ch, 1) = 0 And GR(im, ch, 2) = 0 And GR(im, ch, 3) = 0 And GR(im, ch, 5) = 1 Then 'граф нормально заполнен
                                .Cells(im * ind_vx, ch + 4).Font.Size = 9
                                .Cells(im * ind_vx, ch + 4).Font.Color = System.Drawing.Color.Blue


                                .Range(.Cells(im * ind_vx, ch + 4), .Cells(im * ind_vx + 1, ch + 4)).MergeCells = True

                                .Cells(im * ind_vx, ch + 4).HorizontalAlignment = 3
                                .Cells(im * ind_vx, ch + 4) = "НВ"

                            Else
                                ' Only the 50 and 51 days, each also with 24 as its third
                                ' value, get "OT".
                                If GR(im, ch, 1) = 50 And GR(im, ch, 2) = 50 And (GR(im, ch, 3) = 50 Or GR(im, ch, 3) = 24) Or GR(im, ch, 1) = 51 And GR(im, ch, 2) = 51 And (GR(im, ch, 3) = 51 Or GR(im, ch, 3) = 24) Then 'граф нормально заполнен
                                    .Cells(im * ind_vx, ch + 4).Font.Size = 9
                                    .Cells(im * ind_vx, ch + 4).Font.Color = System.Drawing.Color.DarkBlue


                                    .Range(.Cells(im * ind_vx, ch + 4), .Cells(im * ind_vx + 1, ch + 4)).MergeCells = True

                                    .Cells(im * ind_vx, ch + 4).HorizontalAlignment = 3
                                    .Cells(im * ind_vx, ch + 4) = "OT"
                                Else
                                    ' Each of these codes needs all three values equal: 52 gives a
                                    ' grey "ПК", 55 a grey "У" and 54 a green "MК". When no case
                                    ' in the chain matches, the day cell keeps its earlier content
                                    ' and only the borders drawn above change.
                                    If GR(im, ch, 1) = 52 And GR(im, ch, 2) = 52 And GR(im, ch, 3) = 52 Then 'граф нормально заполнен
                                        .Cells(im * ind_vx, ch + 4).Font.Size = 9

                                        .Cells(im * ind_vx, ch + 4).Font.Color = System.Drawing.Color.Gray


                                        .Range(.Cells(im * ind_vx, ch + 4), .Cells(im * ind_vx + 1, ch + 4)).MergeCells = True

                                        .Cells(im * ind_vx, ch + 4).HorizontalAlignment = 3
                                        .Cells(im * ind_vx, ch + 4) = "ПК"
                                    Else
                                        If GR(im, ch, 1) = 55 And GR(im, ch, 2) = 55 And GR(im, ch, 3) = 55 Then 'граф нормально заполнен
                                            .Cells(im * ind_vx, ch + 4).Font.Size = 9
                                            .Cells(im * ind_vx, ch + 4).Font.Color = System.Drawing.Color.Gray


                                            .Range(.Cells(im * ind_vx, ch + 4), .Cells(im * ind_vx + 1, ch + 4)).MergeCells = True

                                            .Cells(im * ind_vx, ch + 4).HorizontalAlignment = 3
                                            .Cells(im * ind_vx, ch + 4) = "У"
                                        Else
                                            If GR(im, ch, 1) = 54 And GR(im, ch, 2) = 54 And GR(im, ch, 3) = 54 Then 'граф нормально заполнен
                                                .Cells(im * ind_vx, ch + 4).Font.Size = 9
                                                .Cells(im * ind_vx, ch + 4).Font.Color = System.Drawing.Color.Green


                                                .Range(.Cells(im * ind_vx, ch + 4), .Cells(im * ind_vx + 1, ch + 4)).MergeCells = True

                                                .Cells(im * ind_vx, ch + 4).HorizontalAlignment = 3
                                                .Cells(im * ind_vx, ch + 4) = "MК"
                                            Else
                                                If GR(im, ch, 4) = 53 Then 'граф нормально заполнен
                                                    .Cells(im * ind_vx, ch + 4).Font.Size = 9
                                                    .Cells(im * ind_vx, ch + 4).Font.Color = System.Drawing.Color.Brown


                                                    .Range(.Cells(im * ind_vx, ch + 4), .Cells(im * ind_vx + 1, ch + 4)).MergeCells = True

                                                    .Cells(im * ind_vx, ch + 4).HorizontalAlignment = 3
                                                    .Cells(im * ind_vx, ch + 4) = "Б"
                                                End If
                                            End If
                                        End If
                                    End If
                                End If
                            End If
                        End If

                    End If

                End If

            End If
        End With
    End Sub
End Class
