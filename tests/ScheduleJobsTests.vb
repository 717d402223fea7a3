Imports System.IO
Imports System.Reflection
Imports Xunit
Imports WindowsApplication1

' The schedule jobs of the main window, each started from its control as the user starts it,
' behind the licence check: events are raised through the controls' own On... methods, message
' boxes are answered by Behind, and the values checked are those the program computes (GR, M_TP,
' LRK, the totals). March 2025 (31 days, starts on a Saturday) is the month worked on. After each
' test the window is put back as a first start leaves it, for the other tests that open it.
<Collection("UI")>
Public Class ScheduleJobsTests
    Implements IDisposable

    Private ReadOnly f As Form2 = Behind.OpenMainWindow()
    Private ReadOnly dir As String = WindowsApplication1.My.MyProject.Application.Info.DirectoryPath & "/"
    Private ReadOnly files As New Dictionary(Of String, Byte())

    Public Sub New()
        Behind.Shown.Clear()
        For Each n In {"GData/FDRData.tdbx", "GData/FData.tdbx", "GData/KTData.tdbx"}
            files(n) = File.ReadAllBytes(dir & n)
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Behind.Answer = DialogResult.OK : Behind.OnDialog = Nothing
        For Each k In files
            File.WriteAllBytes(dir & k.Key, k.Value)
        Next
        For Each g In Directory.GetFiles(dir & "графики", "*.grfx")
            File.Delete(g)
        Next
        sSer10 = Nothing : demoR = 0 : AUTO_SM = "" : chTmp = 0 : chBYTP = 0 : setPBD = 0
        If f.Width <> 1030 Then f.Width = 1030
        ' As Form2_Load does after a first start: the data, the view, the grid, the month boxes.
        Load_MyFirstData() : Open_BaseData() : Load_MyHoliday() : Load_MyNHData() : open_km_tr() : MET_Tb(0) = "< пустое значение >"
        f.rbtnVid2.Checked = True : iVID = 0 : f.vidGrafik()
        NULL_Grafic() : NULL_ClipGr() : Array.Clear(LRK, 0, LRK.Length) : Array.Clear(SKLZ, 0, SKLZ.Length)
        f.cl = 0 : f.clDo = 0 : f.clReDo = 0 : S = 1 : col1 = 0 : row1 = 0 : sog = 0
        Dim nextMonth = Today.AddMonths(1)
        intMonth = CUShort(nextMonth.Month) : strMonth = Str(intMonth) : intYear = CUShort(nextMonth.Year) : strYear = Str(intYear)
        f.DGV1_View()
        f.TSCBox_Year.SelectedIndex = nextMonth.Year - 2019
        f.TSCBox_Monht.SelectedIndex = nextMonth.Month - 1
        f.F_load() : f.F_Load2() : f.F_Load3(1)
        ' View mode last: Mono's combo boxes refuse a selection while disabled.
        If iChoice = 1 Then Raise(f.cbtnEDIT, "OnClick", EventArgs.Empty)
    End Sub

    Private Shared Function Mouse(Optional b As MouseButtons = MouseButtons.Left) As MouseEventArgs
        Return New MouseEventArgs(b, 1, 5, 5, 0)
    End Function

    Private Sub Press(c As Control)
        Raise(c, "OnMouseClick", Mouse())
    End Sub

    ' A key pressed in the grid, through the window's shortcut handling.
    Private Sub Key(k As Keys)
        Dim m As New Message With {.Msg = &H100, .HWnd = f.dgv1.Handle, .WParam = CType(CInt(k And Keys.KeyCode), IntPtr)}
        GetType(Control).GetMethod("ProcessCmdKey", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f.dgv1, New Object() {m, k})
    End Sub

    ' A click on the grid cell of worker r (from 1), day d.
    Private Sub Cell(r As Integer, d As Integer, Optional b As MouseButtons = MouseButtons.Left)
        f.dgv1.CurrentCell = f.dgv1.Rows(r - 1).Cells(d)
        Raise(f.dgv1, "OnCellMouseDown", New DataGridViewCellMouseEventArgs(d, r - 1, 5, 5, Mouse(b)))
    End Sub

    ' Double-click on day d of worker r with the shift chosen by button sm.
    Private Sub Enter(sm As Control, r As Integer, d As Integer)
        Press(sm)
        Cell(r, d)
        Raise(f.dgv1, "OnDoubleClick", EventArgs.Empty)
    End Sub

    ' Days d1..d2 of worker r selected by dragging the mouse over them.
    Private Sub Days(r As Integer, d1 As Integer, d2 As Integer)
        Cell(r, d1)
        For d = d1 To d2
            f.dgv1.Rows(r - 1).Cells(d).Selected = True
        Next
        Raise(f.dgv1, "OnSelectionChanged", EventArgs.Empty)
    End Sub

    Private Shared Sub Item(strip As ToolStrip, index As Integer)
        Raise(strip, "OnItemClicked", New ToolStripItemClickedEventArgs(strip.Items(index)))
    End Sub

    ' Start, end and evening-start hours of a day: GR slots 1, 2 and 3.
    Private Shared Function Day(r As Integer, d As Integer) As String
        Return GR(r, d, 1) & "/" & GR(r, d, 2) & "/" & GR(r, d, 3)
    End Function

    Private Shared Sub Shown(text As String)
        Assert.True(Behind.Shown.Any(Function(s) s.Contains(text)), text & " not in: " & String.Join(" | ", Behind.Shown))
    End Sub

    ' The section's staff as the staff editor keeps it (names in BD_RU(i, 1), roles in
    ' BD_RU(i, 10), the count in BD_U(1, 13)); an empty schedule of March 2025, in edit mode.
    Private Sub Staff(ParamArray names() As String)
        BD_U(1, 12) = "Тест" : BD_U(1, 13) = CStr(names.Length)
        For i = 1 To names.Length
            BD_RU(i, 1) = names(i - 1) : BD_RU(i, 2) = names(i - 1) : BD_RU(i, 10) = "ШН" : BD_RU(i, 21) = "0" : BD_RU(i, 23) = "0"
        Next
        If iChoice = 0 Then Raise(f.cbtnEDIT, "OnClick", EventArgs.Empty)
        f.TSCBox_Year.SelectedIndex = 2025 - 2019
        f.TSCBox_Monht.SelectedIndex = 3 - 1
        NULL_Grafic() : NULL_ClipGr() : f.cl = 0 : f.clDo = 0 : f.clReDo = 0
        f.DGV1_View()
    End Sub

    Friend Shared Iterator Function All(c As Control) As IEnumerable(Of Control)
        Yield c
        For Each k As Control In c.Controls
            For Each x In All(k)
                Yield x
            Next
        Next
    End Function

    ' Answers the next open or save dialog as the user does: types the file name, presses the button.
    Friend Shared Sub Pick(path As String)
        Behind.OnDialog = Sub(d As Form)
                              All(d).OfType(Of ComboBox)().First(Function(c) c.GetType() = GetType(ComboBox) AndAlso c.DropDownStyle = ComboBoxStyle.DropDown).Text = path
                              All(d).OfType(Of Button)().First(Function(b) b.Text = "Open" OrElse b.Text = "Save").PerformClick()
                          End Sub
    End Sub

    <Fact>
    Public Sub NewScheduleIsBuiltFromTheBaseDataForTheChosenMonth()
        ' A first start: no staff yet; edit mode (F2), then "Нет" lays an empty grid.
        Key(Keys.F2)
        Behind.Answer = DialogResult.No
        Raise(f.cbtnNEW, "OnClick", EventArgs.Empty)
        Assert.Equal(1, f.dgv1.Rows.Count)
        Assert.Equal("0", BD_U(1, 13))

        Staff("Иванов", "Петров", "Сидоров")
        BD_RU(2, 51) = "СКЛЗ" : BD_RU(2, 56) = "2" : SKLZ(6, 3, 2) = "12"
        Write_BaseData() : Write_MyFirstData()
        AUTO_SM = "1"
        Enter(f.rbtn8_17, 1, 9)
        LRK(3) = 1

        ' "Отмена" keeps the schedule.
        Behind.Answer = DialogResult.Cancel
        Raise(f.cbtnNEW, "OnClick", EventArgs.Empty)
        Assert.Equal("8/17/0", Day(1, 9))

        ' "Нет" rebuilds it in this window: the base staff, an empty grid, the СКЛЗ rotation laid
        ' by "42-автоустановка смены", no undo history.
        Behind.Answer = DialogResult.No
        Raise(f.cbtnNEW, "OnClick", EventArgs.Empty)
        Shown("Сейчас будет создан новый график!")
        Assert.Equal(3, f.dgv1.Rows.Count)
        Assert.Equal("0/0/0", Day(1, 9))
        Assert.Equal(0, LRK(3))
        Assert.Equal({"8/20/0", "0/0/20", "-8/0/0", "0/0/0", "8/20/0"}, Enumerable.Range(1, 5).Select(Function(d) Day(2, d)))
        Assert.Equal(192.0F, GR(2, 32, 1))
        Assert.Equal(0, f.cl)
        Assert.False(f.cbtnRe.Enabled)
        Assert.Equal(0, sog)

        ' The backstage "Новый" does the same, also when the base has more workers than the grid
        ' shows.
        Staff("Иванов")
        Behind.Shown.Clear()
        Raise(f.btnFileNew, "OnMouseClick", Mouse())
        Assert.Equal(3, f.dgv1.Rows.Count)
        Assert.Equal("8/20/0", Day(2, 1))
        Assert.DoesNotContain(Behind.Shown, Function(m) m.Contains("Ошибка"))
    End Sub

    <Fact>
    Public Sub OpenReadsAScheduleFileBack()
        Staff("Иванов", "Петров")
        Enter(f.rbtn8_17, 2, 7)
        Dim path = dir & "графики/open.grfx"
        NameFiGr = path
        Write_MyGRAFIC2()
        f.TSCBox_Monht.SelectedIndex = 5
        GR(2, 7, 1) = 0 : GR(2, 7, 2) = 0 : LRK(1) = 1
        Enter(f.rbtn8_17, 1, 3)

        Pick(path)
        Raise(f.cbtnOPEN, "OnClick", EventArgs.Empty)
        Assert.Equal("8/17/0", Day(2, 7))
        Assert.Equal(9.0F, GR(2, 32, 1))
        Assert.Equal(3, intMonth)
        Assert.Equal(2, f.TSCBox_Monht.SelectedIndex)
        Assert.Equal(0, LRK(1))
        Assert.Equal(1, sog)
        Assert.Equal(0, f.cl)
        Assert.False(f.cbtnRe.Enabled)
        Assert.StartsWith("open - GRAFIK+", f.LabelNAME_WIN.Text)

        ' A file of an older layout (here one with no header) is offered for conversion; "Нет"
        ' loads nothing.
        File.WriteAllText(dir & "графики/old.grfx", "")
        Pick(dir & "графики/old.grfx")
        Behind.Answer = DialogResult.No
        Raise(f.cbtnOPEN, "OnClick", EventArgs.Empty)
        Shown("устаревшей Вериии")
        Assert.Equal("8/17/0", Day(2, 7))

        ' With "24-шаблон ТП из графика" and "25-базовый ТП из графика" the template and the base
        ' plan come from the file, and the user is told so; here through the backstage "Открыть".
        chTmp = 1 : chBYTP = 1
        Pick(path)
        Raise(f.btnFileOpen, "OnMouseClick", Mouse())
        Shown("ШАБЛОН Техпроцесса загружен не из основной базы, а из файла-графика!")
        Shown("БАЗОВЫЙ Техпроцесс загружен не из основной базы, а из файла-графика!")
        Assert.Equal("8/17/0", Day(2, 7))
    End Sub

    <Fact>
    Public Sub SaveWritesTheMonthFileUnlessTheDemoRefuses()
        Staff("Иванов", "Петров")
        Enter(f.rbtn8_17, 2, 7)
        Dim path = dir & "графики/2025-" & MonthName(3) & "-Тест.grfx"

        sSer10 = "DEMO" : demoR = 1
        Raise(f.cbtnSAVE, "OnClick", EventArgs.Empty)
        Assert.False(File.Exists(path))

        sSer10 = Nothing : demoR = 0
        Raise(f.cbtnSAVE, "OnClick", EventArgs.Empty)
        Assert.True(File.Exists(path))
        Assert.Equal(path.Replace("/", "\"), PRO_Reg_A("20-последний гр.").Replace("/", "\"))
        Assert.StartsWith("2025-" & MonthName(3) & "-Тест - GRAFIK+", f.LabelNAME_WIN.Text)
        NameFiGr = path : GR(2, 7, 1) = 0
        Open_MyGRAFIC2()
        Assert.Equal("8/17/0", Day(2, 7))

        ' Saving again asks before replacing; "Нет" leaves the file as it is.
        Dim written = File.GetLastWriteTimeUtc(path)
        Behind.Answer = DialogResult.No
        Enter(f.rbtn8_17, 1, 3)
        Raise(f.cbtnSAVE, "OnClick", EventArgs.Empty)
        Shown("уже есть!")
        Assert.Equal(written, File.GetLastWriteTimeUtc(path))

        ' "Сохранить как" writes the chosen file and names the window after it.
        Pick(dir & "графики/копия.grfx")
        Raise(f.cbtnSAVEas, "OnClick", EventArgs.Empty)
        Assert.True(File.Exists(dir & "графики/копия.grfx"))
        Assert.StartsWith("копия - GRAFIK+", f.LabelNAME_WIN.Text)
    End Sub

    <Fact>
    Public Sub FileInformationCountsTheStaffByRole()
        Staff("Иванов", "Петров", "Сидоров", "Козлов")
        BD_RU(1, 10) = "ШНС" : BD_RU(4, 10) = "ШМ"
        Press(f.btnFileInfo)
        Assert.Equal("Количество работников 4 человек", f.Label_FD_Kol.Text)
        Assert.Equal("Руководитель Иванов", f.Label_SHS.Text)
        Assert.Equal("из них:  ШН - 2; ШМ - 1;", f.Label_SHM.Text)
        Assert.Equal({"01", "02", "03", "04"}, f.dgvSt.Rows.Cast(Of DataGridViewRow).Where(Function(r) Not r.IsNewRow).Select(Function(r) CStr(r.Cells(0).Value)))
    End Sub

    <Fact>
    Public Sub MonthAndYearSetDaysWeekendsHolidaysAndNorm()
        Staff("Иванов")
        FD_NH(6, 4, 0) = "168"
        ArrayHoliday(6, 0, 0) = "08.04" : ArrayHoliday(6, 0, 2) = "1" : ArrayHoliday(6, 0, 3) = "2025"
        f.TSCBox_Monht.SelectedIndex = 3
        Assert.Equal(4, intMonth)
        Assert.Equal("168", f.TSTBox_NormaHour.Text)
        Assert.Equal({2, 3, 4, 5, 6, 7, 1}, Enumerable.Range(1, 7).Select(Function(d) CInt(HATemp(d, 0))))
        Assert.Equal(Color.LightCoral, f.dgv1.Columns(5).HeaderCell.Style.BackColor)
        Assert.Equal(Color.Honeydew, f.dgv1.Columns(7).HeaderCell.Style.BackColor)
        Assert.Equal(Color.Red, f.dgv1.Columns(8).HeaderCell.Style.BackColor)
        Assert.Equal(1, HATemp(8, 1))
        Assert.Equal(Color.Gainsboro, f.dgv1.Columns(31).HeaderCell.Style.BackColor)

        ' April 2026 starts on a Wednesday, with no norm entered.
        f.TSCBox_Year.SelectedIndex = 2026 - 2019
        Assert.Equal(2026, intYear)
        Assert.Equal(3, HATemp(1, 0))
        Assert.Equal(Color.Honeydew, f.dgv1.Columns(8).HeaderCell.Style.BackColor)
        Assert.Equal("", f.TSTBox_NormaHour.Text)

        Press(f.btnCald)
        Assert.True(f.PanelCald.Visible)
        Assert.Equal(f.btnCald.Top + 78, f.PanelCald.Top)
        Press(f.LabelX)
        Assert.False(f.PanelCald.Visible)
    End Sub

    <Fact>
    Public Sub ShiftsAreEnteredCountedAndChecked()
        Staff("Иванов", "Петров", "Сидоров")
        ' A day shift 8-17: nine hours, 30 days off; no norm entered, so the hours show as over it.
        Enter(f.rbtn8_17, 1, 3)
        Assert.Equal("8/17/0", Day(1, 3))
        Assert.Equal(9.0F, GR(1, 32, 1))
        Assert.Equal(30.0F, GR(1, 33, 5))
        Assert.Equal(" 9/ 9", f.dgv1.Rows(0).Cells(32).Value)
        Assert.DoesNotContain(Behind.Shown, Function(m) m.Contains("трудового кодекса"))
        ' The next day's 8-17 leaves 15 hours of rest, under twice the shift: the labour code check
        ' of the strict mode reports it.
        Enter(f.rbtn8_17, 1, 4)
        Shown("Нарушено требования трудового кодекса(продолжительность отдыха между сменами) у    Иванов   4 числа.")
        Assert.Equal(18.0F, GR(1, 32, 1))

        ' A night 20-8 entered on the 31st with Enter: its evening is on the 30th; 12 hours, 8 of
        ' them at night.
        Press(f.rbtn20_8)
        Cell(2, 31)
        Raise(f.dgv1, "OnKeyDown", New KeyEventArgs(Keys.Enter))
        Assert.Equal("0/0/20", Day(2, 30))
        Assert.Equal("-8/0/0", Day(2, 31))
        Assert.Equal(12.0F, GR(2, 32, 1))
        Assert.Equal(8.0F, GR(2, 32, 2))
        ' On the 1st the night began in February: only its 8 morning hours, 6 of them at night, count.
        Enter(f.rbtn20_8, 2, 1)
        Assert.Equal("-8/0/0", Day(2, 1))
        Assert.Equal(20.0F, GR(2, 32, 1))
        Assert.Equal(14.0F, GR(2, 32, 2))

        ' Calendar-day leave on the 10th.
        Enter(f.rbtnOTK, 3, 10)
        Assert.Equal("50/50/50", Day(3, 10))
        Assert.Equal(1.0F, GR(3, 34, 1))
        Assert.Equal(0.0F, GR(3, 32, 1))
        Assert.Equal("ОТПУСК КАЛЕНДАРНЫЕ ДНИ", f.dgv1.Rows(2).Cells(10).ToolTipText)
        ' With lunch code 3 each leave day counts its weekday's hours (Thursday 6th 8.3, Friday 7th
        ' 6.8, Monday 10th 8.3); with no norm entered the leave asks for a count by hand.
        BD_RU(3, 23) = "3"
        Enter(f.rbtnOTK, 3, 6)
        Enter(f.rbtnOTK, 3, 7)
        Assert.Equal(23.4, Math.Round(GR(3, 37, 3), 1))
        Assert.True(f.Lab_rabt.Visible)
        Assert.Equal("требуется ручной подсчет часов при отпуске", f.Lab_rabt.Text)

        ' A day 9-21 entered over the morning of a night replaces the night.
        Enter(f.rbtn20_8, 3, 21)
        Raise(f.tsmi9_, "OnDropDownItemClicked", New ToolStripItemClickedEventArgs(f.tsmi9_.DropDownItems(9)))
        Cell(3, 21)
        Raise(f.dgv1, "OnDoubleClick", EventArgs.Empty)
        Assert.Equal({"0/0/0", "9/21/0"}, {Day(3, 20), Day(3, 21)})

        ' Deleting the 3rd.
        Enter(f.rbtnDel, 1, 3)
        Assert.Equal("0/0/0", Day(1, 3))
        Assert.Equal(9.0F, GR(1, 32, 1))

        ' In view mode a double-click changes nothing.
        Key(Keys.Shift Or Keys.F2)
        Enter(f.rbtn8_17, 1, 6)
        Assert.Equal("0/0/0", Day(1, 6))
    End Sub

    <Fact>
    Public Sub AutoFillLaysTheRotationOfSklzCrews()
        Staff("Иванов", "Петров", "Сидоров")
        For i = 1 To 3
            BD_RU(i, 51) = "СКЛЗ" : BD_RU(i, 56) = CStr(i)
        Next
        ' Rotation "4" for code 1, "12" for code 2; code 3 has none this month.
        SKLZ(6, 3, 1) = "4" : SKLZ(6, 3, 2) = "12"

        f.TSMI_SM_ALL.PerformClick()
        Shown("Не забудте установить дополнительные выходные!")
        Assert.Equal({"0/0/20", "-8/0/0", "0/0/0", "8/20/0", "0/0/20"}, Enumerable.Range(1, 5).Select(Function(d) Day(1, d)))
        Assert.Equal({"8/20/0", "0/0/20", "-8/0/0", "0/0/0", "8/20/0"}, Enumerable.Range(1, 5).Select(Function(d) Day(2, d)))
        Assert.Equal(192.0F, GR(2, 32, 1))
        Assert.True(Enumerable.Range(1, 31).All(Function(d) Day(3, d) = "0/0/0"))

        ' For the chosen worker only.
        NULL_Grafic()
        Cell(1, 2)
        f.TSMI_SM_ONE.PerformClick()
        Assert.Equal("8/20/0", Day(1, 4))
        Assert.Equal("0/0/0", Day(2, 1))

        ' "обновить график" recounts every worker and clears the journal choice.
        LRK(2) = 1
        f.TSMI_OG.PerformClick()
        Assert.Equal(0, LRK(2))
        Assert.Equal(CStr(GR(1, 33, 2)), CStr(f.dgv1.Rows(0).Cells(33).Value))
    End Sub

    <Fact>
    Public Sub CopyCutAndPasteShiftsAndDayTechProcess()
        Staff("Иванов", "Петров", "Сидоров")
        For d = 3 To 5
            Enter(f.rbtn8_17, 1, d)
        Next
        Days(1, 3, 5)
        Assert.Equal({3, 5}, {Ncol, Kcol})
        Item(f.ContextMenuBtnCopy, 0)
        Days(2, 10, 10)
        Item(f.ContextMenuBtnPaste, 0)
        Assert.Equal({"8/17/0", "8/17/0", "8/17/0", "0/0/0"}, Enumerable.Range(10, 4).Select(Function(d) Day(2, d)))
        Assert.Equal(27.0F, GR(2, 32, 1))

        Days(1, 4, 5)
        Item(f.ContextMenuBtnCut, 0)
        Assert.Equal({"8/17/0", "0/0/0", "0/0/0"}, Enumerable.Range(3, 3).Select(Function(d) Day(1, d)))
        Assert.Equal(9.0F, GR(1, 32, 1))
        Days(3, 20, 20)
        Item(f.ContextMenuBtnPaste, 0)
        Assert.Equal({"8/17/0", "8/17/0"}, Enumerable.Range(20, 2).Select(Function(d) Day(3, d)))

        ' The day tech process: copied from the 3rd, pasted on another day of the section; a day
        ' taken by another section ("7" names it) refuses the paste.
        M_TP(1, 3, 0, 1) = "Осмотр стрелок" : M_TP(2, 20, 0, 7) = "3"
        Days(1, 3, 3)
        Item(f.ContextMenuBtnCopy, 2)
        Days(2, 21, 21)
        Item(f.ContextMenuBtnPaste, 2)
        Assert.Equal("Осмотр стрелок", M_TP(2, 21, 0, 1))
        Days(2, 20, 20)
        Item(f.ContextMenuBtnPaste, 2)
        Shown("ОПЕРАЦИЯ ОТМЕНЕНА!" & vbLf & "По данному околотку на  20 число не возможно ВСТАВИТЬ техпроцесс!")
        Assert.Equal("", M_TP(2, 20, 0, 1))

        ' A tech-process copy in between leaves the copied shift days as they were, and its days
        ' paste from either menu.
        M_TP(1, 20, 0, 1) = "Замена ламп"
        Days(2, 10, 12)
        Item(f.ContextMenuBtnCopy, 0)
        Cell(1, 20, MouseButtons.Right)
        Item(f.ContextMenuStrip1, 7)
        Days(3, 25, 25)
        Item(f.ContextMenuBtnPaste, 0)
        Assert.Equal({"8/17/0", "8/17/0", "8/17/0"}, Enumerable.Range(25, 3).Select(Function(d) Day(3, d)))
        Days(3, 29, 29)
        Item(f.ContextMenuBtnPaste, 2)
        Assert.Equal("Замена ламп", M_TP(3, 29, 0, 1))

        ' A copy that starts on a night's evening keeps the target's own day on that date, and the
        ' next paste still takes the days as copied.
        Enter(f.rbtn20_8, 1, 16)
        Days(1, 15, 16)
        Item(f.ContextMenuBtnCopy, 0)
        GR(2, 15, 1) = 7 : GR(2, 15, 2) = 11
        Days(2, 15, 15)
        Item(f.ContextMenuBtnPaste, 0)
        Days(3, 15, 15)
        Item(f.ContextMenuBtnPaste, 0)
        Assert.Equal({"7/11/20", "0/0/20", "-8/0/0"}, {Day(2, 15), Day(3, 15), Day(3, 16)})
    End Sub

    <Fact>
    Public Sub UndoAndRedoStepByStepAndFromTheirLists()
        Staff("Иванов", "Петров")
        For d = 3 To 5
            Enter(f.rbtn8_17, 1, d)
        Next
        Assert.Equal({"отмена  5 число - Иванов СМЕНА: 8-17", "отмена  4 число - Иванов СМЕНА: 8-17", "отмена  3 число - Иванов СМЕНА: 8-17"}, f.ListBoxRe.Items.Cast(Of String))
        Assert.False(f.cbtnDO.Enabled)

        Press(f.cbtnRe)
        Assert.Equal("0/0/0", Day(1, 5))
        Assert.Equal(18.0F, GR(1, 32, 1))
        Assert.True(f.cbtnDO.Enabled)
        Press(f.cbtnDO)
        Assert.Equal("8/17/0", Day(1, 5))
        Assert.Equal(27.0F, GR(1, 32, 1))
        Assert.False(f.cbtnDO.Enabled)

        ' Two steps at once from the undo list (a click on its second line).
        Press(f.cbtnRe2)
        Assert.True(f.PanelRe.Visible)
        f.ListBoxRe.ClearSelected() : f.ListBoxRe.SetSelected(1, True)
        Press(f.ListBoxRe)
        Assert.Equal({"8/17/0", "0/0/0", "0/0/0"}, Enumerable.Range(3, 3).Select(Function(d) Day(1, d)))
        Assert.Equal(1, f.cl)

        ' The redo list lists the undone steps, the next one first; its second line redoes two.
        Press(f.cbtnDO2)
        Assert.True(f.PanelDo.Visible)
        Assert.Equal({"вернуть  4 число - Иванов СМЕНА: 8-17", "вернуть  5 число - Иванов СМЕНА: 8-17"}, f.ListBoxDo.Items.Cast(Of String))
        f.ListBoxDo.ClearSelected() : f.ListBoxDo.SetSelected(1, True)
        Press(f.ListBoxDo)
        Assert.False(f.PanelDo.Visible)
        Assert.Equal({"8/17/0", "8/17/0", "8/17/0"}, Enumerable.Range(3, 3).Select(Function(d) Day(1, d)))
        Assert.Equal(27.0F, GR(1, 32, 1))
        Assert.Equal(3, f.ListBoxRe.Items.Count)
        Assert.False(f.cbtnDO2.Enabled)

        ' The grid's menu: "отменить" and "вернуть".
        Cell(1, 5)
        Item(f.ContextMenuStrip1, 14)
        Assert.Equal("0/0/0", Day(1, 5))
        Item(f.ContextMenuStrip1, 15)
        Assert.Equal("8/17/0", Day(1, 5))
    End Sub

    <Fact>
    Public Sub MarksColourCellsWithTheirTexts()
        Staff("Иванов", "Петров")
        ' The text editor: a new text, given to the red mark.
        Behind.OnDialog = Sub(d As Form)
                              Dim tm = DirectCast(d, D_TM)
                              tm.tbM.Text = "учеба"
                              tm.btnMa.PerformClick()
                              tm.ListB1.SelectedItem = "учеба"
                              tm.rbM1.Checked = True
                              Raise(tm.Timer1, "OnTick", EventArgs.Empty)
                              tm.OK_Button.PerformClick()
                          End Sub
        Press(f.btnTm)
        Assert.Equal("учеба", MET_Tb(MET_T1(1)))
        Assert.Equal("текст: учеба", f.ToolTip1.GetToolTip(f.rbtnKm))
        Assert.Contains("учеба", File.ReadAllLines(dir & "GData/KTData.tdbx", Text.Encoding.GetEncoding(1251)))

        ' Red mark with the middle button, its text on the cell.
        f.rbtnKm.Checked = True
        Press(f.rbtnKm)
        Assert.Equal(-1.0F, SM0)
        Cell(1, 5, MouseButtons.Middle)
        Assert.Equal(1.0F, GR(1, 5, 6))
        Assert.Equal("учеба", M_TP(1, 5, 0, 0))
        Assert.Equal("учеба", f.dgv1.Rows(0).Cells(5).ToolTipText)
        Assert.Equal(Color.FromArgb(255, 253, 212, 199), f.dgv1.Rows(0).Cells(5).Style.BackColor)
        ' Aqua with a double-click; "delete" takes the mark off.
        f.rbtnAq.Checked = True
        Press(f.rbtnAq)
        Cell(2, 6)
        Raise(f.dgv1, "OnDoubleClick", EventArgs.Empty)
        Assert.Equal(6.0F, GR(2, 6, 6))
        Assert.Equal(Color.Aqua, f.dgv1.Rows(1).Cells(6).Style.BackColor)
        f.rbtnDelm.Checked = True
        Press(f.rbtnDelm)
        Cell(1, 5, MouseButtons.Middle)
        Assert.Equal(0.0F, GR(1, 5, 6))
        Assert.Equal(f.dgv1.RowsDefaultCellStyle.BackColor, f.dgv1.Rows(0).Cells(5).Style.BackColor)
        Assert.Equal("0/0/0", Day(1, 5))
    End Sub

    <Fact>
    Public Sub NameClicksChooseWorkersForThePersonalJournals()
        Staff("Иванов", "Петров", "Сидоров")
        Cell(2, 0)
        Cell(3, 0)
        Assert.Equal({0S, 1S, 1S}, {LRK(1), LRK(2), LRK(3)})
        Assert.Equal(Color.LightSeaGreen, f.dgv1.Rows(1).Cells(0).Style.BackColor)
        ' The choice stays marked when the grid is drawn again (here by the zoom).
        Press(f.Label75)
        Assert.Equal(Color.LightSeaGreen, f.dgv1.Rows(2).Cells(0).Style.BackColor)
        Cell(3, 0)
        Assert.Equal(0, LRK(3))
        Assert.NotEqual(Color.LightSeaGreen, f.dgv1.Rows(2).Cells(0).Style.BackColor)
    End Sub

    <Fact>
    Public Sub EditAndViewModesLockAndUnlockTheEditing()
        Staff("Иванов")
        Enter(f.rbtn8_17, 1, 3)
        ' Shift+F2: view; the editing controls are locked, undo too.
        Key(Keys.Shift Or Keys.F2)
        Assert.Equal(0, iChoice)
        Assert.False(f.PanelSmen.Enabled)
        Assert.False(f.cbtnSAVE.Enabled)
        Assert.False(f.cbtnRe.Enabled)
        Assert.False(f.TSCBox_Monht.Enabled)
        ' F2: edit; undo comes back as there is a step to undo.
        Key(Keys.F2)
        Assert.Equal(1, iChoice)
        Assert.True(f.PanelSmen.Enabled)
        Assert.True(f.cbtnRe.Enabled)
        ' The toolbar button and the status-bar menu.
        Raise(f.cbtnEDIT, "OnClick", EventArgs.Empty)
        Assert.Equal(0, iChoice)
        Assert.True(f.TSMI_EV.Checked)
        f.TSMI_EE.PerformClick()
        Assert.Equal(1, iChoice)
        Assert.Equal(CheckState.Checked, f.cbtnEDIT.CheckState)
    End Sub

    <Fact>
    Public Sub DisplayZoomViewAndQuickAccessPanel()
        Staff("Иванов", "Петров")
        ' Zoom steps of the status-bar slider: 100 % and 120 % need a wide enough window.
        f.Width = 1600
        Press(f.Label81)
        Assert.Equal(1.0F, MS0)
        Assert.Equal({32, 32}, {f.dgv1.Columns(1).Width, f.dgv1.Rows(0).Height})
        Press(f.Label81)
        Assert.Equal(2.0F, MS0)
        Assert.Equal(40, f.dgv1.Columns(1).Width)
        Press(f.Label75)
        Assert.Equal(1.0F, MS0)
        f.Width = 1030
        Assert.Equal(0.0F, MS0)
        Assert.Equal(25, f.dgv1.Columns(1).Width)
        Press(f.Label81)
        Assert.Equal(0.0F, MS0)

        ' "только график" hides the day's tech process under the grid; "график, техпроцесс" shows it.
        f.rbtnVid1.Checked = True
        Assert.Equal(1, iVID)
        Assert.True(f.ТолькоКрафикToolStripMenuItem.Checked)
        Dim collapsed = f.SplitContainer3.SplitterDistance
        f.rbtnVid2.Checked = True
        Assert.Equal(0, iVID)
        Assert.True(f.СДневнымТехпроцессомToolStripMenuItem.Checked)
        Assert.True(f.SplitContainer3.SplitterDistance < collapsed)

        ' Setting 43: the quick-access panel under the ribbon instead of the buttons in the title.
        setPBD = 1
        Raise(f, "OnActivated", EventArgs.Empty)
        Assert.Equal(30, f.PanelBDostup.Height)
        Assert.False(f.Panel1.Visible)
        Assert.Equal(f.PanelBDostup.Top + 30, f.PanelSTA.Top)
        setPBD = 0
        Raise(f, "OnActivated", EventArgs.Empty)
        Assert.Equal(1, f.PanelBDostup.Height)
        Assert.True(f.Panel1.Visible)
    End Sub
End Class
