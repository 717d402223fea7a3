' Handles the schedule grid's context menu and the shift-selection buttons of Form2. The grid menu
' turns the clicked item's position into an action, clamps the selected day range colN..colK to
' valid day columns, and hands it to shared routines that copy, cut, paste or add shifts or
' work-process entries for the worker in row1. Copy and cut leave their ranges in form-level
' variables (colM1/colM2 for shifts, col3/colTPend for work processes), and later paste clicks
' read them as the source, so a paste relies on an earlier copy or cut. Cut and paste of shifts
' first save the worker's GR block in Tgr, so item 5 can undo that one step. The shift buttons
' only store a shift code and hours in SM0..SM5 and show them in the status label, while the
' drop-down buttons open their menus next to themselves.
Imports Microsoft.VisualBasic
Imports System
Imports System.Windows.Forms

Partial Public Class Form2
    Inherits System.Windows.Forms.Form

#Region "!! ~SB сетка График !~ 2"

    ''' <summary>
    ''' Class-level so the end of the work-process range survives between menu clicks: items 7 and 8
    ''' set it, and items 9 and 10 read it as the end of the source range.
    ''' </summary>
    Private colTPend As Short

    ''' <summary>
    ''' Runs one grid action per click and then refreshes through TABEL_V, except when it leaves
    ''' early through Exit Sub.
    ''' </summary>
    Private Sub ContextMenuStrip1_ItemClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles ContextMenuStrip1.ItemClicked
        'контестное меню таблицы

        Call GetSelectInfoC(dgv1)

        Dim i, j, k As Short
        Dim Cmen, RuSMid, colT2 As Short
        Dim SM1, SM2 As String

        ' Rows whose name field is a vacancy are ignored, but only these three spellings match.
        ' The check reads row2 before the zero-row check, and both exits skip TABEL_V.
        If BD_RU(row2, 1) = "вакансия" Or BD_RU(row2, 1) = "Вакансия" Or BD_RU(row2, 1) = "ВАКАНСИЯ" Then Exit Sub

        ' This is the position in the menu's Items collection, with any separators counted, so the
        ' Case numbers follow the designer order and inserting an item shifts every case after it.
        Cmen = ContextMenuStrip1.Items.IndexOf(e.ClickedItem)
        If row2 = 0 Then MsgBox("Вы не выбрали работника", MsgBoxStyle.Exclamation, "ПРЕДУПРЕЖДЕНИЕ") : Exit Sub

        Select Case Cmen
            Case 0      ' Очистить месяц от смен
                ' Clearing is refused when col1 is not a day column of the current month, i.e.
                ' outside 1..LearnMonth(intMonth).
                If col1 > LearnMonth(intMonth) Or col1 < 1 Then Exit Sub
                D_TPMonth.ShowDialog()
                edcls = 1

            Case 2      ' Copy
                edcls = 1
                ' Only the start is raised and only the end lowered: with colN = 0 and colK = 35
                ' in a 31-day month, the range becomes 1..31. colM1/colM2 stay set as the source
                ' for a later paste.
                colM1 = colN
                colM2 = colK
                If colM1 < 1 Then colM1 = 1
                If colM2 > LearnMonth(intMonth) Then colM2 = LearnMonth(intMonth)
                Call  N_pCOPY(row1, colM1, colM2)
                BackNULL(row1) = 0
                tsmi_PasteSM.Enabled = True
                tsmiPasteSm.Enabled = True
            Case 3      ' Cut
                ' The text describing the action is set before Clip() is called, so Clip works on
                ' this description.
                clipS = "вырезать смены c " + Str(colN) + " по " + Str(colK) + " число у - " + BD_RU(row1, 1)


                Call Clip()
                TSMIback.Enabled = False
                ' There is one undo slot: the row goes to rBak and its GR data (second index
                ' 0..50, third 0..10) to Tgr(0, ...), so each new cut or paste overwrites the
                ' previous snapshot.
                rBak = row1

                For j = 0 To 50
                    For k = 0 To 10
                        Tgr(0, j, k) = GR(rBak, j, k)
                    Next k
                Next j

                TSMIback.Text = "отмена вырезки " + BD_RU(rBak, 2)
                edcls = 1
                colM1 = colN
                colM2 = colK
                If colM1 < 1 Then colM1 = 1
                If colM2 > LearnMonth(intMonth) Then colM2 = LearnMonth(intMonth)
                Call N_pCUT(row1, colM1, colM2)
                BackNULL(row1) = 1
                tsmi_PasteSM.Enabled = True
                tsmiPasteSm.Enabled = True
                ' Undo is enabled only after the snapshot and the cut are done, and it was
                ' disabled above so it is never offered mid-way.
                TSMIback.Enabled = True

            Case 4      ' Paste
                clipS = "вставить смены c " + Str(colN) + " числа - " + BD_RU(row1, 1)

                Call Clip()
                TSMIback.Enabled = False
                rBak = row1

                For j = 0 To 50
                    For k = 0 To 10
                        Tgr(0, j, k) = GR(rBak, j, k)
                    Next k
                Next j
                TSMIback.Text = "отмена вставки " + BD_RU(rBak, 2)
                edcls = 1
                colM1p = colN
                colM2p = colK
                If colM1p < 1 Then colM1p = 1
                If colM2p > LearnMonth(intMonth) Then colM2p = LearnMonth(intMonth)
                ' Pastes into the clamped target colM1p..colM2p from the range colM1..colM2 left
                ' by the last shift copy or cut.
                Call  N_pPASTE(row1, colM1p, colM2p, colM1, colM2)
                BackNULL(row1) = 0

                TSMIback.Enabled = True

            Case 5      ' отменить вставку у определенного работника
                ' Undo copies the saved snapshot back over GR for the row in rBak. Only GR is
                ' restored, so other data the paste or cut changed is not rolled back here.
                For j = 0 To 50
                    For k = 0 To 10
                        GR(rBak, j, k) = Tgr(0, j, k)
                    Next k
                Next j

                ' PrtE is forced to 1 while every day column is redrawn and rechecked, then put
                ' back from iE_Z, so the caller's setting survives the undo.
                iE_Z = PrtE
                PrtE = 1
                For j = 1 To LearnMonth(intMonth)
                    view_1(rBak, j)
                    MET2(rBak, j)
                Next j
                PrtE = iE_Z

                ' The restored worker becomes the current row before recalculation and reload, so
                ' the following calls act on rBak.
                row1 = rBak

                Rasthet(rBak)
                KZoT_Month2()

                Call F_Load3(rBak)
                TSMIback.Enabled = False
                ' Undo is single-use: it is disabled and its caption reset until the next cut or
                ' paste.
                TSMIback.Text = "Отмена одно действие"
                dgv1.Focus()

            Case 7      ' копировать техпроцесс
                edcls = 1
                ' colTPend holds the end of the work-process range, kept apart from the shift
                ' clipboard range.
                col3 = colN
                colTPend = colK

                If col3 < 1 Then col3 = 1
                If colTPend > LearnMonth(intMonth) Then colTPend = LearnMonth(intMonth)
                Call NULL_PersonaCOPYtehproc(row1, col3, colTPend)
                BackNULL(row1) = 0

                tsmi_PasteTPz.Enabled = True
                tsmiPasteTpZ.Enabled = True
                ' The add-work-process items are enabled only when one day was copied, e.g. colN =
                ' colK = 5, and stay as they were for a multi-day range.
                If colN = colK Then
                    tsmi_PasteTPa.Enabled = True
                    tsmiPasteTpA.Enabled = True
                End If

            Case 8      ' вырезать техпроцесс
                ' The description differs for a single day and a range; exactly one of the two
                ' lines applies.
                If Not (colN = colK) Then clipS = "вырезать техпроцесс c " + Str(colN) + " по " + Str(colK) + " у - " + BD_RU(row1, 1)
                If colN = colK Then clipS = "вырезать техпроцесс " + Str(colN) + " числа у - " + BD_RU(row1, 1)
                Call Clip()

                edcls = 1
                col3 = colN
                colTPend = colK


                If col3 < 1 Then col3 = 1
                If colTPend > LearnMonth(intMonth) Then colTPend = LearnMonth(intMonth)
                Call NULL_PersonaCUTtehproc(row1, col3, colTPend)
                ' When checkTP2 returns a non-empty text, the case stops here: BackNULL is not set
                ' and the paste items are not enabled, but TABEL_V still runs.
                If checkTP2(row1, col3, colTPend) <> "" Then Exit Select
                BackNULL(row1) = 2

                tsmi_PasteTPz.Enabled = True
                tsmiPasteTpZ.Enabled = True

                If colN = colK Then
                    tsmi_PasteTPa.Enabled = True
                    tsmiPasteTpA.Enabled = True
                End If

            Case 9      ' вставить техпроцесс
                clipS = "вставить техпроцесс c " + Str(colN) + " числа - " + BD_RU(row1, 1)

                Call Clip()

                edcls = 1
                col4 = colN
                colT2 = colK
                If col4 < 1 Then col4 = 1
                ' Only the target range col4..colT2 is clamped here; the source col3..colTPend was
                ' clamped when it was copied or cut.
                If colT2 > LearnMonth(intMonth) Then colT2 = LearnMonth(intMonth)
                ' The source range is col3..colTPend from the last work-process copy or cut, not from
                ' the shift clipboard.
                Call NULL_PersonaPASTEtehproc(row1, col4, colT2, col3, colTPend)

                BackNULL(row1) = 0

            Case 10      ' добавить техпроцесс
                clipS = "добавить техпроцесс " + Str(colN) + " числа - " + BD_RU(row1, 1)


                Call Clip()

                edcls = 1
                col4 = colN
                colT2 = colK
                If col4 < 1 Then col4 = 1
                If colT2 > LearnMonth(intMonth) Then colT2 = LearnMonth(intMonth)
                ' Uses the same source range as item 9 but passes it to Second_PasteTP, so
                ' existing entries are added to rather than handled as in a plain paste.
                Call Second_PasteTP(row1, col4, colT2, col3, colTPend)

                BackNULL(row1) = 0

            ' Item 12, and any index without a Case, does nothing but still reaches TABEL_V.
            Case 12

            Case 14
                Call cbtnreClick()
            Case 15
                Call cbtnDOClick()

        End Select

        ' Runs after every case, including the no-op ones, but not after the early Exit Sub paths.
        Call TABEL_V()

    End Sub

    ''' <summary>
    ''' Empties every M_TP entry of the selected worker row2 (second index 0..32, third 0..10,
    ''' fourth 0..32). It is bound to MouseUp, so it runs on mouse release rather than on Click.
    ''' </summary>
    Private Sub tsmiCut1_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles tsmiCut1.MouseUp
        Try
            Dim dd, i, m As Short

            For i = 0 To 32
                For dd = 0 To 10
                    For m = 0 To 32
                        M_TP(row2, i, dd, m) = ""
                    Next m
                Next dd
            Next i

        Catch ex As Exception
            MessageBox.Show("Ошибка: " & ex.Message & " !!!")
            Logi("Событие: " & Format(Now, "yyyy-MM-dd HH-mm-ss") & " sub=NULL_PersonaCUTtehproc " & vbLf & "Ошибка: " & vbLf & ex.ToString + vbLf + " ------------------------------------------" + vbLf)
        Finally
            ' The list and the worker view reload even if clearing failed, so the screen shows
            ' whatever state M_TP was left in.
            view_ListTP_individ()
            F_Load3(row2)
        End Try

    End Sub

    ''' <summary>
    ''' Same clearing as tsmiCut1, but for first indices 0..30 of M_TP, i.e. every row in that range
    ''' rather than only row2. The reload afterwards still targets row2.
    ''' </summary>
    Private Sub tsmiCutA_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles tsmiCutA.MouseUp
        Try
            Dim dd, i, Z00, m As Short

            For Z00 = 0 To 30
                For i = 0 To 32
                    For dd = 0 To 10
                        For m = 0 To 32
                            M_TP(Z00, i, dd, m) = ""
                        Next m
                    Next dd
                Next i
            Next Z00
        Catch ex As Exception
            MessageBox.Show("Ошибка: " & ex.Message & " !!!")
            Logi("Событие: " & Format(Now, "yyyy-MM-dd HH-mm-ss") & " sub=NULL_PersonaCUTtehproc " & vbLf & "Ошибка: " & vbLf & ex.ToString + vbLf + " ------------------------------------------" + vbLf)
        Finally
            view_ListTP_individ()
            F_Load3(row2)
        End Try
    End Sub


    ''' <summary>
    ''' A left click opens ContextMenuBtnDD; any button press still highlights this button and
    ''' switches the mode buttons to rbtnNm.
    ''' </summary>
    Private Sub rbtnDD_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles rbtnDD.MouseClick
        If e.Button = MouseButtons.Left Then
            ' The screen point adds the form's Left/Top, the panel and button offsets and the
            ' split container top, plus fixed offsets of 3 and 58, so the menu moves with the form
            ' and must be retuned if the layout changes.
            ContextMenuBtnDD.Show(New System.Drawing.Point(((Me.PanelSmen.Location.X + Me.rbtnDD.Location.X) + (Me.Left + 3)), ((Me.rbtnDD.Location.Y + Me.Top) + Me.SplitContainer1.Top) + 58))
        End If
        ' The border stays at 1 until the Closed handler below sets it back to 0, marking the
        ' button while its menu is open.
        Me.rbtnDD.FlatAppearance.BorderSize = 1
        rbtnNm.Checked = True
    End Sub
    Private Sub ContextMenuBtnDD_Closed(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolStripDropDownClosedEventArgs) Handles ContextMenuBtnDD.Closed
        Me.rbtnDD.FlatAppearance.BorderSize = 0
    End Sub


    ''' <summary>
    ''' Same pattern as rbtnDD, with ContextMenuBtnDN and its Closed handler.
    ''' </summary>
    Private Sub rbtnDN_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles rbtnDN.MouseClick
        If e.Button = MouseButtons.Left Then
            ContextMenuBtnDN.Show(New System.Drawing.Point(((Me.PanelSmen.Location.X + Me.rbtnDN.Location.X) + (Me.Left + 3)), ((Me.rbtnDN.Location.Y + Me.Top) + Me.SplitContainer1.Top) + 58))
        End If
        Me.rbtnDN.FlatAppearance.BorderSize = 1
        rbtnNm.Checked = True
    End Sub
    Private Sub ContextMenuBtnDN_Closed(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolStripDropDownClosedEventArgs) Handles ContextMenuBtnDN.Closed
        Me.rbtnDN.FlatAppearance.BorderSize = 0
    End Sub


    Private Sub rbtnPD_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles rbtnPD.MouseClick
        If e.Button = MouseButtons.Left Then
            ' Unlike the DD and DN buttons, menuSM_OB(S) is called before the menu opens, so its
            ' items are prepared on each left click.
            Call menuSM_OB(S)
            ContextMenuBtnPD.Show(New System.Drawing.Point(((Me.PanelSmen.Location.X + Me.rbtnPD.Location.X) + (Me.Left + 3)), ((Me.rbtnPD.Location.Y + Me.Top) + Me.SplitContainer1.Top) + 58))
        End If
        Me.rbtnPD.FlatAppearance.BorderSize = 1
        rbtnNm.Checked = True
    End Sub
    Private Sub ContextMenuBtnPD_Closed(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolStripDropDownClosedEventArgs) Handles ContextMenuBtnPD.Closed
        Me.rbtnPD.FlatAppearance.BorderSize = 0
    End Sub


    ''' <summary>
    ''' Each shift button sets all six SM values at once, so no value left from an earlier button
    ''' carries over: SM0 is the shift code, SM1 the start hour and SM2 the end hour, here 8 to 15
    ''' with code 10.
    ''' </summary>
    Private Sub rbtn8_15_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles rbtn8_15.MouseClick
        SM0 = 10 : SM1 = 8 : SM2 = 15 : SM3 = 0 : SM4 = 0 : SM5 = 0

        ' Str(8) gives " 8" with a leading space for the sign, hence Trim$: the label reads
        ' "СМЕНА: 8-15".
        SBLabelSM.Text = "СМЕНА: " & Trim$(Str(SM1)) & "-" & Trim$(Str(SM2))
        rbtnNm.Checked = True
    End Sub
    Private Sub rbtn8_16_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles rbtn8_16.MouseClick
        SM0 = 11 : SM1 = 8 : SM2 = 16 : SM3 = 0 : SM4 = 0 : SM5 = 0

        SBLabelSM.Text = "СМЕНА: " & Trim$(Str(SM1)) & "-" & Trim$(Str(SM2))
        rbtnNm.Checked = True
    End Sub
    Private Sub rbtn8_17_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles rbtn8_17.MouseClick
        SM0 = 12 : SM1 = 8 : SM2 = 17 : SM3 = 0 : SM4 = 0 : SM5 = 0

        SBLabelSM.Text = "СМЕНА: " & Trim$(Str(SM1)) & "-" & Trim$(Str(SM2))
        rbtnNm.Checked = True
    End Sub
    Private Sub rbtn8_18_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles rbtn8_18.MouseClick
        SM0 = 13 : SM1 = 8 : SM2 = 18 : SM3 = 0 : SM4 = 0 : SM5 = 0

        SBLabelSM.Text = "СМЕНА: " & Trim$(Str(SM1)) & "-" & Trim$(Str(SM2))
        rbtnNm.Checked = True
    End Sub
    Private Sub rbtn8_19_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles rbtn8_19.MouseClick
        SM0 = 14 : SM1 = 8 : SM2 = 19 : SM3 = 0 : SM4 = 0 : SM5 = 0

        SBLabelSM.Text = "СМЕНА: " & Trim$(Str(SM1)) & "-" & Trim$(Str(SM2))
        rbtnNm.Checked = True
    End Sub
    Private Sub rbtn8_20_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles rbtn8_20.MouseClick
        SM0 = 15 : SM1 = 8 : SM2 = 20 : SM3 = 0 : SM4 = 0 : SM5 = 0

        SBLabelSM.Text = "СМЕНА: " & Trim$(Str(SM1)) & "-" & Trim$(Str(SM2))
        rbtnNm.Checked = True
    End Sub
    ''' <summary>
    ''' Shares code 15 and hours 8..20 with rbtn8_20 and differs only in SM5 = 1, which also appends
    ''' "D" to the label.
    ''' </summary>
    Private Sub rbtn8_20k_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles rbtn8_20k.MouseClick
        SM0 = 15 : SM1 = 8 : SM2 = 20 : SM3 = 0 : SM4 = 0 : SM5 = 1

        SBLabelSM.Text = "СМЕНА: " & Trim$(Str(SM1)) & "-" & Trim$(Str(SM2)) & "D"
        rbtnNm.Checked = True
    End Sub

    ''' <summary>
    ''' Shifts that end next day store the end hour as a negative number, here -6 for 23 to 6.
    ''' </summary>
    Private Sub rbtn23_6_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles rbtn23_6.MouseClick
        SM0 = 16 : SM1 = 23 : SM2 = -6 : SM3 = 0 : SM4 = 0 : SM5 = 0

        ' No dash is added, because Str(-6) already starts with the minus sign: "23" & "-6" gives
        ' "СМЕНА: 23-6".
        SBLabelSM.Text = "СМЕНА: " & Trim$(Str(SM1)) & Trim$(Str(SM2))
        rbtnNm.Checked = True
    End Sub
    Private Sub rbtn23_7_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles rbtn23_7.MouseClick
        SM0 = 17 : SM1 = 23 : SM2 = -7 : SM3 = 0 : SM4 = 0 : SM5 = 0

        SBLabelSM.Text = "СМЕНА: " & Trim$(Str(SM1)) & Trim$(Str(SM2))
        rbtnNm.Checked = True
    End Sub
    Private Sub rbtn23_8_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles rbtn23_8.MouseClick
        SM0 = 18 : SM1 = 23 : SM2 = -8 : SM3 = 0 : SM4 = 0 : SM5 = 0

        SBLabelSM.Text = "СМЕНА: " & Trim$(Str(SM1)) & Trim$(Str(SM2))
        rbtnNm.Checked = True
    End Sub
    Private Sub rbtn23_9_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles rbtn23_9.MouseClick
        SM0 = 19 : SM1 = 23 : SM2 = -9 : SM3 = 0 : SM4 = 0 : SM5 = 0

        SBLabelSM.Text = "СМЕНА: " & Trim$(Str(SM1)) & Trim$(Str(SM2))
        rbtnNm.Checked = True
    End Sub
    Private Sub rbtn23_10_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles rbtn23_10.MouseClick
        SM0 = 20 : SM1 = 23 : SM2 = -10 : SM3 = 0 : SM4 = 0 : SM5 = 0

        SBLabelSM.Text = "СМЕНА: " & Trim$(Str(SM1)) & Trim$(Str(SM2))
        rbtnNm.Checked = True
    End Sub
    Private Sub rbtn23_11_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles rbtn23_11.MouseClick
        SM0 = 21 : SM1 = 23 : SM2 = -11 : SM3 = 0 : SM4 = 0 : SM5 = 0

        SBLabelSM.Text = "СМЕНА: " & Trim$(Str(SM1)) & Trim$(Str(SM2))
        rbtnNm.Checked = True
    End Sub
    ''' <summary>
    ''' Code 30 sits apart from the 10..21 run, with the same negative end-hour form, and rbtn20_8k
    ''' below differs only in SM5 = 1.
    ''' </summary>
    Private Sub rbtn20_8_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles rbtn20_8.MouseClick
        SM0 = 30 : SM1 = 20 : SM2 = -8 : SM3 = 0 : SM4 = 0 : SM5 = 0

        SBLabelSM.Text = "СМЕНА: " & Trim$(Str(SM1)) & Trim$(Str(SM2))
        rbtnNm.Checked = True
    End Sub
    Private Sub rbtn20_8k_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles rbtn20_8k.MouseClick
        SM0 = 30 : SM1 = 20 : SM2 = -8 : SM3 = 0 : SM4 = 0 : SM5 = 1

        SBLabelSM.Text = "СМЕНА: " & Trim$(Str(SM1)) & Trim$(Str(SM2)) & "D"
        rbtnNm.Checked = True
    End Sub


    ''' <summary>
    ''' Code 1 with zero hours, shown as "В". rbtnEd below has the same code and differs only in SM5
    ''' = 1, shown as "НВ".
    ''' </summary>
    Private Sub rbtnE_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles rbtnE.MouseClick
        SM0 = 1 : SM1 = 0 : SM2 = 0 : SM3 = 0 : SM4 = 0 : SM5 = 0

        SBLabelSM.Text = "СМЕНА: В"
        rbtnNm.Checked = True
    End Sub
    Private Sub rbtnEd_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles rbtnEd.MouseClick
        SM0 = 1 : SM1 = 0 : SM2 = 0 : SM3 = 0 : SM4 = 0 : SM5 = 1

        SBLabelSM.Text = "СМЕНА: НВ"
        rbtnNm.Checked = True
    End Sub


#End Region


End Class
