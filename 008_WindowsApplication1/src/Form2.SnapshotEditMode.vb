' Keeps an undo history of snapshots of the schedule data and switches the form between view and
' edit mode. Clip copies the live GR and M_TP arrays and the clipS label into slot cl of clipGR,
' clipM_TP and clipStr, keeping at most 29 steps, and refreshes the undo list, tooltip, status
' text and undo/redo buttons. cl counts stored undo steps, clDo marks how far redo can reach, and
' clReDo is a pending redo count that Clip clears. ViewClip redraws the grid rows from GR and
' retitles the tech-process tab. The edit button, its twin and the editor menu item all go through
' EDIT_VIEW, which toggles the editing controls as a group, sets iChoice, and derives the
' undo/redo buttons from cl and clDo.
Partial Public Class Form2
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Records the current state as a new undo step, so it should be called with clipS already set
    ''' to the label of the change. Any redo steps beyond the new snapshot are dropped.
    ''' </summary>
    Sub Clip()
        Dim i, j, k, L As Short
        Dim M As Integer
        ' With no undo steps stored there is nothing to redo either, so every redo control is
        ' turned off.
        If cl <= 0 Then
            Me.TSMIdo.Enabled = False
            Me.cbtnDO.Enabled = False
            Me.cbtnDOd.Enabled = False
            Me.cbtnDO.Image = My.Resources.o_do_01
            Me.cbtnDOd.Image = My.Resources.o_do_01
            Me.cbtnDO2.Enabled = False
            Me.cbtnDO2d.Enabled = False
            Me.cbtnDO2.Image = My.Resources.q5_32_4
            Me.cbtnDO2d.Image = My.Resources.q5_32_4
            SetListBoxAutoSize(ListBoxRe)
        End If
        If clReDo > 0 Then
            ' A pending redo run that reaches exactly to clDo is cut back to cl. Example: cl=3,
            ' clReDo=2, clDo=5 gives 3+2=5, so clDo becomes 3 and then 4 below, equal to the new
            ' cl=4, which leaves no redo.
            If cl + clReDo = clDo Then
                clDo = cl
                Me.TSMIdo.Enabled = False
                Me.cbtnDO.Enabled = False
                Me.cbtnDOd.Enabled = False
                Me.cbtnDO.Image = My.Resources.o_do_01
                Me.cbtnDOd.Image = My.Resources.o_do_01
                Me.cbtnDO2.Enabled = False
                Me.cbtnDO2d.Enabled = False
                Me.cbtnDO2.Image = My.Resources.q5_32_4
                Me.cbtnDO2d.Image = My.Resources.q5_32_4
                SetListBoxAutoSize(ListBoxRe)
            End If
        End If
        clReDo = 0
        cl += 1
        clDo += 1
        ' Both counters advance together. clDo is clamped separately, so it cannot point past the
        ' last slot even when cl is not yet full.
        If clDo > 29 Then clDo = 29
        If cl > 29 Then  ' ограничение количества отмен
            ' cl is put back to 29, so the new snapshot overwrites the top slot after the shift.
            ' Example: cl=29 becomes 30, then returns to 29, slot 0 is lost, and slots 1..29 move
            ' down to 0..28.
            cl -= 1
            For i = 0 To 28 ' сдвигаем в обратно пседняя отмена освобождается
                ' The row bound comes from BD_U(1, 13), the same bound ViewClip uses for grid
                ' rows. The inner bounds 50, 10 and 32 must match the extents that GR and M_TP
                ' copy below.
                For j = 0 To Int(BD_U(1, 13))
                    For k = 0 To 50
                        For L = 0 To 10
                            clipGR(i, j, k, L) = clipGR(i + 1, j, k, L)
                        Next
                    Next
                Next
                For j = 0 To Int(BD_U(1, 13))
                    For k = 0 To 32
                        For L = 0 To 10
                            For M = 0 To 32
                                clipM_TP(i, j, k, L, M) = clipM_TP(i + 1, j, k, L, M)
                            Next
                        Next
                    Next
                Next
                clipStr(i) = clipStr(i + 1)
            Next
        End If
        ' The snapshot is a full element-by-element copy of GR and M_TP into slot cl, so later
        ' edits to the live arrays do not reach the stored step.
        For j = 0 To Int(BD_U(1, 13))
            For k = 0 To 50
                For L = 0 To 10
                    clipGR(cl, j, k, L) = GR(j, k, L)
                Next
            Next
        Next
        For j = 0 To Int(BD_U(1, 13))
            For k = 0 To 32
                For L = 0 To 10
                    For M = 0 To 32
                        clipM_TP(cl, j, k, L, M) = M_TP(j, k, L, M)
                    Next
                Next
            Next
        Next
        clipStr(cl) = clipS
        ' The list shows the newest step at the top. Once 29 entries are present, the oldest at
        ' the bottom is removed first, so the list matches the 29-slot cap.
        If ListBoxRe.Items.Count < 29 Then
            ListBoxRe.Items.Insert(0, "отмена " & clipStr(cl))
        Else
            ListBoxRe.Items.RemoveAt(ListBoxRe.Items.Count - 1)
            ListBoxRe.Items.Insert(0, "отмена " & clipStr(cl))
        End If
        SetListBoxAutoSize(ListBoxRe)
        ' The tooltip, status strip and list all show the label just stored in clipStr(cl).
        ToolTip1.SetToolTip(cbtnRe, "отмена Ctrl+Z" & vbLf & clipStr(cl))
        TSSL_massiv.Text = "cl- " & Str(cl) & "    cldo- " & Str(clDo) & "    clredo- " & Str(clReDo) & "  " & clipStr(cl)
        ' A snapshot has just been stored, so undo is always available afterwards.
        TSMIback2.Enabled = True
        cbtnRe.Enabled = True
        cbtnRed.Enabled = True
        cbtnRe.Image = My.Resources.o_re3
        cbtnRed.Image = My.Resources.o_re_02
        cbtnRe2.Enabled = True
        cbtnRe2d.Enabled = True
        cbtnRe2.Image = My.Resources.q5_32_5
        cbtnRe2d.Image = My.Resources.q5_32_4
    End Sub
    'отобразить из буфера
    Private Sub ViewClip()
        ' Draws from GR and the other live data as they stand and never reads the clip arrays, so
        ' a snapshot must already be back in GR before this runs.
        Dim col, j As Short
        F_Load3(row1)
        For col = 1 To Int(BD_U(1, 13))
            ' Each row is drawn day by day up to LearnMonth(intMonth), and view_1 and MET2 are
            ' called for every cell.
            For j = 1 To LearnMonth(intMonth)
                view_1(col, j)
                MET2(col, j)
            Next
            ' Only these three exact spellings count as a vacancy and skip writing the total from
            ' GR(col, 33, 2) into column 33. Any other mixed-case spelling still gets the value.
            If BD_RU(col, 1) <> "Вакансия" And BD_RU(col, 1) <> "вакансия" And BD_RU(col, 1) <> "ВАКАНСИЯ" Then
                dgv1.Rows(col - 1).Cells(33).Value = GR(col, 33, 2)
            End If
            Rasthet(col)
            F_Load3(col)
        Next
        dgv1.Focus()
        F_Load2()
        view_ListTP_individ()
        ' row1 > 0 names the selected row's BD_RU(row1, 1). Otherwise the tab is titled for the
        ' whole section. The day comes from col1, not from the loop variable.
        If row1 > 0 Then
            Me.TabPage5.Text = "Техпроцесс на: " & Str(col1) & " число  " & MonthName(intMonth) & "  -   " & BD_RU(row1, 1)
            Me.TabPage5.ImageIndex = 9
        Else
            Me.TabPage5.Text = "Техпроцесс на: " & Str(col1) & " число  " & MonthName(intMonth) & " -  по участку"
            Me.TabPage5.ImageIndex = 7
        End If
        TABEL_V()
        F_Load3(S)
    End Sub

    ''' <summary>
    ''' Both print buttons open the menu at a position computed from cbtnPRINT alone: form origin
    ''' plus button location, offset by 3 right and 26 down.
    ''' </summary>
    Private Sub cbtnPRINT_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cbtnPRINTd.MouseClick, cbtnPRINT.MouseClick
        If e.Button = Windows.Forms.MouseButtons.Left Then
            ContextMenuBtnPrint.Show(New Point(Me.cbtnPRINT.Location.X + Me.Left + 3, Me.cbtnPRINT.Location.Y + Me.Top + 26))
        End If
        ' The border is drawn for any mouse button, and the menu's Closed handler sets it back to
        ' 0.
        cbtnPRINT.FlatAppearance.BorderSize = 1
    End Sub

    Private Sub ContextMenuBtnPrint_Closed(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolStripDropDownClosedEventArgs) Handles ContextMenuBtnPrint.Closed
        Me.cbtnPRINT.FlatAppearance.BorderSize = 0
    End Sub
    Private Sub cbtnEDIT_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbtnEDIT.Click, РедакторToolStripMenuItem.Click
        ' A button click follows cbtnEDIT's check state as it stands when the event fires; the
        ' menu item always switches to edit mode.
        If Me.cbtnEDIT.CheckState = CheckState.Unchecked AndAlso sender IsNot Me.РедакторToolStripMenuItem Then
            EDIT_VIEW(0)
        Else
            EDIT_VIEW(1)
        End If
    End Sub

    ''' <summary>
    ''' The twin button follows its own check state, and EDIT_VIEW then copies that state onto
    ''' cbtnEDIT as well.
    ''' </summary>
    Private Sub cbtnEDITd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbtnEDITd.Click
        If Me.cbtnEDITd.CheckState = CheckState.Unchecked Then
            EDIT_VIEW(0)
        Else
            EDIT_VIEW(1)
        End If
    End Sub

    ''' <summary>
    ''' 0 selects view mode and 1 selects edit mode. Any other value changes nothing, including
    ''' iChoice.
    ''' </summary>
    Private Sub EDIT_VIEW(ByVal i As Short)
        Select Case i
            Case 0
                ' Both edit buttons and both menu pairs are set in every branch, so whichever
                ' control started the change, they stay in step.
                Me.cbtnEDIT.FlatAppearance.BorderSize = 0
                Me.cbtnEDIT.CheckState = CheckState.Unchecked
                Me.cbtnEDITd.CheckState = CheckState.Unchecked

                Me.TSMI_EV.CheckState = CheckState.Checked
                Me.TSMI_EE.CheckState = CheckState.Unchecked
                Me.РедакторToolStripMenuItem.Checked = False
                Me.ПросмотрToolStripMenuItem.Checked = True

                Me.TSCBox_Monht.Enabled = False
                Me.TSCBox_Year.Enabled = False
                Me.PanelSmen.Enabled = False
                Me.PanelMetki.Enabled = False
                Me.PanelEdTp.Enabled = False
                Me.btnDayTP.Enabled = False

                Me.cbtnPaste.Enabled = False
                Me.cbtnCopy.Enabled = False
                Me.cbtnCut.Enabled = False

                Me.Menu_Save.Enabled = False
                Me.cbtnSAVE.Enabled = False
                Me.cbtnSAVEd.Enabled = False
                Me.cbtnSAVEas.Enabled = False
                Me.cbtnSAVEasd.Enabled = False
                Me.Menu_SaveAs.Enabled = False
                Me.Menu_New.Enabled = False
                Me.cbtnNEW.Enabled = False
                Me.cbtnNEWd.Enabled = False

                Me.cbtnNEW.Image = My.Resources.o_new5
                Me.cbtnSAVE.Image = My.Resources.o_save5
                Me.cbtnSAVEas.Image = My.Resources.sas1

                ' Undo and redo are switched off in view mode whatever cl and clDo hold.
                Me.cbtnRe.Enabled = False
                Me.cbtnRed.Enabled = False
                Me.cbtnRe.Image = My.Resources.o_re_02
                Me.cbtnRed.Image = My.Resources.o_re_02
                Me.cbtnDO.Enabled = False
                Me.cbtnDOd.Enabled = False
                Me.cbtnDO.Image = My.Resources.o_do_01
                Me.cbtnDOd.Image = My.Resources.o_do_01
                Me.cbtnRe2.Enabled = False
                Me.cbtnRe2d.Enabled = False
                Me.cbtnRe2.Image = My.Resources.q5_32_4
                Me.cbtnRe2d.Image = My.Resources.q5_32_4
                Me.cbtnDO2.Enabled = False
                Me.cbtnDO2d.Enabled = False
                Me.cbtnDO2.Image = My.Resources.q5_32_4
                Me.cbtnDO2d.Image = My.Resources.q5_32_4

                ' iChoice records the current mode: 0 here, 1 in edit mode.
                iChoice = 0
            Case 1
                'режим редактора вкл
                Me.cbtnEDIT.FlatAppearance.BorderSize = 1
                Me.cbtnEDIT.CheckState = CheckState.Checked
                Me.cbtnEDITd.CheckState = CheckState.Checked


                Me.TSMI_EE.CheckState = CheckState.Checked
                Me.TSMI_EV.CheckState = CheckState.Unchecked
                Me.РедакторToolStripMenuItem.Checked = True
                Me.ПросмотрToolStripMenuItem.Checked = False


                Me.TSCBox_Monht.Enabled = True
                Me.TSCBox_Year.Enabled = True
                Me.PanelSmen.Enabled = True
                Me.PanelMetki.Enabled = True
                Me.PanelEdTp.Enabled = True
                Me.btnDayTP.Enabled = True

                Me.cbtnPaste.Enabled = True
                Me.cbtnCopy.Enabled = True
                Me.cbtnCut.Enabled = True

                Me.Menu_Save.Enabled = True
                Me.cbtnSAVE.Enabled = True
                Me.cbtnSAVEd.Enabled = True
                Me.cbtnSAVEas.Enabled = True
                Me.cbtnSAVEasd.Enabled = True
                Me.Menu_SaveAs.Enabled = True
                Me.Menu_New.Enabled = True
                Me.cbtnNEW.Enabled = True
                Me.cbtnNEWd.Enabled = True

                Me.cbtnNEW.Image = My.Resources.o_new2
                Me.cbtnSAVE.Image = My.Resources.o_saveW3
                Me.cbtnSAVEas.Image = My.Resources.sas0

                ' In edit mode undo comes back only when at least one snapshot exists.
                If cl > 0 Then
                    Me.cbtnRe.Enabled = True
                    Me.cbtnRed.Enabled = True
                    Me.cbtnRe.Image = My.Resources.o_re3
                    Me.cbtnRed.Image = My.Resources.o_re_02

                    Me.cbtnRe2.Enabled = True
                    Me.cbtnRe2d.Enabled = True

                    Me.cbtnRe2.Image = My.Resources.q5_32_5
                    Me.cbtnRe2d.Image = My.Resources.q5_32_4


                End If
                ' Redo is offered only while clDo is above cl. Example: cl=4, clDo=6 enables it,
                ' while cl=4, clDo=4 disables it.
                If cl >= clDo Then
                    Me.TSMIdo.Enabled = False
                    Me.cbtnDO.Enabled = False
                    Me.cbtnDOd.Enabled = False
                    Me.cbtnDO.Image = My.Resources.o_do_01
                    Me.cbtnDOd.Image = My.Resources.o_do_01
                    Me.cbtnDO2.Enabled = False
                    Me.cbtnDO2d.Enabled = False
                    Me.cbtnDO2.Image = My.Resources.q5_32_4
                    Me.cbtnDO2d.Image = My.Resources.q5_32_4
                Else
                    Me.TSMIdo.Enabled = True
                    Me.cbtnDO.Enabled = True
                    Me.cbtnDOd.Enabled = True
                    Me.cbtnDO.Image = My.Resources.o_do2
                    Me.cbtnDOd.Image = My.Resources.o_do_01
                    Me.cbtnDO2.Enabled = True
                    Me.cbtnDO2d.Enabled = True
                    Me.cbtnDO2.Image = My.Resources.q5_32_5
                    Me.cbtnDO2d.Image = My.Resources.q5_32_5
                End If
                iChoice = 1
        End Select
    End Sub

End Class
