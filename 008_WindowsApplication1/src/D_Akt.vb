Public Class D_Akt
    ''' <summary>
    ''' Shows what PRO wrote on this start (registry "02" and "102": the numbers of this machine
    ''' that an activation code is issued for; "03" and "103": the disk and board strings they come
    ''' from; "08" and "09": the days and the mode) and stores the code the user types as
    ''' "105-ВКА". Only PRO, on the next start, compares that code; this dialog computes nothing.
    ''' </summary>
    Private Sub D_Akt_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' PRO fills the disk list through HDiscNo(DI) before this dialog can open.
        If DI < сBoxDisk.Items.Count Then сBoxDisk.SelectedIndex = DI
        TBoxCodes.Text = "Номер 1: " & PRO_Reg_A("02") & vbCrLf &
                         "Номер 2: " & PRO_Reg_A("102") & vbCrLf &
                         "Диск: " & PRO_Reg_A("03") & vbCrLf &
                         "Плата: " & PRO_Reg_A("103") & vbCrLf &
                         "Дней: " & PRO_Reg_A("08") & "   Режим: " & PRO_Reg_A("09")
        TBoxKod.Text = ""
    End Sub

    ' The chosen disk is the one HDiscNo(DI) reads when PRO runs.
    Private Sub сBoxDisk_SelectedIndexChanged(sender As Object, e As EventArgs) Handles сBoxDisk.SelectedIndexChanged
        DI = сBoxDisk.SelectedIndex
    End Sub

    Private Sub OK_Button_Click(sender As Object, e As EventArgs) Handles OK_Button.Click
        If Trim(TBoxKod.Text) = "" Then Exit Sub
        PRO_RegS_A("105-ВКА", Trim(TBoxKod.Text))
        MsgBox("Код активации сохранён. Он будет проверен при следующем запуске программы.", MsgBoxStyle.Information, "Активация")
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(sender As Object, e As EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub D_Akt_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        ' An expired demo hides the main window before opening this dialog, so the program ends
        ' here; the stored code is checked when it starts again.
        If demoR = 2 Then End
    End Sub
End Class
