''' <summary>
''' Годовой план техпроцесса, выбранного в главном окне (Cstate): Y_TP(год - 2019, месяц, строка
''' TP, поле). Месяц 0, поле 0 - год выполнения; месяцы 1..12, поле 1 = "1" - пункт запланирован
''' на месяц. Правка идет в копии tY_TP: "Сохранить" переносит ее в Y_TP и пишет файл техпроцесса,
''' "в Excel" отдает копию с годом из CboxY помощнику 002 (Write_TempMyGRAFIC3).
''' </summary>
Public Class D_TPYear
    Private YY As Integer

    Private Sub D_TPYear_Load(sender As Object, e As EventArgs) Handles Me.Load
        Label1.Text = "Годовой техпроцесс - " & RUTPTmp(Cstate, 2)
        Array.Copy(Y_TP, tY_TP, Y_TP.Length)
        ' Колонки месяцев 6..17 идут за скрытой колонкой ip.
        If dgvY.Columns.Count = 6 Then
            For m As Integer = 1 To 12
                dgvY.Columns.Add(New DataGridViewCheckBoxColumn With {.HeaderText = MonthName(m, True), .Width = 32})
            Next
        End If
        CboxT.SelectedIndex = Val(YtpP)
        CboxY.SelectedIndex = -1
        CboxY.SelectedIndex = intYear - 2019
    End Sub

    ''' <summary>
    ''' Пункты TP, отмеченные в шаблоне техпроцесса на год YY (0 - отмечен), с планом из tY_TP.
    ''' </summary>
    Private Sub View()
        Dim p, m As Integer
        dgvY.Rows.Clear()
        For p = 0 To 1024
            If TP(p, 1) <> "" And yTPTmp(Cstate, YY, p) = 0 Then
                dgvY.Rows.Add(TP(p, 1), TP(p, 2), TP(p, 4), TP(p, 5), tY_TP(YY, 0, p, 0), p)
                For m = 1 To 12
                    dgvY(5 + m, dgvY.Rows.Count - 1).Value = (tY_TP(YY, m, p, 1) = "1")
                Next
            End If
        Next
    End Sub

    Private Sub CboxY_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CboxY.SelectedIndexChanged
        If CboxY.SelectedIndex < 0 Then Exit Sub
        YY = CboxY.SelectedIndex
        View()
    End Sub

    Private Sub dgvY_CurrentCellDirtyStateChanged(sender As Object, e As EventArgs) Handles dgvY.CurrentCellDirtyStateChanged
        ' Отметка месяца попадает в tY_TP сразу, а не после ухода из ячейки.
        If dgvY.IsCurrentCellDirty Then dgvY.CommitEdit(DataGridViewDataErrorContexts.Commit)
    End Sub

    Private Sub dgvY_CellValueChanged(sender As Object, e As DataGridViewCellEventArgs) Handles dgvY.CellValueChanged
        If e.RowIndex < 0 Or (e.ColumnIndex <> 4 And e.ColumnIndex < 6) Then Exit Sub
        Dim p As Integer = dgvY(5, e.RowIndex).Value
        If e.ColumnIndex = 4 Then
            tY_TP(YY, 0, p, 0) = CStr(dgvY(4, e.RowIndex).Value)
        Else
            tY_TP(YY, e.ColumnIndex - 5, p, 1) = If(CBool(dgvY(e.ColumnIndex, e.RowIndex).Value), "1", "")
        End If
    End Sub

    Private Sub OK_Button_Click(sender As Object, e As EventArgs) Handles OK_Button.Click 'сохранить годовой план
        dgvY.EndEdit()
        Array.Copy(tY_TP, Y_TP, Y_TP.Length)
        ' Файл выбирается так же, как в BtnOKDate главного окна.
        If Cstate = 31 Then
            If chBYTP = 1 Then
                NameTP = "MyYTPDataT.tdbt"
                SWrite_MyTPY()
            Else
                NameTP = "MyYTPData.tdbx"
                Write_My_TPYear()
            End If
        Else
            NameTP = Trim(Str(Cstate)) + "YTPData.tdbx"
            Write_My_TPYear()
        End If
        Call MessageBoxTimeOut(Me.Handle, "Cохранено", "Программа Grafik+", MsgBoxStyle.Information, 0, 1000)
    End Sub

    Private Sub BtnE_Click(sender As Object, e As EventArgs) Handles BtnE.Click 'годовой план в Excel
        Try
            dgvY.EndEdit()
            ' 002 берет шаблон из RUTPTmp(40, 3), вид таблицы из iniB(7) (0 - весь техпроцесс,
            ' 1 - электропитание, 2 - без электропитания), год - из третьей строки файла.
            RUTPTmp(40, 3) = Trim(Str(Cstate))
            Write_TempMyGRAFIC3()
            iniB(0) = NameFiGrT
            iniB(1) = NameFiGrC
            iniB(2) = Form2.TSLBrg.Text
            iniB(7) = Trim(Str(CboxT.SelectedIndex))
            write_base_ini()
            Process.Start(My.Application.Info.DirectoryPath & "\Resurse\mXTPYprint.exe")
        Catch ex As Exception
            MessageBox.Show("Ошибка: " & ex.Message)
            Logi("Событие: " & Format(Now, "yyyy-MM-dd HH-mm-ss") & " sub=D_TPYear BtnE " & vbLf & "Ошибка: " & vbLf & ex.ToString & vbLf & " ------------------------------------------" & vbLf)
        End Try
    End Sub

    Private Sub Cancel_Button_Click(sender As Object, e As EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

End Class
