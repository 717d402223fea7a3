Public Class D_Ot
    ''' <summary>
    ''' The monthly report. Fills Oth and OthTU for helper 004 (OrToWord), which writes them into
    ''' the template Resurse\O_R.dot: Oth(0) the section, Oth(1) the month and year, Oth(2) to
    ''' Oth(8) the texts of report parts 1 to 7, Oth(29) the month for the file name. OthTU(0, 0)
    ''' and OthTU(0, 1) count the rows of parts 8 and 9; rows 1..30 hold part 8 in columns 0..3
    ''' and part 9 in columns 4..7.
    ''' </summary>
    Dim sRazd() As String = {"1. Выполнение графика технологического процесса", "2. Отказы в работе устройств",
                             "3. Внеплановые работы", "4. Замечания проверяющих и их устранение",
                             "5. Охрана труда", "6. Работа со смежными службами", "7. Прочее"}

    Private Sub D_Ot_Load(sender As Object, e As EventArgs) Handles Me.Load
        Dim i, r As Short
        ' What was entered before in this session is shown again.
        TBoxUch.Text = Oth(0)
        If TBoxUch.Text = "" Then TBoxUch.Text = "Участок №" & BD_U(1, 11) & " " & BD_U(1, 12)
        dgvOt.Rows.Clear()
        For i = 0 To 6
            dgvOt.Rows.Add(sRazd(i), Oth(i + 2))
        Next
        dgv8.Rows.Clear()
        For r = 1 To Val(OthTU(0, 0))
            dgv8.Rows.Add(OthTU(r, 0), OthTU(r, 1), OthTU(r, 2), OthTU(r, 3))
        Next
        dgv9.Rows.Clear()
        For r = 1 To Val(OthTU(0, 1))
            dgv9.Rows.Add(OthTU(r, 4), OthTU(r, 5), OthTU(r, 6), OthTU(r, 7))
        Next
    End Sub

    ''' <summary>
    ''' Copies the filled rows of a part 8 or 9 table into OthTU columns n*4 .. n*4+3 from row 1,
    ''' at most 30, and their count into OthTU(0, n).
    ''' </summary>
    Private Sub t_TU(ByVal g As DataGridView, ByVal n As Short)
        Dim r, k As Short
        r = 0
        For Each rw As DataGridViewRow In g.Rows
            If Not rw.IsNewRow And r < 30 Then
                If Trim(rw.Cells(0).Value & rw.Cells(1).Value & rw.Cells(2).Value & rw.Cells(3).Value) <> "" Then
                    r += 1
                    For k = 0 To 3
                        OthTU(r, n * 4 + k) = Trim(rw.Cells(k).Value)
                    Next
                End If
            End If
        Next
        OthTU(0, n) = Trim(Str(r))
    End Sub

    Private Sub OK_Button_Click(sender As Object, e As EventArgs) Handles OK_Button.Click
        Dim i As Short
        Try
            dgvOt.EndEdit() : dgv8.EndEdit() : dgv9.EndEdit()
            Oth(0) = Trim(TBoxUch.Text)
            Oth(1) = MonthName(intMonth) & " " & Trim(strYear)
            For i = 0 To 6
                Oth(i + 2) = Trim(dgvOt.Item(1, i).Value)
            Next
            Oth(29) = MonthName(intMonth)
            t_TU(dgv8, 0)
            t_TU(dgv9, 1)
            write_OR()

            ' The helper takes the signature line from the schedule it reads through iniB(0), saves
            ' the report into iniB(1) as "Отчёт_<Oth(29)>-<iniB(10)>.doc" and opens it when iniB(4)
            ' is "1" (setting "27-при печати отчета (OFFICE)").
            Write_TempMyGRAFIC2()
            iniB(0) = NameFiGrT
            iniB(1) = NameFiGrC
            iniB(4) = FO
            iniB(10) = Trim(strYear)
            write_base_ini()
            Process.Start(My.Application.Info.DirectoryPath & "\Resurse\OrToWord.exe")
        Catch ex As Exception
            MessageBox.Show("Ошибка: " & ex.Message)
            Logi("Событие: " & Format(Now, "yyyy-MM-dd HH-mm-ss") & " sub= D_Ot OK " & Chr(10) & "Ошибка: " & Chr(10) & ex.ToString & Chr(10) & " ------------------------------------------" & Chr(10))
        End Try
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(sender As Object, e As EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub
End Class
