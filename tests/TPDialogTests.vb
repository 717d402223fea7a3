Imports System.IO
Imports System.Reflection
Imports Xunit
Imports WindowsApplication1

' The technological-process dialogs, opened the way the main window opens them, behind the licence
' check: the day TP editor, the yearly plan with its export through helper 002, and the item
' information.
<Collection("UI")>
Public Class TPDialogTests

    Implements IDisposable
    ' The base list rows the tests fill, as they were before the test.
    Private ReadOnly kept(2, 32) As String

    Public Sub New()
        For p = 0 To 2
            For f = 0 To 32
                kept(p, f) = TP(p, f)
            Next
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        For p = 0 To 2
            For f = 0 To 32
                TP(p, f) = kept(p, f)
            Next
        Next
        For d = 1 To 10
            For f = 0 To 32
                M_TP(1, 5, d, f) = ""
            Next
        Next
    End Sub

    ' Three items of the base list, all in the template of the main window's TP (Cstate) this year;
    ' the second has a monthly plan (code above 35). Worker 1, day 5 is selected.
    Private Shared Sub Items()
        Dim items = {({"9", "1", "08.01.01", "ТК 101", "1 раз в неделю", "Осмотр светофоров", "ШН"}),
                     ({"40", "2", "08.02.03", "ТК 202", "1 раз в год", "Проверка изоляции рельсовых цепей", "ШНС"}),
                     ({"12", "3", "00.09.13", "ТК 303", "1 раз в месяц", "Чистка стрелочных электроприводов", "ШН"})}
        For p = 0 To 2
            For f = 0 To 32
                TP(p, f) = If(f < 7, items(p)(f), "")
            Next
            tpTXT_(p, 0) = ""
            yTPTmp(Cstate, intYear - 2019, p) = 0
        Next
        For d = 1 To 10
            For f = 0 To 32
                M_TP(1, 5, d, f) = ""
            Next
        Next
        row1 = 1 : col1 = 5 : row2 = 1 : col2 = 5
    End Sub

    <Fact>
    Public Sub DayEditorAddsTheChosenItemToTheWorkersDay()
        Dim main = Behind.OpenMainWindow()
        Items()
        M_TP(1, 5, 1, 1) = "1" : M_TP(1, 5, 1, 6) = "31"
        Behind.OnDialog = Sub(f)
                              Dim d = CType(f, D_TPMonth)
                              d.dgvTP.CurrentCell = d.dgvTP(2, 1)
                              d.BtnAdd.PerformClick()
                              d.dgvDay(2, 1).Value = "РЦ 1П-3П"
                              d.OK_Button.PerformClick()
                          End Sub
        main.РедакторТехпроцессаToolStripMenuItem.PerformClick()

        Assert.Equal("2", M_TP(1, 5, 2, 1))
        Assert.Equal("31", M_TP(1, 5, 2, 6))
        Assert.Equal("РЦ 1П-3П", M_TP(1, 5, 2, 2))
        Assert.Equal(2, main.DataGridView1.Rows.Count)
        Assert.Equal("08.02.03", main.DataGridView1(3, 1).Value)

        ' The schedule saved by the program and read back holds the new item.
        NameFiGr = Path.Combine(Path.GetTempPath(), "tpdialogs.grf")
        Write_MyGRAFIC2()
        M_TP(1, 5, 2, 1) = ""
        Open_MyGRAFIC2()
        File.Delete(NameFiGr)
        Assert.Equal("2", M_TP(1, 5, 2, 1))
        Assert.Equal("РЦ 1П-3П", M_TP(1, 5, 2, 2))
    End Sub

    <Fact>
    Public Sub DayEditorKeepsTheDayWithoutGapsAndAtMostTenItems()
        Dim main = Behind.OpenMainWindow()
        Items()
        For d = 1 To 10
            M_TP(1, 5, d, 1) = Trim(Str(1 + d Mod 3))
        Next
        Behind.Shown.Clear()
        Behind.OnDialog = Sub(f)
                              Dim d = CType(f, D_TPMonth)
                              d.dgvTP.CurrentCell = d.dgvTP(2, 0)
                              d.BtnAdd.PerformClick()
                              d.dgvDay.CurrentCell = d.dgvDay(0, 0)
                              d.BtnDel.PerformClick()
                              d.OK_Button.PerformClick()
                          End Sub
        main.РедакторТехпроцессаToolStripMenuItem.PerformClick()

        ' The eleventh item is refused; deleting the first moves the rest up and frees slot 10.
        Assert.Contains(Behind.Shown, Function(s) s.Contains("Превышено максимальное количество"))
        Assert.Equal("3", M_TP(1, 5, 1, 1))
        Assert.Equal("2", M_TP(1, 5, 9, 1))
        Assert.Equal("", M_TP(1, 5, 10, 1))
    End Sub

    <Fact>
    Public Sub YearlyPlanIsSavedAndReadBack()
        Dim main = Behind.OpenMainWindow()
        Items()
        Dim y = intYear - 2019
        For m = 0 To 12
            Y_TP(y, m, 1, 1) = ""
        Next
        ' The table kind starts on the one chosen in the print settings (YtpP).
        Dim kind = YtpP, table = -1
        YtpP = "2"
        Behind.OnDialog = Sub(f)
                              Dim d = CType(f, D_TPYear)
                              table = d.CboxT.SelectedIndex
                              d.dgvY(5 + 3, 1).Value = True
                              d.dgvY(5 + 9, 1).Value = True
                              d.OK_Button.PerformClick()
                          End Sub
        main.ГодовойТехпроцессToolStripMenuItem.PerformClick()
        YtpP = kind
        Assert.Equal(2, table)

        ' The base TP (Cstate 31, chBYTP 0) is saved into MyYTPData.tdbx, as BtnOKDate saves it.
        Assert.Equal("1", Y_TP(y, 3, 1, 1))
        Assert.Equal("MyYTPData.tdbx", NameTP)
        Y_TP(y, 3, 1, 1) = ""
        Open_My_TPYear()
        Assert.Equal("1", Y_TP(y, 3, 1, 1))
        Assert.Equal("1", Y_TP(y, 9, 1, 1))
        Assert.Equal("", Y_TP(y, 4, 1, 1))
    End Sub

    ' The plan of a year other than the main window's, exported with "в Excel": helper 002 (the
    ' build's Resurse\mXTPYprint.exe) saves the sheet of that year, the monthly item with its year of
    ' execution and its planned months filled red (colour index 3). Without a monthly item in the
    ' template the sheet is saved without the month header.
    <Fact>
    Public Sub YearlyPlanIsExportedThrough002()
        Dim main = Behind.OpenMainWindow()
        Items()
        Dim rows = Export(main, Sub(d)
                                    d.dgvY(4, 1).Value = "2028"
                                    d.dgvY(5 + 3, 1).Value = True
                                    d.dgvY(5 + 9, 1).Value = True
                                End Sub)
        Dim item = rows.First(Function(r) r(0) = "08.02.03")
        Assert.Equal({"ТК 202", "ШНС", "", "2028", "Проверка изоляции рельсовых цепей"}, item.Skip(1).Take(5))
        Assert.Equal({"", "", "{3}", "", "", "", "", "", "{3}", "", "", ""}, item.Skip(6).Take(12))
        Assert.Contains(rows, Function(r) r.Length > 17 AndAlso r(6) = MonthName(1, True) AndAlso r(17) = MonthName(12, True))

        yTPTmp(Cstate, 2028 - 2019, 1) = 1
        rows = Export(main, Sub(d) d.dgvY(5 + 3, 0).Value = True)
        yTPTmp(Cstate, 2028 - 2019, 1) = 0
        Assert.Equal({"08.01.01", "00.09.13"}, rows.Where(Function(r) r(0).StartsWith("0")).Select(Function(r) r(0)))
        Assert.DoesNotContain(rows, Function(r) r.Length > 6 AndAlso r(6) = MonthName(1, True))
    End Sub

    ' The yearly plan opened from the main window, year 2028 chosen, edited by act and exported; 002
    ' starts when its window is activated, so a window manager runs meanwhile. The sheet it saved,
    ' its rows split at the tabs.
    Private Shared Function Export(main As Form2, act As Action(Of D_TPYear)) As String()()
        Dim folder = WindowsApplication1.My.MyProject.Application.Info.DirectoryPath
        Dim built = Path.Combine(Path.GetDirectoryName(New Uri(GetType(TPDialogTests).Assembly.CodeBase).LocalPath), "..", "..", "..", "bin", "Resurse")
        For Each p In Directory.GetFiles(built)
            File.Copy(p, Path.Combine(folder, "Resurse", Path.GetFileName(p)), True)
        Next
        Dim saved = Path.Combine(folder, "графики в печать", main.TSLBrg.Text & "-" & RUTPTmp(Cstate, 2) & "-2028.xlsx")
        File.Delete(saved)
        Behind.OnDialog = Sub(f)
                              Dim d = CType(f, D_TPYear)
                              d.CboxY.SelectedIndex = 2028 - 2019
                              act(d)
                              d.BtnE.PerformClick()
                          End Sub
        Using wm = Process.Start(New ProcessStartInfo("matchbox-window-manager", "-use_titlebar no") With {.UseShellExecute = False})
            Try
                main.ГодовойТехпроцессToolStripMenuItem.PerformClick()
                Dim until = Date.Now.AddMinutes(2)
                Do
                    Dim helper = Process.GetProcesses().FirstOrDefault(Function(p) CommandLine(p).Contains("mXTPYprint.exe"))
                    If helper IsNot Nothing Then
                        If Not helper.WaitForExit(120000) Then helper.Kill()
                        Exit Do
                    End If
                    If File.Exists(saved) Then Exit Do
                    Threading.Thread.Sleep(100)
                Loop While Date.Now < until
            Finally
                wm.Kill()
            End Try
        End Using
        Dim rows = File.ReadAllLines(saved).Select(Function(l) l.Split(CChar(vbTab))).ToArray()
        File.Delete(saved)
        Return rows
    End Function

    <Fact>
    Public Sub InfoShowsTheItemOfTheClickedRow()
        Dim main = Behind.OpenMainWindow()
        Items()
        M_TP(1, 5, 1, 1) = "3" : M_TP(1, 5, 1, 6) = "31"
        main.view_ListTP_individ()
        Dim shown As String = ""
        Behind.OnDialog = Sub(f) shown = CType(f, Form_Info).Label1.Text & "|" & CType(f, Form_Info).TextBox1.Text
        RightClick(main, 0)
        Assert.StartsWith("00.09.13 - Чистка стрелочных электроприводов|№ТД: ТК 303", shown)
    End Sub

    Private Shared Sub RightClick(main As Form2, rowIndex As Integer)
        Dim m = GetType(DataGridView).GetMethod("OnCellMouseClick", BindingFlags.Instance Or BindingFlags.NonPublic)
        m.Invoke(main.DataGridView1, {New DataGridViewCellMouseEventArgs(3, rowIndex, 0, 0, New MouseEventArgs(MouseButtons.Right, 1, 0, 0, 0))})
    End Sub
End Class
