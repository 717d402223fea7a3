Public NotInheritable Class SplashScreen1

    ''' <summary>
    ''' Показывает этап запуска и процент. Заставка живет в своем потоке, поэтому вызов из starT
    ''' передается в ее поток.
    ''' </summary>
    Public Sub UpdateProgress(ByVal text As String, ByVal percent As Integer)
        If Me.InvokeRequired Then
            Me.Invoke(New Action(Of String, Integer)(AddressOf UpdateProgress), text, percent)
            Exit Sub
        End If
        LabelStatus.Text = text
        ProgressBar1.Value = Math.Max(ProgressBar1.Minimum, Math.Min(ProgressBar1.Maximum, percent))
        Me.Refresh()
    End Sub

    Private Sub SplashScreen1_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        LabelTitle.Text = My.Application.Info.Title
        LabelVersion.Text = "Версия " & My.Application.Info.Version.ToString
    End Sub

End Class
