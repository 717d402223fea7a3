Public Class Dialog2
    ' Opened modeless with Show from the help label of the panel that confirms a TP item, so it
    ' stays open beside that panel until closed here.
    Private Sub OK_Button_Click(sender As Object, e As EventArgs) Handles OK_Button.Click
        Me.Close()
    End Sub
End Class
