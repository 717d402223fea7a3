' Builds the monthly plan-schedule report layout on the shared Excel worksheet xlSheet. ITabTP
' first sets the shared values KOL, YY and b, then calls KOL_VO_TP or KOL_VO_TP2. It then lays out
' the page, the two title rows and the eight-column heading in row 3, and ends by calling
' VIEW_WORD_TP or VIEW_WORD_TP2. Both choices use the same test on iniB(5), so "0" or empty always
' pairs KOL_VO_TP with VIEW_WORD_TP, and any other value pairs KOL_VO_TP2 with VIEW_WORD_TP2.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region "Поиск ТП для отчета"
    Public Sub ITabTP()
        ' Int drops the fraction, so a stored 12.7 gives KOL = 12.
        KOL = Int(BD_U(1, 13))
        ' YY counts years from 2015: strYear "2024" gives 9, while non-numeric text gives Val 0
        ' and so -2015.
        YY = CInt(Val(strYear) - 2015)
        b = LearnMonth(Val(strMonth))

        Dim i As Integer
        ' An empty iniB(5) is treated the same as "0".
        If (iniB(5) = "0") Or (iniB(5) = "") Then
            Call KOL_VO_TP()
        Else
            Call KOL_VO_TP2()
        End If

        'Создание шаблона отчета
        With xlSheet
            With .PageSetup
                .Orientation = Microsoft.Office.Interop.Excel.XlPageOrientation.xlLandscape

                .LeftMargin = 40 '2cm
                .RightMargin = 20 '0.5cm
                .TopMargin = 40 '2cm
                .BottomMargin = 30 '1.5cm
                .HeaderMargin = 0.8 / 2.54
                .FooterMargin = 0.8 / 2.54
            End With

            .Range("F" & 1 & ":" & "H" & 1).MergeCells = True
            .Cells(1, 6).HorizontalAlignment = 4
            .Cells(1, 6).VerticalAlignment = 2
            .Cells(1, 6).WrapText = True
            .Rows(1).RowHeight = 30

            .Cells(1, 6).Font.Bold = True
            .Cells(1, 6).Font.Size = 12

            ' Chr(10) splits the text into two lines, which show only because WrapText is set and
            ' row 1 is 30 high.
            .Cells(1, 6) = "Утверждаю:" & Chr(10) & "ШЧ" & FD_ND & "_______________" & FD_Boss

            .Range("A" & 1 & ":" & "C" & 1).MergeCells = True
            .Cells(1, 1).HorizontalAlignment = 4
            .Cells(1, 1).VerticalAlignment = 2

            .Cells(1, 1).Font.Size = 10

            .Cells(1, 1) = FD_ND & " Дистанция СЦБ ДИ"

            .Range("A" & 2 & ":" & "H" & 2).MergeCells = True
            .Cells(2, 1).HorizontalAlignment = 3
            .Cells(2, 1).VerticalAlignment = 2
            .Cells(2, 1).WrapText = True

            .Rows(2).RowHeight = 50

            .Cells(2, 1).Font.Bold = True
            .Cells(2, 1).Font.Size = 12

            ' Holds three lines (title, month and year, then iniB(2)), so row 2 was made 50 high.
            .Cells(2, 1) = "План-график техпроцесса" & Chr(10) & "на " & MonthName(Val(strMonth)) & " " & strYear & " года" & Chr(10) & iniB(2)

            .Cells(3, 1) = "дата"
            .Cells(3, 2) = "пп.ТП"
            .Cells(3, 3) = "ппТК"
            .Cells(3, 4) = "Периодичность"
            .Cells(3, 5) = "СТ"
            .Cells(3, 6) = "Название работы"
            .Cells(3, 7) = "фамилия"
            .Cells(3, 8) = "примечание"

            For i = 1 To 8
                .Columns(i).Font.Name = "Calibri"
                .Columns(i).Font.Size = 9
                .Columns(i).HorizontalAlignment = 3
                .Columns(i).VerticalAlignment = 2
                .Columns(i).WrapText = True

                .Cells(3, i).Borders(3).LineStyle = 1
                .Cells(3, i).Borders(2).LineStyle = 1
                .Cells(3, i).Borders(1).LineStyle = 1
                .Cells(3, i).Borders(4).LineStyle = 1

                .Cells(3, i).Interior.Color = RGB(242, 242, 242) 'rgb(x, x, x) где х - пропорция цвета

            Next i
            .Columns(6).HorizontalAlignment = 2

            ' Setting all of column 6 to alignment 2 also changed its heading cell, so that cell
            ' is set back to 3 afterwards.
            .cells(3, 6).HorizontalAlignment = 3

            .Columns(1).ColumnWidth = 6
            .Columns(2).ColumnWidth = 6
            .Columns(3).ColumnWidth = 5
            .Columns(4).ColumnWidth = 15
            .Columns(5).ColumnWidth = 3.3
            .Columns(6).ColumnWidth = 70
            .Columns(7).ColumnWidth = 12
            .Columns(8).ColumnWidth = 15
        End With

        If (iniB(5) = "0") Or (iniB(5) = "") Then
            Call VIEW_WORD_TP()
        Else
            Call VIEW_WORD_TP2()
        End If


    End Sub
#End Region

End Class
