' Builds a technological-plan table for one month in an Excel sheet from plan data held in shared
' arrays. KOL_VO_TP_RL counts the filled plan entries of workshop rk and sets KOL_TP from that
' count. VIEW_WORD_TP2 first gathers the plan entries of all KOL workshops into TP_2, keyed by day
' and program number. It then writes one sheet row for each marked program of each day. Last, it
' draws the footer at row KOL_TP and the signature line at row KOL_TP + 2, reading KOL_TP as
' KOL_VO_TP_RL left it.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Private Sub KOL_VO_TP_RL()
        'Подсчет количества программ в плане работ по режимам
        ktp8 = 0 '                         Число ТП для мастерской
        KOL_TP = 0
        ' Only column 1 of each entry is tested, and each non-empty one counts once across b days
        ' and 10 slots.
        For r = 1 To b
            For h = 1 To 10
                ' Перебор планов по мастерской в Меху_ТП
                If M_TP(rk, r, h, 1) <> "" Then ktp8 += 1
            Next h
        Next r
        ' With ktp8 = 5, KOL_TP = 8. VIEW_WORD_TP2 puts its first data row on row 4 (ktpr 2 plus
        ' krz 2), so its fifth row also lands on row 8.
        KOL_TP = ktp8 + 3

    End Sub
    Private Sub VIEW_WORD_TP2()
        Dim ers, j14 As Integer
        Dim krz As Short = 2
        For lj As Integer = 0 To 1024
            ' r200 is the upper bound for the program numbers j14 matched below, so an entry
            ' numbered above it is never collected.
            If TP(lj, 1) <> "" Then r200 += 1  ' Подсчет количества строк с технологическими данными для TP_2
        Next
        For h = 1 To b
            For ers = 1 To KOL
                ' Перебор планов по мастерской в Меху_ТП
                For j15 = 1 To 10
                    For j14 = 1 To r200
                        ' An entry joins program j14 when its column 1 holds that number. For
                        ' example, "3" feeds TP_2(h, 3, ·), whose text is later read from TP row
                        ' 2.
                        If Val(M_TP(ers, h, j15, 1)) = j14 Then
                            TP_2(h, j14, 1) = "1"
                            ' Columns 7 and 8 choose which BD_RU name is appended. Both zero gives
                            ' workshop ers and clears column 4. Column 7 set with 8 zero gives
                            ' workshop Val(column 7). With column 8 non-zero, no name or note is
                            ' added.
                            If Val(M_TP(ers, h, j15, 7)) = 0 And Val(M_TP(ers, h, j15, 8)) = 0 Then
                                TP_2(h, j14, 2) = TP_2(h, j14, 2) + BD_RU(ers, 1) + ";"
                                TP_2(h, j14, 4) = ""
                                TP_2(h, j14, 6) = TP_2(h, j14, 6) + M_TP(ers, h, j15, 6) + ";"
                            End If
                            If Val(M_TP(ers, h, j15, 7)) <> 0 And Val(M_TP(ers, h, j15, 8)) = 0 Then
                                TP_2(h, j14, 2) = TP_2(h, j14, 2) + BD_RU(Val(M_TP(ers, h, j15, 7)), 1) + ";"
                                TP_2(h, j14, 6) = TP_2(h, j14, 6) + M_TP(ers, h, j15, 6) + ";"

                            End If
                            ' Column 2 of every matching entry is appended whatever columns 7 and
                            ' 8 hold, so sheet column 6 lists them all, separated by ';'.
                            TP_2(h, j14, 3) = TP_2(h, j14, 3) + M_TP(ers, h, j15, 2) + ";"
                        End If
                    Next j14
                Next j15

            Next ers
        Next h

        ' ktpr counts the rows written so far and krz offsets them, so the first day's header
        ' border sits on row 3.
        ktpr = 1
        Try
            For h = 1 To b
                For i = 1 To 8
                    ' Оформление "шапки" программ
                    xlSheet.Cells(ktpr + krz, i).Borders(4).ThemeColor = 2 'прорисовка верхней горизонтальной границы 
                    xlSheet.Cells(ktpr + krz, i).Borders(4).LineStyle = 9
                Next i
                ' вывод строк с программами в технологические планы
                For j14 = 1 To r200
                    If TP_2(h, j14, 1) = "1" Then
                        Pars(h, j14, 2)
                        Pars(h, j14, 3)
                        Pars(h, j14, 6)
                        KTP = 1
                        ktpr += 1

                        xlSheet.Cells(ktpr + krz, 1) = Trim(Str(h) + "." + MonthName(Val(strMonth), True))
                        ' TP is read at j14 - 1 because program numbers start at 1 while TP rows
                        ' start at 0.
                        xlSheet.Cells(ktpr + krz, 2) = Trim(TP(j14 - 1, 2)) ' N TP

                        ' Text from tpTXT_ takes precedence over the name in TP column 3, and ts
                        ' is set in either case.
                        If tpTXT_(j14 - 1, 0) <> "" Then
                            ts = Trim(tpTXT_(j14 - 1, 0))
                            xlSheet.Cells(ktpr + krz, 3) = ts ' NAME TP
                        Else
                            ts = ""
                            xlSheet.Cells(ktpr + krz, 3) = Trim(TP(j14 - 1, 3))

                        End If
                        xlSheet.Cells(ktpr + krz, 4) = Trim(TP(j14 - 1, 4)) ' Chas TP
                        xlSheet.Cells(ktpr + krz, 5) = Trim(TP_2(h, j14, 6)) ' Prim TP
                        xlSheet.Cells(ktpr + krz, 6) = Trim(TP_2(h, j14, 4) + TP(j14 - 1, 5) + " - " + TP_2(h, j14, 3)) ' N PROG in 1_TP
                        xlSheet.Cells(ktpr + krz, 7) = Trim(TP_2(h, j14, 2)) ' N BD
                        For i = 1 To 8
                            ' Оформление строк с данными программ
                            xlSheet.Cells(ktpr + krz, i).Borders(3).ThemeColor = 7 'прорисовка нижней горизонтальной границы 
                            xlSheet.Cells(ktpr + krz, i).Borders(3).LineStyle = 1
                            xlSheet.Cells(ktpr + krz, i).Borders(2).ThemeColor = 7 'прорисовка левая вертикальная
                            xlSheet.Cells(ktpr + krz, i).Borders(2).LineStyle = 1
                            xlSheet.Cells(ktpr + krz, i).Borders(1).ThemeColor = 7 'прорисовка правая вертикальная
                            xlSheet.Cells(ktpr + krz, i).Borders(1).LineStyle = 1
                            xlSheet.Cells(ktpr + krz, i).Borders(4).ThemeColor = 7 'прорисовка верхней горизонтальной границы 
                            xlSheet.Cells(ktpr + krz, i).Borders(4).LineStyle = 1
                        Next i

                    End If
                Next j14
            Next h
            ' Оформление "подвала" и конца таблицы
            With xlSheet
                For i = 1 To 8
                    .Cells(KOL_TP, i).Borders(4).ThemeColor = 2 'прорисовка верхней горизонтальной границы 
                    .Cells(KOL_TP, i).Borders(4).LineStyle = 9
                Next i
                ' When RUTPTmp(40, 1) is 1, notes column 5 is removed and the later columns shift
                ' left. The merge through H below is still applied.
                If Val(RUTPTmp(40, 1)) = 1 Then .Columns(5).Delete
                .Range("A" & (KOL_TP + 2) & ":H" & (KOL_TP + 2)).MergeCells = True
                .Cells(KOL_TP + 2, 1).Font.Bold = True
                .Cells(KOL_TP + 2, 1).Font.Size = 12
                .Cells(KOL_TP + 2, 1) = "Составил:" + BD_RU(1, 10) + " _________ " + BD_RU(1, 1) + _
                                       "                         Проверил:ШЧИТ _______" + FD_Ing
            End With
        Catch ex As Exception
            ' ers shows the value left by the gathering loop, while ktpr and j14 show the row and
            ' program being written when the error arose.
            MessageBox.Show(ex.Message & vbCr & vbCr & Str(ers) & vbCr & Str(ktpr) & vbCr & Str(j14))
        End Try
    End Sub

End Class
