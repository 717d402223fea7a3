' Builds a printable yearly maintenance schedule on the worksheet xlSheet from the work table epTP
' and its per-month data epY_TP, after itab2 has run. Data rows are written grouped by the numeric
' code in epTP(i, 0), and that code plus a periodicity text go into helper columns S and T. Later
' passes read those columns to insert a heading row before each group, draw borders and find where
' codes above 35 begin. Codes above 35 get a monthly grid in columns G to R under a second header
' row. The sheet ends with signature lines built from BD_RU, and the helper columns are deleted
' last.
Imports excel = Microsoft.Office.Interop.Excel
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Writes straight into xlSheet and reads shared state (tcEP, Pi, y, KOL, BD_U, BD_RU), so it
    ''' must run after those are filled.
    ''' </summary>
    Private Sub tabl2()
        itab2()
        Dim i, p, iTk As Short
        Dim stt As String
        Dim NomU, Nom As Short
        Dim Msrab As String
        Dim iNom, nRow, kol2 As Short
        Dim Mmp() As Short
        Dim n, k, r As Integer
        With xlSheet
            With .PageSetup
                .Orientation = Microsoft.Office.Interop.Excel.XlPageOrientation.xlLandscape
            End With
            ' Columns 1 to 18 (A to R) are the printed width of the table; S and T are only
            ' helpers.
            For i = 1 To 18
                .Columns(i).Font.Name = "Calibri"
                .Columns(i).Font.Size = 10
                .Columns(i).HorizontalAlignment = 3
                .Columns(i).VerticalAlignment = 2
                .Columns(i).WrapText = True
            Next i
            .Columns(1).ColumnWidth = 9
            .Columns(2).ColumnWidth = 9
            .Columns(3).ColumnWidth = 9
            .Columns(4).ColumnWidth = 9
            .Columns(5).ColumnWidth = 6
            .Columns(6).ColumnWidth = 80
            .Columns(6).HorizontalAlignment = 2
            ' The left blocks A:E and right blocks I:R on rows 1 to 3 hold the two approval
            ' stamps.
            .Range("A1:E1").MergeCells = True
            .Range("A2:E2").MergeCells = True
            .Range("A3:E3").MergeCells = True
            .Range("I1:R1").MergeCells = True
            .Range("I2:R2").MergeCells = True
            .Range("I3:R3").MergeCells = True
            .Cells(1, 1) = "ПРОВЕРИЛ"
            .Cells(2, 1) = BD_U(1, 7) + " ___________ " + BD_U(1, 6)
            .Cells(3, 1) = "<___>_______________ 20___"
            .Cells(1, 9) = "УТВЕРЖДАЮ"
            .Cells(2, 9) = BD_U(1, 4) & "-" & BD_U(1, 2) & " _______________ " & BD_U(1, 3)
            .Cells(3, 9) = "<___>_______________ 20___"
            .Rows("1:1").Font.Size = 13
            .Rows("2:2").Font.Size = 12
            .Rows("3:3").Font.Size = 12
            .Rows("1:1").HorizontalAlignment = 2
            .Rows("2:2").HorizontalAlignment = 2
            .Rows("3:3").HorizontalAlignment = 2
            .Range("A4:R4").MergeCells = True
            .Range("A5:R5").MergeCells = True
            .Range("A6:R6").MergeCells = True
            .Rows("4:4").Font.Size = 14
            .Rows("5:5").Font.Size = 14
            .Rows("6:6").Font.Size = 14
            .Cells(4, 1) = "ГРАФИК"
            .Cells(5, 1) = "ТЕХНИЧЕСКОГО ОБСЛУЖИВАНИЯ УСТРОЙСТВ СЛУЖБЫ СЦБ - " + UUU
            .Cells(6, 1) = iniB(2) + " на " + strYear + " год"
            ' Row 9 is the column header of the first part; rows 7 and 8 stay empty.
            .Cells(9, 1) = "п/п ИТО"
            .Cells(9, 2) = "№ ТД"
            .Cells(9, 3) = "исполнитель"
            .Cells(9, 3).Font.Size = 12
            .Cells(9, 4) = "оформление"
            .Cells(9, 4).Font.Size = 12
            .Cells(9, 6) = "наименование работ"
            For p = 1 To 6
                .Cells(9, p).Interior.Color = RGB(225, 225, 225)
            Next
            nRow = 0
            ' The outer loop over codes 1 to 90 sorts the output by code, keeping epTP index order
            ' within one code. Entries with Pi(i) nonzero, or with a code outside 1 to 90, are
            ' never written. nRow counts written rows from row 10.
            For iNom = 1 To 90
                For i = 0 To tcEP
                    If Pi(i) = 0 Then
                        NomU = Val(epTP(i, 0))
                        If NomU = iNom Then
                            For p = 1 To 2
                                .Cells(nRow + 10, p).NumberFormat = "@"
                                .Cells(nRow + 10, p) = epTP(i, p + 1)
                            Next
                            .Cells(nRow + 10, 3) = epTP(i, 6)
                            .Cells(nRow + 10, 4) = epTP(i, 11)
                            ' Column E gets a value only for codes above 35.
                            If epTP(i, 0) > 35 Then .Cells(nRow + 10, 5) = epY_TP(y, 0, i, 0)
                            .Cells(nRow + 10, 6) = epTP(i, 5)
                            .Cells(nRow + 10, 6).Font.Size = 11
                            ' The periodicity text goes to S and the code to T; the heading and
                            ' border passes below read them back.
                            .Cells(nRow + 10, 19) = epTP(i, 4)
                            .Cells(nRow + 10, 20) = epTP(i, 0)
                            ' Month iTk maps to column 6 + iTk, so January is G and December is R.
                            ' A value is shown only when its text is non-empty and flag 3 is "1",
                            ' and flag 1 being "1" paints the cell red.
                            For iTk = 1 To 12
                                If Val(epTP(i, 0)) > 35 Then
                                    If epY_TP(y, iTk, i, 2) <> "" And epY_TP(y, iTk, i, 3) = "1" Then .Cells(nRow + 10, 6 + iTk) = epY_TP(y, iTk, i, 2)
                                    If epY_TP(y, iTk, i, 1) = "1" Then .Cells(nRow + 10, 6 + iTk).Interior.ColorIndex = 3
                                    .Cells(nRow + 10, 6 + iTk).NumberFormat = "@"
                                End If
                            Next
                            nRow = nRow + 1
                        End If
                    End If
                Next
                NotifyIcon1.Text = "идет процесс..." + Str(2 + iNom)
            Next
            For i = 7 To 18
                .Columns(i).ColumnWidth = 3.86
                .Columns(i).Font.Size = 6
            Next
            ' Mmp marks codes that already have a heading row, for codes 0 to 100.
            ReDim Mmp(100)
            For i = 0 To 100
                Mmp(i) = 0
            Next i
            ' Inserting at row i + 9 pushes the group's first data row to i + 10, which the next
            ' pass reads again; its code is now marked, so no second insert happens. For example,
            ' codes 5, 5, 40 in rows 10 to 12 become a heading at 10, data at 11 and 12, a heading
            ' at 13 and data at 14. The bound tcEP + 90 leaves room for up to 90 inserted
            ' headings.
            For i = 1 To tcEP + 90
                stt = .Range("S" + CStr(i + 9).Trim()).Value
                Nom = Val(.Range("T" + CStr(i + 9).Trim()).Value)
                If Nom <> 0 Then
                    If Mmp(Nom) = 0 Then
                        Mmp(Nom) = 1
                        .Rows(i + 9).Insert(excel.XlDirection.xlDown)
                        .Cells(i + 9, 6).Font.Size = 13
                        .Cells(i + 9, 6).Font.Bold = True
                        .Cells(i + 9, 6).HorizontalAlignment = 3
                        For n = 1 To 18
                            ' The empty Then branch leaves the month columns unfilled for codes
                            ' below 36.
                            If n > 6 And Nom < 36 Then
                            Else
                                .Cells(i + 9, n).Interior.Color = RGB(255, 255, 212)
                            End If
                        Next
                        For k = 1 To 12
                            xlSheet.Cells(i + 9, 6 + k).Font.Bold = True
                            xlSheet.Cells(i + 9, 6 + k).Font.Size = 13
                            If Nom > 35 Then xlSheet.Cells(i + 9, 6 + k) = k
                        Next
                        ' stt is the periodicity text of the group's first row.
                        xlSheet.Cells(i + 9, 6) = "Периодичность " + stt
                    End If
                    NotifyIcon1.Text = "идет процесс..." + Str(92 + i)
                End If
            Next i
            toEP = 0
            ' Borders go on every row whose column F has text, heading rows included. A heading's
            ' empty T gives code 0, so only A to F are bordered there. For rows coded above 35 the
            ' month cells of the row above are bordered too, which covers their heading, and toEP
            ' keeps the first such heading row.
            For r = 9 To tcEP + 90
                Msrab = .Range("F" + CStr(r).Trim()).Value
                Nom = Val(xlSheet.Range("T" + CStr(r).Trim()).Value)
                If Msrab <> "" Then
                    For p = 1 To 18
                        If p > 6 And Nom < 36 Then
                        Else
                            If p > 6 And Nom > 35 Then
                                If toEP = 0 Then
                                    toEP = r - 1
                                End If
                                .Cells(r - 1, p).Borders(1).LineStyle = 1
                                .Cells(r - 1, p).Borders(2).LineStyle = 1
                                .Cells(r - 1, p).Borders(3).LineStyle = 1
                                .Cells(r - 1, p).Borders(4).LineStyle = 1
                            End If
                            .Cells(r, p).Borders(1).LineStyle = 1
                            .Cells(r, p).Borders(2).LineStyle = 1
                            .Cells(r, p).Borders(3).LineStyle = 1
                            .Cells(r, p).Borders(4).LineStyle = 1
                        End If
                    Next
                End If
                NotifyIcon1.Text = "идет процесс..." + Str(408 + r)
            Next
            NotifyIcon1.Text = "процесс близится к завершению"
            ' With no printed work coded above 35 there is no monthly part and no header for it.
            If toEP > 0 Then
            ' The insert moves the first monthly heading down, and the new row becomes the second
            ' column header. MonthName gives abbreviated names in the current culture.
            .Rows(toEP).Insert(excel.XlDirection.xlUp)
            .Cells(toEP, 1) = "п/п ИТО"
            .Cells(toEP, 2) = "№ ТД"
            .Cells(toEP, 3) = "исполнитель"
            .Cells(toEP, 3).Font.Size = 12
            .Cells(toEP, 4) = "оформление"
            .Cells(toEP, 4).Font.Size = 12
            .Cells(toEP, 5) = "год выполнения"
            .Cells(toEP, 6) = "наименование работ"

            For p = 1 To 12
                .Cells(toEP, p + 6).Borders(1).LineStyle = 1
                .Cells(toEP, p + 6).Borders(2).LineStyle = 1
                .Cells(toEP, p + 6).Borders(3).LineStyle = 1
                .Cells(toEP, p + 6).Borders(4).LineStyle = 1
                .Cells(toEP, p + 6) = MonthName(p, True)
                .Cells(toEP, p + 6).Font.Size = 10
            Next
            For p = 1 To 18
                .Cells(toEP, p).Interior.Color = RGB(225, 225, 225)
            Next
            ' A second insert puts a blank merged row above that header, so toEP now names the
            ' spacer and toEP + 1 the header, which the centring below relies on.
            .Rows(toEP).Insert(excel.XlDirection.xlUp)
            .Range("A" + CStr(toEP) + ":R" + CStr(toEP)).MergeCells = True
            End If
            ' D:E is merged only in the first part, where column E holds nothing; the loop is
            ' empty when toEP is 0.
            For i = 9 To toEP - 1
                .Range("D" + CStr(i) + ":E" + CStr(i)).MergeCells = True
            Next
            .Cells(9, 6).HorizontalAlignment = 3
            .Cells(toEP + 1, 6).HorizontalAlignment = 3
            .Cells(9, 6).Font.Size = 13
            .Cells(toEP + 1, 6).Font.Size = 13
            ' kol2 is the last used row, taken as UsedRange's first row plus its row count minus
            ' one.
            kol2 = .UsedRange.Row + .UsedRange.Rows.Count - 1
            ' The signature block takes KOL * 2 rows starting two below the table. With KOL = 3
            ' that is rows kol2 + 2 to kol2 + 7, with A:E and I:R merged on each.
            For i = 2 To KOL * 2 + 1
                .Range("A" + CStr(kol2 + i) + ":E" + CStr(kol2 + i)).MergeCells = True
                .Range("I" + CStr(kol2 + i) + ":R" + CStr(kol2 + i)).MergeCells = True
                .Cells(kol2 + i, 1).HorizontalAlignment = 2
                .Cells(kol2 + i, 9).HorizontalAlignment = 2
                .Cells(kol2 + i, 1).Font.Size = 12
                .Cells(kol2 + i, 9).Font.Size = 12
            Next
            For i = 2 To KOL
                .Cells(kol2 + i * 2, 9) = BD_RU(i, 10) + "_________" + BD_RU(i, 1)
                .Cells(kol2 + i * 2 + 1, 9) = "<__>____________ 20__"
            Next
            .Cells(kol2 + 2, 1) = "СОСТАВИЛ"
            .Cells(kol2 + 3, 1) = BD_RU(1, 10) + "_________" + BD_RU(1, 1)
            .Cells(kol2 + 4, 1) = "<__>____________ 20__"
            .Cells(kol2 + 2, 9) = "ОЗНАКОМЛЕНЫ"
            ' Delete column
            .Columns(20).EntireColumn.Delete()
            .Columns(19).EntireColumn.Delete()
        End With
    End Sub
End Class
