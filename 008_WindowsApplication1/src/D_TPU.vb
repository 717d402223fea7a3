' Edits a working copy of the shared table RUTPTmp. On load, loadTemp copies rows 0–40 and columns
' 0–10 into tRUTPTmp. fload then fills the text boxes and check boxes from rows 31–39, and fload2
' lists BD_RU entries, checking those whose row holds "1". The user's list clicks update the
' working copy and the counter Trab as they happen. OK runs fsave, which writes the controls into
' rows 31–40 and copies the whole table back, then calls Write_My_TPT and Form2.F_load in that
' order.
Option Strict Off
Public Class D_TPU
    Private selectedrb As System.Windows.Forms.RadioButton

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        fsave()
        Write_My_TPT()
        Form2.F_load()
        ' The OK handler does not close the dialog, so further edits can be saved again.
        MessageBoxTimeOut(Me.Handle, "Cохранено", "Программа Grafik+", MsgBoxStyle.Information, 0, 1000)
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub D_TPU_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        CBi.Checked = False
        CBs.Checked = False
        ' Trab is reset before fload2 counts the checked entries, so reopening the dialog does not
        ' add to an old count.
        Trab = 0
        PrBar = 1
        loadTemp()
        ' The boxes are cleared first because fload fills only the fields flagged "1", so
        ' unflagged boxes would otherwise keep stale text.
        TextBox2.Text = "" : TextBox3.Text = "" : TextBox4.Text = "" : TextBox5.Text = "" : TextBox6.Text = "" : TextBox7.Text = "" : TextBox8.Text = "" : TextBox9.Text = ""
        If tRUTPTmp(31, 1) = "" Then Tstate = "1"
        ' When no text is stored for row 31, BD_U(1,12) supplies a default that fload then shows
        ' in TextBox1.
        If tRUTPTmp(31, 2) = "" Then tRUTPTmp(31, 2) = BD_U(1, 12)

        fload()
        fload2()
    End Sub

    Private Sub fload()
        TextBox1.Text = tRUTPTmp(31, 2)
        If tRUTPTmp(32, 1) = "1" Then TextBox2.Text = tRUTPTmp(32, 2) : cb2.Checked = True Else cb2.Checked = False
        If tRUTPTmp(33, 1) = "1" Then TextBox3.Text = tRUTPTmp(33, 2) : cb3.Checked = True Else cb3.Checked = False
        If tRUTPTmp(34, 1) = "1" Then TextBox4.Text = tRUTPTmp(34, 2) : cb4.Checked = True Else cb4.Checked = False
        If tRUTPTmp(35, 1) = "1" Then TextBox5.Text = tRUTPTmp(35, 2) : cb5.Checked = True Else cb5.Checked = False
        If tRUTPTmp(36, 1) = "1" Then TextBox6.Text = tRUTPTmp(36, 2) : cb6.Checked = True Else cb6.Checked = False
        If tRUTPTmp(37, 1) = "1" Then TextBox7.Text = tRUTPTmp(37, 2) : cb7.Checked = True Else cb7.Checked = False
        If tRUTPTmp(38, 1) = "1" Then TextBox8.Text = tRUTPTmp(38, 2) : cb8.Checked = True Else cb8.Checked = False
        If tRUTPTmp(39, 1) = "1" Then TextBox9.Text = tRUTPTmp(39, 2) : cb9.Checked = True Else cb9.Checked = False
    End Sub

    Private Sub fload2()
        Dim Pcs As String
        Dim Pos As Short
        CLB.Items.Clear()
        ' List item i-1 maps to table row i. Rows 31–40 hold the field data, so list flags occupy
        ' rows 1 to Pos.
        Pos = Int(BD_U(1, 13))
        For i As Short = 1 To Pos
            Pcs = BD_RU(i, 1) & " " & BD_RU(i, 40) & " " & BD_RU(i, 39)

            CLB.Items.Add(Pcs)
            ' Each row already flagged "1" adds one to Trab.
            If tRUTPTmp(i, 1) = "1" Then CLB.SetItemChecked(i - 1, True) : Trab += 1 Else CLB.SetItemChecked(i - 1, False)
        Next i
    End Sub

    Private Sub CLB_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CLB.SelectedIndexChanged
        ' The check state is read when the selection changes. Trab rises only if the row was not
        ' already "1", so selecting the same checked item again does not count it twice.
        If CLB.GetItemCheckState(CLB.SelectedIndex) = CheckState.Checked Then
            If tRUTPTmp(CLB.SelectedIndex + 1, 1) <> "1" Then Trab += 1
            tRUTPTmp(CLB.SelectedIndex + 1, 1) = "1"

            ' The row keeps the item's text, for example "name x y", alongside its flag.
            tRUTPTmp(CLB.SelectedIndex + 1, 2) = CLB.SelectedItem

        Else
            If tRUTPTmp(CLB.SelectedIndex + 1, 1) = "1" Then Trab -= 1
            tRUTPTmp(CLB.SelectedIndex + 1, 1) = ""
            tRUTPTmp(CLB.SelectedIndex + 1, 2) = ""
            ' The count is clamped so it never goes below zero.
            If Trab < 0 Then Trab = 0
        End If

    End Sub

    Private Sub fsave()
        ' Tstate starts at 1 for row 31 and gains one per checked field. For example, with cb2 and
        ' cb5 checked it ends at 3.
        Tstate = 1
        tRUTPTmp(31, 2) = TextBox1.Text : tRUTPTmp(32, 2) = TextBox2.Text : tRUTPTmp(33, 2) = TextBox3.Text : tRUTPTmp(34, 2) = TextBox4.Text : tRUTPTmp(35, 2) = TextBox5.Text
        tRUTPTmp(36, 2) = TextBox6.Text : tRUTPTmp(37, 2) = TextBox7.Text : tRUTPTmp(38, 2) = TextBox8.Text : tRUTPTmp(39, 2) = TextBox9.Text
        tRUTPTmp(31, 1) = "1"
        ' An unchecked field loses its text as well as its flag.
        If cb2.Checked = True Then tRUTPTmp(32, 1) = "1" : Tstate = Tstate + 1 Else tRUTPTmp(32, 1) = "" : tRUTPTmp(32, 2) = ""
        If cb3.Checked = True Then tRUTPTmp(33, 1) = "1" : Tstate = Tstate + 1 Else tRUTPTmp(33, 1) = "" : tRUTPTmp(33, 2) = ""
        If cb4.Checked = True Then tRUTPTmp(34, 1) = "1" : Tstate = Tstate + 1 Else tRUTPTmp(34, 1) = "" : tRUTPTmp(34, 2) = ""
        If cb5.Checked = True Then tRUTPTmp(35, 1) = "1" : Tstate = Tstate + 1 Else tRUTPTmp(35, 1) = "" : tRUTPTmp(35, 2) = ""
        If cb6.Checked = True Then tRUTPTmp(36, 1) = "1" : Tstate = Tstate + 1 Else tRUTPTmp(36, 1) = "" : tRUTPTmp(36, 2) = ""
        If cb7.Checked = True Then tRUTPTmp(37, 1) = "1" : Tstate = Tstate + 1 Else tRUTPTmp(37, 1) = "" : tRUTPTmp(37, 2) = ""
        If cb8.Checked = True Then tRUTPTmp(38, 1) = "1" : Tstate = Tstate + 1 Else tRUTPTmp(38, 1) = "" : tRUTPTmp(38, 2) = ""
        If cb9.Checked = True Then tRUTPTmp(39, 1) = "1" : Tstate = Tstate + 1 Else tRUTPTmp(39, 1) = "" : tRUTPTmp(39, 2) = ""
        ' Str adds a leading space for non-negative numbers, so 3 is stored as " 3".
        tRUTPTmp(40, 1) = Str(Tstate)
        tRUTPTmp(40, 2) = Str(Trab)
        ' The working copy is copied back only after every row is updated, so Cancel leaves
        ' RUTPTmp untouched.
        For i As Short = 0 To 40
            For j As Short = 0 To 10
                RUTPTmp(i, j) = tRUTPTmp(i, j)
            Next j
        Next i
    End Sub

    Private Sub loadTemp()
        For i As Short = 0 To 40
            For j As Short = 0 To 10
                tRUTPTmp(i, j) = RUTPTmp(i, j)
            Next j
        Next i
    End Sub

    Private Sub TextBox3_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox9.KeyPress, TextBox8.KeyPress, TextBox7.KeyPress, TextBox6.KeyPress, TextBox5.KeyPress, TextBox4.KeyPress, TextBox3.KeyPress, TextBox2.KeyPress, TextBox1.KeyPress
        ' Commas typed into any field become semicolons, so stored field text holds no commas.
        If e.KeyChar = "," Then e.KeyChar = ";"

    End Sub
End Class
