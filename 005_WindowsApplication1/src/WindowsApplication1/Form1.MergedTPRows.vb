' Builds a day-by-day timetable on the Excel sheet from the schedule arrays. It first counts the
' used slots in TP, then gathers each day's groups, rooms and restrictions per slot into TP_2 as
' ";"-joined text. It then writes one bordered row per occupied slot, starting at row 4, and ends
' with a merged signature line below row KOL_TP.
Imports System.Windows.Forms.VisualStyles.VisualStyleElement.Window
Imports System.Drawing.Printing
Namespace WindowsApplication1
Partial Public Class Form1
    Inherits Form
#Region "TP2"
    Private Sub VIEW_WORD_TP2()
        Dim z, tk As Integer
        Dim q As New Integer
        q = 0
        Do
            ' Adds to whatever r200 already holds; it counts the non-empty TP entries over indexes
            ' 0 to 1024.
            If TP(q, 1) <> "" Then r200 = r200 + 1
            q = q + 1
        Loop While q <= 1024
        For tb = 1 To b
            For tk = 1 To KOL
                For q = 1 To 10
                    For z = 1 To r200
                        ' Field 1 of an M_TP entry is the slot number that z is matched against.
                        If Val(M_TP(tk, tb, q, 1)) = z Then
                            TP_2(tb, z, 1) = "1" ' Якщо є пара
                            ' If fields 7 and 8 are both 0, the name comes from record tk itself.
                            ' If field 7 is 3 and field 8 is 0, it comes from BD_RU(3, 1). If
                            ' field 8 is nonzero, neither branch runs, and only the room is added.
                            If Val(M_TP(tk, tb, q, 7)) = 0 And Val(M_TP(tk, tb, q, 8)) = 0 Then
                                TP_2(tb, z, 2) = TP_2(tb, z, 2) + BD_RU(tk, 1) + ";" ' Якщо на 1-му підгруппі
                                TP_2(tb, z, 4) = ""
                                TP_2(tb, z, 6) = TP_2(tb, z, 6) + M_TP(tk, tb, q, 6) + ";" 'Обмеження
                            End If
                            If Val(M_TP(tk, tb, q, 7)) <> 0 And Val(M_TP(tk, tb, q, 8)) = 0 Then
                                TP_2(tb, z, 2) = TP_2(tb, z, 2) + BD_RU(Val(M_TP(tk, tb, q, 7)), 1) + ";" ' Якщо на підгруппах
                                TP_2(tb, z, 6) = TP_2(tb, z, 6) + M_TP(tk, tb, q, 6) + ";" 'Обмеження
                            End If
                            ' The room is appended for every match, whichever branch ran.
                            TP_2(tb, z, 3) = TP_2(tb, z, 3) + M_TP(tk, tb, q, 2) + ";" 'Номер уч аудитори
                        End If ' на парі
                    Next
                Next q
            Next tk
        Next tb
        ' Row = ktpr + 2, and ktpr is raised before each write, so the first entry lands on row 4.
        ktpr = 1
        Try
            For tb = 1 To b
                For q = 1 To 8
                    ' Before a day's rows are written, this style-9 bottom border goes on the
                    ' current last row. That is row 3, or the previous day's last row, where it
                    ' overwrites the thin border set there, so it separates the days.
                    xlSheet.Cells(ktpr + 2, q).Borders(4).ThemeColor = 2
                    xlSheet.Cells(ktpr + 2, q).Borders(4).LineStyle = 9
                Next q
                For z = 1 To r200
                    If TP_2(tb, z, 1) = "1" Then
                        ' Pars runs on the group, room and restriction fields before they are
                        ' written.
                        Pars(tb, z, 2) 'Група
                        Pars(tb, z, 3) 'аудиторія уч к
                        Pars(tb, z, 6) 'обмеження
                        KTP = 1
                        ktpr = ktpr + 1 ' лічильник рядків в ексель
                        With xlSheet
                            ' Trim removes the leading space that Str adds, so day 5 with strMonth
                            ' "3" gives "5." followed by March's abbreviated name.
                            .Cells(ktpr + 2, 1) = Trim(Str(tb) + "." + MonthName(Val(strMonth), True))
                            ' TP is 0-based while z starts at 1, hence z - 1.
                            If tpTXT_(z - 1, 0) <> "" Then
                                ts = Trim(tpTXT_(z - 1, 0))
                                .Cells(ktpr + 2, 3) = ts
                                .Cells(ktpr + 2, 4) = Trim(TP(z - 1, 2)) + vbLf + ts ' уч к
                            Else
                                ts = ""
                                .Cells(ktpr + 2, 3) = Trim(TP(z - 1, 3))
                                .Cells(ktpr + 2, 4) = Trim(TP(z - 1, 2)) + vbLf + Trim(TP(z - 1, 3))  ' уч к
                            End If
                            ' Field 4 is emptied for the first-subgroup case, so here it usually
                            ' adds nothing before the slot text and the rooms.
                            .Cells(ktpr + 2, 5) = Trim(TP_2(tb, z, 4) + TP(z - 1, 5) + " - " + TP_2(tb, z, 3)) 'аудиторія
                            .Cells(ktpr + 2, 6) = Trim(TP_2(tb, z, 2)) ' група
                            For q = 1 To 8
                                .Cells(ktpr + 2, q).Borders(3).ThemeColor = 7
                                .Cells(ktpr + 2, q).Borders(3).LineStyle = 1
                                .Cells(ktpr + 2, q).Borders(2).ThemeColor = 7
                                .Cells(ktpr + 2, q).Borders(2).LineStyle = 1
                                .Cells(ktpr + 2, q).Borders(1).ThemeColor = 7
                                .Cells(ktpr + 2, q).Borders(1).LineStyle = 1
                                .Cells(ktpr + 2, q).Borders(4).ThemeColor = 7
                                .Cells(ktpr + 2, q).Borders(4).LineStyle = 1
                            Next q
                        End With
                    End If
                Next z
            Next tb
            With xlSheet
                For q = 1 To 8
                    .Cells(KOL_TP, q).Borders(4).ThemeColor = 2
                    .Cells(KOL_TP, q).Borders(4).LineStyle = 9
                Next q
                .Range("A" & KOL_TP + 2 & ":" & "H" & KOL_TP + 2).MergeCells = True
                .Cells(KOL_TP + 2, 1).Font.Bold = True
                .Cells(KOL_TP + 2, 1).Font.Size = 12
                ' The signature line is merged across columns A to H.
                .Cells(KOL_TP + 2, 1) = "Составил:" + BD_RU(1, 10) + " _________ " + BD_RU(1, 1) + "                         Проверил:ШЧИТ _______" + FD_Ing
            End With

        Catch ex As Exception
            ' The message shows the loop counters to locate the failing row (tk keeps its value
            ' from the collection loop). The exception is then rethrown.
            MessageBox.Show(ex.Message & vbCr & vbCr & Str(tk) & vbCr & Str(ktpr) & vbCr & Str(z))
            Throw
        End Try
    End Sub
#End Region
End Class
End Namespace
