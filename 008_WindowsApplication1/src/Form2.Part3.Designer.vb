Partial Class Form2
    Private Sub InitializeComponentPart3()
    End Sub
End Class
