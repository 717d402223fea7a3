' Copies and pastes a worker's month schedule between grid rows: shift data in GR (fields 0 to 10
' per day) and tech-process items in M_TP (slots 0 to 10, fields 0 to 32 per day). A copy clamps
' the selected Ncol..Kcol range to 1..LearnMonth(intMonth) and snapshots it into buffer row 1 of
' GRt or t2M_TP at the same day indices. It also enables the matching paste items, so a paste
' depends on an earlier copy. A paste reuses the stored source range (colM1..colM2 or
' col3..colTPend) and writes it starting at the clamped target start, cut off at month end. A
' shift paste first saves the target row in Tgr so TSMIback can undo it, then recalculates and
' redraws that row.
Partial Public Class Form2
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Set to 1 by every copy and paste branch.
    ''' </summary>
    Dim edcls As Int16
    ''' <summary>
    ''' Row whose GR values were last saved into Tgr for undo; the TSMIback caption is built from
    ''' it.
    ''' </summary>
    Dim rBak As Int16

    Friend WithEvents tsmiPasteSm As System.Windows.Forms.ToolStripMenuItem


    Private Sub ContextMenuBtnCopy_ItemClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles ContextMenuBtnCopy.ItemClicked
        Dim result, rr As Int16

        ' Rows whose field 1 reads "вакансия" in any of the three listed casings are ignored
        ' without a message, before the empty-selection check.
        If BD_RU(row2, 1) = "вакансия" Or BD_RU(row2, 1) = "Вакансия" Or BD_RU(row2, 1) = "ВАКАНСИЯ" Then
            Exit Sub
        End If

        ' Only item indices 0 and 2 are handled below; any other item does nothing here.
        result = Me.ContextMenuBtnCopy.Items.IndexOf(e.ClickedItem)

        If row2 = 0 Then
            MsgBox("Вы не выбрали работника", vbExclamation, "ПРЕДУПРЕЖДЕНИЕ")
            Exit Sub
        End If

        Select Case result

            Case 0
                edcls = 1
                ' colM1..colM2 is the shift clipboard range; a tech-process copy keeps its end in
                ' colTPend.
                colM1 = Ncol
                colM2 = Kcol
                ' Example: with Ncol = 0 and Kcol = 35 in a 30-day month, the stored copy range
                ' becomes 1..30.
                If colM1 < 1 Then
                    colM1 = 1
                End If
                If colM2 > LearnMonth(intMonth) Then
                    colM2 = LearnMonth(intMonth)
                End If
                N_pCOPY(row1, colM1, colM2)

                BackNULL(row1) = 0

                ' Both shift-paste menu items are enabled only after a shift copy has filled the
                ' buffer.
                tsmi_PasteSM.Enabled = True
                tsmiPasteSm.Enabled = True

            Case 2
                edcls = 1
                col3 = Ncol
                colTPend = Kcol
                If col3 < 1 Then
                    col3 = 1
                End If
                If colTPend > LearnMonth(intMonth) Then
                    colTPend = LearnMonth(intMonth)
                End If
                ' Fills t2M_TP row 1 for days col3..colTPend; col3 and colTPend stay set for the
                ' later tech-process paste.
                NULL_PersonaCOPYtehproc(row1, col3, colTPend)

                BackNULL(row1) = 0

                tsmi_PasteTPz.Enabled = True
                tsmiPasteTpZ.Enabled = True

                ' "Add" paste (Second_PasteTP) reads only the first copied day, so it is offered
                ' only when colN equals colK.
                If colN = colK Then
                    tsmi_PasteTPa.Enabled = True
                    tsmiPasteTpA.Enabled = True
                End If

        End Select

    End Sub

    ''' <summary>
    ''' Copies GR fields 0 to 10 for days a..b of row r into GRt(1, day, field), keeping the day
    ''' index so N_pPASTE can read the range back by aC..bC.
    ''' </summary>
    Public Sub N_pCOPY(ByVal r As Integer, ByVal a As Integer, ByVal b As Integer)
        Dim i, g, j As Integer
        Dim logCS As String
        Try

            j = 0

            ' When the first copied day has a negative field 1, field 3 of the day before is saved
            ' at buffer column a-1 so N_pPASTE can apply it to the target's previous day; for a =
            ' 1 the value 24 is stored instead of reading column 0.
            If a = 1 And GR(r, a, 1) < 0 Then
                GRt(1, a - 1, 3) = 24
            End If

            If a > 1 And GR(r, a, 1) < 0 Then
                GRt(1, a - 1, 3) = GR(r, a - 1, 3)
            End If
            For i = a To b
                For g = 0 To 10
                    GRt(1, i, g) = GR(r, i, g)
                Next
            Next

            ' A field-3 value of 20 to 24 on the last copied day stays in the grid but is cleared
            ' in the buffer, so it does not spill into a paste; e.g. 22 leaves the buffer holding
            ' 0.
            If (b <= LearnMonth(intMonth)) And (GRt(1, b, 3) > 19 And GRt(1, b, 3) < 25) Then
                GR(r, b, 3) = GRt(1, b, 3)
                GRt(1, b, 3) = 0
            End If

        Catch ex As Exception
            ' Errors are only written to the log; no message is shown.
            logCS = "Событие: " & Format(Now, "yyyy-MM-dd HH-mm-ss") & " sub=N_pCOPY " & vbLf & "Ошибка: " & vbLf & ex.ToString & vbLf & _
           " ------------------------------------------" & vbLf
            Logi(logCS)
        End Try
    End Sub

    Public Sub NULL_PersonaCOPYtehproc(ByVal r As Integer, ByVal a As Integer, ByVal b As Integer)
        Dim i, g, u As Integer
        Dim logCS As String
        Try

            For i = a To b
                For g = 0 To 10
                    For u = 0 To 32

                        ' Fields 7 and 8 of every slot are blanked in the buffer, so a
                        ' tech-process paste always writes empty strings there.
                        If Not u = 7 And Not u = 8 Then
                            t2M_TP(1, i, g, u) = M_TP(r, i, g, u)
                        Else
                            t2M_TP(1, i, g, u) = ""
                        End If

                    Next
                Next
            Next
        Catch ex As Exception
            MessageBox.Show("Ошибка: " & ex.Message & " !!!")
            logCS = "Событие: " & Format(Now, "yyyy-MM-dd HH-mm-ss") & " sub=NULL_PersonaCOPYtehproc " & vbLf & "Ошибка: " & vbLf & ex.ToString & vbLf & _
           " ------------------------------------------" & vbLf
            Logi(logCS)
        Finally

        End Try
    End Sub

    Private Sub cbtnPaste_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cbtnPaste.MouseClick

        If e.Button = Windows.Forms.MouseButtons.Left Then
            ' Opens the paste menu under the button; the point adds the form's and splitter's
            ' offsets plus a fixed 88-pixel vertical shift.
            Me.ContextMenuBtnPaste.Show(New System.Drawing.Point(Me.cbtnPaste.Location.X + Me.Left + 3, Me.cbtnPaste.Location.Y + Me.Top + Me.SplitContainer1.Top + 88))
        End If

        ' The border set here on any mouse click is reset to 0 when the menu closes.
        cbtnPaste.FlatAppearance.BorderSize = 1

    End Sub

    Private Sub ContextMenuBtnPaste_Closed(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolStripDropDownClosedEventArgs) Handles ContextMenuBtnPaste.Closed
        cbtnPaste.FlatAppearance.BorderSize = 0
    End Sub

    Private Sub ContextMenuBtnPaste_ItemClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles ContextMenuBtnPaste.ItemClicked
        ' Mirrors the copy handler: index 0 pastes shifts, 2 replaces tech-process items, 3 adds
        ' them.
        Dim result, rr, ch, colT2 As Int16

        If BD_RU(row2, 1) = "вакансия" Or BD_RU(row2, 1) = "Вакансия" Or BD_RU(row2, 1) = "ВАКАНСИЯ" Then
            Exit Sub
        End If

        result = Me.ContextMenuBtnPaste.Items.IndexOf(e.ClickedItem)

        If row2 = 0 Then
            MsgBox("Вы не выбрали работника", vbExclamation, "ПРЕДУПРЕЖДЕНИЕ")
            Exit Sub
        End If

        Select Case result
            Case 0
                clipS = "вставить смены c " & Str(colN) & " числа - " & BD_RU(row1, 1)
                Clip()
                ' Undo stays disabled while Tgr(0, ...) is overwritten with days 0 to 50 of the
                ' target row, and is re-enabled only after the paste.
                TSMIback.Enabled = False
                rBak = row1
                For rr = 0 To 50
                    For ch = 0 To 10
                        Tgr(0, rr, ch) = GR(rBak, rr, ch)
                    Next
                Next
                TSMIback.Text = ("отмена вставки " & BD_RU(rBak, 2))

                edcls = 1
                colM1p = Ncol
                colM2p = Kcol
                If colM1p < 1 Then
                    colM1p = 1
                End If
                If colM2p > LearnMonth(intMonth) Then
                    colM2p = LearnMonth(intMonth)
                End If
                ' The source range comes from the last shift copy; N_pPASTE recomputes the target
                ' end from its length, so colM2p does not limit the paste.
                N_pPASTE(row1, colM1p, colM2p, colM1, colM2)

                BackNULL(row1) = 0

                TSMIback.Enabled = True

            Case 2
                clipS = "вставить техпроцесс c " & Str(colN) & " числа - " & BD_RU(row1, 1)
                Clip()

                edcls = 1
                col4 = Ncol
                colT2 = Kcol
                If col4 < 1 Then
                    col4 = 1
                End If
                If colT2 > LearnMonth(intMonth) Then
                    colT2 = LearnMonth(intMonth)
                End If
                ' Replaces the target days' tech-process items with the copied days; no undo
                ' snapshot is taken for tech-process pastes.
                NULL_PersonaPASTEtehproc(row1, col4, colT2, col3, colTPend)

                BackNULL(row1) = 0

            Case 3
                clipS = "добавить техпроцесс " & Str(colN) & " числа - " & BD_RU(row1, 1)
                Clip()

                edcls = 1
                col4 = Ncol
                colT2 = Kcol
                If col4 < 1 Then
                    col4 = 1
                End If
                If colT2 > LearnMonth(intMonth) Then
                    colT2 = LearnMonth(intMonth)
                End If
                ' Appends the first copied day's items to target day col4.
                Second_PasteTP(row1, col4, colT2, col3, colTPend)

                BackNULL(row1) = 0
        End Select
        ' Runs after every menu item, including those not handled above.
        TABEL_V()
    End Sub

    ''' <summary>
    ''' Writes the buffered days aC..bC onto row r starting at aP. Field 3 of the day before aP and
    ''' of the last pasted day gets special handling, as do fields 1 and 2 of aP, then every day of
    ''' the row is recalculated.
    ''' </summary>
    Public Sub N_pPASTE(ByVal r As Integer, ByVal aP As Integer, ByVal bP As Integer, ByVal aC As Integer, ByVal bC As Integer)
        Dim i, g As Integer
        Dim y As Int16
        Dim pD, vD, kD As Integer
        Dim logCS As String

        Try

            ' Tgr is read from row1, so restoring fields 1 and 2 below assumes the caller passes r
            ' = row1.
            For i = 0 To 50
                For y = 0 To 10
                    Tgr(0, i, y) = GR(row1, i, y)
                Next
            Next

            pD = 0
            vD = 0
            kD = 0

            ' colR1 is the copy length minus one; e.g. days 5..9 give 4.
            colR1 = bC - aC
            ' When the copied first day has a negative field 1, the target's previous day takes
            ' the saved field 3. It also has fields 1 and 2 cleared if its field 2 is 12 to 20 or
            ' its field 1 is 0 or above 49.
            If aP >= 1 And GRt(1, aC, 1) < 0 Then

                If (GR(r, aP - 1, 2) < 12 And GR(r, aP - 1, 2) > 9) Then
                    GR(r, aP - 1, 3) = GRt(1, aC - 1, 3)
                End If
                If (GR(r, aP - 1, 2) > 11 And GR(r, aP - 1, 2) < 21) Then
                    GR(r, aP - 1, 3) = GRt(1, aC - 1, 3)
                    GR(r, aP - 1, 1) = 0
                    GR(r, aP - 1, 2) = 0
                End If
                If GR(r, aP - 1, 1) = 0 Or GR(r, aP - 1, 1) > 49 Then
                    GR(r, aP - 1, 3) = GRt(1, aC - 1, 3)
                    GR(r, aP - 1, 1) = 0
                    GR(r, aP - 1, 2) = 0
                End If
                If ((GR(r, aP - 1, 1) < 0)) Then
                    GR(r, aP - 1, 3) = GRt(1, aC - 1, 3)
                End If

            End If


            ' The target's fields 1 and 2 are written back from Tgr after the copy loop, so the
            ' copy buffer stays as copied for the next paste.
            If aP >= 1 And GRt(1, aC, 1) = 0 And GRt(1, aC, 3) > 0 And GRt(1, aC, 3) < 25 Then
                ' A target start day with field 2 of 10 or 11 keeps its own fields 1 and 2 (kD),
                ' and a negative target field 1 is parked in GRt(0, 0, 1) (pD); both are restored
                ' after the copy loop.
                If (GR(r, aP, 2) < 12 And GR(r, aP, 2) > 9) Then
                    kD = 1
                End If
                If (GR(r, aP, 1) < 0) Then
                    GRt(0, 0, 1) = GR(r, aP, 1)
                    pD = 1
                End If
            End If

            ' Copying a day with positive field 1 onto one with negative field 1 clears field 3 of
            ' the target's previous day.
            If aP >= 1 And GRt(1, aC, 1) > 0 Then

                If (GR(r, aP, 1) < 0) Then
                    GR(r, aP - 1, 3) = 0
                End If
            End If

            ' A field-3 value of 20 to 24 on the target's last pasted day is saved in GRt(0, 0, 3)
            ' before it is overwritten (vD).
            If aP + colR1 <= LearnMonth(intMonth) Then
                If (GR(r, aP + colR1, 3) > 19 And GR(r, aP + colR1, 3) < 25) Then
                    GRt(0, 0, 3) = GR(r, aP + colR1, 3)
                    vD = 1
                End If
            End If


            ' Example: copy 5..9 (colR1 = 4) pasted at day 28 of a 30-day month gives bP = 30, so
            ' only source days 5..7 are written.
            If aP + colR1 <= LearnMonth(intMonth) Then
                bP = aP + colR1
            Else
                bP = LearnMonth(intMonth)
            End If

            ' g walks the source days aC, aC+1, … in step with target day i.
            g = aC - 1
            For i = aP To bP

                g = g + 1

                    For y = 0 To 10

                        GR(r, i, y) = GRt(1, g, y)

                    Next

            Next

            If kD = 1 Then
                GR(r, aP, 1) = Tgr(0, aP, 1)
                GR(r, aP, 2) = Tgr(0, aP, 2)
            End If
            If pD = 1 Then
                GR(r, aP, 1) = GRt(0, 0, 1)
            End If

            ' The saved field 3 returns only if the last pasted day has field 2 = 0. If that field
            ' is 1 to 49 and a day follows, the end day's field 3 and the next day's field 1 are
            ' cleared; above 49, only the next day's field 1 is cleared.
            If vD = 1 Then
                If (aP + colR1 <= LearnMonth(intMonth)) Then
                    If GR(r, aP + colR1, 2) = 0 Then
                        GR(r, aP + colR1, 3) = GRt(0, 0, 3)
                        vD = 0
                    End If
                End If
                If (aP + colR1 < LearnMonth(intMonth)) Then
                    If (GR(r, aP + colR1, 2) > 0 And GR(r, aP + colR1, 2) < 50) Then
                        GR(r, aP + colR1, 3) = 0
                        GR(r, aP + colR1 + 1, 1) = 0
                        vD = 0
                    End If
                End If
                If (aP + colR1 < LearnMonth(intMonth)) Then
                    If GR(r, aP + colR1, 2) > 49 Then
                        GR(r, aP + colR1 + 1, 1) = 0
                        vD = 0
                    End If
                End If
            End If


            ' Recomputes every day of the month for row r, not only the pasted days, before the
            ' row and month totals are rebuilt.
            For i = 1 To LearnMonth(intMonth)

                view_1(r, i)
                MET2(r, i)
            Next

            Rasthet(r)

            mSMN = 0

            KZoT_Month2()
            KZoT_Month()

            F_Load3(r)

            dgv1.Focus()

        Catch ex As Exception
            logCS = "Событие: " & Format(Now, "yyyy-MM-dd HH-mm-ss") & " sub=N_pPASTE " & vbLf & "Ошибка: " & vbLf & ex.ToString & vbLf & _
           " ------------------------------------------" & vbLf
            Logi(logCS)
        End Try
    End Sub

    ''' <summary>
    ''' Overwrites all 11 slots and 33 fields of each target day with the buffered days, after
    ''' checkTP accepts the paste.
    ''' </summary>
    Public Sub NULL_PersonaPASTEtehproc(ByVal r As Integer, ByVal aP As Integer, ByVal bP As Integer, ByVal ac As Integer, ByVal bC As Integer)
        Dim i, j, g, u As Integer
        Dim logCS As String

        ' On a nonempty result the message shown comes from checkStrTP and nothing is pasted;
        ' checkTP receives bP before it is recomputed from the copy length.
        If checkTP(r, aP, bP, ac, bC) <> "" Then 'Проверка корректности вставки
            System.Windows.Forms.MessageBox.Show(checkStrTP, "ВНИМАНИЕ!", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Exclamation)
        Else

            Try
                colR1 = bC - ac
                j = ac - 1

                ' As in N_pPASTE, the target end is aP plus the copy length, cut off at the
                ' month's last day.
                If aP + colR1 <= LearnMonth(intMonth) Then
                    bP = aP + colR1
                Else
                    bP = LearnMonth(intMonth)
                End If

                For i = aP To bP

                    j = j + 1
                    For g = 0 To 10
                        For u = 0 To 32
                            M_TP(r, i, g, u) = t2M_TP(1, j, g, u)
                        Next
                    Next
                Next

            Catch ex As Exception
                MessageBox.Show("Ошибка: " & ex.Message & " !!!")
                logCS = "Событие: " & Format(Now, "yyyy-MM-dd HH-mm-ss") & " sub=NULL_PersonaPASTEtehproc " & vbLf & "Ошибка: " & vbLf & ex.ToString & vbLf & _
               " ------------------------------------------" & vbLf
                Logi(logCS)
            Finally
                ' The list and row view are refreshed even when the copy loop fails.
                view_ListTP_individ()
                F_Load3(r)

            End Try

            dgv1.Focus()

        End If

    End Sub

    ''' <summary>
    ''' Adds the first copied day's tech-process items after the items already present on target day
    ''' aP, with at most 10 item slots in total.
    ''' </summary>
    Public Sub Second_PasteTP(ByVal r As Integer, ByVal aP As Integer, ByVal bP As Integer, ByVal ac As Integer, ByVal bC As Integer)
        Dim i, j, g, u, Nskip, ch As Integer
        Dim logCS As String
        Dim resMB As Integer

        If checkTP(r, aP, bP, ac, bC) <> "" Then 'Проверка корректности вставки
            System.Windows.Forms.MessageBox.Show(checkStrTP, "ВНИМАНИЕ!", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Exclamation)
        Else

            Nskip = 0

            Try

                Dim temp_allTP As New List(Of String)
                Dim temp2_allTP As New List(Of String)

                colR1 = bC - ac
                ' Only buffer day ac is used, regardless of the copied range length.
                j = ac - 1
                j = j + 1
                For g = 0 To 10
                    ' Nskip counts target slots whose field 1 is not empty.
                    If M_TP(r, aP, g, 1) <> "" Then
                        temp_allTP.Add(M_TP(r, aP, g, 1))
                        Nskip = Nskip + 1
                    End If
                Next
                For g = 0 To 10
                    If t2M_TP(1, j, g, 1) <> "" Then
                        ch = ch + 1
                        ' ch counts every nonempty buffered item, but temp2_allTP keeps only those
                        ' that fit; e.g. 3 existing and 9 copied give a total of 12 and a warning
                        ' that 2 will be dropped.
                        If (Nskip + ch) < 11 Then
                            temp2_allTP.Add(t2M_TP(1, j, g, 1))
                        End If
                    End If
                Next

                If Nskip + ch > 10 Then
                    resMB = MsgBox("Превышено максимальное количество допустимых пунктов техпроцесса на одну смену" & ControlChars.Lf & _
                                   CStr(Nskip + ch - 10) & " последний(них) пункт(а) будет(ут) удален(ы)!" & ControlChars.Lf & _
                                   "Продолжить?", vbExclamation + vbYesNo, "ВНИМАНИЕ!")
                    ' Leaving here still runs the Finally refresh, but nothing is written and
                    ' focus is not moved.
                    If resMB = vbNo Then
                        Exit Sub
                    End If
                End If

                ' Target slots Nskip+1..10 receive buffer slots 1..10-Nskip, so buffer slot 0 and
                ' any overflow are never copied, and remaining slots take the buffer's values even
                ' when empty.
                For i = Nskip + 1 To 10
                    For u = 0 To 32
                        M_TP(r, aP, i, u) = t2M_TP(1, j, i - Nskip, u)
                    Next
                Next

                ' Duplicates are detected by equal field-1 strings between existing and added
                ' items; the editor dialog then opens modally after a refresh, and the view is
                ' refreshed again in Finally.
                Dim Nver As IEnumerable(Of String) = temp_allTP.Intersect(temp2_allTP)

                If Not Nver.Count = 0 Then
                    resMB = MsgBox("После вставки, появилось повторение пунктов техпроцесса!" & ControlChars.Lf & _
                                   "сейчас вы будете перенаправлены в РЕДАКТОР ТЕХПРОЦЕССА для удаления повторяющихся пунктов!", vbExclamation, "ВНИМАНИЕ!")
                    view_ListTP_individ()
                    F_Load3(r)
                    dgv1.Focus()
                    D_TPMonth.ShowDialog()
                End If

            Catch ex As Exception
                MessageBox.Show("Ошибка: " & ex.Message & " !!!")
                logCS = "Событие: " & Format(Now, "yyyy-MM-dd HH-mm-ss") & " sub=Second_PasteTP " & vbLf & "Ошибка: " & vbLf & ex.ToString & vbLf & _
               " ------------------------------------------" & vbLf
                Logi(logCS)
            Finally
                view_ListTP_individ()
                F_Load3(r)

            End Try

            dgv1.Focus()

        End If

    End Sub

End Class
