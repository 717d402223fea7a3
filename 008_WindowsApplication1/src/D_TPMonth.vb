''' <summary>
''' Редактор техпроцесса на день: пункты TP, которые работник row1 выполняет в день col1, то есть
''' слоты 1..10 массива M_TP(row1, col1, слот, поле). Правка идет в копии слотов (slots), в M_TP
''' она переносится только по ОК. Поле 1 слота - строка TP плюс один, 2 - устройства, 3 - отметка
''' выполнения, 5 - ст/перегон, 6 - техпроцесс (Cstate); поля 7 и 8 переносятся как были.
''' </summary>
Public Class D_TPMonth
    Private slots As New List(Of String())

    Private Sub D_TPMonth_Load(sender As Object, e As EventArgs) Handles Me.Load
        Dim k, f, p As Integer
        Label1.Text = BD_RU(row1, 1) & " - техпроцесс на " & Str(col1) & " число " & MonthName(intMonth, False) & Str(intYear)
        ' Как и при выводе в DataGridView1, первый пустой слот заканчивает список дня.
        slots.Clear()
        For k = 1 To 10
            If Val(M_TP(row1, col1, k, 1)) < 1 Then Exit For
            Dim s(32) As String
            For f = 0 To 32
                s(f) = M_TP(row1, col1, k, f)
            Next
            slots.Add(s)
        Next
        ' Базовый список: пункты TP, отмеченные в шаблоне выбранного техпроцесса на этот год
        ' (0 - отмечен, как в D_TPTemp).
        dgvTP.Rows.Clear()
        For p = 0 To 1024
            If TP(p, 1) <> "" And yTPTmp(Cstate, intYear - 2019, p) = 0 Then
                dgvTP.Rows.Add(TP(p, 1), TP(p, 8), TP(p, 2), If(tpTXT_(p, 0) <> "", tpTXT_(p, 0), TP(p, 3)), TP(p, 4), TP(p, 5), p)
            End If
        Next
        ViewDay()
    End Sub

    Private Sub ViewDay()
        Dim i, j As Integer
        dgvDay.Rows.Clear()
        For Each sl As String() In slots
            Dim n As Integer = Val(sl(1)) - 1
            dgvDay.Rows.Add(TP(n, 2), TP(n, 5), sl(2), sl(5), sl(3) = "1")
        Next
        ' Повторяющиеся пункты подсвечены так же, как в DataGridView1, чтобы их можно было удалить.
        For i = 0 To slots.Count - 2
            For j = i + 1 To slots.Count - 1
                If slots(i)(1) = slots(j)(1) Then
                    dgvDay.Rows(i).DefaultCellStyle.BackColor = Color.Moccasin
                    dgvDay.Rows(j).DefaultCellStyle.BackColor = Color.LightSalmon
                End If
            Next
        Next
    End Sub

    ''' <summary>
    ''' Строки dgvDay идут в порядке slots: введенные устройства и ст/перегон возвращаются в копию.
    ''' </summary>
    Private Sub FromGrid()
        dgvDay.EndEdit()
        For i As Integer = 0 To slots.Count - 1
            slots(i)(2) = CStr(dgvDay(2, i).Value)
            slots(i)(5) = CStr(dgvDay(3, i).Value)
        Next
    End Sub

    Private Sub BtnAdd_Click(sender As Object, e As EventArgs) Handles BtnAdd.Click
        If dgvTP.CurrentRow Is Nothing Then Exit Sub
        FromGrid()
        If slots.Count >= 10 Then
            MsgBox("Превышено максимальное количество допустимых пунктов техпроцесса на одну смену", vbExclamation, "ВНИМАНИЕ!")
            Exit Sub
        End If
        Dim s(32) As String
        s(1) = Trim(Str(dgvTP.CurrentRow.Cells(6).Value + 1))
        s(6) = Trim(Str(Cstate))
        slots.Add(s)
        ViewDay()
    End Sub

    Private Sub BtnDel_Click(sender As Object, e As EventArgs) Handles BtnDel.Click
        If dgvDay.CurrentRow Is Nothing Then Exit Sub
        FromGrid()
        slots.RemoveAt(dgvDay.CurrentRow.Index)
        ViewDay()
    End Sub

    Private Sub OK_Button_Click(sender As Object, e As EventArgs) Handles OK_Button.Click
        Dim k, f As Integer
        Try
            FromGrid()
            ' Слоты пишутся подряд с первого, остальные до 10-го очищаются.
            For k = 1 To 10
                For f = 0 To 32
                    If k <= slots.Count Then M_TP(row1, col1, k, f) = slots(k - 1)(f) Else M_TP(row1, col1, k, f) = ""
                Next
            Next
            Form2.view_ListTP_individ()
        Catch ex As Exception
            Logi("Событие: " & Format(Now, "yyyy-MM-dd HH-mm-ss") & " sub=D_TPMonth OK " & vbLf & "Ошибка: " & vbLf & ex.ToString & vbLf & " ------------------------------------------" & vbLf)
        End Try
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(sender As Object, e As EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

End Class
