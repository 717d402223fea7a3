''' <summary>
''' Edits a working copy, tiniG, of the iniG table against the rows of the TP table shown in dgvT.
''' Double-clicking a dgvT row gives it the next sequence number, up to 21, or removes its number.
''' The caption box renames the selected row. The dgvP panel lists numbered rows by position, and
''' its up and down buttons swap neighbouring numbers. kp, ac, se1 and tseT are shared between
''' handlers, and nothing reaches iniG until OK copies tiniG back and writes it out.
''' </summary>
Public Class D_SetGraf

    ''' <summary>
    ''' Shared handler state: y is the count of filled TP rows, kp the count of numbers handed out,
    ''' ac the tiniG row last picked in dgvT, and se1 the tiniG row (one-based) of the entry picked
    ''' in dgvP.
    ''' </summary>
    Dim y, TTT, YY, ky, pb, rT, cT, rTa, fl, p, ac, ccR, kp, ig, se1, Tse, Tse1, Tse2 As Integer
    Dim tseT, tseT1, tseT2 As String
    Dim idpI As Integer = 0

    Private Sub D_SetGraf_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        ' The grid grows one pixel for each pixel of form height; at a form height of 728 it is
        ' 480 high.
        dgvT.Height = 480 + (Me.Height - 728)

    End Sub

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        ' The check box is inverted: checked stores 0 and unchecked stores 1, with "1" or "0" also
        ' kept in tiniG(1024, 2).
        If CBox1.CheckState = CheckState.Unchecked Then
            pOKs1s = 1
            PRO_RegS_A("70-печать осмотров комис под графиком автоматически", pOKs1s)
            tiniG(1024, 2) = "1"
        Else
            pOKs1s = 0
            PRO_RegS_A("70-печать осмотров комис под графиком автоматически", pOKs1s)
            tiniG(1024, 2) = "0"
        End If
        ' stini runs before Write_Gr_ini, so iniG already holds the edited copy when it is
        ' written. The dialog stays open after saving.
        stini()
        Write_Gr_ini()
        MessageBoxTimeOut(Me.Handle, "Cохранено", "Программа Grafik+", vbInformation, 0S, 1000S)
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub D_GrafOpt_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.Height = Form2.Height
        Me.Top = Form2.Top
        ' kp is reset before View_dgvT_Edit, which recounts it from the numbered rows it draws.
        ' tini must run first, so that those numbers come from the freshly copied table.
        kp = 0
        Call tini()
        Text1.Text = ""
        View_dgvT_Edit()
        If pOKs1s = 0 Then
            CBox1.CheckState = CheckState.Checked
        Else
            CBox1.CheckState = CheckState.Unchecked
        End If
    End Sub

    Sub View_dgvT_Edit()
        Me.Cursor = Cursors.AppStarting
        ' Rows are grouped by the number in TP(j, 0) and taken in ascending order from 1 to 90, so
        ' only rows whose value falls in that range get filled. v picks the shade for each group,
        ' and v1 is the next grid row.
        Dim i, j, t1, s, z, v, v1 As Integer
        Dim sw, sw1 As String

        Dim cl As Integer = Color.Gainsboro.ToArgb
        Dim cl1 As Integer = Color.WhiteSmoke.ToArgb

        v = 1
        v1 = 0
        y = 0
        Try
            ' y counts rows with a non-empty TP(t1, 1), and only the first y TP rows are read
            ' below.
            For t1 = 0 To 1023
                If TP(t1, 1) <> "" Then y = y + 1
            Next t1
            sw = TP(402, 0)
            With dgvT
                .Visible = False
                .Rows.Clear()
                ' An empty process (the first start) leaves only the new-row line.
                If y > 0 Then .Rows.Add(y)
            End With
            For s = 1 To 90
                For j = 0 To y - 1
                    i = Val(TP(j, 0))
                    If i = s Then
                        ' The shade advances only when a new group starts and yTPTmp returns
                        ' something other than 1. It cycles through 2 to 10 and then back to 1.
                        If yTPTmp(TTT, YY, j) <> 1 Then
                            If z <> i Then
                                v = v + 1
                                If v = 11 Then v = 1
                            End If
                        End If
                        sw1 = ""
                        sw1 = TP(j, 0)

                        ' The value is zero-padded to three digits, so "7" becomes "007", "42"
                        ' becomes "042", and 100 or more is only trimmed. This lets a text sort of
                        ' column 8 follow numeric order.
                        If Val(sw1) < 10 Then sw1 = "00" & Trim(Str(sw1))
                        If Val(sw1) > 9 And Val(sw1) < 100 Then sw1 = "0" & Trim(Str(sw1))
                        If Val(sw1) >= 100 Then sw1 = Trim(sw1)

                        For t1 = 0 To 6
                            If t1 = 0 Then
                                sw = TP(j, t1 + 1)
                                If Val(sw) < 10 Then sw = "00" & Trim(Str(sw))
                                If Val(sw) > 9 And Val(sw) < 100 Then sw = "0" & Trim(Str(sw))
                                If Val(sw) >= 100 Then sw = Trim(sw)
                                dgvT.Item(t1, v1).Value = sw
                            ElseIf t1 = 1 Then
                                dgvT(t1, v1).Value = TP(j, 8)
                            ElseIf t1 = 3 Then    ' переименование ТК для принтера
                                ' A non-empty tpTXT_ entry replaces the column 3 text shown for
                                ' that row.
                                If tpTXT_(j, 0) <> "" Then
                                    dgvT(t1, v1).Value = tpTXT_(j, 0)
                                Else
                                    dgvT(t1, v1).Value = TP(j, t1)
                                End If
                            Else
                                dgvT(t1, v1).Value = TP(j, t1)
                            End If
                            ' Adding v to the ARGB value raises only the blue byte. For example,
                            ' Gainsboro (220,220,220) with v = 2 becomes (220,220,222), so
                            ' neighbouring groups differ slightly in shade.
                            If Even(v) = True Then
                                dgvT.Item(t1, v1).Style.BackColor = Color.FromArgb(cl + v)
                            End If
                            If Even(v) = False Then
                                dgvT.Item(t1, v1).Style.BackColor = Color.FromArgb(cl1 + v)
                            End If
                        Next t1
                        dgvT.Item(8, v1).Value = sw1
                        ' Column 7 shows the row's sequence number from tiniG in red bold, and
                        ' each one shown is counted into kp.
                        If tiniG(j, 0) <> "" Then
                            dgvT.Item(7, v1).Value = tiniG(j, 0)
                            dgvT.Item(7, v1).Style.ForeColor = Color.Red
                            dgvT.Item(7, v1).Style.Font = New Font("Calibri", 12, FontStyle.Bold)
                            kp = kp + 1
                        Else
                            dgvT.Item(7, v1).Value = ""
                        End If
                        z = i
                        v1 = v1 + 1
                    End If
                Next j
            Next s
            With dgvT
                .Visible = True
            End With
        Catch ex As Exception
            MessageBox.Show("Ошибка: " & ex.ToString & vbLf & ex.Message & " !!!" & vbLf & _
                            "i-" & Str(t1) & "   t1-" & Str(v1) & "   j-" & Str(j))
            Me.Cursor = Cursors.Default
        End Try
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub dgvT_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvT.CellClick
        If e.RowIndex < 0 Then Exit Sub

        Dim r As Integer = e.RowIndex
        rTa = e.RowIndex + 1
        cT = e.ColumnIndex

        Dim l As Integer = Val(TP(rTa, 1)) - 1

        ' Column 0 holds the padded TP(j, 1), and its value minus one is the tiniG row index. For
        ' example, "005" selects tiniG(4, ...).
        ac = Val(dgvT(0, r).Value) - 1
        Text1.Text = tiniG(ac, 1)
        Label5.Text = tiniG(ac, 0)

    End Sub

    Private Sub dgvT_CellMouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles dgvT.CellMouseDoubleClick
        If e.RowIndex < 0 Then Exit Sub
        rT = e.RowIndex
        rTa = e.RowIndex + 1
        cT = e.ColumnIndex
        ' Errors in this handler are skipped silently; label 0 only refreshes the caption box and
        ' the number label.
        On Error Resume Next
        ac = Val(dgvT(0, rT).Value) - 1
        Dim l As Integer = Val(TP(rTa, 1)) - 1
        Dim l1 As Integer = Val(TP(ac, 0))
        ' An unnumbered row gets kp + 1 only while kp is at most 20, so numbers run from 1 to 21.
        ' tiniG(1024, 3) keeps the current count.
        If Val(tiniG(ac, 0)) <= 0 Then
            If kp <= 20 Then
                kp = kp + 1
                tiniG(ac, 0) = Trim(Str(kp))
                tiniG(1024, 3) = Trim(Str(kp))
                dgvT.Item(7, rT).Value = tiniG(ac, 0)
                dgvT.Item(7, rT).Style.ForeColor = Color.Red
                dgvT.Item(7, rT).Style.Font = New Font("Calibri", 12, FontStyle.Bold)
            Else
                GoTo 0
            End If

        ElseIf Val(tiniG(ac, 0)) > 0 Then
            If kp > 0 Then
                dgvT.Item(7, rT).Value = ""
                ' Removing a number other than the highest calls CIFRA, which renumbers in grid
                ' row order. For example, rows A=3, B=1, C=2 with B removed become A=1, C=2.
                ' Removing the highest number just clears it.
                If kp <> Val(tiniG(ac, 0)) Then
                    kp = kp - 1
                    tiniG(ac, 0) = ""
                    CIFRA()
                    tiniG(1024, 3) = Trim(Str(kp))
                Else
                    kp = kp - 1
                    tiniG(1024, 3) = Trim(Str(kp)) '****** 1024-й массив
                    tiniG(ac, 0) = ""
                    dgvT.Item(7, rT).Value = tiniG(ac, 0)
                End If
            Else
                GoTo 0
            End If
        End If

