Public Class DataGridViewPrinter
    Public Shared Sub StartPrint(ByVal grid As DataGridView, ByVal a As Boolean, ByVal b As Boolean, ByVal title As String, ByVal docName As String)
    End Sub
End Class
