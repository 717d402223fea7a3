' Event handlers for Form2's shift menus and colour buttons. They write shift parameters, day
' patterns or colour codes into shared form state and then run view_1, MET2, Rasthet and F_Load3
' to refresh the data. TSMI_SM_ONE builds a four-day repeating pattern into GR for the current row
' S, choosing the phase from a code looked up in SKLZ. The other shift handlers walk every row,
' counting from 1 to BD_U(1, 13), and run the same refresh for each day and row. The colour radio
' buttons set colorMet and reset SM0 to -1, so a colour choice and a shift choice displace each
' other.
Imports System.Math
Imports System.Drawing.Printing
Imports System.Threading.Thread
Imports System.Management

Partial Public Class Form2
    Inherits System.Windows.Forms.Form

    Friend WithEvents TabPage5 As System.Windows.Forms.TabPage
    Friend WithEvents DataGridView2 As System.Windows.Forms.DataGridView
    ''' <summary>
    ''' WithEvents is what lets the Handles clauses below bind the two submenu handlers.
    ''' </summary>
    Friend WithEvents tsmi8_18_ As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmi8_19_ As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents rbtnNUL As System.Windows.Forms.RadioButton


#Region "Пакет сменных зеленых пометок"
    ''' <summary>
    ''' The submenu position picks one preset: item index n (0 to 8) gives SM0 = 601 + n and SM2 =
    ''' 18.(n+1), while SM1 is always 8 and SM3 to SM5 are cleared. For example, the third item (n =
    ''' 2) gives SM0 = 603 and SM2 = 18.3. Any index outside 0 to 8 changes nothing, but the label
    ''' is still rewritten from the current values.
    ''' </summary>
    Private Sub tsmi8_18__DropDownItemClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles tsmi8_18_.DropDownItemClicked
        Dim index As Short = tsmi8_18_.DropDownItems.IndexOf(e.ClickedItem)
        Select Case index
            Case 0
                SM0 = 601 : SM1 = 8 : SM2 = 18.1 : SM3 = 0 : SM4 = 0 : SM5 = 0
            Case 1
                SM0 = 602 : SM1 = 8 : SM2 = 18.2 : SM3 = 0 : SM4 = 0 : SM5 = 0
            Case 2
                SM0 = 603 : SM1 = 8 : SM2 = 18.3 : SM3 = 0 : SM4 = 0 : SM5 = 0
            Case 3
                SM0 = 604 : SM1 = 8 : SM2 = 18.4 : SM3 = 0 : SM4 = 0 : SM5 = 0
            Case 4
                SM0 = 605 : SM1 = 8 : SM2 = 18.5 : SM3 = 0 : SM4 = 0 : SM5 = 0
            Case 5
                SM0 = 606 : SM1 = 8 : SM2 = 18.6 : SM3 = 0 : SM4 = 0 : SM5 = 0
            Case 6
                SM0 = 607 : SM1 = 8 : SM2 = 18.7 : SM3 = 0 : SM4 = 0 : SM5 = 0
            Case 7
                SM0 = 608 : SM1 = 8 : SM2 = 18.8 : SM3 = 0 : SM4 = 0 : SM5 = 0
            Case 8
                SM0 = 609 : SM1 = 8 : SM2 = 18.9 : SM3 = 0 : SM4 = 0 : SM5 = 0
        End Select
        ' Trim strips the leading space that Str puts before non-negative numbers, so the label
        ' reads like "СМЕНА: 8-18.3".
        SBLabelSM.Text = "СМЕНА: " & Trim(Str(SM1)) & "-" & Trim(Str(SM2))
    End Sub

    ''' <summary>
    ''' Same scheme as the 18 submenu: index n gives SM0 = 901 + n and SM2 = 19.(n+1).
    ''' </summary>
    Private Sub tsmi8_19__DropDownItemClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles tsmi8_19_.DropDownItemClicked
        Dim index As Short = tsmi8_19_.DropDownItems.IndexOf(e.ClickedItem)
        Select Case index
            Case 0
                SM0 = 901 : SM1 = 8 : SM2 = 19.1 : SM3 = 0 : SM4 = 0 : SM5 = 0
            Case 1
                SM0 = 902 : SM1 = 8 : SM2 = 19.2 : SM3 = 0 : SM4 = 0 : SM5 = 0
            Case 2
                SM0 = 903 : SM1 = 8 : SM2 = 19.3 : SM3 = 0 : SM4 = 0 : SM5 = 0
            Case 3
                SM0 = 904 : SM1 = 8 : SM2 = 19.4 : SM3 = 0 : SM4 = 0 : SM5 = 0
            Case 4
                SM0 = 905 : SM1 = 8 : SM2 = 19.5 : SM3 = 0 : SM4 = 0 : SM5 = 0
            Case 5
                SM0 = 906 : SM1 = 8 : SM2 = 19.6 : SM3 = 0 : SM4 = 0 : SM5 = 0
            Case 6
                SM0 = 907 : SM1 = 8 : SM2 = 19.7 : SM3 = 0 : SM4 = 0 : SM5 = 0
            Case 7
                SM0 = 908 : SM1 = 8 : SM2 = 19.8 : SM3 = 0 : SM4 = 0 : SM5 = 0
            Case 8
                SM0 = 909 : SM1 = 8 : SM2 = 19.9 : SM3 = 0 : SM4 = 0 : SM5 = 0
        End Select
        SBLabelSM.Text = "СМЕНА: " & Trim(Str(SM1)) & "-" & Trim(Str(SM2))
    End Sub
#End Region


    Private Sub btnDS_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnDS.MouseClick
        If (e.Button = Windows.Forms.MouseButtons.Left) Then
            ContextMenuBtnSMENA.Visible = True
            ' The popup point is given in screen coordinates, computed by adding the form's Left
            ' and Top to the button's location inside the form, plus fixed offsets.
            ContextMenuBtnSMENA.Show(New Point(btnDS.Location.X + Me.Left + 3, btnDS.Location.Y + Me.Top + 55))
        End If
        Exit Sub
    End Sub

#Region "Сделать сменность"
    Private Sub TSMI_SM_ONE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSMI_SM_ONE.Click
        ' Works only on the current row S. D_work_Gr comes from column 56 and, together with year
        ' and month, selects the code read from SKLZ.
        Dim srd, sd, ed, sd_, ed_ As Integer, ty As String, i As Integer = S, j As Integer, m As Integer, D_work_Gr As Integer = Val(BD_RU(i, 56))
        Dim go_k, go_sd, go_K_2, go_ed, go_3, go_D_Rabot_m_Gr, go_D_Otp As Integer
        If BD_RU(i, 51) = "СКЛЗ" Then
            ' The lookup and pattern fill do not depend on m, so each pass rewrites the same
            ' month; the pass exists so that view_1 and MET2 run for every day m.
            For m = 1 To LearnMonth(intMonth)
                ' The first SKLZ index is the year offset from 2019; for example, 2021 gives 2.
                ty = SKLZ(intYear - 2019, intMonth, D_work_Gr)
                ' srd keeps its previous value when ty matches no code, and it starts at 0, which
                ' the Select ignores. The "В" test accepts Cyrillic upper and lower case and Latin
                ' B.
                If ty = "4" Then srd = 1
                If ty = "8" Then srd = 2
                If ty = "В" Or ty = "в" Or ty = "B" Then srd = 3
                If ty = "12" Then srd = 4
                If ty = "3" Then srd = 5
                ' All five cases write the same four-day cycle, [8,20,0], [0,0,20], [-8,0,0],
                ' [0,0,0], into GR slots 1 to 3, only starting at a different phase. Case 4 starts
                ' at the first element, case 1 at the second, case 2 at the third and case 3 at
                ' the fourth.
                Select Case srd
                    Case 1
                        ' The bounds checks on +1, +2 and +3 cut off the last block at the month's
                        ' end; with 30 days, blocks start at 1, 5, …, 29, and only days 29 and 30
                        ' are written in the last one.
                        For go_k = 1 To LearnMonth(intMonth) Step 4
                            GR(i, go_k, 1) = 0 : GR(i, go_k, 2) = 0 : GR(i, go_k, 3) = 20
                            If go_k + 1 <= LearnMonth(intMonth) Then GR(i, go_k + 1, 1) = -8 : GR(i, go_k + 1, 2) = 0 : GR(i, go_k + 1, 3) = 0
                            If go_k + 2 <= LearnMonth(intMonth) Then GR(i, go_k + 2, 1) = 0 : GR(i, go_k + 2, 2) = 0 : GR(i, go_k + 2, 3) = 0
                            If go_k + 3 <= LearnMonth(intMonth) Then GR(i, go_k + 3, 1) = 8 : GR(i, go_k + 3, 2) = 20 : GR(i, go_k + 3, 3) = 0
                        Next go_k
                    Case 2
                        For go_K_2 = 1 To LearnMonth(intMonth) Step 4
                            GR(i, go_K_2, 1) = -8 : GR(i, go_K_2, 2) = 0 : GR(i, go_K_2, 3) = 0
                            If go_K_2 + 1 <= LearnMonth(intMonth) Then GR(i, go_K_2 + 1, 1) = 0 : GR(i, go_K_2 + 1, 2) = 0 : GR(i, go_K_2 + 1, 3) = 0
                            If go_K_2 + 2 <= LearnMonth(intMonth) Then GR(i, go_K_2 + 2, 1) = 8 : GR(i, go_K_2 + 2, 2) = 20 : GR(i, go_K_2 + 2, 3) = 0
                            If go_K_2 + 3 <= LearnMonth(intMonth) Then GR(i, go_K_2 + 3, 1) = 0 : GR(i, go_K_2 + 3, 2) = 0 : GR(i, go_K_2 + 3, 3) = 20
                        Next go_K_2
                    Case 3
                        For go_sd = 1 To LearnMonth(intMonth) Step 4
                            GR(i, go_sd, 1) = 0 : GR(i, go_sd, 2) = 0 : GR(i, go_sd, 3) = 0
                            If go_sd + 1 <= LearnMonth(intMonth) Then GR(i, go_sd + 1, 1) = 8 : GR(i, go_sd + 1, 2) = 20 : GR(i, go_sd + 1, 3) = 0
                            If go_sd + 2 <= LearnMonth(intMonth) Then GR(i, go_sd + 2, 1) = 0 : GR(i, go_sd + 2, 2) = 0 : GR(i, go_sd + 2, 3) = 20
                            If go_sd + 3 <= LearnMonth(intMonth) Then GR(i, go_sd + 3, 1) = -8 : GR(i, go_sd + 3, 2) = 0 : GR(i, go_sd + 3, 3) = 0
                        Next go_sd
                    Case 4
                        For go_ed = 1 To LearnMonth(intMonth) Step 4
                            GR(i, go_ed, 1) = 8 : GR(i, go_ed, 2) = 20 : GR(i, go_ed, 3) = 0
                            If go_ed + 1 <= LearnMonth(intMonth) Then GR(i, go_ed + 1, 1) = 0 : GR(i, go_ed + 1, 2) = 0 : GR(i, go_ed + 1, 3) = 20
                            If go_ed + 2 <= LearnMonth(intMonth) Then GR(i, go_ed + 2, 1) = -8 : GR(i, go_ed + 2, 2) = 0 : GR(i, go_ed + 2, 3) = 0
                            If go_ed + 3 <= LearnMonth(intMonth) Then GR(i, go_ed + 3, 1) = 0 : GR(i, go_ed + 3, 2) = 0 : GR(i, go_ed + 3, 3) = 0
                        Next go_ed
                    Case 5
                        For go_3 = 1 To LearnMonth(intMonth) Step 4
                            ' Case 5 equals case 4 except that day 1 gets 11 instead of 20 in slot
                            ' 2.
                            If go_3 = 1 Then
                                GR(i, go_3, 1) = 8 : GR(i, go_3, 2) = 11 : GR(i, go_3, 3) = 0
                            Else
                                GR(i, go_3, 1) = 8 : GR(i, go_3, 2) = 20 : GR(i, go_3, 3) = 0
                            End If
                            If go_3 + 1 <= LearnMonth(intMonth) Then GR(i, go_3 + 1, 1) = 0 : GR(i, go_3 + 1, 2) = 0 : GR(i, go_3 + 1, 3) = 20
                            If go_3 + 2 <= LearnMonth(intMonth) Then GR(i, go_3 + 2, 1) = -8 : GR(i, go_3 + 2, 2) = 0 : GR(i, go_3 + 2, 3) = 0
                            If go_3 + 3 <= LearnMonth(intMonth) Then GR(i, go_3 + 3, 1) = 0 : GR(i, go_3 + 3, 2) = 0 : GR(i, go_3 + 3, 3) = 0
                        Next go_3
                End Select
                view_1(S, m) : MET2(S, m)
            Next m
            MsgBox("Не забудте установить дополнительные выходные! Руководствуйтесь утвержденным типовым графиком сменности на год")
            ' Totals and the row reload run once, after all days have been refreshed.
            Rasthet(S) : F_Load3(S)
        End If
    End Sub
#End Region

#Region "Сделать сменность для всех рассчетных"
    ''' <summary>
    ''' auto_smena fills the patterns first; then each row gets a per-day view_1 and MET2 pass,
    ''' followed by Rasthet and F_Load3. If BD_U(1, 13) is below 1, no row is touched.
    ''' </summary>
    Private Sub TSMI_SM_ALL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSMI_SM_ALL.Click
        Dim qw, ert As Double, m As Integer

        auto_smena()

        ert = Val(BD_U(1, 13))
        For qw = 1 To ert
            For m = 1 To LearnMonth(intMonth)
                view_1(qw, m) : MET2(qw, m)
            Next m
            Rasthet(qw) : F_Load3(qw)
        Next qw

    End Sub
#End Region

#Region "Сделать сменность для всех рассчетных по ОГ"
    ''' <summary>
    ''' Refreshes every row without building new patterns, then rebuilds the grids and the process
    ''' tab.
    ''' </summary>
    Private Sub TSMI_OG_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSMI_OG.Click
        Dim qw, ert, i As Object, f As String(), m As Integer
        ProgressBar1.Visible = True
        For qw = 1 To Int(BD_U(1, 13))
            For m = 1 To LearnMonth(intMonth)
                view_1(qw, m) : MET2(qw, m)
            Next m
            ' Vacancy rows are matched in three spellings and skipped. For the others, grid row qw
            ' - 1 (zero-based) gets GR(qw, 33, 2) in cell 33.
            If BD_RU(qw, 1) <> "Вакансия" And BD_RU(qw, 1) <> "вакансия" And BD_RU(qw, 1) <> "ВАКАНСИЯ" Then
                dgv1.Rows(qw - 1).Cells(33).Value = GR(qw, 33, 2)
            End If
            ' LRK is cleared before F_Load3 reloads the row.
            LRK(qw) = 0 : F_Load3(qw)
            Rasthet(qw)
            ' Progress grows by 1% of pb1 per row from a 60% base; for example, row 5 gives 0.65 *
            ' pb1.
            ProgressBar1.Value = pb1 * (0.6 + qw * 0.01)
        Next qw
        ' After the loop, row S is reloaded and the grids are refilled in the order KomisTren,
        ' F_load, F_Load2. Only then is the cell at column col1, row S - 1, reselected.
        F_Load3(S)
        ProgressBar1.Value = pb1 * 0.7
        KomisTren()
        dgv1.Focus() : dgv1.ClearSelection()
        F_load()
        ProgressBar1.Value = pb1 * 0.8
        F_Load2()
        dgv1(col1, S - 1).Selected = True

        view_ListTP_individ()
        ' A positive row1 titles the tab with that row's name from column 1 and image 9; otherwise
        ' the tab is titled for the whole section with image 7.
        If row1 > 0 Then
            TabPage5.Text = "Техпроцесс на: " & Str(col1) & " число  " & MonthName(intMonth) & "  -   " & BD_RU(row1, 1)
            TabPage5.ImageIndex = 9
        Else
            TabPage5.Text = "Техпроцесс на: " & Str(col1) & " число  " & MonthName(intMonth) & " -  по участку"
            TabPage5.ImageIndex = 7
        End If
        TABEL_V()
        DataGridView2(col, 0).Selected = True : ProgressBar1.Visible = False
    End Sub
#End Region

#Region "Сделать сменность"
    Private Sub ContextMenuSMENA_ItemClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles ContextMenuSMENA.ItemClicked
        Dim t As Short, kol As Short, qw As Short, m As Short
        ' GetSelectInfoC must run first because the vacancy check reads row2, which the check
        ' depends on being set from the dgv1 selection.
        GetSelectInfoC(dgv1)
        If BD_RU(row2, 1) = "вакансия" Or BD_RU(row2, 1) = "Вакансия" Or BD_RU(row2, 1) = "ВАКАНСИЯ" Then
            Exit Sub
        End If
        t = ContextMenuSMENA.Items.IndexOf(e.ClickedItem)
        Select Case t
            ' Item 2 reruns view_1 and MET2 for every row and day with PrtE set to 0, then
            ' restores the saved value. Item 3 only recomputes Rasthet and F_Load3 for every row.
            ' Other items do nothing.
            Case 2
                iE_Z = PrtE : PrtE = 0
                For qw = 1 To Int(BD_U(1, 13))
                    For m = 1 To LearnMonth(intMonth)
                        view_1(qw, m) : MET2(qw, m)
                    Next m
                Next qw
                PrtE = iE_Z
            Case 3
                For qw = 1 To Int(BD_U(1, 13))
                    Rasthet(qw) : F_Load3(qw)
                Next qw
        End Select
    End Sub
#End Region

#Region "Основные цвета"
    ''' <summary>
    ''' Each colour button acts only if it ends up checked. It sets colorMet (1 to 6 here, 0 for
    ''' rbtnDelm), sets SM0 to -1 so no shift preset stays active, checks rbtnNUL and shows its own
    ''' Tag in the status label.
    ''' </summary>
    Private Sub rbtnKm_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles rbtnKm.MouseClick
        If rbtnKm.Checked = True Then colorMet = 1 : SM0 = -1 : rbtnNUL.Checked = True : SBLabelSM.Text = rbtnKm.Tag
    End Sub
    Private Sub rbtnYm_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles rbtnYm.MouseClick
        If rbtnYm.Checked = True Then colorMet = 2 : SM0 = -1 : rbtnNUL.Checked = True : SBLabelSM.Text = rbtnYm.Tag
    End Sub
    Private Sub rbtnGm_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles rbtnGm.MouseClick
        If rbtnGm.Checked = True Then colorMet = 3 : SM0 = -1 : rbtnNUL.Checked = True : SBLabelSM.Text = rbtnGm.Tag
    End Sub
    Private Sub rbtnBm_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles rbtnBm.MouseClick
        If rbtnBm.Checked = True Then colorMet = 4 : SM0 = -1 : rbtnNUL.Checked = True : SBLabelSM.Text = rbtnBm.Tag
    End Sub
    Private Sub rbtnFc_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles rbtnFc.MouseClick
        If rbtnFc.Checked = True Then colorMet = 5 : SM0 = -1 : rbtnNUL.Checked = True : SBLabelSM.Text = rbtnFc.Tag
    End Sub
    Private Sub rbtnAq_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles rbtnAq.MouseClick
        If rbtnAq.Checked = True Then colorMet = 6 : SM0 = -1 : rbtnNUL.Checked = True : SBLabelSM.Text = rbtnAq.Tag
    End Sub
    Private Sub btnTm_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnTm.MouseClick
        ' ShowDialog blocks this form until D_TM is closed.
        D_TM.ShowDialog()
    End Sub
    Private Sub rbtnDelm_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles rbtnDelm.MouseClick
        If rbtnDelm.Checked = True Then colorMet = 0 : SM0 = -1 : rbtnNUL.Checked = True : SBLabelSM.Text = rbtnDelm.Tag
    End Sub
#End Region

End Class
