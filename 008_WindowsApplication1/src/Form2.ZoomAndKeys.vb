' Handles zoom changes, keyboard navigation and horizontal scrolling for dgv1, a grid of rows by
' days of the month, and keeps the grids DataGridView2 and dgv3 in step with it. Aa rebuilds the
' grid: it calls view_1 and MET2 for each row and day, marks rows with a nonzero LRK, moves the
' SteelBlue row highlight from rRR to row1 and restores the current cell. The trackbar handlers
' set MS0 and the Label81/Label75 clicks call VVOD, and then they call Aa. The shared fields
' row/row1 (1-based row), col/col1 (column) and rRR (highlighted row) are written by the key
' handlers and read by Aa, so they must hold valid positions before Aa runs.
Partial Public Class Form2
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Holds 1 while the pointer is over TrackBar1 or it has focus, and 0 otherwise;
    ''' TrackBar1_Scroll acts only when it is 1.
    ''' </summary>
    Private scrollTB As Short
    ''' <summary>
    ''' Holds the 1-based row that now carries the SteelBlue highlight, so the next move knows which
    ''' row to restore; 0 is read as row 1.
    ''' </summary>
    Private rRR As Short

    Public Sub Aa()
        Cursor = Cursors.Default
        Try
            Call DGV1_View()

            ' The outer loop runs over rows 1 to the count in BD_U(1, 13) and the inner loop over
            ' days 1 to LearnMonth of strMonth, so all cells are filled before the row markers and
            ' the highlight are applied.
            For ti As Short = 1 To CShort(Int(BD_U(1, 13)))
                For ii As Short = 1 To CShort(LearnMonth(Val(strMonth)))
                    Call view_1(ti, ii)
                    Call MET2(ti, ii)
                Next ii
            Next ti

            For ic As Short = 1 To CShort(Int(BD_U(1, 13)))
                ' LightSeaGreen in cell 0 marks rows whose LRK entry is nonzero; the highlight
                ' code tests for this colour so it never paints over the marker.
                If LRK(ic) <> 0 Then dgv1.Rows(ic - 1).Cells(0).Style.BackColor = Color.LightSeaGreen
            Next ic

            ' rRR is used as rRR - 1, so 0 would index row -1.
            If rRR = 0 Then rRR = 1
            ' Restores the old row rRR (cell 0 unless it carries the LRK marker, plus cells 32 and
            ' 33) and then paints row1; when both are the same row, the new colours are applied
            ' last and win.
            If col1 > 0 Then
                If (dgv1.Rows(rRR - 1).Cells(0).Style.BackColor <> Color.LightSeaGreen) Then dgv1.Rows(rRR - 1).Cells(0).Style.BackColor = dgv1.RowsDefaultCellStyle.BackColor
                dgv1.Rows(rRR - 1).Cells(0).Style.ForeColor = Color.Black

                dgv1.Rows(rRR - 1).Cells(32).Style.BackColor = dgv1.RowsDefaultCellStyle.BackColor
                dgv1.Rows(rRR - 1).Cells(33).Style.BackColor = dgv1.RowsDefaultCellStyle.BackColor

                dgv1.Rows(rRR - 1).Cells(32).Style.ForeColor = dgv1.RowsDefaultCellStyle.ForeColor
                dgv1.Rows(rRR - 1).Cells(33).Style.ForeColor = dgv1.RowsDefaultCellStyle.ForeColor
                dgv1.Rows(row1 - 1).Cells(33).Style.BackColor = Color.SteelBlue
                dgv1.Rows(row1 - 1).Cells(32).Style.BackColor = Color.SteelBlue

                If (dgv1.Rows(row1 - 1).Cells(0).Style.BackColor <> Color.LightSeaGreen) Then dgv1.Rows(row1 - 1).Cells(0).Style.BackColor = Color.SteelBlue
                dgv1.Rows(row1 - 1).Cells(0).Style.ForeColor = Color.Gainsboro
            End If

            dgv1.ClearSelection()
            ' In these single-line Ifs, both assignments after Then run only when the condition
            ' holds. For example, row 40 with 35 rows becomes row 35, and a row below 1 becomes 1.
            If col = 0 Then col = 1 : col1 = 1
            If row1 < 1 Then row = 1 : row1 = 1
            If row > Int(BD_U(1, 13)) Then row = CShort(Int(BD_U(1, 13))) : row1 = row
            dgv1.CurrentCell = dgv1.Rows(row - 1).Cells(col)

            TABEL_V()

            ' Keeps the column selection of DataGridView2 on the same day column as dgv1.
            DataGridView2(col1, 0).Selected = True
            F_Load3(row1)

        Catch ex As Exception
            ' Any exception is shown and appended to the log with a timestamp, and the remaining
            ' rebuild steps are skipped.
            MessageBox.Show("Ошибка: " & ex.ToString & vbLf & ex.Message & " !!!")
            Logi("Событие: " & Format(Now, "yyyy-MM-dd HH-mm-ss") & " sub=Aa " & vbLf & "Ошибка: " & vbLf & ex.ToString & vbLf & " ------------------------------------------" & vbLf)
        End Try
    End Sub

    Private Sub TrackBar1_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TrackBar1.MouseUp
        Try
            ' Only positions 0, 3 and 6 change the zoom: 0 sets MS0 to 0 (80%), 3 sets it to 1
            ' (100%) and 6 sets it to 2 (120%), and each is followed by a full rebuild through Aa.
            ' Any other value does nothing.
            If sender.value = 3 Then ToolTip1.SetToolTip(TrackBar1, "Масштаб 100%") : ToolTip1.SetToolTip(TrBarPanel, "Масштаб 100%") : MS0 = 1 : Aa() : Exit Sub
            If sender.value = 6 Then ToolTip1.SetToolTip(TrackBar1, "Масштаб 120%") : ToolTip1.SetToolTip(TrBarPanel, "Масштаб 120%") : MS0 = 2 : Aa() : Exit Sub
            If sender.value = 0 Then ToolTip1.SetToolTip(TrackBar1, "Масштаб 80%") : ToolTip1.SetToolTip(TrBarPanel, "Масштаб 80%") : MS0 = 0 : Aa() : Exit Sub
        Catch ex As Exception
            MessageBox.Show("Ошибка: " & ex.ToString & vbLf & ex.Message & " !!!")
            Logi("Событие: " & Format(Now, "yyyy-MM-dd HH-mm-ss") & " sub=TrackBar1_MouseUp " & vbLf & "Ошибка: " & vbLf & ex.ToString & vbLf & " ------------------------------------------" & vbLf)
        End Try
    End Sub

    Private Sub TrackBar1_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TrackBar1.MouseEnter
        scrollTB = 1
        ' Hovering gives the trackbar focus. Leaving hands focus to StatusStrip1 and clears
        ' scrollTB.
        TrackBar1.Focus()
    End Sub

    Private Sub TrackBar1_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TrackBar1.MouseLeave
        scrollTB = 0
        StatusStrip1.Focus()
    End Sub

    Private Sub TrackBar1_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles TrackBar1.Scroll
        ' Scroll fires on every position change, so only changes made while the trackbar is
        ' hovered or focused are acted on, using the same value-to-MS0 mapping as MouseUp.
        If scrollTB = 1 Then
            Try
                If sender.value = 3 Then ToolTip1.SetToolTip(TrackBar1, "Масштаб 100%") : ToolTip1.SetToolTip(TrBarPanel, "Масштаб 100%") : MS0 = 1 : Aa() : Exit Sub
                If sender.value = 6 Then ToolTip1.SetToolTip(TrackBar1, "Масштаб 120%") : ToolTip1.SetToolTip(TrBarPanel, "Масштаб 120%") : MS0 = 2 : Aa() : Exit Sub
                If sender.value = 0 Then ToolTip1.SetToolTip(TrackBar1, "Масштаб 80%") : ToolTip1.SetToolTip(TrBarPanel, "Масштаб 80%") : MS0 = 0 : Aa() : Exit Sub
            Catch ex As Exception
                MessageBox.Show("Ошибка: " & ex.ToString & vbLf & ex.Message & " !!!")
                Logi("Событие: " & Format(Now, "yyyy-MM-dd HH-mm-ss") & " sub=TrackBar1_MouseUp " & vbLf & "Ошибка: " & vbLf & ex.ToString & vbLf & " ------------------------------------------" & vbLf)
            End Try
        End If
    End Sub

    Private Sub TrackBar1_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TrackBar1.Enter
        scrollTB = 1
        TrackBar1.Focus()
    End Sub

    Private Sub TrackBar1_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TrackBar1.Leave
        scrollTB = 0
        StatusStrip1.Focus()
    End Sub

    Private Sub Label81_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Label81.MouseClick
        Dim Tr As Short
        ' Maps TrBarT.Left to a level: 3 gives 0, 53 gives 1, 100 gives 2, and any other position
        ' leaves 0. The click steps one level up with a ceiling of 2; for example, Left 100 gives
        ' 3, which is clamped to 2 before VVOD(2) and Aa run.
        If TrBarT.Left = 3 Then Tr = 0
        If TrBarT.Left = 53 Then Tr = 1
        If TrBarT.Left = 100 Then Tr = 2
        Tr = Tr + 1

        If Tr <= 0 Then
            Tr = 0
            VVOD(Tr)
            Aa()
        ElseIf Tr = 1 Then
            Tr = 1
            VVOD(Tr)
            Aa()
        ElseIf Tr >= 2 Then
            Tr = 2
            VVOD(Tr)
            Aa()
        Else
            Dim tt As Short
            tt = CShort(TrackBar1.Value)
            tt = CShort(tt + 3)
            If tt >= 6 Then
                TrackBar1.Value = 6
            Else
                TrackBar1.Value = TrackBar1.Value + 3
            End If
            Try
                If TrackBar1.Value = 3 Then ToolTip1.SetToolTip(TrackBar1, "Масштаб 100%") : MS0 = 1 : Aa() : Exit Sub
                If TrackBar1.Value = 6 Then ToolTip1.SetToolTip(TrackBar1, "Масштаб 120%") : MS0 = 2 : Aa() : Exit Sub
                If TrackBar1.Value = 0 Then ToolTip1.SetToolTip(TrackBar1, "Масштаб 80%") : MS0 = 0 : Aa() : Exit Sub
            Catch ex As Exception
                TrackBar1.Value = 6
                Logi("Событие: " & Format(Now, "yyyy-MM-dd HH-mm-ss") & " sub=TrackBar1_+ " & vbLf & "Ошибка: " & vbLf & ex.ToString & vbLf & " ------------------------------------------" & vbLf)
            End Try
        End If
    End Sub

    Private Sub Label75_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Label75.MouseClick
        Dim Tr As Short
        ' Uses the same position-to-level mapping as Label81 but steps one level down with a floor
        ' of 0; for example, Left 3 gives -1, which is clamped to 0 before VVOD(0) and Aa run.
        If TrBarT.Left = 3 Then Tr = 0
        If TrBarT.Left = 53 Then Tr = 1
        If TrBarT.Left = 100 Then Tr = 2
        Tr = Tr - 1

        If Tr <= 0 Then
            Tr = 0
            VVOD(Tr)
            Aa()
        ElseIf Tr = 1 Then
            Tr = 1
            VVOD(Tr)
            Aa()
        ElseIf Tr = 2 Then
            Tr = 2
            VVOD(Tr)
            Aa()
        Else
            Dim tt As Short
            tt = CShort(TrackBar1.Value)
            tt = CShort(tt - 3)
            If tt <= 0 Then
                TrackBar1.Value = 0
            Else
                TrackBar1.Value = TrackBar1.Value - 3
            End If
            Try
                If TrackBar1.Value = 3 Then ToolTip1.SetToolTip(TrackBar1, "Масштаб 100%") : MS0 = 1 : Aa() : Exit Sub
                If TrackBar1.Value = 6 Then ToolTip1.SetToolTip(TrackBar1, "Масштаб 120%") : MS0 = 2 : Aa() : Exit Sub
                If TrackBar1.Value = 0 Then ToolTip1.SetToolTip(TrackBar1, "Масштаб 80%") : MS0 = 0 : Aa() : Exit Sub
            Catch ex As Exception
                TrackBar1.Value = 0
                Logi("Событие: " & Format(Now, "yyyy-MM-dd HH-mm-ss") & " sub=TrackBar1_- " & vbLf & "Ошибка: " & vbLf & ex.ToString & vbLf & " ------------------------------------------" & vbLf)
            End Try
        End If
    End Sub

    Private Sub dgv1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dgv1.KeyDown
        ' Enter is first offered to the form's dialog-key processing, and when the form does not
        ' take it, the Enter keypress is marked handled.
        If Not Me.ProcessDialogKey(Keys.Enter) Then If e.KeyCode = Keys.Enter Then e.Handled = True
        Dim Ro As Integer
        Dim C1 As Integer
        ' Captures the current cell before the key is applied. rCHC keeps the 0-based row, row and
        ' row1 the 1-based row, and col and col1 the column index, with days starting at column 1.
        Ro = dgv1.CurrentCell.RowIndex
        C1 = dgv1.CurrentCell.ColumnIndex
        rCHC = Ro
        row1 = Ro + 1
        col1 = C1
        row = Ro + 1
        col = C1
        ' Each case sets where the cursor should land. PageUp and PageDown go to the first and
        ' last row, Home and End go to day 1 and the month's last day, and the arrow keys move one
        ' step, clamped to those bounds.
        Select Case e.KeyCode
            Case Keys.PageUp
                row = 1
                row1 = 1
            Case Keys.PageDown
                row = CShort(Int(BD_U(1, 13)))
                row1 = row
            Case Keys.End 'Последний день месяца
                C1 = LearnMonth(intMonth)
                col1 = C1
                col = C1
            Case Keys.Home 'Первый день месяца
                C1 = 1
                col1 = C1
                col = C1
            Case Keys.Left
                col -= 1
                If col < 1 Then
                    col = 1
                    dgv1.CurrentCell = dgv1.Rows(Ro).Cells(col)
                End If
                col1 = col
            Case Keys.Up
                row -= 1
                If row < 1 Then row = 1
                row1 = row
            Case Keys.Right
                col += 1
                ' Past the last day of the month, for example column 31 in a 30-day month, the
                ' selection is cleared and the current cell is forced back onto the last day.
                If col > LearnMonth(intMonth) Then
                    dgv1.ClearSelection()
                    col = CShort(LearnMonth(intMonth))
                    dgv1.Item(col, Ro).Selected = True
                    dgv1.CurrentCell = dgv1.Rows(Ro).Cells(col)
                End If
                col1 = col
            Case Keys.Down
                row += 1
                If row > Int(BD_U(1, 13)) Then row = CShort(Int(BD_U(1, 13)))
                row1 = row
            Case Keys.Tab
            Case Keys.Enter
                dblClick()
            Case Keys.CapsLock
        End Select

        ' Stops before the status and highlight updates when the target lies outside the day
        ' columns or the row range.
        If col1 > LearnMonth(intMonth) Or col1 < 0 Then Exit Sub
        If row < 0 Or row > Int(BD_U(1, 13)) Then Exit Sub

        ' The status text turns coral when GR fields 2 and 3 both differ from 20 and field 5
        ' equals 1. Str gives non-negative numbers a leading space, so fields 1 to 5 holding
        ' 1,2,3,4,5 read " 1- 2- 3- 4- 5".
        If (GR(row1, col1, 2) <> 20) And (GR(row1, col1, 3) <> 20) And GR(row1, col1, 5) = 1 Then
            TSSL_massiv.ForeColor = Color.Coral
        Else
            TSSL_massiv.ForeColor = Color.WhiteSmoke
        End If
        TSSL_massiv.Text = Str(GR(row1, col1, 1)) & "-" & Str(GR(row1, col1, 2)) & "-" & Str(GR(row1, col1, 3)) & "-" & Str(GR(row1, col1, 4)) & "-" & Str(GR(row1, col1, 5))
        SBLName.Text = BD_RU(row, 1)

        ' When RUTPTmp has no entry for this row, the combo box falls back to entry 31 plus the
        ' number in BD_RU(row, 31); for example, "2" selects entry 33. Cstate records the entry
        ' used.
        If avTP1 = 1 Or avTP = 1 Then
            If RUTPTmp(row, 2) <> "" Then
                TSCB_KU.SelectedItem = RUTPTmp(row, 2)
                Cstate = row
            Else
                Cstate = CInt(31 + Val(BD_RU(row, 31)))
                TSCB_KU.SelectedItem = RUTPTmp(Cstate, 2)
            End If
        End If

        ' Moves the highlight only when a day column is current and the row changed; rRR is first
        ' pulled back into the row range.
        If C1 > 0 And row <> rRR Then

            If (rRR > (Int(BD_U(1, 13))) Or rRR <= 0) Then rRR = 1
            TABEL_V()

            If (dgv1.Rows(rRR - 1).Cells(0).Style.BackColor <> Color.LightSeaGreen) Then dgv1.Rows(rRR - 1).Cells(0).Style.BackColor = dgv1.RowsDefaultCellStyle.BackColor
            dgv1.Rows(rRR - 1).Cells(0).Style.ForeColor = Color.Black

            dgv1.Rows(rRR - 1).Cells(32).Style.BackColor = dgv1.RowsDefaultCellStyle.BackColor
            dgv1.Rows(rRR - 1).Cells(33).Style.BackColor = dgv1.RowsDefaultCellStyle.BackColor

            dgv1.Rows(rRR - 1).Cells(32).Style.ForeColor = dgv1.RowsDefaultCellStyle.ForeColor
            dgv1.Rows(rRR - 1).Cells(33).Style.ForeColor = dgv1.RowsDefaultCellStyle.ForeColor

            dgv1.Rows(row - 1).Cells(33).Style.BackColor = Color.SteelBlue
            dgv1.Rows(row - 1).Cells(33).Style.ForeColor = Color.Gainsboro

            dgv1.Rows(row - 1).Cells(32).Style.BackColor = Color.SteelBlue
            If (dgv1.Rows(row - 1).Cells(0).Style.BackColor <> Color.LightSeaGreen) Then dgv1.Rows(row - 1).Cells(0).Style.BackColor = Color.SteelBlue
            dgv1.Rows(row - 1).Cells(0).Style.ForeColor = Color.WhiteSmoke
        End If

        DataGridView2(col, 0).Selected = True

        ' rRR follows only moves within the day columns.
        If C1 > 0 And C1 <= LearnMonth(intMonth) Then rRR = row
    End Sub

    Private Sub dgv1_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dgv1.KeyUp
        ' sp is set to 1 after keys and to 0 by dgv1_Scroll.
        sp = 1
        Dim Ro As Integer
        Dim C1 As Integer
        Ro = dgv1.CurrentCell.RowIndex
        C1 = dgv1.CurrentCell.ColumnIndex
        rCHC = Ro
        ' For Home and End, the cell the grid landed on is deselected, the current cell is set to
        ' day 1 or the last day in the same row, and then row, col is selected. Only Home updates
        ' colInd.
        If e.KeyCode = Keys.Home Or e.KeyCode = Keys.End Then dgv1.Item(C1, Ro).Selected = False
        Select Case e.KeyCode
            Case Keys.End 'Последний день месяца
                C1 = LearnMonth(intMonth)
                col1 = C1
                col = C1
                dgv1.CurrentCell = dgv1.Rows(Ro).Cells(C1)
            Case Keys.Home 'Первый день месяца
                C1 = 1
                col1 = C1
                col = C1
                colInd = col
                dgv1.CurrentCell = dgv1.Rows(Ro).Cells(C1)
        End Select
        If e.KeyCode = Keys.End Or e.KeyCode = Keys.Home Then dgv1.Rows(row - 1).Cells(col).Selected = True
    End Sub

    Private Sub dgv1_Scroll(ByVal sender As Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles dgv1.Scroll
        sp = 0
        Dim k As Integer, kol As Decimal

        k = e.NewValue
        kol = dgv1.FirstDisplayedScrollingColumnIndex
        ' dgv3 is resized to dgv1's width plus 100 and a height of 25 before its first column is
        ' set.
        dgv3.Size = New Size(dgv1.Size.Width + 100, 25)

        ' From scroll value 252 on, the first shown column moves one further. The result is
        ' applied to dgv1, dgv3 and DataGridView2 so the three grids stay aligned.
        If Not (e.NewValue < 252) Then kol += 1

        dgv1.FirstDisplayedScrollingColumnIndex = Convert.ToInt32(kol)
        dgv3.FirstDisplayedScrollingColumnIndex = Convert.ToInt32(kol)
        DataGridView2.FirstDisplayedScrollingColumnIndex = dgv1.FirstDisplayedScrollingColumnIndex
    End Sub
End Class
