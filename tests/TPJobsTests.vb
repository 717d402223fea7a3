Imports System.IO
Imports System.Reflection
Imports Xunit
Imports WindowsApplication1
Imports App = WindowsApplication1.My.MyProject

' The timesheet, labour-code and technological-process (ТП) jobs, each started from its control as
' the user starts it, behind the licence check. The month is March 2025 (31 days, the 1st a
' Saturday); the crew and the ТП base are made as the program's editors and writers keep them.
' The data files a test writes are put back as they were afterwards.
<Collection("UI")>
Public Class TPJobsTests
    Implements IDisposable

    Private ReadOnly f As Form2 = Behind.OpenMainWindow()
    Private Shared ReadOnly GData As String = Path.GetDirectoryName(GetType(Form2).Assembly.Location) & "\GData\"
    Private Shared ReadOnly Settings As String = "Software\SampleVendor\GRpN\" & GetType(Form2).Assembly.GetName().Version.ToString(2)
    ' What the jobs change, put back afterwards for the tests that follow: the data files, the
    ' arrays, the settings, the month shown and the mode.
    Private ReadOnly files As New Dictionary(Of String, Byte())
    Private ReadOnly arrays As Array() = {BD_U, BD_RU, GR, M_TP, TP, tpTXT_, RUTPTmp, yTPTmp, Y_TP, BD_UU, FD_NH, LRK}
    Private ReadOnly copies As Array() = arrays.Select(Function(a) CType(a.Clone(), Array)).ToArray()
    Private ReadOnly values As Dictionary(Of String, Object)
    Private ReadOnly kept As Integer() = {f.TSCBox_Year.SelectedIndex, f.TSCBox_Monht.SelectedIndex, iChoice, Cstate, pPL, oPtp, S, row, row1, col, col1}

    Sub New()
        For Each n In {"TPData.tdbx", "TYTPData.tdbx", "MyYTPData.tdbx", "32YTPData.tdbx", "UData.tdbx"}
            files(GData & n) = If(File.Exists(GData & n), File.ReadAllBytes(GData & n), Nothing)
        Next
        Using key = Microsoft.Win32.Registry.CurrentUser.CreateSubKey(Settings)
            values = key.GetValueNames().ToDictionary(Function(n) n, Function(n) key.GetValue(n))
        End Using
        Behind.Answer = DialogResult.OK
        Behind.Shown.Clear()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each p In files
            If p.Value Is Nothing Then File.Delete(p.Key) Else File.WriteAllBytes(p.Key, p.Value)
        Next
        For k = 0 To arrays.Length - 1
            Array.Copy(copies(k), arrays(k), arrays(k).Length)
        Next
        Using key = Microsoft.Win32.Registry.CurrentUser.CreateSubKey(Settings)
            For Each n In key.GetValueNames() : key.DeleteValue(n) : Next
            For Each v In values : key.SetValue(v.Key, v.Value) : Next
        End Using
        Cstate = kept(3) : pPL = CShort(kept(4)) : oPtp = CShort(kept(5)) : SM0 = 100
        S = CShort(kept(6)) : row = CShort(kept(7)) : row1 = CShort(kept(8)) : col = CShort(kept(9)) : col1 = CShort(kept(10))
        If iChoice <> kept(2) Then Raise(f.cbtnEDIT, "OnClick", EventArgs.Empty)
        f.TSCBox_Year.SelectedIndex = kept(0) : f.TSCBox_Monht.SelectedIndex = kept(1)
        f.DGV1_View()
        For r = 1 To Int(Val(BD_U(1, 13)))
            For d = 1 To LearnMonth(intMonth) : view_1(r, d) : MET2(r, d) : Next
        Next
        f.F_load() : f.F_Load2() : f.F_Load3(S)
        GetType(Form2).GetField("edcls", BindingFlags.NonPublic Or BindingFlags.Instance).SetValue(f, 0S)
    End Sub

    ' Every shift entered or deleted recounts the worker's hours (Rasthet) against the month's
    ' norm; the statistics, the dgv1 total, the Табель tab and the worker panel follow the click.
    <Fact>
    Public Sub TimesheetCountsHoursAgainstTheNormAfterEveryChange()
        Crew()
        ' 21 weekdays of 8-16: 168 day hours against a norm of 168.
        Assert.Equal(168.0F, GR(1, 32, 1))
        Assert.Equal(168.0F, GR(1, 32, 3))
        Assert.Equal(0.0F, GR(1, 32, 2))
        Assert.Equal(21.0F, GR(1, 33, 3))
        Assert.Equal(168.0F, GR(1, 50, 0))
        Assert.Equal(0.0F, GR(1, 36, 0))
        Assert.Equal(" 168", f.dgv1(32, 0).Value)
        ' One night 20-8 of worker 2 (from the 11th into the 12th): 4 day and 8 night hours.
        Raise(f.rbtn20_8, "OnMouseClick", Click())
        Enter(2, 11)
        Assert.Equal(12.0F, GR(2, 32, 1))
        Assert.Equal(4.0F, GR(2, 32, 3))
        Assert.Equal(8.0F, GR(2, 32, 2))
        Assert.Equal(1.0F, GR(2, 33, 2))
        ' A shift deleted on the 31st: 160 hours, 8 under the norm, flagged 1 as more than 6 short.
        Raise(f.rbtnDel, "OnMouseClick", Click())
        Enter(1, 31)
        Assert.Equal(160.0F, GR(1, 32, 1))
        Assert.Equal(1.0F, GR(1, 36, 0))
        Assert.Equal(" 160/-8", f.dgv1(32, 0).Value)
        Assert.Equal("160", f.L_OHr.Text)
        Assert.Equal("(-8)", f.L_Raznica.Text)
        Assert.Equal(Color.OrangeRed, f.L_Raznica.ForeColor)
        ' Statistics: the section's night shifts, and their difference from the workers' own counts.
        Assert.Equal({"1", "( 1)"}, {f.L_OUN.Text, f.L_RaznicaN.Text})
        ' A ПК day of worker 3 counts 8 hours beside the norm (GR(3, 33, 1)); the two ways F_Load3 takes
        ' to the balance agree, also when the section is recounted from the grid menu while worker 1
        ' is selected.
        Raise(f.rbtnOTUPK, "OnClick", EventArgs.Empty)
        Enter(3, 3)
        Assert.Equal(8.0F, GR(3, 33, 1))
        Cell(1, 4)
        Raise(f.ContextMenuSMENA, "OnItemClicked", New ToolStripItemClickedEventArgs(f.tsmiRaschet))
        Assert.False(f.Lab_rabt.Visible)
        ' The Табель tab for worker 1: hours per day, weekly blocks, running week and month.
        Dim t = f.DataGridView2
        Assert.Equal(5, t.Rows.Count)
        Assert.Equal({"E", "E", "8,0", "8,0"}, {t(1, 0).Value, t(2, 0).Value, t(3, 0).Value, t(4, 0).Value})
        Assert.Equal("40", t(8, 1).Value)
        Assert.Equal("40,0", t(7, 3).Value)
        Assert.Equal("160,0", t(28, 4).Value)
        Assert.Null(t(31, 4).Value)
        Assert.Equal(160.0, t(34, 0).Value)
        Assert.Equal(1, lra)
        ' Setting 19 hides the tab on the next activation and "0" brings it back.
        PRO_RegS_A("19-табель", "1")
        Raise(f, "OnActivated", EventArgs.Empty)
        Assert.False(f.TabControl3.TabPages.Contains(f.TabPage1))
        PRO_RegS_A("19-табель", "0")
        Raise(f, "OnActivated", EventArgs.Empty)
        Assert.True(f.TabControl3.TabPages.Contains(f.TabPage1))
        ' The worker panel shows the clicked worker and the photo named by the personnel number.
        Using b As New Bitmap(41, 53)
            b.Save(GData.Replace("\", "/") & "Photo/102.jpg", Imaging.ImageFormat.Jpeg)
        End Using
        Cell(2, 11)
        Assert.Equal("Данные работника #2", f.GroupBox_DR.Text)
        Assert.Equal({"Иванов2", "102", "обычная смена"}, {f.L_F.Text, f.L_TABN.Text, f.L_REZIM.Text})
        Assert.Equal(New Size(41, 53), f.PictureBox_1.Image.Size)
        Assert.Equal(New Size(41, 53), f.PictureBox1.Image.Size)
        File.Delete(GData & "Photo\102.jpg")
        Assert.Empty(Behind.Shown)
    End Sub

    ' The automatic checks report or refuse a shift that breaks the labour code; the full check
    ' (BtnTK) reports what the month holds; the mode chosen on Panel_TK_set and saved with the
    ' settings (registry 13/14/15) decides which of them speak, and the status-bar sign tells it.
    <Fact>
    Public Sub LabourCodeChecksReportViolationsInTheChosenMode()
        Crew()
        Dim week = "Grafik+: Нарушено требование трудового кодекса (продолжительность рабочей недели) у {0}Иванов3 И.И.   возможно 9 числа." & vbCrLf & "Удалите смену неудовлетваряющую требованию."
        Dim rest = "Grafik+: Нарушено требование трудового кодекса (продолжительность отдыха между сменами) у    Иванов2 И.И.   возможно 4 числа." & vbCrLf & "Удалите смену неудовлетваряющую требованию."
        Dim last = "Grafik+: Окончательная проверка остается за Вами." & vbCrLf & "Не забудте проверить переход с другого месяца."
        ' Mode 1. Weekdays of 8-16 break nothing.
        Raise(f.BtnTK, "OnMouseClick", Click())
        Assert.Equal({"Grafik+: Проверкой не обнаружено нарушений трудового кодекса" & vbCrLf & "Но окончательная проверка остается только за Вами."}, Behind.Shown)
        Behind.Shown.Clear()
        ' Two 8-20 shifts in a row leave 12 hours of rest, under twice the shift: reported.
        Raise(f.rbtn8_20, "OnMouseClick", Click())
        Enter(2, 3) : Enter(2, 4)
        Assert.Equal({"Предупреждение!: Нарушено требования трудового кодекса(продолжительность отдыха между сменами) у    Иванов2 И.И.   4 числа." & vbCrLf & "Попробуйте изменить смену неудовлетворяющую требованию."}, Behind.Shown)
        ' A seventh working day after the 3rd to the 8th is refused.
        Behind.Shown.Clear()
        Raise(f.rbtn8_16, "OnMouseClick", Click())
        For d = 3 To 9 : Enter(3, d) : Next
        Assert.Equal({"Grafik+: Данное действие нарушает требование трудового кодекса!"}, Behind.Shown)
        Assert.Equal(0.0F, GR(3, 9, 1))
        Behind.Shown.Clear()
        Raise(f.BtnTK, "OnMouseClick", Click())
        Assert.Equal({rest, last}, Behind.Shown)
        ' Mode 4: no automatic check. The seventh day goes in silently; the full check finds the week.
        Raise(f.cbtn_TK_set, "OnMouseClick", Click())
        Assert.True(f.Panel_TK_set.Visible)
        Raise(f.rbtnTKd_NO, "OnClick", EventArgs.Empty)
        Raise(f.btnSetSAVE, "OnClick", EventArgs.Empty)
        Assert.Equal({"1", "0", "0", "режим 4"}, {PRO_Reg_A("13-авт.проверка Т.К."), PRO_Reg_A("14-продолж.между сменами Т.К."), PRO_Reg_A("15-продолж.между дневными сменами Т.К."), f.TSSL_TK.ToolTipText})
        Behind.Shown.Clear()
        Enter(3, 9)
        Assert.Equal(8.0F, GR(3, 9, 1))
        Raise(f.BtnTK, "OnMouseClick", Click())
        Assert.Equal({String.Format(week, "  "), rest, String.Format(week, "   "), last}, Behind.Shown)
        ' Mode 2 with its box ticked: the rest after a long day shift is left out of the full check.
        Raise(f.rbtnTKd_D, "OnClick", EventArgs.Empty)
        f.cbtnboxTKd_D.Checked = True
        Raise(f.btnSetSAVE, "OnClick", EventArgs.Empty)
        Assert.Equal({"0", "0", "2", "режим 2"}, {PRO_Reg_A("13-авт.проверка Т.К."), PRO_Reg_A("14-продолж.между сменами Т.К."), PRO_Reg_A("15-продолж.между дневными сменами Т.К."), f.TSSL_TK.ToolTipText})
        Behind.Shown.Clear()
        Raise(f.BtnTK, "OnMouseClick", Click())
        Assert.Equal({String.Format(week, "  "), String.Format(week, "   "), last}, Behind.Shown)
        Behind.Shown.Clear()
        Raise(f.TSSL_TK, "OnMouseUp", Click())
        Assert.Equal({"Информация: Исключена автоматическая проверка двойной продолжительности между дневными сменами (режим 2)" & vbLf & "Также исключена дополнительная проверка двойной продолжительности между дневными сменами"}, Behind.Shown)
        ' Back to mode 1. btnTKI opens TK_N197-FZ.pdf from the program folder; here it is absent.
        Raise(f.rbtnTKd_A, "OnClick", EventArgs.Empty)
        Raise(f.btnSetSAVE, "OnClick", EventArgs.Empty)
        Assert.Equal({"0", "0", "0", "режим 1"}, {PRO_Reg_A("13-авт.проверка Т.К."), PRO_Reg_A("14-продолж.между сменами Т.К."), PRO_Reg_A("15-продолж.между дневными сменами Т.К."), f.TSSL_TK.ToolTipText})
        Raise(f.LCloseTK_set, "OnMouseClick", Click())
        Assert.False(f.Panel_TK_set.Visible)
        Behind.Shown.Clear()
        Raise(f.btnTKI, "OnMouseClick", Click())
        Assert.Equal({": Cannot find the specified file"}, Behind.Shown)
    End Sub

    ' Shift days of a worker without ТП, and ТП on days without a shift, are painted and
    ' listed; with neither, the list reads "все ОК!".
    <Fact>
    Public Sub TPAgainstShiftsListsTheDaysThatDoNotMatch()
        Crew() : Base()
        For d = 1 To 31
            If GR(1, d, 1) > 0 AndAlso d <> 10 Then Item(1, d, 1, 3)
        Next
        Raise(f.btnTPK1, "OnMouseClick", Click())
        Assert.Equal({"Отсутствует техпроцесс на запланированные смены, в следующие дни: Иванов1 - 10-го, " & vbLf & vbLf}, Behind.Shown)
        Assert.Equal(Color.Pink, f.dgv1(10, 0).Style.BackColor)
        Behind.Shown.Clear()
        Raise(f.btnC5, "OnMouseClick", Click())
        Assert.Equal({"Отсутствуют смены при запланированном техпроцессе, в следующие дни: все ОК!"}, Behind.Shown)
        ' ТП on worker 1's free Saturday the 8th and on worker 2's empty 4th.
        Item(1, 8, 1, 3) : Item(2, 4, 1, 0) : Item(1, 10, 1, 3)
        Behind.Shown.Clear()
        Raise(f.btnC5, "OnMouseClick", Click())
        Assert.Equal({"Отсутствуют смены при запланированном техпроцессе, в следующие дни: Иванов1 - 8-го, " & vbLf & vbLf & "Иванов2 - 4-го, " & vbLf & vbLf}, Behind.Shown)
        Assert.Equal({Color.Pink, Color.Pink}, {f.dgv1(8, 0).Style.BackColor, f.dgv1(4, 1).Style.BackColor})
        Behind.Shown.Clear()
        Raise(f.btnC4, "OnMouseClick", Click())
        Assert.Equal({"Отсутствует техпроцесс на запланированные смены, в следующие дни: все ОК!"}, Behind.Shown)
        Assert.NotEqual(Color.Pink, f.dgv1(10, 0).Style.BackColor)
    End Sub

    ' The yearly plan's items of the month, from the chosen periodicity level up, that no
    ' worker has on any day: listed in a message and on TabPage2.
    <Fact>
    Public Sub YearlyPlanCoverageListsTheUnplannedItems()
        Crew() : Base()
        Item(1, 3, 1, 0)
        Raise(f.btnC6, "OnMouseClick", Click())
        Raise(f.ContextMenuPLAN, "OnItemClicked", New ToolStripItemClickedEventArgs(f.tsmiPL1))
        f.ContextMenuPLAN.Close()
        Assert.Equal({"НЕ ВСЕ ПУНКТЫ ГОДОВОГО ТЕХПРОЦЕССА ЗАПЛАНИРОВАНЫ: пункт: 1.2 НЕ ЗАПЛАНИРОВАН" & vbCrLf & "пункт: 2.1 НЕ ЗАПЛАНИРОВАН" & vbCrLf}, Behind.Shown)
        Assert.True(f.tsmiPL1.Checked)
        Dim plan = f.DataGridView3
        Assert.Equal(2, plan.Rows.Count)
        Assert.Equal({"1.2", "ТПЛ. 34567", "1 раз в год", "Замена ламп", "НЕ ЗАПЛАНИРОВАН"}, Enumerable.Range(0, 5).Select(Function(c) CStr(plan(c, 0).Value)))
        Assert.Equal("2.1", plan(0, 1).Value)
        ' From "once a year" up only 1.2 (level 19) counts; once it is on a worker's day, all is planned.
        Behind.Shown.Clear()
        Raise(f.ContextMenuPLAN, "OnItemClicked", New ToolStripItemClickedEventArgs(f.tsmiPL4))
        Assert.Equal({"НЕ ВСЕ ПУНКТЫ ГОДОВОГО ТЕХПРОЦЕССА ЗАПЛАНИРОВАНЫ: пункт: 1.2 НЕ ЗАПЛАНИРОВАН" & vbCrLf}, Behind.Shown)
        Assert.Equal(1, plan.Rows.Count)
        Item(2, 4, 1, 1)
        Behind.Shown.Clear()
        Raise(f.btnTPK3, "OnMouseClick", Click())
        Raise(f.ContextMenuPLAN, "OnItemClicked", New ToolStripItemClickedEventArgs(f.tsmiPL4))
        f.ContextMenuPLAN.Close()
        Assert.Equal({"Годовой Техпроцесс запланирован: Хотя бы у одного работника запланировано!"}, Behind.Shown)
        Assert.Equal({"Хотя бы у одного работника запланировано", Color.LightGreen.ToArgb()}, {plan(3, 0).Value, plan(4, 0).Style.BackColor.ToArgb()})
        Assert.False(f.tsmiPL1.Checked)
    End Sub

    ' DataGridView1 lists the ТП of the selected day: one worker's, or all the selected
    ' workers'. The template box chooses the variant, whose yearly plan is read; with btnT1 the
    ' variant follows the clicked worker.
    <Fact>
    Public Sub DayTPListFollowsTheSelectionAndTheVariant()
        Crew() : Base()
        Item(1, 3, 1, 0) : Item(1, 3, 2, 2) : Item(2, 3, 1, 1)
        Cell(1, 3)
        Dim list = f.DataGridView1
        Assert.Equal(2, list.Rows.Count)
        Assert.Equal({"False", "3.3.", PO, "1.1", "ТПЛ. 12345, 23456 ТКЛ. 345", "1 раз в 3 месяца", "Иванов1 И.И.", "Проверка стрелок", "стр. 1", "", "ШЧ", "0"}, Enumerable.Range(0, 12).Select(Function(c) CStr(list(c, 0).Value)))
        Assert.Equal("2.1", list(3, 1).Value)
        f.dgv1(3, 1).Selected = True
        Raise(f.dgv1, "OnSelectionChanged", EventArgs.Empty)
        Assert.Equal({"1.1", "2.1", "1.2"}, list.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells(3).Value)))
        Assert.Equal("Иванов2 И.И.", list(6, 2).Value)
        ' A Ctrl+click on worker 2 (the mouse-down keeps the row in rowCeng) adds that worker's ТП
        ' to worker 1's list, in the same columns.
        Cell(1, 3)
        GetType(Form2).GetField("rowCeng", BindingFlags.NonPublic Or BindingFlags.Instance).SetValue(f, 2S)
        f.view_ListTP_CengAll()
        Assert.Equal({"False", "3.3.", "ЭП - №2 инструкция по Электропитанию устройств СЦБ", "1.2", "ТПЛ. 34567", "1 раз в год", "Иванов2 И.И.", "Замена ламп", "стр. 2", "", "ШЧ", "1"}, Enumerable.Range(0, 12).Select(Function(c) CStr(list(c, 2).Value)))
        ' "вариант 2" plans 2.2 for March, which nobody has; "базовый" plans 1.1, 1.2 and 2.1.
        Raise(f.ContextMenuPLAN, "OnItemClicked", New ToolStripItemClickedEventArgs(f.tsmiPL1))
        f.TSCB_KU.SelectedIndex = 1
        Raise(f.TSCB_KU, "OnSelectionChangeCommitted", EventArgs.Empty)
        Assert.Equal(32, Cstate)
        Assert.Equal({"", "1"}, {Y_TP(6, 3, 0, 1), Y_TP(6, 3, 3, 1)})
        Assert.Equal({"2.2"}, f.DataGridView3.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells(0).Value)))
        f.TSCB_KU.SelectedIndex = 0
        Raise(f.TSCB_KU, "OnSelectionChangeCommitted", EventArgs.Empty)
        Assert.Equal(31, Cstate)
        Assert.Equal({"1", ""}, {Y_TP(6, 3, 0, 1), Y_TP(6, 3, 3, 1)})
        ' Worker 2 works to template 31 + 1; worker 1 to the base one.
        BD_RU(2, 31) = "1"
        Raise(f.btnT1, "OnClick", EventArgs.Empty)
        Raise(f.btnT1, "OnMouseClick", Click())
        Assert.Equal(1S, avTP1)
        Cell(2, 4)
        Assert.Equal({"32", "вариант 2"}, {CStr(Cstate), f.TSCB_KU.SelectedItem})
        Cell(1, 4)
        Assert.Equal({"31", "базовый"}, {CStr(Cstate), f.TSCB_KU.SelectedItem})
        Raise(f.btnT1, "OnClick", EventArgs.Empty)
        Raise(f.btnT1, "OnMouseClick", Click())
        Assert.Equal(0S, avTP1)
        Assert.Equal({"Годовой Техпроцесс запланирован: Хотя бы у одного работника запланировано!"}, Behind.Shown)
    End Sub

    ' A tick in DataGridView1 opens Panel01 with the item's last date from the variant's
    ' yearly file; OK marks it done in M_TP and writes the chosen date to that file, "Отменить"
    ' clears both, closing the panel puts the tick back. A tick under another variant is refused.
    <Fact>
    Public Sub ConfirmingAnItemWritesItsDateToTheVariantsYearlyFile()
        Crew() : Base()
        Item(1, 3, 1, 0) : Item(1, 3, 2, 2)
        Cell(1, 3)
        Raise(f.DataGridView1, "OnCellContentClick", New DataGridViewCellEventArgs(0, 0))
        Assert.True(f.Panel01.Visible)
        Assert.Equal({"Последнее выполнение: ", "'базовый'", "изменения в техпроцессе - базовый"}, {f.LabelP01.Text, f.Label_Zagruz.Text, f.Label_kakoyTP.Text})
        Assert.Equal(New Date(2025, 3, 3), f.DateTimePicker1.Value)
        f.DateTimePicker1.Value = New Date(2025, 3, 5)
        Raise(f.BtnOKDate, "OnClick", EventArgs.Empty)
        Assert.False(f.Panel01.Visible)
        Assert.Equal({"1", "05.03.2025"}, {M_TP(1, 3, 1, 3), Y_TP(6, 3, 0, 6)})
        Assert.Equal(True, f.DataGridView1(0, 0).Value)
        Y_TP(6, 3, 0, 6) = ""
        NameTP = "MyYTPData.tdbx" : Open_My_TPYear()
        Assert.Equal("05.03.2025", Y_TP(6, 3, 0, 6))
        Raise(f.DataGridView1, "OnCellContentClick", New DataGridViewCellEventArgs(0, 0))
        Assert.Equal("Последнее выполнение: 05.03.2025", f.LabelP01.Text)
        Raise(f.BtnCancelDate, "OnClick", EventArgs.Empty)
        Assert.Equal({"", ""}, {M_TP(1, 3, 1, 3), Y_TP(6, 3, 0, 6)})
        Assert.Equal(False, f.DataGridView1(0, 0).Value)
        Y_TP(6, 3, 0, 6) = "x"
        Open_My_TPYear()
        Assert.Equal("", Y_TP(6, 3, 0, 6))
        ' The panel closed without a choice takes the click's tick back and leaves the plan.
        Raise(f.DataGridView1, "OnCellContentClick", New DataGridViewCellEventArgs(0, 1))
        f.DataGridView1(0, 1).Value = True
        Raise(f.BtnEXIT, "OnClick", EventArgs.Empty)
        Assert.Equal({"False", ""}, {CStr(f.DataGridView1(0, 1).Value), M_TP(1, 3, 2, 3)})
        ' Under "вариант 2" the base template's item is refused.
        f.TSCB_KU.SelectedIndex = 1
        Raise(f.TSCB_KU, "OnSelectionChangeCommitted", EventArgs.Empty)
        Raise(f.DataGridView1, "OnCellContentClick", New DataGridViewCellEventArgs(0, 0))
        Assert.Equal("изменения будут вноситься в техпроцесс - 'вариант 2', а нужно выбрать - 'базовый'", f.Label_kakoyTP.Text)
        Behind.Shown.Clear()
        Raise(f.BtnOKDate, "OnClick", EventArgs.Empty)
        Assert.Equal({"ВНИМАНИЕ!:  ОШИБКА: Выберите правильный техпроцесс"}, Behind.Shown)
        Assert.Equal("", M_TP(1, 3, 1, 3))
        Raise(f.LbtnCloseDTP, "OnMouseClick", Click())
        Assert.False(f.Panel01.Visible)
        f.TSCB_KU.SelectedIndex = 0
        Raise(f.TSCB_KU, "OnSelectionChangeCommitted", EventArgs.Empty)
    End Sub

    ' The ТП views of the month (btnC1), the selected day (btnC2) and the selected worker
    ' (btnC3) list the items of the schedule; their find button opens the search window and their
    ' print button the draft print's dialog.
    <Fact>
    Public Sub TPViewsListTheMonthTheDayAndTheWorker()
        Crew() : Base()
        Item(1, 3, 1, 0) : Item(1, 3, 2, 2) : Item(2, 4, 1, 1) : Item(1, 5, 1, 3)
        Cell(1, 3)
        Dim rows As New List(Of String)
        Dim view = Sub(button As Control, parts As Func(Of Form, Control()))
                       Behind.OnDialog = Sub(d)
                                             Dim c = parts(d)
                                             rows.AddRange(CType(c(0), DataGridView).Rows.Cast(Of DataGridViewRow).Select(Function(r) String.Join("|", Enumerable.Range(0, 12).Select(Function(k) CStr(r.Cells(k).Value)))))
                                             If c.Length > 2 Then
                                                 Raise(c(2), "OnClick", EventArgs.Empty)
                                                 rows.Add(App.Forms.D_Find.Visible.ToString())
                                                 App.Forms.D_Find.Close()
                                             End If
                                             Behind.OnDialog = Sub(p) rows.Add(PrintTests.Document(p).DocumentName)
                                             Raise(c(1), "OnClick", EventArgs.Empty)
                                         End Sub
                       Raise(button, "OnClick", EventArgs.Empty)
                   End Sub
        view(f.btnC1, Function(d) {CType(d, D_TPMonthV).DataGridViewM, CType(d, D_TPMonthV).btnMP, CType(d, D_TPMonthV).BtnFind})
        Assert.Equal({"001|03.03.|" & PO & "|1.1|ТПЛ. 12345, 23456 ТКЛ. 345|1 раз в 3 месяца|Иванов1 И.И.|ШЧ|Проверка стрелок|стр. 1||False",
                      "002|03.03.|" & PO & "|2.1|РКЛ. 45678|1 раз в 6 месяцев|Иванов1 И.И.|ШЧ|Осмотр кабеля|стр. 3||False",
                      "003|04.03.|ЭП - №2 инструкция по Электропитанию устройств СЦБ|1.2|ТПЛ. 34567|1 раз в год|Иванов2 И.И.|ШЧ|Замена ламп|стр. 2||False",
                      "004|05.03.|ТР - Текущие Работы|2.2|ОКЛ. 56789|1 раз в месяц|Иванов1 И.И.|ШЧ|Чистка контактов|стр. 4||False",
                      "True", "Черновая печать техпроцесса"}, rows)
        Dim items = Function() rows.Select(Function(r) If(r.Contains("|"), r.Split("|"c)(1) & " " & r.Split("|"c)(3), r)).ToArray()
        rows.Clear()
        view(f.btnC2, Function(d) {CType(d, D_TPDayV).DataGridViewD, CType(d, D_TPDayV).btnDP})
        Assert.Equal({"03.03. 1.1", "03.03. 2.1", "Черновая печать техпроцесса"}, items())
        rows.Clear()
        view(f.btnC3, Function(d) {CType(d, D_TPPersonV).DataGridViewO, CType(d, D_TPPersonV).btnOP})
        Assert.Equal({"03.03. 1.1", "03.03. 2.1", "05.03. 2.2", "Черновая печать техпроцесса"}, items())
        Assert.Empty(Behind.Shown)

        ' An item handed to another worker (field 8) is neither listed nor marked by the search,
        ' also when it is the first of the month.
        Item(1, 2, 1, 0) : M_TP(1, 2, 1, 8) = "2" : sFind = "1.1" : nFind = 0 : TIi = "все"
        rows.Clear()
        view(f.btnC1, Function(d) {CType(d, D_TPMonthV).DataGridViewM, CType(d, D_TPMonthV).btnMP})
        Assert.Equal({"03.03. 1.1", "03.03. 2.1", "04.03. 1.2", "05.03. 2.2", "Черновая печать техпроцесса"}, items())
        rows.Clear()
        view(f.btnC3, Function(d) {CType(d, D_TPPersonV).DataGridViewO, CType(d, D_TPPersonV).btnOP})
        Assert.Equal({"03.03. 1.1", "03.03. 2.1", "05.03. 2.2", "Черновая печать техпроцесса"}, items())
        sFind = "-1"
    End Sub

    ' The quick search marks the days whose ТП holds the item (ИТО mode) or the document
    ' number (ТД mode, btnT2) in pink and keeps the list; btnT3 clears it. "Расширенный Поиск"
    ' (btnFind) does the same from its first tab, and its other two tabs list the month's planned
    ' items and all items, from which a chosen one is found.
    <Fact>
    Public Sub FindingAnItemMarksTheDaysThatHoldIt()
        Crew() : Base()
        Item(1, 3, 1, 0) : Item(1, 3, 2, 2) : Item(2, 4, 1, 0)
        Cell(1, 3)
        Dim pink = Function() Enumerable.Range(0, 3).SelectMany(Function(r) Enumerable.Range(1, 31).Where(Function(d) f.dgv1(d, r).Style.BackColor = Color.DeepPink).Select(Function(d) (r + 1) & "." & d)).ToArray()
        f.findText.Text = "1.1"
        Raise(f.btnT4, "OnMouseClick", Click())
        Assert.Equal({"1.3", "2.4"}, pink())
        Assert.Equal("Иванов1 - 3-го, Иванов2 - 4-го, ", fFind)
        Assert.Equal(Color.LightPink, f.DataGridView1.Rows(0).DefaultCellStyle.BackColor)
        ' The work-type box narrows the item search: 1.1 is of type ПО, not ЭП.
        f.CBin.SelectedIndex = 2
        Raise(f.btnT4, "OnMouseClick", Click())
        Assert.Empty(pink())
        f.CBin.SelectedIndex = 1
        Raise(f.btnT4, "OnMouseClick", Click())
        Assert.Equal({"1.3", "2.4"}, pink())
        f.CBin.SelectedIndex = 0
        f.findText.Text = "11"
        Raise(f.btnT4, "OnMouseClick", Click())
        Assert.Equal({"ERROR!: неправильно введен номер пункта техпроцесса"}, Behind.Shown)
        Raise(f.btnT2, "OnClick", EventArgs.Empty)
        Raise(f.btnT2, "OnMouseClick", Click())
        Assert.Equal({"TД", "False"}, {f.btnT2.Text, f.CBin.Enabled.ToString()})
        f.findText.Text = "45678"
        Raise(f.btnT4, "OnMouseClick", Click())
        Assert.Equal({"1.3"}, pink())
        Raise(f.btnT3, "OnMouseClick", Click())
        Assert.Empty(pink())
        Assert.Equal({"-1", "", ""}, {sFind, fFind, f.findText.Text})
        Raise(f.btnT2, "OnClick", EventArgs.Empty)
        Raise(f.btnT2, "OnMouseClick", Click())
        Assert.Equal("ИТО", f.btnT2.Text)
        ' Расширенный Поиск.
        Raise(f.btnFind, "OnClick", EventArgs.Empty)
        Dim w = App.Forms.D_Find
        w.RBtn1.Checked = True
        w.TextBox1.Text = "1.1"
        Raise(w.Button1, "OnClick", EventArgs.Empty)
        Assert.Equal("Пункт - 1.1 найден у...     " & vbCrLf & "Иванов1 - 3-го, Иванов2 - 4-го, ", w.TextBox2.Text)
        Assert.Equal({"1.3", "2.4"}, pink())
        Raise(w.TabPage2, "OnEnter", EventArgs.Empty)
        Assert.Equal({"1.1", "1.2", "2.1"}, w.dgvF.Rows.Cast(Of DataGridViewRow).Where(Function(r) r.Visible AndAlso Not r.IsNewRow).Select(Function(r) CStr(r.Cells(2).Value)))
        Assert.Equal("Запланированный на " & MonthName(3) & " 2025 техпроцесс  Всего:  3 пунктов", w.lblTFind.Text)
        Raise(w.TabPage3, "OnEnter", EventArgs.Empty)
        Assert.Equal({"1.1", "1.2", "2.1", "2.2"}, w.dgvF2.Rows.Cast(Of DataGridViewRow).Where(Function(r) Not r.IsNewRow).Select(Function(r) CStr(r.Cells(2).Value)))
        Assert.Equal("Всего пунктов техпроцесса в  2025 году:  4", w.Label1.Text)
        Raise(w.dgvF2, "OnCellMouseUp", New DataGridViewCellMouseEventArgs(0, 2, 2, 2, Click()))
        Raise(w.btnTFind2, "OnClick", EventArgs.Empty)
        Assert.Equal({"Пункт - 2.1 найден у...     " & vbCrLf & "Иванов1 - 3-го, ", "2.1"}, {w.TextBox2.Text, w.TextBox1.Text})
        Assert.Equal({"1.3"}, pink())
        Raise(w.Button2, "OnClick", EventArgs.Empty)
        Assert.False(w.Visible)
        Assert.Empty(pink())
        ' A vacancy's days are not searched.
        BD_RU(2, 1) = "вакансия"
        f.findText.Text = "1.1"
        Raise(f.btnT4, "OnMouseClick", Click())
        Assert.Equal({"1.3"}, pink())
        Assert.Equal("Иванов1 - 3-го, ", fFind)
    End Sub

    ' The ТП variants and the workers with a ТП of their own, set in btnKolTP's dialog
    ' (D_TPU), are written to TYTPData.tdbx and listed in the template box.
    <Fact>
    Public Sub VariantsAndOwnTPsAreWrittenToTheTemplateFile()
        Crew() : Base()
        Dim shown As String() = Nothing
        Behind.OnDialog = Sub(d)
                              Dim u = CType(d, D_TPU)
                              shown = {u.TextBox1.Text, u.TextBox2.Text, u.cb2.Checked.ToString(), u.cb3.Checked.ToString(), String.Join(";", u.CLB.Items.Cast(Of String))}
                              u.cb3.Checked = True : u.TextBox3.Text = "вариант 3"
                              u.CLB.SetItemChecked(2, True) : u.CLB.SelectedIndex = 2
                              Raise(u.OK_Button, "OnClick", EventArgs.Empty)
                          End Sub
        Raise(f.btnKolTP, "OnMouseClick", Click())
        Assert.Equal({"базовый", "вариант 2", "True", "False", "Иванов1 И.И. ст. 1 1;Иванов2 И.И. ст. 2 2;Иванов3 И.И. ст. 3 3"}, shown)
        Dim table = Function() {RUTPTmp(31, 2), RUTPTmp(32, 2), RUTPTmp(33, 1), RUTPTmp(33, 2), RUTPTmp(40, 1), RUTPTmp(40, 2), RUTPTmp(3, 1), RUTPTmp(3, 2)}
        Dim expected = {"базовый", "вариант 2", "1", "вариант 3", " 3", " 1", "1", "Иванов3 И.И. ст. 3 3"}
        Assert.Equal(expected, table())
        Assert.Equal({"базовый", "вариант 2", "вариант 3", "Иванов3 И.И. ст. 3 3"}, f.TSCB_KU.Items.Cast(Of String))
        Assert.True(f.btnT1.Enabled)
        Array.Clear(RUTPTmp, 0, RUTPTmp.Length)
        Open_My_TPT()
        Assert.Equal(expected, table())
        Assert.Empty(Behind.Shown)
    End Sub

    ' The template editor (btnTempTP → D_TPTemp) ticks the items a template keeps for the
    ' year (and the years after it) and rewrites an item's ТД text from the numbers of its sections;
    ' OK writes both to TYTPData.tdbx, and the day list shows the new ТД text.
    <Fact>
    Public Sub TemplateEditorSavesTheTicksAndTheTDText()
        Crew() : Base()
        Item(1, 3, 1, 0)
        Dim seen As New List(Of String)
        Behind.OnDialog = Sub(d)
                              Dim t = CType(d, D_TPTemp)
                              Dim g = t.dgvT
                              seen.Add(String.Join(";", g.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells(2).Value))) & " " & t.Label2.Text & " " & CStr(t.CboxY.SelectedItem) & " " & CStr(t.TSCB_KU.SelectedItem))
                              ' Untick 1.2 (row 3).
                              Raise(g, "OnCellMouseClick", New DataGridViewCellMouseEventArgs(7, 3, 2, 2, Click()))
                              g(7, 3).Value = False
                              seen.Add(t.Label2.Text)
                              ' The year's ticks repeated for the years after it.
                              Raise(t.BtnP, "OnClick", EventArgs.Empty)
                              ' The ТД of 1.1 (row 1) cut to its second ТПЛ number.
                              Raise(g, "OnCellMouseClick", New DataGridViewCellMouseEventArgs(3, 1, 2, 2, Click()))
                              Raise(t.Button2, "OnClick", EventArgs.Empty)
                              seen.Add(String.Join(",", t.ListBox1.Items.Cast(Of String)) & " " & String.Join(",", t.ListBox2.Items.Cast(Of String)) & " " & t.Label7.Text)
                              t.ListBox1.SelectedIndex = 1
                              Raise(t.BtnTPL_, "OnClick", EventArgs.Empty)
                              Raise(t.Btn_Stroka, "OnClick", EventArgs.Empty)
                              Raise(t.Button13, "OnClick", EventArgs.Empty)
                              seen.Add(CStr(g(3, 1).Value) & " " & CStr(g(9, 1).Value) & " " & t.Panel1.Visible.ToString())
                              Raise(t.OK_Button, "OnClick", EventArgs.Empty)
                          End Sub
        Raise(f.btnTempTP, "OnMouseClick", Click())
        Assert.Equal({"2.2;1.1;2.1;1.2 Из  4 пунктов техпроцесса отмечено  4 2025 базовый",
                      "Из  4 пунктов техпроцесса отмечено  3",
                      "12345,23456 345 1.1 - Проверка стрелок",
                      "ТПЛ. 23456 True False"}, seen)
        Dim saved = Function() {CStr(yTPTmp(31, 6, 0)), CStr(yTPTmp(31, 6, 1)), CStr(yTPTmp(31, 10, 1)), CStr(yTPTmp(31, 5, 1)), tpTXT_(0, 0), tpTXT_(1, 0) & ""}
        Assert.Equal({"0", "1", "1", "0", "ТПЛ. 23456", ""}, saved())
        Array.Clear(yTPTmp, 0, yTPTmp.Length)
        Array.Clear(tpTXT_, 0, tpTXT_.Length)
        Open_My_TPT()
        Assert.Equal({"0", "1", "1", "0", "ТПЛ. 23456", ""}, saved())
        Cell(1, 3)
        Assert.Equal("ТПЛ. 23456", f.DataGridView1(4, 0).Value)
        Assert.Empty(Behind.Shown)
    End Sub

    ' The device and station base (btnBasaUstr → D_BUstr): added, moved, renamed and
    ' deleted entries are written to UData.tdbx and read back.
    <Fact>
    Public Sub DeviceBaseIsWrittenAndReadBack()
        Array.Clear(BD_UU, 0, BD_UU.Length)
        Dim lists As String() = Nothing
        Behind.OnDialog = Sub(d)
                              Dim b = CType(d, D_BUstr)
                              For Each n In {"ЭЦ-12", "АБТЦ", "КТСМ"}
                                  b.Text1.Text = n : Raise(b.BtnAdd, "OnClick", EventArgs.Empty)
                              Next
                              b.ListBox1.SelectedIndex = 1 : Raise(b.BtnUp, "OnClick", EventArgs.Empty)
                              b.ListBox1.SelectedIndex = 1 : b.Text1.Text = "ЭЦ-14" : Raise(b.BtnEd, "OnClick", EventArgs.Empty)
                              b.ListBox1.SelectedIndex = 2 : Raise(b.BtnDel, "OnClick", EventArgs.Empty)
                              b.Text2.Text = "ст. Южная" : Raise(b.BtnAdd2, "OnClick", EventArgs.Empty)
                              lists = {String.Join(";", b.ListBox1.Items.Cast(Of String)), String.Join(";", b.ListBox2.Items.Cast(Of String))}
                              Raise(b.OK_Button, "OnClick", EventArgs.Empty)
                          End Sub
        Raise(f.btnBasaUstr, "OnMouseClick", Click())
        Assert.Equal({"АБТЦ;ЭЦ-14", "ст. Южная"}, lists)
        Array.Clear(BD_UU, 0, BD_UU.Length)
        Load_UU()
        Assert.Equal({"АБТЦ", "ЭЦ-14", "", "ст. Южная", ""}, {BD_UU(0), BD_UU(1), BD_UU(2), BD_UU(900), BD_UU(901)})
        Assert.Equal("9.22", File.ReadLines(GData & "UData.tdbx").First())
        Assert.Empty(Behind.Shown)
    End Sub

    ' btnWarmTP reads the base ТП list again from TPData.tdbx.
    <Fact>
    Public Sub ReloadingTheBaseListReadsTPData()
        Base()
        TP(4, 0) = "10" : TP(4, 1) = "5" : TP(4, 2) = "3.1" : TP(4, 4) = "1 раз в месяц" : TP(4, 5) = "Смазка"
        Write_TP()
        For k = 0 To 32 : TP(4, k) = Nothing : Next
        oPtp = 4
        Raise(f.btnWarmTP, "OnClick", EventArgs.Empty)
        Assert.Equal({"3.1", "Смазка"}, {TP(4, 2), TP(4, 5)})
        Assert.Equal(5S, oPtp)
        Assert.Empty(Behind.Shown)
    End Sub

    Private Const PO As String = "ПО - №1 инструкция по Планированию и Организации технического обслуживания устройств СЦБ"

    ' The ТП base as the program's writers keep it: four items in TPData.tdbx (Write_TP, read back by
    ' Load_TP as at a start), the templates "базовый" (31) and "вариант 2" (32) in TYTPData.tdbx
    ' (Write_My_TPT), and the yearly plans of March 2025 (Write_My_TPYear): 1.1, 1.2 and 2.1 in
    ' the base template's MyYTPData.tdbx, 2.2 in 32YTPData.tdbx. The template box lists both.
    Private Sub Base()
        Dim items = {
            {"13", "1", "1.1", "ТПЛ. 12345, 23456 ТКЛ. 345", "1 раз в 3 месяца", "Проверка стрелок", "2", "", PO},
            {"19", "2", "1.2", "ТПЛ. 34567", "1 раз в год", "Замена ламп", "1", "", "ЭП - №2 инструкция по Электропитанию устройств СЦБ"},
            {"15", "3", "2.1", "РКЛ. 45678", "1 раз в 6 месяцев", "Осмотр кабеля", "1", "", PO},
            {"10", "4", "2.2", "ОКЛ. 56789", "1 раз в месяц", "Чистка контактов", "0,5", "", "ТР - Текущие Работы"}}
        For p = 0 To 1024
            For k = 0 To 32
                TP(p, k) = If(p < 4 AndAlso k < 9, items(p, k), Nothing)
            Next
            For k = 0 To 3 : tpTXT_(p, k) = Nothing : Next
        Next
        Write_TP() : Load_TP()
        For i = 0 To 40
            For k = 0 To 10 : RUTPTmp(i, k) = Nothing : Next
        Next
        RUTPTmp(31, 1) = "1" : RUTPTmp(31, 2) = "базовый" : RUTPTmp(32, 1) = "1" : RUTPTmp(32, 2) = "вариант 2"
        RUTPTmp(40, 1) = " 2" : RUTPTmp(40, 2) = " 0"
        Array.Clear(yTPTmp, 0, yTPTmp.Length)
        Write_My_TPT()
        For Each v In {New With {.Name = "32YTPData.tdbx", .Items = {3}}, New With {.Name = "MyYTPData.tdbx", .Items = {0, 1, 2}}}
            For p = 0 To 1024
                For k = 0 To 32 : Y_TP(6, 3, p, k) = Nothing : Next
            Next
            For Each p In v.Items : Y_TP(6, 3, p, 1) = "1" : Next
            NameTP = v.Name : Write_My_TPYear()
        Next
        f.F_load()
        Cstate = 31
    End Sub

    ' An item of the ТП base (row p) in slot n of worker r's day d, as the day ТП editor (D_TPMonth)
    ' stores it: the row number from 1, the devices and the base template (31).
    Private Shared Sub Item(r As Integer, d As Integer, n As Integer, p As Integer)
        M_TP(r, d, n, 1) = CStr(p + 1) : M_TP(r, d, n, 2) = "стр. " & (p + 1) : M_TP(r, d, n, 6) = "31"
    End Sub

    ' A crew of three for March 2025 as the staff editor keeps it (names in BD_RU(i, 1), the count in
    ' BD_U(1, 13)) with a norm of 168 hours, the month chosen in the year and month boxes, an empty
    ' schedule in edit mode; then day shifts 8-16 entered on the weekdays of worker 1 with the shift
    ' button and a double-click on each day.
    Private Sub Crew()
        BD_U(1, 13) = "3" : BD_U(1, 12) = "ШЧ-1"
        For i = 1 To 3
            For k = 0 To 300 : BD_RU(i, k) = "" : Next
            BD_RU(i, 0) = CStr(i) : BD_RU(i, 1) = "Иванов" & i & " И.И." : BD_RU(i, 2) = "Иванов" & i
            BD_RU(i, 5) = "10" & i : BD_RU(i, 21) = "0" : BD_RU(i, 22) = "8" : BD_RU(i, 23) = "0"
            BD_RU(i, 39) = CStr(i) : BD_RU(i, 40) = "ст. " & i
        Next
        FD_NH(6, 3, 0) = "168" : FD_NH(6, 3, 1) = "168"
        NULL_Grafic() : NULL_GrTP()
        f.DGV1_View()
        If iChoice = 0 Then Raise(f.cbtnEDIT, "OnClick", EventArgs.Empty)
        f.TSCBox_Year.SelectedIndex = 6
        f.TSCBox_Monht.SelectedIndex = 2
        f.DGV1_View()
        Raise(f.rbtn8_16, "OnMouseClick", Click())
        For d = 1 To 31
            If New Date(2025, 3, d).DayOfWeek Mod 6 <> 0 Then Enter(1, d)
        Next
    End Sub

    ' A click on the grid cell of worker r (from 1), day d.
    Private Sub Cell(r As Integer, d As Integer)
        f.dgv1.CurrentCell = f.dgv1(d, r - 1)
        Raise(f.dgv1, "OnCellMouseDown", New DataGridViewCellMouseEventArgs(d, r - 1, 2, 2, Click()))
    End Sub

    ' The chosen shift entered on day d of worker r with a double-click.
    Private Sub Enter(r As Integer, d As Integer)
        Cell(r, d)
        Raise(f.dgv1, "OnDoubleClick", EventArgs.Empty)
    End Sub

    Private Shared Function Click() As MouseEventArgs
        Return New MouseEventArgs(MouseButtons.Left, 1, 2, 2, 0)
    End Function
End Class
