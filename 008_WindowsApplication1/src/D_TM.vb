''' <summary>
''' Dialog that edits a shared list of up to 100 text entries kept in MET_Tb, and assigns entries to
''' six slots whose MET_Tb positions are held in MET_T1(1..6). On load, the non-empty MET_Tb entries
''' fill ListB1 and the six radio buttons show the slot texts. Add, rename and delete change ListB1,
''' and then save copies the whole list back into MET_Tb. Timer1 polls the radio buttons; when one
''' is checked, selT writes the text box into that slot and into MET_Tb, then clears the check. OK
''' and Cancel both stop the timer and copy the slot texts into Form2's tooltips before closing.
''' </summary>
Public Class D_TM
    ''' <summary>
    ''' Slot number 1 to 6 picked by the current tick, or 0 for none; selT resets it to 0, so
    ''' outside Timer1_Tick it is always 0.
    ''' </summary>
    Dim clM100 As Int16

    Dim k As Int16
    Dim k2 As Int16
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click

        Me.DialogResult = System.Windows.Forms.DialogResult.OK

        Timer1.Stop()

        If (ListB1.SelectedItem = "< пустое значение >") Then
            k = 0
        End If

        write_km_tr()

        'F2
        Form2.ToolTip1.SetToolTip(Form2.rbtnKm, "текст: " + MET_Tb(MET_T1(1)))
        Form2.ToolTip1.SetToolTip(Form2.rbtnYm, "текст: " + MET_Tb(MET_T1(2)))
        Form2.ToolTip1.SetToolTip(Form2.rbtnGm, "текст: " + MET_Tb(MET_T1(3)))
        Form2.ToolTip1.SetToolTip(Form2.rbtnBm, "текст: " + MET_Tb(MET_T1(4)))
        Form2.ToolTip1.SetToolTip(Form2.rbtnFc, "текст: " + MET_Tb(MET_T1(5)))
        Form2.ToolTip1.SetToolTip(Form2.rbtnAq, "текст: " + MET_Tb(MET_T1(6)))

        Timer1.Stop()
        Me.Close()

    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click

        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel

        Timer1.Stop()

        ' Cancel refreshes the same tooltips as OK but skips write_km_tr; edits that save and selT
        ' already copied into MET_Tb stay in place.
        Form2.ToolTip1.SetToolTip(Form2.rbtnKm, "текст: " + MET_Tb(MET_T1(1)))
        Form2.ToolTip1.SetToolTip(Form2.rbtnYm, "текст: " + MET_Tb(MET_T1(2)))
        Form2.ToolTip1.SetToolTip(Form2.rbtnGm, "текст: " + MET_Tb(MET_T1(3)))
        Form2.ToolTip1.SetToolTip(Form2.rbtnBm, "текст: " + MET_Tb(MET_T1(4)))
        Form2.ToolTip1.SetToolTip(Form2.rbtnFc, "текст: " + MET_Tb(MET_T1(5)))
        Form2.ToolTip1.SetToolTip(Form2.rbtnAq, "текст: " + MET_Tb(MET_T1(6)))

        Me.Close()

    End Sub

    Private Sub D_TM_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim i As Integer

        ListB1.Items.Clear()

        ' A list position matches a MET_Tb position only while the non-empty entries run
        ' contiguously from 0, which save keeps true; the tbM line below relies on that.
        For i = 0 To 99

            If MET_Tb(i) = "" Then
                'ничего
            Else
                ListB1.Items.Add(MET_Tb(i))
            End If

        Next

        k2 = 1

        ' This needs at least one item. Selecting fires ListB1_SelectedIndexChanged, which fills
        ' tbM and enables btnMr and btnMd, before the lines below disable btnMr again.
        ListB1.SelectedIndex = 0 'всегда ставим 0-й элемент
        k = 0
        Timer1.Start()

        rbM1.Checked = False
        rbM2.Checked = False
        rbM3.Checked = False
        rbM4.Checked = False
        rbM5.Checked = False
        rbM6.Checked = False

        OK_Button.Enabled = False
        btnMr.Enabled = False
        btnMa.Enabled = False

        tbM.Text = MET_Tb(ListB1.SelectedIndex)

        rbM1.Text = MET_Tb(MET_T1(1))
        rbM2.Text = MET_Tb(MET_T1(2))
        rbM3.Text = MET_Tb(MET_T1(3))
        rbM4.Text = MET_Tb(MET_T1(4))
        rbM5.Text = MET_Tb(MET_T1(5))
        rbM6.Text = MET_Tb(MET_T1(6))

    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick

        ' And binds tighter than Or, so this reads as (no radio checked) Or k2 = 0.
        If rbM1.Checked = False And rbM2.Checked = False And rbM3.Checked = False _
         And rbM4.Checked = False And rbM5.Checked = False And rbM6.Checked = False _
         Or k2 = 0 Then

            clM100 = 0
        Else
            OK_Button.Enabled = True
            ' Each branch matches exactly one checked button; if several were checked, none match
            ' and clM100 stays 0.
            If rbM1.Checked = True And rbM2.Checked = False And rbM3.Checked = False _
         And rbM4.Checked = False And rbM5.Checked = False And rbM6.Checked = False Then

                clM100 = 1
            End If

            If rbM1.Checked = False And rbM2.Checked = True And rbM3.Checked = False _
         And rbM4.Checked = False And rbM5.Checked = False And rbM6.Checked = False Then
                clM100 = 2
            End If

            If rbM1.Checked = False And rbM2.Checked = False And rbM3.Checked = True _
         And rbM4.Checked = False And rbM5.Checked = False And rbM6.Checked = False Then
                clM100 = 3
            End If

            If rbM1.Checked = False And rbM2.Checked = False And rbM3.Checked = False _
         And rbM4.Checked = True And rbM5.Checked = False And rbM6.Checked = False Then
                clM100 = 4
            End If

            If rbM1.Checked = False And rbM2.Checked = False And rbM3.Checked = False _
         And rbM4.Checked = False And rbM5.Checked = True And rbM6.Checked = False Then
                clM100 = 5
            End If

            If rbM1.Checked = False And rbM2.Checked = False And rbM3.Checked = False _
         And rbM4.Checked = False And rbM5.Checked = False And rbM6.Checked = True Then
                clM100 = 6
            End If

            selT()
        End If

    End Sub

    Private Sub selT()

        ' Example: rbM3 is checked, tbM holds "abc" and MET_T1(3) = 7, so rbM3.Text and MET_Tb(7)
        ' both become "abc". ListB1 is not touched, so the next save rewrites MET_Tb from the list
        ' items.
        Select Case (clM100)
            Case 0
                Exit Sub
            Case 1
                rbM1.Text = tbM.Text
            Case 2
                rbM2.Text = tbM.Text
            Case 3
                rbM3.Text = tbM.Text
            Case 4
                rbM4.Text = tbM.Text
            Case 5
                rbM5.Text = tbM.Text
            Case 6
                rbM6.Text = tbM.Text

        End Select

        MET_Tb(MET_T1(1)) = rbM1.Text
        MET_Tb(MET_T1(2)) = rbM2.Text
        MET_Tb(MET_T1(3)) = rbM3.Text
        MET_Tb(MET_T1(4)) = rbM4.Text
        MET_Tb(MET_T1(5)) = rbM5.Text
        MET_Tb(MET_T1(6)) = rbM6.Text

        ' Unchecking every button sends the next tick into the clM100 = 0 branch, so the text is
        ' not written again.
        rbM1.Checked = False
        rbM2.Checked = False
        rbM3.Checked = False
        rbM4.Checked = False
        rbM5.Checked = False
        rbM6.Checked = False

        clM100 = 0
    End Sub

    Private Sub btnMa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMa.Click

        Dim i As Integer

        i = ListB1.Items.Count

        ' Empty text adds nothing. With 100 items already listed, the warning shows and its answer
        ' is ignored, so this button keeps the list at 100 entries or fewer.
        If tbM.Text = "" Then
            'ничего
        ElseIf i > 99 Then
            MsgBox("Список переполнен", vbCritical + vbOKCancel + vbQuestion, "Предупреждение!")
        Else
            ListB1.Items.Add(tbM.Text)
            tbM.Text = ""
            tbM.Focus()
            save()
            write_km_tr()
        End If

    End Sub

    Private Sub btnMr_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMr.Click

        Dim i As Integer
        Dim NewName As String

        i = ListB1.SelectedIndex
        NewName = tbM.Text

        ' Entry 0 is never renamed. With index 0 or no selection (-1), the text is appended as a
        ' new entry instead, without the 100-entry check; save then refuses to write more than
        ' 100.
        If ListB1.SelectedIndex > 0 Then

            ListB1.Items.RemoveAt(i)
            ListB1.Items.Insert(i, NewName)
        Else

            ListB1.Items.Add(NewName)
        End If

        tbM.Focus()
        save()

        write_km_tr()
    End Sub

    Private Sub btnMd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMd.Click


        Dim d, m As Integer

        ' Entry 0 cannot be deleted, and with nothing selected (-1) the handler does nothing.
        If ListB1.SelectedIndex < 1 Then
            Exit Sub
        Else
            d = ListB1.SelectedIndex
            ListB1.Items.RemoveAt(ListB1.SelectedIndex)
        End If

        ' Markers keep pointing at the same entries after the list is compacted; a marker on the
        ' removed entry falls back to entry 0.
        For m = 1 To 6
            ' Example: deleting entry 3 moves a slot at 5 to 4, sets a slot at 3 to 0 and leaves a
            ' slot at 2 alone.
            If MET_T1(m) > d Then
                MET_T1(m) = MET_T1(m) - 1
            ElseIf MET_T1(m) = d Then
                MET_T1(m) = 0
            End If
        Next

        save()
        ' The radio texts are reread after save so they show the entries at their shifted
        ' positions.
        rbM1.Text = MET_Tb(MET_T1(1))
        rbM2.Text = MET_Tb(MET_T1(2))
        rbM3.Text = MET_Tb(MET_T1(3))
        rbM4.Text = MET_Tb(MET_T1(4))
        rbM5.Text = MET_Tb(MET_T1(5))
        rbM6.Text = MET_Tb(MET_T1(6))
        write_km_tr()
    End Sub

    Private Sub save()

        Dim i, j As Integer

        j = ListB1.Items.Count

        ' More than 100 items shows the warning and leaves MET_Tb unchanged.
        If j > 100 Then
            MsgBox("Список переполнен", vbCritical + vbOKCancel + vbQuestion, "Предупреждение!")
            Exit Sub
        End If

        For i = 0 To j - 1
            MET_Tb(i) = ListB1.Items(i)
        Next

        ' Example: 4 items fill MET_Tb(0..3) and blank 4 through 100. MET_Tb therefore needs at
        ' least 101 elements, and no old entry is left past the end after a delete.
        For i = j To 100
            MET_Tb(i) = ""
        Next
    End Sub
    Private Sub tbM_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles tbM.KeyPress

        ' KeyPress fires before the typed character reaches Text, so the test is posted to run
        ' after the key has been applied.
        Me.BeginInvoke(New MethodInvoker(AddressOf tbM_TextCheck))

    End Sub

    Private Sub tbM_TextCheck()
        ' Non-empty text enables only add and leaves delete as it was; empty text disables both
        ' add and delete.
        If tbM.Text <> "" Then
            btnMa.Enabled = True
        Else
            btnMa.Enabled = False
            btnMd.Enabled = False
        End If
    End Sub

    Private Sub ListB1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListB1.SelectedIndexChanged
        tbM.Text = ListB1.SelectedItem
        ' clM100 is 0 here, so selT returns at once; btnMr and btnMd become usable once an entry
        ' is selected.
        selT()
        btnMr.Enabled = True
        btnMd.Enabled = True

    End Sub


End Class
