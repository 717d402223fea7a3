''' <summary>
''' Builds a monthly work schedule as a Word document through COM interop when the form loads, then
''' saves it and either opens it or plays a sound before the application exits. Form1_Load first
''' runs two loaders that fill shared arrays (settings, staff data, per-day values in GR), then
''' grprint owns the Word instance: it creates a hidden application and blank document, calls OKeyW
''' to fill it, saves through save_file (which sets fna) and closes Word. OKey lays out one
''' 38-column table: a header row, two rows per person (a pair of lines per day), a block of
''' assignment rows, and two merged footer rows. VIEW_WORD, CHET_NOCHET5 and WeekEndDays take no
''' parameters and read the shared fields im, ch and chi, so each caller must set those counters
''' before every call. view_tabel, when enabled, inserts two more rows per person with daily and
''' running hour totals, so it must run after every other step that addresses rows by person index.
''' </summary>
Public Class Form1
    ''' <summary>
    ''' Full output path without the ".doc" extension; save_file assigns it and grprint appends
    ''' ".doc" again to open the saved file, so it stays empty if saving never ran.
    ''' </summary>
    Private fna As String
    '
    Public WordApp As Microsoft.Office.Interop.Word.Application
    ''' <summary>
    ''' Set to Nothing after Close so the catch block in grprint can tell whether the document still
    ''' needs closing.
    ''' </summary>
    Public DocWord As Microsoft.Office.Interop.Word.Document
    ''' <summary>
    ''' The only table in the document, created in OKey and then addressed by row and column in
    ''' VIEW_WORD, view_tabel and WeekEndDays; person n's top line is row 2n until view_tabel
    ''' inserts rows.
    ''' </summary>
    Public TableWord As Microsoft.Office.Interop.Word.Table
    '
    Private b, KOL As Integer
    ''' <summary>
    ''' ch is the current day (1..b) read by VIEW_WORD and CHET_NOCHET5; chi is a header column
    ''' (5..b+4) read by WeekEndDays and is reused as a plain day number inside view_tabel.
    ''' </summary>
    Public ch, chi As Integer
    '
    Public KTP, KTPko, ktp1, ktp2, ktp3, ktp4, ktp5, ktp6, rk As Integer
    ''' <summary>
    ''' chet is set by CHET_NOCHET5 to 1 for an odd day and 2 for an even day; im is the person
    ''' index VIEW_WORD writes for, set by the loop in OKey.
    ''' </summary>
    Public chet, im As Integer
    '
    Public p1, KTPl As Integer
    ''' <summary>
    ''' Column 0 holds the label of shift type a (taken from iniG(c, 1)) and column 1 holds the iniG
    ''' row index c as Str text with a leading space, which is turned back into a number with Val
    ''' when the rows are compared; rows 1..21 are used.
    ''' </summary>
    Private KTP8(30, 3) As String
    '
    Private Sub Form1_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        open_base_ini()

        NotifyIcon1.Text = "идет процесс...1"

        Open_tempMyGRAFIC2()

        NotifyIcon1.Text = "идет процесс...2"

        grprint()

    End Sub
    ''' <summary>
    ''' Control never returns from here: both the success path and every failure path finish with
    ''' End, which terminates the application.
    ''' </summary>
    Private Sub grprint()
        '
        Try
            ' Word stays hidden for the whole run; the document is built from the selection and
            ' the table of the active document.
            WordApp = New Microsoft.Office.Interop.Word.Application
            WordApp.Visible = False
            '
            DocWord = WordApp.Documents.Add() ' In - строка - шаблон
            DocWord.Activate()
            '
            NotifyIcon1.Text = "идет процесс...3"
            '
            OKeyW()
            ' Must follow the build, because it saves the finished DocWord and sets fna, which the
            ' open step below needs.
            save_file()
            '
            DocWord.Saved = True
            DocWord.Close(False)
            DocWord = Nothing
            ' Quit only after the document is closed; clearing the reference afterwards lets the
            ' catch block skip objects already released.
            WordApp.Quit()
            WordApp = Nothing
            NotifyIcon1.Text = "процесс завершен"
        Catch ex As Exception
            ' Each Word object is released only if it was created, so a failure before
            ' Documents.Add still quits the application without touching a missing document.
            If DocWord IsNot Nothing Then
                DocWord.Saved = True
                DocWord.Close(False)
                DocWord = Nothing
            End If
            If WordApp IsNot Nothing Then
                WordApp.Quit()
                WordApp = Nothing
            End If

            ' The log line carries a timestamp, the full exception text and a separator; the End
            ' that follows stops the program, so the open-or-sound block below is never reached
            ' after a build failure.
            Logi("Событие: " & Format(Now, "yyyy-MM-dd HH-mm-ss") & " Ошибка при создании word - график упрощ" & vbLf & "Ошибка: " & vbLf & ex.ToString & vbLf & ex.Message & vbLf & " ------------------------------------------" & vbLf)

            End
        End Try
        ' Runs only after a successful save, since the catch above ends the program; fna must
        ' already hold the saved path.
        Try
            ' Only these iniB(3) values open the saved document (those of the TP plan and of the
            ' journals when started as their exes). Every other value just plays x.wav.
            If sName = "техпроцесс " Then
                If iniB(3) = "2" Or iniB(3) = "5" Or iniB(3) = "8" Or iniB(3) = "9" Or iniB(3) = "11" Or iniB(3) = "12" Or iniB(3) = "13" Or iniB(3) = "15" Then Process.Start(New ProcessStartInfo(fna & ".doc") With {.WindowStyle = ProcessWindowStyle.Maximized}) Else My.Computer.Audio.Play(My.Application.Info.DirectoryPath & "\" & "x.wav", AudioPlayMode.WaitToComplete)
            ElseIf sName = "ШУ-ВР " Then
                ' The sName comparisons include a trailing space, so only an exact match picks a
                ' branch. This branch has its own list of values; 11 and 15 appear in all three
                ' lists and open the document in every branch.
                If iniB(3) = "3" Or iniB(3) = "6" Or iniB(3) = "8" Or iniB(3) = "10" Or iniB(3) = "11" Or iniB(3) = "12" Or iniB(3) = "14" Or iniB(3) = "15" Then Process.Start(New ProcessStartInfo(fna & ".doc") With {.WindowStyle = ProcessWindowStyle.Maximized}) Else My.Computer.Audio.Play(My.Application.Info.DirectoryPath & "\" & "x.wav", AudioPlayMode.WaitToComplete)
            ElseIf iniB(3) = "1" Or iniB(3) = "5" Or iniB(3) = "6" Or iniB(3) = "7" Or iniB(3) = "11" Or iniB(3) = "13" Or iniB(3) = "14" Or iniB(3) = "15" Then
                ' Any other sName (for example the simplified schedule) uses this third list; a
                ' maximized window is requested for the program associated with ".doc".
                Process.Start(New ProcessStartInfo(fna & ".doc") With {.WindowStyle = ProcessWindowStyle.Maximized})
            Else
                ' WaitToComplete blocks until the sound ends, so the End below does not cut it
                ' short.
                My.Computer.Audio.Play(My.Application.Info.DirectoryPath & "\" & "x.wav", AudioPlayMode.WaitToComplete)
            End If
            End
        Catch ex As Exception
            ' A failure to start the viewer or play the sound is shown to the user and then the
            ' program ends as well.
            MessageBox.Show("Ошибка: " & ex.Message & " !!!")
            End
        End Try
    End Sub
    ''' <summary>
    ''' Lays out the whole document: page setup, header paragraphs, then one table of KOL * 2 + KTP
    ''' + 3 rows by 38 columns, filled person by person. Example with KOL = 10 and KTP = 3: row 1 is
    ''' the header, rows 2..21 hold ten person pairs, rows 22..24 are the assignment rows, rows 25
    ''' and 26 become full-width footer rows.
    ''' </summary>
    Private Sub OKey()
        Dim a, c, k, r As Integer
        Dim xc16 As String
        ' 
        KOL = Int(BD_U(1, 13)) ' количество людей в табеле= весь состав
        ' b is the number of days in the chosen month; only day columns 5..b+4 are filled, so for
        ' a 30-day month column 35 stays empty.
        b = LearnMonth(Val(strMonth)) 'количество день в месяце
        '
        KTP = (Val(iniG(1024, 3))) + 1    '(количество тип+1(для подписей)) смен из шаблона
        ' KTP is the number of shift types in iniG(1024, 3) plus one (the extra row is the
        ' inspection row), so an empty or zero count still gives KTP = 1 and one assignment row;
        ' KTPl bounds the border loop below.
        KTPl = KTP + 1
        ' When KTPko is 0 the first assignment row is labelled and receives the inspection marks;
        ' any other value leaves that row blank.
        KTPko = Val(iniG(1024, 2)) 'назначать комиссионного осмотраканал

        ' For each type number 1..21, the iniG rows 0..1023 are scanned; if several rows carry the
        ' same type number, the last one found wins because later matches overwrite KTP8.
        If KTP > 0 Then
            For a = 1 To 21 ' (количество тип смен из шаблона)
                For c = 0 To 1023 ' limit 
                    If Val(iniG(c, 0)) = a Then ' = номер тип. смены
                        KTP8(a, 0) = iniG(c, 1)
                        KTP8(a, 1) = Str(c)
                    End If
                Next
            Next
        End If
        ' Page setup goes through the application's active document, which is DocWord because
        ' grprint activated it; margins are in points.
        DocWord.Application.ActiveDocument.PageSetup.Orientation = Microsoft.Office.Interop.Word.WdOrientation.wdOrientLandscape

        DocWord.Application.ActiveDocument.PageSetup.TopMargin = 15
        DocWord.Application.ActiveDocument.PageSetup.LeftMargin = 35
        DocWord.Application.ActiveDocument.PageSetup.RightMargin = 25
        DocWord.Application.ActiveDocument.PageSetup.BottomMargin = 15
        '
        With DocWord.Application.Selection

            ' All header text is typed at the selection: each InsertParagraphAfter / InsertAfter /
            ' EndOf group adds one line and moves the cursor to its end, so formatting set before
            ' the group applies to that line.
            .Font.Name = "Calibri"
            .Application.Selection.ParagraphFormat.SpaceBefore = 0
            .Application.Selection.ParagraphFormat.SpaceAfter = 0
            .Application.Selection.ParagraphFormat.SpaceAfterAuto = 0
            .Application.Selection.ParagraphFormat.LineSpacingRule = Microsoft.Office.Interop.Word.WdLineSpacing.wdLineSpaceSingle
            .Application.Selection.ParagraphFormat.LineUnitBefore = 0
            .Application.Selection.ParagraphFormat.LineUnitAfter = 0

            .Font.Size = 11
            .Font.Bold = True
            .ParagraphFormat.Alignment = Microsoft.Office.Interop.Word.WdParagraphAlignment.wdAlignParagraphJustify
            ' The long run of spaces pushes the right-hand heading to the far edge of the
            ' landscape line; the paragraph is justified, not tabbed.
            .Application.Selection.InsertAfter("       Председатель                                                                                                                                                                                                      УТВЕРЖДАЮ")
            .Application.Selection.EndOf()
            .Application.Selection.InsertParagraphAfter()
            ' Signature line for the approval block, built from several BD_U fields with
            ' underscores left for handwritten signatures.
            .Application.Selection.InsertAfter("       цех.комитета ______________ " & BD_U(1, 9) & "                                                                                                                                         " & BD_U(1, 4) & "-" & BD_U(1, 2) & " _______________ " & BD_U(1, 3))
            .Application.Selection.EndOf()
            ' 
            .Font.Size = 6
            ' A single space at font size 6 acts as a thin spacer between header blocks.
            .Application.Selection.InsertParagraphAfter()
            .Application.Selection.InsertAfter(" ")
            .Application.Selection.EndOf()
            ' 
            .Font.Size = 11
            .ParagraphFormat.Alignment = Microsoft.Office.Interop.Word.WdParagraphAlignment.wdAlignParagraphCenter
            .Application.Selection.InsertParagraphAfter()
            .Application.Selection.InsertAfter("ГРАФИК РАБОТЫ")
            .Application.Selection.EndOf()
            .Font.Size = 11
            .Application.Selection.InsertParagraphAfter()
            ' Title line: iniB(2), the month name from strMonth and the year.
            .Application.Selection.InsertAfter(iniB(2) & " на " & MonthName(Val(strMonth)) & " " & strYear & " года")
            .Application.Selection.EndOf()
            .Font.Size = 6
            .Application.Selection.InsertParagraphAfter()
            .Application.Selection.InsertAfter("  ")
            .Application.Selection.EndOf()
            '
            .Application.Selection.InsertParagraphAfter()
            ' Two empty paragraphs are left before the table; the table is then added at the
            ' selection range, which is the last of them.
            .Application.Selection.EndOf()
            '
            .Application.Selection.InsertParagraphAfter()
            .Application.Selection.ParagraphFormat.FirstLineIndent = 0.05
            .Application.Selection.ParagraphFormat.RightIndent = 0.05
        End With
        '
        TableWord = DocWord.Tables.Add(DocWord.Application.Selection.Range, KOL * 2 + KTP + 3, 38)
        '
        DocWord.Application.Selection.Font.Size = 8
        '
        TableWord.Rows(1).Range.ParagraphFormat.Alignment = Microsoft.Office.Interop.Word.WdParagraphAlignment.wdAlignParagraphCenter
        '
        TableWord.Cell(1, 1).Range.Text = "#"
        ' Columns: 1 number, 2 name, 3 personnel number, 4 position, 5..35 days 1..31, 36 hours,
        ' 37 nights, 38 signature; widths are in points, set for all columns first and then
        ' overridden for the wider ones.
        TableWord.Rows.Height = 0.8
        TableWord.Columns.Width = 17
        TableWord.Rows(1).Height = 2
        TableWord.Columns(1).Width = 15
        TableWord.Columns(2).Width = 89
        TableWord.Columns(3).Width = 38
        TableWord.Columns(4).Width = 35
        TableWord.Columns(36).Width = 27
        TableWord.Columns(37).Width = 27
        TableWord.Columns(38).Width = 25
        '
        For a = 1 To 38
            '
            TableWord.Range.Columns(a).Cells.VerticalAlignment = Microsoft.Office.Interop.Word.WdCellVerticalAlignment.wdCellAlignVerticalCenter
        Next
        '
        c = 1
        ' With c = 1 on the first pass and 2 afterwards, the top border goes on rows 1, 4, 6, ...,
        ' 2 * KOL; for KOL = 3 that is rows 1, 4 and 6, the tops of the second and third person
        ' pairs. The first pair's top edge comes from row 1's bottom border set below.
        For a = 1 To KOL
            TableWord.Rows(a * c).Borders(Microsoft.Office.Interop.Word.WdBorderType.wdBorderTop).LineStyle = Microsoft.Office.Interop.Word.WdLineStyle.wdLineStyleSingle
            TableWord.Rows(a * c).Borders(Microsoft.Office.Interop.Word.WdBorderType.wdBorderTop).LineWidth = Microsoft.Office.Interop.Word.WdLineWidth.wdLineWidth025pt
            TableWord.Rows(a * c).Borders(Microsoft.Office.Interop.Word.WdBorderType.wdBorderTop).Color = Microsoft.Office.Interop.Word.WdColor.wdColorAutomatic
            c = 2
        Next
        '
        'нарисовать линию сверху
        TableWord.Rows(1).Borders(Microsoft.Office.Interop.Word.WdBorderType.wdBorderBottom).LineStyle = Microsoft.Office.Interop.Word.WdLineStyle.wdLineStyleSingle
        TableWord.Rows(1).Borders(Microsoft.Office.Interop.Word.WdBorderType.wdBorderBottom).LineWidth = Microsoft.Office.Interop.Word.WdLineWidth.wdLineWidth025pt
        TableWord.Rows(1).Borders(Microsoft.Office.Interop.Word.WdBorderType.wdBorderBottom).Color = Microsoft.Office.Interop.Word.WdColor.wdColorAutomatic
        '
        For a = KOL * 2 + 1 To KOL * 2 + KTPl
            ' Bottom borders from the last person row (2 * KOL + 1) down to the first footer row,
            ' so each assignment row is ruled.
            TableWord.Rows(a).Borders(Microsoft.Office.Interop.Word.WdBorderType.wdBorderBottom).LineStyle = Microsoft.Office.Interop.Word.WdLineStyle.wdLineStyleSingle
            TableWord.Rows(a).Borders(Microsoft.Office.Interop.Word.WdBorderType.wdBorderBottom).LineWidth = Microsoft.Office.Interop.Word.WdLineWidth.wdLineWidth025pt
            TableWord.Rows(a).Borders(Microsoft.Office.Interop.Word.WdBorderType.wdBorderBottom).Color = Microsoft.Office.Interop.Word.WdColor.wdColorAutomatic
        Next
        '
        TableWord.Rows(KOL * 2 + 1).Borders(Microsoft.Office.Interop.Word.WdBorderType.wdBorderBottom).LineStyle = Microsoft.Office.Interop.Word.WdLineStyle.wdLineStyleDouble ' линия после списочнного состава
        ' Overrides the single line just drawn on row 2 * KOL + 1 with a double line that
        ' separates staff from the assignment rows; it must come after the loop or the loop would
        ' replace it.
        TableWord.Rows(KOL * 2 + 1).Borders(Microsoft.Office.Interop.Word.WdBorderType.wdBorderBottom).LineWidth = Microsoft.Office.Interop.Word.WdLineWidth.wdLineWidth025pt
        TableWord.Rows(KOL * 2 + 1).Borders(Microsoft.Office.Interop.Word.WdBorderType.wdBorderBottom).Color = Microsoft.Office.Interop.Word.WdColor.wdColorAutomatic
        '
        For a = 1 To 38
            ' A left border on every column plus a right border on column 38 closes the grid on
            ' both sides.
            TableWord.Columns(a).Borders(Microsoft.Office.Interop.Word.WdBorderType.wdBorderLeft).LineStyle = Microsoft.Office.Interop.Word.WdLineStyle.wdLineStyleSingle
            TableWord.Columns(a).Borders(Microsoft.Office.Interop.Word.WdBorderType.wdBorderLeft).LineWidth = Microsoft.Office.Interop.Word.WdLineWidth.wdLineWidth025pt
            TableWord.Columns(a).Borders(Microsoft.Office.Interop.Word.WdBorderType.wdBorderLeft).Color = Microsoft.Office.Interop.Word.WdColor.wdColorAutomatic
        Next
        '
        TableWord.Columns(38).Borders(Microsoft.Office.Interop.Word.WdBorderType.wdBorderRight).LineStyle = Microsoft.Office.Interop.Word.WdLineStyle.wdLineStyleSingle
        TableWord.Columns(38).Borders(Microsoft.Office.Interop.Word.WdBorderType.wdBorderRight).LineWidth = Microsoft.Office.Interop.Word.WdLineWidth.wdLineWidth025pt
        TableWord.Columns(38).Borders(Microsoft.Office.Interop.Word.WdBorderType.wdBorderRight).Color = Microsoft.Office.Interop.Word.WdColor.wdColorAutomatic
        '
        For a = 1 To KOL * 2 + 1
            ' Font size 8 for the header and all person rows before any cell text is written; some
            ' cells override it later.
            TableWord.Rows(a).Range.Font.Size = 8
        Next
        ' WeekEndDays reads chi as a field, so the loop variable itself is the parameter: column
        ' chi shows day chi - 4. For b = 28 that is columns 5..32 with days 1..28.
        For chi = 5 To b + 4
            WeekEndDays()
            TableWord.Cell(1, chi).Range.Font.Size = 11
            TableWord.Cell(1, chi).LeftPadding = 0.5
            TableWord.Cell(1, chi).RightPadding = 0.5
            TableWord.Cell(1, chi).Range.ParagraphFormat.Alignment = Microsoft.Office.Interop.Word.WdParagraphAlignment.wdAlignParagraphCenter
            TableWord.Cell(1, chi).Range.Text = chi - 4
        Next
        '
        TableWord.Cell(2, 5).Range.ParagraphFormat.Alignment = Microsoft.Office.Interop.Word.WdParagraphAlignment.wdAlignParagraphRight
        '
        For a = 1 To KOL
            ' Each person's number, name, personnel number, position and signature cells span both
            ' lines of the pair, while the day columns stay split so every day has a top and
            ' bottom line; the merged cell keeps the top row's index.
            c = 2
            TableWord.Cell(a * c, 1).Merge(TableWord.Cell(a * c + 1, 1))
            TableWord.Cell(a * c, 2).Merge(TableWord.Cell(a * c + 1, 2))
            TableWord.Cell(a * c, 3).Merge(TableWord.Cell(a * c + 1, 3))
            TableWord.Cell(a * c, 4).Merge(TableWord.Cell(a * c + 1, 4))
            TableWord.Cell(a * c, 38).Merge(TableWord.Cell(a * c + 1, 38))
        Next
        '
        ' --------------- далее вставка пустых строк под текст комиссии
        If KTP > 0 Then
            For a = 2 To KTP + 1
                ' Columns 1..4 of each assignment row become one label cell, which shifts later
                ' columns left by three in that row, so day a is addressed there as cell a + 1
                ' (cell 2 is day 1).
                TableWord.Cell(KOL * 2 + a, 1).Merge(TableWord.Cell(KOL * 2 + a, 4))
            Next
        End If
        '
        TableWord.Cell(1, 2).Range.Font.Size = 11
        TableWord.Cell(1, 2).Range.Text = "ФИО"
        '
        TableWord.Cell(1, 3).Range.Font.Size = 8
        TableWord.Cell(1, 3).Range.Text = "Таб.№"
        '
        TableWord.Cell(1, 4).Range.Font.Size = 8
        TableWord.Cell(1, 4).Range.Text = "Долж"
        '
        TableWord.Cell(1, 36).Range.Font.Size = 8
        TableWord.Cell(1, 36).LeftPadding = 0.5
        TableWord.Cell(1, 36).RightPadding = 0.5
        TableWord.Cell(1, 36).Range.Text = "часы"
        '
        TableWord.Cell(1, 37).Range.Font.Size = 8
        TableWord.Cell(1, 37).LeftPadding = 0.5
        TableWord.Cell(1, 37).RightPadding = 0.5
        TableWord.Cell(1, 37).Range.Text = "ночи"
        '
        TableWord.Cell(1, 38).Range.Font.Size = 6
        TableWord.Cell(1, 38).LeftPadding = 0.5
        TableWord.Cell(1, 38).RightPadding = 0.5
        TableWord.Cell(1, 38).Range.Text = "подпись"
        '
        DocWord.Application.Selection.Font.Bold = False
        '
        If KTP > 0 Then
            For a = 2 To KTP + 1
                TableWord.Cell(KOL * 2 + a, 1).Range.Font.Size = 10
                TableWord.Cell(KOL * 2 + a, 1).Range.Font.Bold = False
            Next
            If KTPko = 0 Then
                ' The first assignment row is labelled only when KTPko is 0, matching the
                ' inspection marks written further down under the same condition.
                TableWord.Cell(KOL * 2 + 2, 1).Range.Text = "Осмотр стрелок и Комиссионный..."
            End If
            ' кто выполняет типовые смены    
            If KTP > 1 Then
                ' One labelled row per shift type, from row 2 * KOL + 3 on; type a's label comes
                ' from KTP8(a, 0). This runs only when KTP > 1, that is when at least one type
                ' exists.
                For a = 1 To iniG(1024, 3)
                    TableWord.Cell(KOL * 2 + a + 2, 1).Range.Font.Bold = False
                    TableWord.Cell(KOL * 2 + a + 2, 1).Range.Text = KTP8(a, 0)
                Next
            End If
        End If
        ' Both footer rows are merged across all 38 columns and lose their side borders, so they
        ' print as plain text lines below the table.
        TableWord.Cell(KOL * 2 + KTP + 2, 1).Merge(TableWord.Cell(KOL * 2 + KTP + 2, 38))
        TableWord.Cell(KOL * 2 + KTP + 3, 1).Merge(TableWord.Cell(KOL * 2 + KTP + 3, 38))
        TableWord.Cell(KOL * 2 + KTP + 2, 1).Borders(Microsoft.Office.Interop.Word.WdBorderType.wdBorderLeft).LineStyle = Microsoft.Office.Interop.Word.WdLineStyle.wdLineStyleNone
        TableWord.Cell(KOL * 2 + KTP + 3, 1).Borders(Microsoft.Office.Interop.Word.WdBorderType.wdBorderLeft).LineStyle = Microsoft.Office.Interop.Word.WdLineStyle.wdLineStyleNone
        TableWord.Cell(KOL * 2 + KTP + 2, 1).Borders(Microsoft.Office.Interop.Word.WdBorderType.wdBorderRight).LineStyle = Microsoft.Office.Interop.Word.WdLineStyle.wdLineStyleNone
        TableWord.Cell(KOL * 2 + KTP + 3, 1).Borders(Microsoft.Office.Interop.Word.WdBorderType.wdBorderRight).LineStyle = Microsoft.Office.Interop.Word.WdLineStyle.wdLineStyleNone
        '
        TableWord.Cell(KOL * 2 + KTP + 3, 1).Range.Font.Size = 11
        ' The "compiled by / checked by" line uses BD_RU fields of the first person and BD_U
        ' fields, with underscores left for signatures.
        TableWord.Cell(KOL * 2 + KTP + 3, 1).Range.Text = "Составил:" & BD_RU(1, 10) & "___________ " & BD_RU(1, 53) & "                                 Проверил:" & BD_U(1, 7) & "___________" & BD_U(1, 6)
        '
        'заполняем колонки фамилии, таб№, должность и нумерация
        '
        For a = 1 To KOL '(заполняем колонки фамилии, таб№, должность люди)
            ' Text goes into the top row of each pair, which after the merges above is the whole
            ' merged cell for columns 1..4; the running number a is written as the row label.
            c = 2
            TableWord.Cell(a * c, 1).Range.ParagraphFormat.Alignment = Microsoft.Office.Interop.Word.WdParagraphAlignment.wdAlignParagraphCenter
            TableWord.Cell(a * c, 2).Range.ParagraphFormat.Alignment = Microsoft.Office.Interop.Word.WdParagraphAlignment.wdAlignParagraphCenter
            TableWord.Cell(a * c, 3).Range.ParagraphFormat.Alignment = Microsoft.Office.Interop.Word.WdParagraphAlignment.wdAlignParagraphCenter
            TableWord.Cell(a * c, 4).Range.ParagraphFormat.Alignment = Microsoft.Office.Interop.Word.WdParagraphAlignment.wdAlignParagraphCenter
            TableWord.Cell(a * c, 36).Range.ParagraphFormat.Alignment = Microsoft.Office.Interop.Word.WdParagraphAlignment.wdAlignParagraphCenter
            TableWord.Cell(a * c, 37).Range.ParagraphFormat.Alignment = Microsoft.Office.Interop.Word.WdParagraphAlignment.wdAlignParagraphCenter
            '
            TableWord.Cell(a * c, 1).Range.Font.Size = 10
            '
            TableWord.Cell(a * c, 2).Range.Font.Size = 11
            TableWord.Cell(a * c, 3).Range.Font.Size = 8
            TableWord.Cell(a * c, 4).Range.Font.Size = 10
            '
            TableWord.Cell(a * c, 1).LeftPadding = 0.5
            TableWord.Cell(a * c, 1).RightPadding = 0.5
            TableWord.Cell(a * c, 2).LeftPadding = 0.5
            TableWord.Cell(a * c, 2).RightPadding = 0.5
            TableWord.Cell(a * c, 3).LeftPadding = 0.5
            TableWord.Cell(a * c, 3).RightPadding = 0.5
            TableWord.Cell(a * c, 4).LeftPadding = 0.5
            TableWord.Cell(a * c, 4).RightPadding = 0.5
            '
            TableWord.Cell(a * c, 1).Range.Text = a
            TableWord.Cell(a * c, 2).Range.Text = BD_RU(a, 1)
            TableWord.Cell(a * c, 3).Range.Text = BD_RU(a, 5)
            TableWord.Cell(a * c, 4).Range.Text = BD_RU(a, 10)
            '
        Next
        '
        DocWord.Application.Selection.Font.Bold = False
        ''заполняем итоговые колонки 
        For a = 1 To KOL
            ' Totals use index 32 and 33 of GR's day dimension, past the last possible day 31. The
            ' top line of column 36 shows GR(a, 32, 1); the bottom shows GR(a, 32, 4), or "-" when
            ' that is 0. Str puts a leading space before non-negative numbers.
            TableWord.Cell(a * 2, 36).Range.Font.Size = 8
            TableWord.Cell(a * 2, 36).LeftPadding = 0.5
            TableWord.Cell(a * 2, 36).RightPadding = 0.5
            TableWord.Cell(a * 2, 36).Range.Text = Str(GR(a, 32, 1))
            If GR(a, 32, 4) = 0 Then
                xc16 = "-"
            Else
                xc16 = Str(GR(a, 32, 4))
            End If
            TableWord.Cell(a * 2 + 1, 36).Range.Font.Size = 6
            TableWord.Cell(a * 2 + 1, 36).LeftPadding = 0.5
            TableWord.Cell(a * 2 + 1, 36).RightPadding = 0.5
            TableWord.Cell(a * 2 + 1, 36).Range.Text = xc16
            '
            TableWord.Cell(1, 37).Range.Font.Size = 8
            TableWord.Cell(a * 2, 37).LeftPadding = 0.5
            TableWord.Cell(a * 2, 37).RightPadding = 0.5
            ' Column 37 gets GR(a, 33, 2) with the suffix "н" on the top line and GR(a, 32, 2)
            ' with "ч" on the bottom line.
            TableWord.Cell(a * 2, 37).Range.Text = Str(GR(a, 33, 2)) & "н"
            TableWord.Cell(a * 2 + 1, 37).LeftPadding = 0.5
            TableWord.Cell(a * 2 + 1, 37).RightPadding = 0.5
            TableWord.Cell(a * 2 + 1, 37).Range.Text = Str(GR(a, 32, 2)) & "ч"
        Next
        '
        For im = 1 To KOL
            ' Rows whose name is "Вакансия" in one of three exact spellings get no day cells;
            ' their number, name and totals are still written above. Other capitalisations are not
            ' caught.
            If BD_RU(im, 1) = "Вакансия" Or BD_RU(im, 1) = "вакансия" Or BD_RU(im, 1) = "ВАКАНСИЯ" Then
                Continue For 'расомтреть закрепления следующего
            End If

            ' VIEW_WORD reads im and ch directly, so these loop variables must be the fields
            ' themselves.
            For ch = 1 To b
                VIEW_WORD()

                ' Progress shows 3 + im, continuing the step counter shown before the build
                ' started.
                NotifyIcon1.Text = "идет процесс..." & Str(3 + im)
            Next
            '
        Next
        '
        ' заполняем закрепления по каналам
        If KTP > 0 Then
            ' For each day a and person k, up to ten entries M_TP(k, a, r, 1) are checked; Val
            ' minus 1 turns them into zero-based TP rows, so an empty or "0" entry gives p1 = -1
            ' and is skipped. Example: "5" gives p1 = 4 and reads TP(4, 2).
            For a = 1 To b
                TableWord.Cell(KOL * 2 + 2, a + 1).Range.Font.Size = 8
                For k = 1 To KOL
                    For r = 1 To 10
                        '
                        p1 = Val(M_TP(k, a, r, 1)) - 1
                        'type строка в которой закреплен сотрудник
                        If p1 > -1 Then
                            If TP(p1, 2) <> "" Then
                                ' Inspection marks only when KTPko is 0: codes 08.01.01 and
                                ' 08.01.04 give "о" on light gray, 08.01.08 gives "K" on darker
                                ' gray. When several people or entries hit the same day, the last
                                ' match processed decides the cell.
                                If KTPko = 0 Then
                                    If TP(p1, 2) = "08.01.01" Or TP(p1, 2) = "08.01.04" Then
                                        TableWord.Cell(KOL * 2 + 2, a + 1).Range.Text = "о"
                                        TableWord.Cell(KOL * 2 + 2, a + 1).Shading.BackgroundPatternColor = Microsoft.Office.Interop.Word.WdColor.wdColorGray10
                                    End If
                                    If TP(p1, 2) = "08.01.08" Then
                                        '
                                        TableWord.Cell(KOL * 2 + 2, a + 1).Range.Text = "K"
                                        TableWord.Cell(KOL * 2 + 2, a + 1).Shading.BackgroundPatternColor = Microsoft.Office.Interop.Word.WdColor.wdColorGray25
                                    End If
                                End If
                            End If
                            '
                            'кто выполняет типовые смены
                            If KTP > 1 Then
                                ' The shift-type row number stored as text in KTP8(c, 1) is turned
                                ' back into a number, and its TP code is compared with this
                                ' entry's code; a match puts "x" in type c's row (2 * KOL + c + 2)
                                ' for day a.
                                For c = 1 To Val(iniG(1024, 3))
                                    If TP(p1, 2) = TP(Val(KTP8(c, 1)), 2) Then
                                        TableWord.Cell(KOL * 2 + c + 2, a + 1).Range.Font.Size = 8
                                        TableWord.Cell(KOL * 2 + c + 2, a + 1).Range.Text = "x"
                                        TableWord.Cell(KOL * 2 + c + 2, a + 1).Shading.BackgroundPatternColor = Microsoft.Office.Interop.Word.WdColor.wdColorGray15
                                    End If
                                Next
                            End If
                        End If
                    Next
                Next
            Next
        End If
        '
        If iniB(6) = "1" Then
            ' The extra rows per person are optional and are added last, because inserting rows
            ' breaks the row = 2 * person numbering that every step above relies on.
            view_tabel()
        End If

    End Sub
    ''' <summary>
    ''' The file name is iniB(1) + sName ("упрощенный ", "техпроцесс ", "ШУ-ВР ") + year_monthname_BD_U(1, 12), plus ".doc".
    ''' </summary>
    Private Sub save_file()
        ' The first try uses the plain name; if SaveAs throws, the second try appends the current
        ' time as HHmmss. If that also fails, the exception reaches grprint's catch, which closes
        ' Word, logs and ends.
        Try
            fna = iniB(1) & sName & strYear & "_" & MonthName(Val(strMonth)) & "_" & BD_U(1, 12)
            DocWord.SaveAs(fna & ".doc")
        Catch ex As Exception
            fna = iniB(1) & sName & strYear & "_" & MonthName(Val(strMonth)) & "_" & BD_U(1, 12) & " " & Format(Now, "HHmmss")
            DocWord.SaveAs(fna & ".doc")
        End Try
    End Sub
    ''' <summary>
    ''' Draws one day cell pair (column ch + 4, rows im * 2 and im * 2 + 1) from GR(im, ch, 1..5).
    ''' Branches are tested in order and only the first match draws; a combination no branch matches
    ''' leaves both cells blank. Single values alternate between top and bottom line through chet,
    ''' so neighbouring days are staggered.
    ''' </summary>
    Private Sub VIEW_WORD()
        '
        CHET_NOCHET5()
        '
        ' заполняем табель от 1 до 54
        '
        If GR(im, ch, 4) = 53 Then ' прочерк почерний
            ' Slot 4 equal to 53 is tested before everything else, so it overrides any times in
            ' the other slots; the two lines are merged and show "Б" in brown.
            TableWord.Cell(im * 2, ch + 4).Range.Font.Size = 8
            TableWord.Cell(im * 2, ch + 4).Range.Font.Color = Microsoft.Office.Interop.Word.WdColor.wdColorBrown
            TableWord.Cell(im * 2, ch + 4).Merge(TableWord.Cell(im * 2 + 1, ch + 4))
            TableWord.Cell(im * 2, ch + 4).LeftPadding = 0.5
            TableWord.Cell(im * 2, ch + 4).RightPadding = 0.5
            TableWord.Cell(im * 2, ch + 4).Range.ParagraphFormat.Alignment = Microsoft.Office.Interop.Word.WdParagraphAlignment.wdAlignParagraphCenter
            TableWord.Cell(im * 2, ch + 4).Range.Text = "Б"
        ElseIf GR(im, ch, 1) > 0 And GR(im, ch, 1) < 50 And GR(im, ch, 2) > 10 And GR(im, ch, 2) < 50 And GR(im, ch, 3) = 0 Then
            ' Slot 1 between 1 and 49, slot 2 between 11 and 49, slot 3 zero: slot 1 goes on the
            ' top line left-aligned and slot 2 on the bottom line centred. Both lines turn red
            ' when slot 2 is 20 and slot 5 is 1.
            If GR(im, ch, 2) = 20 And GR(im, ch, 5) = 1 Then '
                TableWord.Cell(im * 2, ch + 4).Range.Font.Color = Microsoft.Office.Interop.Word.WdColor.wdColorRed
                TableWord.Cell(im * 2 + 1, ch + 4).Range.Font.Color = Microsoft.Office.Interop.Word.WdColor.wdColorRed
            Else
                TableWord.Cell(im * 2, ch + 4).Range.Font.Color = Microsoft.Office.Interop.Word.WdColor.wdColorAutomatic
                TableWord.Cell(im * 2 + 1, ch + 4).Range.Font.Color = Microsoft.Office.Interop.Word.WdColor.wdColorAutomatic
            End If
            TableWord.Cell(im * 2, ch + 4).Range.Font.Size = 8
            TableWord.Cell(im * 2, ch + 4).LeftPadding = 0.5
            TableWord.Cell(im * 2, ch + 4).RightPadding = 0.5
            '
            TableWord.Cell(im * 2 + 1, ch + 4).Range.Font.Size = 8
            TableWord.Cell(im * 2 + 1, ch + 4).LeftPadding = 0.5
            TableWord.Cell(im * 2 + 1, ch + 4).RightPadding = 0.5
            '
            '
            TableWord.Cell(im * 2, ch + 4).Range.ParagraphFormat.Alignment = Microsoft.Office.Interop.Word.WdParagraphAlignment.wdAlignParagraphLeft
            TableWord.Cell(im * 2 + 1, ch + 4).Range.ParagraphFormat.Alignment = Microsoft.Office.Interop.Word.WdParagraphAlignment.wdAlignParagraphCenter
            '
            TableWord.Cell(im * 2, ch + 4).Range.Text = " " & Str(GR(im, ch, 1))
            Dim c As Short
            Dim xc As String
            ' The bottom value is measured as text: two characters print normally; a longer one
            ' such as 13.5 prints at size 7, cut to its first four characters, so 12.25 shows as
            ' 12.2. Values here are above 10, so a single character cannot occur.
            xc = GR(im, ch, 2)
            c = Len(xc)
            If c = 2 Then
                TableWord.Cell(im * 2 + 1, ch + 4).Range.Text = " " & Str(GR(im, ch, 2))
            End If
            If c > 2 Then
                TableWord.Cell(im * 2 + 1, ch + 4).Range.Font.Size = 7
                TableWord.Cell(im * 2 + 1, ch + 4).Range.Text = Strings.Left(Trim(Str(GR(im, ch, 2))), 4)
            End If

        ElseIf GR(im, ch, 1) > 0 And GR(im, ch, 1) < 50 And GR(im, ch, 2) > 9 And GR(im, ch, 2) < 12 And GR(im, ch, 3) = 0 Then
            ' 12:00-13:00
            If chet = 1 Then
                ' Because the branch above already takes slot 2 values above 10, only slot 2 = 10
                ' (with slot 3 zero) arrives here; the "start-end" pair fits in one line at size
                ' 6, on the top line for odd days and the bottom line for even days.
                TableWord.Cell(im * 2, ch + 4).Range.Font.Color = Microsoft.Office.Interop.Word.WdColor.wdColorAutomatic
                TableWord.Cell(im * 2, ch + 4).Range.Font.Size = 6
                TableWord.Cell(im * 2, ch + 4).LeftPadding = 0.5
                TableWord.Cell(im * 2, ch + 4).RightPadding = 0.5
                TableWord.Cell(im * 2, ch + 4).Range.ParagraphFormat.Alignment = Microsoft.Office.Interop.Word.WdParagraphAlignment.wdAlignParagraphCenter
                TableWord.Cell(im * 2, ch + 4).Range.Text = Str(GR(im, ch, 1)) & "-" & Str(GR(im, ch, 2))
            Else
                TableWord.Cell(im * 2 + 1, ch + 4).Range.Font.Color = Microsoft.Office.Interop.Word.WdColor.wdColorAutomatic
                TableWord.Cell(im * 2 + 1, ch + 4).Range.Font.Size = 6
                TableWord.Cell(im * 2 + 1, ch + 4).LeftPadding = 0.5
                TableWord.Cell(im * 2 + 1, ch + 4).RightPadding = 0.5
                TableWord.Cell(im * 2 + 1, ch + 4).Range.ParagraphFormat.Alignment = Microsoft.Office.Interop.Word.WdParagraphAlignment.wdAlignParagraphCenter
                TableWord.Cell(im * 2 + 1, ch + 4).Range.Text = Str(GR(im, ch, 1)) & "-" & Str(GR(im, ch, 2))
            End If
        ElseIf GR(im, ch, 1) < 0 And GR(im, ch, 2) = 0 And GR(im, ch, 3) = 0 Then '-7 до 0 часов

            ' Negative slot 1 with slots 2 and 3 zero: the negative number is printed alone,
            ' left-aligned, on the top line for odd days and the bottom for even days.
            If chet = 1 Then
                TableWord.Cell(im * 2, ch + 4).Range.Font.Color = Microsoft.Office.Interop.Word.WdColor.wdColorAutomatic
                TableWord.Cell(im * 2, ch + 4).Range.Font.Size = 8
                TableWord.Cell(im * 2, ch + 4).LeftPadding = 0.5
                TableWord.Cell(im * 2, ch + 4).RightPadding = 0.5
                TableWord.Cell(im * 2, ch + 4).Range.ParagraphFormat.Alignment = Microsoft.Office.Interop.Word.WdParagraphAlignment.wdAlignParagraphLeft
                TableWord.Cell(im * 2, ch + 4).Range.Text = Str(GR(im, ch, 1))
            Else
                TableWord.Cell(im * 2 + 1, ch + 4).Range.Font.Color = Microsoft.Office.Interop.Word.WdColor.wdColorAutomatic
                TableWord.Cell(im * 2 + 1, ch + 4).Range.Font.Size = 8
                TableWord.Cell(im * 2 + 1, ch + 4).LeftPadding = 0.5
                TableWord.Cell(im * 2 + 1, ch + 4).RightPadding = 0.5
                TableWord.Cell(im * 2 + 1, ch + 4).Range.ParagraphFormat.Alignment = Microsoft.Office.Interop.Word.WdParagraphAlignment.wdAlignParagraphLeft
                TableWord.Cell(im * 2 + 1, ch + 4).Range.Text = Str(GR(im, ch, 1))
            End If
        ElseIf GR(im, ch, 1) = 0 And GR(im, ch, 2) = 0 And GR(im, ch, 3) > 0 And GR(im, ch, 3) < 25 Then '1-24 обычная отработка всегда 8:30
            ' Only slot 3 (1..24) is set: it is printed right-aligned, with 24 shown as "0".
            ' Unlike the other branches, even days (chet = 2) use the top line here and odd days
            ' the bottom.
            If chet = 2 Then
                If GR(im, ch, 3) = 20 And GR(im, ch, 5) = 1 Then '
                    TableWord.Cell(im * 2, ch + 4).Range.Font.Color = Microsoft.Office.Interop.Word.WdColor.wdColorRed
                Else
                    TableWord.Cell(im * 2, ch + 4).Range.Font.Color = Microsoft.Office.Interop.Word.WdColor.wdColorAutomatic
                End If
                TableWord.Cell(im * 2, ch + 4).Range.Font.Size = 8
                TableWord.Cell(im * 2, ch + 4).LeftPadding = 0.5
                TableWord.Cell(im * 2, ch + 4).RightPadding = 1.5
                TableWord.Cell(im * 2, ch + 4).Range.ParagraphFormat.Alignment = Microsoft.Office.Interop.Word.WdParagraphAlignment.wdAlignParagraphRight
                If GR(im, ch, 3) = 24 Then
                    TableWord.Cell(im * 2, ch + 4).Range.Text = "0"
                Else
                    TableWord.Cell(im * 2, ch + 4).Range.Text = Str(GR(im, ch, 3))
                End If
            Else
                If GR(im, ch, 3) = 20 And GR(im, ch, 5) = 1 Then '
                    TableWord.Cell(im * 2 + 1, ch + 4).Range.Font.Color = Microsoft.Office.Interop.Word.WdColor.wdColorRed
                Else
                    TableWord.Cell(im * 2 + 1, ch + 4).Range.Font.Color = Microsoft.Office.Interop.Word.WdColor.wdColorAutomatic
                End If
                TableWord.Cell(im * 2 + 1, ch + 4).Range.Font.Size = 8
                TableWord.Cell(im * 2 + 1, ch + 4).LeftPadding = 0.5
                TableWord.Cell(im * 2 + 1, ch + 4).RightPadding = 1.5
                TableWord.Cell(im * 2 + 1, ch + 4).Range.ParagraphFormat.Alignment = Microsoft.Office.Interop.Word.WdParagraphAlignment.wdAlignParagraphRight
                If GR(im, ch, 3) = 24 Then
                    TableWord.Cell(im * 2 + 1, ch + 4).Range.Text = "0"
                Else
                    TableWord.Cell(im * 2 + 1, ch + 4).Range.Text = Str(GR(im, ch, 3))
                End If
            End If
        ElseIf GR(im, ch, 1) < 0 And GR(im, ch, 2) = 0 And GR(im, ch, 3) > 0 And GR(im, ch, 3) < 25 Then 'сокращенный +0ч+15ч
            ' Negative slot 1 together with slot 3 (1..24): both values are shown; odd days put
            ' slot 1 on top left and slot 3 on the bottom right, even days swap the lines. Red
            ' applies to the slot 3 line when it is 20 and slot 5 is 1.
            If chet = 1 Then
                TableWord.Cell(im * 2, ch + 4).Range.Font.Color = Microsoft.Office.Interop.Word.WdColor.wdColorAutomatic
                TableWord.Cell(im * 2, ch + 4).Range.Font.Size = 8
                TableWord.Cell(im * 2, ch + 4).LeftPadding = 0.5
                TableWord.Cell(im * 2, ch + 4).RightPadding = 0.5
                TableWord.Cell(im * 2, ch + 4).Range.ParagraphFormat.Alignment = Microsoft.Office.Interop.Word.WdParagraphAlignment.wdAlignParagraphLeft
                TableWord.Cell(im * 2, ch + 4).Range.Text = Str(GR(im, ch, 1))

                If GR(im, ch, 3) = 20 And GR(im, ch, 5) = 1 Then '
                    TableWord.Cell(im * 2 + 1, ch + 4).Range.Font.Color = Microsoft.Office.Interop.Word.WdColor.wdColorRed
                Else
                    TableWord.Cell(im * 2 + 1, ch + 4).Range.Font.Color = Microsoft.Office.Interop.Word.WdColor.wdColorAutomatic
                End If
                TableWord.Cell(im * 2 + 1, ch + 4).Range.Font.Size = 8
                TableWord.Cell(im * 2 + 1, ch + 4).LeftPadding = 0.5
                TableWord.Cell(im * 2 + 1, ch + 4).RightPadding = 1.5
                TableWord.Cell(im * 2 + 1, ch + 4).Range.ParagraphFormat.Alignment = Microsoft.Office.Interop.Word.WdParagraphAlignment.wdAlignParagraphRight
                If GR(im, ch, 3) = 24 Then
                    TableWord.Cell(im * 2 + 1, ch + 4).Range.Text = "0"
                Else
                    TableWord.Cell(im * 2 + 1, ch + 4).Range.Text = Str(GR(im, ch, 3))
                End If
            Else
                If GR(im, ch, 3) = 20 And GR(im, ch, 5) = 1 Then '
                    TableWord.Cell(im * 2, ch + 4).Range.Font.Color = Microsoft.Office.Interop.Word.WdColor.wdColorRed
                Else
                    TableWord.Cell(im * 2, ch + 4).Range.Font.Color = Microsoft.Office.Interop.Word.WdColor.wdColorAutomatic
                End If
                TableWord.Cell(im * 2, ch + 4).Range.Font.Size = 8
                TableWord.Cell(im * 2, ch + 4).LeftPadding = 0.5
                TableWord.Cell(im * 2, ch + 4).RightPadding = 1.5
                TableWord.Cell(im * 2, ch + 4).Range.ParagraphFormat.Alignment = Microsoft.Office.Interop.Word.WdParagraphAlignment.wdAlignParagraphRight
                If GR(im, ch, 3) = 24 Then
                    TableWord.Cell(im * 2, ch + 4).Range.Text = "0"
                Else
                    TableWord.Cell(im * 2, ch + 4).Range.Text = Str(GR(im, ch, 3))
                End If
                TableWord.Cell(im * 2 + 1, ch + 4).Range.Font.Color = Microsoft.Office.Interop.Word.WdColor.wdColorAutomatic
                TableWord.Cell(im * 2 + 1, ch + 4).Range.Font.Size = 8
                TableWord.Cell(im * 2 + 1, ch + 4).LeftPadding = 0.5
                TableWord.Cell(im * 2 + 1, ch + 4).RightPadding = 0.5
                TableWord.Cell(im * 2 + 1, ch + 4).Range.ParagraphFormat.Alignment = Microsoft.Office.Interop.Word.WdParagraphAlignment.wdAlignParagraphLeft
                TableWord.Cell(im * 2 + 1, ch + 4).Range.Text = Str(GR(im, ch, 1))
            End If
        ElseIf GR(im, ch, 1) > 0 And GR(im, ch, 2) > 0 And GR(im, ch, 3) > 0 And GR(im, ch, 3) < 25 And GR(im, ch, 1) < 10 And GR(im, ch, 2) < 13 Then '1-23 oper
            ' Slots 1 (1..9), 2 (1..12) and 3 (1..24) all set: the "start-end" pair at size 6 and
            ' the slot 3 value at size 8 share the two lines, pair on top for odd days and on the
            ' bottom for even days; 24 prints as "0".
            If chet = 1 Then
                TableWord.Cell(im * 2, ch + 4).Range.Font.Color = Microsoft.Office.Interop.Word.WdColor.wdColorAutomatic
                TableWord.Cell(im * 2, ch + 4).Range.Font.Size = 6
                TableWord.Cell(im * 2, ch + 4).LeftPadding = 0.5
                TableWord.Cell(im * 2, ch + 4).RightPadding = 0.5
                TableWord.Cell(im * 2, ch + 4).Range.ParagraphFormat.Alignment = Microsoft.Office.Interop.Word.WdParagraphAlignment.wdAlignParagraphLeft
                TableWord.Cell(im * 2, ch + 4).Range.Text = Str(GR(im, ch, 1)) & "-" & Str(GR(im, ch, 2))

                TableWord.Cell(im * 2 + 1, ch + 4).Range.Font.Color = Microsoft.Office.Interop.Word.WdColor.wdColorAutomatic
                TableWord.Cell(im * 2 + 1, ch + 4).Range.Font.Size = 8
                TableWord.Cell(im * 2 + 1, ch + 4).LeftPadding = 0.5
                TableWord.Cell(im * 2 + 1, ch + 4).RightPadding = 1.5
                TableWord.Cell(im * 2 + 1, ch + 4).Range.ParagraphFormat.Alignment = Microsoft.Office.Interop.Word.WdParagraphAlignment.wdAlignParagraphRight
                If GR(im, ch, 3) = 24 Then
                    TableWord.Cell(im * 2 + 1, ch + 4).Range.Text = "0"
                Else
                    TableWord.Cell(im * 2 + 1, ch + 4).Range.Text = Str(GR(im, ch, 3))
                End If
            Else
                TableWord.Cell(im * 2, ch + 4).Range.Font.Color = Microsoft.Office.Interop.Word.WdColor.wdColorAutomatic
                TableWord.Cell(im * 2, ch + 4).Range.Font.Size = 8
                TableWord.Cell(im * 2, ch + 4).LeftPadding = 0.5
                TableWord.Cell(im * 2, ch + 4).RightPadding = 1.5
                TableWord.Cell(im * 2, ch + 4).Range.ParagraphFormat.Alignment = Microsoft.Office.Interop.Word.WdParagraphAlignment.wdAlignParagraphRight
                If GR(im, ch, 3) = 24 Then
                    TableWord.Cell(im * 2, ch + 4).Range.Text = "0"
                Else
                    TableWord.Cell(im * 2, ch + 4).Range.Text = Str(GR(im, ch, 3))
                End If

                TableWord.Cell(im * 2 + 1, ch + 4).Range.Font.Color = Microsoft.Office.Interop.Word.WdColor.wdColorAutomatic
                TableWord.Cell(im * 2 + 1, ch + 4).Range.Font.Size = 6
                TableWord.Cell(im * 2 + 1, ch + 4).LeftPadding = 0.5
                TableWord.Cell(im * 2 + 1, ch + 4).RightPadding = 0.5
                TableWord.Cell(im * 2 + 1, ch + 4).Range.ParagraphFormat.Alignment = Microsoft.Office.Interop.Word.WdParagraphAlignment.wdAlignParagraphLeft
                TableWord.Cell(im * 2 + 1, ch + 4).Range.Text = Str(GR(im, ch, 1)) & "-" & Str(GR(im, ch, 2))

            End If
        ElseIf GR(im, ch, 1) = 0 And GR(im, ch, 2) = 0 And GR(im, ch, 3) = 0 And GR(im, ch, 5) = 0 Then ' выходной обычный голубые день нормальный
            ' All three time slots zero with slot 5 = 0 merges the two lines into one light-blue
            ' "В"; the next branch does the same with slot 5 = 1 and writes "НВ".
            TableWord.Cell(im * 2, ch + 4).Range.Font.Size = 8.25
            TableWord.Cell(im * 2, ch + 4).Range.Font.Color = Microsoft.Office.Interop.Word.WdColor.wdColorLightBlue
            TableWord.Cell(im * 2, ch + 4).Merge(TableWord.Cell(im * 2 + 1, ch + 4))
            TableWord.Cell(im * 2, ch + 4).LeftPadding = 0.5
            TableWord.Cell(im * 2, ch + 4).RightPadding = 0.5
            TableWord.Cell(im * 2, ch + 4).Range.ParagraphFormat.Alignment = Microsoft.Office.Interop.Word.WdParagraphAlignment.wdAlignParagraphCenter
            TableWord.Cell(im * 2, ch + 4).Range.Text = "В"
            '
        ElseIf GR(im, ch, 1) = 0 And GR(im, ch, 2) = 0 And GR(im, ch, 3) = 0 And GR(im, ch, 5) = 1 Then ' НОЧЬ
            TableWord.Cell(im * 2, ch + 4).Range.Font.Size = 8.25
            TableWord.Cell(im * 2, ch + 4).Range.Font.Color = Microsoft.Office.Interop.Word.WdColor.wdColorLightBlue
            TableWord.Cell(im * 2, ch + 4).Merge(TableWord.Cell(im * 2 + 1, ch + 4))
            TableWord.Cell(im * 2, ch + 4).LeftPadding = 0.5
            TableWord.Cell(im * 2, ch + 4).RightPadding = 0.5
            TableWord.Cell(im * 2, ch + 4).Range.ParagraphFormat.Alignment = Microsoft.Office.Interop.Word.WdParagraphAlignment.wdAlignParagraphCenter
            TableWord.Cell(im * 2, ch + 4).Range.Text = "НВ"
            '
        ElseIf (GR(im, ch, 1) = 50 And GR(im, ch, 2) = 50 And (GR(im, ch, 3) = 50 Or GR(im, ch, 3) = 24)) Or (GR(im, ch, 1) = 51 And GR(im, ch, 2) = 51 And (GR(im, ch, 3) = 51 Or GR(im, ch, 3) = 24)) Then ' OT
            ' Slots 1 and 2 both 50 or both 51, with slot 3 equal to the same number or to 24,
            ' print "OT" in aqua across the merged lines.
            TableWord.Cell(im * 2, ch + 4).Range.Font.Size = 8
            TableWord.Cell(im * 2, ch + 4).Range.Font.Color = Microsoft.Office.Interop.Word.WdColor.wdColorAqua
            TableWord.Cell(im * 2, ch + 4).Merge(TableWord.Cell(im * 2 + 1, ch + 4))
            TableWord.Cell(im * 2, ch + 4).LeftPadding = 0.5
            TableWord.Cell(im * 2, ch + 4).RightPadding = 0.5
            TableWord.Cell(im * 2, ch + 4).Range.ParagraphFormat.Alignment = Microsoft.Office.Interop.Word.WdParagraphAlignment.wdAlignParagraphCenter
            TableWord.Cell(im * 2, ch + 4).Range.Text = "OT"
        ElseIf GR(im, ch, 1) = 52 And GR(im, ch, 2) = 52 And GR(im, ch, 3) = 52 Then ' пк
            ' Codes 52, 55 and 54 in all three slots print "ПК", "У" and "MК" in green across the
            ' merged lines; the third slot has to carry the same code, unlike the "OT" case.
            TableWord.Cell(im * 2, ch + 4).Range.Font.Size = 8
            TableWord.Cell(im * 2, ch + 4).Range.Font.Color = Microsoft.Office.Interop.Word.WdColor.wdColorGreen
            TableWord.Cell(im * 2, ch + 4).Merge(TableWord.Cell(im * 2 + 1, ch + 4))
            TableWord.Cell(im * 2, ch + 4).LeftPadding = 0.5
            TableWord.Cell(im * 2, ch + 4).RightPadding = 0.5
            TableWord.Cell(im * 2, ch + 4).Range.ParagraphFormat.Alignment = Microsoft.Office.Interop.Word.WdParagraphAlignment.wdAlignParagraphCenter
            TableWord.Cell(im * 2, ch + 4).Range.Text = "ПК"
        ElseIf GR(im, ch, 1) = 55 And GR(im, ch, 2) = 55 And GR(im, ch, 3) = 55 Then ' у
            TableWord.Cell(im * 2, ch + 4).Range.Font.Size = 8
            TableWord.Cell(im * 2, ch + 4).Range.Font.Color = Microsoft.Office.Interop.Word.WdColor.wdColorGreen
            TableWord.Cell(im * 2, ch + 4).Merge(TableWord.Cell(im * 2 + 1, ch + 4))
            TableWord.Cell(im * 2, ch + 4).LeftPadding = 0.5
            TableWord.Cell(im * 2, ch + 4).RightPadding = 0.5
            TableWord.Cell(im * 2, ch + 4).Range.ParagraphFormat.Alignment = Microsoft.Office.Interop.Word.WdParagraphAlignment.wdAlignParagraphCenter
            TableWord.Cell(im * 2, ch + 4).Range.Text = "У"

        ElseIf GR(im, ch, 1) = 54 And GR(im, ch, 2) = 54 And GR(im, ch, 3) = 54 Then ' м/к
            TableWord.Cell(im * 2, ch + 4).Range.Font.Size = 8
            TableWord.Cell(im * 2, ch + 4).Range.Font.Color = Microsoft.Office.Interop.Word.WdColor.wdColorGreen
            TableWord.Cell(im * 2, ch + 4).Merge(TableWord.Cell(im * 2 + 1, ch + 4))
            TableWord.Cell(im * 2, ch + 4).LeftPadding = 0.5
            TableWord.Cell(im * 2, ch + 4).RightPadding = 0.5
            TableWord.Cell(im * 2, ch + 4).Range.ParagraphFormat.Alignment = Microsoft.Office.Interop.Word.WdParagraphAlignment.wdAlignParagraphCenter
            TableWord.Cell(im * 2, ch + 4).Range.Text = "MК"
        ElseIf GR(im, ch, 4) = 53 Then ' прочерк почерний
            TableWord.Cell(im * 2, ch + 4).Range.Font.Size = 8
            TableWord.Cell(im * 2, ch + 4).Range.Font.Color = Microsoft.Office.Interop.Word.WdColor.wdColorBrown
            TableWord.Cell(im * 2, ch + 4).Merge(TableWord.Cell(im * 2 + 1, ch + 4))
            TableWord.Cell(im * 2, ch + 4).LeftPadding = 0.5
            TableWord.Cell(im * 2, ch + 4).RightPadding = 0.5
            TableWord.Cell(im * 2, ch + 4).Range.ParagraphFormat.Alignment = Microsoft.Office.Interop.Word.WdParagraphAlignment.wdAlignParagraphCenter
            TableWord.Cell(im * 2, ch + 4).Range.Text = "Б"
            '
        End If
        '
        '
    End Sub
    ''' <summary>
    ''' For each person, inserts two rows below the pair and writes the hours of each day and a
    ''' running sum in them. sh2 counts the rows already inserted, so person n's block starts at row
    ''' 2n + sh2 = 4n - 2: person 1 uses rows 2..5 and person 2 rows 6..9.
    ''' </summary>
    Private Sub view_tabel()
        Dim h1 As Double
        Dim h2, h3, h4, h5, h6 As Single
        Dim h7, h8, h9, h10, h11, h12 As Single
        Dim sh2 As Short
        Dim ch2 As Integer
        Dim j3 As Short
        '
        sh2 = 0
        For ch2 = 1 To KOL
            ' Selecting the merged first cell and extending to its row makes InsertRowsBelow add
            ' the two rows under the person's pair; the new rows are then +2 and +3 from the top
            ' row.
            TableWord.Cell(ch2 * 2 + sh2, 1).Select()
            '
            DocWord.Application.Selection.SelectRow()
            DocWord.Application.Selection.InsertRowsBelow(2)
            '
            TableWord.Cell(ch2 * 2 + sh2 + 2, 1).Merge(TableWord.Cell(ch2 * 2 + sh2 + 3, 1))
            TableWord.Cell(ch2 * 2 + sh2, 1).Merge(TableWord.Cell(ch2 * 2 + sh2 + 2, 1))
            TableWord.Cell(ch2 * 2 + sh2 + 2, 2).Merge(TableWord.Cell(ch2 * 2 + sh2 + 3, 2))
            TableWord.Cell(ch2 * 2 + sh2, 2).Merge(TableWord.Cell(ch2 * 2 + sh2 + 2, 2))
            '
            TableWord.Cell(ch2 * 2 + sh2 + 2, 3).Merge(TableWord.Cell(ch2 * 2 + sh2 + 3, 3))
            TableWord.Cell(ch2 * 2 + sh2, 3).Merge(TableWord.Cell(ch2 * 2 + sh2 + 2, 3))
            TableWord.Cell(ch2 * 2 + sh2 + 2, 4).Merge(TableWord.Cell(ch2 * 2 + sh2 + 3, 4))
            TableWord.Cell(ch2 * 2 + sh2, 4).Merge(TableWord.Cell(ch2 * 2 + sh2 + 2, 4))
            TableWord.Cell(ch2 * 2 + sh2 + 2, 38).Merge(TableWord.Cell(ch2 * 2 + sh2 + 3, 38))

            TableWord.Cell(ch2 * 2 + sh2, 38).Merge(TableWord.Cell(ch2 * 2 + sh2 + 2, 38))
            '
            h1 = 0 'обнуляем счетчик суммы часов 11 из-за типовой смены

            ' h1 is the running sum shown on the lower new row; it restarts for each person and,
            ' when iniB(9) is "0" or empty, also on every day where LearnDay is 1, otherwise it
            ' accumulates over the whole month.
            For chi = 1 To b

                If LearnDay(chi) = 1 AndAlso (iniB(9) = "0" Or iniB(9) = "") Then
                    h1 = 0
                End If
                '
                If ch2 = KOL Then
                    ' Only for the last person: the upper new row gets top and bottom rules on
                    ' each day column, and on the last day also on the unused day columns up to 31
                    ' and on columns 36 and 37, which closes the grid under the final block.
                    TableWord.Cell(ch2 * 2 + sh2 + 2, chi + 4).Borders(Microsoft.Office.Interop.Word.WdBorderType.wdBorderTop).LineStyle = Microsoft.Office.Interop.Word.WdLineStyle.wdLineStyleSingle
                    TableWord.Cell(ch2 * 2 + sh2 + 2, chi + 4).Borders(Microsoft.Office.Interop.Word.WdBorderType.wdBorderBottom).LineStyle = Microsoft.Office.Interop.Word.WdLineStyle.wdLineStyleSingle
                    If chi = b Then
                        If b < 31 Then
                            For j3 = b + 1 To 31
                                TableWord.Cell(ch2 * 2 + sh2 + 2, j3 + 4).Borders(Microsoft.Office.Interop.Word.WdBorderType.wdBorderTop).LineStyle = Microsoft.Office.Interop.Word.WdLineStyle.wdLineStyleSingle
                                TableWord.Cell(ch2 * 2 + sh2 + 2, j3 + 4).Borders(Microsoft.Office.Interop.Word.WdBorderType.wdBorderBottom).LineStyle = Microsoft.Office.Interop.Word.WdLineStyle.wdLineStyleSingle
                            Next
                        End If
                        TableWord.Cell(ch2 * 2 + sh2 + 2, 36).Borders(Microsoft.Office.Interop.Word.WdBorderType.wdBorderTop).LineStyle = Microsoft.Office.Interop.Word.WdLineStyle.wdLineStyleSingle ' рисуем линию для итогового подсчета часов за период
                        TableWord.Cell(ch2 * 2 + sh2 + 2, 36).Borders(Microsoft.Office.Interop.Word.WdBorderType.wdBorderBottom).LineStyle = Microsoft.Office.Interop.Word.WdLineStyle.wdLineStyleSingle ' рисуем линию для итогового подсчета часов за период
                        TableWord.Cell(ch2 * 2 + sh2 + 2, 37).Borders(Microsoft.Office.Interop.Word.WdBorderType.wdBorderTop).LineStyle = Microsoft.Office.Interop.Word.WdLineStyle.wdLineStyleSingle ' рисуем линию для итогового подсчета ночных за период
                        TableWord.Cell(ch2 * 2 + sh2 + 2, 37).Borders(Microsoft.Office.Interop.Word.WdBorderType.wdBorderBottom).LineStyle = Microsoft.Office.Interop.Word.WdLineStyle.wdLineStyleSingle ' рисуем линию для итогового подсчета ночных за период
                    End If
                End If
                ' Every day cell of the new rows is styled the same way: upper row (hours of the
                ' day) gray at size 7, lower row (running sum) darker gray at size 6, both lightly
                ' shaded.
                TableWord.Cell(ch2 * 2 + sh2 + 2, chi + 4).Range.Font.Color = Microsoft.Office.Interop.Word.WdColor.wdColorGray40
                TableWord.Cell(ch2 * 2 + sh2 + 3, chi + 4).Range.Font.Color = Microsoft.Office.Interop.Word.WdColor.wdColorGray45 '  строка где проставлены часы типовые
                TableWord.Cell(ch2 * 2 + sh2 + 2, chi + 4).Range.ParagraphFormat.Alignment = Microsoft.Office.Interop.Word.WdParagraphAlignment.wdAlignParagraphCenter
                TableWord.Cell(ch2 * 2 + sh2 + 3, chi + 4).Range.ParagraphFormat.Alignment = Microsoft.Office.Interop.Word.WdParagraphAlignment.wdAlignParagraphCenter
                TableWord.Cell(ch2 * 2 + sh2 + 2, chi + 4).LeftPadding = 0.5
                TableWord.Cell(ch2 * 2 + sh2 + 2, chi + 4).RightPadding = 0.5
                TableWord.Cell(ch2 * 2 + sh2 + 3, chi + 4).LeftPadding = 0.5
                TableWord.Cell(ch2 * 2 + sh2 + 3, chi + 4).RightPadding = 0.5
                TableWord.Cell(ch2 * 2 + sh2 + 2, chi + 4).Range.Font.Bold = False
                TableWord.Cell(ch2 * 2 + sh2 + 3, chi + 4).Range.Font.Bold = False
                TableWord.Cell(ch2 * 2 + sh2 + 2, chi + 4).Range.Font.Size = 7
                TableWord.Cell(ch2 * 2 + sh2 + 3, chi + 4).Range.Font.Size = 6
                TableWord.Cell(ch2 * 2 + sh2 + 2, chi + 4).Shading.BackgroundPatternColor = Microsoft.Office.Interop.Word.WdColor.wdColorGray05
                TableWord.Cell(ch2 * 2 + sh2 + 3, chi + 4).Shading.BackgroundPatternColor = Microsoft.Office.Interop.Word.WdColor.wdColorGray05

                If GR(ch2, chi, 1) = 0 And GR(ch2, chi, 2) = 0 And GR(ch2, chi, 3) = 0 Then
                End If
                If GR(ch2, chi, 1) = 50 And GR(row1, ch2, 2) = 50 Then 'OT
                End If
                If GR(ch2, chi, 1) = 51 And GR(row1, ch2, 2) = 51 Then 'ОТ внеочередной день для сдельщиков
                End If
                If GR(ch2, chi, 1) = 52 And GR(row1, ch2, 2) = 52 Then 'PK
                End If
                If GR(ch2, chi, 1) = 54 And GR(row1, ch2, 2) = 54 Then 'M/k
                End If
                '
                If GR(ch2, chi, 1) > 0 And GR(ch2, chi, 1) < 50 And GR(ch2, chi, 3) = 0 Then 'проставляем все три строки
                    ' Five branches follow, and each needs a different combination (slot 3 zero or
                    ' positive, slot 1 positive, zero or negative), so at most one writes per day.
                    ' Here h9 is end minus start, with the break from OB(BD_RU(ch2, 23)) deducted
                    ' when slot 2 is 13..21 and slot 5 is 0. Example: 8 to 17 with code 1 gives 9
                    ' - 0.5 = 8.5. With slot 2 of 22 or more and slot 5 = 0, h9 stays 0.
                    h9 = 0
                    If GR(ch2, chi, 2) = 20 And GR(ch2, chi, 5) = 1 Then
                        h9 = (GR(ch2, chi, 2) - GR(ch2, chi, 1)) ' типовые часы
                    End If
                    If GR(ch2, chi, 2) <= 21 And GR(ch2, chi, 2) > 12 And GR(ch2, chi, 5) = 0 Then
                        h9 = (GR(ch2, chi, 2) - GR(ch2, chi, 1)) - OB(Val(BD_RU(ch2, 23)))
                    End If
                    If GR(ch2, chi, 2) < 13 Then
                        h9 = (GR(ch2, chi, 2) - GR(ch2, chi, 1))
                    End If
                    h11 = (h9 - Int(h9))
                    ' Days marked 53 in slot 4 and days whose LearnDay is outside 1..7 get no text
                    ' and add nothing to h1. The sum adds h9 rounded to one decimal, while the
                    ' cell shows it formatted with "0.0".
                    If GR(ch2, chi, 4) <> 53 Then
                        If LearnDay(chi) >= 1 And LearnDay(chi) <= 7 Then
                            h1 = h1 + Math.Round(h9, 1)
                            TableWord.Cell(ch2 * 2 + sh2 + 2, chi + 4).Range.Text = Trim(Format(h9, "0.0")) ' часы работы
                            TableWord.Cell(ch2 * 2 + sh2 + 3, chi + 4).Range.Text = Trim(Format(h1, "0.0")) 'сумма часов
                        End If
                    End If
                End If
                If GR(ch2, chi, 1) < 0 And GR(ch2, chi, 2) = 0 And GR(ch2, chi, 3) > 0 Then
                    'не пересикаются тепе время и отги в любое время от 0 до+15
                    h5 = 24 - GR(ch2, chi, 3) ' время остатка после отги
                    h4 = 22 - GR(ch2, chi, 3) ' время до 10 после отги
                    If h4 < 0 Then
                        h4 = 0
                    End If
                    h10 = h4 + (Math.Abs(GR(ch2, chi, 1)) - 6) 'остаток до ночи до 22у
                    h12 = (h5 - h4) + 6 ' ночные после 10 до 16
                    If GR(ch2, chi, 4) <> 53 Then
                        If LearnDay(chi) >= 1 And LearnDay(chi) <= 7 Then
                            h1 = h1 + h10 + h12
                            TableWord.Cell(ch2 * 2 + sh2 + 2, chi + 4).Range.Text = Trim(Format(h10 + h12, "0.0")) ' часы работы
                            TableWord.Cell(ch2 * 2 + sh2 + 3, chi + 4).Range.Text = Trim(Format(h1, "0.0")) 'сумма часов
                        End If
                    End If
                End If

                If GR(ch2, chi, 1) = 0 And GR(ch2, chi, 2) = 0 And GR(ch2, chi, 3) > 0 And GR(ch2, chi, 3) < 24 Then
                    'не пересикаются тепе время и отги в любое время
                    h5 = 24 - GR(ch2, chi, 3) 'время остатка после отги
                    h4 = (22 - GR(ch2, chi, 3)) ' время до 22 после отги
                    If h4 < 0 Then ' если
                        h4 = 0 ' если вычисления отрицательные
                    End If
                    h3 = h4 ' выходные после 10 до
                    h2 = (h5 - h4) '
                    '
                    If GR(ch2, chi, 4) <> 53 Then
                        If LearnDay(chi) >= 1 And LearnDay(chi) <= 7 Then
                            h1 = h1 + h3 + h2
                            TableWord.Cell(ch2 * 2 + sh2 + 2, chi + 4).Range.Text = Trim(Format(h3 + h2, "0.0")) ' часы работы
                            TableWord.Cell(ch2 * 2 + sh2 + 3, chi + 4).Range.Text = Trim(Format(h1, "0.0")) 'сумма часов
                        End If
                    End If
                End If
                'если два интервала в пределах суток типовая смена
                If GR(ch2, chi, 1) < 0 And GR(ch2, chi, 2) = 0 And GR(ch2, chi, 3) = 0 Then
                    ' Negative slot 1 alone: h7 + h8 = |slot 1| - 6 + 6, so slot 1 = -7 adds 7
                    ' hours.
                    h7 = Math.Abs(GR(ch2, chi, 1)) - 6 'после отсыпных
                    h8 = 6 'хвост до выходного составит от 0 до 6ч
                    If GR(ch2, chi, 4) <> 53 Then
                        If LearnDay(chi) >= 1 And LearnDay(chi) <= 7 Then
                            h1 = h1 + h7 + h8
                            TableWord.Cell(ch2 * 2 + sh2 + 2, chi + 4).Range.Text = Trim(Format(h7 + h8, "0.0")) ' часы работы
                            TableWord.Cell(ch2 * 2 + sh2 + 3, chi + 4).Range.Text = Trim(Format(h1, "0.0")) 'сумма часов
                        End If
                    End If
                End If
                ' если 0-0-число типовая смена
                ' типовая отедельно каждую строку отдельно
                '
                If GR(ch2, chi, 1) > 0 And GR(ch2, chi, 2) < 13 And GR(ch2, chi, 3) > 0 And GR(ch2, chi, 1) < 50 Then
                    ' The total h6 + h3 reduces to 24 - slot 3 + (slot 2 - slot 1). Example: slot
                    ' 1 = 8, slot 2 = 12, slot 3 = 20 gives h5 = 4, h4 = 2, h2 = 4, h6 = 6, h3 =
                    ' 2, total 8.
                    h5 = 24 - GR(ch2, chi, 3) 'время остатка после отги
                    h4 = (22 - GR(ch2, chi, 3)) ' время до 22 после отги
                    If h4 < 0 Then ' если
                        h4 = 0 ' если вычисления отрицательные
                    End If
                    h2 = GR(ch2, chi, 2) - GR(ch2, chi, 1) ' переработка
                    h6 = h4 + h2 ' от 0 до 1
                    h3 = h5 - h4 'от 10-14pm 14-24 pm 
                    If GR(ch2, chi, 4) <> 53 Then
                        If LearnDay(chi) >= 1 And LearnDay(chi) <= 7 Then
                            h1 = h1 + h6 + h3
                            TableWord.Cell(ch2 * 2 + sh2 + 2, chi + 4).Range.Text = Trim(Format(h6 + h3, "0.0")) ' часы работы
                            TableWord.Cell(ch2 * 2 + sh2 + 3, chi + 4).Range.Text = Trim(Format(h1, "0.0")) 'сумма часов
                        End If
                    End If

                End If

                If GR(ch2, chi, 4) = 53 Then

                End If
            Next
            ' Moves the base offset past the two rows just inserted so the next person's rows are
            ' found at 2 * ch2 + sh2.
            sh2 = sh2 + 2
        Next
    End Sub
    ''' <summary>
    ''' Maps a break code to hours: 0 to 0, 1 to 0.5, 2..5 to 0.6..0.9, 6 to 1. The code arrives
    ''' through Val of BD_RU(ch2, 23), so "3" gives 0.7; each code assigns OB199 once before it is
    ''' returned.
    ''' </summary>
    Public Function OB(o As Short) As Single ' обеденное время в часах
        If o = 0 Then
            OB199 = 0
        End If
        If o = 1 Then ' 30 минут
            OB199 = 0.5
        End If
        If o = 2 Then
            OB199 = 0.6
        End If
        If o = 3 Then
            OB199 = 0.7
        End If
        If o = 4 Then
            OB199 = 0.8
        End If
        If o = 5 Then
            OB199 = 0.9
        End If
        If o = 6 Then
            OB199 = 1
        End If
        Return OB199
    End Function
    Private Sub CHET_NOCHET5()
        ' Twice Int(ch / 2) equals ch only for even days: ch = 8 gives 4 + 4 = 8 and chet = 2; ch
        ' = 7 gives 3 + 3 = 6 and chet = 1.
        If ch = Int(ch / 2) + Int(ch / 2) Then '   
            chet = 2
        Else
            chet = 1
        End If
    End Sub
    Private Sub WeekEndDays()  ' получение выходных и праздников
        ' The day number is derived from the header column in chi, so the caller must set chi
        ' before the call; column 5 is day 1.
        iDay = chi - 4
        ' Days whose LearnDay is 6 or 7 get a rose header; the HolMonth checks below run
        ' afterwards and can replace that colour.
        If LearnDay(iDay) = 6 Or LearnDay(iDay) = 7 Then
            TableWord.Cell(1, chi).Shading.BackgroundPatternColor = Microsoft.Office.Interop.Word.WdColor.wdColorRose
        Else
            TableWord.Cell(1, chi).Shading.BackgroundPatternColor = Microsoft.Office.Interop.Word.WdColor.wdColorAutomatic
        End If
        Dim xx1 As Integer
        xx1 = HolMonth(iDay)
        ' The checks run in sequence and the last one that matches wins: 11..19 resets to no
        ' colour, 3 or 4 sets rose, 2 or 21..29 sets light yellow, 1 sets a red background with
        ' yellow text.
        If xx1 > 10 And xx1 < 20 Then
            TableWord.Cell(1, chi).Shading.BackgroundPatternColor = Microsoft.Office.Interop.Word.WdColor.wdColorAutomatic
        End If
        If xx1 = 4 Then 'праздники
            TableWord.Cell(1, chi).Shading.BackgroundPatternColor = Microsoft.Office.Interop.Word.WdColor.wdColorRose
        End If
        If xx1 = 3 Then 'праздники
            TableWord.Cell(1, chi).Shading.BackgroundPatternColor = Microsoft.Office.Interop.Word.WdColor.wdColorRose
        End If
        ' And binds tighter than Or, so this reads as xx1 = 2, or xx1 between 21 and 29.
        If xx1 = 2 Or xx1 > 20 And xx1 < 30 Then '
            TableWord.Cell(1, chi).Shading.BackgroundPatternColor = Microsoft.Office.Interop.Word.WdColor.wdColorLightYellow
        End If
        If xx1 = 1 Then
            TableWord.Cell(1, chi).Shading.BackgroundPatternColor = Microsoft.Office.Interop.Word.WdColor.wdColorRed
            TableWord.Cell(1, chi).Range.Font.Color = Microsoft.Office.Interop.Word.WdColor.wdColorYellow
        End If
        '
    End Sub
End Class
