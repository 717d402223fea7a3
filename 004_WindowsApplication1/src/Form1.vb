''' <summary>
''' On load, the form runs three loading steps and then builds a Word report from the O_R.dot
''' template through Office interop, after which the process ends. rKprint starts a hidden Word and
''' has OKeyOR replace the numbered marks with Oth values. OKeyOR then calls ddd, which appends two
''' four-column tables filled from OthTU and a signature line from BD_RU, and the file is saved into
''' the folder iniB(1). Depending on iniB(4), the saved report is then opened or x.wav is played.
''' WordApp, DocWord and the two table fields are shared by all three report methods, so ddd relies
''' on the selection OKeyOR left at the document's end. Errors are logged or shown, and every path
''' finishes with End.
''' </summary>
Public Class Form1
    ''' <summary>
    ''' Set in rKprint and kept until Quit; ddd reaches the same Word instance through
    ''' DocWord.Application.Selection.
    ''' </summary>
    Dim WordApp As Microsoft.Office.Interop.Word.Application
    Dim DocWord As Microsoft.Office.Interop.Word.Document
    ''' <summary>
    ''' Tables built by ddd for sections 8 and 9; each is set once per run and formatted right after
    ''' it is added.
    ''' </summary>
    Dim TableWord As Microsoft.Office.Interop.Word.Table
    Dim TableWord2 As Microsoft.Office.Interop.Word.Table
    Dim b As Integer
    Dim KOL As Integer
    Public ch, chi, KTP, ktp1, ktp2, ktp3, ktp4, ktp5, ktp6, ktp8, rk, chet, im, p1, r200, ktpr, KOL_TP As Integer
    Dim KTP_8(7) As Single


    ''' <summary>
    ''' The three loading steps must run before rKprint, which reads iniB, Oth, OthTU and BD_RU.
    ''' rKprint ends the process with End, so the handler never returns normally.
    ''' </summary>
    Private Sub Form1_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load

        'загрузка параметров ini
        open_base_ini()


        ' The tray tooltip is the only progress indicator; it is updated after each stage so a
        ' hang can be placed between steps.
        NotifyIcon1.Text = "идет процесс...1"
        '-------------------------------------------------------------------------------

        open_OR()


        NotifyIcon1.Text = "идет процесс...2"


        '-------------------------------------------------------------------------------

        Open_tempMyGRAFIC2()

        NotifyIcon1.Text = "идет процесс...3"

        ' Report building, saving, output and termination all happen inside this call.
        rKprint()

    End Sub
    Private Sub rKprint()

        'печатаем word - O_R


        '   ' ----------------------------------------

        Try


            WordApp = New Microsoft.Office.Interop.Word.Application
            ' A new document is based on O_R.dot from the executable's folder, so the template
            ' file must sit next to the program.
            DocWord = WordApp.Documents.Add(My.Application.Info.DirectoryPath & "\O_R.dot")
            WordApp.Visible = False

            ' OKeyOR saves the document itself, so the Close that follows finds no unsaved
            ' changes. Errors inside ddd never reach this method, because ddd handles them and
            ' ends the process.
            OKeyOR()

            ' Closing and quitting here keeps a hidden Word process from staying alive after the
            ' program exits.
            DocWord.Close()
            WordApp.Quit()
            WordApp = Nothing

            NotifyIcon1.Text = "процесс завершен"


        Catch ex As Exception
            ' DocWord is still Nothing if Documents.Add failed, hence the checks before closing;
            ' Word is quit either way, and the error is logged with a timestamp.
            If DocWord IsNot Nothing Then DocWord.Close()
            If WordApp IsNot Nothing Then WordApp.Quit()
            WordApp = Nothing
            Logi("Событие: " & Format(Now(), "yyyy-MM-dd HH-mm-ss") & " Ошибка при создании word - отчет" & vbLf & "Ошибка: " & vbLf & ex.ToString & vbLf & ex.Message & vbLf & " ------------------------------------------" & vbLf)
            End
        End Try

        'вывод файлов на печать

        Try
            ' With iniB(4) = "1", the saved report is opened with the program associated with
            ' .doc, maximized. Any other value only plays x.wav as a completion signal.
            If iniB(4) = "1" Then

                ' iniB(1) is joined directly to the file name, so it must end with a path
                ' separator: Oth(29)="май" and iniB(10)="2025" give "Отчёт_май-2025.doc".
                Process.Start(New ProcessStartInfo(iniB(1) & "Отчёт_" & Oth(29) & "-" & Trim(iniB(10)) & ".doc") With {.WindowStyle = ProcessWindowStyle.Maximized})

            Else
                ' WaitToComplete blocks until the sound ends, so the End below does not cut it
                ' off.
                My.Computer.Audio.Play(
                                 My.Application.Info.DirectoryPath + "\x.wav", AudioPlayMode.WaitToComplete)
            End If

        Catch ex As Exception
            ' A missing report file or sound file lands here; the message is shown and the program
            ' stops.
            MsgBox(" ОШИБКА: " + ex.Message, MsgBoxStyle.Exclamation, "ВНИМАНИЕ!")
            End
        End Try

        'конец вывод файлов на печать
        ' закрываем это приложение
        End
    End Sub

    ''' <summary>
    ''' Fills the document made from O_R.dot: each mark {N} of the template takes Oth(N). Then ddd
    ''' adds sections 8 and 9 and the signature at the end, and the report is saved into iniB(1) under
    ''' the name rKprint opens.
    ''' </summary>
    Private Sub OKeyOR()
        ' Marks {0} through {30} are replaced, so Oth must have at least 31 entries. Str(7) gives
        ' " 7" with a leading space, which Trim removes to form "{7}".
        Dim i As Short
        For i = 0 To 30
            ' wdReplaceAll with wdFindContinue replaces every occurrence in the whole document,
            ' not just from the cursor onward.
            WordApp.Selection.Find.Execute(FindText:="{" & Trim(Str(i)) & "}", ReplaceWith:=Oth(i), Replace:=Microsoft.Office.Interop.Word.WdReplace.wdReplaceAll, Wrap:=Microsoft.Office.Interop.Word.WdFindWrap.wdFindContinue)
        Next
        ' ddd writes from the selection on, so it goes to the end of the document first.
        WordApp.Selection.EndKey(Unit:=Microsoft.Office.Interop.Word.WdUnits.wdStory)
        ddd()
        DocWord.SaveAs(iniB(1) & "Отчёт_" & Oth(29) & "-" & Trim(iniB(10)) & ".doc")
    End Sub

    ''' <summary>
    ''' Table 8 has Val(OthTU(0,0)) + 1 rows and table 9 has Val(OthTU(0,1)) + 1 rows: one header
    ''' row plus one per data row. With OthTU(0,0) = "3", table 8 gets 4 rows, and rows 2 to 4 take
    ''' OthTU(1..3, 0..3). An empty or non-numeric count gives 0, so the table has only its header.
    ''' </summary>
    Private Sub ddd()


        Try
            'позиционируем текст в конец файла
            With DocWord.Application.Selection
                ' InsertAfter leaves the inserted heading selected. The following EndOf collapses
                ' the selection behind it, so Tables.Add puts the table after the heading instead
                ' of replacing it.
                .Application.Selection.EndOf()
                .Application.Selection.InsertParagraphAfter()

                .Application.Selection.InsertAfter("8. Техническая учеба в техническом кабинете: ")

                .Application.Selection.EndOf()

            End With
            'вставляем шапку таблицы
            TableWord = DocWord.Tables.Add(DocWord.Application.Selection.Range, CInt(Val(OthTU(0, 0)) + 1), 4)

            DocWord.Application.Selection.Font.Size = 8
            TableWord.Rows.Item(1).Range.ParagraphFormat.Alignment = Microsoft.Office.Interop.Word.WdParagraphAlignment.wdAlignParagraphCenter
            TableWord.Rows.Item(1).Shading.BackgroundPatternColor = Microsoft.Office.Interop.Word.WdColor.wdColorGray05
            ' Sizes are in points. The uniform width of 17 is overridden right away per column:
            ' 150 + 110 + 110 + 110 = 480 points in total.
            TableWord.Rows.Height = 0.8
            TableWord.Columns.Width = 17
            TableWord.Rows.Item(1).Height = 2
            TableWord.Columns.Item(1).Width = 150
            TableWord.Columns.Item(2).Width = 110
            TableWord.Columns.Item(3).Width = 110
            TableWord.Columns.Item(4).Width = 110

            Dim ige As Short = 1


            ' Each column gets a left border and column 4 also gets a right border, which together
            ' make all vertical lines. Horizontal lines come from the row loop and the last-row
            ' block below.
            For Col = 1 To 4
                TableWord.Columns.Item(Col).Borders(Microsoft.Office.Interop.Word.WdBorderType.wdBorderLeft).LineStyle = Microsoft.Office.Interop.Word.WdLineStyle.wdLineStyleSingle
                TableWord.Columns.Item(Col).Borders(Microsoft.Office.Interop.Word.WdBorderType.wdBorderLeft).LineWidth = Microsoft.Office.Interop.Word.WdLineWidth.wdLineWidth025pt
                TableWord.Columns.Item(Col).Borders(Microsoft.Office.Interop.Word.WdBorderType.wdBorderLeft).Color = Microsoft.Office.Interop.Word.WdColor.wdColorGray55
            Next
            TableWord.Columns.Item(4).Borders(Microsoft.Office.Interop.Word.WdBorderType.wdBorderRight).LineStyle = Microsoft.Office.Interop.Word.WdLineStyle.wdLineStyleSingle
            TableWord.Columns.Item(4).Borders(Microsoft.Office.Interop.Word.WdBorderType.wdBorderRight).LineWidth = Microsoft.Office.Interop.Word.WdLineWidth.wdLineWidth025pt
            TableWord.Columns.Item(4).Borders(Microsoft.Office.Interop.Word.WdBorderType.wdBorderRight).Color = Microsoft.Office.Interop.Word.WdColor.wdColorGray55

            With TableWord

                ' Header cells are set to 13 pt and not bold, overriding the 8 pt set on the
                ' selection above.
                .Cell(1, 1).Range.Font.Size = 13
                .Cell(1, 1).Range.Font.Bold = 0
                .Cell(1, 1).Range.Text = "ФИО"
                .Cell(1, 2).Range.Font.Size = 13
                .Cell(1, 2).Range.Font.Bold = 0
                .Cell(1, 2).Range.Text = "дата план текущ. м-ц"
                .Cell(1, 3).Range.Font.Size = 13
                .Cell(1, 3).Range.Font.Bold = 0
                .Cell(1, 3).Range.Text = "дата факт текущ. м-ц"
                .Cell(1, 4).Range.Font.Size = 13
                .Cell(1, 4).Range.Font.Bold = 0
                .Cell(1, 4).Range.Text = "дата план след. м-ц"

                Dim igeg As Short

                ' The loop runs from 2 To 1 when the count is 0, so nothing is filled and only the
                ' header remains.
                For igeg = 2 To CInt(Val(OthTU(0, 0)) + 1)
                    .Cell(igeg, 1).Range.Font.Size = 13
                    .Cell(igeg, 1).Range.Text = OthTU(igeg - 1, 0)

                    .Cell(igeg, 2).Range.Font.Size = 13
                    .Cell(igeg, 2).Range.Text = OthTU(igeg - 1, 1)

                    .Cell(igeg, 3).Range.Font.Size = 13
                    .Cell(igeg, 3).Range.Text = OthTU(igeg - 1, 2)

                    .Cell(igeg, 4).Range.Font.Size = 13
                    .Cell(igeg, 4).Range.Text = OthTU(igeg - 1, 3)

                    ' Each pass draws the top border of the row above the one being filled. With 3
                    ' data rows this gives the tops of rows 1, 2 and 3, and the block below adds
                    ' the top and bottom of row 4.
                    .Rows.Item(igeg - 1).Borders(Microsoft.Office.Interop.Word.WdBorderType.wdBorderTop).LineStyle = Microsoft.Office.Interop.Word.WdLineStyle.wdLineStyleSingle
                    .Rows.Item(igeg - 1).Borders(Microsoft.Office.Interop.Word.WdBorderType.wdBorderTop).LineWidth = Microsoft.Office.Interop.Word.WdLineWidth.wdLineWidth025pt
                    .Rows.Item(igeg - 1).Borders(Microsoft.Office.Interop.Word.WdBorderType.wdBorderTop).Color = Microsoft.Office.Interop.Word.WdColor.wdColorGray55
                Next
                ' The last row's top and bottom borders are drawn separately; with no data rows,
                ' this is what outlines the header row.
                .Rows.Item(CInt(Val(OthTU(0, 0)) + 1)).Borders(Microsoft.Office.Interop.Word.WdBorderType.wdBorderTop).LineStyle = Microsoft.Office.Interop.Word.WdLineStyle.wdLineStyleSingle
                .Rows.Item(CInt(Val(OthTU(0, 0)) + 1)).Borders(Microsoft.Office.Interop.Word.WdBorderType.wdBorderTop).LineWidth = Microsoft.Office.Interop.Word.WdLineWidth.wdLineWidth025pt
                .Rows.Item(CInt(Val(OthTU(0, 0)) + 1)).Borders(Microsoft.Office.Interop.Word.WdBorderType.wdBorderTop).Color = Microsoft.Office.Interop.Word.WdColor.wdColorGray55

                .Rows.Item(CInt(Val(OthTU(0, 0)) + 1)).Borders(Microsoft.Office.Interop.Word.WdBorderType.wdBorderBottom).LineStyle = Microsoft.Office.Interop.Word.WdLineStyle.wdLineStyleSingle
                .Rows.Item(CInt(Val(OthTU(0, 0)) + 1)).Borders(Microsoft.Office.Interop.Word.WdBorderType.wdBorderBottom).LineWidth = Microsoft.Office.Interop.Word.WdLineWidth.wdLineWidth025pt
                .Rows.Item(CInt(Val(OthTU(0, 0)) + 1)).Borders(Microsoft.Office.Interop.Word.WdBorderType.wdBorderBottom).Color = Microsoft.Office.Interop.Word.WdColor.wdColorGray55


            End With

            '=========================================================================================ТП
            TableWord.Cell(CInt(Val(OthTU(0, 0)) + 1), 4).Select()


            '=========================================================================================ПУ
            With DocWord.Application.Selection

                ' The last cell of table 8 is selected just before this block. MoveDown leaves the
                ' table, so section 9 starts after it.
                .Application.Selection.MoveDown()

                .Application.Selection.EndOf()

                ' The heading of section 9 returns to 13 pt after the 8 pt setting made for table
                ' 8.
                .Font.Size = 13
                .Application.Selection.InsertParagraphAfter()

                .Application.Selection.InsertAfter("9. Практические тренировочные занятия в техническом кабинете: ")

                .Application.Selection.EndOf()

            End With
            'вставляем шапку таблицы
            TableWord2 = DocWord.Tables.Add(DocWord.Application.Selection.Range, CInt(Val(OthTU(0, 1)) + 1), 4)

            ' Table 9 repeats the layout of table 8; keep the two in step when changing widths,
            ' colors or headers.
            DocWord.Application.Selection.Font.Size = 8
            TableWord2.Rows.Item(1).Range.ParagraphFormat.Alignment = Microsoft.Office.Interop.Word.WdParagraphAlignment.wdAlignParagraphCenter
            TableWord2.Rows.Item(1).Shading.BackgroundPatternColor = Microsoft.Office.Interop.Word.WdColor.wdColorGray05
            TableWord2.Rows.Height = 0.8
            TableWord2.Columns.Width = 17
            TableWord2.Rows.Item(1).Height = 2
            TableWord2.Columns.Item(1).Width = 150
            TableWord2.Columns.Item(2).Width = 110
            TableWord2.Columns.Item(3).Width = 110
            TableWord2.Columns.Item(4).Width = 110

            ige = 1


            ' The same border scheme as table 8: left borders on all four columns, plus a right
            ' border on column 4.
            For Col = 1 To 4
                TableWord2.Columns.Item(Col).Borders(Microsoft.Office.Interop.Word.WdBorderType.wdBorderLeft).LineStyle = Microsoft.Office.Interop.Word.WdLineStyle.wdLineStyleSingle
                TableWord2.Columns.Item(Col).Borders(Microsoft.Office.Interop.Word.WdBorderType.wdBorderLeft).LineWidth = Microsoft.Office.Interop.Word.WdLineWidth.wdLineWidth025pt
                TableWord2.Columns.Item(Col).Borders(Microsoft.Office.Interop.Word.WdBorderType.wdBorderLeft).Color = Microsoft.Office.Interop.Word.WdColor.wdColorGray55
            Next
            TableWord2.Columns.Item(4).Borders(Microsoft.Office.Interop.Word.WdBorderType.wdBorderRight).LineStyle = Microsoft.Office.Interop.Word.WdLineStyle.wdLineStyleSingle
            TableWord2.Columns.Item(4).Borders(Microsoft.Office.Interop.Word.WdBorderType.wdBorderRight).LineWidth = Microsoft.Office.Interop.Word.WdLineWidth.wdLineWidth025pt
            TableWord2.Columns.Item(4).Borders(Microsoft.Office.Interop.Word.WdBorderType.wdBorderRight).Color = Microsoft.Office.Interop.Word.WdColor.wdColorGray55

            With TableWord2

                .Cell(1, 1).Range.Font.Size = 13
                .Cell(1, 1).Range.Font.Bold = 0
                .Cell(1, 1).Range.Text = "ФИО"
                .Cell(1, 2).Range.Font.Size = 13
                .Cell(1, 2).Range.Font.Bold = 0
                .Cell(1, 2).Range.Text = "дата план текущ. м-ц"
                .Cell(1, 3).Range.Font.Size = 13
                .Cell(1, 3).Range.Font.Bold = 0
                .Cell(1, 3).Range.Text = "дата факт текущ. м-ц"
                .Cell(1, 4).Range.Font.Size = 13
                .Cell(1, 4).Range.Font.Bold = 0
                .Cell(1, 4).Range.Text = "дата план след. м-ц"

                Dim igeg As Short

                ' Table 9 takes its data from OthTU columns 4 to 7 of the same rows. With
                ' OthTU(0,1) = "2", rows 2 and 3 are filled from OthTU(1..2, 4..7).
                For igeg = 2 To CInt(Val(OthTU(0, 1)) + 1)
                    .Cell(igeg, 1).Range.Font.Size = 13
                    .Cell(igeg, 1).Range.Text = OthTU(igeg - 1, 4)

                    .Cell(igeg, 2).Range.Font.Size = 13
                    .Cell(igeg, 2).Range.Text = OthTU(igeg - 1, 5)

                    .Cell(igeg, 3).Range.Font.Size = 13
                    .Cell(igeg, 3).Range.Text = OthTU(igeg - 1, 6)

                    .Cell(igeg, 4).Range.Font.Size = 13
                    .Cell(igeg, 4).Range.Text = OthTU(igeg - 1, 7)

                    .Rows.Item(igeg - 1).Borders(Microsoft.Office.Interop.Word.WdBorderType.wdBorderTop).LineStyle = Microsoft.Office.Interop.Word.WdLineStyle.wdLineStyleSingle
                    .Rows.Item(igeg - 1).Borders(Microsoft.Office.Interop.Word.WdBorderType.wdBorderTop).LineWidth = Microsoft.Office.Interop.Word.WdLineWidth.wdLineWidth025pt
                    .Rows.Item(igeg - 1).Borders(Microsoft.Office.Interop.Word.WdBorderType.wdBorderTop).Color = Microsoft.Office.Interop.Word.WdColor.wdColorGray55
                Next
                .Rows.Item(CInt(Val(OthTU(0, 1)) + 1)).Borders(Microsoft.Office.Interop.Word.WdBorderType.wdBorderTop).LineStyle = Microsoft.Office.Interop.Word.WdLineStyle.wdLineStyleSingle
                .Rows.Item(CInt(Val(OthTU(0, 1)) + 1)).Borders(Microsoft.Office.Interop.Word.WdBorderType.wdBorderTop).LineWidth = Microsoft.Office.Interop.Word.WdLineWidth.wdLineWidth025pt
                .Rows.Item(CInt(Val(OthTU(0, 1)) + 1)).Borders(Microsoft.Office.Interop.Word.WdBorderType.wdBorderTop).Color = Microsoft.Office.Interop.Word.WdColor.wdColorGray55

                .Rows.Item(CInt(Val(OthTU(0, 1)) + 1)).Borders(Microsoft.Office.Interop.Word.WdBorderType.wdBorderBottom).LineStyle = Microsoft.Office.Interop.Word.WdLineStyle.wdLineStyleSingle
                .Rows.Item(CInt(Val(OthTU(0, 1)) + 1)).Borders(Microsoft.Office.Interop.Word.WdBorderType.wdBorderBottom).LineWidth = Microsoft.Office.Interop.Word.WdLineWidth.wdLineWidth025pt
                .Rows.Item(CInt(Val(OthTU(0, 1)) + 1)).Borders(Microsoft.Office.Interop.Word.WdBorderType.wdBorderBottom).Color = Microsoft.Office.Interop.Word.WdColor.wdColorGray55


            End With

            '=========================================================================================ПУ

            TableWord2.Cell(CInt(Val(OthTU(0, 1)) + 1), 4).Select()
            '=========================================================================================

            With DocWord.Application.Selection

                ' Starting from the last cell of table 9, MoveDown, MoveRight and EndOf move the
                ' cursor past the table for the closing line.
                .MoveDown()
                .MoveRight()
                .EndOf()

                .Font.Size = 14
                .Application.Selection.EndOf()
                .ParagraphFormat.Alignment = Microsoft.Office.Interop.Word.WdParagraphAlignment.wdAlignParagraphCenter
                ' The centered 14 pt closing line joins BD_RU(1,10), a run of underscores and
                ' BD_RU(1,1).
                .Application.Selection.InsertAfter(BD_RU(1, 10) + " ___________ " + BD_RU(1, 1))
                .Application.Selection.EndOf()


            End With

        Catch ex As Exception


            ' On any error while building sections 8 and 9, whatever exists so far is saved under
            ' the same name OKeyOR uses. Word is closed and the program ends, so OKeyOR's own
            ' SaveAs and the rest of rKprint never run.
            DocWord.SaveAs(iniB(1) & "Отчёт_" & Oth(29) & "-" & Trim(iniB(10)) & ".doc")
            DocWord.Close()
            WordApp.Quit()
            WordApp = Nothing


            ' This repeats rKprint's output choice on iniB(4), so a change to one must also be
            ' made in the other.
            If iniB(4) = "1" Then
                Process.Start(New ProcessStartInfo(iniB(1) & "Отчёт_" & Oth(29) & "-" & Trim(iniB(10)) & ".doc") With {.WindowStyle = ProcessWindowStyle.Maximized})
            Else
                My.Computer.Audio.Play(
                                 My.Application.Info.DirectoryPath + "\x.wav", AudioPlayMode.WaitToComplete)
            End If

            End
        End Try


    End Sub

End Class
