' Writes the rows of a technical appendix onto the worksheet held in xlSheet, one row per matching
' M_TP entry, and closes the sheet with a signature line. VIEW_WORD_TP first adds the count of
' filled TP entries to r200. It then walks M_TP by kl, k and i, and fills columns 1 to 6 of each
' row from TP, tpTXT_ and BD_RU. xlSheet, b, KOL, KOL_TP, strMonth and the arrays must be set
' before the call. ktpr, KTP, r200 and ts are shared fields that it changes.
Imports System.Globalization.CultureInfo
Imports System.Math
Namespace WindowsApplication1
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Private Sub VIEW_WORD_TP() 'ГЕНЕРАЦИЯ документа out-тех. приложения
        Dim j, k As Integer
        Dim i, kl, xl, sw, zx As Integer
        Dim bbb As Short
        Dim r As Short
        Dim strr As String = ""
        Dim str11, str22 As String
        Dim SHIFT As Short
        ' Rows are written at ktpr + SHIFT, and ktpr is raised before each write, so the first
        ' entry lands on sheet row 4 (1 + 1 + 2).
        SHIFT = 2
        Try
            ' r200 becomes the upper bound for j below, so an entry whose column 1 is above it
            ' gets no row.
            For i = 0 To 1024
                If TP(i, 1) <> "" Then
                    r200 = r200 + 1
                End If
            Next
            ktpr = 1

            ' Before each kl group, the last row written so far gets border 4 in theme colour 2
            ' with style 9, which marks where the groups meet.
            For kl = 1 To b
                For xl = 1 To 8
                    xlSheet.Cells(ktpr + SHIFT, xl).Borders(4).ThemeColor = 2
                    xlSheet.Cells(ktpr + SHIFT, xl).Borders(4).LineStyle = 9
                Next
                For k = 1 To KOL
                    For i = 1 To 10
                        ' The j values are distinct whole numbers, so an entry matches at most one
                        ' j and gets at most one row. TP and tpTXT_ are read at j - 1 because they
                        ' start at 0.
                        For j = 1 To r200
                            If Val(M_TP(k, kl, i, 1)) = j Then
                                KTP = 1
                                ktpr = ktpr + 1
                            End If
                            If Val(M_TP(k, kl, i, 1)) = j And KTP = 1 Then
                                ' If column 8 is non-zero, neither line sets strr, and the row
                                ' reuses the name from the previous row.
                                If Val(M_TP(k, kl, i, 7)) = 0 And Val(M_TP(k, kl, i, 8)) = 0 Then strr = BD_RU(k, 1)
                                If Val(M_TP(k, kl, i, 7)) <> 0 And Val(M_TP(k, kl, i, 8)) = 0 Then strr = BD_RU(Val(M_TP(k, kl, i, 7)), 1)
                                ' For example, kl = 5 gives Str " 5", and Trim leaves "5."
                                ' followed by the short month name.
                                xlSheet.Cells(ktpr + SHIFT, 1) = Trim(Str(kl) & "." & MonthName(Val(strMonth), True))
                                ' Text from tpTXT_ takes the place of TP column 3 when present,
                                ' and column 4 repeats whichever text was chosen after "тк:".
                                If tpTXT_(j - 1, 0) <> "" Then
                                    ts = Trim(tpTXT_(j - 1, 0))
                                    xlSheet.Cells(ktpr + SHIFT, 3) = ts
                                    xlSheet.Cells(ktpr + SHIFT, 4) = Trim(TP(j - 1, 2)) & Chr(10) & "тк:" & ts
                                Else
                                    ts = ""
                                    xlSheet.Cells(ktpr + SHIFT, 3) = Trim(TP(j - 1, 3))
                                    xlSheet.Cells(ktpr + SHIFT, 4) = Trim(TP(j - 1, 2)) & Chr(10) & "тк:" & Trim(TP(j - 1, 3))
                                End If

                                If Val(M_TP(k, kl, i, 6)) = 31 Then str11 = Strings.Left(FD_NaU, 2) Else str11 = Strings.Left(RUTPTmp(Val(M_TP(k, kl, i, 6)), 2), 2)

                                xlSheet.Cells(ktpr + SHIFT, 5) = Trim(TP(j - 1, 4)) + " - " + Trim(TP(j - 1, 5)) + " - " + M_TP(k, kl, i, 2)
                                xlSheet.Cells(ktpr + SHIFT, 5).Font.Size = 9
                                xlSheet.Cells(ktpr + SHIFT, 5).HorizontalAlignment = 2
                                str22 = xlSheet.Cells(ktpr + SHIFT, 5).value

                                ' The cell is read back to find where each part starts. For
                                ' example, with "A", "B" and "X", str22 is "A - B - X", so bbb = 1
                                ' and r = 9.
                                bbb = InStr(str22, Trim(TP(j - 1, 4)) + " - " + Trim(TP(j - 1, 5)) + " - ", CompareMethod.Binary)
                                r = InStr(str22, M_TP(k, kl, i, 2), CompareMethod.Binary)

                                xlSheet.Range("E" & ktpr + SHIFT).Characters(bbb, Len(Trim(TP(j - 1, 4)) + " - " + Trim(TP(j - 1, 5)) + " - ")).Font.color = RGB(75, 75, 75)
                                ' r > 1 skips the bold and italic styling when the M_TP text is
                                ' empty, because InStr then returns 1.
                                If r > 1 Then xlSheet.Range("E" & ktpr + SHIFT).Characters(r, Len(M_TP(k, kl, i, 2))).Font.Bold = True
                                If r > 1 Then xlSheet.Range("E" & ktpr + SHIFT).Characters(r, Len(M_TP(k, kl, i, 2))).Font.Italic = True
                                If r > 1 Then xlSheet.Range("E" & ktpr + SHIFT).Characters(r, Len(M_TP(k, kl, i, 2))).Font.size = 10
                                xlSheet.Cells(ktpr + SHIFT, 6) = Trim(strr)
                                ' Each written row gets all four borders, numbered 1 to 4, in
                                ' style 1 and theme colour 7 across columns A to H.
                                For sw = 1 To 8
                                    xlSheet.Cells(ktpr + SHIFT, sw).Borders(3).ThemeColor = 7
                                    xlSheet.Cells(ktpr + SHIFT, sw).Borders(3).LineStyle = 1
                                    xlSheet.Cells(ktpr + SHIFT, sw).Borders(2).ThemeColor = 7
                                    xlSheet.Cells(ktpr + SHIFT, sw).Borders(2).LineStyle = 1
                                    xlSheet.Cells(ktpr + SHIFT, sw).Borders(1).ThemeColor = 7
                                    xlSheet.Cells(ktpr + SHIFT, sw).Borders(1).LineStyle = 1
                                    xlSheet.Cells(ktpr + SHIFT, sw).Borders(4).ThemeColor = 7
                                    xlSheet.Cells(ktpr + SHIFT, sw).Borders(4).LineStyle = 1
                                Next
                            End If
                        Next
                    Next
                Next
            Next

            ' The footer uses KOL_TP, not ktpr, so its position depends on a row count set outside
            ' this method.
            With xlSheet
                For zx = 1 To 8
                    .Cells(KOL_TP, zx).Borders(4).ThemeColor = 2
                    .Cells(KOL_TP, zx).Borders(4).LineStyle = 9
                Next

                .Range("A" & KOL_TP + 2 & ":H" & KOL_TP + 2).MergeCells = True
                .Cells(KOL_TP + 2, 1).Font.Bold() = True
                .Cells(KOL_TP + 2, 1).Font.size() = 12
                .Cells(KOL_TP + 2, 1) = "Составил:" & BD_RU(1, 10) & " _________ " & BD_RU(1, 1) &
                "                         Проверил:ШЧИТ _______" & FD_Ing
            End With

        Catch ex As System.Exception
            ' k, ktpr and j are shown to locate the entry that failed; any error stops the rest of
            ' the sheet and is passed on, so the book is not saved.
            System.Windows.Forms.MessageBox.Show(ex.Message & Chr(13) & Chr(13) & Str(k) & Chr(13) & Str(ktpr) & Chr(13) & Str(j))
            Throw
        End Try
    End Sub
End Class
End Namespace
