' Fills the hours part of an Excel timesheet held in xlSheet from the shift table GR. For each
' person in BD_RU up to KOL, it hides the two lines of a vacancy. Otherwise, for each day column
' it turns that day's GR values into hours in the upper line and a running total in the lower
' line. A person uses sheet rows row*rsm+2 and row*rsm+3, and day chi sits in column chi+4. The
' totals h11 and h22 exist only within one person's pass. LearnDay decides which days count and
' where h11 restarts, and iniB(9) picks which total is printed.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Needs xlSheet, BD_RU, GR, LearnDay, OB, KOL, b, rsm and iniB filled before the call; it
    ''' changes cell values, formatting, borders and row heights and returns nothing.
    ''' </summary>
    Private Sub view_tabel()
        ' h11 and h22 are Double running totals for the current person, while the per-shift pieces
        ' below are Single.
        Dim h11, h22 As Double
        Dim hh1, hh3, hh4, hh5, hh7 As Single
        Dim h6, h55, tm_z_st, tm_z_ra, time_otr, hn, m_r,
            tm_s_iz, tm_s_str, tm_s_sho As Single
        Dim hh11, hh22 As Single
        With xlSheet
            For row = 1 To KOL
                ' Only these three spellings of the vacancy label make the person's lines hidden
                ' instead of filled.
                If BD_RU(row, 1) = "Вакансия" Or BD_RU(row, 1) = "вакансия" Or BD_RU(row, 1) = "ВАКАНСИЯ" Then
                    ' Height 0 hides the lines without removing them, so the row*rsm offsets of
                    ' later people still point at the right sheet rows.
                    .Rows(row * rsm + 2).RowHeight = 0
                    .Rows(row * rsm + 3).RowHeight = 0
                    ' For a vacancy in the last row, the lower line still gets border index 4 with
                    ' line style 1, as filled last rows do per day cell.
                    If row = KOL Then .Rows(row * rsm + 3).Borders(4).LineStyle = 1
                Else
                    ' Both totals restart for each person; h22 then runs over all days, and h11
                    ' also restarts on each day whose LearnDay is 1.
                    h22 = 0 : h11 = 0
                    For chi = 1 To b
                        ' The reset comes before the day's hours are added, so a day with LearnDay
                        ' 1 opens the new subtotal with its own hours.
                        If LearnDay(chi) = 1 Then h11 = 0
                        If row = KOL Then
                            .Cells(row * rsm + 2, chi + 4).Borders(3).LineStyle = 1
                            .Cells(row * rsm + 2, chi + 4).Borders(4).LineStyle = 1
                        End If

                        ' Alignment, color and size are set on every day cell, including days that
                        ' later get no value.
                        .cells(row * rsm + 2, chi + 4).HorizontalAlignment = 3
                        .cells(row * rsm + 3, chi + 4).HorizontalAlignment = 3
                        .cells(row * rsm + 2, chi + 4).font.color = Color.Black
                        .cells(row * rsm + 3, chi + 4).font.color = Color.Black
                        .cells(row * rsm + 2, chi + 4).Font.Size = 9
                        .cells(row * rsm + 3, chi + 4).Font.Size = 9
                        .Cells(row * rsm + 3, 4).Font.Size = 9
                        ' The label depends only on row but is rewritten on each pass over the
                        ' days.
                        .Cells(row * rsm + 2, 4) = "продолжительность"

                        .Cells(row * rsm + 3, 4).Font.Size = 9
                        ' The five hour cases below exclude each other by their tests on GR(.,.,1)
                        ' to GR(.,.,3). A day matching none, such as a first value of 50 or more
                        ' or all three zero, gets no values: its lower cell stays blank and the
                        ' totals carry over unchanged.
                        If GR(row, chi, 1) = 0 And GR(row, chi, 2) = 0 And GR(row, chi, 3) = 0 Then
                        End If

                        If GR(row, chi, 1) = 50 And GR(row1, row, 2) = 50 Then
                        End If
                        If GR(row, chi, 1) = 51 And GR(row1, row, 2) = 51 Then
                        End If
                        If GR(row, chi, 1) = 52 And GR(row1, row, 2) = 52 Then
                        End If
                        If GR(row, chi, 1) = 55 And GR(row1, row, 2) = 55 Then
                        End If
                        If GR(row, chi, 1) = 54 And GR(row1, row, 2) = 54 Then
                        End If

                        ' Day shift: start in GR(.,.,1) from 1 to 49, end in GR(.,.,2), nothing in
                        ' GR(.,.,3). hh1 stays 0 when no rule below matches, e.g. an end above 21,
                        ' or an end of 13 to 21 with GR(.,.,5) not 0, except end 20 with flag 1.
                        If GR(row, chi, 1) > 0 And GR(row, chi, 1) < 50 And GR(row, chi, 3) = 0 Then
                            hh1 = 0
                            ' End 20 with flag 1 takes the plain difference, e.g. 8 to 20 gives
                            ' 12.
                            If GR(row, chi, 2) = 20 And GR(row, chi, 5) = 1 Then hh1 = GR(row, chi, 2) - GR(row, chi, 1)
                            ' End 13 to 21 with flag 0 subtracts OB of BD_RU column 23, e.g. 8 to
                            ' 17 gives 9 minus that value; end 20 with flag 0 lands here too.
                            If GR(row, chi, 2) <= 21 And GR(row, chi, 2) > 12 And GR(row, chi, 5) = 0 Then hh1 = GR(row, chi, 2) - GR(row, chi, 1) - OB(Val(BD_RU(row, 23)))
                            ' End 12 or less takes the plain difference with no deduction, e.g. 8
                            ' to 12 gives 4.
                            If GR(row, chi, 2) < 13 Then hh1 = GR(row, chi, 2) - GR(row, chi, 1)
                            hh11 = hh1 - Int(hh1)

                            ' Code 53 in GR(.,.,4) leaves the day out in every case: nothing is
                            ' written and neither total changes.
                            If GR(row, chi, 4) <> 53 Then
                                ' A LearnDay value outside 1 to 7, such as 0, also skips the day.
                                If LearnDay(chi) >= 1 And LearnDay(chi) <= 7 Then
                                    ' Only this case rounds to one decimal before adding, e.g.
                                    ' 7.34 adds 7.3, while the upper cell formats the unrounded
                                    ' hh1.
                                    h11 = h11 + Math.Round(hh1, 1)
                                    h22 = h22 + Math.Round(hh1, 1)
                                    ' One decimal is shown when CI2 of the value is positive,
                                    ' otherwise the whole-number form from CI; every written value
                                    ' uses this choice.
                                    If CI2(hh1) > 0 Then
                                        .cells(row * rsm + 2, chi + 4) = Trim(Format(hh1, "0.0"))
                                    Else
                                        .cells(row * rsm + 2, chi + 4) = Trim(Format(CI(hh1), "0"))
                                    End If
                                    ' An empty or "0" iniB(9) shows h11, the subtotal since the
                                    ' last LearnDay 1; any other setting shows h22, the total
                                    ' since the first day.
                                    If iniB(9) = "" Or iniB(9) = "0" Then
                                        If CI2(h11) > 0 Then
                                            .cells(row * rsm + 3, chi + 4) = Trim(Format(h11, "0.0"))
                                        Else
                                            .cells(row * rsm + 3, chi + 4) = Trim(Format(CI(h11), "0"))
                                        End If
                                    Else
                                        If CI2(h22) > 0 Then
                                            .cells(row * rsm + 3, chi + 4) = Trim(Format(h22, "0.0"))
                                        Else
                                            .cells(row * rsm + 3, chi + 4) = Trim(Format(CI(h22), "0"))
                                        End If
                                    End If
                                End If
                            End If
                        End If

                        ' Negative first value, evening value in GR(.,.,3), no end: hours are
                        ' split at 22 and 6. E.g. GR1=-8, GR3=20: hh5=4, hh22=2, hh3=2+(8-6)=4,
                        ' hh4=4-2+6=8, total 12, which is 24-20+8.
                        If GR(row, chi, 1) < 0 And GR(row, chi, 2) = 0 And GR(row, chi, 3) > 0 Then
                            hh5 = 24 - GR(row, chi, 3) : hh22 = 22 - GR(row, chi, 3)
                            ' For an evening value past 22 nothing falls before 22, e.g. 23 gives
                            ' hh22 0 and hh5 1.
                            If hh22 < 0 Then hh22 = 0
                            hh3 = hh22 + (Math.Abs(GR(row, chi, 1)) - 6) : hh4 = hh5 - hh22 + 6

                            If GR(row, chi, 4) <> 53 Then
                                If LearnDay(chi) >= 1 And LearnDay(chi) <= 7 Then
                                    ' Added without rounding, unlike the day-shift case.
                                    h11 = h11 + (hh3 + hh4) : h22 = h22 + (hh3 + hh4)
                                    If CI2(hh3 + hh4) > 0 Then
                                        .cells(row * rsm + 2, chi + 4) = Trim(Format(hh3 + hh4, "0.0"))
                                    Else
                                        .cells(row * rsm + 2, chi + 4) = Trim(Format(CI(hh3 + hh4), "0"))
                                    End If
                                    If iniB(9) = "" Or iniB(9) = "0" Then
                                        If CI2(h11) > 0 Then
                                            .cells(row * rsm + 3, chi + 4) = Trim(Format(h11, "0.0"))
                                        Else
                                            .cells(row * rsm + 3, chi + 4) = Trim(Format(CI(h11), "0"))
                                        End If
                                    Else
                                        If CI2(h22) > 0 Then
                                            .cells(row * rsm + 3, chi + 4) = Trim(Format(h22, "0.0"))
                                        Else
                                            .cells(row * rsm + 3, chi + 4) = Trim(Format(CI(h22), "0"))
                                        End If
                                    End If
                                End If
                            End If

                        End If

                        ' Evening value alone, 1 to 23: hours run to 24 and split at 22. E.g. 20
                        ' gives h55 4, h6 2, so m_r 2 plus tm_z_ra 2 makes 4.
                        If GR(row, chi, 1) = 0 And GR(row, chi, 2) = 0 And GR(row, chi, 3) > 0 And GR(row, chi, 3) < 24 Then
                            h55 = 24 - GR(row, chi, 3) : h6 = 22 - GR(row, chi, 3)
                            ' E.g. 23 gives h6 0, so the single hour all goes to tm_z_ra.
                            If h6 < 0 Then h6 = 0
                            m_r = h6 : tm_z_ra = h55 - h6

                            If GR(row, chi, 4) <> 53 Then
                                If LearnDay(chi) >= 1 And LearnDay(chi) <= 7 Then
                                    h11 = h11 + (m_r + tm_z_ra) : h22 = h22 + (m_r + tm_z_ra)
                                    If CI2(m_r + tm_z_ra) > 0 Then
                                        .cells(row * rsm + 2, chi + 4) = Trim(Format(m_r + tm_z_ra, "0.0"))
                                    Else
                                        .cells(row * rsm + 2, chi + 4) = Trim(Format(CI(m_r + tm_z_ra), "0"))
                                    End If
                                    If iniB(9) = "" Or iniB(9) = "0" Then
                                        If CI2(h11) > 0 Then
                                            .cells(row * rsm + 3, chi + 4) = Trim(Format(h11, "0.0"))
                                        Else
                                            .cells(row * rsm + 3, chi + 4) = Trim(Format(CI(h11), "0"))
                                        End If
                                    Else
                                        If CI2(h22) > 0 Then
                                            .cells(row * rsm + 3, chi + 4) = Trim(Format(h22, "0.0"))
                                        Else
                                            .cells(row * rsm + 3, chi + 4) = Trim(Format(CI(h22), "0"))
                                        End If
                                    End If
                                End If
                            End If

                        End If

                        ' Negative first value alone: the day counts its absolute value, split
                        ' into the part above 6 and a fixed 6. E.g. -8 gives 2 plus 6. Below 6,
                        ' time_otr goes negative but the sum still equals the absolute value.
                        If GR(row, chi, 1) < 0 And GR(row, chi, 2) = 0 And GR(row, chi, 3) = 0 Then
                            time_otr = Math.Abs(GR(row, chi, 1)) - 6
                            tm_z_st = 6
                            If GR(row, chi, 4) <> 53 Then
                                If LearnDay(chi) >= 1 And LearnDay(chi) <= 7 Then
                                    h11 = h11 + (time_otr + tm_z_st) : h22 = h22 + (time_otr + tm_z_st)
                                    If CI2(time_otr + tm_z_st) > 0 Then
                                        .cells(row * rsm + 2, chi + 4) = Trim(Format(time_otr + tm_z_st, "0.0"))
                                    Else
                                        .cells(row * rsm + 2, chi + 4) = Trim(Format(CI(time_otr + tm_z_st), "0"))
                                    End If
                                    If iniB(9) = "" Or iniB(9) = "0" Then
                                        If CI2(h11) > 0 Then
                                            .cells(row * rsm + 3, chi + 4) = Trim(Format(h11, "0.0"))
                                        Else
                                            .cells(row * rsm + 3, chi + 4) = Trim(Format(CI(h11), "0"))
                                        End If
                                    Else
                                        If CI2(h22) > 0 Then
                                            .cells(row * rsm + 3, chi + 4) = Trim(Format(h22, "0.0"))
                                        Else
                                            .cells(row * rsm + 3, chi + 4) = Trim(Format(CI(h22), "0"))
                                        End If
                                    End If
                                End If
                            End If

                        End If


                        ' Day part ending by 12 plus an evening value. E.g. 8, 12, 20 gives
                        ' tm_s_iz 4, hh7 2, tm_s_str 6 and tm_s_sho 2, total 8, which is
                        ' (12-8)+(24-20). GR(.,.,3) above 0 keeps it apart from the day-shift
                        ' case.
                        If GR(row, chi, 1) > 0 And GR(row, chi, 2) < 13 And GR(row, chi, 3) > 0 And GR(row, chi, 1) < 50 Then
                            hn = 24 - GR(row, chi, 3) : hh7 = 22 - GR(row, chi, 3)
                            ' As in the evening-only case, a value past 22 puts nothing before 22,
                            ' so all evening hours go to tm_s_sho.
                            If hh7 < 0 Then hh7 = 0
                            tm_s_iz = GR(row, chi, 2) - GR(row, chi, 1) : tm_s_str = hh7 + tm_s_iz
                            tm_s_sho = hn - hh7

                            If GR(row, chi, 4) <> 53 Then
                                If LearnDay(chi) >= 1 And LearnDay(chi) <= 7 Then
                                    h11 = h11 + (tm_s_str + tm_s_sho) : h22 = h22 + (tm_s_str + tm_s_sho)
                                    If CI2(tm_s_str + tm_s_sho) > 0 Then
                                        .cells(row * rsm + 2, chi + 4) = Trim(Format(tm_s_str + tm_s_sho, "0.0"))
                                    Else
                                        .cells(row * rsm + 2, chi + 4) = Trim(Format(CI(tm_s_str + tm_s_sho), "0"))
                                    End If
                                    If iniB(9) = "" Or iniB(9) = "0" Then
                                        If CI2(h11) > 0 Then
                                            .cells(row * rsm + 3, chi + 4) = Trim(Format(h11, "0.0"))
                                        Else
                                            .cells(row * rsm + 3, chi + 4) = Trim(Format(CI(h11), "0"))
                                        End If
                                    Else
                                        If CI2(h22) > 0 Then
                                            .cells(row * rsm + 3, chi + 4) = Trim(Format(h22, "0.0"))
                                        Else
                                            .cells(row * rsm + 3, chi + 4) = Trim(Format(CI(h22), "0"))
                                        End If
                                    End If
                                End If
                            End If

                        End If

                        If GR(row, chi, 4) = 53 Then
                        End If

                    Next chi
                End If
            Next row
        End With
    End Sub
End Class