0:
        Text1.Text = tiniG(ac, 1)
        Label5.Text = tiniG(ac, 0)
    End Sub

    ''' <summary>
    ''' Redraws column 7 from tiniG without changing any number. It is used after the dgvP reorder,
    ''' where numbers stay contiguous.
    ''' </summary>
    Private Sub CIFRA2()
        Dim j As Integer
        Try
            For j = 0 To y - 1
                dgvT.Item(7, j).Value = ""
                If Val(tiniG(Val(dgvT.Item(0, j).Value) - 1, 0)) > 0 Then
                    dgvT.Item(7, j).Value = Val(tiniG(Val(dgvT.Item(0, j).Value) - 1, 0))
                End If
            Next
        Catch ex As Exception
            MessageBox.Show("Ошибка: " & ex.ToString & vbLf & ex.Message & " !!!" & vbLf & "y-" & Str(y) & "   j-" & Str(j))
        End Try
    End Sub

    ''' <summary>
    ''' Renumbers every numbered row from 1 upward in the order the rows appear in dgvT, and
    ''' recounts kp from scratch.
    ''' </summary>
    Private Sub CIFRA()
        Dim j As Integer
        kp = 0
        For j = 0 To y - 1
            dgvT.Item(7, j).Value = ""
            If Val(tiniG(Val(dgvT.Item(0, j).Value) - 1, 0)) > 0 Then
                kp = kp + 1
                tiniG(Val(dgvT.Item(0, j).Value) - 1, 0) = Trim(Str(kp))
                dgvT.Item(7, j).Value = Val(tiniG(Val(dgvT.Item(0, j).Value) - 1, 0))
            End If
        Next
    End Sub

    ''' <summary>
    ''' Copies all 1025 by 4 entries of iniG into the working copy. Row 1024 holds the flag and the
    ''' count rather than a TP row.
    ''' </summary>
    Private Sub tini()
        Dim i, j As Int16
        For i = 0 To 1024
            For j = 0 To 3
                tiniG(i, j) = iniG(i, j)
            Next
        Next
    End Sub

    Private Sub stini() 'сохр делоп вместо стартового
        Dim i, j As Int16
        For i = 0 To 1024
            For j = 0 To 3
                iniG(i, j) = tiniG(i, j)
            Next
        Next
    End Sub

    ''' <summary>
    ''' Empties the whole working copy, including row 1024 and the captions, then redraws. iniG is
    ''' untouched until OK is pressed.
    ''' </summary>
    Private Sub clear_tstini()   'очистить временный ini
        Dim i, j As Int16
        For i = 0 To 1024
            For j = 0 To 3
                tiniG(i, j) = ""
                If i <> 1024 And j <> 2 Then
                    tiniG(i, j) = ""
                End If
            Next
        Next
        kp = 0
        View_dgvT_Edit()
    End Sub

    Private Sub BtnSort_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSort.Click
        ' dgvP has one row per possible number (21). The row index is the number minus one, and
        ' column 2 holds the one-based tiniG row index. Editing controls are disabled while the
        ' panel is open.
        Dim i, j, k, id As Int16
        dgvP.Rows.Clear()
        dgvP.Rows.Add(21)
        For j = 0 To 20
            dgvP.Rows(j).Height = 16
        Next
        Panel1.Visible = True
        Text1.Enabled = False
        BtnName.Enabled = False
        BtnSort.Enabled = False
        For i = 0 To y
            id = Val(tiniG(i, 0))
            If id > 0 Then
                ' A number above 21 would index past the 21 rows; double-clicking never hands one
                ' out.
                dgvP.Rows(id - 1).Height = 16
                dgvP.Item(0, id - 1).Value = tiniG(i, 0)
                dgvP.Item(1, id - 1).Value = tiniG(i, 1)
                dgvP.Item(2, id - 1).Value = Str(i + 1)
            End If
        Next
        dgvP.ClearSelection()
    End Sub

    Private Sub BtnSortOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSortOK.Click
        ' CIFRA2 shows the reordered numbers in dgvT without renumbering them.
        Panel1.Visible = False
        Text1.Enabled = True
        BtnName.Enabled = True
        BtnSort.Enabled = True
        CIFRA2()

    End Sub

    Private Sub BtnName_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnName.Click
        Dim sw As String
        sw = Text1.Text
        ' Captions are cut to their first 30 characters and stored for the row last picked in dgvT
        ' (ac).
        sw = Strings.Left(sw, 30)
        tiniG(ac, 1) = sw
        Text1.Text = tiniG(ac, 1)
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Dim r As Integer
        ' se1 is 0 until a filled dgvP row is clicked, and Val of an empty cell also gives 0.
        If se1 = 0 Then Exit Sub
        r = dgvP.CurrentCell.RowIndex
        Try
            If dgvP.CurrentCell.RowIndex = -1 Then Exit Sub
            If dgvP.Item(2, dgvP.CurrentCell.RowIndex).Value = Nothing Then Exit Sub
            If dgvP.CurrentCell.RowIndex <= 0 Then GoTo 0
            Tse1 = dgvP.Item(2, dgvP.CurrentCell.RowIndex - 1).Value
            tseT1 = dgvP.Item(1, dgvP.CurrentCell.RowIndex - 1).Value
            ' The entry above gets number r + 1 and the selected entry gets number r. For example,
            ' moving up from row 2 (number 3) gives the selected entry 2 and its neighbour 3.
            tiniG(Tse1 - 1, 0) = dgvP.CurrentCell.RowIndex + 1 'глав п
            tiniG(se1 - 1, 0) = dgvP.CurrentCell.RowIndex 'рент п
            dgvP.Item(2, dgvP.CurrentCell.RowIndex - 1).Value = se1
            dgvP.Item(2, dgvP.CurrentCell.RowIndex).Value = Tse1
            dgvP.Item(1, dgvP.CurrentCell.RowIndex - 1).Value = tseT
            dgvP.Item(1, dgvP.CurrentCell.RowIndex).Value = tseT1
            dgvP.ClearSelection()
            dgvP.Rows(r - 1).Selected = True
            ' se1 and tseT still describe the moved entry, which is now current at r - 1, so
            ' repeated presses keep moving it upward.
            dgvP.CurrentCell = dgvP.Rows(r - 1).Cells(0)
