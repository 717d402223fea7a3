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
        Dim f = App.Forms.Form2
        Behind.Watch()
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
