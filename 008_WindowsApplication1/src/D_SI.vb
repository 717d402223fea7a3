Public Class D_SI
    ''' <summary>
    ''' Lists each instruction that the loaded TP items refer to in TP(i, 8), in the order first
    ''' met, with the number of items that refer to it. Rows with an empty TP(i, 1) are not items.
    ''' </summary>
    Private Sub D_SI_Load(sender As Object, e As EventArgs) Handles Me.Load
        Dim i, j, n As Integer
        DataGridView1.Rows.Clear()
        For i = 0 To 1024
            If TP(i, 1) <> "" And TP(i, 8) <> "" Then
                n = -1
                For j = 0 To DataGridView1.RowCount - 1
                    If DataGridView1.Item(0, j).Value = TP(i, 8) Then n = j
                Next
                If n = -1 Then n = DataGridView1.Rows.Add(TP(i, 8), 0)
                DataGridView1.Item(1, n).Value += 1
            End If
        Next
    End Sub
End Class
