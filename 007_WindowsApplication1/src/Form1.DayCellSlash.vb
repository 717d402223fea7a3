' Draws one employee's block and one day cell of a schedule worksheet held in xlSheet through
' Excel automation. VIEW_WORD_slesh1 reads shared form state: the employee index im, the day index
' ch, the day limit b, the settings in iniB, the text record BD_RU and the numeric array GR. It
' writes borders, row heights, header text and the day's value. Each employee owns coll
' consecutive rows starting at im*coll. The day value goes in sheet column ch+4, either split
' between the block's first two rows or merged across them, depending on iniB(4). CHET_NOCHET5 is
' called before anything is drawn, and chet then picks the upper or lower row in split mode.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Handles one im/ch pair per call. The header columns (1–4, 36, 37) and row heights are
    ''' rewritten on every call, whatever ch is. Rows: with coll=2 and im=3 the block is rows 6–7;
    ''' with coll=4 it is rows 12–15. The day value is found by testing GR(im, ch, 1..5) against a
    ''' chain of cases. Most cases end with Exit Sub, so no later case can overwrite the cell.
    ''' </summary>
    Private Sub VIEW_WORD_slesh1()
        ' coll is the number of sheet rows per employee: 2 by default, 4 when iniB(6) is "1",
        ' which adds two more bordered rows under each block.
        Dim coll As Short = 2
        If iniB(6) = "1" Then coll = 4
        Dim sto_obed As String = ""
        Dim dlina_e As Short
        Dim znach As String
        Dim dlina_str As Short
        Dim sDSDS As String
        Dim REZ As String
        Dim REZL As Short
        Dim FRL As Short
        Dim FR As String
        Dim REZ1 As String
        With xlSheet
            ' Called before any cell is written. chet, which later decides the upper or lower row
            ' in split mode, is not assigned anywhere in this method.
            CHET_NOCHET5()
            ' LineStyle 1 is a continuous line. Indices 1 and 2 go on both rows of the day column,
            ' index 3 only on the first row and index 4 only on the second, so the pair is
            ' outlined as one unit.
            With .Cells(im * coll, ch).Borders(3)
                .LineStyle = 1
            End With
            With .Cells(im * coll, ch).Borders(2)
                .LineStyle = 1
            End With
            With .Cells(im * coll, ch).Borders(1)
                .LineStyle = 1
            End With
            With .Cells(im * coll + 1, ch).Borders(2)
                .LineStyle = 1
            End With
            With .Cells(im * coll + 1, ch).Borders(1)
                .LineStyle = 1
            End With
            With .Cells(im * coll + 1, ch).Borders(4)
                .LineStyle = 1
            End With

            ' The vacancy test accepts exactly three spellings of the same word in column 1; any
            ' other letter case takes the normal branch. Vacant rows get height 0, which hides
            ' them, though their text is still written. This branch never reaches the day-value
            ' code, so a vacant row shows nothing from GR.
            If BD_RU(im, 1) = "Вакансия" Or BD_RU(im, 1) = "вакансия" Or BD_RU(im, 1) = "ВАКАНСИЯ" Then
                .Rows(im * coll).RowHeight = 0
                .Rows(im * coll + 1).RowHeight = 0
                ' In the four-row layout the two extra rows are hidden as well, except when im
                ' equals KOL; then only the first two rows are hidden.
                If coll = 4 And im <> KOL Then
                    .Rows(im * coll + 2).RowHeight = 0
                    .Rows(im * coll + 3).RowHeight = 0
                End If
                ' Column 1 gets the index im. Column 2 gets BD_RU column 50, with column 12
                ' appended after a space when column 10 is "ШМ".
                .Cells(im * coll, 1) = im
                .Cells(im * coll, 2).WrapText = True
                If BD_RU(im, 10) = "ШМ" Then
                    .Cells(im * coll, 2) = BD_RU(im, 50) & " " & BD_RU(im, 12)
                Else
                    .Cells(im * coll, 2) = BD_RU(im, 50)
                End If

                .Cells(im * coll, 3).WrapText = True
                .Cells(im * coll, 3) = BD_RU(im, 1)
                .Cells(im * coll, 4).WrapText = True
                .Cells(im * coll, 4).VerticalAlignment = 1
                ' Column 4 holds the fixed two-line label with a trailing line feed, using
                ' vertical alignment 1.
                .Cells(im * coll, 4) = "начало/" & vbLf & "окончание" & vbLf
                ' For a vacancy in the four-row layout the extra rows get border indices 1 and 2
                ' only. ThemeColor is set on index 2 before its line style.
                If iniB(6) = "1" Then
                    With .Cells(im * coll + 2, ch).Borders(2)
                        .ThemeColor = 1
                    End With
                    With .Cells(im * coll + 2, ch).Borders(2)
                        .LineStyle = 1
                    End With
                    With .Cells(im * coll + 2, ch).Borders(1)
                        .LineStyle = 1
                    End With
                    With .Cells(im * coll + 3, ch).Borders(2)
                        .LineStyle = 1
                    End With
                    With .Cells(im * coll + 3, ch).Borders(1)
                        .LineStyle = 1
                    End With
                End If
            Else
                ' For a filled row in the four-row layout, each of the two extra rows gets border
                ' indices 1, 2 and 4.
                If iniB(6) = "1" Then
                    With .Cells(im * coll + 2, ch).Borders(2)
                        .LineStyle = 1
                    End With
                    With .Cells(im * coll + 2, ch).Borders(1)
                        .LineStyle = 1
                    End With
                    With .Cells(im * coll + 3, ch).Borders(2)
                        .LineStyle = 1
                    End With
                    With .Cells(im * coll + 3, ch).Borders(1)
                        .LineStyle = 1
                    End With
                    With .Cells(im * coll + 2, ch).Borders(4)
                        .LineStyle = 1
                    End With
                    With .Cells(im * coll + 3, ch).Borders(4)
                        .LineStyle = 1
                    End With
                End If
                .Cells(im * coll, 1) = im

                .Cells(im * coll, 2).WrapText = True
                ' Row height depends on column 10: 32 for "ШМ", whose column 2 carries two values,
                ' and 15 otherwise. Only the first three rows of the block are sized, so with
                ' coll=4 the fourth row keeps its existing height.
                If BD_RU(im, 10) = "ШМ" Then
                    .Rows(im * coll).RowHeight = 32
                    .Rows(im * coll + 1).RowHeight = 32
                    .Rows(im * coll + 2).RowHeight = 32
                    .Cells(im * coll, 2) = BD_RU(im, 50) & " " & BD_RU(im, 12)
                    ' sto_obed becomes the third line of column 3. It is column 51 for "ШМ", for
                    ' "ШНС", and for "ШН" when column 21 is "0". For "ШН" with column 21 "1" it is
                    ' column 51, " -", then column 52. Any other column 10 value leaves it empty.
                    sto_obed = BD_RU(im, 51)
                Else
                    .Rows(im * coll).RowHeight = 15
                    .Rows(im * coll + 1).RowHeight = 15
                    .Rows(im * coll + 2).RowHeight = 15
                    .Cells(im * coll, 2) = BD_RU(im, 50)
                    If BD_RU(im, 10) = "ШНС" Then sto_obed = BD_RU(im, 51)
                    If BD_RU(im, 10) = "ШН" And BD_RU(im, 21) = "0" Then sto_obed = BD_RU(im, 51)
                    If BD_RU(im, 10) = "ШН" And BD_RU(im, 21) = "1" Then sto_obed = BD_RU(im, 51) & " -" & BD_RU(im, 52)
                End If


                .Cells(im * coll, 3).WrapText = True
                ' Column 3 stacks three lines: BD_RU column 1, the column 5 number in brackets,
                ' and sto_obed.
                .Cells(im * coll, 3) = BD_RU(im, 1) & vbLf & "(Таб № " & BD_RU(im, 5) & ")" & vbLf & sto_obed
                .Cells(im * coll, 4).WrapText = True
                .Cells(im * coll, 4).VerticalAlignment = 1
                .Cells(im * coll, 4) = "начало/" & vbLf & "окончание" & vbLf

                .Cells(im * coll, 37).WrapText = True
                ' The column 37 text depends on whether BD_RU column 23 equals 0; any other value
                ' gives the second text.
                If BD_RU(im, 23) = 0 Then
                    .Cells(im * coll, 37).Font.Size = 11
                    .Cells(im * coll, 37) = "включен в рабочее время"
                Else
                    .Cells(im * coll, 37).Font.Size = 11
                    .Cells(im * coll, 37) = "днем с 12-00 до 12-42, ночью включен в рабочее время"
                End If

                ' Column 36 shows GR(im, 32, 1) through Str, which puts a leading space before
                ' non-negative numbers.
                .Cells(im * coll, 36).Font.Size = 14
                .Cells(im * coll, 36) = Str(GR(im, 32, 1))
                ' Days beyond b stop here, after the header columns have been written. The day
                ' value goes in sheet column ch+4, so ch=1 lands in column 5.
                If ch > b Then Exit Sub
                ' A fourth component of 53 takes priority over every other test: a merged two-row
                ' cell with a brown "Б".
                If GR(im, ch, 4) = 53 Then
                    .Cells(im * coll, ch + 4).Font.Color = Color.Brown
                    .Range(.Cells(im * coll, ch + 4), .Cells(im * coll + 1, ch + 4)).MergeCells = True
                    .Cells(im * coll, ch + 4) = "Б"
                Else

                    ' Case A: first component 1–49, second 11–49, third 0. The two rows are merged
                    ' and show first/second. The text is red when the second component is 20 and
                    ' the fifth is 1; for example, 8, 20, 0 with fifth 1 gives a red "8/20".
                    If GR(im, ch, 1) > 0 And GR(im, ch, 1) < 50 And GR(im, ch, 2) > 10 And GR(im, ch, 2) < 50 And GR(im, ch, 3) = 0 Then
                        If GR(im, ch, 2) = 20 And GR(im, ch, 5) = 1 Then
                            .Cells(im * coll, ch + 4).Font.Color = Color.Red
                            .Cells(im * coll + 1, ch + 4).Font.Color = Color.Red
                        Else
                            .Cells(im * coll, ch + 4).Font.Color = Color.Black
                            .Cells(im * coll + 1, ch + 4).Font.Color = Color.Black
                        End If
                        .Cells(im * coll, ch + 4).HorizontalAlignment = 3
                        .Cells(im * coll + 1, ch + 4).HorizontalAlignment = 3

                        znach = GR(im, ch, 2)
                        dlina_e = Len(znach)
                        ' The two rows are merged before writing, so the text goes into the
                        ' top-left cell. Format "@" stores it as text, which keeps Excel from
                        ' reading "8/20" as a date or fraction.
                        .Range(.Cells(im * coll, ch + 4), .Cells(im * coll + 1, ch + 4)).MergeCells = True
                        .Cells(im * coll, ch + 4).Font.Name = "Times New Roman"
                        .Cells(im * coll, ch + 4).NumberFormat = "@"
                        ' Both outcomes set size 9, so dlina_e does not change the result.
                        If dlina_e <= 2 Then .Cells(im * coll, ch + 4).Font.Size = 9 Else .Cells(im * coll, ch + 4).Font.Size = 9
                        ' dlina_str is the length of the second component after Str and Trim. If
                        ' it is longer than two characters, the text is: first component, "/", a
                        ' line feed, the first two characters of the second, ":", then OB22 of its
                        ' last two characters. If it is two or fewer, the text is first "/" plus
                        ' those first two characters; 8 and 20 give "8/20".
                        dlina_str = Len(Trim(Str(GR(im, ch, 2))))
                        If dlina_str > 2 Then
                            sDSDS = OB22(Microsoft.VisualBasic.Right(Trim(Str(GR(im, ch, 2))), 2))
                            .Cells(im * coll, ch + 4) = Microsoft.VisualBasic.Trim(Str(GR(im, ch, 1))) & "/" & vbLf & Microsoft.VisualBasic.Left(Trim(Str(GR(im, ch, 2))), 2) & ":" & sDSDS

                        Else

                            .Cells(im * coll, ch + 4) = Trim(Str(GR(im, ch, 1))) & "/" & Microsoft.VisualBasic.Left(Trim(Str(GR(im, ch, 2))), 2)
                        End If


                    Else

                        ' Case B: the second component lies strictly between 9 and 12, with the
                        ' same first and third tests as case A. Case A already took anything above
                        ' 10, so a whole number reaches here only as 10. With iniB(4) "0" the cell
                        ' stays unmerged: row im*coll when chet is 1, the row below otherwise.
                        If GR(im, ch, 1) > 0 And GR(im, ch, 1) < 50 And GR(im, ch, 2) > 9 And GR(im, ch, 2) < 12 And GR(im, ch, 3) = 0 Then

                            If iniB(4) = "0" Then
                                If chet = 1 Then

                                    .Cells(im * coll, ch + 4).Font.Color = Color.Black
                                    .Cells(im * coll, ch + 4).Font.Size = 9
                                    .Cells(im * coll, ch + 4).NumberFormat = "@" '@'= текстовый формат 
                                    .Cells(im * coll, ch + 4).HorizontalAlignment = 3
                                    .Cells(im * coll, ch + 4) = Trim(Str(GR(im, ch, 1))) & "/" & Trim(Str(GR(im, ch, 2)))
                                Else
                                    .Cells(im * coll + 1, ch + 4).Font.Color = Color.Black
                                    .Cells(im * coll + 1, ch + 4).Font.Size = 9
                                    .Cells(im * coll + 1, ch + 4).NumberFormat = "@" '@'= текстовый формат 
                                    .Cells(im * coll + 1, ch + 4).HorizontalAlignment = 3
                                    .Cells(im * coll + 1, ch + 4) = Trim(Str(GR(im, ch, 1))) & "/" & Trim(Str(GR(im, ch, 2)))
                                End If
                                Exit Sub
                            ElseIf iniB(4) = "1" Then
                                .Range(.Cells(im * coll, ch + 4), .Cells(im * coll + 1, ch + 4)).MergeCells = True
                                .Cells(im * coll, ch + 4).Font.Color = Color.Black
                                .Cells(im * coll, ch + 4).Font.Size = 9
                                .Cells(im * coll, ch + 4).NumberFormat = "@" '@'= текстовый формат 
                                .Cells(im * coll, ch + 4).HorizontalAlignment = 3
                                .Cells(im * coll, ch + 4) = Trim(Str(GR(im, ch, 1))) & "/" & Trim(Str(GR(im, ch, 2)))
                            End If
                        End If
                        ' Split mode (iniB(4) "0"), cases with a second component of 0. A negative
                        ' first and a third of 0 write "0/" plus the absolute first value; -8
                        ' gives "0/8". The text goes in the upper row when chet is 1, otherwise
                        ' the lower.
                        If iniB(4) = "0" Then
                            If GR(im, ch, 1) < 0 And GR(im, ch, 2) = 0 And GR(im, ch, 3) = 0 Then

                                If chet = 1 Then

                                    .Cells(im * coll, ch + 4).Font.Color = Color.Black
                                    .Cells(im * coll, ch + 4).Font.Size = 9
                                    .Cells(im * coll, ch + 4).NumberFormat = "@" '@'= текстовый формат 
                                    .Cells(im * coll, ch + 4).HorizontalAlignment = 2
                                    .Cells(im * coll, ch + 4) = "0/" & Trim(Str(Math.Abs(GR(im, ch, 1))))

                                Else

                                    .Cells(im * coll + 1, ch + 4).Font.Color = Color.Black
                                    .Cells(im * coll + 1, ch + 4).Font.Size = 9
                                    .Cells(im * coll + 1, ch + 4).NumberFormat = "@" '@'= текстовый формат 
                                    .Cells(im * coll + 1, ch + 4).HorizontalAlignment = 2
                                    .Cells(im * coll + 1, ch + 4) = "0/" & Trim(Str(Math.Abs(GR(im, ch, 1))))
                                End If
                                Exit Sub
                            ElseIf GR(im, ch, 1) = 0 And GR(im, ch, 2) = 0 And GR(im, ch, 3) > 0 And GR(im, ch, 3) < 25 Then

                                If chet = 2 Then

                                    If GR(im, ch, 3) = 20 And GR(im, ch, 5) = 1 Then ' 20 это зона 5-й смены 
                                        .Cells(im * coll, ch + 4).Font.Color = Color.Red
                                    Else
                                        .Cells(im * coll, ch + 4).Font.Color = Color.Black
                                    End If
                                    .Cells(im * coll, ch + 4).Font.Size = 9
                                    .Cells(im * coll, ch + 4).NumberFormat = "@" '@'= текстовый формат 
                                    .Cells(im * coll, ch + 4).HorizontalAlignment = 4 '4-по правому краю
                                    ' If iniB(8) is neither "0" nor "1", the cell is formatted but
                                    ' no text is written.
                                    If iniB(8) = "0" Then
                                        If GR(im, ch, 3) = 24 Then
                                            .Cells(im * coll, ch + 4) = ""
                                        Else
                                            .Cells(im * coll, ch + 4) = Trim(Str(GR(im, ch, 3))) & "/" & "0"
                                        End If

                                    End If
                                    If iniB(8) = "1" Then
                                        If GR(im, ch, 3) = 24 Then
                                            .Cells(im * coll, ch + 4) = ""
                                        Else
                                            .Cells(im * coll, ch + 4) = Trim(Str(GR(im, ch, 3))) & "/" & "24"
                                        End If
                                    End If

                                Else

                                    If GR(im, ch, 3) = 20 And GR(im, ch, 5) = 1 Then
                                        .Cells(im * coll + 1, ch + 4).Font.Color = Color.Red
                                    Else
                                        .Cells(im * coll + 1, ch + 4).Font.Color = Color.Black
                                    End If
                                    .Cells(im * coll + 1, ch + 4).Font.Size = 9
                                    .Cells(im * coll + 1, ch + 4).NumberFormat = "@" '@'= текстовый формат 
                                    .Cells(im * coll + 1, ch + 4).HorizontalAlignment = 4 '4-по правому краю
                                    If iniB(8) = "0" Then

                                        If GR(im, ch, 3) = 24 Then
                                            .Cells(im * coll + 1, ch + 4) = ""
                                        Else
                                            .Cells(im * coll + 1, ch + 4) = Trim(Str(GR(im, ch, 3))) & "/" & "0"
                                        End If
                                    End If
                                    If iniB(8) = "1" Then
                                        If GR(im, ch, 3) = 24 Then
                                            .Cells(im * coll + 1, ch + 4) = ""
                                        Else
                                            .Cells(im * coll + 1, ch + 4) = Trim(Str(GR(im, ch, 3))) & "/" & "24"
                                        End If
                                    End If
                                End If
                                Exit Sub
                            ElseIf GR(im, ch, 1) < 0 And GR(im, ch, 2) = 0 And GR(im, ch, 3) > 0 And GR(im, ch, 3) < 25 Then
                                If chet = 1 Then
                                    .Cells(im * coll, ch + 4).Font.Color = Color.Black
                                    .Cells(im * coll, ch + 4).Font.Size = 9
                                    .Cells(im * coll, ch + 4).NumberFormat = "@" '@'= текстовый формат 
                                    .Cells(im * coll, ch + 4).HorizontalAlignment = 2
                                    .Cells(im * coll, ch + 4) = "0/" & Trim(Str(Math.Abs(GR(im, ch, 1))))
                                    If GR(im, ch, 3) = 20 And GR(im, ch, 5) = 1 Then
                                        .Cells(im * coll + 1, ch + 4).Font.Color = Color.Red
                                    Else
                                        .Cells(im * coll + 1, ch + 4).Font.Color = Color.Black
                                    End If
                                    .Cells(im * coll + 1, ch + 4).Font.Size = 9
                                    .Cells(im * coll + 1, ch + 4).NumberFormat = "@" '@'= текстовый формат 
                                    .Cells(im * coll + 1, ch + 4).HorizontalAlignment = 4
                                    If iniB(8) = "0" Then
                                        If GR(im, ch, 3) = 24 Then
                                            .Cells(im * coll + 1, ch + 4) = ""
                                        Else
                                            .Cells(im * coll + 1, ch + 4) = Trim(Str(GR(im, ch, 3))) & "/" & "0"
                                        End If
                                    End If
                                    If iniB(8) = "1" Then
                                        If GR(im, ch, 3) = 24 Then
                                            .Cells(im * coll + 1, ch + 4) = ""
                                        Else
                                            .Cells(im * coll + 1, ch + 4) = Trim(Str(GR(im, ch, 3))) & "/" & "24"
                                        End If
                                    End If
                                Else
                                    If GR(im, ch, 3) = 20 And GR(im, ch, 5) = 1 Then
                                        .Cells(im * coll, ch + 4).Font.Color = Color.Red
                                    Else
                                        .Cells(im * coll, ch + 4).Font.Color = Color.Black
                                    End If
                                    .Cells(im * coll, ch + 4).Font.Size = 9
                                    .Cells(im * coll, ch + 4).NumberFormat = "@" '@'= текстовый формат 
                                    .Cells(im * coll, ch + 4).HorizontalAlignment = 4
                                    If iniB(8) = "0" Then
                                        If GR(im, ch, 3) = 24 Then
                                            .Cells(im * coll, ch + 4) = ""
                                        Else
                                            .Cells(im * coll, ch + 4) = Trim(Str(GR(im, ch, 3))) & "/" & "0"
                                        End If
                                    End If
                                    If iniB(8) = "1" Then
                                        If GR(im, ch, 3) = 24 Then
                                            .Cells(im * coll, ch + 4) = ""
                                        Else
                                            .Cells(im * coll, ch + 4) = Trim(Str(GR(im, ch, 3))) & "/" & "24"
                                        End If
                                    End If

                                    .Cells(im * coll + 1, ch + 4).Font.Color = Color.Black
                                    .Cells(im * coll + 1, ch + 4).Font.Size = 9
                                    .Cells(im * coll + 1, ch + 4).NumberFormat = "@" '@'= текстовый формат 
                                    .Cells(im * coll + 1, ch + 4).HorizontalAlignment = 2
                                    .Cells(im * coll + 1, ch + 4) = "0/" & Trim(Str(Math.Abs(GR(im, ch, 1))))
                                End If
                                Exit Sub
                            End If
                        End If


                        ' Merged mode (iniB(4) "1") handles the same three cases as the split
                        ' block above. Here both rows are merged and everything goes into the
                        ' top-left cell with alignment 3, so chet plays no part.
                        If iniB(4) = "1" Then
                            If GR(im, ch, 1) < 0 And GR(im, ch, 2) = 0 And GR(im, ch, 3) = 0 Then
                                With .Range(.Cells(im * coll, ch + 4), .Cells(im * coll + 1, ch + 4))
                                    .MergeCells = True
                                End With

                                .Cells(im * coll, ch + 4).Font.Color = Color.Black
                                .Cells(im * coll, ch + 4).Font.Size = 9
                                .Cells(im * coll, ch + 4).NumberFormat = "@" '@'= текстовый формат 
                                .Cells(im * coll, ch + 4).HorizontalAlignment = 3
                                .Cells(im * coll, ch + 4) = "0/" & Trim(Str(Math.Abs(GR(im, ch, 1))))
                                Exit Sub

                            ElseIf GR(im, ch, 1) = 0 And GR(im, ch, 2) = 0 And GR(im, ch, 3) > 0 And GR(im, ch, 3) < 25 Then ' сокращенный рабочий день и нерабский день
                                With .Range(.Cells(im * coll, ch + 4), .Cells(im * coll + 1, ch + 4))
                                    .MergeCells = True
                                End With
                                If GR(im, ch, 3) = 20 And GR(im, ch, 5) = 1 Then
                                    .Cells(im * coll, ch + 4).Font.Color = Color.Red
                                Else
                                    .Cells(im * coll, ch + 4).Font.Color = Color.Black
                                End If
                                .Cells(im * coll, ch + 4).Font.Size = 9
                                .Cells(im * coll, ch + 4).NumberFormat = "@" '@'= текстовый формат 
                                .Cells(im * coll, ch + 4).HorizontalAlignment = 3

                                If iniB(8) = "0" Then
                                    If GR(im, ch, 3) = 24 Then
                                        .Cells(im * coll, ch + 4) = ""
                                    Else
                                        .Cells(im * coll, ch + 4) = Trim(Str(GR(im, ch, 3))) & "/" & "0"
                                    End If
                                End If
                                If iniB(8) = "1" Then
                                    If GR(im, ch, 3) = 24 Then
                                        .Cells(im * coll, ch + 4) = ""
                                    Else
                                        .Cells(im * coll, ch + 4) = Trim(Str(GR(im, ch, 3))) & "/" & "24"
                                    End If
                                End If
                                Exit Sub

                            ElseIf GR(im, ch, 1) < 0 And GR(im, ch, 2) = 0 And GR(im, ch, 3) > 0 And GR(im, ch, 3) < 25 Then
                                With .Range(.Cells(im * coll, ch + 4), .Cells(im * coll + 1, ch + 4))
                                    .MergeCells = True
                                End With
                                .Cells(im * coll, ch + 4).Font.Color = Color.Black
                                .Cells(im * coll, ch + 4).Font.Size = 9
                                .Cells(im * coll, ch + 4).NumberFormat = "@" '@'= текстовый формат 
                                .Cells(im * coll, ch + 4).HorizontalAlignment = 3

                                REZ = ""
                                If iniB(8) = "0" Then
                                    If GR(im, ch, 3) = 24 Then
                                        REZ = ""
                                    Else
                                        REZ = Trim(Str(GR(im, ch, 3))) & "/" & "0"
                                    End If
                                End If
                                If iniB(8) = "1" Then
                                    If GR(im, ch, 3) = 24 Then
                                        REZ = ""
                                    Else
                                        REZ = Trim(Str(GR(im, ch, 3))) & "/" & "24"
                                    End If
                                End If

                                ' The whole cell is written black first; the red, if any, is then
                                ' applied only to REZ's characters, so the first line always stays
                                ' black.
                                .Cells(im * coll, ch + 4) = "0/" & Trim(Str(Math.Abs(GR(im, ch, 1)))) & vbLf & REZ


                                ' Characters is 1-based. For "0/8" & LF & "20/0", FRL is 8 and
                                ' REZL is 4, so the colour covers characters 5 to 8, the second
                                ' line.
                                FR = .Cells(im * coll, ch + 4).value
                                FRL = Trim(FR).Length
                                REZL = REZ.Length
                                With .Cells(im * coll, ch + 4).Characters(Start:=FRL - REZL + 1, Length:=REZL).Font
                                    If GR(im, ch, 3) = 20 And GR(im, ch, 5) = 1 Then
                                        .color = Color.Red
                                    Else
                                        .color = Color.Black
                                    End If
                                End With
                                Exit Sub
                            End If

                        End If


                        ' Split mode with all three components positive: first 1–9, second 1–12,
                        ' third 1–24. "first/second" and the third-component text take one row
                        ' each. chet 1 puts "first/second" on top, anything else puts it below.
                        ' For example, 8, 4, 20 with iniB(8) "1" and chet 1 gives "8/4" over
                        ' "20/24".
                        If iniB(4) = "0" Then
                            If GR(im, ch, 1) > 0 And GR(im, ch, 2) > 0 And GR(im, ch, 3) > 0 And GR(im, ch, 3) < 25 And GR(im, ch, 1) < 10 And GR(im, ch, 2) < 13 Then
                                If chet = 1 Then
                                    .Cells(im * coll, ch + 4).Font.Color = Color.Black
                                    .Cells(im * coll, ch + 4).Font.Size = 9
                                    .Cells(im * coll, ch + 4).NumberFormat = "@" '@'= текстовый формат 
                                    .Cells(im * coll, ch + 4).HorizontalAlignment = 2
                                    .Cells(im * coll, ch + 4) = Trim(Str(GR(im, ch, 1))) & "/" & Trim(Str(GR(im, ch, 2)))

                                    .Cells(im * coll + 1, ch + 4).Font.Color = Color.Black
                                    .Cells(im * coll + 1, ch + 4).Font.Size = 9
                                    .Cells(im * coll + 1, ch + 4).NumberFormat = "@" '@'= текстовый формат 
                                    .Cells(im * coll + 1, ch + 4).HorizontalAlignment = 4 '4-по правому краю
                                    If iniB(8) = "0" Then
                                        If GR(im, ch, 3) = 24 Then
                                            .Cells(im * coll + 1, ch + 4) = ""
                                        Else
                                            .Cells(im * coll + 1, ch + 4) = Trim(Str(GR(im, ch, 3))) & "/" & "0"
                                        End If
                                    End If
                                    If iniB(8) = "1" Then
                                        If GR(im, ch, 3) = 24 Then
                                            .Cells(im * coll + 1, ch + 4) = ""
                                        Else
                                            .Cells(im * coll + 1, ch + 4) = Trim(Str(GR(im, ch, 3))) & "/" & "24"
                                        End If
                                    End If
                                Else
                                    .Cells(im * coll, ch + 4).Font.Color = Color.Black
                                    .Cells(im * coll, ch + 4).Font.Size = 9
                                    .Cells(im * coll, ch + 4).NumberFormat = "@" '@'= текстовый формат 
                                    .Cells(im * coll, ch + 4).HorizontalAlignment = 4 '4-по правому краю
                                    If iniB(8) = "0" Then
                                        If GR(im, ch, 3) = 24 Then
                                            .Cells(im * coll, ch + 4) = ""
                                        Else
                                            .Cells(im * coll, ch + 4) = Trim(Str(GR(im, ch, 3))) & "/" & "0"
                                        End If
                                    End If
                                    If iniB(8) = "1" Then
                                        If GR(im, ch, 3) = 24 Then
                                            .Cells(im * coll, ch + 4) = ""
                                        Else
                                            .Cells(im * coll, ch + 4) = Trim(Str(GR(im, ch, 3))) & "/" & "24"
                                        End If
                                    End If

                                    .Cells(im * coll + 1, ch + 4).Font.Color = Color.Black
                                    .Cells(im * coll + 1, ch + 4).Font.Size = 9
                                    .Cells(im * coll + 1, ch + 4).NumberFormat = "@" '@'= текстовый формат 
                                    .Cells(im * coll + 1, ch + 4).HorizontalAlignment = 2
                                    .Cells(im * coll + 1, ch + 4) = Trim(Str(GR(im, ch, 1))) & "/" & Trim(Str(GR(im, ch, 2)))
                                End If
                                Exit Sub
                            End If
                        End If


                        ' Merged-mode form of the same case: one cell with "first/second", a line
                        ' feed, then REZ1. Unlike the negative-first case above, no part of this
                        ' text is coloured red.
                        If iniB(4) = "1" Then
                            If GR(im, ch, 1) > 0 And GR(im, ch, 2) > 0 And GR(im, ch, 3) > 0 And GR(im, ch, 3) < 25 And GR(im, ch, 1) < 10 And GR(im, ch, 2) < 13 Then
                                With .Range(.Cells(im * coll, ch + 4), .Cells(im * coll + 1, ch + 4))
                                    .MergeCells = True
                                End With
                                .Cells(im * coll, ch + 4).Font.Color = Color.Black
                                .Cells(im * coll, ch + 4).Font.Size = 9
                                .Cells(im * coll, ch + 4).NumberFormat = "@" '@'= текстовый формат 
                                .Cells(im * coll, ch + 4).HorizontalAlignment = 3

                                REZ1 = ""
                                If iniB(8) = "0" Then
                                    If GR(im, ch, 3) = 24 Then
                                        REZ1 = ""
                                    Else
                                        REZ1 = Trim(Str(GR(im, ch, 3))) & "/" & "0"
                                    End If
                                End If
                                If iniB(8) = "1" Then
                                    If GR(im, ch, 3) = 24 Then
                                        REZ1 = ""
                                    Else
                                        REZ1 = Trim(Str(GR(im, ch, 3))) & "/" & "24"
                                    End If
                                End If

                                .Cells(im * coll, ch + 4) = Trim(Str(GR(im, ch, 1))) & "/" & Trim(Str(GR(im, ch, 2))) & vbLf & REZ1
                                Exit Sub
                            End If
                        End If


                        ' The remaining codes are each drawn merged across both rows with
                        ' alignment 3. If all of the first three components are 0, the cell shows
                        ' "В" in blue when the fifth is 0 and "НВ" when it is 1. Any other fifth
                        ' value writes nothing.
                        If GR(im, ch, 1) = 0 And GR(im, ch, 2) = 0 And GR(im, ch, 3) = 0 And GR(im, ch, 5) = 0 Then
                            .Cells(im * coll, ch + 4).Font.Size = 9
                            .Cells(im * coll, ch + 4).Font.Color = Color.Blue
                            .Range(.Cells(im * coll, ch + 4), .Cells(im * coll + 1, ch + 4)).MergeCells = True
                            .Cells(im * coll, ch + 4).HorizontalAlignment = 3
                            .Cells(im * coll, ch + 4) = "В"
                        ElseIf GR(im, ch, 1) = 0 And GR(im, ch, 2) = 0 And GR(im, ch, 3) = 0 And GR(im, ch, 5) = 1 Then
                            .Cells(im * coll, ch + 4).Font.Size = 9
                            .Cells(im * coll, ch + 4).Font.Color = Color.Blue
                            .Range(.Cells(im * coll, ch + 4), .Cells(im * coll + 1, ch + 4)).MergeCells = True
                            .Cells(im * coll, ch + 4).HorizontalAlignment = 3
                            .Cells(im * coll, ch + 4) = "НВ"
                        ElseIf GR(im, ch, 1) = 50 And GR(im, ch, 2) = 50 And (GR(im, ch, 3) = 50 Or GR(im, ch, 3) = 24) Or (GR(im, ch, 1) = 51 And GR(im, ch, 2) = 51 And (GR(im, ch, 3) = 51 Or GR(im, ch, 3) = 24)) Then
                            .Cells(im * coll, ch + 4).Font.Size = 9
                            .Cells(im * coll, ch + 4).Font.Color = Color.DarkBlue
                            .Range(.Cells(im * coll, ch + 4), .Cells(im * coll + 1, ch + 4)).MergeCells = True
                            .Cells(im * coll, ch + 4).HorizontalAlignment = 3
                            .Cells(im * coll, ch + 4) = "OT"
                        ElseIf GR(im, ch, 1) = 52 And GR(im, ch, 2) = 52 And GR(im, ch, 3) = 52 Then
                            .Cells(im * coll, ch + 4).Font.Size = 9
                            .Cells(im * coll, ch + 4).Font.Color = Color.Gray
                            .Range(.Cells(im * coll, ch + 4), .Cells(im * coll + 1, ch + 4)).MergeCells = True
                            .Cells(im * coll, ch + 4).HorizontalAlignment = 3
                            .Cells(im * coll, ch + 4) = "ПК"
                        ElseIf GR(im, ch, 1) = 55 And GR(im, ch, 2) = 55 And GR(im, ch, 3) = 55 Then
                            .Cells(im * coll, ch + 4).Font.Size = 9
                            .Cells(im * coll, ch + 4).Font.Color = Color.Gray
                            .Range(.Cells(im * coll, ch + 4), .Cells(im * coll + 1, ch + 4)).MergeCells = True
                            .Cells(im * coll, ch + 4).HorizontalAlignment = 3
                            .Cells(im * coll, ch + 4) = "У"
                        ElseIf GR(im, ch, 1) = 54 And GR(im, ch, 2) = 54 And GR(im, ch, 3) = 54 Then
                            .Cells(im * coll, ch + 4).Font.Size = 9
                            .Cells(im * coll, ch + 4).Font.Color = Color.Green
                            .Range(.Cells(im * coll, ch + 4), .Cells(im * coll + 1, ch + 4)).MergeCells = True
                            .Cells(im * coll, ch + 4).HorizontalAlignment = 3
                            .Cells(im * coll, ch + 4) = "MК"
                        ElseIf GR(im, ch, 4) = 53 Then
                            .Cells(im * coll, ch + 4).Font.Size = 9
                            .Cells(im * coll, ch + 4).Font.Color = Color.Brown
                            .Range(.Cells(im * coll, ch + 4), .Cells(im * coll + 1, ch + 4)).MergeCells = True
                            .Cells(im * coll, ch + 4).HorizontalAlignment = 3
                            .Cells(im * coll, ch + 4) = "Б"
                        End If


                    End If
                End If
            End If
        End With
    End Sub
'-----------------------------------------------------------------------------
End Class
