Imports System.IO
Imports System.Reflection
Imports Xunit
Imports WindowsApplication1
Imports App = WindowsApplication1.My.MyProject

' The helper exports, each started from the print menu as the user starts it, behind the licence
' check. The crew of March 2026 (the 1st a Sunday) is set as the staff editor keeps it, its shifts
' are entered with the shift buttons and double-clicks on the grid, its day TP items as the day
' editor stores them. The menu writes графики\tempprint.grft and Resurse\bdini.bini
' (Write_TempMyGRAFIC2, write_base_ini) and starts Resurse\<exe>: the helpers as the build lays them
' down in bin/Resurse. The file the helper saved in "графики в печать" through the Word or Excel
' stand-in is read back: one line per row, the cells separated by tabs.
<Collection("UI")>
Public Class HelpersTests
    Implements IDisposable

    Private ReadOnly f As Form2 = Behind.OpenMainWindow()
    Private Shared ReadOnly Folder As String = App.Application.Info.DirectoryPath
    Private Shared ReadOnly Out As String = Path.Combine(Folder, "графики в печать")
    ' The print settings the tests change, put back afterwards.
    Private ReadOnly settings As String() = {gtP, T_G_P, OaRJ, SSx}

    Public Sub New()
        Dim built = Path.Combine(Path.GetDirectoryName(New Uri(GetType(HelpersTests).Assembly.CodeBase).LocalPath), "..", "..", "..", "bin", "Resurse")
        For Each p In Directory.GetFiles(built)
            File.Copy(p, Path.Combine(Folder, "Resurse", Path.GetFileName(p)), True)
        Next
        Behind.Shown.Clear()
        Crew()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each p In Directory.GetFiles(Out)
            File.Delete(p)
        Next
        Behind.Answer = DialogResult.OK
        gtP = settings(0) : T_G_P = settings(1) : OaRJ = settings(2) : SSx = settings(3)
        NULL_Grafic() : NULL_GrTP() : Array.Clear(LRK, 0, LRK.Length)
        Open_BaseData() : Load_TP()
        f.DGV1_View()
    End Sub

    ' "График (упрощенный) -> Word" and, with the hours rows, "График табель -> Word", also
    ' before the summing setting (gtP) was ever saved.
    <Fact>
    Public Sub ScheduleToWord()
        Dim t = Print(0, "mGRprint5.exe")
        Dim r = Row(t, "1", "Иванов И.И.")
        Assert.Equal({"101", "ШН"}, {r(2), r(3)})
        ' Sunday the 1st a day off; 8-17 from Monday the 2nd: start above, end below; 45 hours.
        Assert.Equal({"В", "  8", " 45"}, {r(4), r(5), r(35)})
        Assert.Equal("  17", Below(t, r)(5))
        ' The night 20-8 from the 3rd into the 4th: both on the lower line (odd day 3, even day 4).
        Dim p = Row(t, "2", "Петров П.П.")
        Assert.Equal({" 20", "-8", " 12"}, {Below(t, p)(6), Below(t, p)(7), p(35)})

        gtP = ""
        t = Print(10, "mGRprint5.exe")
        r = Row(t, "1", "Иванов И.И.")
        ' Below the two lines the day's hours and their sum, which starts again each Monday.
        Dim hours = t(Array.IndexOf(t, r) + 2), sums = t(Array.IndexOf(t, r) + 3)
        Assert.Equal({"9,0", "9,0"}, {hours(5), hours(9)})
        Assert.Equal({"9,0", "45,0"}, {sums(5), sums(9)})
        p = Row(t, "2", "Петров П.П.")
        Assert.Equal({"4,0", "8,0"}, {t(Array.IndexOf(t, p) + 2)(6), t(Array.IndexOf(t, p) + 2)(7)})

        ' Saturday the 7th 8-22, an end that no hour rule takes: no hours, as the main program counts
        ' it; Sunday the 8th 10-17 with a night at 24 is no leave.
        GR(1, 7, 1) = 8 : GR(1, 7, 2) = 22 : GR(1, 8, 1) = 10 : GR(1, 8, 2) = 17 : GR(1, 8, 3) = 24
        t = Print(10, "mGRprint5.exe")
        r = Row(t, "1", "Иванов И.И.")
        Assert.Equal({"0,0", "45,0"}, {t(Array.IndexOf(t, r) + 2)(10), t(Array.IndexOf(t, r) + 3)(10)})
        Assert.NotEqual("OT", r(11))
    End Sub

    ' "График (упрощенный) -> Excel": two rows a worker below the title and the day header.
    <Fact>
    Public Sub ScheduleToExcel()
        Dim t = Print(1, "mXGRprintO.exe")
        Assert.Equal("ГРАФИК РАБОТЫ" & vbLf & f.TSLBrg.Text & " на март 2026 года", t(3)(0))
        Dim r = Row(t, "1", "Иванов И.И.")
        Assert.Equal({"101", "В", "   8", " 17", " 45"}, {r(2), r(4), r(5), Below(t, r)(5), r(35)})
        Dim p = Row(t, "2", "Петров П.П.")
        Assert.Equal({" 20", "-8"}, {Below(t, p)(6), Below(t, p)(7)})
    End Sub

    ' "ШУ-ВР (Ф-Ш-3) Участок -> Excel": one row a day TP item, with its worker.
    <Fact>
    Public Sub SectionPlanToExcel()
        Dim t = Print(6, "oXTPprint.exe")
        Dim r = Row(t, "2." & MonthName(3, True), "")
        Assert.Equal({"Ст. А", "1.1" & vbLf & "ТПЛ. 12345" & vbLf & "1 раз в месяц - Проверка стрелок", "стр. 1-5", "Иванов И.И."}, {r(2), r(3), r(4), r(5)})
        Assert.Equal("Петров П.П.", Row(t, "3/ 4." & MonthName(3, True), "")(5))
    End Sub

    ' "Техпроцесс на месяц -> Excel": the same program started as mXTPprint.exe builds the
    ' month's TP plan, a row a day item with its work and worker, also after a print of the
    ' working-time schedule has left its shift view in the settings passed on.
    <Fact>
    Public Sub MonthPlanToExcel()
        iniB(5) = "2"
        Dim t = Print(4, "mXTPprint.exe")
        Assert.Equal("План-график техпроцесса" & vbLf & "на март 2026 года" & vbLf & f.TSLBrg.Text, t(3)(0))
        Assert.Contains(t, Function(l) String.Join("|", l).StartsWith("-7 Дистанция СЦБ ДИ|||||Утверждаю:" & vbLf & "ШЧ-7_______________Сидоров С.С."))
        Assert.Contains(t, Function(l) l(0).EndsWith("Проверил:ШЧИТ _______Козлов К.К."))
        Dim r = Row(t, "2." & MonthName(3, True), "")
        Assert.Equal({"ТПЛ. 12345", "1.1" & vbLf & "тк:ТПЛ. 12345", "1 раз в месяц - Проверка стрелок - стр. 1-5", "Иванов И.И."}, r.Skip(2).Take(4))
        Assert.Equal("Петров П.П.", Row(t, "4." & MonthName(3, True), "")(5))
    End Sub

    ' "Персональный ШУ-ВР (Ф-Ш-3) -> Excel", for the workers marked in the grid: in one
    ' workbook a sheet each; printed again, the workbook is opened and the sheet filled afresh.
    ' With "one file per worker" (iniB(9) "1") a workbook each.
    <Fact>
    Public Sub PersonalPlansToExcel()
        OaRJ = "0" : Behind.Answer = DialogResult.Yes
        Raise(f.dgv1, "OnCellMouseDown", New DataGridViewCellMouseEventArgs(0, 0, 5, 5, Click()))
        Dim t = Print(8, "mXRJprint.exe")
        Dim day2 = "2." & MonthName(3, True)
        Assert.Equal({"=== Лист: РЖ_ 1-Иванов И.И._" & MonthName(3, True) & "_26", "=== Лист: Лист1"}, t.Where(Function(l) l(0).StartsWith("=== ")).Select(Function(l) l(0)))
        Assert.Equal({"Ст. А", "1.1", "1 раз в месяц - Проверка стрелок - стр. 1-5", "Иванов И.И."}, Row(t, day2, "").Skip(2).Take(4))

        M_TP(1, 2, 1, 2) = "стр. 6-9"
        Dim again = Print(8, "mXRJprint.exe", keep:=True)
        Assert.Equal(t.Length, again.Length)
        Assert.Equal("1 раз в месяц - Проверка стрелок - стр. 6-9", Row(again, day2, "")(4))

        OaRJ = "1"
        Raise(f.dgv1, "OnCellMouseDown", New DataGridViewCellMouseEventArgs(0, 1, 5, 5, Click()))
        Dim books = Printed(8, "mXRJprint.exe", False).Select(Function(p) Path.GetFileName(p)).OrderBy(Function(p) p)
        Assert.Equal({"ШУ-ВР_ 1-Иванов И.И._март_2026.xlsx", "ШУ-ВР_ 2-Петров П.П._март_2026.xlsx"}, books)
        Assert.Equal("Петров П.П.", Row(Read(Path.Combine(Out, books(1))), "3/ 4." & MonthName(3, True), "")(5))
    End Sub

    ' "Техпроцесс на месяц -> Word" (mTPprint5, 001 started under that name): below the title a
    ' table, a row a day TP item with its station, point, work and worker.
    <Fact>
    Public Sub MonthPlanToWord()
        Dim t = Print(3, "mTPprint5.exe")
        Assert.Contains(t, Function(l) l(0) = "План-график техпроцесса на март 2026 года")
        Assert.Equal({"Утверждаю: ШЧ-7 _______________ Сидоров С.С.", "-7 Дистанция СЦБ ДИ"}, t.Select(Function(l) l(0)).Where(Function(l) l.Contains("-7")))
        Assert.Contains(t, Function(l) l(0).EndsWith("Проверил:ШЧИТ _______Козлов К.К."))
        Assert.Equal({"Ст. А", "1.1", "1 раз в месяц - Проверка стрелок - стр. 1-5", "Иванов И.И."}, Row(t, "2." & MonthName(3, True), "").Skip(2).Take(4))
        Assert.Equal({"Ст. Б", "1.2", "1 раз в год - Замена ламп - лампы", "Петров П.П."}, Row(t, "3/ 4." & MonthName(3, True), "").Skip(2).Take(4))
    End Sub

    ' "Персональный ШУ-ВР (Ф-Ш-3) -> Word" (mRJprint) for the worker marked in the grid: his
    ' journal alone, its night item dated from the evening before.
    <Fact>
    Public Sub PersonalPlansToWord()
        OaRJ = "0" : Behind.Answer = DialogResult.Yes
        Raise(f.dgv1, "OnCellMouseDown", New DataGridViewCellMouseEventArgs(0, 1, 5, 5, Click()))
        Dim t = Print(7, "mRJprint.exe")
        Assert.Equal({"Околоток:   - Петров П.П.", "=== Таблица"}, t.Select(Function(l) l(0)).Where(Function(l) l.StartsWith("Околоток") Or l.StartsWith("===")))
        Assert.Equal({"Ст. Б", "1.2", "1 раз в год - Замена ламп - лампы", "Петров П.П."}, Row(t, "3/ 4." & MonthName(3, True), "").Skip(2).Take(4))
        Assert.DoesNotContain(t, Function(l) l.Contains("Иванов И.И."))
    End Sub

    ' "График рабочего времени -> Excel" (007), which starts when its window is activated,
    ' so a window manager runs meanwhile. The shift display chosen in the settings (iniB(5)) picks
    ' the renderer: variant 1 start above end, variant 3 "start-end" in one cell.
    <Fact>
    Public Sub WorkingTimeToExcel()
        gtP = "" : T_G_P = "0"
        Dim v1, v3, v1b As String()()
        Using wm = Process.Start(New ProcessStartInfo("matchbox-window-manager", "-use_titlebar no") With {.UseShellExecute = False})
            Try
                SSx = "0" : v1 = Print(11, "mXGRprint.exe")
                SSx = "2" : v3 = Print(11, "mXGRprint.exe")
                ' Saturday the 7th 8-22, an end that no hour rule takes.
                GR(1, 7, 1) = 8 : GR(1, 7, 2) = 22
                SSx = "0" : v1b = Print(11, "mXGRprint.exe")
            Finally
                wm.Kill()
            End Try
        End Using
        Dim r = Row(v1, "1", "электромеханик")
        Assert.Equal({"Иванов И.И." & vbLf & "(Таб № 101)", "В", "   8", " 17", " 45"}, {r(2), r(4), r(5), Below(v1, r)(5), r(35)})
        ' Below the two lines the day's length and its sum, which starts again each Monday.
        Dim i = Array.IndexOf(v1, r)
        Assert.Equal({"продолжительность", "9", "9", "9", "45"}, {v1(i + 2)(3), v1(i + 2)(5), v1(i + 3)(5), v1(i + 2)(9), v1(i + 3)(9)})
        Assert.Equal("8-17", Row(v3, "1", "электромеханик")(5))
        ' No hours for the 7th, as the main program counts them.
        i = Array.IndexOf(v1b, Row(v1b, "1", "электромеханик"))
        Assert.Equal({"0", "45"}, {v1b(i + 2)(10), v1b(i + 3)(10)})
    End Sub

    ' A crew of two for March 2026 as the staff editor keeps it, the month chosen in the year and
    ' month boxes; shifts 8-17 on the weekdays 2 to 6 of worker 1, a night 20-8 of worker 2 that
    ' ends on the 4th; TP items on the 2nd (worker 1) and the 4th (worker 2).
    Private Sub Crew()
        Dim who = {{"Иванов И.И.", "101", "электромеханик"}, {"Петров П.П.", "102", "ст. электромеханик"}}
        BD_U(1, 13) = "2" : BD_U(1, 12) = "Юг" : BD_U(1, 2) = "-7" : BD_U(1, 3) = "Сидоров С.С." : BD_U(1, 6) = "Козлов К.К."
        For i = 1 To 2
            For k = 0 To 300 : BD_RU(i, k) = "" : Next
            BD_RU(i, 0) = CStr(i) : BD_RU(i, 1) = who(i - 1, 0) : BD_RU(i, 5) = who(i - 1, 1) : BD_RU(i, 10) = "ШН"
            BD_RU(i, 21) = "0" : BD_RU(i, 22) = "8" : BD_RU(i, 23) = "0" : BD_RU(i, 50) = who(i - 1, 2)
        Next
        If iChoice = 0 Then Raise(f.cbtnEDIT, "OnClick", EventArgs.Empty)
        f.TSCBox_Year.SelectedIndex = 7
        f.TSCBox_Monht.SelectedIndex = 2
        NULL_Grafic() : NULL_GrTP() : Array.Clear(LRK, 0, LRK.Length)
        f.DGV1_View()
        Raise(f.rbtn8_17, "OnMouseClick", Click())
        For d = 2 To 6
            Enter(1, d)
        Next
        Raise(f.rbtn20_8, "OnMouseClick", Click())
        Enter(2, 4)
        For p = 0 To 1024
            For k = 0 To 32 : TP(p, k) = Nothing : Next
            For k = 0 To 3 : tpTXT_(p, k) = Nothing : Next
        Next
        Dim items = {{"13", "1", "1.1", "ТПЛ. 12345", "1 раз в месяц", "Проверка стрелок", "2"},
                     {"19", "2", "1.2", "ТПЛ. 34567", "1 раз в год", "Замена ламп", "1"}}
        For p = 0 To 1
            For k = 0 To 6 : TP(p, k) = items(p, k) : Next
        Next
        M_TP(1, 2, 1, 1) = "1" : M_TP(1, 2, 1, 2) = "стр. 1-5" : M_TP(1, 2, 1, 5) = "Ст. А" : M_TP(1, 2, 1, 6) = "31"
        M_TP(2, 4, 1, 1) = "2" : M_TP(2, 4, 1, 2) = "лампы" : M_TP(2, 4, 1, 5) = "Ст. Б" : M_TP(2, 4, 1, 6) = "31"
    End Sub

    ' Print-menu item n clicked. The helper it starts (Resurse\exe, run by mono) is awaited, ended
    ' if it still runs after two minutes; one that has ended already has changed "графики в печать".
    ' The one file there is read, its rows split at the tabs.
    Private Function Print(n As Integer, exe As String, Optional keep As Boolean = False) As String()()
        Dim saved = Printed(n, exe, keep)
        Assert.Single(saved)
        Return Read(saved(0))
    End Function

    Private Function Printed(n As Integer, exe As String, keep As Boolean) As String()
        If Not keep Then
            For Each p In Directory.GetFiles(Out) : File.Delete(p) : Next
        End If
        Dim before = Directory.GetFiles(Out).ToDictionary(Function(p) p, Function(p) File.GetLastWriteTimeUtc(p))
        Raise(f.ContextMenuBtnPrint, "OnItemClicked", New ToolStripItemClickedEventArgs(f.ContextMenuBtnPrint.Items(n)))
        Dim until = Date.Now.AddMinutes(2)
        Do
            Dim helper = Process.GetProcesses().FirstOrDefault(Function(p) CommandLine(p).Contains(exe))
            If helper IsNot Nothing Then
                If Not helper.WaitForExit(120000) Then helper.Kill()
                Exit Do
            End If
            If Directory.GetFiles(Out).Any(Function(p) Not before.ContainsKey(p) OrElse File.GetLastWriteTimeUtc(p) <> before(p)) Then Exit Do
            Threading.Thread.Sleep(100)
        Loop While Date.Now < until
        Return Directory.GetFiles(Out)
    End Function

    Private Shared Function Read(saved As String) As String()()
        Return File.ReadAllLines(saved).Select(Function(l) l.Split(CChar(vbTab)).Select(Function(c) c.Replace("\n", vbLf)).ToArray()).ToArray()
    End Function

    ' The first row whose first cells are a and b ("" for any b).
    Private Shared Function Row(t As String()(), a As String, b As String) As String()
        Return t.First(Function(r) r(0) = a AndAlso (b = "" OrElse r.Length > 1 AndAlso r(1) = b))
    End Function

    Private Shared Function Below(t As String()(), r As String()) As String()
        Return t(Array.IndexOf(t, r) + 1)
    End Function

    Private Sub Enter(r As Integer, d As Integer)
        f.dgv1.CurrentCell = f.dgv1.Rows(r - 1).Cells(d)
        Raise(f.dgv1, "OnCellMouseDown", New DataGridViewCellMouseEventArgs(d, r - 1, 5, 5, Click()))
        Raise(f.dgv1, "OnDoubleClick", EventArgs.Empty)
    End Sub

    Private Shared Function Click() As MouseEventArgs
        Return New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0)
    End Function
End Class
