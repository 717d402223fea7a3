Imports System.IO
Imports System.Reflection
Imports System.Text
Imports Xunit
Imports WindowsApplication1
Imports App = WindowsApplication1.My.MyProject

' The master-data, settings, help and window jobs, each started from its control as the user
' starts it, behind the licence check. Checked: what the code writes and reads back (files in
' GData and Resurse, registry values) and what it shows.
<Collection("UI")>
Public Class DataJobsTests

    ''' <summary>btnUPData asks the update server (stubs/UpdateServer, reached through the hosts
    ''' file) for the latest version and shows it beside the program's own; a server that has no
    ''' version file gets the code's own "cannot connect" message.</summary>
    <Fact>
    Public Sub UpdateCheckShowsTheSiteVersionBesideTheProgramsOwn()
        Dim f = Behind.OpenMainWindow()
        Dim site = Path.Combine(Path.GetTempPath(), "grafik-site-" & Process.GetCurrentProcess().Id)
        Dim version = Path.Combine(site, "FileZ", "program", "lastversion5.txt")
        Directory.CreateDirectory(Path.GetDirectoryName(version))
        File.Delete(version)
        Using server = StartUpdateServer(site)
            Try
                Behind.Shown.Clear()
                Raise(f.btnUPData, "OnClick", EventArgs.Empty)
                File.WriteAllText(version, "9.26.1.5")
                Raise(f.btnUPData, "OnClick", EventArgs.Empty)
            Finally
                server.Kill()
            End Try
        End Using
        Assert.Equal({"Проблема!: Не удалось соедениться с сервером!",
                      "Версия 9.25.1.19: Последняя актуальная версия программы Grafik+ на сайте 9.26.1.5" & vbLf & "Ваша Версия 9.25.1.19 от 19.01.2025"}, Behind.Shown)
        Assert.Equal(Cursors.Default, f.Cursor)
        Directory.Delete(site, True)
    End Sub

    ''' <summary>D_Brigada (btnFirstData) saves the section data to FData.tdbx by the sog/sog1 rule:
    ''' written at once when no schedule file gave the data (sog 0); from a schedule file (sog 1)
    ''' only a warning, unless writing is allowed (sog1 1) and confirmed. The grid takes the new
    ''' headcount either way.</summary>
    <Fact>
    Public Sub SectionDataIsSavedByTheSogRule()
        Dim f = Behind.OpenMainWindow()
        Using New Kept({"FData.tdbx"}, BD_U, T_U, distRa)
            distRa(1, 0) = "ШН" : distRa(2, 0) = "электромеханик"
            Dim run = Function(sogs As Integer, sog1s As String, answer As DialogResult, name As String) As String()
                          sog = sogs : sog1 = sog1s : Behind.Answer = answer : Behind.Shown.Clear()
                          File.WriteAllText(GData("FData.tdbx"), "9.22" & vbCrLf)
                          Behind.OnDialog = Sub(d)
                                                Dim b = CType(d, D_Brigada)
                                                b.TBox_SL.Text = name : b.TBox_KOL.Text = "45"
                                                b.OK_Button.PerformClick()
                                            End Sub
                          Raise(f.btnFirstData, "OnMouseClick", New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0))
                          Return File.ReadAllLines(GData("FData.tdbx"), Encoding.GetEncoding(1251))
                      End Function
            Dim written = run(0, "0", DialogResult.OK, "ШЧ-7")
            Assert.Equal({"9.22", "ШЧ-7", "30"}, {written(0), written(1 + 301 + 1), written(1 + 301 + 13)})
            Assert.Empty(Behind.Shown)
            Assert.Equal(30, f.dgv1.Rows.Count)
            Assert.Single(run(1, "0", DialogResult.OK, "ШЧ-8"))
            Assert.StartsWith("Grafik+: Так как основные данные работников загружены из файла графика,", Behind.Shown.Single())
            Assert.Single(run(1, "1", DialogResult.Cancel, "ШЧ-8"))
            Assert.Equal("ПРЕДУПРЕЖДЕНИЕ!: Будте внимательны!" & vbLf & "Вы сохраняете данные загруженные из файла-графика!", Behind.Shown.Single())
            Assert.Equal("ШЧ-9", run(1, "1", DialogResult.OK, "ШЧ-9")(1 + 301 + 1))
            Load_MyFirstData()
            Assert.Equal("ШЧ-9", BD_U(1, 1))
            ' The job's list of positions is filled afresh each time the dialog opens.
            Assert.Equal(1, App.Forms.D_Brigada.CBas3.Items.Count)
        End Using
        sog = 0 : sog1 = "0" : Behind.Answer = DialogResult.OK
        Refresh(f)
    End Sub

    ''' <summary>D_Brigada2 (btnSecondData): a worker's data confirmed with Button_IZ, moved up with his
    ''' shifts and TP, another deleted to "Вакансия"; OK writes the staff to FDRData.tdbx and the TP
    ''' templates to TYTPData.tdbx, and the grid shows the new order.</summary>
    <Fact>
    Public Sub StaffEditsMoveAndDeleteAreSaved()
        Dim f = Behind.OpenMainWindow()
        Using New Kept({"FDRData.tdbx", "TYTPData.tdbx"}, BD_U, BD_RU, T_RU, GR, M_TP, tM_TP, yTPTmp, t_yTPTmp, RUTPTmp, tRUTPTmp, distRa)
            BD_U(1, 13) = "3" : distRa(1, 0) = "ШН" : distRa(2, 0) = "электромеханик"
            GR(3, 5, 0) = 8 : M_TP(3, 5, 0, 1) = "ТО-2" : yTPTmp(3, 0, 7) = 1 : RUTPTmp(3, 2) = "стрелки"
            ' The offered processes: rows 32 and 33 of the list, row 31 not flagged.
            RUTPTmp(40, 1) = "2" : RUTPTmp(31, 1) = "0" : RUTPTmp(32, 1) = "1" : RUTPTmp(32, 2) = "пути" : RUTPTmp(33, 1) = "1" : RUTPTmp(33, 2) = "светофоры"
            sog = 0 : Behind.Answer = DialogResult.Yes
            Behind.OnDialog = Sub(d)
                                  Dim b = CType(d, D_Brigada2)
                                  Dim confirm = Sub(row As Integer, family As String, lunch As Integer, process As String)
                                                    b.ListBr1.SelectedIndex = row - 1
                                                    b.TBox_Family1.Text = family : b.TBox_Name1.Text = "Иван" : b.TBox_Otches1.Text = "Ильич"
                                                    b.CBoxDolg.Text = "ШН" : b.RButton_Smena2.Checked = True : b.CBox_Obed.SelectedIndex = lunch
                                                    b.TSCB_KU.SelectedItem = process
                                                    b.Button_IZ.PerformClick()
                                                End Sub
                                  ' A worker saved with no process chosen, then one whose process is
                                  ' read back for him after the save.
                                  confirm(2, "Петров", 0, Nothing)
                                  confirm(3, "Сидоров", 3, "светофоры")
                                  Assert.Equal({2, "светофоры"}, {b.ListBr1.SelectedIndex, b.TSCB_KU.SelectedItem})
                                  b.ListBr1.SelectedIndex = 2
                                  b.Button_UP.PerformClick()
                                  Assert.Equal(1, b.ListBr1.SelectedIndex)
                                  b.ListBr1.SelectedIndex = 2
                                  b.Button_Uwol.PerformClick()
                                  Assert.Equal({"    Вакансия", "ШН    Сидоров И.И.", "    Вакансия"}, b.ListBr1.Items.Cast(Of String)())
                                  b.OK_Button.PerformClick()
                              End Sub
            Raise(f.btnSecondData, "OnMouseClick", New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0))
            Dim staff = File.ReadAllLines(GData("FDRData.tdbx"), Encoding.GetEncoding(1251))
            Assert.Equal({"Сидоров И.И.", "0", " 8.3", "Вакансия", ""}, {staff(1 + 301 * 2 + 1), staff(1 + 301 * 2 + 21), staff(1 + 301 * 2 + 22), staff(1 + 301 * 3 + 1), staff(1 + 301 * 3 + 2)})
            Assert.Equal({8.0F, 0F}, {GR(2, 5, 0), GR(3, 5, 0)})
            Assert.Equal({"ТО-2", ""}, {M_TP(2, 5, 0, 1), M_TP(3, 5, 0, 1)})
            Dim tp = File.ReadAllLines(GData("TYTPData.tdbx"), Encoding.GetEncoding(1251))
            Dim plan = Function(k As Integer, j As Integer) tp(1 + k * 11 * 1025 + j)
            Dim info = Function(i As Integer) tp(1 + 41 * 11 * 1025 + i * 11 + 2)
            Assert.Equal({"1", "0", "стрелки", ""}, {plan(2, 7), plan(3, 7), info(2), info(3)})
            Assert.Equal(" 2-Сидоров И.И.", f.dgv1.Rows(1).Cells(0).Value)
        End Using
        Behind.Answer = DialogResult.OK
        Refresh(f)
    End Sub

    ''' <summary>D_KmTr (btnKomTren): with editing on, commission and training marks are planned on
    ''' a day (commission and quarterly exclude each other), saved to KTData.tdbx and shown in the
    ''' main window's row "по графику смежников+" with their meaning as the tooltip.</summary>
    <Fact>
    Public Sub CommissionAndTrainingPlanIsSavedAndShown()
        Dim f = Behind.OpenMainWindow()
        Using New Kept({"KTData.tdbx"}, Y_km_tr, MET_Tb, MET_T1)
            Behind.OnDialog = Sub(d)
                                  Dim k = CType(d, D_KmTr)
                                  k.TSB1.PerformClick()
                                  k.MonthCalendar1.SetDate(New Date(intYear, intMonth, 12))
                                  k.BtnKM.PerformClick() : k.BtnTr.PerformClick() : k.ButnKv.PerformClick() : k.BtnKM.PerformClick()
                                  k.MonthCalendar1.SetDate(New Date(intYear, intMonth, 13))
                                  k.ButnKv.PerformClick() : k.BtnKM.PerformClick()
                                  Assert.Equal("кВартальный осмотр стрелок + ", k.TextBox1.Text)
                                  k.OK_Button.PerformClick()
                              End Sub
            Raise(f.btnKomTren, "OnMouseClick", New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0))
            Dim line = (intYear - 2019) * 13 * 32 + intMonth * 32
            Dim plan = File.ReadAllLines(GData("KTData.tdbx"), Encoding.GetEncoding(1251))
            Assert.Equal({"КТ", "В", ""}, {plan(line + 12), plan(line + 13), plan(line + 14)})
            Assert.Equal(4576 + 101 + 7, plan.Length)
            Assert.Equal({"по графику смежников+", "КТ", "В"}, {f.dgv3.Item(0, 0).Value, f.dgv3.Item(12, 0).Value, f.dgv3.Item(13, 0).Value})
            Assert.Equal("Комиссионный осмотр стрелок + Тренировочные с ДСЦП + ", f.dgv3.Item(12, 0).ToolTipText)
            Assert.Equal({Color.SkyBlue, Color.WhiteSmoke}, {f.dgv3.Item(12, 0).Style.BackColor, f.dgv3.Item(14, 0).Style.BackColor})
            Y_km_tr(intYear - 2019, intMonth, 12) = ""
            open_km_tr()
            Assert.Equal("КТ", Y_km_tr(intYear - 2019, intMonth, 12))
        End Using
        f.KomisTren()
    End Sub

    ''' <summary>D_Sprav (Button2 "Справочники"): opens on the first start's empty lists, saves a
    ''' name added to the list of names and a shift code of the СКЛЗ rota to DData.tdbx, and shows
    ''' them again on the next opening.</summary>
    <Fact>
    Public Sub ReferenceBooksAndShiftCodesAreSaved()
        Dim f = Behind.OpenMainWindow()
        Behind.Shown.Clear()
        Using New Kept({"DData.tdbx"}, distRu, distRa, distRr, distRk, SKLZ)
            Dim year = Today.Year + If(Today.Month = 12, 1, 0) - 2019
            Behind.OnDialog = Sub(d)
                                  Dim r = CType(d, D_Sprav)
                                  Assert.Equal({1, year}, {r.DataGridView1.RowCount, r.ComboBox1.SelectedIndex})
                                  r.DataGridView1.Rows.Add("Иванов И.И.", "начальник участка")
                                  r.DataGridView1.Rows.Add("Петров П.П.", "мастер")
                                  r.DataGridView1.Rows.Add("Сидоров С.С.", "мастер")
                                  r.BtnSru.PerformClick()
                                  r.TabControl1.SelectedTab = r.TabPage5
                                  r.DataGridView5.Item(3, 1).Value = "12"
                                  r.BtnSsklz.PerformClick()
                              End Sub
            Raise(f.Button2, "OnMouseClick", New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0))
            Dim data = File.ReadAllLines(GData("DData.tdbx"), Encoding.GetEncoding(1251))
            Assert.Equal({"9.22", "Иванов И.И.", "начальник участка", "12"}, {data(0), data(1 + 51 * 7), data(1 + 2 * 51 * 7), data(1 + 3 * 51 * 7 + (year * 13 + 3) * 5 + 2)})
            distRu(1, 0) = "" : SKLZ(year, 3, 2) = ""
            Load_DISTo()
            Assert.Equal({"Иванов И.И.", "12"}, {distRu(1, 0), SKLZ(year, 3, 2)})
            Behind.OnDialog = Sub(d)
                                  Dim r = CType(d, D_Sprav)
                                  Assert.Equal({"Иванов И.И.", "начальник участка", "12"}, {r.DataGridView1.Item(0, 0).Value, r.DataGridView1.Item(1, 0).Value, r.DataGridView5.Item(3, 1).Value})
                                  ' Two names deleted and the list saved again.
                                  r.TabControl1.SelectedTab = r.TabPage1
                                  r.DataGridView1.Rows.RemoveAt(0) : r.DataGridView1.Rows.RemoveAt(0)
                                  r.BtnSru.PerformClick()
                              End Sub
            Raise(f.Button2, "OnMouseClick", New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0))
            Assert.Equal({"Сидоров С.С.", ""}, {distRu(1, 0), distRu(1, 2)})
            Assert.Empty(Behind.Shown)
        End Using
    End Sub

    ''' <summary>D_SetData (btnBasaData): the folder chosen with "Обзор" and saved is kept in
    ''' Resurse\dbs.bini (the first start has none and says so); the backup copies every GData\*.tdbx
    ''' there, keeping a copy already there as .bac; restoring "данные участка" brings FData.tdbx
    ''' back from it.</summary>
    <Fact>
    Public Sub BackupAndRestoreUseTheSavedFolder()
        Dim f = Behind.OpenMainWindow()
        Dim backup = Path.Combine(Path.GetTempPath(), "grafik-backup-" & Process.GetCurrentProcess().Id)
        Directory.CreateDirectory(backup)
        Using New Kept({"FData.tdbx", "Resurse/dbs.bini"}, dbs, BD_U)
            File.Delete(Prog("Resurse", "dbs.bini"))
            Dim saved As Byte() = Nothing
            Behind.Answer = DialogResult.Yes : Behind.Shown.Clear()
            Behind.OnDialog = Sub(d)
                                  Dim b = CType(d, D_SetData)
                                  b.FolderBrowserDialog1.SelectedPath = backup
                                  Behind.OnDialog = Sub(folder) folder.DialogResult = DialogResult.OK
                                  b.Button2.PerformClick()
                                  b.ButtonSP.PerformClick()
                                  b.ButtonSRC.PerformClick()
                                  b.ButtonSRC.PerformClick()
                                  saved = File.ReadAllBytes(GData("FData.tdbx"))
                                  BD_U(1, 1) = "ШЧ-0" : Write_MyFirstData()
                                  b.RB1.Checked = True
                                  b.ButtonPRC.PerformClick()
                              End Sub
            Raise(f.btnBasaData, "OnMouseClick", New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0))
            Assert.Equal(backup, File.ReadAllLines(Prog("Resurse", "dbs.bini"), Encoding.GetEncoding(1251))(1))
            Dim names = Function(dir As String, mask As String) Directory.GetFiles(dir, mask).Select(Function(n) Path.GetFileName(n)).OrderBy(Function(n) n)
            Assert.Equal(names(GData(""), "*.tdbx"), names(backup, "*.tdbx"))
            Assert.Equal(names(GData(""), "*.tdbx").Select(Function(n) n & ".bac"), names(backup, "*.bac"))
            Assert.Equal(saved, File.ReadAllBytes(GData("FData.tdbx")))
            Assert.Contains(Behind.Shown, Function(m) m.EndsWith("Вам необходимо будет прописать путь к резервной копии базы программы..."))
            Assert.Equal({"Завершение операции: Резервная копия успешно создана",
                          "Завершение операции: Данные из резервной копии успешно восстановлены" & vbLf & "Файл ДАННЫЕ УЧАСТКА" & vbLf & "восстановлено  1 файл(ов) из 0 файлов",
                          "ВАЖНО!: Что бы восстановленные данные вступили в силу, необходимо перезапустить программу!"},
                         Behind.Shown.Where(Function(m) m.StartsWith("Завершение") Or m.StartsWith("ВАЖНО!: Что")).Distinct())
        End Using
        Behind.Answer = DialogResult.OK
        Directory.Delete(backup, True)
    End Sub

    ''' <summary>D_SetData's reading flags: "данные участка и работников" applied lets the staff dialogs
    ''' write data from a schedule file (sog1); the two TP flags are stored in the registry, where the
    ''' next opening reads them back onto the boxes.</summary>
    <Fact>
    Public Sub ReadingFlagsAreAppliedAndStored()
        Dim f = Behind.OpenMainWindow()
        Using New Kept({"reg:24-шаблон ТП из графика", "reg:25-базовый ТП из графика"})
            Behind.Answer = DialogResult.Yes : Behind.Shown.Clear()
            Behind.OnDialog = Sub(d)
                                  Dim b = CType(d, D_SetData)
                                  b.CBox1.Checked = True : b.ButtonUD.PerformClick()
                                  b.CBoxTmp.Checked = True : b.CBoxBYTP.Checked = False : b.ButtonGRF.PerformClick()
                              End Sub
            Raise(f.btnBasaData, "OnMouseClick", New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0))
            Assert.Equal({"1", "1", "0"}, {sog1, PRO_Reg_A("24-шаблон ТП из графика"), PRO_Reg_A("25-базовый ТП из графика")})
            Assert.Equal({1S, 0S}, {chTmp, chBYTP})
            Assert.Contains("Завершение операции: Данные из файла-графика могут быть внесены при сохранении данных по работникам", Behind.Shown)
            Dim boxes As CheckState() = Nothing
            Behind.OnDialog = Sub(d)
                                  Dim b = CType(d, D_SetData)
                                  boxes = {b.CBox1.CheckState, b.CBoxTmp.CheckState, b.CBoxBYTP.CheckState}
                                  b.CBox1.Checked = False
                              End Sub
            Raise(f.btnBasaData, "OnMouseClick", New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0))
            Assert.Equal({CheckState.Checked, CheckState.Checked, CheckState.Unchecked}, boxes)
            Assert.Equal("0", sog1)
        End Using
        chTmp = 0 : chBYTP = 0 : Behind.Answer = DialogResult.OK
    End Sub

    ''' <summary>D_SetData's "Загрузить данные из 7 версии" reads the chosen version-7 folder's GData
    ''' files, moves the section data into its row-1 slots and each worker's code from column 51 to
    ''' 53, and writes the data files of this version; it ends by restarting the program, which
    ''' this test host refuses. The designer keeps the button hidden, so it is clicked through its
    ''' OnClick.</summary>
    <Fact>
    Public Sub Version7DataIsTransferred()
        Dim f = Behind.OpenMainWindow()
        Dim v7 = Path.Combine(Path.GetTempPath(), "grafik-v7-" & Process.GetCurrentProcess().Id)
        Directory.CreateDirectory(Path.Combine(v7, "GData"))
        Dim lines = Sub(name As String, content As IEnumerable(Of String)) File.WriteAllLines(Path.Combine(v7, "GData", name), {"7.1"}.Concat(content), Encoding.GetEncoding(1251))
        lines("FData.tdbx", {"ШЧ-7", "участок 3", "", "", "", "", "", "", "", "", "", "", "12", "Север", "2"})
        lines("FDRData.tdbx", Enumerable.Range(0, 31 * 301).Select(Function(n) If(n = 100, "линия 1", If(n = 301 + 1, "Петров П.П.", If(n = 301 + 51, "СКЛЗ", "")))))
        lines("UData.tdbx", {"стрелка 1"})
        lines("TYTPData.tdbx", Enumerable.Range(0, 41 * 11 * 301).Select(Function(n) If(n = 5 * 11 * 301 + 4 * 301 + 3, "1", "0")).Concat(Enumerable.Range(0, 41 * 11).Select(Function(n) If(n = 40 * 11 + 1 Or n = 31 * 11 + 1, "1", If(n = 31 * 11 + 2, "основной", "")))))
        Dim restart As Exception = Nothing
        Using New Kept({"FData.tdbx", "FDRData.tdbx", "UData.tdbx", "TYTPData.tdbx", "MyYTPData.tdbx"}, BD_U, BD_RU, BD_UU, yTPTmp, RUTPTmp, Y_TP, dbs)
            Behind.Answer = DialogResult.Yes : Behind.Shown.Clear()
            Behind.OnDialog = Sub(d)
                                  Dim b = CType(d, D_SetData)
                                  b.FolderBrowserDialog1.SelectedPath = v7
                                  Behind.OnDialog = Sub(folder) folder.DialogResult = DialogResult.OK
                                  Try
                                      Raise(b.Btn7_9, "OnClick", EventArgs.Empty)
                                  Catch ex As TargetInvocationException
                                      restart = ex.InnerException
                                  End Try
                              End Sub
            Raise(f.btnBasaData, "OnMouseClick", New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0))
            Assert.Equal("The method 'Restart' is not supported by this application type.", restart?.Message)
            Assert.StartsWith("ВНИМАНИЕ! : Перенесены основныеданные из 7-ой версии!", Behind.Shown.Last())
            Dim first = File.ReadAllLines(GData("FData.tdbx"), Encoding.GetEncoding(1251))
            Assert.Equal({"ШЧ-7", "участок 3", "12", "Север", "2", "линия 1"}, {1, 5, 11, 12, 13, 15}.Select(Function(n) first(1 + 301 + n)))
            Dim staff = File.ReadAllLines(GData("FDRData.tdbx"), Encoding.GetEncoding(1251))
            Assert.Equal({"Петров П.П.", "", "СКЛЗ"}, {staff(1 + 301 + 1), staff(1 + 301 + 51), staff(1 + 301 + 53)})
            Assert.Equal("стрелка 1", File.ReadAllLines(GData("UData.tdbx"), Encoding.GetEncoding(1251))(1))
            Dim tp = File.ReadAllLines(GData("TYTPData.tdbx"), Encoding.GetEncoding(1251))
            Assert.Equal({"1", "основной"}, {tp(1 + 5 * 11 * 1025 + 0 * 1025 + 3), tp(1 + 41 * 11 * 1025 + 31 * 11 + 2)})
            Assert.Equal(1 + 11 * 13 * 1025 * 33, File.ReadLines(GData("MyYTPData.tdbx")).Count())

            ' Cancelled at the folder, the transfer does not restart the program.
            restart = Nothing
            Behind.OnDialog = Sub(d)
                                  Behind.OnDialog = Sub(folder) folder.DialogResult = DialogResult.Cancel
                                  Try
                                      Raise(CType(d, D_SetData).Btn7_9, "OnClick", EventArgs.Empty)
                                  Catch ex As TargetInvocationException
                                      restart = ex.InnerException
                                  End Try
                              End Sub
            Raise(f.btnBasaData, "OnMouseClick", New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0))
            Assert.Null(restart)
        End Using
        Behind.Answer = DialogResult.OK
        Directory.Delete(v7, True)
    End Sub

    ''' <summary>D_SetGraf (btnSET_GRAF_PRINT): opens on the first start's empty process; a double
    ''' click numbers a TP item for printing under the schedule, a second one takes the number back
    ''' and the rest close up; the caption and the "automatic inspections" box are saved with OK to
    ''' GPData.tdbx and the registry.</summary>
    <Fact>
    Public Sub PrintedTPItemsAreNumberedAndSaved()
        Dim f = Behind.OpenMainWindow()
        Behind.Shown.Clear()
        Using New Kept({"GPData.tdbx", "reg:70-печать осмотров комис под графиком автоматически"}, TP, iniG, tiniG)
            Behind.OnDialog = Sub(d) Assert.Equal(0, CType(d, D_SetGraf).dgvT.RowCount)
            Raise(f.btnSET_GRAF_PRINT, "OnMouseClick", New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0))
            For j = 0 To 2
                TP(j, 0) = CStr(j \ 2 + 1) : TP(j, 1) = CStr(j + 1) : TP(j, 3) = "пункт " & (j + 1)
            Next
            Behind.OnDialog = Sub(d)
                                  Dim g = CType(d, D_SetGraf)
                                  Dim mark = Sub(row As Integer) Raise(g.dgvT, "OnCellMouseDoubleClick", New DataGridViewCellMouseEventArgs(7, row, 5, 5, New MouseEventArgs(MouseButtons.Left, 2, 5, 5, 0)))
                                  mark(0) : mark(2) : mark(0) : mark(1)
                                  Assert.Equal({"", "2", "1"}, Enumerable.Range(0, 3).Select(Function(r) CStr(g.dgvT.Item(7, r).Value)))
                                  Raise(g.dgvT, "OnCellClick", New DataGridViewCellEventArgs(3, 2))
                                  g.Text1.Text = "Осмотр стрелок и сигналов раз в месяц"
                                  g.BtnName.PerformClick()
                                  g.CBox1.Checked = False
                                  g.OK_Button.PerformClick()
                              End Sub
            Raise(f.btnSET_GRAF_PRINT, "OnMouseClick", New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0))
            Dim ini = File.ReadAllLines(GData("GPData.tdbx"), Encoding.GetEncoding(1251))
            Assert.Equal({"", "2", "1", "Осмотр стрелок и сигналов раз ", "1", "2"}, {ini(1), ini(1 + 4), ini(1 + 8), ini(1 + 8 + 1), ini(1 + 1024 * 4 + 2), ini(1 + 1024 * 4 + 3)})
            Assert.Equal("1", PRO_Reg_A("70-печать осмотров комис под графиком автоматически"))
            iniG(2, 1) = ""
            Load_Gr_ini()
            Assert.Equal("Осмотр стрелок и сигналов раз ", iniG(2, 1))
            Assert.Empty(Behind.Shown)
        End Using
        pOKs1s = 0
    End Sub

    ''' <summary>D_Settings (btnSETforPrint, btnSet_dop): the print and view choices are stored in the
    ''' registry and read back onto the boxes; "табель" off takes the timesheet tab from the main
    ''' window and on puts it back; the service "S ini" writes Resurse\bdini.bini and "V ini" reads
    ''' it back and shows it (the code keeps those two hidden, so they are clicked through OnClick).</summary>
    <Fact>
    Public Sub PrintAndViewSettingsAreStoredAndApplied()
        Dim f = Behind.OpenMainWindow()
        Dim keys = {"60-вид ШУ-ВР", "65-вид6 смен", "66-вид плохой", "68-вид /таблПОДграфиком", "19-табель", "40-kol-y/n", "41-kol",
                    "61-вид2 ШУ-ВР", "62-вид3 гТП", "63-вид4 г-т", "64-вид5 гr-т", "67-вид /24", "43-панель быстрого доступа"}
        Dim views = {txtRJ, OaRJ, YtpP, gtP, SHx, SSx, Debil, Debil24, T_G_P}
        Dim counts = {setTAB, FD_KOL0, FD_KOL2, setPBD}
        Using New Kept(keys.Select(Function(k) "reg:" & k).Concat({"Resurse/bdini.bini"}).ToArray(), iniB)
            Behind.Shown.Clear()
            Behind.OnDialog = Sub(d)
                                  Dim b = CType(d, D_Settings)
                                  b.cBoxRJ.Checked = True : b.RBtn2.Checked = True : b.CBoxDebil.Checked = True : b.CBoxTabl.Checked = False
                                  b.CBoxTAB.Checked = False : b.CheckBox1.Checked = True : b.NumUpDown1.Value = 7
                                  b.OK_Button.PerformClick()
                              End Sub
            Raise(f.btnSETforPrint, "OnClick", EventArgs.Empty)
            Assert.Equal({"0", "2", "1", "1", "1", "1", "7"}, keys.Take(7).Select(Function(k) PRO_Reg_A(k)))
            Assert.DoesNotContain(f.TabPage1, f.TabControl3.TabPages.Cast(Of TabPage)())
            Dim boxes As Object() = Nothing
            Behind.OnDialog = Sub(d)
                                  Dim b = CType(d, D_Settings)
                                  boxes = {b.cBoxRJ.Checked, b.RBtn2.Checked, b.CBoxDebil.Checked, b.CBoxTabl.Checked, b.CheckBox1.Checked, b.NumUpDown1.Value}
                                  b.CBoxTAB.Checked = True
                                  b.OK_Button.PerformClick()
                              End Sub
            Raise(f.btnSETforPrint, "OnClick", EventArgs.Empty)
            Assert.Equal({True, True, True, False, True, 7D}, boxes)
            Assert.Equal(2, f.TabControl3.TabPages.IndexOf(f.TabPage1))
            iniB(0) = "tempprint.grft" : iniB(10) = "1"
            Behind.OnDialog = Sub(d)
                                  Dim b = CType(d, D_Settings)
                                  b.Button4.PerformClick()
                                  Assert.True(b.Panel1.Visible)
                                  Raise(b.Button2, "OnClick", EventArgs.Empty)
                                  iniB(0) = ""
                                  Raise(b.Button3, "OnClick", EventArgs.Empty)
                              End Sub
            Raise(f.btnSet_dop, "OnClick", EventArgs.Empty)
            Assert.Equal({"tempprint.grft", "1"}, {File.ReadAllLines(Prog("Resurse", "bdini.bini"))(0), iniB(10)})
            Assert.Equal("Grafik+: s0=tempprint.grft" & vbLf & "s1=", Behind.Shown.Last().Substring(0, 30))
            Assert.Empty(Behind.Shown.Take(Behind.Shown.Count - 1))
        End Using
        txtRJ = views(0) : OaRJ = views(1) : YtpP = views(2) : gtP = views(3) : SHx = views(4) : SSx = views(5) : Debil = views(6) : Debil24 = views(7) : T_G_P = views(8)
        setTAB = counts(0) : FD_KOL0 = CShort(counts(1)) : FD_KOL2 = CShort(counts(2)) : setPBD = counts(3)
        f.ResizeWin2()
    End Sub

    ''' <summary>The ПАРАМЕТРЫ ribbon's settings saved with btnSetSAVE (btnSetSaveS on a narrow window)
    ''' go to the registry under their names (the four print boxes as one code: Grafik with RJ is 6)
    ''' and are put back on the controls when the window is activated again.</summary>
    <Fact>
    Public Sub ProgramSettingsAreSavedAndAppliedOnActivation()
        Dim f = Behind.OpenMainWindow()
        Dim keys = {"10-загрузка графика", "12-при загрузке:только график", "30-масштаб", "28-WHXY", "23-edit/view", "42-автоустановка смены",
                    "25-формат при печати техпроцесса (OFFICE)", "26-при печати (OFFICE)", "27-при печати отчета (OFFICE)", "18-буква Е",
                    "17-неполная смена без обеда", "11-авт.смена шаблонов", "13-авт.проверка Т.К.", "14-продолж.между сменами Т.К.",
                    "15-продолж.между дневными сменами Т.К.", "16-тема"}
        Using New Kept(keys.Select(Function(k) "reg:" & k).ToArray(), iniB)
            Raise(f.RBtnMENU_SET, "OnClick", EventArgs.Empty)
            f.rbtnTekMonth.Checked = True : f.cbtnboxVid1.Checked = True : f.cbtnboxM.Checked = True : f.cbtnboxWHL.Checked = True
            f.cbtnboxEdit.Checked = True : f.cbtnboxAUTOSM.Checked = True : f.rbtnOptima.Checked = True
            f.cbtnboxFGrafik.Checked = True : f.cbtnboxFRJ.Checked = True : f.cbtnboxFPlan.Checked = False : f.cbtnboxFYearPlan.Checked = False
            f.cbtnboxFO.Checked = True : f.cbtnSV1.CheckState = CheckState.Indeterminate : f.cbtnboxNSmena.Checked = True : f.cbtnboxATP.Checked = True
            f.rbtnTKd_S.Checked = True : f.cbtnboxTKd_S.Checked = True
            Call {f.btnSetSAVE, f.btnSetSaveS}.First(Function(b) b.Visible).PerformClick()
            Assert.Equal({"1", "1", "1", "1", "1", "1", "1", "6", "1", "4", "1", "1", "0", "2", "0", "0"}, keys.Select(Function(k) PRO_Reg_A(k)))
            Assert.Equal("Исключена автоматическая проверка двойной продолжительности между сменами (режим 3)", KZstring)
            Dim controls = Function() New Object() {f.rbtnTekMonth.Checked, f.cbtnboxVid1.Checked, f.cbtnboxM.Checked, f.cbtnboxWHL.Checked, f.cbtnboxEdit.Checked,
                                                    f.cbtnboxAUTOSM.Checked, f.rbtnOptima.Checked, f.cbtnboxFGrafik.Checked, f.cbtnboxFRJ.Checked, f.cbtnboxFPlan.Checked,
                                                    f.cbtnboxFO.Checked, f.cbtnSV1.CheckState, f.cbtnboxNSmena.Checked, f.cbtnboxATP.Checked, f.rbtnTKd_S.Checked, f.cbtnboxTKd_S.Checked}
            Dim saved = controls()
            f.rbtnNo.Checked = True : f.cbtnboxVid1.Checked = False : f.cbtnboxM.Checked = False : f.cbtnboxWHL.Checked = False
            f.cbtnboxEdit.Checked = False : f.cbtnboxAUTOSM.Checked = False : f.rbtnFull.Checked = True
            f.cbtnboxFGrafik.Checked = False : f.cbtnboxFRJ.Checked = False : f.cbtnboxFO.Checked = False : f.cbtnSV1.CheckState = CheckState.Unchecked
            f.cbtnboxNSmena.Checked = False : f.cbtnboxATP.Checked = False : f.rbtnTKd_A.Checked = True : f.cbtnboxTKd_S.Checked = False
            Raise(f, "OnActivated", EventArgs.Empty)
            Assert.Equal(saved, controls())
            Assert.True(f.btnT1.Checked And Not f.btnT1.Enabled)
            Assert.Equal("Также исключена дополнительная проверка двойной продолжительности между сменами", KZstring2)
        End Using
        Raise(f, "OnActivated", EventArgs.Empty)
        AUTO_SM = "0" : f.btnT1.Enabled = True
        Raise(f.RBtnMENU_EDIT, "OnClick", EventArgs.Empty)
    End Sub

    ''' <summary>Help (cbtnF1, btnHelp, F1's menu item), the labour-code text (btnTKI) and the calendar
    ''' program (btnCalL) are launched from the program folder as the code launches them; none of
    ''' them is in the sources, so the code's own message shows the launcher's error. The site
    ''' (btnWWW) needs a browser, which this machine has not: the code's "cannot connect" message.</summary>
    <Fact>
    Public Sub HelpDocumentsProgramsAndSiteAreLaunched()
        Dim f = Behind.OpenMainWindow()
        Assert.False(File.Exists(Prog("HELP.pdf")) Or File.Exists(Prog("TK_N197-FZ.pdf")) Or File.Exists(Prog("CalendarG+.exe")))
        Behind.Shown.Clear()
        Raise(f.cbtnF1, "OnClick", EventArgs.Empty)
        Raise(f.btnHelp, "OnClick", EventArgs.Empty)
        f.ПомощьToolStripMenuItem2.PerformClick()
        Raise(f.btnTKI, "OnMouseClick", New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0))
        Raise(f.btnCalL, "OnMouseClick", New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0))
        Raise(f.btnWWW, "OnClick", EventArgs.Empty)
        Assert.Equal(Enumerable.Repeat(": Cannot find the specified file", 5).Concat({"Проблема!: Не удалось соедениться с сервером!"}), Behind.Shown)
        Assert.Equal(Cursors.Default, f.Cursor)
    End Sub

    ''' <summary>The window is dragged by its title labels (here LabelNF1 on the file panel): a real
    ''' press, move and release of the left button on the X server move it by the pointer's
    ''' travel; while it fills the screen (cbtnMAX, bcl 1) it stays put.</summary>
    <Fact>
    Public Sub WindowIsDraggedByItsTitleLabels()
        Dim f = Behind.OpenMainWindow()
        Dim bounds = f.Bounds
        Raise(f.RBtnMENU_FILE, "OnMouseClick", New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0))
        Raise(f.btnFileInfo, "OnMouseClick", New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0))
        Dim drag = Function() As Point
                       Dim start = f.Location
                       Dim p = f.LabelNF1.PointToScreen(New Point(10, 5))
                       Dim hand As New Threading.Thread(Sub()
                                                            Dim x = XOpenDisplay(IntPtr.Zero)
                                                            XTestFakeMotionEvent(x, -1, p.X, p.Y, 0) : XFlush(x) : Threading.Thread.Sleep(200)
                                                            XTestFakeButtonEvent(x, 1, 1, 0) : XFlush(x) : Threading.Thread.Sleep(800)
                                                            For i = 1 To 10
                                                                XTestFakeMotionEvent(x, -1, p.X + 6 * i, p.Y + 4 * i, 0) : XFlush(x) : Threading.Thread.Sleep(30)
                                                            Next
                                                            Threading.Thread.Sleep(100)
                                                            XTestFakeButtonEvent(x, 1, 0, 0) : XFlush(x)
                                                            XCloseDisplay(x)
                                                        End Sub)
                       hand.Start()
                       Dim until = Now.AddSeconds(1)
                       While hand.IsAlive Or Now < until
                           Application.DoEvents() : Threading.Thread.Sleep(10)
                       End While
                       Return New Point(f.Left - start.X, f.Top - start.Y)
                   End Function
        Assert.Equal(New Point(60, 40), drag())
        Raise(f.cbtnMAX, "OnClick", EventArgs.Empty)
        Assert.Equal(Point.Empty, drag())
        Raise(f.cbtnMAX, "OnClick", EventArgs.Empty)
        f.Bounds = bounds
        f.btnBACK.PerformClick()
    End Sub

    ''' <summary>"Да" of a new schedule (cbtnNEW, in edit mode) opens it in a new window: the program
    ''' starts its own Grafik+.exe with "50-new" raised to 1 (the flag the new instance's start reads
    ''' to open an empty schedule) and puts it back to 0. Here the new instance gets no display, so
    ''' it ends before its licence check.</summary>
    <Fact>
    Public Sub NewScheduleInANewWindowStartsTheProgramAgain()
        Dim f = Behind.OpenMainWindow()
        Dim self = Process.GetCurrentProcess().Id
        Dim child = 0, seen As String = Nothing
        Dim watch As New Threading.Thread(Sub()
                                              Dim until = Now.AddSeconds(20)
                                              While child = 0 And Now < until
                                                  For Each d In Directory.GetDirectories("/proc").Where(Function(n) Path.GetFileName(n).All(AddressOf Char.IsDigit))
                                                      Try
                                                          Dim stat = File.ReadAllText(d & "/stat")
                                                          If stat.Substring(stat.LastIndexOf(")"c) + 2).Split(" "c)(1) = CStr(self) AndAlso File.ReadAllText(d & "/cmdline").Contains("Grafik+.exe") Then
                                                              seen = PRO_Reg_A("50-new") : child = CInt(Path.GetFileName(d))
                                                          End If
                                                      Catch ex As IOException
                                                      End Try
                                                  Next
                                              End While
                                          End Sub)
        Using New Kept({"reg:50-new"})
            Raise(f.cbtnEDIT, "OnClick", EventArgs.Empty)
            Dim display = Environment.GetEnvironmentVariable("DISPLAY")
            Environment.SetEnvironmentVariable("DISPLAY", Nothing)
            watch.Start()
            Behind.Answer = DialogResult.Yes : Behind.Shown.Clear()
            Try
                Raise(f.cbtnNEW, "OnClick", EventArgs.Empty)
            Finally
                Environment.SetEnvironmentVariable("DISPLAY", display)
            End Try
            watch.Join()
            Assert.NotEqual(0, child)
            Assert.Equal({"1", "0"}, {seen, PRO_Reg_A("50-new")})
            Assert.StartsWith("Создание нового графика: Сейчас будет создан новый график!", Behind.Shown.Single())
            Using p = Process.GetProcessById(child)
                If Not p.WaitForExit(20000) Then p.Kill()
            End Using
            Raise(f.cbtnEDIT, "OnClick", EventArgs.Empty)
        End Using
        Behind.Answer = DialogResult.OK
    End Sub

    ''' <summary>rbtnEND "Закрыть" closes the window through its close handler: with unsaved changes it
    ''' asks first, and Cancel keeps the window; No lets the close go on, and the geometry is stored
    ''' for the next start (the test then keeps the shared window open).</summary>
    <Fact>
    Public Sub CloseAsksForUnsavedChangesAndStoresTheGeometry()
        Dim f = Behind.OpenMainWindow()
        Dim names = {"29-WHXY2", "35-H", "36-W", "37-X", "38-Y"}
        Dim edcls = GetType(Form2).GetField("edcls", BindingFlags.NonPublic Or BindingFlags.Instance)
        Using New Kept(names.Select(Function(n) "reg:" & n).ToArray())
            Raise(f.RBtnMENU_FILE, "OnMouseClick", New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0))
            For Each n In names
                PRO_RegS_A(n, "-")
            Next
            edcls.SetValue(f, 1S)
            Behind.Answer = DialogResult.Cancel : Behind.Shown.Clear()
            Raise(f.rbtnEND, "OnMouseClick", New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0))
            Assert.True(f.Visible)
            Assert.Equal({"Программа Grafik+: График работы изменен." & vbLf & "Сохранить изменения?"}, Behind.Shown)
            Assert.Equal("-", PRO_Reg_A("35-H"))
            Dim reasons As New List(Of CloseReason)
            Dim keep As FormClosingEventHandler = Sub(o, e)
                                                      reasons.Add(e.CloseReason)
                                                      e.Cancel = True
                                                  End Sub
            AddHandler f.FormClosing, keep
            Behind.Answer = DialogResult.No
            Raise(f.rbtnEND, "OnMouseClick", New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0))
            RemoveHandler f.FormClosing, keep
            Assert.Equal(CloseReason.UserClosing, reasons.Single())
            Assert.Equal({"0", CStr(f.Height), CStr(f.Width), CStr(f.Left), CStr(f.Top)}, names.Select(Function(n) PRO_Reg_A(n)))
        End Using
        edcls.SetValue(f, 0S)
        Behind.Answer = DialogResult.OK
        f.btnBACK.PerformClick()
    End Sub

    Private Declare Function XOpenDisplay Lib "libX11.so.6" (name As IntPtr) As IntPtr
    Private Declare Function XFlush Lib "libX11.so.6" (display As IntPtr) As Integer
    Private Declare Function XCloseDisplay Lib "libX11.so.6" (display As IntPtr) As Integer
    Private Declare Function XTestFakeMotionEvent Lib "libXtst.so.6" (display As IntPtr, screen As Integer, x As Integer, y As Integer, delay As ULong) As Integer
    Private Declare Function XTestFakeButtonEvent Lib "libXtst.so.6" (display As IntPtr, button As UInteger, press As Integer, delay As ULong) As Integer

    Private Shared Function GData(name As String) As String
        Return Prog("GData", name)
    End Function

    Private Shared Function Prog(ParamArray parts As String()) As String
        Return Path.Combine({App.Application.Info.DirectoryPath}.Concat(parts).ToArray())
    End Function

    ' Puts back what a job changed: the named files (in GData, or a path below the program folder),
    ' registry values ("reg:name") and the given arrays.
    Private NotInheritable Class Kept
        Implements IDisposable
        Private ReadOnly files As New Dictionary(Of String, Byte())
        Private ReadOnly arrays As New Dictionary(Of Array, Array)
        Private ReadOnly values As New Dictionary(Of String, String)

        Sub New(names As String(), ParamArray keep As Array())
            For Each n In names.Where(Function(v) v.StartsWith("reg:"))
                values(n.Substring(4)) = PRO_Reg_A(n.Substring(4))
            Next
            For Each n In names.Where(Function(v) Not v.StartsWith("reg:"))
                Dim p = If(n.Contains("/"), Prog(n.Split("/"c)), GData(n))
                files(p) = If(File.Exists(p), File.ReadAllBytes(p), Nothing)
            Next
            For Each a In keep
                arrays(a) = CType(a.Clone(), Array)
            Next
        End Sub

        Sub Dispose() Implements IDisposable.Dispose
            For Each kv In files
                If kv.Value Is Nothing Then File.Delete(kv.Key) Else File.WriteAllBytes(kv.Key, kv.Value)
            Next
            For Each kv In arrays
                Array.Copy(kv.Value, kv.Key, kv.Key.Length)
            Next
            Using key = Microsoft.Win32.Registry.CurrentUser.CreateSubKey("Software\SampleVendor\GRpN\9.25")
                For Each kv In values
                    If kv.Value Is Nothing Then key.DeleteValue(kv.Key, False) Else key.SetValue(kv.Key, kv.Value)
                Next
            End Using
        End Sub
    End Class

    ' The main window's view of the data as kept.
    Private Shared Sub Refresh(f As Form2)
        f.DGV1_View()
        f.F_load()
        f.F_Load2()
    End Sub

    ' Starts the update-server stand-in on this machine's port 80 and waits until it serves. The
    ' port is one for all: while another run's server holds it, this one fails to bind and is
    ' started again.
    Private Shared Function StartUpdateServer(root As String) As Process
        Dim exe = Path.Combine(Path.GetDirectoryName(New Uri(GetType(DataJobsTests).Assembly.CodeBase).LocalPath), "UpdateServer.exe")
        For i = 1 To 60
            Dim p = Process.Start(New ProcessStartInfo("mono", """" & exe & """ """ & root & """") With {.UseShellExecute = False, .RedirectStandardOutput = True, .RedirectStandardError = True})
            If p.StandardOutput.ReadLine() IsNot Nothing Then Return p
            p.WaitForExit()
            p.Dispose()
            Threading.Thread.Sleep(1000)
        Next
        Throw New TimeoutException("port 80 stays busy")
    End Function
End Class
