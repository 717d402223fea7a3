' Handles mouse, selection and double-click events on the dgv1 grid. Each event turns the touched
' cell into shared row/column values, then refreshes labels, menus, row highlighting and the
' recalculation routines. Grid rows are zero-based while row, row1, rRR, Nrow, Krow, rowN and rowK
' are one-based, so code adds or subtracts 1 when moving between them. Column 0 is the name
' column, and day columns are clamped to LearnMonth(intMonth). The mouse handlers set row, col, S
' and rRR, which dblClick reads later. GetSelectInfo stores the selection bounds in
' Nrow/Krow/Ncol/Kcol, which selChang and the right-click branch read.
Partial Public Class Form2
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Its Enabled state is reset on every right-click in dgv1_CellMouseDown, following iChoice.
    ''' </summary>
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents tsmiCopySm As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiCutSm As System.Windows.Forms.ToolStripMenuItem

    ''' <summary>
    ''' Set to the one-based pressed row when Ctrl is held during a mouse-down, together with Ceng =
    ''' 1.
    ''' </summary>
    Dim rowCeng As Int16
    ''' <summary>
    ''' Applies the current mode to the double-clicked cell, using row and col from the last
    ''' mouse-down. It exits early when iChoice is 0, when rCHC is negative (a column-header click
    ''' sets it to -1), when the row name is вакансия in any of the three casings, or when col is
    ''' outside 1..LearnMonth(intMonth).
    ''' </summary>
    Private Sub dblClick()
        If iChoice = 0 Then Exit Sub
        If rCHC < 0 Then Exit Sub
        If BD_RU(row, 1) = "вакансия" Or BD_RU(row, 1) = "Вакансия" Or BD_RU(row, 1) = "ВАКАНСИЯ" Then Exit Sub
        If col > LearnMonth(intMonth) Or col < 1 Then Exit Sub

        ' SM0 = 100 only shows a warning and changes nothing.
        If SM0 = 100 Then
            MsgBox("Вы ничего не выбрали!", MsgBoxStyle.Exclamation)
        Else
            ' Str adds a leading space for the sign, so col1 = 5 gives text starting " 5 число -
            ' ".
            clipS = Str(col1) & " число - " & BD_RU(row1, 1) & " " & SBLabelSM.Text
            Clip()
            ' The SM0 = -1 path only restyles the cell and runs none of the recalculation below.
            If SM0 = -1 Then
                If ColorMet > -1 And ColorMet < 7 Then
                    MET(row, col) 'заливка выделенных цветом в тарирующей таблице
                End If
                ' row is one-based, so row - 1 is the grid row. For the four listed fills, the
                ' selection color is set to the same ARGB so the cell keeps its fill while
                ' selected; any other fill falls back to the grid default.
                If dgv1.Item(col, row - 1).Style.BackColor = System.Drawing.Color.FromArgb(255, 253, 212, 199) Or          'Day
                               dgv1.Item(col, row - 1).Style.BackColor = System.Drawing.Color.FromArgb(255, 241, 240, 181) Or   'Аванс
                               dgv1.Item(col, row - 1).Style.BackColor = System.Drawing.Color.FromArgb(255, 181, 241, 185) Or
                               dgv1.Item(col, row - 1).Style.BackColor = System.Drawing.Color.FromArgb(255, 195, 207, 233) Then     'Night
                    Dim BCt As Color = dgv1.Item(col, row - 1).Style.BackColor
                    Dim BCt2 As Integer = BCt.ToArgb
                    dgv1.Item(col, row - 1).Style.SelectionBackColor = Color.FromArgb(BCt2)
                Else
                    dgv1.Item(col, row - 1).Style.SelectionBackColor = dgv1.DefaultCellStyle.SelectionBackColor
                End If
                'ячейка меняет цвет при дабл-клике!!!
            Else

                ' For SM0 in 42–69, 331–339, 401–410, 601–610 or 901–910, the action is skipped
                ' when column 21 of row S is non-negative, column 23 is zero and setOB is 0. S was
                ' set to row at the last mouse-down.
                If (SM0 > 41 And SM0 < 70) Or (SM0 > 330 And SM0 < 340) Or (SM0 > 400 And SM0 < 411) Or (SM0 > 600 And SM0 < 611) Or (SM0 > 900 And SM0 < 911) Then
                    If Val(BD_RU(S, 21)) >= 0 And Val(BD_RU(S, 23)) = 0 And setOB = 0 Then
                        Exit Sub
                    End If
                End If
                'больничный
                If SM1 > 0 And SM2 > 0 And SM1 < 50 And SM4 <> 53 Then
                    SM_DAY_W_OT_KILL()
                    MET2(row, col)
                End If
                If SM1 > 0 And SM2 < 0 And SM1 < 50 And SM4 <> 53 Then
                    SM_NIGHT()
                    MET2(row, col)
                End If
                'Мой рабочий для заполнения таблицы расчета при внесении данных в таблицу отработки при двойном по ячейки
                If SM1 = 0 And SM2 = 0 Or SM1 >= 50 And SM4 <> 53 And SM2 >= 50 Then
                    SM_DAY_W_OT_KILL()
                    MET2(row, col)
                End If

                ' Both paths call Rasthet and F_Load3 for the row and end in TABEL_V. SM4 = 53
                ' runs SM_B first and skips the KZoT_Month_Rab/KZoT_Month2 calls.
                If SM4 = 53 Then
                    SM_B()
                    Rasthet(row)
                    F_Load3(row)
                    TABEL_V()
                Else
                    Rasthet(row)
                    KZoT_Month_Rab(col, row)
                    KZoT_Month2()
                    F_Load3(row)
                    ' Setting SM1, SM2 and SM3 to 54 sends a later double-click with SM4 not 53
                    ' into the SM1 >= 50 And SM2 >= 50 branch.
                    If SM0 = 35 Then
                        SM1 = 54
                        SM2 = 54
                        SM3 = 54
                    End If
                    edcls = 1 : TABEL_V()
                End If
            End If


        End If
    End Sub

    ''' <summary>
    ''' Finds the leftmost and rightmost selected columns by scanning every selected cell from the
    ''' Integer.MaxValue / -1 sentinels. Binded is True when the span equals the cell count: columns
    ''' 3, 4, 5 on one row give 5-3+1 = 3 = count, but the same columns on two rows give 3 ≠ 6.
    ''' Returns Nothing and leaves colN/colK unchanged when nothing is selected.
    ''' </summary>
    Public Function GetSelectInfoC(ByVal Table As DataGridView) As SelectInfoCOL
        If Table.SelectedCells.Count = 0 Then Return Nothing
        Dim Info As New SelectInfoCOL()
        Info.StartColIndex = Integer.MaxValue
        Info.EndColIndex = -1
        For Each p As DataGridViewCell In Table.SelectedCells

            If Info.StartColIndex > p.ColumnIndex Then Info.StartColIndex = p.ColumnIndex
            If Info.EndColIndex < p.ColumnIndex Then Info.EndColIndex = p.ColumnIndex

        Next
        If ((Info.EndColIndex - Info.StartColIndex + 1) = Table.SelectedCells.Count) Then Info.Binded = True Else Info.Binded = False
        colN = Info.StartColIndex
        colK = Info.EndColIndex
        ' Only the upper bound is clamped here; the right-click caller also raises colN to at
        ' least 1.
        If colN > LearnMonth(intMonth) Then colN = LearnMonth(intMonth)
        If colK > LearnMonth(intMonth) Then colK = LearnMonth(intMonth)
        Return Info
    End Function

    ''' <summary>
    ''' Same scan over row indexes. rowN/rowK are stored one-based (index + 1) and are not clamped.
    ''' </summary>
    Public Function GetSelectInfoR(ByVal Table As DataGridView) As SelectInfoROW
        If Table.SelectedCells.Count = 0 Then Return Nothing
        Dim Info As New SelectInfoROW()
        Info.StartRowIndex = Integer.MaxValue
        Info.EndRowIndex = -1
        For Each p As DataGridViewCell In Table.SelectedCells

            If Info.StartRowIndex > p.RowIndex Then Info.StartRowIndex = p.RowIndex
            If Info.EndRowIndex < p.RowIndex Then Info.EndRowIndex = p.RowIndex

        Next
        If ((Info.EndRowIndex - Info.StartRowIndex + 1) = Table.SelectedCells.Count) Then Info.Binded = True Else Info.Binded = False
        rowN = Info.StartRowIndex + 1
        rowK = Info.EndRowIndex + 1
        Return Info
    End Function

    ''' <summary>
    ''' Computes the bounding rectangle of the selection. Binded is True only when its area equals
    ''' the selected-cell count, meaning the selection fills the rectangle: rows 2–3 by columns 4–6
    ''' give 2*3 = 6 cells. Nrow/Krow are stored one-based; Ncol/Kcol are capped at
    ''' LearnMonth(intMonth).
    ''' </summary>
    Public Function GetSelectInfo(ByVal Table As DataGridView) As SelectInfo
        If Table.SelectedCells.Count = 0 Then Return Nothing
        Dim Info As New SelectInfo()
        Info.StartRowIndex = Integer.MaxValue
        Info.StartColIndex = Integer.MaxValue
        Info.EndRowIndex = -1
        Info.EndColIndex = -1
        For Each p As DataGridViewCell In Table.SelectedCells
            If Info.StartRowIndex > p.RowIndex Then Info.StartRowIndex = p.RowIndex
            If Info.StartColIndex > p.ColumnIndex Then Info.StartColIndex = p.ColumnIndex
            If Info.EndRowIndex < p.RowIndex Then Info.EndRowIndex = p.RowIndex
            If Info.EndColIndex < p.ColumnIndex Then Info.EndColIndex = p.ColumnIndex
        Next
        If (((Info.EndRowIndex - Info.StartRowIndex + 1) * (Info.EndColIndex - Info.StartColIndex + 1)) = Table.SelectedCells.Count) Then Info.Binded = True Else Info.Binded = False
        Nrow = Info.StartRowIndex + 1
        Krow = Info.EndRowIndex + 1
        Ncol = Info.StartColIndex
        Kcol = Info.EndColIndex


        If Ncol > LearnMonth(intMonth) Then Ncol = LearnMonth(intMonth)
        If Kcol > LearnMonth(intMonth) Then Kcol = LearnMonth(intMonth)

        Return Info
    End Function


    ''' <summary>
    ''' Ignores header clicks (RowIndex -1) and rows at or beyond Int(BD_U(1, 13)).
    ''' </summary>
    Private Sub dgv1_CellMouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles dgv1.CellMouseDown
        If (e.RowIndex < 0 Or e.RowIndex > Int(BD_U(1, 13)) - 1) Then Exit Sub
        rowInd = e.RowIndex
        colInd = e.ColumnIndex
        Dim BCt As Color = New Color
        Dim j As Integer, i As Integer
        j = e.ColumnIndex : i = e.RowIndex
        rCHC = i 'запоминаем выделенную строку
        ' A press past the last day column moves the selection to that row's last day column.
        If j > LearnMonth(intMonth) Then
            j = LearnMonth(intMonth)
            dgv1.ClearSelection()
            dgv1.Rows(i).Cells(j).Selected = True
        End If
        ' row1/col1 keep the pressed cell for the GR status text here and for clipS in dblClick.
        row = CShort(i + 1) : col = CShort(j) : row1 = row : col1 = col

        If e.Button = System.Windows.Forms.MouseButtons.Left Then
            ' A left click on the name column toggles LRK for the row and returns early, so
            ' nothing below runs. 1 becomes 0 and restores the colors (SteelBlue if this is the
            ' current row rRR), 0 becomes 1 and paints LightSeaGreen. Any other value deselects
            ' the current cell and continues. LRK(i + 1) and LRK(row) are the same entry.
            If col = 0 Then

                ' A selected name cell shows white when marked LightSeaGreen, and LightSeaGreen
                ' otherwise.
                If dgv1.Rows(i).Cells(0).Style.BackColor = System.Drawing.Color.LightSeaGreen Then
                    dgv1.Columns(0).DefaultCellStyle.SelectionBackColor = System.Drawing.Color.White
                Else
                    dgv1.Columns(0).DefaultCellStyle.SelectionBackColor = Color.LightSeaGreen
                End If


                If LRK(i + 1) = 1 Then
                    If (i = rRR - 1) Then
                        dgv1.Rows(i).Cells(0).Style.BackColor = Color.SteelBlue
                        dgv1.Rows(i).Cells(0).Style.ForeColor = Color.WhiteSmoke
                    Else
                        dgv1.Rows(i).Cells(0).Style.BackColor = dgv1.RowsDefaultCellStyle.BackColor
                        dgv1.Rows(i).Cells(0).Style.ForeColor = Color.Black
                    End If
                    LRK(row) = 0
                    Exit Sub
                ElseIf LRK(i + 1) = 0 Then
                    dgv1.Rows(i).Cells(0).Style.BackColor = Color.LightSeaGreen
                    dgv1.Rows(i).Cells(0).Style.ForeColor = Color.Black
                    LRK(row) = 1
                    Exit Sub
                Else
                    dgv1.CurrentCell.Selected = False

                End If

            ElseIf j = 0 And i > -1 And i < Krow Then
                Exit Sub
            End If
        End If
        ' On a right-click the context menu is enabled only when iChoice is nonzero.
        ' GetSelectInfoC then refreshes colN/colK, which are kept within 1..LearnMonth(intMonth).
        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            'IMPORT SHOP+++++++++++++++++++
            If iChoice = 0 Then
                ContextMenuStrip1.Enabled = False
            Else
                ContextMenuStrip1.Enabled = True
            End If
            GetSelectInfoC(dgv1)
            If colN < 1 Then colN = 1
            If colK > LearnMonth(intMonth) Then colK = LearnMonth(intMonth)
            'IMPORT SHOP+++++++++++++++++++
            If col >= colN And col <= colK And row = Nrow Then
                tsmiTEXT.Text = "Выбран: " & BD_RU(row, 1) & ";  c : " & Str(colN) & " по " & Str(colK)
            Else
                rowK = row : colN = col : colK = col
                tsmiTEXT.Text = "Выбран: " & BD_RU(row, 1) & ";  ч : " & Str(col) & "  -" & Str(scol)
                tsmiTEXT.Text = "Выбран: " & BD_RU(row, 1) & ";  c : " & Str(colN) & " по " & Str(colK)
                dgv1.ClearSelection()
                dgv1.Item(col, i).Selected = True
            End If
        End If
        ' A middle click on a day cell of a non-vacancy row applies MET, but only when iChoice is
        ' nonzero and ColorMet is 0..6.
        If e.Button = System.Windows.Forms.MouseButtons.Middle And j > 0 And j <= LearnMonth(intMonth) Then
            If iChoice = 0 Then Exit Sub
            If row > 0 And col > 0 And col <= LearnMonth(intMonth) And (BD_RU(row, 1) <> "вакансия" And BD_RU(row, 1) <> "Вакансия" And BD_RU(row, 1) <> "ВАКАНСИЯ") Then
                'IMPORT SHOP+++++++++++++++++++
                If ColorMet > -1 And ColorMet < 7 Then
                    MET(row, col) 'заливка выделенных цветом в тарирующей таблице из рабочей 
                End If
                'IMPORT SHOP+++++++++++++++++++
            End If
        End If
        ' The label shows GR(row1, col1, 1..5) joined by "-". It is Coral when entries 2 and 3
        ' differ from 20 and entry 5 is 1, otherwise Gray.
        If GR(row1, col1, 2) <> 20 And GR(row1, col1, 3) <> 20 And GR(row1, col1, 5) = 1 Then
            TSSL_massiv.ForeColor = Color.Coral
        Else
            TSSL_massiv.ForeColor = Color.Gray
        End If

        TSSL_massiv.Text = Str(GR(row1, col1, 1)) & "-" & Str(GR(row1, col1, 2)) & "-" & Str(GR(row1, col1, 3)) & "-" & Str(GR(row1, col1, 4)) & "-" & Str(GR(row1, col1, 5))
        SBLName.Text = BD_RU(row, 1)
        ' S must be set before F_Load3(S); dblClick also reads S later.
        S = row : F_Load2() : F_Load3(S)
        ' The combo box takes RUTPTmp(row, 2). If that is empty it falls back to row 31 +
        ' Val(BD_RU(row, 31)), so a value "2" gives Cstate = 33.
        If avTP = 1 Or avTP1 = 1 Then
            If RUTPTmp(row, 2) <> "" Then
                TSCB_KU.SelectedItem = RUTPTmp(row, 2)
                Cstate = row
            Else
                Cstate = 31 + Val(BD_RU(row, 31))
                TSCB_KU.SelectedItem = RUTPTmp(Cstate, 2)
            End If
        End If
        ' Moving to another row in a day column restores columns 0, 32 and 33 of the previous
        ' current row rRR and paints the new row SteelBlue. rRR falls back to 1 when out of range,
        ' and name cells marked LightSeaGreen keep their fill.
        If j > 0 And Not (row = rRR) Then
            If rRR > Int(BD_U(1, 13)) Or rRR <= 0 Then rRR = 1
            TABEL_V()
            If dgv1.Rows(rRR - 1).Cells(0).Style.BackColor <> System.Drawing.Color.LightSeaGreen Then
                dgv1.Rows(rRR - 1).Cells(0).Style.BackColor = dgv1.RowsDefaultCellStyle.BackColor
            End If
            dgv1.Rows(rRR - 1).Cells(0).Style.ForeColor = Color.Black
            dgv1.Rows(rRR - 1).Cells(32).Style.BackColor = dgv1.RowsDefaultCellStyle.BackColor
            dgv1.Rows(rRR - 1).Cells(33).Style.BackColor = dgv1.RowsDefaultCellStyle.BackColor
            dgv1.Rows(rRR - 1).Cells(33).Style.ForeColor = dgv1.RowsDefaultCellStyle.ForeColor
            dgv1.Rows(row1 - 1).Cells(33).Style.BackColor = Color.SteelBlue
            dgv1.Rows(row1 - 1).Cells(32).Style.BackColor = Color.SteelBlue
            If dgv1.Rows(row1 - 1).Cells(0).Style.BackColor <> System.Drawing.Color.LightSeaGreen Then
                dgv1.Rows(row1 - 1).Cells(0).Style.BackColor = Color.SteelBlue
            End If
            dgv1.Rows(row1 - 1).Cells(0).Style.ForeColor = Color.WhiteSmoke
        End If
        ' Selects the same column in the first row of DataGridView2.
        DataGridView2.Item(col, 0).Selected = True
        If j > 0 And j <= LearnMonth(intMonth) Then
            rRR = i + 1
        End If

        ' With Ctrl held, Ceng = 1 makes the next selChang run cengCel instead of view_ListTP for
        ' a multi-row selection.
        If My.Computer.Keyboard.CtrlKeyDown = True Then
            rowCeng = row : Ceng = 1
        Else
            Ceng2 = -1
        End If
    End Sub
    ''' <summary>
    ''' Applies the same past-last-day clamp on release, but moves the selection within
    ''' dgv1.CurrentCell's row rather than e.RowIndex. It also records rCHC and sets sp = 1.
    ''' </summary>
    Private Sub dgv1_CellMouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles dgv1.CellMouseUp
        If e.RowIndex < 0 Then Exit Sub
        Dim k As Int32, j As Int32, i As Int32
        k = dgv1.CurrentCell.RowIndex
        j = e.RowIndex : i = e.ColumnIndex
        rCHC = j 'запоминаем выделенную строку
        sp = 1
        If i > LearnMonth(intMonth) Then
            i = LearnMonth(intMonth)
            dgv1.ClearSelection()
            dgv1.Rows(k).Cells(i).Selected = True
        End If
    End Sub
    ''' <summary>
    ''' Called from selChang only when Ceng = 1; selChang then clears Ceng.
    ''' </summary>
    Private Sub cengCel()
        view_ListTP_CengAll()
    End Sub
    ''' <summary>
    ''' Acts only when col is a day column (1..LearnMonth(intMonth)) and relies on
    ''' Nrow/Krow/Ncol/Kcol from GetSelectInfo. A single-row selection titles the tab with Ncol and
    ''' the row name. A multi-row one uses col1, and with Ceng = 1 runs cengCel and returns before
    ''' the list and menus are refreshed.
    ''' </summary>
    Private Sub selChang()
        If col > 0 And col <= LearnMonth(intMonth) Then
            If row - 1 > -1 And Nrow = Krow Then
                TabPage5.Text = "Техпроцесс на: " & Str(Ncol) & " число  " & MonthName(intMonth) & "  -   " & BD_RU(Nrow, 1)
            Else
                TabPage5.Text = "Техпроцесс на: " & Str(col1) & " число  " & MonthName(intMonth) & " -  по выбраным околоткам"
                If Ceng = 1 Then cengCel() : Ceng = 0 : Exit Sub
            End If
        Else
            Exit Sub
        End If
        view_ListTP()
        If col > LearnMonth(intMonth) Or col < 0 Then Exit Sub
        If Ncol = Kcol Then SBNSelect.Text = " выбран день-" & Ncol : tsmiTEXT.Text = " выбран день-" & Ncol
        If Ncol <> Kcol Then : SBNSelect.Text = " выбраны дни c-" & Ncol & " по-" & Kcol : tsmiTEXT.Text = " выбраны дни c-" & Ncol & " по-" & Kcol
        End If
        ' A single day disables the SM copy/cut items and leaves the paste items as they were. A
        ' day range enables every copy/cut item and disables both TP paste items.
        If Ncol = Kcol Then
            tsmi_CopySM.Enabled = False : tsmi_CutSM.Enabled = False : tsmiCopySm.Enabled = False : tsmiCutSm.Enabled = False
            tsmi_CutTP.Enabled = True : tsmi_CopyTP.Enabled = True : tsmiCutTp.Enabled = True : tsmiCopyTp.Enabled = True

        Else
            'Main
            tsmi_CopySM.Enabled = True : tsmi_CutSM.Enabled = True : tsmiCopySm.Enabled = True : tsmiCutSm.Enabled = True
            tsmi_CutTP.Enabled = True : tsmi_CopyTP.Enabled = True : tsmiCutTp.Enabled = True : tsmiCopyTp.Enabled = True
            'Tech
            tsmiPasteTpA.Enabled = False : tsmi_PasteTPa.Enabled = False
        End If

    End Sub

    '******************************************************************************************
    Dim cSEL As Int16
    ''' <summary>
    ''' GetSelectInfo must run before selChang, which reads the bounds it stores. This color set
    ''' includes Orange and a different Аванс value than the test in dblClick. Matching cells get
    ''' penWidht 3 and a selection color derived from their fill; all other day cells get penWidht 2
    ''' and the default.
    ''' </summary>
    Private Sub dgv1_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgv1.SelectionChanged
        Dim i As Int32, j As Int32, c As Int32
        i = dgv1.CurrentCell.RowIndex
        j = dgv1.CurrentCell.ColumnIndex
        GetSelectInfo(dgv1)

        If j <> 0 Then
            If dgv1.Item(j, i).Style.BackColor = System.Drawing.Color.FromArgb(255, 253, 212, 199) Or          'Day
               dgv1.Item(j, i).Style.BackColor = System.Drawing.Color.FromArgb(255, 255, 255, 170) Or   'Аванс
               dgv1.Item(j, i).Style.BackColor = System.Drawing.Color.FromArgb(255, 181, 241, 185) Or
               dgv1.Item(j, i).Style.BackColor = System.Drawing.Color.FromArgb(255, 195, 207, 233) Or     'Night
               dgv1.Item(j, i).Style.BackColor = System.Drawing.Color.Orange Then
                c = dgv1.Item(j, i).Style.BackColor.ToArgb
                penWidht = 3
                dgv1.Item(j, i).Style.SelectionBackColor = Color.FromArgb(c + System.Drawing.Color.Silver.ToArgb)

            Else
                penWidht = 2
                dgv1.Item(j, i).Style.SelectionBackColor = dgv1.DefaultCellStyle.SelectionBackColor
            End If
        End If
        selChang()
        cSEL = 1
    End Sub

    ''' <summary>
    ''' dblClick uses row and col from the preceding mouse-down, not from this event.
    ''' </summary>
    Private Sub dgv1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgv1.DoubleClick
        dblClick()
    End Sub
    ''' <summary>
    ''' rCHC = -1 makes the next dblClick exit at once.
    ''' </summary>
    Private Sub dgv1_ColumnHeaderMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles dgv1.ColumnHeaderMouseClick
        rCHC = -1
    End Sub
#Region " Страницы ТЕХПРОЦЕССA "
    ''' <summary>
    ''' All painting is delegated to DataGridView_CellPainting, with 33 passed as its first
    ''' argument.
    ''' </summary>
    Private Sub dgv1_CellPainting(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellPaintingEventArgs) Handles dgv1.CellPainting
        DataGridView_CellPainting(33, sender, e)
    End Sub
#End Region

End Class
