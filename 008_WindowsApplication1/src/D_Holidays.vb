Public Class D_Holidays
    ''' <summary>
    ''' Edits HTemp, the working copy of ArrayHoliday: year index is year minus 2019, up to 51 rows
    ''' per year, each holding the date "dd.mm", the name, the day code read by HolMonth and the
    ''' year or "пост". Edits stay in HTemp until OK copies them back and saves the file.
    ''' </summary>
    Dim iY As Short = -1

    Private Sub D_Holidays_Load(sender As Object, e As EventArgs) Handles Me.Load
        Dim YY, j, k As Short
        For YY = 0 To 10
            For j = 0 To 50
                For k = 0 To 3
                    HTemp(YY, j, k) = ArrayHoliday(YY, j, k)
                Next
            Next
        Next
        iY = -1
        DataGridView1.RowCount = 51
        If intYear >= 2019 And intYear <= 2029 Then CBoxYear.SelectedIndex = intYear - 2019 Else CBoxYear.SelectedIndex = 0
        ' The list keeps its choice between openings; then no change event fills the grid.
        If iY < 0 Then CBoxYear_SelectedIndexChanged(CBoxYear, EventArgs.Empty)
    End Sub

    Private Sub CBoxYear_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CBoxYear.SelectedIndexChanged
        t_grid_save()
        iY = CBoxYear.SelectedIndex
        t_grid_load()
    End Sub

    Private Sub t_grid_load()
        Dim j, k As Short
        For j = 0 To 50
            For k = 0 To 3
                DataGridView1.Item(k, j).Value = HTemp(iY, j, k)
            Next
        Next
    End Sub

    Private Sub t_grid_save()
        Dim j, k As Short
        If iY < 0 Then Exit Sub
        For j = 0 To 50
            For k = 0 To 3
                HTemp(iY, j, k) = Trim(DataGridView1.Item(k, j).Value)
            Next
        Next
    End Sub

    ' Fills the shown year with the default list.
    Private Sub BtnDefault_Click(sender As Object, e As EventArgs) Handles BtnDefault.Click
        Dim j, k As Short
        For j = 0 To 50
            For k = 0 To 3
                HTemp(iY, j, k) = ArrayHoliday2(j, k)
            Next
        Next
        t_grid_load()
    End Sub

    ' Makes the shown year's list the default list.
    Private Sub BtnSaveDefault_Click(sender As Object, e As EventArgs) Handles BtnSaveDefault.Click
        Dim j, k As Short
        Try
            DataGridView1.EndEdit()
            t_grid_save()
            For j = 0 To 50
                For k = 0 To 3
                    ArrayHoliday2(j, k) = HTemp(iY, j, k)
                Next
            Next
            Write_DefaultHoliday()
        Catch ex As Exception
            MessageBox.Show("Ошибка: " & ex.Message)
            Logi("Событие: " & Format(Now, "yyyy-MM-dd HH-mm-ss") & " sub= D_Holidays Default " & Chr(10) & "Ошибка: " & Chr(10) & ex.ToString & Chr(10) & " ------------------------------------------" & Chr(10))
        End Try
    End Sub

    Private Sub OK_Button_Click(sender As Object, e As EventArgs) Handles OK_Button.Click
        Dim YY, j, k As Short
        Try
            DataGridView1.EndEdit()
            t_grid_save()
            For YY = 0 To 10
                For j = 0 To 50
                    For k = 0 To 3
                        ArrayHoliday(YY, j, k) = HTemp(YY, j, k)
                    Next
                Next
            Next
            Write_MyHoliday()
            ' Recolours the weekends and holidays of the month the main window has open.
            Form2.WeekEndDays()
        Catch ex As Exception
            MessageBox.Show("Ошибка: " & ex.Message)
            Logi("Событие: " & Format(Now, "yyyy-MM-dd HH-mm-ss") & " sub= D_Holidays OK " & Chr(10) & "Ошибка: " & Chr(10) & ex.ToString & Chr(10) & " ------------------------------------------" & Chr(10))
        End Try
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(sender As Object, e As EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub
End Class
