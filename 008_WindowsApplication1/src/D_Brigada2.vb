''' <summary>
''' Edits the brigade's worker roster on working copies of the shared arrays and commits them only
''' when OK is pressed. On Load, P_temp copies BD_RU, GR, M_TP, yTPTmp and RUTPTmp into T_RU,
''' tmp_GR, tM_TP, t_yTPTmp and tRUTPTmp. LIST_Load then builds ListBr1 so that item n shows T_RU
''' row n + 1, and each handler that reads the selection maps it back with SelectedIndex + 1.
''' Button_IZ writes the edit fields into the selected row, Button_UP and Button_DOWN swap a row
''' with its neighbour in all five working arrays together, and Button_Uwol blanks a row so it shows
''' as a vacancy. OK_Button copies the working arrays back with P_base, writes to the database
''' depending on sog and sog1, recalculates every worker's month and refreshes Form2, while Cancel
''' only closes.
''' </summary>
Public Class D_Brigada2
    ''' <summary>
    ''' Offset from row 31 of RUTPTmp for the selected worker's process, read from T_RU column 31
    ''' when a worker is selected.
    ''' </summary>
    Dim TTT As Integer
    ''' <summary>
    ''' Working copy of GR with the same bounds; P_temp fills it and P_base copies it back, so
    ''' schedule rows follow their workers when the list is reordered.
    ''' </summary>
    Dim tmp_GR(30, 50, 10) As Single
    ''' <summary>
    ''' Swap buffer sized to one worker's slice of tM_TP, used while Button_UP or Button_DOWN
    ''' exchanges two rows.
    ''' </summary>
    Dim t1_TP(32, 10, 32) As String

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click

        Label12.Visible = True
        ProgressBar1.Value = 0
        ProgressBar1.Visible = True
        'Запись данных в таблицы БД
        Call P_base()
        ProgressBar1.Value = 80

        ' Three cases: sog = 0 writes straight to the database; sog = 1 with sog1 = 0 only warns
        ' that the data stays with the schedule file; sog = 1 with sog1 = 1 writes only after the
        ' user confirms with OK. Any other combination writes nothing.
        If sog = 0 Then
            ProgressBar1.PerformStep()
            Call Write_BaseData()
            ProgressBar1.PerformStep()
            Call Write_My_TPT()
            ProgressBar1.Value = 90
            ProgressBar1.PerformStep()
        End If


        If sog = 1 And sog1 = 0 Then
            MsgBox("Так как основные данные работников загружены из файла графика," & Chr(13) _
                   & "то сохранение в основную базу производиться не будет." & Chr(13) _
                   & "Данные введенные сейчас сохраняться в файле графика, при его сохранении.", MsgBoxStyle.Exclamation)
            ProgressBar1.Value = 100
        End If

        If sog = 1 And sog1 = 1 Then
            If MsgBox("Будте внимательны!" & Chr(10) & "Вы сохраняете данные загруженные из файла-графика!", MsgBoxStyle.OkCancel, "ПРЕДУПРЕЖДЕНИЕ!") = vbOK Then
                ProgressBar1.Value = 100
                Call Write_BaseData()
                Call Write_My_TPT()
            End If

        End If

        Form2.DGV1_View()

        'Отображение созданного техпроцесса на текущий месяц по строке работника в основном ГрафикПлюс 
        Dim i, k As Int16
        ' For each worker row from 1 to the count in BD_U(1, 13) and each day of the month given
        ' by LearnMonth(intMonth), view_1 redraws the cell and MET2 runs after it; vacancy rows
        ' skip view_1 but not MET2.
        For i = 1 To Int(BD_U(1, 13)) Step 1 ' количество строк в Базе= количество работников
            For k = 1 To LearnMonth(intMonth) Step 1 'проход по ячейкам месяца
                ' Only these three spellings count as a vacancy; LIST_Load writes the mixed-case
                ' form into column 1 for every row without a surname, and P_base has already
                ' copied that into BD_RU.
                If BD_RU(i, 1) <> "Вакансия" And BD_RU(i, 1) <> "вакансия" And BD_RU(i, 1) <> "ВАКАНСИЯ" Then
                    Call view_1(i, k)
                End If
                Call MET2(i, k)
            Next k
        Next i

        ' S = 1 is passed to both Rasthet and Form2.F_Load3; the progress bar and label are hidden
        ' only after all the Form2 reloads return.
        S = 1
        Form2.dgv1.Focus()
        Call Rasthet(S)
        Call Form2.F_Load3(S)
        Call Form2.F_Load2()
        Call Form2.F_load()
        Call Form2.TABEL_V()
        ProgressBar1.Value = 100
        ProgressBar1.Visible = False
        Label12.Visible = False
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        ' Closes without calling P_base, so the shared arrays keep the values they had when the
        ' dialog opened; the working copies are refilled by P_temp on the next Load.
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub D_Brigada2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim obed As ToolTip
        obed = New ToolTip
        ' On Error Resume Next stays in force for the rest of Load, so a failure in any later
        ' step, including the selection at the end, is skipped and the next statement runs.
        On Error Resume Next
        obed.SetToolTip(Me.CBox_Obed, "Выбор продолжительности обеда")
        obed.SetToolTip(Me.Button_IZ, "Кнопка подтверждения, после внесения данных работника")
        obed.SetToolTip(Me.Button_Uwol, "Кнопка удаления всех данных работника из списка. В списке штатного расписания образуется ВАКАНСИЯ")
        obed.SetToolTip(Me.TBox_Night1, "Колличество ночей согласно штатного расписания")
        obed.SetToolTip(Me.TBox_Family1, "Обязательно заполнить")
        obed.SetToolTip(Me.TBox_Name1, "Обязательно заполнить")
        obed.SetToolTip(Me.TBox_OkN, "Обязательно заполнить")
        obed.SetToolTip(Me.TBox_Otches1, "Обязательно заполнить")
        obed.SetToolTip(Me.CBoxDolg, "Обязательно заполнить")

        TBox_Family1.Text = ""
        TBox_Name1.Text = ""
        TBox_Otches1.Text = ""
        TBox_TablN1.Text = ""
        TBox_Plomb.Text = ""
        TBox_OkN.Text = ""
        TBox_OkName.Text = ""
        TBox_Oklad1.Text = ""
        TBox_Night1.Text = ""
        TBoxDolg1.Text = ""

        Label12.Visible = False
        ProgressBar1.Visible = False

        ' Must run before LIST_Load and before the first selection, because both read T_RU, which
        ' P_temp fills from BD_RU.
        Call P_temp() ' преобразование данных для сохранения действий по злополучной кнопке - отмена)

        Call LIST_Load() 'выполнение процедуры загрузки данных рабочих в список управления

        ' The process list shows the column 2 names of RUTPTmp rows 31 to 39 whose column 1 is
        ' "1", and only when row 40 column 1 holds a positive number. List position therefore
        ' differs from row number whenever a row in between is not flagged, which is why column 31
        ' stores a row offset.
        TSCB_KU.Items.Clear()
        TSCB_KU.Enabled = True

        If Val(RUTPTmp(40, 1)) > 0 Then
            For kk = 1 To 9 Step 1
                If RUTPTmp(30 + kk, 1) = "1" Then
                    TSCB_KU.Items.Add(RUTPTmp(30 + kk, 2))
                End If
            Next kk
        End If


        CBoxDolg.Items.Clear()
        CBoxDolg2.Items.Clear()
        CBoxKOD.Items.Clear()
        Dim Dolg1, Dolg2, CBK As Integer
        Dim I1 As Integer
        Dolg1 = 0 : Dolg2 = 0 : CBK = 0 : I1 = 0
        ' Counts the non-empty entries among indices 0 to 50 of each list, then adds entries from
        ' index 0 up to that count inclusive; items go in index order, so a combo box index equals
        ' the n in distRa(1, n).
        For I1 = 0 To 50 Step 1
            If distRa(1, I1) <> "" Then Dolg1 = Dolg1 + 1
            If distRr(1, I1) <> "" Then Dolg2 = Dolg2 + 1
            If distRk(1, I1) <> "" Then CBK = CBK + 1
        Next I1

        For I1 = 0 To Dolg1 Step 1
            CBoxDolg.Items.Add(distRa(1, I1))
        Next I1

        For I1 = 0 To Dolg2 Step 1
            CBoxDolg2.Items.Add(distRr(1, I1))
        Next I1

        For I1 = 0 To CBK Step 1
            CBoxKOD.Items.Add(distRk(1, I1))
        Next I1

        ' Selecting the first item raises ListBr1_SelectedIndexChanged, which fills the edit
        ' fields from T_RU row 1.
        ListBr1.SelectedIndex = 0

    End Sub

    ''' <summary>
    ''' Rebuilds ListBr1 from T_RU rows 1 to the count in BD_U(1, 13). It also rewrites column 1: an
    ''' empty surname in column 2 gives "Вакансия", otherwise surname plus initials, e.g. "Петров",
    ''' "Иван", "Сергеевич" give "Петров И.С.". Each item joins columns 10, 12 and 1 with two
    ''' spaces.
    ''' </summary>
    Private Sub LIST_Load() 'процедура для загрузки и обновления ФИО в листе редактирования
        ListBr1.Items.Clear()
        Dim kk As Integer
        For kk = 1 To Int(BD_U(1, 13)) Step 1
            If T_RU(kk, 2) = "" Then T_RU(kk, 1) = "Вакансия"

            If T_RU(kk, 2) <> "" Then
                T_RU(kk, 1) = Trim(T_RU(kk, 2)) + " " + Trim(Strings.Left(T_RU(kk, 3), 1)) + "." + Trim(Strings.Left(T_RU(kk, 4), 1)) + "."
            End If
            Dim ITMES As String = T_RU(kk, 10) + "  " + T_RU(kk, 12) + "  " + T_RU(kk, 1)

            ListBr1.Items.Add(ITMES)
        Next kk
    End Sub

    Private Sub CBoxDolg_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles CBoxDolg.SelectionChangeCommitted
        ' CBoxDolg holds distRa(1, n) in index order, so its SelectedIndex picks the matching
        ' distRa(2, n) text for TBoxDolg1.
        TBoxDolg1.Text = distRa(2, CBoxDolg.SelectedIndex)
    End Sub

    Private Sub ListBr1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBr1.SelectedIndexChanged

        ' Reads the same T_RU columns that Button_IZ writes, from row SelectedIndex + 1.
        TBox_Family1.Text = T_RU(ListBr1.SelectedIndex + 1, 2)
        TBox_Name1.Text = T_RU(ListBr1.SelectedIndex + 1, 3)
        TBox_Otches1.Text = T_RU(ListBr1.SelectedIndex + 1, 4)
        CBoxKOD.Text = T_RU(ListBr1.SelectedIndex + 1, 51)
        CBoxDolg.Text = T_RU(ListBr1.SelectedIndex + 1, 10)
        CBoxDolg2.Text = T_RU(ListBr1.SelectedIndex + 1, 12)
        TBoxDolg1.Text = T_RU(ListBr1.SelectedIndex + 1, 50)
        TBox_TablN1.Text = T_RU(ListBr1.SelectedIndex + 1, 5)
        TBox_Oklad1.Text = T_RU(ListBr1.SelectedIndex + 1, 17)
        TBox_Plomb.Text = T_RU(ListBr1.SelectedIndex + 1, 18)
        TBox_OkN.Text = T_RU(ListBr1.SelectedIndex + 1, 39)
        TBox_OkName.Text = T_RU(ListBr1.SelectedIndex + 1, 40)

        ' Val turns an empty or non-numeric column 23 into 0, the first lunch entry.
        CBox_Obed.SelectedIndex = Val(T_RU(ListBr1.SelectedIndex + 1, 23))

        ' Column 21 "0" or empty is the normal mode, where a lunch can be chosen; any other number
        ' is the 12-hour mode, where lunch is disabled.
        If Val(T_RU(ListBr1.SelectedIndex + 1, 21)) = 0 Then
            RButton_Smena2.Checked = True
            RButton_Smena1.Checked = False
            CBox_Obed.Enabled = True
        Else
            RButton_Smena2.Checked = False
            RButton_Smena1.Checked = True
            CBox_Obed.Enabled = False
        End If
        TTT = Val(T_RU(ListBr1.SelectedIndex + 1, 31))

        ' Column 31 holds the offset from row 31 saved by Button_IZ. The process name is looked up
        ' in RUTPTmp at row 31 plus that offset.
        TSCB_KU.SelectedItem = RUTPTmp(31 + TTT, 2) ' ISPOLZUEMIY TEHPROCESS WORKER
        TBox_Night1.Text = T_RU(ListBr1.SelectedIndex + 1, 24)
        TBox_nSMENA.Text = T_RU(ListBr1.SelectedIndex + 1, 56)

        ' The shift number can be edited only for code СКЛЗ; here the combo box text is compared,
        ' not SelectedItem.
        If CBoxKOD.Text = "СКЛЗ" Then
            TBox_nSMENA.Enabled = True
        Else
            TBox_nSMENA.Enabled = False
        End If
        'Загрузка фотографии рабочего

        Try
            ' The photo file is named after the tab number. New Bitmap(img) makes a separate
            ' bitmap, so the picture box keeps no hold on the stream, which Finally disposes;
            ' FileShare.Delete lets the file be deleted while it is open.
            Dim fs As New System.IO.FileStream(My.Application.Info.DirectoryPath & "\GData\Photo\" & TBox_TablN1.Text & ".jpg", IO.FileMode.Open, IO.FileAccess.Read, IO.FileShare.Delete)
            Try
                Using img As Drawing.Image = Drawing.Bitmap.FromStream(fs)
                    PictureBox2.Image = New Drawing.Bitmap(img)
                End Using
            Finally
                If Not fs Is Nothing Then
                    fs.Dispose()
                End If
            End Try

        Catch ex As Exception
            ' Read through File, which maps the "\" path under Mono; Bitmap.FromFile hands it to GDI+
            ' unmapped.
            PictureBox2.Image = Drawing.Bitmap.FromStream(New IO.MemoryStream(IO.File.ReadAllBytes(My.Application.Info.DirectoryPath & "\GData\Photo\" & "test_no_delet.jpg")))
        End Try


    End Sub
    ''' <summary>
    ''' Copies element by element over fixed bounds: BD_RU rows 0–30 by columns 0–300, GR 0–30 by
    ''' 0–50 by 0–10, M_TP 0–30 by 0–32 by 0–10 by 0–32, yTPTmp 0–40 by 0–10 by 0–1024 and RUTPTmp
    ''' 0–40 by 0–10. Indices beyond these bounds are neither copied nor restored.
    ''' </summary>
    Private Sub P_temp() 'процедура для преобразования данных в случае нажатия кнопки отмена 
        Dim i, j, k, m As Int16
        '1 - Массив данных BD_RU
        For i = 0 To 30 Step 1
            For j = 0 To 300 Step 1
                T_RU(i, j) = BD_RU(i, j)
            Next j
        Next i
        '2 - Массив данных ГРАФИК (при его наличии)
        For i = 0 To 30 Step 1
            For k = 0 To 50 Step 1
                For m = 0 To 10
                    tmp_GR(i, k, m) = GR(i, k, m)
                Next m
            Next k
        Next i
        '3 - Массив данных tM_TP
        For k = 0 To 30 Step 1
            For i = 0 To 32 Step 1
                For j = 0 To 10 Step 1
                    For m = 0 To 32
                        tM_TP(k, i, j, m) = M_TP(k, i, j, m)
                    Next m
                Next j
            Next i
        Next k
        '4 - Массив данных t_yTPTmp
        For k = 0 To 40 Step 1
            For i = 0 To 10 Step 1
                For m = 0 To 1024 Step 1
                    t_yTPTmp(k, i, m) = yTPTmp(k, i, m)
                Next m
            Next i
        Next k
        '5 - Массив данных tRUTPTmp
        For k = 0 To 40 Step 1
            For i = 0 To 10 Step 1
                tRUTPTmp(k, i) = RUTPTmp(k, i)
            Next i
        Next k

    End Sub
    ''' <summary>
    ''' Exact reverse of P_temp over the same bounds. Being private, it is called only from
    ''' OK_Button, which is what lets Cancel discard the edits.
    ''' </summary>
    Private Sub P_base() 'процедура для обратного преобразования данных и их сохранения
        Dim i, j, k, m As Int16
        '1 - Массив данных BD_RU
        For i = 0 To 30 Step 1
            For j = 0 To 300 Step 1
                BD_RU(i, j) = T_RU(i, j)
            Next j
        Next i
        '2 - Массив данных ГРАФИК (при его наличии)
        For i = 0 To 30 Step 1
            For k = 0 To 50 Step 1
                For m = 0 To 10 Step 1
                    GR(i, k, m) = tmp_GR(i, k, m)
                Next m
            Next k
        Next i
        '3 - Массив данных tM_TP
        For k = 0 To 30 Step 1
            For i = 0 To 32 Step 1
                For j = 0 To 10 Step 1
                    For m = 0 To 32 Step 1
                        M_TP(k, i, j, m) = tM_TP(k, i, j, m)
                    Next m
                Next j
            Next i
        Next k
        '4 - Массив данных t_yTPTmp
        For k = 0 To 40 Step 1
            For i = 0 To 10 Step 1
                For m = 0 To 1024 Step 1
                    yTPTmp(k, i, m) = t_yTPTmp(k, i, m)
                Next m
            Next i
        Next k

        For k = 0 To 40 Step 1
            For i = 0 To 10 Step 1
                RUTPTmp(k, i) = tRUTPTmp(k, i)
            Next i
        Next k
    End Sub

    ''' <summary>
    ''' Swap buffers for Button_UP and Button_DOWN, each sized to one worker's slice: TEMP5 for
    ''' tmp_GR, TEMP1 for a T_RU row, TEMP7 for t_yTPTmp and TEMP8 for a tRUTPTmp row.
    ''' </summary>
    Dim TEMP5(50, 10) As Single
    Dim Temp2(10, 12, 50) As String
    Dim TEMP1(300) As String
    Dim TEMP4(50, 10) As String
    Dim TEMP7(10, 1024) As Int16
    Dim TEMP6(50) As String
    Dim TEMP8(10) As String

    ''' <summary>
    ''' Hours deducted for lunch, set by Button_IZ from the lunch index; as a field it keeps its
    ''' last value when the index falls outside 0 to 6.
    ''' </summary>
    Dim qOB199 As Single
    ''' <summary>
    ''' Shows the same work-mode help text as the form's help button.
    ''' </summary>
    Private Sub PictureBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox1.Click
        Dim DATA_WORK1 As Int16
        DATA_WORK1 = MsgBox("Режим работы:" & Chr(13) _
            & "СМЕНА - 12ти часовой режим работы. Максимальное колличество ночей при смене равно 8." & Chr(13) _
            & "ОБЫЧНЫЙ - стандартный режим работы. Норма ночей равна 11." & Chr(13) _
            & "При данных режимах перерыв между рабочими сменами составляет - двойную продолжительность рабочей смены." & Chr(13) _
            & "Режим с обедом можно выбрать только при режиме ОБЫЧНЫЙ. При этом ограничение на перерыв между рабочими сменами составит минимум 12 часов." & Chr(13) _
            & "Учет часов при обеде производиться только при дневной смене менее 12 часов (12ти часовая смена считается дежурной)." & Chr(13) _
            & "Не забывайте, что норма часов при режиме с обедом может отличаться от номы без обеда." & Chr(13) _
            & "Заполняйте правильно норму часов в рабочем календаре.", MsgBoxStyle.ApplicationModal + MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "ИНФОРМАЦИЯ")
    End Sub

    ''' <summary>
    ''' e.Cancel is left unchanged, so after the message the form goes on with its default
    ''' help-button handling.
    ''' </summary>
    Private Sub D_Brigada2_HelpButtonClicked(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.HelpButtonClicked
        Dim DATA_WORK1 As Int16
        DATA_WORK1 = MsgBox("Режим работы:" & Chr(13) _
            & "СМЕНА - 12ти часовой режим работы. Максимальное колличество ночей при смене равно 8." & Chr(13) _
            & "ОБЫЧНЫЙ - стандартный режим работы. Норма ночей равна 11." & Chr(13) _
            & "При данных режимах перерыв между рабочими сменами составляет - двойную продолжительность рабочей смены." & Chr(13) _
            & "Режим с обедом можно выбрать только при режиме ОБЫЧНЫЙ. При этом ограничение на перерыв между рабочими сменами составит минимум 12 часов." & Chr(13) _
            & "Учет часов при обеде производиться только при дневной смене менее 12 часов (12ти часовая смена считается дежурной)." & Chr(13) _
            & "Не забывайте, что норма часов при режиме с обедом может отличаться от номы без обеда." & Chr(13) _
            & "Заполняйте правильно норму часов в рабочем календаре.", MsgBoxStyle.ApplicationModal + MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "ИНФОРМАЦИЯ")

    End Sub

    ''' <summary>
    ''' Writes the edit fields into T_RU row SelectedIndex + 1, works out the shift hours in column
    ''' 22, then rebuilds the list. BD_RU changes only when OK_Button later runs P_base.
    ''' </summary>
    Private Sub Button_IZ_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_IZ.Click
        Dim i2 As Integer ' переменная

        Dim T5 As Integer       '  ячейка для фиксации индекса с согласованием в списке ПРИКРЕПИТЬ К ОКОЛОТКУ

        T5 = CBoxDolg.SelectedIndex

        If 1 = 1 Then
            'ЗАПИСЬ ДАННЫХ РАБОТНИКА В БАЗЕ ДАННЫХ BD_RU

            i2 = ListBr1.SelectedIndex + 1
            ' Column 0 holds the row number as text.
            T_RU(i2, 0) = i2 ' вместо класса рабочий присваивается его номер
            T_RU(i2, 2) = TBox_Family1.Text
            T_RU(i2, 3) = TBox_Name1.Text
            T_RU(i2, 4) = TBox_Otches1.Text
            T_RU(i2, 10) = Trim(CBoxDolg.Text)
            T_RU(i2, 50) = Trim(TBoxDolg1.Text)
            T_RU(i2, 51) = Trim(CBoxKOD.Text)
            ' Column 53 is the initials-first form, e.g. "И.С. Петров", while LIST_Load keeps the
            ' surname-first form in column 1.
            T_RU(i2, 53) = Trim(Strings.Left(T_RU(i2, 3), 1)) + "." + Trim(Strings.Left(T_RU(i2, 4), 1)) + ". " + Trim(T_RU(i2, 2))

            ' Columns 11 and 13 receive the same values as 10 and 12.
            T_RU(i2, 11) = Trim(CBoxDolg.Text)
            T_RU(i2, 12) = Trim(CBoxDolg2.Text)
            T_RU(i2, 13) = Trim(CBoxDolg2.Text)

            T_RU(i2, 5) = TBox_TablN1.Text
            T_RU(i2, 17) = TBox_Oklad1.Text
            T_RU(i2, 24) = TBox_Night1.Text
            T_RU(i2, 56) = TBox_nSMENA.Text

            T_RU(i2, 18) = TBox_Plomb.Text

            ' Kept only when no flagged row name matches the selected item; the loop below
            ' normally overwrites it. Example: rows 31 and 33 are flagged and 32 is not, so the
            ' list holds two names. Picking the second gives SelectedIndex 1, but the loop matches
            ' kk = 3 and stores " 2", so ListBr1_SelectedIndexChanged reads RUTPTmp(33, 2).
            T_RU(i2, 31) = Str(TSCB_KU.SelectedIndex) ' ISPOLZUEMIY TEHPROCESS WORKER 
            ' The list offers only the flagged rows 31 to 39, so the chosen name's own row is stored
            ' as its offset from 31, which the main window and ListBr1 read back.
            For kk = 1 To 9 Step 1
                If RUTPTmp(30 + kk, 1) = "1" And RUTPTmp(30 + kk, 2) = TSCB_KU.SelectedItem Then T_RU(i2, 31) = Str(kk - 1)
            Next kk
            T_RU(i2, 32) = Convert.ToString(TSCB_KU.SelectedItem) ' Передача выбранного техпроцесса рабочему

            T_RU(i2, 39) = TBox_OkN.Text
            T_RU(i2, 40) = TBox_OkName.Text

            ' Smena2 is the normal mode; Smena1 is the 12-hour mode, with 12 hours fixed here.
            ' Hours for the normal mode are set further down.
            If RButton_Smena2.Checked = True Then T_RU(i2, 21) = "0"

            If RButton_Smena1.Checked = True Then
                T_RU(i2, 21) = "1"
                T_RU(i2, 22) = "12"
            End If

            ' Trim drops the leading space that Str puts before a non-negative number.
            T_RU(i2, 23) = Trim(Str(CBox_Obed.SelectedIndex))

            ' выбор обеда

            If Val(T_RU(i2, 23)) = 0 Then qOB199 = 0
            ' Index 0 means no lunch; indices 1 to 6 give 0.5, 0.6, 0.7, 0.8, 0.9 and 1 hour.
            If Val(T_RU(i2, 23)) = 1 Then qOB199 = 0.5
            If Val(T_RU(i2, 23)) = 2 Then qOB199 = 0.6
            If Val(T_RU(i2, 23)) = 3 Then qOB199 = 0.7
            If Val(T_RU(i2, 23)) = 4 Then qOB199 = 0.8
            If Val(T_RU(i2, 23)) = 5 Then qOB199 = 0.9
            If Val(T_RU(i2, 23)) = 6 Then qOB199 = 1

            ' Normal mode without lunch gives 8 hours. With lunch the day is 9 hours minus the
            ' lunch, e.g. index 2 gives 9 − 0.6 = 8.4, stored by Str as " 8.4". The 12-hour mode
            ' keeps "12" because column 21 is then "1".
            If T_RU(i2, 21) = "0" And Val(T_RU(i2, 23)) = 0 Then
                T_RU(i2, 21) = "0"
                T_RU(i2, 22) = "8"
            End If

            If T_RU(i2, 21) = "0" And Val(T_RU(i2, 23)) <> 0 Then
                T_RU(i2, 21) = "0"
                T_RU(i2, 22) = Str(9 - qOB199)

            End If

        End If

        ' Rebuilds the list so the edited name shows, and keeps the edited worker selected.
        LIST_Load()
        ListBr1.SelectedIndex = i2 - 1

    End Sub

    ''' <summary>
    ''' The 12-hour mode allows no lunch choice, matching the help text.
    ''' </summary>
    Private Sub RButton_Smena1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RButton_Smena1.CheckedChanged
        CBox_Obed.Enabled = False
    End Sub

    Private Sub RButton_Smena2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RButton_Smena2.CheckedChanged
        CBox_Obed.Enabled = True
    End Sub

    ''' <summary>
    ''' Moves the selected worker up one place by swapping T_RU row i2 with i2 − 1, together with
    ''' the same worker's slices of tmp_GR, tM_TP, t_yTPTmp and tRUTPTmp, so all per-worker arrays
    ''' keep the same row order.
    ''' </summary>
    Private Sub Button_UP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_UP.Click
        Dim i2 As Integer ' переменная
        i2 = ListBr1.SelectedIndex + 1
        ' Row 1 never moves: it cannot go up, row 2 may not swap with it, and Button_DOWN refuses
        ' row 1 as well.
        If i2 = 2 Or i2 = 1 Then Exit Sub

        ' запись данных выделенного работника в 
        For i = 0 To 300 Step 1
            ' Three-step swap through TEMP1; the same pattern repeats for each array below.
            TEMP1(i) = T_RU(i2, i)
        Next i

        '     смена стрелкой массива работников
        For i = 0 To 300 Step 1
            T_RU(i2, i) = T_RU(i2 - 1, i)
        Next i

        For i = 0 To 300 Step 1
            T_RU(i2 - 1, i) = TEMP1(i)
        Next i

        ' смена стрелкой массива ГРАФИКА исп-тся в списке только 0-10

        For i = 0 To 50 Step 1
            For j = 0 To 10 Step 1
                TEMP5(i, j) = tmp_GR(i2, i, j)
            Next j
        Next i

        For i = 0 To 50 Step 1
            For j = 0 To 10 Step 1
                tmp_GR(i2, i, j) = tmp_GR(i2 - 1, i, j)
            Next j
        Next i


        For i = 0 To 50 Step 1
            For j = 0 To 10 Step 1
                tmp_GR(i2 - 1, i, j) = TEMP5(i, j)
            Next j
        Next i



        'tM_TP - массив ИПКР (техпроцесс)

        For i = 0 To 32 Step 1
            For j = 0 To 10 Step 1
                For k = 0 To 32 Step 1
                    t1_TP(i, j, k) = tM_TP(i2, i, j, k)
                Next k
            Next j
        Next i


        For i = 0 To 32 Step 1
            For j = 0 To 10 Step 1
                For k = 0 To 32 Step 1
                    tM_TP(i2, i, j, k) = tM_TP(i2 - 1, i, j, k)
                Next k
            Next j
        Next i


        For i = 0 To 32 Step 1
            For j = 0 To 10 Step 1
                For k = 0 To 32 Step 1
                    tM_TP(i2 - 1, i, j, k) = t1_TP(i, j, k)
                Next k
            Next j
        Next i


        ' yTPTmp - массив выбора обнов тр процесса
        ' ищем и меняем рабочих массив

        For i = 0 To 10 Step 1
            For j = 0 To 1024 Step 1
                TEMP7(i, j) = t_yTPTmp(i2, i, j)
            Next j
        Next i

        For i = 0 To 10 Step 1
            For j = 0 To 1024 Step 1
                t_yTPTmp(i2, i, j) = t_yTPTmp(i2 - 1, i, j)
            Next j
        Next i

        For i = 0 To 10 Step 1
            For j = 0 To 1024 Step 1
                t_yTPTmp(i2 - 1, i, j) = TEMP7(i, j)
            Next j
        Next i


        ' RUTPTmp  - информ о техпроцессе, входной и выходной данные,время иден сменного т/п исп-тся
        ' ищем и меняем рабочих массив


        For i = 0 To 10 Step 1
            TEMP8(i) = tRUTPTmp(i2, i)
        Next i

        For i = 0 To 10 Step 1
            tRUTPTmp(i2, i) = tRUTPTmp(i2 - 1, i)
        Next i

        For i = 0 To 10 Step 1
            tRUTPTmp(i2 - 1, i) = TEMP8(i)
        Next i


        ' Example: the fifth item (index 4) is row 5; after rows 5 and 4 are swapped, index 3 is
        ' row 4, where the moved worker now sits.
        Call LIST_Load()
        ListBr1.SelectedIndex = i2 - 2

    End Sub

    ''' <summary>
    ''' Mirror of Button_UP, swapping row i2 with i2 + 1 in the same five working arrays.
    ''' </summary>
    Private Sub Button_DOWN_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_DOWN.Click
        Dim i2 As Integer ' переменная
        i2 = ListBr1.SelectedIndex + 1
        ' The last item has no row below it, and row 1 stays fixed as in Button_UP.
        If i2 = ListBr1.Items.Count Or i2 = 1 Then Exit Sub

        '  работнков  массива BD_RU     запись данных выделенного работника в 
        For i = 0 To 300 Step 1
            TEMP1(i) = T_RU(i2, i)
        Next i

        '     смена стрелкой массива работников
        For i = 0 To 300 Step 1
            T_RU(i2, i) = T_RU(i2 + 1, i)
        Next i

        For i = 0 To 300 Step 1
            T_RU(i2 + 1, i) = TEMP1(i)
        Next i

        ' смена стрелкой массива ГРАФИКА исп-тся в списке только 0-10

        For i = 0 To 50 Step 1
            For j = 0 To 10 Step 1
                TEMP5(i, j) = tmp_GR(i2, i, j)
            Next j
        Next i

        For i = 0 To 50 Step 1
            For j = 0 To 10 Step 1
                tmp_GR(i2, i, j) = tmp_GR(i2 + 1, i, j)
            Next j
        Next i

        For i = 0 To 50 Step 1
            For j = 0 To 10 Step 1
                tmp_GR(i2 + 1, i, j) = TEMP5(i, j)
            Next j
        Next i

        '3. tM_TP - массив ИПКР (техпроцесс)

        For i = 0 To 32 Step 1
            For j = 0 To 10 Step 1
                For k = 0 To 32 Step 1
                    t1_TP(i, j, k) = tM_TP(i2, i, j, k)
                Next k
            Next j
        Next i


        For i = 0 To 32 Step 1
            For j = 0 To 10 Step 1
                For k = 0 To 32 Step 1
                    tM_TP(i2, i, j, k) = tM_TP(i2 + 1, i, j, k)
                Next k
            Next j
        Next i


        For i = 0 To 32 Step 1
            For j = 0 To 10 Step 1
                For k = 0 To 32 Step 1
                    tM_TP(i2 + 1, i, j, k) = t1_TP(i, j, k)
                Next k
            Next j
        Next i

        ' yTPTmp - массив выбора обнов тр процесса
        ' ищем и меняем рабочих массив

        For i = 0 To 10 Step 1
            For j = 0 To 1024 Step 1
                TEMP7(i, j) = t_yTPTmp(i2, i, j)
            Next j
        Next i

        For i = 0 To 10 Step 1
            For j = 0 To 1024 Step 1
                t_yTPTmp(i2, i, j) = t_yTPTmp(i2 + 1, i, j)
            Next j
        Next i

        For i = 0 To 10 Step 1
            For j = 0 To 1024 Step 1
                t_yTPTmp(i2 + 1, i, j) = TEMP7(i, j)
            Next j
        Next i

        ' RUTPTmp  - информ о техпроцессе, входной и выходной данные,время иден сменного т/п исп-тся
        ' ищем и меняем рабочих массив


        For i = 0 To 10 Step 1
            TEMP8(i) = tRUTPTmp(i2, i)
        Next i

        For i = 0 To 10 Step 1
            tRUTPTmp(i2, i) = tRUTPTmp(i2 + 1, i)
        Next i

        For i = 0 To 10 Step 1
            tRUTPTmp(i2 + 1, i) = TEMP8(i)
        Next i


        Call LIST_Load()
        ' Index i2 is row i2 + 1, where the moved worker now sits.
        ListBr1.SelectedIndex = i2


    End Sub

    ''' <summary>
    ''' Turns the selected worker into a vacancy in the working arrays only; the shared arrays
    ''' change only if OK is pressed later.
    ''' </summary>
    Private Sub Button_Uwol_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Uwol.Click
        Dim TMP1 As Int16
        TMP1 = MsgBox("Вы уверены, что хотите удалить все данные работника?", MsgBoxStyle.OkCancel + MsgBoxStyle.Information, "Удалить все данные работника")
        ' 2 is the Cancel result of MsgBox.
        If TMP1 = 2 Then Exit Sub

        Dim i, j, k, m As Int16
        '1' i - строка таблицы; j-элементы строки
        i = ListBr1.SelectedIndex + 1 'i - отсчет с 1
        '1' запись данных о работнике BD_RU
        For j = 0 To 300 Step 1
            ' An empty column 2 is what LIST_Load shows as "Вакансия".
            T_RU(i, j) = ""
        Next j
        '2' удаление используемого техпроцесса  tM_TP
        If MessageBox.Show("Удалить техпроцесс на данный месяц для данного околотка (работника)?", "ВНИМАНИЕ!", MessageBoxButtons.YesNo) _
                    = Windows.Forms.DialogResult.Yes Then
            ' The process slice and the template are cleared only on Yes; the tRUTPTmp row below
            ' is always cleared.
            For j = 0 To 32 Step 1
                For k = 0 To 10 Step 1
                    For m = 0 To 32
                        tM_TP(i, j, k, m) = ""
                    Next m
                Next k
            Next j
        End If
        '3 - массив  t_yTPTmp -удаление шаблона тех процесса(по новой начинаем составлять)
        If MessageBox.Show("Удалить шаблон техпроцесса для данного околотка (работника)?" & Chr(10) & "(рекомендуется оставить)", "ВНИМАНИЕ!", MessageBoxButtons.YesNo) _
            = Windows.Forms.DialogResult.Yes Then
            For j = 0 To 10 Step 1
                For k = 0 To 1024 Step 1
                    t_yTPTmp(i, j, k) = 0
                Next k
            Next j
        End If
        '4 - tRUTPTmp - удаление информации о технологическом процессе

        For j = 0 To 10 Step 1
            tRUTPTmp(i, j) = ""
        Next j
        Call LIST_Load()
        ' Reselecting the same index reloads the now-blank fields into the form.
        Me.ListBr1.SelectedIndex = i - 1

    End Sub

    ''' <summary>
    ''' Same СКЛЗ rule as in ListBr1_SelectedIndexChanged, but compared with SelectedItem, so the
    ''' shift number box follows the item picked from the list.
    ''' </summary>
    Private Sub CBoxKOD_MouseLeave(sender As Object, e As System.EventArgs) Handles CBoxKOD.MouseLeave
        If CBoxKOD.SelectedItem = "СКЛЗ" Then
            TBox_nSMENA.Enabled = True
        Else
            TBox_nSMENA.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' Applies the СКЛЗ check as soon as the selected value changes, not only when the mouse
    ''' leaves.
    ''' </summary>
    Private Sub CBoxKOD_SelectedValueChanged(sender As Object, e As System.EventArgs) Handles CBoxKOD.SelectedValueChanged
        If CBoxKOD.SelectedItem = "СКЛЗ" Then
            TBox_nSMENA.Enabled = True
        Else
            TBox_nSMENA.Enabled = False
        End If
    End Sub
End Class
