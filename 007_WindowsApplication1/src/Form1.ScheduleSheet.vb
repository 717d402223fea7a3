Imports Microsoft.Office.Interop.Excel.XlPageOrientation
Imports Microsoft.Office.Interop.Excel.XlDirection

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The skeleton of 003's ITabTP for this sheet: the header row, every employee's rows through
    ''' the renderer iniB(5) picks (variant 1 to 5 of the settings), the hours rows (view_tabel),
    ''' the works table under the grid when iniB(2) is "0", the signatures, then the two title rows
    ''' on top. Rows per employee (rsm) and the gap before the table (ccsm) are those of 003.
    ''' </summary>
    Sub ITabTP()
        Dim W, Q, i, j As Integer

        KOL = Int(BD_U(1, 13))
        b = LearnMonth(Val(strMonth))
        KTP = Val(iniG(1024, 3)) + 1
        KTPl = KTP + 1

        ' As in 003: entry W takes the text and row of the last iniG row numbered W.
        For W = 1 To 21
            For Q = 0 To 1023
                If Val(iniG(Q, 0)) = W Then
                    KTP8(W, 0) = iniG(Q, 1)
                    KTP8(W, 1) = Str(Q)
                End If
            Next
        Next

        If iniB(6) = "1" Then rsm = 4 Else rsm = 2
        ccsm = 2

        With xlSheet
            NotifyIcon1.Text = "идет процесс...3"
            With .PageSetup
                .Orientation = xlLandscape
                .LeftMargin = 30
                .RightMargin = 20
                .TopMargin = 30
                .BottomMargin = 30
            End With
            'шапка
            .Cells(1, 1) = "№"
            .Cells(1, 2) = "Должность"
            .Cells(1, 3) = "ФИО"
            .Cells(1, 36) = "часы"
            .Cells(1, 37) = "обед"
            .Cells(1, 38) = "подпись"
            .Columns(2).ColumnWidth = 15
            .Columns(3).ColumnWidth = 18
            .Columns(4).ColumnWidth = 11
            .Columns(37).ColumnWidth = 14
            For W = 1 To 31
                WeekEndDays(W, 1)
                .Columns(W + 4).ColumnWidth = 4
                .Cells(1, W + 4) = W
            Next W
            For W = 1 To 38
                .Columns(W).HorizontalAlignment = 3
                .Columns(W).VerticalAlignment = 2
                .Cells(1, W).Borders(1).LineStyle = 1
                .Cells(1, W).Borders(2).LineStyle = 1
                .Cells(1, W).Borders(3).LineStyle = 1
                .Cells(1, W).Borders(4).LineStyle = 1
            Next W
        End With

        For im = 1 To KOL
            For ch = 1 To 38
                Select Case iniB(5)
                    Case "1" : VIEW_WORD_slesh1()
                    Case "2" : VIEW_WORD_tire2()
                    Case "3" : VIEW_WORD_slesh_tire3()
                    Case "4" : VIEW_WORD_tire_slesh4()
                    Case Else : VIEW_WORD()
                End Select
            Next ch
            NotifyIcon1.Text = "идет процесс..." & Str(3 + im)
        Next im

        'ТАБЕЛЬ
        If iniB(6) = "1" Then
            view_tabel()
            ' As in 003: the sheet moves up by 2, so employee i spans rows i*4-2 to i*4+1.
            xlSheet.Rows(2).Delete()
            xlSheet.Rows(2).Delete()
        End If

        With xlSheet
            ' The table of works under the grid: a row for the inspections and one per shift type.
            If iniB(2) = "0" Then
                For W = 1 To KTP
                    For j = 1 To 38
                        .Cells(KOL * rsm + ccsm + W, j).Borders(1).LineStyle = 1
                        .Cells(KOL * rsm + ccsm + W, j).Borders(2).LineStyle = 1
                        .Cells(KOL * rsm + ccsm + W, j).Borders(3).LineStyle = 1
                        .Cells(KOL * rsm + ccsm + W, j).Borders(4).LineStyle = 1
                    Next
                    .Range(.Cells(KOL * rsm + ccsm + W, 1), .Cells(KOL * rsm + ccsm + W, 4)).MergeCells = True
                    .Range(.Cells(KOL * rsm + ccsm + W, 36), .Cells(KOL * rsm + ccsm + W, 38)).MergeCells = True
                    .Cells(KOL * rsm + ccsm + W + 1, 1) = KTP8(W, 0)
                Next W
                If iniG(1024, 2) = "0" Then .Cells(KOL * rsm + ccsm + 1, 1) = "Осмотр стрелок и Комиссионный..."
                .Cells(KOL * rsm + ccsm + 1, 36) = "Примечание"
                VIEW_WORD2()
            End If

            .Cells(KOL * rsm + ccsm + KTP + 2, 4) = "Составил: " & BD_RU(1, 10) & "___________ " & BD_RU(1, 53)
            .Cells(KOL * rsm + ccsm + KTP + 2, 25) = "Проверил: " & BD_U(1, 7) & "___________" & BD_U(1, 6)

            ' The number, position, name, hours, lunch and signature cells span the employee's rows.
            For i = 1 To KOL
                Dim top As Integer = If(rsm = 4, i * rsm - 2, i * rsm)
                For Each col In {1, 2, 3, 36, 37, 38}
                    .Range(.Cells(top, col), .Cells(i * rsm + 1, col)).MergeCells = True
                Next
            Next i

            .Rows(1).Insert(xlUp)
            .Rows(1).Insert(xlUp)
            .Range("Z1:AL1").MergeCells = True
            .Cells(1, 26).WrapText = True
            .Rows(1).RowHeight = 32
            .Cells(1, 26) = "УТВЕРЖДАЮ" & vbLf & BD_U(1, 4) & "-" & BD_U(1, 2) & " _______________ " & BD_U(1, 3)
            .Range("A1:J1").MergeCells = True
            .Cells(1, 1) = "Председатель " & vbLf & "цех.комитета" & " ______________ " & BD_U(1, 9)
            .Range("A2:AL2").MergeCells = True
            .Cells(2, 1).WrapText = True
            .Rows(2).RowHeight = 50
            .Cells(2, 1).Font.Size = 12
            .Cells(2, 1) = "ГРАФИК РАБОЧЕГО ВРЕМЕНИ" & vbLf & "на " & MonthName(Val(strMonth)) & " " & strYear & " года"
        End With
    End Sub
End Class
