' Builds a formatted year table in the worksheet held by xlSheet. It first formats columns 1 to 18
' and writes the header in row 2. It then writes one data row per index cc where P(cc) is 0, and
' puts helper values in columns S and T. Those T values are used to insert one highlighted heading
' row for each distinct nonzero group. Finally it borders the filled rows, adds three merged title
' rows on top and deletes the two helper columns, so the steps must run in this order.
Imports Microsoft.Office.Interop

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Private Sub tabl()

        ' Visual Basic is case-insensitive, so cc and CC below are the same Short variable, reused
        ' as a loop counter throughout.
        Dim cc, nSt, nKorS, Z As Short
        Dim v() As Short
        Dim Ifv As String
        Dim CCS As Short
        Dim Ddd As String
        With xlSheet
            For col As Integer = 1 To 18
                .Columns(col).Font.Name = "Calibri"
                .Columns(col).Font.Size = 11
                .Columns(col).HorizontalAlignment = 3
                .Columns(col).VerticalAlignment = 2
                .Columns(col).WrapText = True
            Next
            .Columns(6).HorizontalAlignment = 2
            .Columns(1).ColumnWidth = 4.5
            .Columns(2).ColumnWidth = 4.5
            .Columns(3).ColumnWidth = 9
            .Columns(4).ColumnWidth = 9
            .Columns(5).ColumnWidth = 6
            .Columns(6).ColumnWidth = 80

            .Cells(2, 1) = "п/п ИТО"
            .Cells(2, 2) = "№ ТК"
            .Cells(2, 3) = "исполнитель"
            .Cells(2, 4) = "оформление"
            .Cells(2, 5) = "год выполнения"
            .Cells(2, 6) = "наименование работ"
            nSt = 0
            ' Data rows are packed from row 3 downward: nSt counts only the rows actually written,
            ' so skipped indices leave no gaps.
            For cc = 0 To tc
                If P(cc) = 0 Then
                    .Cells(nSt + 3, 6) = Module1.TP(cc, 5)
                    For Z = 1 To 2
                        .Cells(nSt + 3, Z).NumberFormat = "@"
                        .Cells(nSt + 3, Z) = Module1.TP(cc, Z + 1)
                    Next
                    .Cells(nSt + 3, 3) = Module1.TP(cc, 6)
                    .Cells(nSt + 3, 4) = Module1.TP(cc, 11)
                    .Cells(nSt + 3, 5) = Module1.Y_TP(y, 0, cc, 0)
                    ' Columns S and T hold values only for the grouping pass below; they are
                    ' removed at the end.
                    .Cells(nSt + 3, 19) = Module1.TP(cc, 4)
                    .Cells(nSt + 3, 20) = Module1.TP(cc, 0)
                    For i As Integer = 1 To 12
                        ' Columns G to R (6 + i for i = 1..12) get values and colour only when
                        ' column 0's numeric value exceeds 13; otherwise those cells stay empty.
                        If Val(Module1.TP(cc, 0)) > 13 Then
                            If Module1.Y_TP(y, i, cc, 2) <> "" And Module1.Y_TP(y, i, cc, 3) = "1" Then
                                .Cells(nSt + 3, 6 + i) = Module1.Y_TP(y, i, cc, 2)
                            End If
                            If Module1.Y_TP(y, i, cc, 1) = "1" Then
                                .Cells(nSt + 3, 6 + i).Interior.ColorIndex = 3
                            End If
                            .Cells(nSt + 3, 6 + i).NumberFormat = "@"
                        ElseIf Val(Module1.TP(cc, 0)) < 14 Then
                        End If
                    Next
                    nSt = nSt + 1
                End If
            Next

            For CC = 7 To 18
                .Columns(CC).ColumnWidth = 3.86
                .Columns(CC).Font.Size = 6
            Next
            .Columns(6).Font.Size = 11

        End With

        nKorS = 0
        ' v flags which group numbers in column T have been seen; indexes run 0 to 50, so a T
        ' value outside that range raises an index error.
        ReDim v(50)
        For CC = 0 To 50
            v(CC) = 0
        Next

        For cc = 1 To tc
            xlSheet.Columns(6).WrapText = True
            Ifv = xlSheet.Range("S" & CStr(cc + 2).Trim).Value
            CCS = Val(xlSheet.Range("T" & CStr(cc + 2).Trim).Value)
            ' A T value of 0, including blank or non-numeric text read by Val, belongs to no group
            ' and gets no heading row.
            If CCS <> 0 Then
                If v(CCS) = 0 Then
                    v(CCS) = 1
                End If
            End If
        Next

        For CC = 0 To 50
            If v(CC) = 1 Then
                nKorS = nKorS + 1
            End If
        Next

        For CC = 0 To 50
            v(CC) = 0
        Next

        ' Each insertion pushes later rows down by one, so the bound grows by nKorS. Example: T
        ' values 20, 20, 5 in rows 3 to 5 give nKorS = 2. At cc = 1 a heading goes into row 3 and
        ' the first data row moves to row 4. At cc = 2 that row is read again but 20 is already
        ' flagged, so no second heading is added.
        For cc = 1 To tc + nKorS
            Ifv = xlSheet.Range("S" & CStr(cc + 2).Trim).Value
            CCS = Val(xlSheet.Range("T" & CStr(cc + 2).Trim).Value)
            If CCS <> 0 Then
                If v(CCS) = 0 Then
                    v(CCS) = 1
                    xlSheet.Rows(cc + 2).Insert(Excel.XlDirection.xlDown)
                    xlSheet.Cells(cc + 2, 6).Font.Size = 14
                    xlSheet.Cells(cc + 2, 6).Font.Bold = True
                    xlSheet.Cells(cc + 2, 6).HorizontalAlignment = 3

                    For i As Integer = 1 To 18
                        ' For groups below 14 only columns A to F are filled, matching the data
                        ' rows that leave G to R empty.
                        If i > 6 And CCS < 14 Then

                        Else
                            xlSheet.Cells(cc + 2, i).Interior.ColorIndex = 27
                        End If
                    Next

                    For j As Integer = 1 To 12
                        xlSheet.Cells(cc + 2, 6 + j).Font.Bold = True
                        xlSheet.Cells(cc + 2, 6 + j).Font.Size = 14
                        ' Only groups above 13 get the numbers 1 to 12 written across G to R as
                        ' column labels.
                        If CCS > 13 Then
                            xlSheet.Cells(cc + 2, 6 + j) = j
                        End If

                    Next
                    xlSheet.Cells(cc + 2, 6) = "Периодичность " & Ifv
                    If CCS < 14 Then

                    End If
                End If
            End If
        Next

        With xlSheet
            ' Borders go only on rows with text in column F; a row's T value decides whether G to
            ' R are bordered too.
            For nRow As Integer = 2 To tc + 44

                Ddd = .Range("F" & CStr(nRow).Trim).Value
                CCS = Val(xlSheet.Range("T" & CStr(nRow).Trim).Value)
                If Ddd <> "" Then
                    For Z = 1 To 18
                        If Z > 6 And CCS < 14 Then

                        Else
                            .Cells(nRow, Z).Borders(1).LineStyle = 1
                            .Cells(nRow, Z).Borders(2).LineStyle = 1
                            .Cells(nRow, Z).Borders(3).LineStyle = 1
                            .Cells(nRow, Z).Borders(4).LineStyle = 1
                        End If
                    Next
                End If
            Next


            xlSheet.Cells(2, 6).HorizontalAlignment = 3
            ' Inserting three rows at the top shifts the whole table down, making room for the
            ' merged A:R title lines.
            .Rows(1).Insert(Excel.XlDirection.xlDown)
            .Rows(1).Insert(Excel.XlDirection.xlDown)
            .Rows(1).Insert(Excel.XlDirection.xlDown)

            xlSheet.Range("A1:R1").MergeCells = True
            xlSheet.Range("A2:R2").MergeCells = True
            xlSheet.Range("A3:R3").MergeCells = True

            xlSheet.Range("A1").Font.Size = 18
            xlSheet.Range("A2").Font.Size = 18
            xlSheet.Range("A3").Font.Size = 18

            xlSheet.Range("A1").Font.Bold = True
            xlSheet.Range("A2").Font.Bold = True
            xlSheet.Range("A3").Font.Bold = True

            xlSheet.Range("A1") = "ГРАФИК"
            xlSheet.Range("A2") = "тех.процесса на " & Module1.strYear & " год"
            xlSheet.Range("A3") = Module1.iniB(2) & "-" & Module1.RUTPTmp(TTT, 2)

            xlSheet.Rows(1).RowHeight = 53
            xlSheet.Rows(2).RowHeight = 26
            xlSheet.Rows(3).RowHeight = 26

        End With

        ' Column 20 is deleted before 19 so that index 19 still points at column S when its turn
        ' comes.
        xlSheet.Columns(20).EntireColumn.Delete()
        xlSheet.Columns(19).EntireColumn.Delete()

    End Sub
End Class
