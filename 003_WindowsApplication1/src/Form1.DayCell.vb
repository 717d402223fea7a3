' Draws one entry's block in the Excel worksheet held by xlSheet. VIEW_WORD places entry im at row
' im * 2, or im * 4 when iniB(6) is "1", outlines the cells at column ch, and writes im and BD_RU
' text into the leading columns. When BD_RU column 1 holds the word for vacancy, the block's rows
' are shrunk and nothing further is written. Otherwise columns 36 and 37 are filled from GR
' columns 32 and 33. The GR values at column ch are then decoded into a short text, font size,
' colour, alignment and row placement for the cell at column ch + 4. The routine assigns none of
' im, ch, b, KOL, chet or iniB itself, and it calls CHET_NOCHET5 before any cell is written.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Takes no arguments and works only from form fields (im, ch, chet, b, KOL, GR, BD_RU, iniB),
    ''' so these must be set before each call. One call writes the block for one im and, unless ch
    ''' exceeds b, one value cell derived from column ch.
    ''' </summary>
    Private Sub VIEW_WORD()
        Dim im_ As Short
        Dim chet5 As Short
        Dim SL As String
        Dim BDD As String
        ' Row stride per entry: entry im starts at row im * im_. With stride 2, entry 3 uses rows
        ' 6 and 7. When iniB(6) is "1" the stride is 4, so entry 3 uses rows 12 to 15, and the two
        ' extra rows get their own heights and borders below.
        im_ = 2

        If iniB(6) = "1" Then
            im_ = 4
        End If
        With xlSheet
            ' Called before any cell is written; chet is read only after this call returns.
            CHET_NOCHET5()
            ' Borders(1) to (4) are the left, right, top and bottom edges, and LineStyle 1 is a
            ' continuous line. The upper cell therefore gets top, right and left, and the lower
            ' cell right, left and bottom, framing the two rows at column ch as one box with no
            ' line between them.
            .cells(im * im_, ch).borders(3).LineStyle = 1
            .cells(im * im_, ch).borders(2).LineStyle = 1
            .cells(im * im_, ch).borders(1).LineStyle = 1
            .cells(im * im_ + 1, ch).borders(2).LineStyle = 1
            .cells(im * im_ + 1, ch).borders(1).LineStyle = 1
            .cells(im * im_ + 1, ch).borders(4).LineStyle = 1

            'начало
            If BD_RU(im, 1) = "Вакансия" Or BD_RU(im, 1) = "вакансия" Or BD_RU(im, 1) = "ВАКАНСИЯ" Then
                ' Height 11 keeps the text row, while 0.75 all but hides the second row, so a
                ' vacancy occupies a single visible line.
                .rows(im * im_).RowHeight = 11
                .rows(im * im_ + 1).RowHeight = 0.75


                ' In four-row layout the two spacer rows are shrunk as well, except when im equals
                ' KOL, whose spacer rows keep their heights.
                If im_ = 4 And Not im = KOL Then
                    .rows(im * im_ + 2).RowHeight = 0.7
                    .rows(im * im_ + 3).RowHeight = 5
                End If

                ' A vacancy fills only columns 1, 2 and 4. Column 3, the summary columns 36 and
                ' 37, and the value cell at ch + 4 stay untouched.
                .cells(im * im_, 1) = im
                .cells(im * im_, 2) = BD_RU(im, 1)
                'прочерк в улице
                .cells(im * im_, 4) = BD_RU(im, 10)

                ' Here the spacer rows get only right and left edges, with a theme colour on the
                ' right edge and no bottom edge, unlike the non-vacancy branch below.
                If iniB(6) = "1" Then
                    .cells(im * im_ + 2, ch).borders(2).ThemeColor = 1
                    .cells(im * im_ + 2, ch).borders(2).LineStyle = 1
                    .cells(im * im_ + 2, ch).borders(1).LineStyle = 1

                    .cells(im * im_ + 3, ch).borders(2).LineStyle = 1
                    .cells(im * im_ + 3, ch).borders(1).LineStyle = 1
                End If
            Else
                ' For non-vacancy entries in four-row layout, the frame extends through both
                ' spacer rows with left, right and bottom edges; row heights are not changed in
                ' this branch.
                If iniB(6) = "1" Then
                    .cells(im * im_ + 2, ch).borders(2).LineStyle = 1
                    .cells(im * im_ + 2, ch).borders(1).LineStyle = 1

                    .cells(im * im_ + 3, ch).borders(2).LineStyle = 1
                    .cells(im * im_ + 3, ch).borders(1).LineStyle = 1

                    .cells(im * im_ + 2, ch).borders(4).LineStyle = 1
                    .cells(im * im_ + 3, ch).borders(4).LineStyle = 1
                End If

                .cells(im * im_, 1) = im

                .cells(im * im_, 2) = BD_RU(im, 1)


                'группа по заполнению первой страницы
                .cells(im * im_, 3) = BD_RU(im, 5)



                'прочерк в улице
                .cells(im * im_, 4) = BD_RU(im, 10)

                'признак второй страницы
                .cells(im * im_, 36) = Str(GR(im, 32, 1))
                ' Column 36 shows Str of GR(im, 32, 1) on the upper row. The lower row shows Str
                ' of GR(im, 32, 4), or a dash when that value is 0. Str puts a leading space
                ' before a non-negative number, so 5 becomes " 5".
                If GR(im, 32, 4) = 0 Then
                    SL = "-"
                Else
                    SL = Str(GR(im, 32, 4))
                End If

                .cells(im * im_ + 1, 36) = SL
                ' Column 37 shows GR(im, 33, 2) with the suffix "н" above GR(im, 32, 2) with "ч".
                ' For 160 and 8 the cells read " 160н" and " 8ч" because of Str's leading space.
                .cells(im * im_, 37) = Str(GR(im, 33, 2)) + "н"
                .cells(im * im_ + 1, 37) = Str(GR(im, 32, 2)) + "ч"
                ' When ch exceeds b the call ends here. Columns 1 to 4 and 36 to 37 and the
                ' borders at column ch are already written, but nothing goes into column ch + 4.
                If ch > b Then Exit Sub
                'начертание содержания 
                If GR(im, ch, 4) = 53 Then
                    'полужирный
                    .cells(im * im_, ch + 4).Font.Color = Color.Brown
                    ' Merging the two rows makes one tall cell that displays its top-left value,
                    ' so the text is written to the upper row only.
                    .range(.cells(im * im_, ch + 4), .cells(im * im_ + 1, ch + 4)).MergeCells = True

                    .cells(im * im_, ch + 4) = "Б"
                Else
                    ' Pattern: first value 1 to 49, second above 10 and below 50, third 0. The
                    ' first value goes on the upper row and the second on the lower, both in one
                    ' colour. The colour is red only when the second is 20 and the fifth is 1.
                    If ((GR(im, ch, 1) > 0 And GR(im, ch, 1) < 50) And (GR(im, ch, 2) > 10 And GR(im, ch, 2) < 50)) And GR(im, ch, 3) = 0 Then
                        If GR(im, ch, 2) = 20 And GR(im, ch, 5) = 1 Then
                            .cells(im * im_, ch + 4).Font.Color = Color.Red
                            .cells(im * im_ + 1, ch + 4).Font.Color = Color.Red
                        Else
                            .cells(im * im_, ch + 4).Font.Color = Color.Black
                            .cells(im * im_ + 1, ch + 4).Font.Color = Color.Black
                        End If
                        .cells(im * im_, ch + 4).HorizontalAlignment = 3
                        .cells(im * im_ + 1, ch + 4).HorizontalAlignment = 3
                        ' Two spaces plus Str's own leading space pad the number, so 8 becomes "
                        ' 8".
                        .cells(im * im_, ch + 4) = "  " & Str(GR(im, ch, 1))
                        ' The second value is made into text only to measure its length. Integers
                        ' here (11 to 49) have two characters and print unchanged. A fractional
                        ' value such as 12.5 has four, so it appears in font size 7, cut to its
                        ' first four characters. A length below 2 cannot arise, since the value is
                        ' above 10.
                        SL = GR(im, ch, 2)
                        chet5 = Len(SL)
                        If chet5 = 2 Then
                            .cells(im * im_ + 1, ch + 4) = Str(GR(im, ch, 2))
                        End If
                        If chet5 > 2 Then
                            .cells(im * im_ + 1, ch + 4).Font.Size = 7
                            .cells(im * im_ + 1, ch + 4) = Strings.Left(Trim(Str(GR(im, ch, 2))), 4)
                        End If
                    Else
                        ' The test above already takes second values above 10 under the same first
                        ' and third conditions. This branch therefore catches only second values
                        ' above 9 and at most 10, which for integers means 10. With first 8 and
                        ' second 10, the single cell reads " 8- 10".
                        If ((GR(im, ch, 1) > 0 And GR(im, ch, 1) < 50) And (GR(im, ch, 2) > 9 And GR(im, ch, 2) < 12)) And GR(im, ch, 3) = 0 Then

                            ' chet = 1 puts the text on the upper row and any other value puts it
                            ' on the lower; the next pattern uses the same rule.
                            If chet = 1 Then
                                .cells(im * im_, ch + 4).Font.Color = Color.Black
                                .cells(im * im_, ch + 4).Font.Size = 6
                                .cells(im * im_, ch + 4).HorizontalAlignment = 3
                                .cells(im * im_, ch + 4) = Str(GR(im, ch, 1)) & "-" & Str(GR(im, ch, 2))
                            Else
                                .cells(im * im_ + 1, ch + 4).Font.Color = Color.Black
                                .cells(im * im_ + 1, ch + 4).Font.Size = 6
                                .cells(im * im_ + 1, ch + 4).HorizontalAlignment = 3
                                .cells(im * im_ + 1, ch + 4) = Str(GR(im, ch, 1)) & "-" & Str(GR(im, ch, 2))
                            End If

                        Else
                            ' A negative first value with second and third at 0 is shown alone in
                            ' font 8. Str adds no leading space to a negative, so -3 prints as
                            ' "-3".
                            If (GR(im, ch, 1) < 0 And GR(im, ch, 2) = 0 And GR(im, ch, 3) = 0) Then

                                If chet = 1 Then
                                    .cells(im * im_, ch + 4).Font.Color = Color.Black
                                    .cells(im * im_, ch + 4).Font.Size = 8
                                    .cells(im * im_, ch + 4).HorizontalAlignment = 2
                                    .cells(im * im_, ch + 4) = Str(GR(im, ch, 1))
                                Else
                                    .cells(im * im_ + 1, ch + 4).Font.Color = Color.Black
                                    .cells(im * im_ + 1, ch + 4).Font.Size = 8
                                    .cells(im * im_ + 1, ch + 4).HorizontalAlignment = 2
                                    .cells(im * im_ + 1, ch + 4) = Str(GR(im, ch, 1))
                                End If

                            Else
                                ' Placement is reversed here: chet = 2 selects the upper row and
                                ' any other value the lower. The third value appears in font 8,
                                ' red when it is 20 and the fifth value is 1, and 24 prints as
                                ' "0".
                                If (GR(im, ch, 1) = 0 And GR(im, ch, 2) = 0 And (GR(im, ch, 3) > 0 And GR(im, ch, 3) < 25)) Then

                                    If chet = 2 Then

                                        If ((GR(im, ch, 3) = 20) And (GR(im, ch, 5) = 1)) Then
                                            .cells(im * im_, ch + 4).Font.Color = Color.Red
                                        Else
                                            .cells(im * im_, ch + 4).Font.Color = Color.Black
                                        End If
                                        .cells(im * im_, ch + 4).Font.Size = 8
                                        .cells(im * im_, ch + 4).HorizontalAlignment = 4

                                        If GR(im, ch, 3) = 24 Then
                                            .cells(im * im_, ch + 4) = "0"
                                        Else
                                            .cells(im * im_, ch + 4) = Str(GR(im, ch, 3))
                                        End If
                                    Else
                                        If ((GR(im, ch, 3) = 20) And (GR(im, ch, 5) = 1)) Then
                                            .cells(im * im_ + 1, ch + 4).Font.Color = Color.Red
                                        Else
                                            .cells(im * im_ + 1, ch + 4).Font.Color = Color.Black
                                        End If
                                        .cells(im * im_ + 1, ch + 4).Font.Size = 8
                                        .cells(im * im_ + 1, ch + 4).HorizontalAlignment = 4

                                        If GR(im, ch, 3) = 24 Then
                                            .cells(im * im_ + 1, ch + 4) = "0"
                                        Else
                                            .cells(im * im_ + 1, ch + 4) = Str(GR(im, ch, 3))
                                        End If
                                    End If
                                Else
                                    ' A negative first value with a third value of 1 to 24 fills
                                    ' both rows. With chet = 1 the negative goes above and the
                                    ' third value below; otherwise the order swaps. Only the cell
                                    ' holding the third value can turn red, and 24 still prints as
                                    ' "0".
                                    If (GR(im, ch, 1) < 0 And GR(im, ch, 2) = 0 And (GR(im, ch, 3) > 0 And GR(im, ch, 3) < 25)) Then

                                        If chet = 1 Then
                                            .cells(im * im_, ch + 4).Font.Color = Color.Black
                                            .cells(im * im_, ch + 4).Font.Size = 8
                                            .cells(im * im_, ch + 4).HorizontalAlignment = 2
                                            .cells(im * im_, ch + 4) = Str(GR(im, ch, 1))

                                            If ((GR(im, ch, 3) = 20) And (GR(im, ch, 5) = 1)) Then
                                                .cells(im * im_ + 1, ch + 4).Font.Color = Color.Red
                                            Else
                                                .cells(im * im_ + 1, ch + 4).Font.Color = Color.Black
                                            End If
                                            .cells(im * im_ + 1, ch + 4).Font.Size = 8
                                            .cells(im * im_ + 1, ch + 4).HorizontalAlignment = 4

                                            If GR(im, ch, 3) = 24 Then
                                                .cells(im * im_ + 1, ch + 4) = "0"
                                            Else
                                                .cells(im * im_ + 1, ch + 4) = Str(GR(im, ch, 3))
                                            End If
                                        Else

                                            If ((GR(im, ch, 3) = 20) And (GR(im, ch, 5) = 1)) Then
                                                .cells(im * im_, ch + 4).Font.Color = Color.Red
                                            Else
                                                .cells(im * im_, ch + 4).Font.Color = Color.Black
                                            End If
                                            .cells(im * im_, ch + 4).Font.Size = 8
                                            .cells(im * im_, ch + 4).HorizontalAlignment = 4

                                            If GR(im, ch, 3) = 24 Then
                                                .cells(im * im_, ch + 4) = "0"
                                            Else
                                                .cells(im * im_, ch + 4) = Str(GR(im, ch, 3))
                                            End If
                                            .cells(im * im_ + 1, ch + 4).Font.Color = Color.Black
                                            .cells(im * im_ + 1, ch + 4).Font.Size = 8
                                            .cells(im * im_ + 1, ch + 4).HorizontalAlignment = 2
                                            .cells(im * im_ + 1, ch + 4) = Str(GR(im, ch, 1))
                                        End If
                                    Else
                                        ' First 1 to 9, second 1 to 12 and third 1 to 24 put
                                        ' "first-second" in font 6 on one row and the third value
                                        ' in font 8 on the other. chet = 1 puts the pair above.
                                        ' For 3, 7 and 24 the rows read " 3- 7" and "0".
                                        If (GR(im, ch, 1) > 0 And GR(im, ch, 2) > 0 And (GR(im, ch, 3) > 0 And GR(im, ch, 3) < 25)) And (GR(im, ch, 1) < 10 And GR(im, ch, 2) < 13) Then

                                            If chet = 1 Then
                                                .cells(im * im_, ch + 4).Font.Color = Color.Black
                                                .cells(im * im_, ch + 4).Font.Size = 6
                                                .cells(im * im_, ch + 4).HorizontalAlignment = 2
                                                .cells(im * im_, ch + 4) = Str(GR(im, ch, 1)) & "-" & Str(GR(im, ch, 2))

                                                .cells(im * im_ + 1, ch + 4).Font.Color = Color.Black
                                                .cells(im * im_ + 1, ch + 4).Font.Size = 8
                                                .cells(im * im_ + 1, ch + 4).HorizontalAlignment = 4

                                                If GR(im, ch, 3) = 24 Then
                                                    .cells(im * im_ + 1, ch + 4) = "0"
                                                Else
                                                    .cells(im * im_ + 1, ch + 4) = Str(GR(im, ch, 3))
                                                End If
                                            Else
                                                .cells(im * im_, ch + 4).Font.Color = Color.Black
                                                .cells(im * im_, ch + 4).Font.Size = 8
                                                .cells(im * im_, ch + 4).HorizontalAlignment = 4

                                                If GR(im, ch, 3) = 24 Then
                                                    .cells(im * im_, ch + 4) = "0"
                                                Else
                                                    .cells(im * im_, ch + 4) = Str(GR(im, ch, 3))
                                                End If

                                                .cells(im * im_ + 1, ch + 4).Font.Color = Color.Black
                                                .cells(im * im_ + 1, ch + 4).Font.Size = 6
                                                .cells(im * im_ + 1, ch + 4).HorizontalAlignment = 2
                                                .cells(im * im_ + 1, ch + 4) = Str(GR(im, ch, 1)) & "-" & Str(GR(im, ch, 2))

                                            End If
                                        Else
                                            ' When the first three values are all 0, the result is
                                            ' a merged blue cell: "В" when the fifth value is 0,
                                            ' "НВ" when it is 1. Any other fifth value leaves the
                                            ' cell unwritten.
                                            If (GR(im, ch, 1) = 0 And GR(im, ch, 2) = 0 And GR(im, ch, 3) = 0 And GR(im, ch, 5) = 0) Then

                                                'общий текст
                                                .cells(im * im_, ch + 4).Font.Size = 8.25
                                                .cells(im * im_, ch + 4).Font.Color = Color.Blue

                                                .range(.cells(im * im_, ch + 4), .cells(im * im_ + 1, ch + 4)).MergeCells = True

                                                .cells(im * im_, ch + 4).HorizontalAlignment = 3
                                                .cells(im * im_, ch + 4) = "В"

                                            Else
                                                If (GR(im, ch, 1) = 0 And GR(im, ch, 2) = 0 And GR(im, ch, 3) = 0 And GR(im, ch, 5) = 1) Then

                                                    .cells(im * im_, ch + 4).Font.Size = 8.25
                                                    .cells(im * im_, ch + 4).Font.Color = Color.Blue

                                                    .range(.cells(im * im_, ch + 4), .cells(im * im_ + 1, ch + 4)).MergeCells = True

                                                    .cells(im * im_, ch + 4).HorizontalAlignment = 3
                                                    .cells(im * im_, ch + 4) = "НВ"

                                                Else
                                                    ' Only the 50 and 51 days, each also with 24 as its
                                                    ' third value, get "OT".
                                                    If ((GR(im, ch, 1) = 50 And GR(im, ch, 2) = 50 And (GR(im, ch, 3) = 50 Or GR(im, ch, 3) = 24)) Or (GR(im, ch, 1) = 51 And GR(im, ch, 2) = 51 And (GR(im, ch, 3) = 51 Or GR(im, ch, 3) = 24))) Then

                                                        .cells(im * im_, ch + 4).Font.Size = 8
                                                        .cells(im * im_, ch + 4).Font.Color = Color.Aqua

                                                        .range(.cells(im * im_, ch + 4), .cells(im * im_ + 1, ch + 4)).MergeCells = True
                                                        .cells(im * im_, ch + 4).HorizontalAlignment = 3
                                                        .cells(im * im_, ch + 4) = "OT"
                                                    Else
                                                        ' Codes 52, 55 and 54 each need the same number in
                                                        ' all of the first three values and give merged
                                                        ' green cells "ПК", "У" and "MК". Unlike 50 and 51,
                                                        ' a third value of 24 is not accepted, so 52, 52, 24
                                                        ' leaves the cell unwritten.
                                                        If GR(im, ch, 1) = 52 And GR(im, ch, 2) = 52 And GR(im, ch, 3) = 52 Then

                                                            .cells(im * im_, ch + 4).Font.Size = 8
                                                            .cells(im * im_, ch + 4).Font.Color = Color.Green

                                                            .range(.cells(im * im_, ch + 4), .cells(im * im_ + 1, ch + 4)).MergeCells = True
                                                            .cells(im * im_, ch + 4).HorizontalAlignment = 3
                                                            .cells(im * im_, ch + 4) = "ПК"
                                                        Else


                                                            If GR(im, ch, 1) = 55 And GR(im, ch, 2) = 55 And GR(im, ch, 3) = 55 Then

                                                                .cells(im * im_, ch + 4).Font.Size = 8
                                                                .cells(im * im_, ch + 4).Font.Color = Color.Green

                                                                .range(.cells(im * im_, ch + 4), .cells(im * im_ + 1, ch + 4)).MergeCells = True
                                                                .cells(im * im_, ch + 4).HorizontalAlignment = 3
                                                                .cells(im * im_, ch + 4) = "У"
                                                            Else

                                                                If GR(im, ch, 1) = 54 And GR(im, ch, 2) = 54 And GR(im, ch, 3) = 54 Then

                                                                    .cells(im * im_, ch + 4).Font.Size = 8
                                                                    .cells(im * im_, ch + 4).Font.Color = Color.Green

                                                                    .range(.cells(im * im_, ch + 4), .cells(im * im_ + 1, ch + 4)).MergeCells = True
                                                                    .cells(im * im_, ch + 4).HorizontalAlignment = 3
                                                                    .cells(im * im_, ch + 4) = "MК"
                                                                Else

                                                                    If GR(im, ch, 4) = 53 Then
                                                                        'полужирный
                                                                        .cells(im * im_, ch + 4).Font.Size = 8
                                                                        .cells(im * im_, ch + 4).Font.Color = Color.Brown
                                                                        .range(.cells(im * im_, ch + 4), .cells(im * im_ + 1, ch + 4)).MergeCells = True
                                                                        .cells(im * im_, ch + 4).HorizontalAlignment = 3
                                                                        .cells(im * im_, ch + 4) = "Б"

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
                            End If
                        End If
                    End If
                End If
            End If
        End With


    End Sub


End Class
