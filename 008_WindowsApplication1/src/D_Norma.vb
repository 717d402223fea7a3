Public Class D_Norma
    ''' <summary>
    ''' Edits T_NH, the working copy of FD_NH: year index is year minus 2019 (0..10 for 2019–2029),
    ''' month 1..12, then 0 for the norm of workers without a lunch break and 1 for those with one
    ''' (BD_RU(n, 23) &lt;&gt; 0). Edits stay in T_NH until OK copies them back and saves the file.
    ''' </summary>
    Dim iY As Short = -1

    Private Sub D_Norma_Load(sender As Object, e As EventArgs) Handles Me.Load
        Dim YY, MM, k As Short
        For YY = 0 To 10
            For MM = 0 To 12
                For k = 0 To 2
                    T_NH(YY, MM, k) = FD_NH(YY, MM, k)
                Next
            Next
        Next
        iY = -1
        DataGridView1.RowCount = 12
        If intYear >= 2019 And intYear <= 2029 Then CBoxYear.SelectedIndex = intYear - 2019 Else CBoxYear.SelectedIndex = 0
        ' The list keeps its choice between openings; then no change event fills the grid.
        If iY < 0 Then CBoxYear_SelectedIndexChanged(CBoxYear, EventArgs.Empty)
    End Sub

    Private Sub CBoxYear_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CBoxYear.SelectedIndexChanged
        Dim MM As Short
        ' The year shown before is kept in T_NH before the grid takes the new year.
        t_grid_save()
        iY = CBoxYear.SelectedIndex
        For MM = 1 To 12
            DataGridView1.Item(0, MM - 1).Value = MonthName(MM)
            DataGridView1.Item(1, MM - 1).Value = T_NH(iY, MM, 0)
            DataGridView1.Item(2, MM - 1).Value = T_NH(iY, MM, 1)
        Next
    End Sub

    Private Sub t_grid_save()
        Dim MM As Short
        If iY < 0 Then Exit Sub
        For MM = 1 To 12
            T_NH(iY, MM, 0) = Trim(DataGridView1.Item(1, MM - 1).Value)
            T_NH(iY, MM, 1) = Trim(DataGridView1.Item(2, MM - 1).Value)
        Next
    End Sub

    Private Sub OK_Button_Click(sender As Object, e As EventArgs) Handles OK_Button.Click
        Dim YY, MM, k As Short
        Try
            DataGridView1.EndEdit()
            t_grid_save()
            For YY = 0 To 10
                For MM = 0 To 12
                    For k = 0 To 2
                        FD_NH(YY, MM, k) = T_NH(YY, MM, k)
                    Next
                Next
            Next
            Write_MyNHData()
            ' The main window shows the norm of the month it has open, as the month and year lists do.
            Form2.TSTBox_NormaHour.Text = FD_NH(Val(strYear) - 2019, intMonth, 0)
        Catch ex As Exception
            MessageBox.Show("Ошибка: " & ex.Message)
            Logi("Событие: " & Format(Now, "yyyy-MM-dd HH-mm-ss") & " sub= D_Norma OK " & Chr(10) & "Ошибка: " & Chr(10) & ex.ToString & Chr(10) & " ------------------------------------------" & Chr(10))
        End Try
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(sender As Object, e As EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub
End Class
