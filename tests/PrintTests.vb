Imports System.IO
Imports System.Reflection
Imports System.Text.RegularExpressions
Imports Xunit
Imports WindowsApplication1

' The draft print (черновая печать) of the schedule from the print menu, in the main window opened
' behind the licence check.
<Collection("UI")>
Public Class PrintTests

    ' The schedule grid goes to the standard print dialog, for the job "Черновая печать графика".
    ' Cancel prints nothing. "Print to file" and OK make the program print into the file named in
    ' the save dialog that follows: its pages in PostScript (read back with Ghostscript) hold the
    ' heading, the day headers and the cells, the worker's name (a frozen column) on every page.
    ' At zoom 120 % the print is refused with the callers' warning.
    <Fact>
    Public Sub TheDraftPrintOfTheScheduleHoldsHeadingAndCells()
        Dim f = Behind.OpenMainWindow()
        HandlersTests.WithOneWorker(f, Sub() DraftPrint(f))
    End Sub

    ' The document of an open print dialog (Mono's form of the dialog keeps the dialog as owner).
    Friend Shared Function Document(d As Form) As Drawing.Printing.PrintDocument
        Return CType(d.GetType().GetField("owner", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(d), PrintDialog).Document
    End Function

    Private Shared Sub DraftPrint(f As Form2)
        Dim ps = Path.Combine(Path.GetTempPath(), "draft-" & Process.GetCurrentProcess().Id & ".ps")
        Dim job As String = Nothing
        Dim press = Sub(d As Form, button As String) ScheduleJobsTests.All(d).OfType(Of Button)().Single(Function(b) b.Text = button).PerformClick()
        Behind.OnDialog = Sub(d)
                              Dim doc = Document(d)
                              job = doc.DocumentName
                              doc.PrinterSettings.PrintToFile = True
                              doc.PrinterSettings.PrintFileName = ps
                              press(d, "Cancel")
                          End Sub
        LeavePrint = 0
        f.ЧерноваяПечатьГрафикаToolStripMenuItem1.PerformClick()
        Assert.Equal("Черновая печать графика", job)
        Assert.False(File.Exists(ps))

        Behind.OnDialog = Sub(d)
                              ScheduleJobsTests.All(d).OfType(Of CheckBox)().Single(Function(c) c.Text = "Print to fil&e").Checked = True
                              ScheduleJobsTests.Pick(ps)
                              press(d, "OK")
                          End Sub
        f.ЧерноваяПечатьГрафикаToolStripMenuItem1.PerformClick()
        Dim pages = File.ReadAllLines(ps).Count(Function(l) l.StartsWith("%%Page:"))
        Dim gs = Process.Start(New ProcessStartInfo("gs", "-q -dNOPAUSE -dBATCH -sDEVICE=txtwrite -sOutputFile=- """ & ps & """") With {
                               .UseShellExecute = False, .RedirectStandardOutput = True, .StandardOutputEncoding = System.Text.Encoding.UTF8})
        Dim text = Regex.Replace(gs.StandardOutput.ReadToEnd(), "\s+", " ")
        gs.WaitForExit()
        File.Delete(ps)
        ' The schedule is wider than a page: its days go on two pages, each under the heading and
        ' with the worker. (Mono prints text larger than it measures it, so long texts are cut.)
        Dim heading = Regex.Replace("График работы " & NameMe & " на " & MonthName(intMonth) & " " & strYear, "\s+", " ")
        Assert.Equal(2, pages)
        Assert.Equal(2, Regex.Matches(text, Regex.Escape(heading)).Count)
        Assert.Equal(2, Regex.Matches(text, "1-Иванов").Count)
        Assert.Contains(" 1 2 3 ", text)
        Assert.Contains("293031 " & f.dgv1.Columns(32).HeaderText, text)

        MS0 = 2
        Behind.Shown.Clear()
        f.ЧерноваяПечатьГрафикаToolStripMenuItem1.PerformClick()
        MS0 = 0
        Assert.Equal({"ВНИМАНИЕ!: Уменьшите масштаб сетки графика!"}, Behind.Shown)
    End Sub
End Class
