' Manages a grid of rows whose column 0 check marks completion, and a floating Panel01 that
' confirms or clears a completion date. It also fills the plan list in DataGridView3 and runs a
' three-step zoom slider. Clicking the check cell stores the row in riv and shows Panel01. Showing
' the panel compares the TSCB_KU selection with the row's column 10, sets flsh, loads the year
' file and shows the last completion date. BtnOKDate and BtnCancelDate set or clear flags in M_TP
' for that row and its linked rows, and can write the date to Y_TP and the file, but only while
' flsh is 0. In each of its four uses, Cstate picks the file: 31 gives a fixed name that depends
' on chBYTP, and any other value gives "<Cstate>YTPData.tdbx".
Partial Public Class Form2
    Inherits System.Windows.Forms.Form

#Region "Перемещение меню закладки"
    ''' <summary>
    ''' StartPoint is the mouse position inside TrBarT when a left-button drag starts;
    ''' TrBarT_MouseMove measures the horizontal offset from it.
    ''' </summary>
    Private StartPoint As Point
#End Region
    ''' <summary>
    ''' riv is the last clicked grid row; the Panel01 handlers use it to address both the grid and
    ''' the third index of M_TP (riv + 1). civ holds the clicked column.
    ''' </summary>
    Dim riv, civ As Integer


    Private Sub DataGridView1_CellMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles DataGridView1.CellMouseClick

        ' A click on the header row gives RowIndex -1, so it is ignored before riv is overwritten.
        If e.RowIndex < 0 Then Exit Sub

        riv = e.RowIndex
        civ = e.ColumnIndex
        If e.Button = Windows.Forms.MouseButtons.Right Then
            Dim col As Integer
            ' Column 11 of the clicked row holds a number as text; Val turns it into the first
            ' index into TP, and a non-numeric cell gives 0.
            col = Val(DataGridView1(11, e.RowIndex).Value)
            Dim TXT As String
            TXT = TP(col, 2)
            ' Dots become underscores and the result is wrapped as "tp_" + text + "_", so a value
            ' "1.2" gives TxtInfo "tp_1_2_" before Form_Info opens modally.
            TXT = Replace(TXT, ".", "_")
            TxtInfo = "tp_" & TXT & "_"
            Try
                Form_Info.ShowDialog()
            Catch ex As Exception
                ' A failure while showing the dialog is only logged with a timestamp, so the click
                ' never crashes the form.
                Logi("Событие: " & Format(Now(), "yyyy-MM-dd HH-mm-ss") & " sub=DataGridView1_CellMouseClick " & vbLf &
                    "Ошибка: " & vbLf & ex.ToString & vbLf &
                    " ------------------------------------------" & vbLf)
            End Try
        End If


    End Sub

    Private Sub DataGridView1_DoubleClick_1(ByVal sender As Object, ByVal e As System.EventArgs) Handles DataGridView1.DoubleClick

        ' The double-click only works while col1 lies between 1 and LearnMonth(intMonth); anything
        ' outside that range does nothing.
        If col1 > LearnMonth(intMonth) Or col1 < 1 Then Exit Sub

        If iChoice = 0 Then Exit Sub
        ' ShowDialog blocks, so edcls is set to 1 only after D_TPMonth has closed.
        D_TPMonth.ShowDialog()
        edcls = 1
    End Sub

    Private Sub DataGridView1_CurrentCellDirtyStateChanged(ByVal sender As Object, ByVal e As EventArgs) Handles DataGridView1.CurrentCellDirtyStateChanged


    End Sub


    Private Sub DataGridView1_CellValidating(ByVal sender As Object, ByVal e As DataGridViewCellValidatingEventArgs) Handles DataGridView1.CellValidating


    End Sub
    Private Sub DataGridView1_CellMouseLeave(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellMouseLeave
    End Sub

    Private Sub DataGridView1_CellMouseEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellMouseEnter
    End Sub

    Private Sub DataGridView1_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellContentClick

        Dim d As Integer
        ' Only content clicks on the check column (index 0) of a data row lead to the panel; d is
        ' an Integer used as a Boolean in the If below.
        If e.ColumnIndex = 0 And e.RowIndex >= 0 Then
            d = 1
        Else
            d = 0
        End If

        If d Then
            Dim cb As New System.Nullable(Of Boolean)


            ' The cell's formatted value is stored in isMousePTP so BtnEXIT and LbtnCloseDTP can
            ' write it back to the cell if the user leaves without confirming.
            cb = CBool(DataGridView1(e.ColumnIndex, e.RowIndex).FormattedValue)

            If cb.HasValue Then
                isMousePTP = cb.Value
                riv = e.RowIndex
                ' The panel is placed 40 px right of SplitContainer3's left edge and 150 px above
                ' the bottom of its Panel1, then shown; making it visible runs
                ' Panel01_VisibleChanged.
                Panel01.Left = SplitContainer3.Left + 40
                Panel01.Top = SplitContainer3.Top + SplitContainer3.Panel1.Height - 150

                Panel01.Visible = True
            End If
        End If
    End Sub

    Private Sub DataGridView1_CellValueChanged(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles DataGridView1.CellValueChanged


    End Sub


    Private Sub Panel01_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Panel01.Paint

        ' The rectangle is drawn 3 px smaller than the panel so the right and bottom border lines
        ' fall inside the client area.
        e.Graphics.DrawRectangle(Pens.Blue, 0, 0, Panel01.Width - 3, Panel01.Height - 3)


    End Sub

    Private Sub Panel01_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Panel01.VisibleChanged


        ' On hide, only the warning label is cleared; all the setup below runs only when the panel
        ' becomes visible.
        If Panel01.Visible = False Then
            Label_kakoyTP.ForeColor = Color.Transparent
            Label_kakoyTP.BackColor = Color.Transparent
            Exit Sub
        End If

        ' Each time the panel opens, writing the date to the year data is turned on again.
        CBoxZapisGodovoyTP.CheckState = CheckState.Checked

        Dim wtp As String
        Dim w As String
        Dim itp As Integer
        Dim kgod As String




        ' The technical-process check runs only while column 10 is visible; otherwise flsh is
        ' reset to 0 and the label only names the current selection.
        If DataGridView1.Rows(riv).Cells.Item(10).Visible = True Then
            w = DataGridView1.Rows(riv).Cells.Item(10).Value ' kтп
            ' Column 6 of M_TP for this row gives the row index into RUTPTmp used in the warning
            ' text.
            itp = Val(M_TP(row1, col1, riv + 1, 6)) 'номер строки годового ТП

            wtp = TSCB_KU.SelectedItem
            If wtp = "базовый" Then
                ' When "базовый" is selected, the two-character code comes from BD_U(1, 12);
                ' otherwise it is the first two characters of the selected item. It is compared
                ' with the code in column 10.
                wtp = Strings.Left(BD_U(1, 12), 2)
            Else
                wtp = Strings.Left(TSCB_KU.SelectedItem, 2)
            End If

            ' With RUTPTmp(40, 1) at 1 or less the comparison is skipped, and flsh keeps whatever
            ' value it had before.
            If Val(RUTPTmp(40, 1)) > 1 Then


                If wtp <> w Then
                    Label_kakoyTP.ForeColor = Color.WhiteSmoke
                    Label_kakoyTP.BackColor = Color.Red
                    Label_kakoyTP.Text = "изменения будут вноситься в техпроцесс - '" + TSCB_KU.SelectedItem + "', а нужно выбрать - '" + RUTPTmp(itp, 2) + "'"
                    ' flsh = 1 makes BtnOKDate and BtnCancelDate refuse to change anything until a
                    ' matching process is chosen.
                    flsh = 1
                Else
                    flsh = 0
                    Label_kakoyTP.ForeColor = Color.Black
                    Label_kakoyTP.BackColor = Color.LightGreen
                    Label_kakoyTP.Text = "изменения в техпроцессе - " + TSCB_KU.SelectedItem
                End If
            End If

        Else
            flsh = 0
            Label_kakoyTP.ForeColor = Color.LightGreen
            Label_kakoyTP.BackColor = Color.Transparent
            Label_kakoyTP.Text = "изменения в техпроцессе - " + TSCB_KU.SelectedItem


        End If
        ' The year file is reloaded from Cstate each time the panel opens, so Y_TP matches the
        ' current selection before the last date is read below.
        If Cstate = 31 Then
            If chBYTP = 1 Then
                NameTP = "MyYTPDataT.tdbt"
                SOpen_MyTPY()
            Else
                NameTP = "MyYTPData.tdbx"
                Open_My_TPYear()
            End If
        Else
            NameTP = Trim(Str(Cstate)) + "YTPData.tdbx"
            Open_My_TPYear()

        End If


        Label_Zagruz.Text = "'" + RUTPTmp(Cstate, 2) + "'"

        Dim ddd As Date
        ' The date is built from col1 as day, intMonth and intYear, so col1 must be a valid day of
        ' that month for the conversion to succeed.
        ddd = Str(col1) + "." + Str(intMonth) + "." + Str(intYear)
        Dim wk As String
        wk = M_TP(row1, col1, riv + 1, 1)
        ' Y_TP's first index is the year offset from 2019 (2021 gives 2). The third index is the
        ' row number from M_TP column 1 minus one, so "5" gives 4.
        kgod = Y_TP(intYear - 2019, intMonth, Val(wk) - 1, 6)
        LabelP01.Text = "Последнее выполнение: " + kgod
        DateTimePicker1.Value = ddd




    End Sub

    Private Sub BtnOKDate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOKDate.Click

        Try
            ' When flsh is 1 the Else branch shows a message and exits before Panel01 is hidden,
            ' so the user can switch the process without reopening the panel.
            If flsh = 0 Then
                Dim k As String
                k = M_TP(row1, col1, riv + 1, 1)
                DataGridView1.Rows(riv).Cells(0).Value = True
                isMousePTP = True
                ' The "1" flag in M_TP column 3 is set for row1 and for any other first-index rows
                ' named in columns 7 and 8; a 0 or empty link means no linked row.
                M_TP(row1, col1, riv + 1, 3) = "1" '= номер строки плана
                If Val(M_TP(row1, col1, riv + 1, 7)) <> 0 Then
                    M_TP(Val(M_TP(row1, col1, riv + 1, 7)), col1, riv + 1, 3) = "1"
                End If
                If Val(M_TP(row1, col1, riv + 1, 8)) <> 0 Then
                    M_TP(Val(M_TP(row1, col1, riv + 1, 8)), col1, riv + 1, 3) = "1"
                End If
                ' The date is written to Y_TP and saved only when the checkbox is ticked;
                ' otherwise only the grid and M_TP flags change.
                If CBoxZapisGodovoyTP.Checked Then
                    Dim kgod As String
                    Dim ddd As Date
                    ddd = DateTimePicker1.Value
                    ' The date is stored as the short date string of the current culture, the same
                    ' text the label shows.
                    kgod = ddd.ToShortDateString()
                    LabelP01.Text = "Последнее выполнение: " + kgod
                    Y_TP(intYear - 2019, intMonth, Val(k) - 1, 6) = kgod
                    ' The write uses the same Cstate/chBYTP rule as the load in
                    ' Panel01_VisibleChanged, so data returns to the file it came from.
                    If Cstate = 31 Then
                        If chBYTP = 1 Then
                            NameTP = "MyYTPDataT.tdbt"
                            SWrite_MyTPY()
                        Else
                            NameTP = "MyYTPData.tdbx"
                            Write_My_TPYear()
                        End If
                    Else
                        NameTP = Trim(Str(Cstate)) + "YTPData.tdbx"
                        Write_My_TPYear()
                    End If
                End If
            Else
                MsgBox(" ОШИБКА: Выберите правильный техпроцесс", MsgBoxStyle.Exclamation, "ВНИМАНИЕ!")
                Exit Sub
            End If

        Catch ex As Exception
            Logi("Событие: " & Format(Now(), "yyyy-MM-dd HH-mm-ss") & " sub=BtnOKDate_Click " & vbLf &
                "Ошибка: " & vbLf & ex.ToString & vbLf &
                " ------------------------------------------" & vbLf)
            ' After logging, the error is shown and the panel is hidden, so a failed save still
            ' closes the panel.
            MsgBox(" ОШИБКА: " & ex.Message, MsgBoxStyle.Exclamation, "ВНИМАНИЕ!")
            Panel01.Visible = False
        End Try

        Panel01.Visible = False

    End Sub

    Private Sub BtnCancelDate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCancelDate.Click

        Try
            If flsh = 0 Then
                Dim k As String
                k = M_TP(row1, col1, riv + 1, 1)
                ' Cancel mirrors BtnOKDate: it unticks the cell and sets isMousePTP to False. It
                ' clears the column 3 flag for the row and its linked rows, and when the checkbox
                ' is ticked it stores an empty date.
                DataGridView1.Rows(riv).Cells(0).Value = False
                isMousePTP = False
                M_TP(row1, col1, riv + 1, 3) = "" '= номер строки плана
                If Val(M_TP(row1, col1, riv + 1, 7)) <> 0 Then
                    M_TP(Val(M_TP(row1, col1, riv + 1, 7)), col1, riv + 1, 3) = ""
                End If
                If Val(M_TP(row1, col1, riv + 1, 8)) <> 0 Then
                    M_TP(Val(M_TP(row1, col1, riv + 1, 8)), col1, riv + 1, 3) = ""
                End If


                If CBoxZapisGodovoyTP.Checked Then

                    Dim kgod As String
                    kgod = ""
                    LabelP01.Text = "Последнее выполнение: " + kgod
                    Y_TP(intYear - 2019, intMonth, Val(k) - 1, 6) = kgod
                    If Cstate = 31 Then
                        If chBYTP = 1 Then
                            NameTP = "MyYTPDataT.tdbt"
                            SWrite_MyTPY()
                        Else
                            NameTP = "MyYTPData.tdbx"
                            Write_My_TPYear()
                        End If
                    Else
                        NameTP = Trim(Str(Cstate)) + "YTPData.tdbx"
                        Write_My_TPYear()
                    End If
                End If
            Else
                MsgBox(" ОШИБКА: Выберите правильный техпроцесс", MsgBoxStyle.Exclamation, "ВНИМАНИЕ!")
                Exit Sub
            End If

        Catch ex As Exception
            Logi("Событие: " & Format(Now(), "yyyy-MM-dd HH-mm-ss") & " sub=BtnCancelDate_Click " & vbLf &
                "Ошибка: " & vbLf & ex.ToString & vbLf &
                " ------------------------------------------" & vbLf)
            MsgBox(" ОШИБКА: " & ex.Message, MsgBoxStyle.Exclamation, "ВНИМАНИЕ!")
            Panel01.Visible = False
        End Try
        Panel01.Visible = False

    End Sub


    Private Sub LbtnCloseDTP_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles LbtnCloseDTP.MouseHover
        LbtnCloseDTP.BackColor = Color.Red
        LbtnCloseDTP.ForeColor = Color.WhiteSmoke
    End Sub

    Private Sub LbtnCloseDTP_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles LbtnCloseDTP.MouseLeave
        LbtnCloseDTP.BackColor = Color.FromArgb(139, 183, 240)
        LbtnCloseDTP.ForeColor = Color.Maroon
    End Sub


    Private Sub Label139_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Label139.MouseDown
        ' xM2 and yM2 store the grab offset inside Label139, so the drag below keeps that point
        ' under the cursor.
        xM2 = e.X
        yM2 = e.Y
    End Sub

    Private Sub Label139_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Label139.MouseMove
        Dim p As Point

        If e.Button = Windows.Forms.MouseButtons.Left Then

            ' Subtracting the grab offset from the screen cursor position and converting to form
            ' coordinates moves Panel01 with the mouse while the left button is held.
            p = New Point(Windows.Forms.Cursor.Position.X - xM2, Windows.Forms.Cursor.Position.Y - yM2)
            Me.Panel01.Location = Me.PointToClient(p)

        End If
    End Sub
    Private Sub BtnEXIT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnEXIT.Click
        Try
            ' Writes back the check state recorded when the panel opened, undoing any toggle of
            ' the cell; an invalid riv is caught and the panel still closes.
            DataGridView1.Rows(riv).Cells(0).Value = isMousePTP
        Catch ex As Exception
            Panel01.Visible = False
        End Try
        Panel01.Visible = False


    End Sub

    Private Sub LbtnCloseDTP_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles LbtnCloseDTP.MouseClick
        Try
            DataGridView1.Rows(riv).Cells(0).Value = isMousePTP
        Catch ex As Exception
            Panel01.Visible = False
        End Try
        Panel01.Visible = False

    End Sub


    ''' //////////////////////////////////////////////// Действия В УПРАВЛЕНИИ

    '**
    ' * Создание плана на выбранный период
    '**
    Public Sub view_Plan()



        Dim ir As Short

        ' The grid and aPlan are both emptied before search22 runs, so entries from an earlier
        ' selection never remain.
        DataGridView3.Rows.Clear()

        aPlan.Clear()
        search22()

        ' With no entries in aPlan, ir is still 0, so the message and green colouring go into the
        ' single added row.
        If aPlan.Count < 1 Then
            DataGridView3.Rows.Add(1)
            DataGridView3(3, ir).Value = "Хотя бы у одного работника запланировано"
            DataGridView3(0, ir).Style.BackColor = Color.LightGreen
            DataGridView3(1, ir).Style.BackColor = Color.LightGreen
            DataGridView3(2, ir).Style.BackColor = Color.LightGreen
            DataGridView3(3, ir).Style.BackColor = Color.LightGreen
            DataGridView3(4, ir).Style.BackColor = Color.LightGreen

            DataGridView3.ClearSelection()
            Exit Sub
        End If

        DataGridView3.Rows.Add(aPlan.Count)
        ' Each aPlan entry is turned into a number with Val and used as the row index into tttp;
        ' columns 2 to 5 fill grid columns 0 to 3, and column 4 is marked as not planned in coral.
        For ir = 0 To aPlan.Count - 1

            DataGridView3(0, ir).Value = tttp(Val(aPlan.Item(ir)), 2) 'KU
            DataGridView3(1, ir).Value = tttp(Val(aPlan.Item(ir)), 3) 'PK
            DataGridView3(2, ir).Value = tttp(Val(aPlan.Item(ir)), 4) 'NPeration
            DataGridView3(3, ir).Value = tttp(Val(aPlan.Item(ir)), 5) 'T
            DataGridView3(4, ir).Value = "НЕ ЗАПЛАНИРОВАН"
            DataGridView3(4, ir).Style.BackColor = Color.Coral


        Next

        DataGridView3.ClearSelection()

    End Sub


    ''' //////////////////////////////////////////////// ТУТ НАЧИНАЮТСЯ ПРОГРАММЫ ДЛЯ ПИСАНИЯ


    Private Sub TSCB_KU_SelectionChangeCommitted(sender As Object, e As EventArgs) Handles TSCB_KU.SelectionChangeCommitted

        Dim w As Short

        Dim closeflag As Short = 0

        ' Panel01 is hidden while the selection changes and shown again at the end; showing it
        ' runs Panel01_VisibleChanged again, which redoes the process check and reloads the year
        ' data.
        If Panel01.Visible = True Then
            closeflag = 1
            Panel01.Visible = False

        Else
            closeflag = 0

        End If

        ' The first w from 1 to 39 whose RUTPTmp(w, 2) equals the selected text becomes Cstate;
        ' with no match the loop ends with Cstate = 31. For example, a match at 5 loads
        ' "5YTPData.tdbx".
        For w = 1 To 39

            If RUTPTmp(w, 2) = TSCB_KU.SelectedItem Then
                Cstate = w
                Exit For
            Else
                Cstate = 31
            End If
        Next

        If Cstate = 31 Then
            If chBYTP = 1 Then
                NameTP = "MyYTPDataT.tdbt"
                SOpen_MyTPY()
            Else
                NameTP = "MyYTPData.tdbx"
                Open_My_TPYear()
            End If
        Else
            NameTP = Trim(Str(Cstate)) + "YTPData.tdbx"
            Open_My_TPYear()

        End If


        'занесено изменении 20.10.2020 seach22 заменил на view_Plan

        'added 11.12.2020
        view_Plan()

        dgv1.Focus()


        If closeflag = 1 Then Panel01.Visible = True


    End Sub

    Private Sub TSCB_KU_SelectedIndexChanged(sender As Object, e As EventArgs) Handles TSCB_KU.SelectedIndexChanged

    End Sub
    Private Sub TabControl3_MouseClick(sender As Object, e As MouseEventArgs) Handles TabControl3.MouseClick
        view_Plan()

    End Sub


    ''' //////////////////////////////////////////////// ТУТ НАЧИНАЮТСЯ ПРОГРАММЫ 3 толщины TrackBar

    Private Sub TrBarPanel_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TrBarPanel.MouseDown
        Dim vMS3 As Integer
        Dim xx, yy As Integer
        xx = e.X
        yy = e.Y
        ' Click positions map to three zones: below 30 gives 0, 31–69 gives 1, above 70 gives 2. A
        ' click at exactly 30 or 70 matches no branch and does nothing.
        If xx < 30 Then
            vMS3 = 0
            VVOD(vMS3)
            Aa()
        ElseIf xx > 30 And xx < 70 Then
            vMS3 = 1
            VVOD(vMS3)
            Aa()
        ElseIf xx > 70 Then
            vMS3 = 2
            VVOD(vMS3)
            Aa()
        Else
        End If

    End Sub
    ''' <summary>
    ''' Turns a requested zoom zone aa into MS0, capped by form width. Below 1279 px only 0 is
    ''' possible, 1275–1548 px allows up to 1, above 1549 px allows 2. For example, Width 1400 with
    ''' aa = 2 gives MS0 = 1.
    ''' </summary>
    Private Function VVOD(ByVal aa As Integer)

        Me.Cursor = Cursors.Default
        If Me.Width < 1279 Then
            If aa = 0 Then MS0 = 0
            If aa = 1 Then MS0 = 0
            If aa = 2 Then MS0 = 0
        End If
        If Me.Width > 1274 And Me.Width < 1549 Then
            If aa = 0 Then MS0 = 0
            If aa = 1 Then MS0 = 1
            If aa = 2 Then MS0 = 1
        End If
        ' A width of exactly 1549 matches none of the three ranges, so MS0 keeps its previous
        ' value.
        If Me.Width > 1549 Then
            If aa = 0 Then MS0 = 0
            If aa = 1 Then MS0 = 1
            If aa = 2 Then MS0 = 2
        End If
        If MS0 = 0 Then
            ' Setting TrBarT.Left raises TrBarT_LocationChanged, which passes the new Left back
            ' through VVOD. Positions 3, 53 and 100 fall in zones 0, 1 and 2, so the thumb settles
            ' on the same MS0.
            TrBarT.Left = 3
            ToolTip1.SetToolTip(TrBarPanel, "Масштаб 80%") ' устанавливаем текст контекстной подсказки для элемента формы
        End If
        If MS0 = 1 Then
            TrBarT.Left = 53
            ToolTip1.SetToolTip(TrBarPanel, "Масштаб 100%") ' устанавливаем текст контекстной подсказки для элемента формы
        End If
        If MS0 = 2 Then
            TrBarT.Left = 100
            ToolTip1.SetToolTip(TrBarPanel, "Масштаб 120%") ' устанавливаем текст контекстной подсказки для элемента формы
        End If

        ' MS0 is a shared field, so the return value only repeats it; the callers ignore it and
        ' read MS0.
        Return MS0

    End Function
    Private Sub TrBarLine_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TrBarLine.MouseDown

        Me.Cursor = Cursors.Default
        Dim vMS3 As Integer
        Dim xx, yy As Integer
        xx = e.X
        yy = e.Y
        ' Same three-zone mapping as TrBarPanel_MouseDown, applied to clicks on the slider track.
        If xx < 30 Then
            vMS3 = 0
            VVOD(vMS3)
            Aa()
        ElseIf xx > 30 And xx < 70 Then
            vMS3 = 1
            VVOD(vMS3)
            Aa()
        ElseIf xx > 70 Then
            vMS3 = 2
            VVOD(vMS3)
            Aa()
        Else
        End If

    End Sub
    Private Sub TrBarT_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TrBarT.MouseDown

        If e.Button = Windows.Forms.MouseButtons.Left Then

            isMouseDown = True
            StartPoint = e.Location
        End If

    End Sub

    Private Sub TrBarT_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TrBarT.MouseUp

        isMouseDown = False
        Me.Cursor = Cursors.Default

    End Sub

    Private Sub TrBarT_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TrBarT.MouseMove

        If isMouseDown Then
            ' The thumb moves by the horizontal distance from the grab point and stays at Top 2.
            ' Each move raises TrBarT_LocationChanged, which snaps it to one of the three stops
            ' while dragging.
            Me.TrBarT.Left += e.X - StartPoint.X
            TrBarT.Top = 2
        End If


    End Sub


    Private Sub TrBarT_LocationChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TrBarT.LocationChanged
        ' Snapping is skipped while BD_U(1, 13) is still Nothing, so moves made before that data
        ' is loaded do not change the zoom.
        If BD_U(1, 13) = Nothing Then
            Exit Sub
        End If

        ' Setting the same Left with Top 2 keeps the thumb on its line. If Top is already 2 the
        ' location does not change, so no further event is raised.
        TrBarT.Location = New Point(TrBarT.Left, 2)

        Dim vMS3 As Integer
        Dim xx, yy As Integer
        xx = TrBarT.Left
        yy = TrBarT.Top
        ' Unlike the click handlers, these ranges (below 30, 30–69, 70 and up) cover every integer
        ' Left.
        If xx < 30 Then
            vMS3 = 0
            VVOD(vMS3)
            Aa()
        ElseIf xx > 29 And xx < 70 Then
            vMS3 = 1
            VVOD(vMS3)
            Aa()
        ElseIf xx > 69 Then
            vMS3 = 2
            VVOD(vMS3)
            Aa()
        Else
            isMouseDown = False
            Me.Cursor = Cursors.Default
        End If

    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        ' D_Settings is prepared before the modal ShowDialog, so these changes are in place when
        ' the dialog appears.
        D_Settings.TabShow(D_Settings.TabControl1, D_Settings.TabPage3, False, 0)
        D_Settings.Button4.Visible = False
        D_Settings.ShowDialog()

    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        D_SetGraf.ShowDialog()
    End Sub
    Private Sub findSKLZ()
        Dim n, m, sk1, zapret_skl As Integer
        ' m is the year offset from 2019 used as the first index of SKLZ, matching the Y_TP
        ' indexing above.
        m = intYear - 2019

        n = 1
        ' Rows 1 to the count in BD_U(1, 13) are scanned. Rows whose BD_RU(i2, 1) is empty or
        ' "вакансия" in any of three spellings are skipped, and only rows with BD_RU(i2, 21) = "1"
        ' are handled.
        zapret_skl = Int(BD_U(1, 13))
        For i2 As Integer = n To zapret_skl
            If BD_RU(i2, 1) <> "" And (BD_RU(i2, 1) <> "вакансия" And BD_RU(i2, 1) <> "Вакансия" And BD_RU(i2, 1) <> "ВАКАНСИЯ") Then

                If BD_RU(i2, 21) = "1" Then
                    ' Each GR(i2, 1, …) pattern picks which SKLZ code to look for ("8", "12",
                    ' "в"/"В" or "4"). The loop does not stop at a match, so the last matching sk1
                    ' from 1 to 4 is stored.
                    If GR(i2, 1, 1) = -8 And GR(i2, 1, 3) = 0 Then
                        For sk1 = 1 To 4
                            If (SKLZ(m, intMonth, sk1)) = "8" Then
                                ' Str puts a leading space before positive numbers, so sk1 = 3 is
                                ' stored in BD_RU(i2, 52) as " 3".
                                BD_RU(i2, 52) = Str(sk1)
                            End If
                        Next
                    End If
                    If GR(i2, 1, 1) = 8 And GR(i2, 1, 2) = 20 And GR(i2, 1, 3) = 0 Then
                        For sk1 = 1 To 4
                            If (SKLZ(m, intMonth, sk1)) = "12" Then
                                BD_RU(i2, 52) = Str(sk1)
                            End If
                        Next
                    End If
                    If GR(i2, 1, 1) = 0 And GR(i2, 1, 3) = 0 And GR(i2, 1, 5) = 0 Then
                        For sk1 = 1 To 4
                            If (SKLZ(m, intMonth, sk1)) = "в" Or (SKLZ(m, intMonth, sk1)) = "В" Then
                                BD_RU(i2, 52) = Str(sk1)
                            End If
                        Next
                    End If
                    If GR(i2, 1, 1) = 0 And GR(i2, 1, 3) = 20 Then
                        For sk1 = 1 To 4
                            If (SKLZ(m, intMonth, sk1)) = "4" Then
                                BD_RU(i2, 52) = Str(sk1)
                            End If
                        Next
                    End If

                End If
            End If
        Next

    End Sub

    Private Sub Label145_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Label145.MouseClick
        ' Show is modeless, so Dialog2 opens without blocking this form.
        Dialog2.Show()

    End Sub

    Private Sub BtnEXIT_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnEXIT.MouseEnter

    End Sub

    Private Sub BtnEXIT_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnEXIT.MouseLeave

    End Sub

    Private Sub BtnEXIT_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles BtnEXIT.MouseMove

    End Sub


End Class