0:
        Catch ex As Exception
            MessageBox.Show("Ошибка: " & ex.ToString & vbLf & ex.Message & " !!!" & vbLf & "r-" & Str(r) & "   se1-" & Str(se1))
        End Try
    End Sub

    Private Sub dgvP_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvP.CellClick
        ' Records which tiniG row and caption the move buttons should act on.
        se1 = Val(dgvP.Item(2, dgvP.CurrentCell.RowIndex).Value)
        tseT = dgvP.Item(1, dgvP.CurrentCell.RowIndex).Value
    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        Dim r As Integer
        If se1 = 0 Then Exit Sub
        r = dgvP.CurrentCell.RowIndex
        Dim r1 As Integer = dgvP.CurrentCell.RowIndex + 1
        Try
            If dgvP.Item(2, dgvP.CurrentCell.RowIndex).Value = Nothing Then Exit Sub
            ' Moving down is allowed only above the last numbered row (index kp - 1). With r = 0,
            ' the selected entry gets number 2 and the one below gets number 1.
            If dgvP.CurrentCell.RowIndex < kp - 1 Then
                Tse1 = dgvP.Item(2, dgvP.CurrentCell.RowIndex + 1).Value
                tseT1 = dgvP.Item(1, dgvP.CurrentCell.RowIndex + 1).Value
                tiniG(se1 - 1, 0) = r1 + 1 'глав п
                tiniG(Tse1 - 1, 0) = r1 'рент п
                dgvP.Item(2, dgvP.CurrentCell.RowIndex + 1).Value = se1
                dgvP.Item(2, dgvP.CurrentCell.RowIndex).Value = Tse1
                dgvP.Item(1, dgvP.CurrentCell.RowIndex + 1).Value = tseT
                dgvP.Item(1, dgvP.CurrentCell.RowIndex).Value = tseT1
                dgvP.ClearSelection()
                dgvP.Rows(r + 1).Selected = True
                dgvP.CurrentCell = dgvP.Rows(r + 1).Cells(0)
            End If
        Catch ex As Exception
            MessageBox.Show("Ошибка: " & ex.ToString & vbLf & ex.Message & " !!!" & vbLf & "r-" & Str(r) & "   se1-" & Str(se1))
        End Try
    End Sub
    Private Sub dgvP_CellStateChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellStateChangedEventArgs) Handles dgvP.CellStateChanged
        ccR = e.Cell.RowIndex
    End Sub
    Private Sub dgvP_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgvP.SelectionChanged
    End Sub
    Private Sub dgvT_ColumnHeaderMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles dgvT.ColumnHeaderMouseClick
        ' Only the header of column 4 sorts, and it sorts by the padded text in column 8. Clicks
        ' alternate between descending (first) and ascending.
        If e.ColumnIndex = 4 Then
            If idpI = 0 Then
                idpI = 1
                dgvT.Sort(dgvT.Columns(8), System.ComponentModel.ListSortDirection.Descending)
            ElseIf idpI = 1 Then
                idpI = 0
                dgvT.Sort(dgvT.Columns(8), System.ComponentModel.ListSortDirection.Ascending)
            End If
        End If

    End Sub
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Clears all numbers and captions from the working copy.
        clear_tstini()
    End Sub

    ''' <summary>
    ''' Keeps the caption on one line by removing pasted line breaks. The text is set only when a
    ''' break was removed: under Mono setting the same text raises TextChanged again.
    ''' </summary>
    Private Sub Text1_TextChanged(sender As System.Object, e As System.EventArgs) Handles Text1.TextChanged
        Dim t As String = Replace(Replace(Text1.Text, vbLf, ""), vbCr, "")
        If t <> Text1.Text Then Text1.Text = t
    End Sub

End Class
