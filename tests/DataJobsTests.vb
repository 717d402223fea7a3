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

    Private Shared Function GData(name As String) As String
        Return Path.Combine(App.Application.Info.DirectoryPath, "GData", name)
    End Function

    ' Puts back what a job changed: the named GData files and the given arrays.
    Private NotInheritable Class Kept
        Implements IDisposable
        Private ReadOnly files As New Dictionary(Of String, Byte())
        Private ReadOnly arrays As New Dictionary(Of Array, Array)

        Sub New(names As String(), ParamArray keep As Array())
            For Each n In names
                files(GData(n)) = If(File.Exists(GData(n)), File.ReadAllBytes(GData(n)), Nothing)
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

    Private Shared Sub Raise(target As Object, method As String, e As EventArgs)
        target.GetType().GetMethod(method, BindingFlags.NonPublic Or BindingFlags.Instance, Nothing, {e.GetType()}, Nothing).Invoke(target, {e})
    End Sub
End Class
