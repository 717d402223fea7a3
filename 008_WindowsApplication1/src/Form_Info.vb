''' <summary>
''' Справка по пункту техпроцесса, по строке которого щелкнули правой кнопкой в DataGridView1:
''' TxtInfo = "tp_" & №ИТО & "_", точки заменены на "_". Текст справки - строка ресурса с этим
''' именем, данные пункта - из строки TP с тем же №ИТО.
''' </summary>
Public Class Form_Info

    Private Sub Form_Info_Load(sender As Object, e As EventArgs) Handles Me.Load
        Dim p As Integer
        Label1.Text = TxtInfo
        TextBox1.Text = My.Resources.ResourceManager.GetString(TxtInfo)
        For p = 0 To 1024
            If TP(p, 1) <> "" And "tp_" & Replace(TP(p, 2), ".", "_") & "_" = TxtInfo Then
                Label1.Text = TP(p, 2) & " - " & TP(p, 5)
                TextBox1.Text = "№ТД: " & If(tpTXT_(p, 0) <> "", tpTXT_(p, 0), TP(p, 3)) & vbCrLf &
                    "Периодичность: " & TP(p, 4) & vbCrLf &
                    "Исполнитель: " & TP(p, 6) & vbCrLf &
                    "Оформление: " & TP(p, 11) & vbCrLf & vbCrLf & TextBox1.Text
                Exit For
            End If
        Next
    End Sub

    Private Sub OK_Button_Click(sender As Object, e As EventArgs) Handles OK_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

End Class
