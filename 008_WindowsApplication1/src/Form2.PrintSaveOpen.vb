' Handles the print menu, the saving and opening of a .grfx schedule file, and draft printing for
' Form2. Each print branch first calls Write_TempMyGRAFIC2, then fills slots of the shared iniB
' array from form state, writes them with write_base_ini, and only then starts a helper executable
' from the Resurse folder under the application directory. A plain save writes to the path of the
' last opened file when sog is 1, and otherwise to a default year-month name under the графики
' folder. Opening a file sets sog to 1 and NameFiGrO, so a later plain save goes back to that same
' file. The Enter and Leave handlers of the four grids keep LeavePrint on the grid that last had
' focus, and both draft-print paths use it to choose the grid to print.
Imports System.Math
Imports System.IO
Imports System.Security.Cryptography
Imports System.Runtime.InteropServices
Imports System.Drawing.Printing
Imports System.Drawing.Drawing2D
Imports System.Globalization.CultureInfo
Imports System.Drawing.Text

Partial Public Class Form2
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The branch is chosen by the clicked item's position in the menu, not by its name, so
    ''' reordering the items changes which branch runs. Positions with no Case, such as 2, 5, 9 and
    ''' 12, do nothing.
    ''' </summary>
    Private Sub ContextMenuBtnPrint_ItemClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles ContextMenuBtnPrint.ItemClicked
        Dim i As Int16 = ContextMenuBtnPrint.Items.IndexOf(e.ClickedItem)
        Dim row, cnt, res As Int16

        Select Case i
            Case 0 ' menu_Printnode
                ' Every printing branch makes this call first, before any iniB slot is set, so it
                ' has run before the helper program is started.
                Write_TempMyGRAFIC2()
                iniB(0) = NameFiGrT 'print GR
                iniB(1) = NameFiGrC 'print GR
                iniB(2) = TSLBrg.Text  'PRINT строка
                iniB(6) = "0"  ' 1 - U4Eb
                iniB(9) = "0" ' 1 - ЕЖЕМЕСЯЧНИКИ
                ' write_base_ini runs only after all of this branch's slots are set and before
                ' Process.Start, so what it writes reflects this branch's values.
                write_base_ini()
                Process.Start(My.Application.Info.DirectoryPath & "\Resurse\" & "mGRprint5.exe")

            ' This branch matches the one above except for the executable it starts. Slots 6 and 9
            ' are forced to "0" because iniB keeps whatever an earlier branch stored.
            Case 1 ' menu_Printnode2
                Write_TempMyGRAFIC2()
                iniB(0) = NameFiGrT 'print GR
                iniB(1) = NameFiGrC 'print GR
                iniB(2) = TSLBrg.Text  'PRINT строка
                iniB(6) = "0"  ' 1 - U4Eb
                iniB(9) = "0" ' 1 - ЕЖЕМЕСЯЧНИКИ
                write_base_ini()
                Process.Start(My.Application.Info.DirectoryPath & "\Resurse\" & "mXGRprintO.exe")

            ' Slot 6 is not touched here and keeps its previous value. Slots 8 and 9 take txtRJ
            ' and OaRJ rather than flag values.
            Case 3 ' menu_Print2
                Write_TempMyGRAFIC2()
                iniB(0) = NameFiGrT
                iniB(1) = NameFiGrC
                iniB(2) = TSLBrg.Text  'PRINT строка
                iniB(8) = txtRJ
                iniB(9) = OaRJ
                write_base_ini()
                Process.Start(My.Application.Info.DirectoryPath & "\Resurse\" & "mTPprint5.exe")

            Case 4 ' menu__Print2
                Write_TempMyGRAFIC2()
                iniB(0) = NameFiGrT
                iniB(1) = NameFiGrC
                iniB(2) = TSLBrg.Text  'PRINT строка
                iniB(5) = "0" ' the TP plan's first variant, not the shift view left by mXGRprint
                iniB(8) = txtRJ
                iniB(9) = OaRJ
                write_base_ini()
                Process.Start(My.Application.Info.DirectoryPath & "\Resurse\" & "mXTPprint.exe")

            Case 6 ' oREPORTtpXplus    СВОД ТП
                Write_TempMyGRAFIC2()
                iniB(0) = NameFiGrT
                iniB(1) = NameFiGrC
                iniB(2) = TSLBrg.Text  'PRINT строка
                iniB(8) = txtRJ
                iniB(9) = OaRJ
                write_base_ini()
                Process.Start(My.Application.Info.DirectoryPath & "\Resurse\" & "oXTPprint.exe")

            Case 7  'WORD Рабочий журнал ШУ-ВР
                Write_TempMyGRAFIC2()
                ' zl collects the names of the chosen workers for the confirmation box. Two chosen
                ' workers give name1 & vbLf & name2 & vbLf.
                Dim zl As String = ""
                res = 0
                ' LRK(cnt) <> 0 marks a worker as chosen. The loop runs over the first Int(BD_U(1,
                ' 13)) workers; if that count is 0, res stays 0 and the warning below is shown.
                For cnt = 1 To Int(BD_U(1, 13))
                    If LRK(cnt) <> 0 Then
                        res = 1
                        zl = zl & BD_RU(cnt, 1) & vbLf
                    End If
                Next cnt
                If res = 0 Then
                    ' This is Exit Sub, not Exit Select, so the handler ends here even though
                    ' Write_TempMyGRAFIC2 has already run.
                    MsgBox("Вы не выбрали ни одного работника для печати Рабочих журналов", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "ПРЕДУПРЕЖДЕНИЕ!") : Exit Sub
                End If
                ' row receives the MsgBoxResult as an Int16. Answering No leaves the Select
                ' without touching iniB and without starting any program.
                row = MsgBox("Вы выбрали для печати Рабочих журналов следующих работников " & vbCr & _
                 zl &
                 vbCr & "Создать в WORD'e Рабочие журналы (ШУ-ВР)" & vbCr & "ПРЕДУПРЕЖДЕНИЕ! Этот процесс займет некоторое время!", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Создание Рабочих журналов")
                If row = vbNo Then
                    Exit Select
                ElseIf row = vbYes Then
                    iniB(0) = NameFiGrT
                    iniB(1) = NameFiGrC
                    iniB(2) = TSLBrg.Text  'PRINT строка
                    iniB(8) = txtRJ
                    iniB(9) = OaRJ
                    write_base_ini()
                    Process.Start(My.Application.Info.DirectoryPath & "\Resurse\" & "mRJprint.exe")
                End If

            ' The flow is the same as the WORD branch above; only the prompt text and the started
            ' executable differ.
            Case 8  'EXCEL Рабочий журнал ШУ-ВР
                Write_TempMyGRAFIC2()
                Dim zl As String = ""
                res = 0
                For cnt = 1 To Int(BD_U(1, 13))
                    If LRK(cnt) <> 0 Then
                        res = 1
                        zl = zl & BD_RU(cnt, 1) & vbLf
                    End If
                Next cnt
                If res = 0 Then
                    MsgBox("Вы не выбрали ни одного работника для печати Рабочих журналов", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "ПРЕДУПРЕЖДЕНИЕ!") : Exit Sub
                End If
                row = MsgBox("Вы выбрали для печати Рабочих журналов следующих работников " & vbCr & _
                 zl &
                 vbCr & "Создать в Excel'e Рабочие журналы (ШУ-ВР)" & vbCr & "ПРЕДУПРЕЖДЕНИЕ! Этот процесс займет некоторое время!", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Создание Рабочих журналов")
                If row = vbNo Then
                    Exit Select
                ElseIf row = vbYes Then
                    iniB(0) = NameFiGrT
                    iniB(1) = NameFiGrC
                    iniB(2) = TSLBrg.Text  'PRINT строка
                    iniB(8) = txtRJ
                    iniB(9) = OaRJ
                    write_base_ini()
                    Process.Start(My.Application.Info.DirectoryPath & "\Resurse\" & "mXRJprint.exe")
                End If

            ' This branch starts the same executable as the first branch, but slot 6 is set to "1"
            ' and slot 9 follows gtP.
            Case 10 ' menu__printGrAllAll
                Write_TempMyGRAFIC2()
                iniB(0) = NameFiGrT 'print GR
                iniB(1) = NameFiGrC 'print GR
                iniB(2) = TSLBrg.Text  'PRINT строка
                iniB(6) = "1"  ' 1 - U4Eb
                ' Slot 9 mirrors gtP: "1" only when gtP is "1", otherwise "0", also while it is empty.
                If gtP = "1" Then
                    iniB(9) = "1"
                Else
                    iniB(9) = "0"
                End If
                write_base_ini()
                Process.Start(My.Application.Info.DirectoryPath & "\Resurse\" & "mGRprint5.exe")

            Case 11  '111 - print GR
                ' findSKLZ runs before T_G_P, Debil, SSx, SHx and Debil24 are copied into slots 2,
                ' 4, 5, 7 and 8.
                findSKLZ()
                Write_TempMyGRAFIC2()
                iniB(0) = NameFiGrT 'print GR
                iniB(1) = NameFiGrC 'print GR
                iniB(2) = T_G_P  'PRINT строка
                iniB(4) = Debil  'перекидываем тип графика
                iniB(5) = SSx
                iniB(6) = "1"
                iniB(7) = SHx
                iniB(8) = Debil24
                If gtP = "1" Then
                    iniB(9) = "1"
                Else
                    iniB(9) = "0"
                End If
                ' UHK changes only when BD_U(1, 7) equals one of these two values. For any other
                ' value, slot 10 gets whatever UHK already held.
                If BD_U(1, 7) = "ШЧИТ" Then UHK = "0"
                If BD_U(1, 7) = "ШЧУ" Then UHK = "1"
                iniB(10) = UHK
                write_base_ini()
                Process.Start(My.Application.Info.DirectoryPath & "\Resurse\" & "mXGRprint.exe") ' mXGRprint

            Case 13  '13___Черновая печать
                ' LeavePrint selects the grid to print: 0 is dgv1, 1 is DataGridView1, 2 is
                ' DataGridView2 and 3 is DataGridView3. The draft-print menu handler below makes
                ' the same choice.
                Select Case LeavePrint
                    Case 0
                        ' When MS0 is 2, the schedule grid is not printed and the handler exits
                        ' after the warning.
                        If MS0 = 2 Then
                            MessageBox.Show("Уменьшите масштаб сетки графика!", "ВНИМАНИЕ!", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                            Exit Sub
                        End If
                        DataGridViewPrinter.StartPrint(dgv1, False, True, "График работы " & NameMe & " на " & MonthName(intMonth) & " " & strYear, "Черновая печать графика")
                    Case 1
                        DataGridViewPrinter.StartPrint(DataGridView1, False, True, "Техпроцесс на " & Str(col1) & " " & MonthName(intMonth) & " " & strYear, "Черновая печать техпроцесса")
                    Case 2
                        DataGridViewPrinter.StartPrint(DataGridView2, False, True, "ТАБЕЛЬ " & MonthName(intMonth) & " " & strYear, "Черновая печать табеля")
                    Case 3
                        DataGridViewPrinter.StartPrint(DataGridView3, False, True, "НЕ ЗАПЛАНИРОВАННЫЕ ПУНКТЫ ТЕХПРОЦЕССА " & MonthName(intMonth) & " " & strYear, "Черновая печать техпроцесса")
                End Select
        End Select
    End Sub
    Friend WithEvents DataGridView3 As System.Windows.Forms.DataGridView
    ''' <summary>
    ''' Both dialogs are reused by the save-as and open handlers, which assign their settings just
    ''' before each ShowDialog.
    ''' </summary>
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    ''' <summary>
    ''' Its text goes into iniB slot 2 in every print branch except index 11, which uses T_G_P.
    ''' </summary>
    Friend WithEvents TSLBrg As System.Windows.Forms.Label
    Private Sub cbtnSAVEas_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbtnSAVEas.Click, cbtnSAVEasd.Click
        ' NAME_WIN_G runs at both ends of this handler, so it runs again after NameFiGrO has been
        ' updated.
        NAME_WIN_G()
        ' Str puts a leading space before positive numbers, hence the Trim. For intYear 2021 and
        ' intMonth 3, the name is "2021-", then MonthName(3), then "-", BD_U(1, 12) and ".grfx".
        Dim fileNa As String = Trim(Str(intYear)) & "-" & Trim(MonthName(intMonth)) & "-" & BD_U(1, 12) & ".grfx"
        SaveFileDialog1.FileName = fileNa
        SaveFileDialog1.DefaultExt = ".grfx"
        SaveFileDialog1.Filter = "grafik+ files (*.grfx)|*.grfx"
        ' On Cancel nothing is written, and NameFiGr keeps its old value.
        If SaveFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            NameFiGr = SaveFileDialog1.FileName
            TSCB_KU.SelectedIndex = 0
            ' Save-as pairs Open_My_TPYear with "MyYTPData.tdbx", while the plain save pairs
            ' SOpen_MyTPY with "MyYTPDataT.tdbt". In both handlers NameTP is set just before the
            ' call that follows it.
            Open_My_TPT()
            NameTP = "MyYTPData.tdbx"
            Open_My_TPYear()
            Call Write_MyGRAFIC2()
            Call PRO_RegS_A("20-последний гр.", NameFiGr)
            MessageBoxTimeOut(Me.Handle, "График работы сохранен", "Программа Grafik+", vbInformation, 0, 500)
            ' edcls is cleared only on the OK path, after the data has been written.
            edcls = 0
        End If
        ' This line runs on both OK and Cancel. A later plain save uses NameFiGrO only when sog is
        ' 1, which the open handler sets.
        NameFiGrO = NameFiGr
        NAME_WIN_G()
    End Sub
    Private Sub cbtnSAVE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Menu_Save.Click, cbtnSAVE.Click, cbtnSAVEd.Click
        ' The save is refused only when sSer10 is not "OWNER" and demoR is non-zero at the same
        ' time; either condition alone lets the save go ahead.
        If sSer10 <> "OWNER" And demoR <> 0 Then Exit Sub
        Dim fill As String
        ' When sog is 1 (set after a file is opened), that file's path is reused. Otherwise the
        ' target is the графики folder beside the program, with the same name pattern as save-as.
        If sog = 1 Then
            fill = NameFiGrO
        Else
            fill = My.Application.Info.DirectoryPath & "\графики\" & Trim(Str(intYear)) & "-" & Trim(MonthName(intMonth)) & "-" & BD_U(1, 12) & ".grfx"
        End If
        NameFiGr = fill
        ' An existing file is replaced only after Yes. On No, NameFiGr already points at the
        ' target, but nothing is written.
        If IO.File.Exists(NameFiGr) = True Then
            If MsgBox("В данной папке файл с именем" & vbLf & NameFiGr & vbLf & "уже есть!" & vbLf & "Хотите его заменить?", MsgBoxStyle.Exclamation + MsgBoxStyle.YesNo, "Внимание!") = vbNo Then
                Exit Sub
            End If
        End If
        TSCB_KU.SelectedIndex = 0
        ' Open_My_TPT is skipped whenever chTmp is non-zero.
        If chTmp = 0 Then Open_My_TPT()
        NameTP = "MyYTPDataT.tdbt"
        SOpen_MyTPY()
        Call Write_MyGRAFIC2()
        Call PRO_RegS_A("20-последний гр.", NameFiGr)
        MessageBoxTimeOut(Me.Handle, "График работы сохранен", "Программа Grafik+", vbInformation, 0, 500)
        edcls = 0
        NameFiGrO = NameFiGr
        NAME_WIN_G()
    End Sub
    ''' <summary>
    ''' Loads a .grfx file and rebuilds the views from it, moving ProgressBar1 in fixed fractions of
    ''' its Maximum: 20, 30, 40, then 60 plus one per worker, then 70 and 80 with Maximum 100. Any
    ''' exception is shown and logged, and loading stops at that point, leaving earlier changes in
    ''' place.
    ''' </summary>
    Private Sub cbtnOPEN_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ОткрытьГрафикToolStripMenuItem1.Click, cbtnOPEN.Click, cbtnOPENd.Click
        Dim cnt1, cnt As Int16
        Try
            Dim myStream As System.IO.Stream = Nothing

            OpenFileDialog1.FileName = ""
            OpenFileDialog1.InitialDirectory = My.Application.Info.DirectoryPath & "\графики\"
            OpenFileDialog1.Filter = "grafik+ files (*.grfx)|*.grfx|All files (*.*)|*.*"
            OpenFileDialog1.FilterIndex = 1
            OpenFileDialog1.RestoreDirectory = True

            If OpenFileDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                ProgressBar1.Visible = True
                pb1 = ProgressBar1.Maximum '100
                ' The stream is opened only to check that the file can be opened and is closed at
                ' once. The real read is done by Open_MyGRAFIC2 through NameFiGr.
                myStream = OpenFileDialog1.OpenFile()
                If Not (myStream Is Nothing) Then
                    myStream.Close()
                    Dim swGRAFIC As Stopwatch = New Stopwatch()
                    swGRAFIC.Start()

                    ProgressBar1.Value = pb1 * 0.2
                    NameFiGr = OpenFileDialog1.FileName
                    NameFiGrO = NameFiGr
                    ' Setting sog to 1 makes the plain save write back to this same file.
                    sog = 1
                    Open_MyGRAFIC2()
                    ProgressBar1.Value = pb1 * 0.3

                    ' When chBYTP is 1, NameTP is set to the .tdbt name before SWrite_MyTPY runs.
                    If chBYTP = 1 Then
                        NameTP = "MyYTPDataT.tdbt"
                        SWrite_MyTPY()
                    End If
                    ProgressBar1.Value = pb1 * 0.4

                    ' strYear and strMonth are read only after Open_MyGRAFIC2 has run. Combo
                    ' indices count from 2019, so year "2022" gives index 3 and month "3" gives
                    ' index 2. A year before 2019 gives a negative index, and the resulting
                    ' exception ends up in the Catch below.
                    intMonth = Val(strMonth)
                    DGV1_View()
                    TSCBox_Year.SelectedIndex = Val(strYear) - 2019
                    TSCBox_Monht.SelectedIndex = Val(strMonth) - 1
                    ' FD_NH uses the same year offset. For 2022 and month 3, this reads FD_NH(3,
                    ' 3, 0).
                    TSTBox_NormaHour.Text = FD_NH(Val(strYear) - 2019, Val(strMonth), 0)
                    For cnt1 = 1 To Int(BD_U(1, 13))
                        ' Every day of the month, LearnMonth(intMonth) of them, goes through
                        ' view_1 and MET2 before the worker's cell 33 is set.
                        For cnt = 1 To LearnMonth(intMonth)
                            view_1(cnt1, cnt)
                            MET2(cnt1, cnt)
                        Next cnt
                        ' Only these three exact spellings skip cell 33; any other casing still
                        ' gets GR(cnt1, 33, 2). Grid row cnt1 - 1 holds worker cnt1 because rows
                        ' start at 0.
                        If BD_RU(cnt1, 1) <> "Вакансия" And BD_RU(cnt1, 1) <> "вакансия" And BD_RU(cnt1, 1) <> "ВАКАНСИЯ" Then
                            dgv1.Rows(cnt1 - 1).Cells(33).Value = GR(cnt1, 33, 2)
                        End If
                        ' No worker is marked chosen after loading: the journal prints take the
                        ' workers marked afterwards in the grid's first column.
                        LRK(cnt1) = 0
                        F_Load3(cnt1)
                        ' Per-worker progress starts at 60 and adds 1 per worker with Maximum 100,
                        ' e.g. worker 5 gives 65. Value may not exceed Maximum, so it is capped there.
                        ProgressBar1.Value = Min(Pb1 * (0.6 + cnt1 * 0.01), ProgressBar1.Maximum)
                    Next cnt1
                    ' After the loop, the first worker becomes current: row1, row and S are set to
                    ' 1, and F_Load3 runs for that worker again.
                    row1 = 1
                    row = 1
                    S = row1
                    F_Load3(row1)
                    ProgressBar1.Value = pb1 * 0.7

                    KomisTren()
                    dgv1.Focus()
                    dgv1.ClearSelection()
                    F_load()

                    ProgressBar1.Value = pb1 * 0.8
                    F_Load2()
                    view_ListTP_individ()
                    If row1 > 0 Then
                        ' The tab title shows day col1, the month and the current worker's name
                        ' with image 9. When row1 is not positive, it shows the section wording
                        ' with image 7.
                        TabPage5.Text = "Техпроцесс на: " & Str(col1) & " число  " & MonthName(intMonth) & "  -   " & BD_RU(row1, 1)
                        TabPage5.ImageIndex = 9
                    Else
                        TabPage5.Text = "Техпроцесс на: " & Str(col1) & " число  " & MonthName(intMonth) & " -  по участку"
                        TabPage5.ImageIndex = 7
                    End If
                    TABEL_V()
                    ' A freshly opened file starts with no undo history: the counters are zeroed,
                    ' and every undo and redo button is disabled and given its idle image.
                    cl = 0 : clDo = 0 : clReDo = 0
                    TSMIback2.Enabled = False : TSMIdo.Enabled = False
                    cbtnDO.Enabled = False : cbtnDOd.Enabled = False
                    cbtnRe.Enabled = False : cbtnRed.Enabled = False
                    cbtnDO.Image = My.Resources.o_do_01 : cbtnDOd.Image = My.Resources.o_do_01
                    cbtnDO2.Image = My.Resources.o_do_01 : cbtnDO2d.Image = My.Resources.o_do_01
                    cbtnRe.Image = My.Resources.o_re_02 : cbtnRed.Image = My.Resources.o_re_02
                    cbtnRe2.Enabled = False : cbtnRe2d.Enabled = False
                    cbtnRe2.Image = My.Resources.q5_32_4 : cbtnRe2d.Image = My.Resources.q5_32_4
                    cbtnDO2.Enabled = False : cbtnDO2d.Enabled = False
                    cbtnDO2.Image = My.Resources.q5_32_4 : cbtnDO2d.Image = My.Resources.q5_32_4
                    NULL_ClipGr()
                    NULL_ClipGrTP()
                    ProgressBar1.Visible = False

                    swGRAFIC.Stop()
                    ' The load time from the stopwatch is displayed only when TSSL_massiv is
                    ' visible.
                    If TSSL_massiv.Visible = True Then TSSL_massiv.Text = swGRAFIC.Elapsed.ToString
                End If
            End If
        Catch ex As Exception
            MessageBox.Show("Ошибка: " & ex.Message)
            ' The log entry holds a timestamp with hyphens in the time part, the handler's label
            ' and the full exception text.
            Logi("Событие: " & Format(Now, "yyyy-MM-dd HH-mm-ss") & " sub= OPEN_File " &
                    Chr(10) + "Ошибка: " & Chr(10) + ex.ToString & Chr(10) + " ------------------------------------------" & Chr(10))
        End Try
    End Sub
    ''' <summary>
    ''' Each grid's Enter and Leave handlers set the same value. Moving focus away, for example to a
    ''' menu, therefore leaves LeavePrint on the grid the user last used.
    ''' </summary>
    Private Sub dgv1_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgv1.Leave
        LeavePrint = 0
    End Sub
    Private Sub DataGridView1_Leave(sender As System.Object, e As System.EventArgs) Handles DataGridView1.Leave
        LeavePrint = 1
    End Sub
    Private Sub dgv1_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgv1.Enter
        LeavePrint = 0
    End Sub
    Private Sub DataGridView1_Enter(sender As System.Object, e As System.EventArgs) Handles DataGridView1.Enter
        LeavePrint = 1
    End Sub
    Private Sub DataGridView3_Leave(sender As System.Object, e As System.EventArgs) Handles DataGridView3.Leave
        LeavePrint = 3
    End Sub
    Private Sub DataGridView3_Enter(sender As System.Object, e As System.EventArgs) Handles DataGridView3.Enter
        LeavePrint = 3
    End Sub
    Private Sub DataGridView2_Enter(sender As System.Object, e As System.EventArgs) Handles DataGridView2.Enter
        LeavePrint = 2
    End Sub
    Private Sub DataGridView2_Leave(sender As Object, e As System.EventArgs) Handles DataGridView2.Leave
        LeavePrint = 2
    End Sub
    ''' <summary>
    ''' This does the same draft printing as index 13 of the print menu, but behind the same owner
    ''' and demo check as the plain save.
    ''' </summary>
    Private Sub ЧерноваяПечатьГрафикаToolStripMenuItem1_Click(sender As Object, e As System.EventArgs) Handles ЧерноваяПечатьГрафикаToolStripMenuItem1.Click
        If sSer10 <> "OWNER" And demoR <> 0 Then Exit Sub
        Select Case LeavePrint
            Case 0
                If MS0 = 2 Then
                    MessageBox.Show("Уменьшите масштаб сетки графика!", "ВНИМАНИЕ!", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Exit Sub
                End If
                DataGridViewPrinter.StartPrint(dgv1, False, True, "График работы " & NameMe & " на " & MonthName(intMonth) & " " & strYear, "Черновая печать графика")
            Case 1
                DataGridViewPrinter.StartPrint(DataGridView1, False, True, "Техпроцесс на " & Str(col1) & " " & MonthName(intMonth) & " " & strYear, "Черновая печать техпроцесса")
            Case 2
                DataGridViewPrinter.StartPrint(DataGridView2, False, True, "ТАБЕЛЬ " & MonthName(intMonth) & " " & strYear, "Черновая печать табеля")
            Case 3
                DataGridViewPrinter.StartPrint(DataGridView3, False, True, "НЕ ЗАПЛАНИРОВАННЫЕ ПУНКТЫ ТЕХПРОЦЕССА " & MonthName(intMonth) & " " & strYear, "Черновая печать техпроцесса")
        End Select

    End Sub
End Class
