''' <summary>
''' Справка редактора шаблонов техпроцесса (D_TPTemp), открывается его кнопкой справки.
''' </summary>
Public Class I_template_TP

    Private Sub OK_Button_Click(sender As Object, e As EventArgs) Handles OK_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

End Class
