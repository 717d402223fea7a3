' Lays out the header of an Excel sheet for a monthly technical-process plan-schedule, then hands
' off to a routine that fills the body. ITabTP first sets shared counters and calls KOL_VO_TP or
' KOL_VO_TP2. It then formats the page, writes the approval block, the title and an eight-column
' header row on xlsheet. The same iniB(5) test that picked the counting routine then picks
' VIEW_WORD_TP or VIEW_WORD_TP2.
Imports Excel = Microsoft.Office.Interop.Excel
Namespace WindowsApplication1
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Sub ITabTP()
        ' Int truncates the stored value before CInt converts it, so 3.7 becomes 3 rather than
        ' being rounded to 4.
        KOL = CInt(Int(BD_U(1, 13)))
        ' YY is the year's offset from 2015, so strYear "2024" gives 9.
        YY = Val(strYear) - 2015
        b = LearnMonth(Val(strMonth))
        Dim I As Integer
        ' An empty or "0" setting in iniB(5) selects the first counting variant, and any other
        ' value selects the second.
        If (iniB(5) = "0" Or iniB(5) = "") Then
            KOL_VO_TP()
        Else
            KOL_VO_TP2()
        End If


        '!!!!!! Set VARIABEL LIST FORMAT

        With xlsheet.PageSetup
            .Orientation = Excel.XlPageOrientation.xlLandscape
            .LeftMargin = 40
            .RightMargin = 20
            .TopMargin = 40
            .BottomMargin = 30
            .HeaderMargin = 0.31496062992126
            .FooterMargin = 0.31496062992126
        End With

        With xlsheet.Range("F" & 1 & ":H" & 1)
            .MergeCells = True

        End With


        With xlsheet.Cells(1, 6)
            .HorizontalAlignment = 4
            .VerticalAlignment = 2
            .WrapText = True
        End With
        With xlsheet.Rows(1)
            .RowHeight = 30
        End With

        With xlsheet.Cells(1, 6).Font
            .Bold = True
            .Size = 12
        End With

        ' The vbLf breaks split the approval text into lines, which only show because WrapText is
        ' on for F1; row height 30 leaves room for them.
        xlsheet.Cells(1, 6) = "Утверждаю:" & vbLf & "ШЧ" & FD_ND & "_______________" & FD_Boss

        With xlsheet.Range("A" & 1 & ":C" & 1)
            .MergeCells = True

        End With

        With xlsheet.Cells(1, 1)
            .HorizontalAlignment = 4
            .VerticalAlignment = 2
        End With

        With xlsheet.Cells(1, 1).Font
            .Size = 10
        End With

        xlsheet.Cells(1, 1) = FD_ND + " Дистанция СЦБ ДИ"

        With xlsheet.Range("A" & 2 & ":H" & 2)
            .MergeCells = True

        End With

        With xlsheet.Cells(2, 1)
            .HorizontalAlignment = 3
            .VerticalAlignment = 2
            .WrapText = True
        End With
        With xlsheet.Rows(2)
            .RowHeight = 50
        End With

        With xlsheet.Cells(2, 1).Font
            .Bold = True
            .Size = 12
        End With

        ' The title has three lines: the heading, the month name with the year, and the text in
        ' iniB(2).
        xlsheet.Cells(2, 1) = "План-график техпроцесса" & vbLf & "на " + MonthName(Val(strMonth), False) & " " & strYear & " года" & vbLf & iniB(2)


        xlsheet.Cells(3, 1) = "дата план"
        xlsheet.Cells(3, 2) = "дата факт"
        xlsheet.Cells(3, 3) = "станция перегон"
        xlsheet.Cells(3, 4) = "пункт ито"
        xlsheet.Cells(3, 5) = "Название работы и Устройства"
        xlsheet.Cells(3, 6) = "фамилия исполнителя"
        xlsheet.Cells(3, 7) = "подпись"
        xlsheet.Cells(3, 8) = "примечание"

        ' The whole-column font and alignment set here also apply to the rows the body routine
        ' writes later; only row 3 gets borders and the grey fill.
        For I = 1 To 8
            ' Выделение ячеек заголовка
            xlsheet.Columns(I).Font.Name = "Calibri"
            xlsheet.Columns(I).Font.Size = 9
            xlsheet.Columns(I).HorizontalAlignment = 3
            xlsheet.Columns(I).VerticalAlignment = 2
            xlsheet.Columns(I).WrapText = True

            xlsheet.Cells(3, I).Borders(3).LineStyle = 1
            xlsheet.Cells(3, I).Borders(2).LineStyle = 1
            xlsheet.Cells(3, I).Borders(1).LineStyle = 1
            xlsheet.Cells(3, I).Borders(4).LineStyle = 1
            xlsheet.Cells(3, I).Interior.Color = RGB(242, 242, 242)

        Next I

        ' Column 6 is left-aligned for its body cells, so header cell F3 is set back to centred
        ' after that.
        xlsheet.Columns(6).HorizontalAlignment = 2
        xlsheet.cells(3, 6).HorizontalAlignment = 3
        xlsheet.Columns(1).ColumnWidth = 6
        xlsheet.Columns(2).ColumnWidth = 6
        xlsheet.Columns(3).ColumnWidth = 12
        xlsheet.Columns(4).ColumnWidth = 7
        xlsheet.Columns(5).ColumnWidth = 65
        xlsheet.Columns(6).ColumnWidth = 12
        xlsheet.Columns(7).ColumnWidth = 8
        xlsheet.Columns(8).ColumnWidth = 12


        ' This must match the branch taken above so that body output agrees with the counts
        ' already computed.
        If (iniB(5) = "0" Or iniB(5) = "") Then
            VIEW_WORD_TP()
        Else
            VIEW_WORD_TP2()
        End If

    End Sub

End Class
End Namespace
