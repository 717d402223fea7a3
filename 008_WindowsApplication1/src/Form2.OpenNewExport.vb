' Handles the file panel of the schedule form: opening a saved .grfx schedule, creating a new one
' either in this window or in a newly started copy of the program, and printing or exporting the
' current data. Opening and creating both fill the shared form state (file names, year and month,
' worker arrays, undo counters) and then rebuild the grids, TP pages and tabel from it. Both
' report progress as fractions of ProgressBar2.Maximum. Every export first writes the temporary
' schedule copy and fills slots of the shared iniB array. It then writes that array with
' write_base_ini and only then starts a helper program from the Resurse folder.
Imports System.Data.OleDb 'работа с базой Акцесс (.mdb)
Imports System.IO
Imports System.Management
Imports System.Diagnostics
Imports System.Threading
Imports System.Drawing
Imports System.Drawing.Drawing2D

Partial Public Class Form2
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shows the new-file panel, lets the user pick a schedule file and, on OK, loads it and
    ''' redraws every dependent view; cancel, success and failure all end in btnBACK_Click, which
    ''' hides the panel again.
    ''' </summary>
    Private Sub btnFileOpen_MouseClick(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles btnFileOpen.MouseClick
        Panel_file_NEW.Dock = DockStyle.Fill
        Panel_file_NEW.Visible = True
        Panel_file_print.Dock = DockStyle.None
        Panel_file_print.Visible = False
        Panel_file_saveas.Dock = DockStyle.None
        Panel_file_saveas.Visible = False

        info()


        Try
            Dim myStream As Stream = Nothing
            ' Clearing FileName keeps the last opened name from being preselected; the dialog
            ' starts in the графики folder next to the executable, and RestoreDirectory leaves the
            ' process's current directory unchanged afterwards.
            OpenFileDialog1.FileName = ""
            OpenFileDialog1.InitialDirectory = My.Application.Info.DirectoryPath & "\" & "графики" & "\"
            OpenFileDialog1.Filter = "grafik+ files (*.grfx)|*.grfx|All files (*.*)|*.*"
            OpenFileDialog1.FilterIndex = 1
            OpenFileDialog1.RestoreDirectory = True
            If OpenFileDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                ProgressBar2.Visible = True
                ' pb1 caches the bar maximum and each stage sets Value to a fraction of it, e.g.
                ' with Maximum 100 the stages read 20, 30, 40 and so on.
                pb1 = ProgressBar2.Maximum

                ' The stream is opened only to confirm the file can be read and is closed at once;
                ' the actual loading is done by Open_MyGRAFIC2 from the path stored in NameFiGr,
                ' and a file that cannot be opened ends in the Catch below.
                myStream = OpenFileDialog1.OpenFile()
                If (myStream IsNot Nothing) Then
                    myStream.Close()
                    Dim run1 As New System.Diagnostics.Stopwatch
                    run1.Start()


                    ProgressBar2.Value = pb1 * 0.2

                    ' Both names get the chosen path, and sog is set to 1 here, whereas the
                    ' new-schedule path sets sog to 0 and empties NameFiGrO.
                    NameFiGr = OpenFileDialog1.FileName
                    NameFiGrO = NameFiGr
                    sog = 1
                    Open_MyGRAFIC2()
                    ProgressBar2.Value = pb1 * 0.3

                    ' The yearly TP data is written only when chBYTP is 1, under the same .tdbt
                    ' name the new-schedule path uses.
                    If chBYTP = 1 Then
                        NameTP = "MyYTPDataT.tdbt"
                        SWrite_MyTPY()
                    End If
                    ProgressBar2.Value = pb1 * 0.4

                    ' Val returns 0 for text that is not a number, so an empty month gives
                    ' intMonth 0.
                    intMonth = Val(strMonth)
                    DGV1_View()

                    ' Combo indices are offset from the stored values, e.g. year 2021 and month 3
                    ' both select index 2; a year before 2019 gives a negative index, which the
                    ' combo box rejects with an exception that the Catch reports.
                    TSCBox_Year.SelectedIndex = Val(strYear) - 2019
                    TSCBox_Monht.SelectedIndex = Val(strMonth) - 1
                    TSTBox_NormaHour.Text = FD_NH(Val(strYear) - 2019, Val(strMonth), 0)

                    ' BD_U(1, 13) holds the worker count; the arrays are indexed from 1 while grid
                    ' rows start at 0, hence Rows(i - 1). For each worker every day of the month
                    ' is redrawn before the per-row loading.
                    For i As Int16 = 1 To Int(BD_U(1, 13)) 'график персонала 
                        For d As Int16 = 1 To LearnMonth(intMonth) 'проверка дней по месяцам
                            view_1(i, d)
                            MET2(i, d)
                        Next
                        ' Only these three exact spellings mark a vacancy, and such rows leave
                        ' column 33 untouched; any other name gets its value from GR(i, 33, 2).
                        If BD_RU(i, 1) <> "Вакансия" And BD_RU(i, 1) <> "вакансия" And BD_RU(i, 1) <> "ВАКАНСИЯ" Then
                            dgv1.Rows(i - 1).Cells(33).Value = GR(i, 33, 2)
                        End If

                        ' Clearing LRK deselects every worker, so the work-journal exports below
                        ' find nobody chosen until the user picks again.
                        LRK(i) = 0 'для выборочного рабочего журнала
                        F_Load3(i)
                        ' Math.Min caps the bar: with Maximum 100, worker 30 gives 90, and from
                        ' worker 40 on it stays at 100 until the next stage sets it back to 70.
                        ProgressBar2.Value = Math.Min(pb1, pb1 * (0.6 + i * 0.01))
                    Next
                    ' After loading, the first worker becomes the current row in row1, row and S,
                    ' and that row is loaded once more.
                    row1 = 1
                    row = 1
                    S = row1

                    F_Load3(row1)
                    ProgressBar2.Value = pb1 * 0.7
                    KomisTren() ''' список комиссии и состава тревожной группы
                    dgv1.Focus()
                    dgv1.ClearSelection()


                    F_load()
                    ProgressBar2.Value = pb1 * 0.8
                    F_Load2()

                    view_ListTP_individ()

                    ' A positive row1 titles the TP tab with that worker's name and image 9;
                    ' otherwise the tab names the whole section and uses image 7.
                    If row1 > 0 Then
                        TabPage5.Text = "Техпроцесс на: " & Str(col1) & " число" & "  " & MonthName(intMonth) & "  " & "-" & "   " & BD_RU(row1, 1)
                        TabPage5.ImageIndex = 9
                    Else
                        TabPage5.Text = "Техпроцесс на: " & Str(col1) & " число" & "  " & MonthName(intMonth) & " " & "-" & " " & " по участку"
                        TabPage5.ImageIndex = 7
                    End If


                    TABEL_V()


                    '###################################################################################################
                    '''предыдущее и последующее изменение
                    cl = 0 'счетчик для изменений в графике 
                    clDo = 0 'счетчик для последующего изменения  в графике 
                    clReDo = 0 'счетчик для предыдущего изменения в графике 

                    ' A loaded schedule starts with no history: the counters above are zeroed, and
                    ' both menu items and all eight undo/redo buttons are disabled with their
                    ' default images restored, the same reset the new-schedule path performs.
                    TSMIback2.Enabled = False
                    TSMIdo.Enabled = False

                    cbtnDO.Enabled = False
                    cbtnDOd.Enabled = False
                    cbtnRe.Enabled = False
                    cbtnRed.Enabled = False
                    cbtnDO.Image = My.Resources.o_do_01 'вкл изм
                    cbtnDOd.Image = My.Resources.o_do_01 'вкл изм
                    cbtnRe.Image = My.Resources.o_re_02 'вкл изм
                    cbtnRed.Image = My.Resources.o_re_02 'вкл изм
                    cbtnRe2.Enabled = False
                    cbtnRe2d.Enabled = False
                    cbtnRe2.Image = My.Resources.q5_32_4
                    cbtnRe2d.Image = My.Resources.q5_32_4
                    cbtnDO2.Enabled = False
                    cbtnDO2d.Enabled = False
                    cbtnDO2.Image = My.Resources.q5_32_4
                    cbtnDO2d.Image = My.Resources.q5_32_4
                    '###################################################################################################

                    NULL_ClipGr()
                    NULL_ClipGrTP()


                    ProgressBar2.Visible = False

                    run1.Stop()
                    ' The elapsed load time is shown only while the status label is visible.
                    If TSSL_massiv.Visible = True Then TSSL_massiv.Text = run1.Elapsed.ToString

                End If
            End If
        Catch Ex As Exception
            MessageBox.Show("Ошибка: " & Ex.Message)
            ' The log entry holds the time in yyyy-MM-dd HH-mm-ss form, the routine name and the
            ' full exception text.
            Mod_File.Logi("Событие: " & Format(Now, "yyyy-MM-dd HH-mm-ss") & " sub= OPEN_File " & vbLf & "Ошибка: " & vbLf & Ex.ToString & vbLf & " ------------------------------------------" & vbLf)
        End Try
        Call btnBACK_Click(sender, e) 'прячем панельку
    End Sub

    ''' <summary>
    ''' Asks how to create the new schedule and then does nothing, starts another instance, or
    ''' rebuilds all data in this window.
    ''' </summary>
    Private Sub btnFileNew_MouseClick(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles btnFileNew.MouseClick
        Panel_file_NEW.Dock = DockStyle.Fill
        Panel_file_NEW.Visible = True
        Panel_file_print.Dock = DockStyle.None
        Panel_file_print.Visible = False
        Panel_file_saveas.Dock = DockStyle.None
        Panel_file_saveas.Visible = False
        info()

        ' The style flags combine bitwise: OkCancel (1) Or AbortRetryIgnore (2) gives 3, the
        ' Yes/No/Cancel set, and Question (32) Or Critical (16) gives 48, the exclamation icon;
        ' the answer is 6 for Yes, 7 for No and 2 for Cancel.
        Dim buttons As Int16 = MsgBox("Сейчас будет создан новый график!" _
                                   & vbLf & "ДА - Создать график в новом окне" _
                                   & vbLf & "НЕТ - Сздать график в этом окне, несохраненные данные будут утеряны", _
                                   MsgBoxStyle.OkCancel Or MsgBoxStyle.AbortRetryIgnore Or MsgBoxStyle.Question Or MsgBoxStyle.Critical, _
                                   "Создание нового графика")

        ' 2 is Cancel, which is also returned when the box is closed or Escape is pressed.
        If buttons = 2 Then
            Exit Sub

        End If


        ' Yes: the "50-new" value is 1 only around the launch of Grafik+.exe and is reset to 0
        ' after a 150 ms pause, so the started process can see 1 only within that window.
        If buttons = 6 Then
            PRO_RegS_A("50-new", 1)
            Process.Start(My.Application.Info.DirectoryPath & "\" & "Grafik+.exe")
            Thread.Sleep(150)
            PRO_RegS_A("50-new", 0)
            btnBACK_Click(sender, e) 'прячем панельку
            Exit Sub
        End If


        ' No: the calendar, norms, base data and TP data are reloaded, the schedule is emptied and
        ' recalculated, and every view is rebuilt for the new month.
        If buttons = 7 Then

            Dim run As New System.Diagnostics.Stopwatch
            run.Start()
            ProgressBar2.Visible = True
            pb1 = ProgressBar2.Maximum

            Load_MyHoliday() '====  календарь ===
            ProgressBar2.Value = pb1 * 0.05


            Load_MyNHData() '=== нормы ====

            Load_MyFirstData() '== имя и номер графика ==

            ProgressBar2.Value = pb1 * 0.1

            Open_BaseData()
            Load_TP() '==открываем ТП работников ==
            Open_My_TPT() '==открываем ТП ШУ ==
            ProgressBar2.Value = pb1 * 0.15
            ' NameTP holds the .tdbx name through the loading steps and is switched to the .tdbt
            ' name before SWrite_MyTPY, the same name the open path writes with.
            NameTP = "MyYTPData.tdbx" '=== техпроцесс
            NULL_Grafic()

            ' The grid is rebuilt by DGV1_View below, so the rows are not drawn here: the base may
            ' hold more workers than the grid has rows.
            For i As Int16 = 1 To Int(BD_U(1, 13))
                LRK(i) = 0 'для выборочного рабочего журнала

                Rasthet(i)
            Next
            Open_My_TPYear()

            ProgressBar2.Value = pb1 * 0.2

            NameTP = "MyYTPDataT.tdbt"
            SWrite_MyTPY()

            ProgressBar2.Value = pb1 * 0.6

            DGV1_View()
            KomisTren() ''' список комиссии и состава тревожной группы 
            ' With AUTO_SM "1", shifts are filled in automatically, so each worker's days are
            ' redrawn and the worker is recalculated and reloaded again.
            If AUTO_SM = "1" Then
                auto_smena() ' устанавливаем смены 
                '=====Расчет значений рабочего графика =====
                For i As Int16 = 1 To Int(BD_U(1, 13))
                    'для начисления аванса в табель
                    For d As Integer = 1 To LearnMonth(intMonth) 'проверка дней по месяцам
                        view_1(i, d)
                    Next
                    Rasthet(i)

                    F_Load3(i)
                Next i

            End If

            Load_UU() '==УУИТРы == '=== техпроцесс
            NULL_ClipGr()
            NULL_GrTP()
            NULL_ClipGrTP()
            ProgressBar2.Value = pb1 * 0.7
            dgv1.ClearSelection()
            NameFiGrO = ""
            F_load()
            ProgressBar2.Value = pb1 * 0.8


            F_Load2()

            ProgressBar2.Value = pb1 * 0.9
            ' S is not set in this method, so the row reloaded is the current row left by earlier
            ' code.
            F_Load3(S)
            sog = 0

            DataGridView1.Rows.Clear()
            DataGridView2.Rows.Clear()
            ' The Табель grid holds its rows itself (no new-row line) and a click on the grid selects
            ' its row 0, so it is laid again for the new month.
            TABEL_V()
            ProgressBar2.Value = pb1
            ProgressBar2.Visible = False

            run.Stop()
            If TSSL_massiv.Visible = True Then TSSL_massiv.Text = run.Elapsed.ToString


            '###################################################################################################
            '''предыдущее и последующее изменение
            cl = 0 'счетчик для изменений в графике 
            clDo = 0 'счетчик для последующего изменения  в графике 
            clReDo = 0 'счетчик для предыдущего изменения в графике 

            TSMIback2.Enabled = False
            TSMIdo.Enabled = False

            cbtnDO.Enabled = False
            cbtnDOd.Enabled = False
            cbtnRe.Enabled = False
            cbtnRed.Enabled = False
            cbtnDO.Image = My.Resources.o_do_01 'вкл изм
            cbtnDOd.Image = My.Resources.o_do_01 'вкл изм
            cbtnRe.Image = My.Resources.o_re_02 'вкл изм
            cbtnRed.Image = My.Resources.o_re_02 'вкл изм
            cbtnRe2.Enabled = False
            cbtnRe2d.Enabled = False
            cbtnRe2.Image = My.Resources.q5_32_4
            cbtnRe2d.Image = My.Resources.q5_32_4
            cbtnDO2.Enabled = False
            cbtnDO2d.Enabled = False
            cbtnDO2.Image = My.Resources.q5_32_4
            cbtnDO2d.Image = My.Resources.q5_32_4
            '###################################################################################################

            btnBACK_Click(sender, e) 'прячем панельку

        End If
    End Sub
    ''' <summary>
    ''' PanBD mirrors the check box: 1 when Checked, 0 for any other state.
    ''' </summary>
    Private Sub cbtnPanelAddClose_MouseClick(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles cbtnPanelAddClose.MouseClick
        If cbtnPanelAddClose.CheckState = Windows.Forms.CheckState.Checked Then
            PanBD = 1

        Else
            PanBD = 0

        End If
    End Sub
    Private Sub btnFPrint_MouseClick(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles btnFPrint.MouseClick
        ' Printing is skipped only when sSer10 is not "OWNER" and demoR is nonzero; either sSer10
        ' being "OWNER" or demoR being 0 is enough to allow it.
        If sSer10 <> "OWNER" And demoR <> 0 Then
        Else

            ' LeavePrint picks the grid: 0 the schedule, 1 the TP, 2 the tabel and 3 the unplanned
            ' TP points; any other value prints nothing.
            Select Case LeavePrint
                Case 0
                    ' At grid scale MS0 = 2 the schedule is not printed, and the user is asked to
                    ' reduce the scale first.
                    If MS0 = 2 Then
                        MessageBox.Show("Уменьшите масштаб сетки графика!", "ВНИМАНИЕ!", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Else
                        DataGridViewPrinter.StartPrint(dgv1, False, True, "График работы " & NameMe & " на " & MonthName(intMonth) & " " & strYear, "Черновая печать графика")
                    End If
                Case 1
                    DataGridViewPrinter.StartPrint(DataGridView1, False, True, "Техпроцесс на " & Str(col1) & " " & MonthName(intMonth) & " " & strYear, "Черновая печать техпроцесса")

                Case 2
                    DataGridViewPrinter.StartPrint(DataGridView2, False, True, "ТАБЕЛЬ " & MonthName(intMonth) & " " & strYear, "Черновая печать табеля")

                Case 3

                    DataGridViewPrinter.StartPrint(DataGridView3, False, True, "НЕ ЗАПЛАНИРОВАННЫЕ ПУНКТЫ ТЕХПРОЦЕССА " & MonthName(intMonth) & " " & strYear, "Черновая печать техпроцесса")
            End Select
        End If
    End Sub
    Private Sub btnSET_GRAF_PRINT_MouseClick(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles btnSET_GRAF_PRINT.MouseClick
        D_SetGraf.ShowDialog()
    End Sub


    Private Sub btnSETforPrint_Click(sender As Object, e As EventArgs) Handles btnSETforPrint.Click

        ' The settings dialog is prepared before ShowDialog: tab page 3 is shown through TabShow
        ' and Button4 is hidden.
        D_Settings.TabShow(D_Settings.TabControl1, D_Settings.TabPage3, False, 0)
        D_Settings.Button4.Visible = False
        D_Settings.ShowDialog()

    End Sub
    ''''''''''График     =======================================
    Private Sub btnGr_W_MouseClick(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles btnGr_W.MouseClick
        ' The temporary schedule copy is written first, then slots 0 to 2 get the two file names
        ' and the text of TSLBrg.
        Write_TempMyGRAFIC2()

        iniB(0) = NameFiGrT
        iniB(1) = NameFiGrC
        iniB(2) = TSLBrg.Text
        ' Slot 6 is "0" here and "1" in btnGT_W, which starts the same mGRprint5.exe, so the two
        ' buttons differ only in this slot and in slot 9.
        iniB(6) = "0"
        write_base_ini()
        ' write_base_ini runs before Process.Start, so the values are written before the helper
        ' starts; Process.Start returns without waiting for it.
        Process.Start(My.Application.Info.DirectoryPath & "\" & "Resurse\" & "mGRprint5.exe")

    End Sub

    Private Sub btnGr_E_MouseClick(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles btnGr_E.MouseClick
        Write_TempMyGRAFIC2()
        iniB(0) = NameFiGrT
        iniB(1) = NameFiGrC
        iniB(2) = TSLBrg.Text
        iniB(6) = "0"
        iniB(9) = "0"
        write_base_ini()
        Process.Start(My.Application.Info.DirectoryPath & "\" & "Resurse\" & "mXGRprintO.exe")

    End Sub
    '''''''''''''''''   Техпроцесс  ='''''''''''''''''''''''
    Private Sub btnTP_W_MouseClick(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles btnTP_W.MouseClick
        Write_TempMyGRAFIC2()

        ' Only slots 0 to 2 are set here, so the other iniB slots keep whatever the previous
        ' export left in the shared array.
        iniB(0) = NameFiGrT
        iniB(1) = NameFiGrC
        iniB(2) = TSLBrg.Text

        write_base_ini()
        Process.Start(My.Application.Info.DirectoryPath & "\" & "Resurse\" & "mTPprint5.exe")

    End Sub

    Private Sub btnTP_E_MouseClick(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles btnTP_E.MouseClick
        Write_TempMyGRAFIC2()

        iniB(0) = NameFiGrT
        iniB(1) = NameFiGrC
        iniB(2) = TSLBrg.Text
        iniB(5) = "0" ' the TP plan's first variant, not the shift view left by mXGRprint
        write_base_ini()
        Process.Start(My.Application.Info.DirectoryPath & "\" & "Resurse\" & "mXTPprint.exe")

    End Sub
    Private Sub btnRJO_E_Click(sender As Object, e As EventArgs) Handles btnRJO_E.Click
        Write_TempMyGRAFIC2()

        iniB(0) = NameFiGrT
        iniB(1) = NameFiGrC
        iniB(2) = TSLBrg.Text
        ' Slots 8 and 9 carry txtRJ and OaRJ, the same pair both work-journal buttons pass.
        iniB(8) = txtRJ
        iniB(9) = OaRJ
        write_base_ini()

        Process.Start(My.Application.Info.DirectoryPath & "\" & "Resurse\" & "oXTPprint.exe")
    End Sub
    Private Sub btnRJ_W_MouseClick(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles btnRJ_W.MouseClick

        ' The temporary copy is written before the selection check, so it is refreshed even when
        ' the export is then refused or cancelled.
        Write_TempMyGRAFIC2()
        Dim row As Int16
        Dim buttons As Int16
        Dim n As Int16
        Dim sm As String = ""

        n = 0
        ' Lists every worker with a nonzero LRK entry, one name per line; n only flags that at
        ' least one was found.
        For row = 1 To Int(BD_U(1, 13))
            If LRK(row) <> 0 Then
                n = 1
                sm = sm & BD_RU(row, 1) & vbLf
            End If
        Next
        If n = 0 Then
            MsgBox("Вы не выбрали ни одного работника для печати Рабочих журналов", vbExclamation, "ПРЕДУПРЕЖДЕНИЕ!")
            Exit Sub
        Else
            buttons = MsgBox("Вы выбрали для печати Рабочих журналов следующих работников " & vbCr & _
                             sm & vbCr & _
                             "Создать в WORD'e Рабочие журналы (ШУ-ВР)" & vbCr & _
                             "ПРЕДУПРЕЖДЕНИЕ! Этот процесс займет некоторое время!", _
                                vbYesNo + vbQuestion, "Создание Рабочих журналов")
        End If
        ' vbYesNo + vbQuestion (4 + 32) offers only Yes and No, so the answer is always vbNo or
        ' vbYes.
        If buttons = vbNo Then
            Exit Sub
        End If
        If buttons = vbYes Then
            iniB(0) = NameFiGrT
            iniB(1) = NameFiGrC
            iniB(2) = TSLBrg.Text

            iniB(8) = txtRJ
            iniB(9) = OaRJ

            write_base_ini()
            Process.Start(My.Application.Info.DirectoryPath & "\" & "Resurse\" & "mRJprint.exe")
        End If

    End Sub


    Private Sub btnRJ_E_MouseClick(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles btnRJ_E.MouseClick

        ' Same flow as btnRJ_W; it differs only in the question text and in starting
        ' mXRJprint.exe.
        Write_TempMyGRAFIC2()
        Dim row As Int16
        Dim buttons As Int16
        Dim n As Int16
        Dim sm As String = ""

        n = 0
        For row = 1 To Int(BD_U(1, 13))
            If LRK(row) <> 0 Then
                n = 1
                sm = sm & BD_RU(row, 1) & vbLf

            End If
        Next
        If n = 0 Then
            MsgBox("Вы не выбрали ни одного работника для печати Рабочих журналов", vbExclamation, "ПРЕДУПРЕЖДЕНИЕ!")
            Exit Sub
        Else
            buttons = MsgBox("Вы выбрали для печати Рабочих журналов следующих работников " & vbCr & _
                             sm & vbCr & _
                             "Создать в Excel'e Рабочие журналы (ШУ-ВР)" & vbCr & _
                             "ПРЕДУПРЕЖДЕНИЕ! Этот процесс займет некоторое время!", _
                              vbYesNo + vbQuestion, "Создание Рабочих журналов")
        End If
        If buttons = vbNo Then
            Exit Sub
        End If

        If buttons = vbYes Then
            iniB(0) = NameFiGrT
            iniB(1) = NameFiGrC
            iniB(2) = TSLBrg.Text

            iniB(8) = txtRJ
            iniB(9) = OaRJ

            write_base_ini()
            Process.Start(My.Application.Info.DirectoryPath & "\" & "Resurse\" & "mXRJprint.exe")
        End If

    End Sub

    Private Sub btnGT_W_MouseClick(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles btnGT_W.MouseClick

        Write_TempMyGRAFIC2()
        iniB(0) = NameFiGrT
        iniB(1) = NameFiGrC
        iniB(2) = TSLBrg.Text
        iniB(6) = "1"
        ' Slot 9 becomes "1" only when gtP is exactly "1"; any other value, including an empty
        ' string, writes "0".
        If gtP = "1" Then
            iniB(9) = "1"
        Else
            iniB(9) = "0"
        End If


        write_base_ini()
        Process.Start(My.Application.Info.DirectoryPath & "\" & "Resurse\" & "mGRprint5.exe")

    End Sub
End Class
