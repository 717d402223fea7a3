Imports Xunit
Imports WindowsApplication1

' The dialogs of data, report and activation, behind the licence check: each is opened the way
' its button opens it, filled as a user fills it, and its result read back from the program's
' own files, arrays, registry and main window.
<Collection("UI")>
Public Class DataDialogTests
    ' The dialogs' default instances, which the program's buttons open.
    Private ReadOnly Forms As WindowsApplication1.My.MyProject.MyForms = WindowsApplication1.My.MyProject.Forms

    <Fact>
    Public Sub NormHoursAreSavedReadBackAndShownInTheMainWindow()
        ' The dialog is opened through its default instance, and Behind.OnDialog does the user's
        ' part: it fills the grid and presses OK. ShowDialog returns only after OK has closed the
        ' dialog.
        Behind.Watch()
        Dim w = Behind.OpenMainWindow()
        ' y is the year index, counted from 2019 as 0, so intYear 2024 gives 5. m is the 1-based
        ' month; grid row m-1 holds it, so month 3 is row 2.
        Dim y = intYear - 2019, m = intMonth
        ' The whole three-dimensional array is copied so that the Finally block can put back both
        ' memory and file.
        Dim keep = CType(FD_NH.Clone(), String(,,))
        Try
            ' An edit in another year stays when the year list moves on before OK.
            Behind.OnDialog = Sub(f)
                                  Dim d = CType(f, D_Norma)
                                  d.DataGridView1.Item(1, m - 1).Value = "151.2"
                                  d.DataGridView1.Item(2, m - 1).Value = "144"
                                  ' If(y = 0, 1, 0) picks a year other than the open one: index 1
                                  ' when the open year is 0, else index 0.
                                  d.CBoxYear.SelectedIndex = If(y = 0, 1, 0)
                                  d.DataGridView1.Item(1, 0).Value = "136"
                                  d.OK_Button.PerformClick()
                              End Sub
            Forms.D_Norma.ShowDialog()
            ' The values are blanked in memory first, so the asserts pass only if Load_MyNHData
            ' reads them back from the saved file.
            FD_NH(y, m, 0) = "" : FD_NH(y, m, 1) = "" : FD_NH(If(y = 0, 1, 0), 1, 0) = ""
            Load_MyNHData()
            Assert.Equal("151.2", FD_NH(y, m, 0))
            Assert.Equal("144", FD_NH(y, m, 1))
            Assert.Equal("136", FD_NH(If(y = 0, 1, 0), 1, 0))
            Assert.Equal("151.2", w.TSTBox_NormaHour.Text)
        Finally
            ' Restoring over the full length and then writing keeps later tests on the original
            ' norm-hours file.
            Array.Copy(keep, FD_NH, keep.Length) : Write_MyNHData()
        End Try
    End Sub

    <Fact>
    Public Sub HolidaysAreSavedReadBackAndColourTheGrid()
        Behind.Watch()
        Dim w = Behind.OpenMainWindow()
        Dim y = intYear - 2019
        Dim keep = CType(ArrayHoliday.Clone(), String(,,))
        Try
            ' A weekday of the open month, so only the holiday can colour it.
            Dim day = 1
            ' The loop skips days whose LearnDay value is above 5, so `day` ends on the first day
            ' of the month at 5 or below.
            While LearnDay(day) > 5 : day += 1 : End While
            Dim j = 0
            ' j is the first empty row of the year's list, so the new entry is appended and no
            ' existing holiday is overwritten.
            While ArrayHoliday(y, j, 0) <> "" : j += 1 : End While
            ' dm has the form day.month with two digits each, so day 3 of month 5 gives "03.05".
            Dim dm = Format(day, "00") & "." & Format(CInt(intMonth), "00")
            Behind.OnDialog = Sub(f)
                                  Dim d = CType(f, D_Holidays)
                                  d.DataGridView1.Item(0, j).Value = dm
                                  d.DataGridView1.Item(1, j).Value = "Проба"
                                  d.DataGridView1.Item(2, j).Value = "1"
                                  d.DataGridView1.Item(3, j).Value = Trim(strYear)
                                  d.OK_Button.PerformClick()
                              End Sub
            Forms.D_Holidays.ShowDialog()
            ' Only the saved row is blanked before reloading, for the same reason as in the
            ' norm-hours test.
            ArrayHoliday(y, j, 0) = ""
            Load_MyHoliday()
            Assert.Equal(dm, ArrayHoliday(y, j, 0))
            Assert.Equal("1", ArrayHoliday(y, j, 2))
            Assert.Equal(1, HolMonth(day))
            Assert.Equal(Color.Red, w.dgv1.Columns(day).HeaderCell.Style.BackColor)
        Finally
            Array.Copy(keep, ArrayHoliday, keep.Length) : Write_MyHoliday()
            ' After the list is restored, WeekEndDays recolours the main grid, so the test
            ' holiday's red header does not outlast the test.
            w.WeekEndDays()
        End Try
    End Sub

    <Fact>
    Public Sub TheDefaultHolidayListIsSavedAndFillsAnotherYear()
        Behind.Watch()
        Dim keep = CType(ArrayHoliday2.Clone(), String(,))
        Try
            Dim shown As String = Nothing
            Behind.OnDialog = Sub(f)
                                  Dim d = CType(f, D_Holidays)
                                  ' Row 50 is edited in year index 0 and saved as the default
                                  ' list. Year 1 is then cleared and refilled with BtnDefault,
                                  ' which proves the default reaches another year. Cancel closes
                                  ' without saving year 1.
                                  d.CBoxYear.SelectedIndex = 0
                                  d.DataGridView1.Item(0, 50).Value = "31.12"
                                  d.DataGridView1.Item(3, 50).Value = "пост"
                                  d.BtnSaveDefault.PerformClick()
                                  d.CBoxYear.SelectedIndex = 1
                                  d.DataGridView1.Item(0, 50).Value = ""
                                  d.BtnDefault.PerformClick()
                                  shown = d.DataGridView1.Item(0, 50).Value
                                  d.Cancel_Button.PerformClick()
                              End Sub
            Forms.D_Holidays.ShowDialog()
            ' The default file is what must hold the new row, so the row is blanked in memory and
            ' read back through Load_DefaultHoliday.
            ArrayHoliday2(50, 0) = ""
            Load_DefaultHoliday()
            Assert.Equal("31.12", ArrayHoliday2(50, 0))
            Assert.Equal("пост", ArrayHoliday2(50, 3))
            Assert.Equal("31.12", shown)
        Finally
            Array.Copy(keep, ArrayHoliday2, keep.Length) : Write_DefaultHoliday()
        End Try
    End Sub

    <Fact>
    Public Sub TheReportIsWrittenForHelper004AndMadeThroughWord()
        Behind.Watch()
        Behind.OpenMainWindow()
        Dim dir = WindowsApplication1.My.MyProject.Application.Info.DirectoryPath
        ' The helpers as the build lays them down in bin/Resurse.
        Dim built = IO.Path.Combine(IO.Path.GetDirectoryName(New Uri(GetType(DataDialogTests).Assembly.CodeBase).LocalPath), "..", "..", "..", "bin", "Resurse")
        For Each p In IO.Directory.GetFiles(built)
            ' Each helper overwrites any older copy in the program's Resurse folder, so the report
            ' always runs the built helpers.
            IO.File.Copy(p, IO.Path.Combine(dir, "Resurse", IO.Path.GetFileName(p)), True)
        Next
        Dim doc = IO.Path.Combine(dir, "графики в печать", "Отчёт_" & MonthName(intMonth) & "-" & Trim(strYear) & ".doc")
        ' The old report is deleted, so the wait loop below can succeed only on a document made by
        ' this run.
        IO.File.Delete(doc)
        FO = "0"
        Behind.OnDialog = Sub(f)
                              Dim d = CType(f, D_Ot)
                              d.TBoxUch.Text = "Участок №3 Пробный"
                              d.dgvOt.Item(1, 0).Value = "все пункты выполнены"
                              d.dgvOt.Item(1, 6).Value = "замечаний нет"
                              ' The empty row is added before the filled ones; the offsets
                              ' asserted below show it leaves no gap.
                              d.dgv8.Rows.Add("", "", "", "")
                              d.dgv8.Rows.Add("Иванов И.И.", "05.01", "06.01", "03.02")
                              d.dgv9.Rows.Add("Петров П.П.", "12.01", "12.01", "10.02")
                              d.OK_Button.PerformClick()
                          End Sub
        Forms.D_Ot.ShowDialog()
        ' GOT.tgr in the layout 004 reads: 31 lines of Oth, then OthTU row by row, 11 a row; the
        ' empty table row is not counted.
        Dim got = IO.File.ReadAllLines(IO.Path.Combine(dir, "Resurse", "GOT.tgr"), System.Text.Encoding.GetEncoding(1251))
        ' This is 31 + 341 = 372 lines.
        Assert.Equal(31 + 31 * 11, got.Length)
        Assert.Equal("все пункты выполнены", got(2))
        ' got(31) and got(32) are the first two OthTU values.
        Assert.Equal({"1", "1"}, {got(31), got(32)})
        ' Indexes 42 to 45 are the dgv8 row's four cells and 46 to 49 the dgv9 row's. They are the
        ' 12th to 19th OthTU values, one row of 11 past index 31.
        Assert.Equal({"Иванов И.И.", "03.02", "Петров П.П.", "10.02"}, {got(42), got(45), got(46), got(49)})
        ' The document is made outside this thread, so the test polls up to 600 times at 100 ms
        ' each, about 60 seconds. It then waits 500 ms more before reading.
        For i = 1 To 600
            If IO.File.Exists(doc) Then Exit For
            Threading.Thread.Sleep(100)
        Next
        Threading.Thread.Sleep(500)
        Dim made = IO.File.ReadAllText(doc)
        ' The file is read as plain text, with lines ending in vbLf and table cells separated by
        ' vbTab.
        Assert.Contains("о работе за " & MonthName(intMonth) & " " & Trim(strYear) & vbLf & "Участок №3 Пробный" & vbLf, made)
        Assert.Contains("1. Выполнение графика технологического процесса: все пункты выполнены" & vbLf, made)
        Assert.Contains("7. Прочее: замечаний нет" & vbLf, made)
        Assert.Contains("8. Техническая учеба в техническом кабинете: " & vbLf & "=== Таблица" & vbLf & "ФИО" & vbTab, made)
        Assert.Contains(vbLf & "Иванов И.И." & vbTab & "05.01" & vbTab & "06.01" & vbTab & "03.02" & vbLf, made)
        Assert.Contains(vbLf & "Петров П.П." & vbTab & "12.01" & vbTab & "12.01" & vbTab & "10.02" & vbLf, made)
        Assert.Contains(BD_RU(1, 10) & " ___________ " & BD_RU(1, 1), made)
    End Sub

    <Fact>
    Public Sub TheInstructionListCountsTheItemsReferringToEach()
        Behind.Watch()
        Dim keep(2, 32) As String
        ' Three TP rows of 33 columns each are saved, because rows 1022 to 1024 are overwritten
        ' with test instructions.
        For i = 0 To 2 : For k = 0 To 32 : keep(i, k) = TP(1022 + i, k) : Next : Next
        Try
            TP(1022, 1) = "1" : TP(1022, 8) = "ПроИн-1"
            TP(1023, 1) = "2" : TP(1023, 8) = "ПроИн-2"
            ' Column 8 repeats a name, so the dialog's count for that name must be 2. Each grid
            ' row maps the name in cell 0 to the count in cell 1.
            TP(1024, 1) = "3" : TP(1024, 8) = "ПроИн-1"
            Dim rows As New Dictionary(Of String, Object)
            Behind.OnDialog = Sub(f)
                                  Dim d = CType(f, D_SI)
                                  For Each r As DataGridViewRow In d.DataGridView1.Rows
                                      rows(CStr(r.Cells(0).Value)) = r.Cells(1).Value
                                  Next
                              End Sub
            Forms.D_SI.ShowDialog()
            Assert.Equal(2, CInt(rows("ПроИн-1")))
            Assert.Equal(1, CInt(rows("ПроИн-2")))
        Finally
            For i = 0 To 2 : For k = 0 To 32 : TP(1022 + i, k) = keep(i, k) : Next : Next
        End Try
    End Sub

    <Fact>
    Public Sub TheActivationCodeIsStoredWherePROReadsIt()
        Behind.Watch()
        ' What PRO wrote on its start is shown; a disk chosen in the list is the one it reads next.
        PRO_RegS_A("02", "987654321")
        PRO_RegS_A("09", "#00DEMO")
        ' The list is replaced on the default instance before ShowDialog, because that same
        ' instance is the one the dialog shows.
        Forms.D_Akt.сBoxDisk.Items.Clear()
        Forms.D_Akt.сBoxDisk.Items.AddRange({"0 - диск A", "1 - диск B"})
        Dim codes As String = Nothing
        Behind.OnDialog = Sub(f)
                              Dim d = CType(f, D_Akt)
                              codes = d.TBoxCodes.Text
                              ' Choosing the second disk must set the shared DI to 1. DI is reset
                              ' to 0 at the end so that other tests do not read it.
                              d.сBoxDisk.SelectedIndex = 1
                              d.TBoxKod.Text = " 123456789 "
                              d.OK_Button.PerformClick()
                          End Sub
        Forms.D_Akt.ShowDialog()
        Assert.Contains("987654321", codes)
        Assert.Contains("#00DEMO", codes)
        Assert.Equal(1, DI)
        ' The code is stored without its surrounding spaces, under the registry name PRO_Reg_A
        ' reads.
        Assert.Equal("123456789", PRO_Reg_A("105-ВКА"))
        Assert.Contains(Behind.Shown, Function(s) s.Contains("Код активации сохранён"))
        ' Closing without a code keeps the stored one.
        Behind.OnDialog = Sub(f) CType(f, D_Akt).OK_Button.PerformClick()
        Forms.D_Akt.ShowDialog()
        Assert.Equal("123456789", PRO_Reg_A("105-ВКА"))
        ' DI is shared state; putting it back to 0 keeps the next test's disk choice unchanged.
        DI = 0
    End Sub
End Class
