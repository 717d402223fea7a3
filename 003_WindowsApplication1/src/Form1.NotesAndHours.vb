' Fills the open Excel sheet xlSheet with per-person daily hour figures and with day marks in a
' summary area. view_tabel works through each person row i from 1 to KOL and writes two rows per
' person at i * rsm + 2 and i * rsm + 3: the day's hours and a running total. VIEW_WORD2 writes
' letters and "x" marks below all person blocks, from row KOL * rsm + ccsm + 1 on. Both use column
' chi + 4 or i + 4 for day 1 to b, so day columns start at column 5 and line up between the two
' routines. Neither calls the other; both read class-level arrays that must already be filled and
' the sheet that must already be open.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    '----------------------------------
    Private Sub VIEW_WORD2()
        With xlSheet
            ' With KTP at zero or below, nothing is written at all.
            If KTP > 0 Then
                ' The output row never depends on the person j or the slot n, so one matching slot
                ' from any person on day i is enough to mark that day, and repeated matches only
                ' rewrite the same cell.
                For i As Integer = 1 To b
                    For j As Integer = 1 To KOL
                        For n As Integer = 1 To 10
                            ' Val of the slot value minus 1 gives a zero-based TP row, so a slot
                            ' holding 0 or non-numeric text gives -1 and is skipped.
                            p1 = Val(M_TP(j, i, n, 1)) - 1
                            If p1 > -1 Then
                                ' Only the letter marks depend on KTPko being 0; the KTP > 1
                                ' comparisons below run whatever KTPko holds.
                                If KTPko = 0 Then
                                    If TP(p1, 2) <> "" Then
                                        ' Codes 08.01.01 and 08.01.04 share one mark and 08.01.08
                                        ' gets "K"; any other code leaves the letter row
                                        ' untouched.
                                        If TP(p1, 2) = "08.01.01" Or TP(p1, 2) = "08.01.04" Then
                                            .Cells(KOL * rsm + ccsm + 1, i + 4) = "о"
                                            .Cells(KOL * rsm + ccsm + 1, i + 4).Interior.Color = Color.WhiteSmoke
                                        End If
                                        If TP(p1, 2) = "08.01.08" Then
                                            .Cells(KOL * rsm + ccsm + 1, i + 4) = "K"
                                            .Cells(KOL * rsm + ccsm + 1, i + 4).Interior.Color = Color.WhiteSmoke
                                        End If
                                    End If
                                End If
                                If KTP > 1 Then
                                    ' Each ii owns its own row, ccsm + ii + 1 below the person
                                    ' blocks, so row ccsm + 1 holds the letters and the rows after
                                    ' it hold one "x" row per ii; with KOL = 10, rsm = 2 and ccsm
                                    ' = 3, the letters go to row 24 and ii = 1 marks row 25.
                                    For ii As Double = 1 To Val(iniG(1024, 3))
                                        ' Val(KTP8(ii, 1)) is used as a TP row as it is, with no
                                        ' minus 1 as for M_TP; a day is marked when its code text
                                        ' equals that row's code.
                                        If TP(p1, 2) = TP(Val(KTP8(ii, 1)), 2) Then
                                            .Cells(KOL * rsm + ccsm + ii + 1, i + 4).Font.Size = 8
                                            .Cells(KOL * rsm + ccsm + ii + 1, i + 4) = "x"
                                            .Cells(KOL * rsm + ccsm + ii + 1, i + 4).Interior.Color = Color.WhiteSmoke
                                            .Cells(KOL * rsm + ccsm + ii + 1, i + 4).Font.Size = 8
                                        End If
                                    Next ii
                                End If
                            End If
                        Next n
                    Next j
                Next i
            End If
        End With
    End Sub
    '--------------------------
    Private Sub view_tabel()
        Dim handl1 As Single, handl2 As Single
        Dim NR As Double, NR1 As Double
        Dim GV1 As Single
        Dim GVK As Single
        Dim svrn As Single
        Dim OD1 As Single
        Dim GV2 As Single
        With xlSheet
            For i As Integer = 1 To KOL
                ' Only these three exact casings skip a row; a skipped row gets neither formatting
                ' nor hours.
                If BD_RU(i, 1) = "Вакансия" Or BD_RU(i, 1) = "вакансия" Or BD_RU(i, 1) = "ВАКАНСИЯ" Then
                Else
                    ' NR runs over every day of the row, while NR1 restarts at each day whose
                    ' LearnDay value is 1.
                    NR1 = 0
                    NR = 0
                    For chi = 1 To b
                        ' The reset comes before that day's hours are added, so a day with
                        ' LearnDay = 1 opens a new NR1 segment with its own hours.
                        If LearnDay(chi) = 1 Then NR1 = 0
                        ' Only the last person row gets these borders, and only on its hours row.
                        If i = KOL Then
                            .Cells(i * rsm + 2, chi + 4).Borders(3).LineStyle = 1
                            .Cells(i * rsm + 2, chi + 4).Borders(4).LineStyle = 1
                        End If

                        ' Both rows are formatted for every day, even a day that gets no value, so
                        ' empty days still show the grey fill.
                        .cells(i * rsm + 2, chi + 4).HorizontalAlignment = 3
                        .cells(i * rsm + 3, chi + 4).HorizontalAlignment = 3

                        .cells(i * rsm + 2, chi + 4).font.color = Color.DarkGray
                        .cells(i * rsm + 3, chi + 4).font.color = Color.DarkGray
                        .cells(i * rsm + 2, chi + 4).Font.Size = 7
                        .cells(i * rsm + 3, chi + 4).Font.Size = 6
                        .cells(i * rsm + 2, chi + 4).Interior.Color = Color.WhiteSmoke
                        .cells(i * rsm + 3, chi + 4).Interior.Color = Color.WhiteSmoke


                        If GR(i, chi, 1) = 0 And GR(i, chi, 2) = 0 And GR(i, chi, 3) = 0 Then
                        End If
                        If GR(i, chi, 1) = 50 And GR(row1, i, 2) = 50 Then
                        End If
                        If GR(i, chi, 1) = 51 And GR(row1, i, 2) = 51 Then
                        End If

                        If GR(i, chi, 1) = 52 And GR(row1, i, 2) = 52 Then
                        End If

                        If GR(i, chi, 1) = 55 And GR(row1, i, 2) = 55 Then
                        End If

                        If GR(i, chi, 1) = 54 And GR(row1, i, 2) = 54 Then
                        End If


                        ' The five value branches exclude each other: field 1 is positive here and
                        ' in the last branch, which tell apart by field 3 being zero or positive,
                        ' while the other three need field 2 to be zero and tell apart by field 1
                        ' being zero or negative and field 3 being zero or positive, so at most
                        ' one writes a day. A day that fits none gets no hours and no total.
                        If GR(i, chi, 1) > 0 And GR(i, chi, 1) < 50 And GR(i, chi, 3) = 0 Then
                            OD1 = 0
                            If GR(i, chi, 2) = 20 And GR(i, chi, 5) = 1 Then
                                OD1 = GR(i, chi, 2) - GR(i, chi, 1)
                            End If
                            ' For example field 1 = 8, field 2 = 17, field 5 = 0 and OB(...) = 1
                            ' give 17 - 8 - 1 = 8. If field 2 is above 21, or is 20 with field 5
                            ' other than 0 or 1, OD1 stays 0 and "0.0" is written.
                            If GR(i, chi, 2) <= 21 And GR(i, chi, 2) > 12 And GR(i, chi, 5) = 0 Then
                                OD1 = GR(i, chi, 2) - GR(i, chi, 1) - OB(Val(BD_RU(i, 23)))
                            End If
                            If GR(i, chi, 2) < 13 Then
                                OD1 = GR(i, chi, 2) - GR(i, chi, 1)
                            End If
                            svrn = OD1 - Int(OD1)
                            ' A day whose field 4 is 53, or whose LearnDay is outside 1 to 7, adds
                            ' nothing and writes no value.
                            If GR(i, chi, 4) <> 53 Then
                                If LearnDay(chi) >= 1 And LearnDay(chi) <= 7 Then
                                    ' The totals take OD1 rounded to one decimal here, while the
                                    ' other branches add their sums unrounded.
                                    NR1 = NR1 + Math.Round(OD1, 1)
                                    NR = NR + Math.Round(OD1, 1)
                                    .Cells(i * rsm + 2, chi + 4) = Trim(Format(OD1, "0.0"))
                                    ' iniB(9) empty or "0" shows the segment total NR1; any other
                                    ' value shows the whole-row total NR.
                                    If iniB(9) = "" Or iniB(9) = "0" Then
                                        .Cells(i * rsm + 3, chi + 4) = Trim(Format(NR1, "0.0"))
                                    Else
                                        .Cells(i * rsm + 3, chi + 4) = Trim(Format(NR, "0.0"))
                                    End If

                                End If
                            End If
                        End If
                        ' The sum reduces to 24 - field 3 + |field 1|; for example field 1 = -8
                        ' and field 3 = 20 give handl1 = 4 and handl2 = 2, then GV1 = 4 and GVK =
                        ' 8, total 12.
                        If GR(i, chi, 1) < 0 And GR(i, chi, 2) = 0 And GR(i, chi, 3) > 0 Then
                            handl1 = 24 - GR(i, chi, 3)
                            handl2 = 22 - GR(i, chi, 3)
                            If handl2 < 0 Then handl2 = 0
                            GV1 = handl2 + (Math.Abs(GR(i, chi, 1)) - 6)
                            GVK = handl1 - handl2 + 6
                            If GR(i, chi, 4) <> 53 Then
                                If LearnDay(chi) >= 1 And LearnDay(chi) <= 7 Then
                                    NR1 = NR1 + (GV1 + GVK)
                                    NR = NR + (GV1 + GVK)
                                    .Cells(i * rsm + 2, chi + 4) = Trim(Format(GV1 + GVK, "0.0"))
                                    If iniB(9) = "" Or iniB(9) = "0" Then
                                        .Cells(i * rsm + 3, chi + 4) = Trim(Format(NR1, "0.0"))
                                    Else
                                        .Cells(i * rsm + 3, chi + 4) = Trim(Format(NR, "0.0"))
                                    End If

                                End If
                            End If
                        End If
                        ' The sum reduces to 24 - field 3; field 3 = 20 gives GVK = 4, handl1 = 2,
                        ' handl2 = 2, total 4.
                        If GR(i, chi, 1) = 0 And GR(i, chi, 2) = 0 And GR(i, chi, 3) > 0 And GR(i, chi, 3) < 24 Then
                            GVK = 24 - GR(i, chi, 3)
                            handl1 = 22 - GR(i, chi, 3)
                            If handl1 < 0 Then handl1 = 0
                            GV1 = handl1
                            handl2 = GVK - handl1
                            If GR(i, chi, 4) <> 53 Then
                                If LearnDay(chi) >= 1 And LearnDay(chi) <= 7 Then
                                    NR1 = NR1 + (GV1 + handl2)
                                    NR = NR + (GV1 + handl2)
                                    .Cells(i * rsm + 2, chi + 4) = Trim(Format(GV1 + handl2, "0.0"))
                                    If iniB(9) = "" Or iniB(9) = "0" Then
                                        .Cells(i * rsm + 3, chi + 4) = Trim(Format(NR1, "0.0"))
                                    Else
                                        .Cells(i * rsm + 3, chi + 4) = Trim(Format(NR, "0.0"))
                                    End If

                                End If
                            End If
                        End If
                        ' The sum is |field 1|; field 1 = -8 gives GV2 = 2 plus GVK = 6, total 8.
                        If GR(i, chi, 1) < 0 And GR(i, chi, 2) = 0 And GR(i, chi, 3) = 0 Then
                            GV2 = Math.Abs(GR(i, chi, 1)) - 6
                            GVK = 6
                            If GR(i, chi, 4) <> 53 Then
                                If LearnDay(chi) >= 1 And LearnDay(chi) <= 7 Then
                                    NR1 = NR1 + (GV2 + GVK)
                                    NR = NR + (GV2 + GVK)
                                    .Cells(i * rsm + 2, chi + 4) = Trim(Format(GV2 + GVK, "0.0"))
                                    If iniB(9) = "" Or iniB(9) = "0" Then
                                        .Cells(i * rsm + 3, chi + 4) = Trim(Format(NR1, "0.0"))
                                    Else
                                        .Cells(i * rsm + 3, chi + 4) = Trim(Format(NR, "0.0"))
                                    End If

                                End If
                            End If
                        End If
                        ' The sum is field 2 - field 1 + 24 - field 3; fields 8, 12 and 20 give
                        ' handl2 = 4, handl1 = 2, GV1 = 6, GV2 = 2, total 8.
                        If GR(i, chi, 1) > 0 And GR(i, chi, 2) < 13 And GR(i, chi, 3) > 0 And GR(i, chi, 1) < 50 Then
                            GVK = 24 - GR(i, chi, 3)
                            handl1 = 22 - GR(i, chi, 3)
                            If handl1 < 0 Then handl1 = 0
                            handl2 = GR(i, chi, 2) - GR(i, chi, 1)
                            GV1 = handl1 + handl2
                            GV2 = GVK - handl1
                            If GR(i, chi, 4) <> 53 Then
                                If LearnDay(chi) >= 1 And LearnDay(chi) <= 7 Then
                                    NR1 = NR1 + (GV1 + GV2)
                                    NR = NR + (GV1 + GV2)
                                    .Cells(i * rsm + 2, chi + 4) = Trim(Format(GV1 + GV2, "0.0"))
                                    If iniB(9) = "" Or iniB(9) = "0" Then
                                        .Cells(i * rsm + 3, chi + 4) = Trim(Format(NR1, "0.0"))
                                    Else
                                        .Cells(i * rsm + 3, chi + 4) = Trim(Format(NR, "0.0"))
                                    End If

                                End If
                            End If
                        End If
                        If GR(i, chi, 4) = 53 Then

                        End If
                    Next chi
                End If
            Next i
        End With
    End Sub

End Class
