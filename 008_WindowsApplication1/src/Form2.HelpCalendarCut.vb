' Handles the form's toolbar and menu actions: starting an external print program after saving
' settings, opening help and about dialogs, checking the published version, switching to the edit
' panel, reacting to year and month changes, dragging a calendar panel, and cutting shifts or
' process entries out of a worker's row. Year and month changes update the shared intYear/intMonth
' state and norm hours, then recalculate and reload the grid through Rasthet and F_Load3. Cutting
' copies the chosen day range of GR or M_TP into the buffers GRt or t2M_TP before clearing it, so
' the paste items enabled afterwards have data to use. For process entries, checkTP2 must find no
' locked entry before anything is cleared.
Imports System.Drawing.Font
Imports System.Drawing.Drawing2D
Imports System.Diagnostics
Imports System.Net

Partial Public Class Form2
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills the iniB slots and writes them with write_base_ini before starting the program in the
    ''' Resurse folder, so the settings file is written first. Slot 3 is not assigned here and keeps
    ''' whatever it held.
    ''' </summary>
    Private Sub btnGT_E_MouseClick(sender As Object, e As MouseEventArgs) Handles btnGT_E.MouseClick

        findSKLZ()
        Write_TempMyGRAFIC2()

        iniB(0) = NameFiGrT
        iniB(1) = NameFiGrC
        iniB(2) = T_G_P
        iniB(4) = Debil
        iniB(5) = SSx
        iniB(6) = "1"
        iniB(7) = SHx
        iniB(8) = Debil24
        ' Slot 9 is "1" only when gtP is exactly "1"; any other value, including empty, gives "0".
        If gtP = "1" Then : iniB(9) = "1" : Else : iniB(9) = "0"
        End If
        ' When the header cell matches neither text, UHK keeps its earlier value and that value is
        ' stored in slot 10.
        If BD_U(1, 7) = "ШЧИТ" Then : UHK = "0" : End If
        If BD_U(1, 7) = "ШЧУ" Then : UHK = "1" : End If
        iniB(10) = UHK
        write_base_ini()

        Process.Start(My.Application.Info.DirectoryPath & "\Resurse\mXGRprint.exe")
    End Sub

    Private Sub btnHelp_Click(sender As Object, e As EventArgs) Handles ПомощьToolStripMenuItem2.Click, btnHelp.Click, cbtnF1.Click
        Try
            ' Any failure to open the help file, such as a missing file or no associated viewer,
            ' is shown as the exception message.
            Process.Start(My.Application.Info.DirectoryPath & "\HELP.pdf", 3)
        Catch ex As Exception : MessageBox.Show(ex.Message)
        End Try

    End Sub

    Private Sub btnAktiv_Click(sender As Object, e As EventArgs) Handles АктивацияToolStripMenuItem1.Click, btnAktiv.Click
        D_Akt.ShowDialog()
    End Sub

    Private Sub btnUPData_Click(sender As Object, e As EventArgs) Handles btnUPData.Click
        Dim client As New WebClient()
        Try
            Me.Cursor = Cursors.AppStarting
            ' The downloaded text is placed unchanged in the message next to the running assembly
            ' version. Any download or network error lands in the Catch.
            MsgBox("Последняя актуальная версия программы Grafik+ на сайте " + client.DownloadString("http://updates.example/FileZ/program/lastversion5.txt") + vbLf + "Ваша " +
                    String.Format("Версия {0}", My.Application.Info.Version.ToString) + " от " + CStr(#1/19/2025#), MsgBoxStyle.Information, String.Format("Версия {0}", My.Application.Info.Version.ToString))

        Catch ex As Exception
            MsgBox("Не удалось соедениться с сервером!", MsgBoxStyle.Exclamation, "Проблема!")

        End Try

        ' The cursor is reset and the client disposed after the Try block, so this runs on both
        ' success and a caught failure.
        Me.Cursor = Cursors.Default
        client.Dispose()

    End Sub

    Private Sub btnAbout_Click(sender As Object, e As EventArgs) Handles btnAbout.Click
        AboutBox1.ShowDialog()
    End Sub

    Private Sub btnWWW_Click(sender As Object, e As EventArgs) Handles btnWWW.Click
        Dim Link As String = "http://www.updates.example/download9.php"
        Try
            Me.Cursor = Cursors.AppStarting
            ' Starting a URL opens it with the system's default handler. A failure is reported
            ' with the same connection message as the version check.
            Process.Start(Link)
        Catch ex As Exception
            MsgBox("Не удалось соедениться с сервером!", MsgBoxStyle.Exclamation, "Проблема!")

        End Try

        Me.Cursor = Cursors.Default

    End Sub

    Private Sub rbtnEND_MouseClick(sender As Object, e As MouseEventArgs) Handles rbtnEND.MouseClick
        Me.Close()
    End Sub

#Region " Выбор Режимов МЕНЮ Старой версии"

    Private Sub RBtnMENU_EDIT_Click(sender As Object, e As EventArgs) Handles RBtnMENU_EDIT.Click
        ' Only the edit flag is set to 1, which marks edit as the active menu mode.
        m_FIL = 0 : m_EDT = 1 : m_TPR = 0 : m_DAT = 0 : m_SET = 0 : m_HLP = 0
        RBtnMENU_EDIT.ForeColor = colorALL : RBtnMENU_EDIT.FlatAppearance.MouseOverBackColor = colorMHall : RBtnMENU_EDIT.FlatAppearance.CheckedBackColor = colorMHall : RBtnMENU_EDIT.FlatAppearance.MouseDownBackColor = colorMHall
        RBtnMENU_TP.ForeColor = colorCALM : RBtnMENU_DATA.ForeColor = colorCALM
        RBtnMENU_SET.ForeColor = colorCALM : RBtnMENU_HELP.ForeColor = colorCALM
        RBtnMENU_FILE.FlatAppearance.MouseOverBackColor = colorMHcalm : RBtnMENU_TP.FlatAppearance.MouseOverBackColor = colorMHcalm : RBtnMENU_DATA.FlatAppearance.MouseOverBackColor = colorMHcalm
        RBtnMENU_SET.FlatAppearance.MouseOverBackColor = colorMHcalm : RBtnMENU_HELP.FlatAppearance.MouseOverBackColor = colorMHcalm

        ' Only the edit panel is docked to the top and visible. The other panels are hidden and
        ' undocked so they do not take layout space.
        Panel_EDT.Dock = DockStyle.Top : Panel_EDT.Visible = True
        Panel_TPR.Visible = False : Panel_TPR.Dock = DockStyle.None
        Panel_DAT.Visible = False : Panel_DAT.Dock = DockStyle.None
        Panel_SET.Visible = False : Panel_SET.Dock = DockStyle.None
        Panel_HLP.Visible = False : Panel_HLP.Dock = DockStyle.None
    End Sub

    Private Sub RBtnMENU_EDIT_MouseDown(sender As Object, e As MouseEventArgs) Handles RBtnMENU_EDIT.MouseDown
        RBtnMENU_EDIT.ForeColor = colorALL
    End Sub

    Private Sub TSCBox_Year_TextChanged(sender As Object, e As EventArgs) Handles TSCBox_Year.TextChanged
        ' Combo index 0 maps to 2019, so index 6 gives 2025. strYear comes from Str and has a
        ' leading space, which Int ignores.
        intYear = CUShort(TSCBox_Year.SelectedIndex + 2019) : strYear = Str(intYear)

        WeekEndDays()
        ' FD_NH is indexed by years since 2019, so for 2025 it reads index 6 for the current
        ' month.
        TSTBox_NormaHour.Text = FD_NH(Int(strYear) - 2019, intMonth, 0)
        NameU()
        KomisTren()

        Rasthet(S)
        F_Load3(S)
        ' The search dialog's table is refreshed only while that dialog is shown.
        If D_Find.Visible = True Then : D_Find.TabF() : End If

    End Sub

    Private Sub TSCBox_Monht_TextChanged(sender As Object, e As EventArgs) Handles TSCBox_Monht.TextChanged
        ' Combo index 0 is January, so index 11 gives month 12.
        intMonth = CUShort(TSCBox_Monht.SelectedIndex + 1) : strMonth = Str(intMonth)

        WeekEndDays()
        TSTBox_NormaHour.Text = FD_NH(Int(strYear) - 2019, intMonth, 0)
        NameU()
        KomisTren()

        ' The caption and recalculation run only when col1 lies strictly between 0 and the month's
        ' day count. Otherwise the handler returns after week-ends, norm hours and names are
        ' already updated.
        If col1 > 0 And col1 < LearnMonth(intMonth) Then
            ' A single-row selection (Nrow = Krow, with row at least 1) names that worker and the
            ' start day Ncol. Otherwise the caption uses col1 and refers to the selected sections.
            If row - 1 > -1 And Nrow = Krow Then
                TabPage5.Text = "Техпроцесс на: " + Str(Ncol) + " число  " + MonthName(intMonth) + "  -   " + BD_RU(Nrow, 1) : TabPage5.ImageIndex = 9
            Else
                TabPage5.Text = "Техпроцесс на: " + Str(col1) + " число  " + MonthName(intMonth) + " -  по выбраным околоткам" : TabPage5.ImageIndex = 7
            End If
        Else
            Return
        End If

        Rasthet(S)
        F_Load3(S)
        If D_Find.Visible = True Then : D_Find.TabF() : End If

    End Sub
#End Region
#Region " Подпрограмма для перетаскивания календаря "
    Private Sub btnCald_MouseClick(sender As Object, e As MouseEventArgs) Handles btnCald.MouseClick
        ' The calendar panel opens 78 pixels below the top of its button.
        PanelCald.Left = btnCald.Left : PanelCald.Top = btnCald.Top + 78
        PanelCald.Visible = True
    End Sub

    Private Sub Label123_MouseDown(sender As Object, e As MouseEventArgs) Handles Label123.MouseDown
        ' Stores where inside the label the mouse was pressed, so dragging keeps that grab point
        ' under the cursor.
        xM1 = e.X : yM1 = e.Y
    End Sub

    Private Sub Label123_MouseMove(sender As Object, e As MouseEventArgs) Handles Label123.MouseMove
        If e.Button = MouseButtons.Left Then
            ' Subtracts the grab offset from the screen cursor and converts the result to form
            ' coordinates. This moves the panel with the mouse instead of jumping its corner to
            ' the cursor.
            Dim P As New Point(Windows.Forms.Cursor.Position.X - xM1, Windows.Forms.Cursor.Position.Y - yM1)
            PanelCald.Location = Me.PointToClient(P)

        End If
    End Sub

    Private Sub MonthCalendar1_Leave(sender As Object, e As EventArgs) Handles MonthCalendar1.Leave
    End Sub

    Private Sub LabelX_MouseClick(sender As Object, e As MouseEventArgs) Handles LabelX.MouseClick
        PanelCald.Visible = False
    End Sub

    Private Sub LabelX_MouseHover(sender As Object, e As EventArgs) Handles LabelX.MouseHover
        ' Hover highlights the close label. MouseLeave restores its normal colours.
        LabelX.ForeColor = Color.FromArgb(194, 213, 242)
        LabelX.BackColor = Color.Red

    End Sub

    Private Sub LabelX_MouseLeave(sender As Object, e As EventArgs) Handles LabelX.MouseLeave
        LabelX.ForeColor = Color.Maroon
        LabelX.BackColor = Color.FromArgb(194, 213, 242)
    End Sub

#End Region
#Region "Вырезать и Вставить Технологический просесс"

    Private Sub cbtnCut_MouseClick(sender As Object, e As MouseEventArgs) Handles cbtnCut.MouseClick
        ' The menu is positioned in screen coordinates: form position, plus the button's location,
        ' plus SplitContainer1's top, plus a fixed 50-pixel offset.
        If e.Button = Windows.Forms.MouseButtons.Left Then ContextMenuBtnCut.Show(New Point(cbtnCut.Location.X + Me.Left + 3, cbtnCut.Location.Y + Me.Top + SplitContainer1.Top + 50))

        ' The border shows the button as pressed while its menu is open. The Closed handler
        ' removes it.
        cbtnCut.FlatAppearance.BorderSize = 1
    End Sub
    Private Sub ContextMenuBtnCut_Closed(sender As Object, e As ToolStripDropDownClosedEventArgs) Handles ContextMenuBtnCut.Closed
        cbtnCut.FlatAppearance.BorderSize = 0

    End Sub
    Private Sub ContextMenuBtnCut_ItemClicked(sender As Object, e As ToolStripItemClickedEventArgs) Handles ContextMenuBtnCut.ItemClicked
        ' Vacancy rows are skipped in any of the three checked spellings, before the menu index is
        ' read.
        If BD_RU(row2, 1) = "вакансия" Or BD_RU(row2, 1) = "Вакансия" Or BD_RU(row2, 1) = "ВАКАНСИЯ" Then Return
        ' Item index 0 cuts shifts and index 2 cuts process entries. Any other index only
        ' refreshes the table through TABEL_V.
        Dim n As Short = CShort(ContextMenuBtnCut.Items.IndexOf(e.ClickedItem))

        If row2 = 0 Then MsgBox("Вы не выбрали работника", MsgBoxStyle.Exclamation Or MsgBoxStyle.OkOnly, "ПРЕДУПРЕЖДЕНИЕ") : Return

        Select Case n
            Case 0
                clipS = "вырезать смены c " & Str(Ncol) & " по " & Str(Kcol) & " число у - " & BD_RU(row1, 1)
                Clip()
                TSMIback.Enabled = False
                ' Saves the whole row (days 0 to 50, slots 0 to 10) into Tgr before clearing it,
                ' so the undo item TSMIback can restore it. Undo stays disabled while the snapshot
                ' is taken.
                rBak = row1
                For m As Short = 0 To 50
                    For n1 As Short = 0 To 10
                        Tgr(0, m, n1) = GR(rBak, m, n1)
                    Next
                Next
                TSMIback.Text = "отмена вырезки " & BD_RU(rBak, 2)
                edcls = 1
                colM1 = Ncol : colM2 = Kcol
                ' Clamps the range to the month. For example, Ncol 0 and Kcol 35 in a 30-day month
                ' become days 1 to 30.
                If colM1 < 1 Then colM1 = 1
                If colM2 > LearnMonth(intMonth) Then colM2 = LearnMonth(intMonth)
                N_pCUT(row1, colM1, colM2)
                ' BackNULL records the kind of cut made on this row: 1 for shifts, 2 for process
                ' entries.
                BackNULL(row1) = 1
                tsmi_PasteSM.Enabled = True : tsmiPasteSm.Enabled = True
                TSMIback.Enabled = True
            Case 2
                If Ncol <> colK Then clipS = "вырезать техпроцесс c " & Str(Ncol) & " по " & Str(Kcol) & " у - " & BD_RU(row1, 1)
                If Ncol = colK Then clipS = "вырезать техпроцесс " & Str(Ncol) & " числа у - " & BD_RU(row1, 1)
                Clip()
                edcls = 1
                col3 = Ncol
                colTPend = Kcol
                If col3 < 1 Then col3 = 1
                If colTPend > LearnMonth(intMonth) Then colTPend = LearnMonth(intMonth)
                ' The clearing routine runs checkTP2 itself and shows the warning. The repeated
                ' check here leaves the Select so that BackNULL is not set and paste stays
                ' disabled.
                NULL_PersonaCUTtehproc(row1, col3, colTPend)
                If checkTP2(row1, col3, colTPend) <> "" Then Exit Select
                BackNULL(row1) = 2
                tsmi_PasteTPz.Enabled = True : tsmiPasteTpZ.Enabled = True
                If colN = colK Then tsmi_PasteTPa.Enabled = True : tsmiPasteTpA.Enabled = True
        End Select
        TABEL_V()
    End Sub

    Public Sub N_pCUT(ByVal r As Integer, ByVal a As Integer, ByVal b As Integer)
        Try : Dim n As Integer : Dim Remove As Integer = 0

            ' When the first cut day has a negative slot 1, slot 3 of the previous day is also
            ' taken into GRt. For day 1 the value 24 is stored; otherwise the previous day's value
            ' is moved out of GR.
            If a = 1 And GR(r, a, 1) < 0 Then GRt(1, a - 1, 3) = 24

            If a > 1 And GR(r, a, 1) < 0 Then GRt(1, a - 1, 3) = GR(r, a - 1, 3) : GR(r, a - 1, 3) = 0

            ' All 11 slots of each day are buffered into GRt(1, …) first, then cleared in the next
            ' loop, so paste can rebuild them.
            For n = a To b
                For n2 As Integer = 0 To 10
                    GRt(1, n, n2) = GR(r, n, n2)
                Next
            Next
            For n = a To b
                For n2 As Integer = 0 To 10
                    GR(r, n, n2) = 0
                Next
            Next
            ' A slot-3 value from 20 to 24 on the last cut day is put back into the row and
            ' removed from the buffer. For example, 22 on day b stays in place.
            If b <= LearnMonth(intMonth) And (GRt(1, b, 3) > 19 And GRt(1, b, 3) < 25) Then GR(r, b, 3) = GRt(1, b, 3) : GRt(1, b, 3) = 0

            ' PrtE is forced to 1 while every day of the month is redrawn, then restored to its
            ' previous value.
            iE_Z = PrtE : PrtE = 1
            For n = 1 To LearnMonth(intMonth)
                view_1(r, n) : MET2(r, n)
            Next
            PrtE = iE_Z
            ' row1 is set to r before the totals and grid are recalculated for that row.
            row1 = r
            Rasthet(r) : KZoT_Month2() : F_Load3(r) : dgv1.ClearSelection()
        Catch ex As Exception
            ' Errors are only logged with a timestamp; nothing is shown to the user.
            Logi("Событие: " & Format(Now(), "yyyy-MM-dd HH-mm-ss") & " sub=N_pCUT " & vbLf & "Ошибка: " & vbLf & ex.ToString & vbLf & " ------------------------------------------" & vbLf)
        End Try
    End Sub
    Public Sub NULL_PersonaCUTtehproc(ByVal r As Integer, ByVal a As Integer, ByVal b As Integer)
        Dim n, n4, n3 As Integer

        ' Refuses before anything is copied, using the message that checkTP2 left in checkStrTP.
        If checkTP2(r, a, b) <> "" Then MessageBox.Show(checkStrTP, "ВНИМАНИЕ!", MessageBoxButtons.OK, MessageBoxIcon.Warning) : Return
        Try
            ' Each day holds 11 by 33 text entries. They are buffered into t2M_TP slot 1 and then
            ' blanked in the row.
            For n = a To b
                For n3 = 0 To 10
                    For n4 = 0 To 32
                        t2M_TP(1, n, n3, n4) = M_TP(r, n, n3, n4)
                    Next
                Next
            Next
            For n = a To b
                For n3 = 0 To 10
                    For n4 = 0 To 32
                        M_TP(r, n, n3, n4) = ""
                    Next
                Next
            Next

            F_Load3(r)
        Catch ex As Exception
            MessageBox.Show("Ошибка: " & ex.Message & " !!!")
            Logi("Событие: " & Format(Now(), "yyyy-MM-dd HH-mm-ss") & " sub=NULL_PersonaCUTtehproc " & vbLf & "Ошибка: " & vbLf & ex.ToString & vbLf & " ------------------------------------------" & vbLf)
        Finally
            ' The Finally block refreshes the list and grid even after an error, so the display
            ' matches whatever was cleared.
            view_ListTP_individ()
            F_Load3(r)
        End Try
        dgv1.Focus()
    End Sub
    ''' <summary>
    ''' Paste check. Source days aC to bC map onto target days starting at aP, cut off at month end.
    ''' For example, aC=3, bC=5 and aP=10 check target days 10 to 12. An entry blocks the paste when
    ''' its slot 7 is filled with a number other than r, or its slot 8 is filled.
    ''' </summary>
    Public Function checkTP(ByVal r As Integer, ByVal aP As Integer, ByVal bP As Integer, ByVal aC As Integer, ByVal bC As Integer) As String
        checkTP = ""
        Dim n As Integer, n4 As Integer, n3 As Integer
        Try
            colR1 = bC - aC
            n4 = aC - 1
            If aP + colR1 <= LearnMonth(intMonth) Then n3 = aP + colR1 Else n3 = LearnMonth(intMonth)
            For n1 As Integer = aP To n3
                n4 = n4 + 1
                For n = 0 To 10

                    For n2 As Integer = 0 To 10
                        If tM_TP(1, n4, n, n2) <> "" Then checkTP = tM_TP(1, n4, n, n2)
                        ' ограничение на смену околотка
                        If (M_TP(r, n1, n, 7) <> "" And Val(M_TP(r, n1, n, 7)) <> r) Or M_TP(r, n1, n, 8) <> "" Then
                            checkStrTP = "ОПЕРАЦИЯ ОТМЕНЕНА!" + vbLf + "По данному околотку на " + Str(n1) + " число не возможно ВСТАВИТЬ техпроцесс!" + vbLf + "Для изменений используйте редактор техпроцесса (Ctrl+Z)"
                            Return checkStrTP
                        Else
                            checkStrTP = ""
                        End If
                    Next
                Next
            Next
        Catch ex As Exception
            MessageBox.Show("Ошибка: " & ex.Message & " !!!")
            Logi("Событие: " & Format(Now(), "yyyy-MM-dd HH-mm-ss") & " sub=checkTP " & vbLf & "Ошибка: " & vbLf & ex.ToString & vbLf & " ------------------------------------------" & vbLf)
        Finally

        End Try
        Return checkStrTP
    End Function

    ''' <summary>
    ''' Cut check with the same blocking rule as checkTP, applied to days a to b of row r without
    ''' shifting. It returns the warning for the first blocked day, otherwise an empty string.
    ''' </summary>
    Public Function checkTP2(ByVal r As Integer, ByVal a As Integer, ByVal b As Integer) As String
        Dim n As Integer
        Try
            For n1 As Integer = a To b
                For n = 0 To 10
                    For n2 As Integer = 0 To 10
                        ' ограничение на смену околотка
                        If (M_TP(r, n1, n, 8) <> "") Or (M_TP(r, n1, n, 7) <> "" And Val(M_TP(r, n1, n, 7)) <> r) Then
                            checkStrTP = "ОПЕРАЦИЯ ОТМЕНЕНА!" + vbLf + "По данному околотку на " + Str(n1) + " число не возможно ВЫРЕЗАТЬ техпроцесс!" + vbLf + "Для изменений используйте редактор техпроцесса (Ctrl+Z)"
                            Return checkStrTP
                        Else
                            checkStrTP = ""
                        End If

                    Next
                Next
            Next
        Catch ex As Exception
            MessageBox.Show("Ошибка: " & ex.Message & " !!!")
            Logi("Событие: " & Format(Now(), "yyyy-MM-dd HH-mm-ss") & " sub=checkTP2 " & vbLf & "Ошибка: " & vbLf & ex.ToString & vbLf & " ------------------------------------------" & vbLf)
        Finally

        End Try
        Return checkStrTP
    End Function

    Private Sub cbtnCopy_MouseClick(sender As Object, e As MouseEventArgs) Handles cbtnCopy.MouseClick

        ' Opens the copy menu at the same computed screen position as the cut menu.
        If e.Button = Windows.Forms.MouseButtons.Left Then ContextMenuBtnCopy.Show(New Point(cbtnCopy.Location.X + Me.Left + 3, cbtnCopy.Location.Y + Me.Top + SplitContainer1.Top + 50))

        cbtnCopy.FlatAppearance.BorderSize = 1
    End Sub
    Private Sub ContextMenuBtnCopy_Closed(sender As Object, e As ToolStripDropDownClosedEventArgs) Handles ContextMenuBtnCopy.Closed
        cbtnCopy.FlatAppearance.BorderSize = 0

    End Sub

#End Region

End Class
