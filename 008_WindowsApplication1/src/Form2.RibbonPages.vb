' Handles the ribbon-style toolbar of Form2. Two checks walk the schedule (rows counted by BD_U(1,
' 13), days bounded by LearnMonth(intMonth)) and compare the shift codes in GR with the first
' technological-process slot in M_TP. Each check paints mismatching dgv1 cells pink and lists the
' row name and day in a message box. The tab buttons switch which ribbon panel is shown and set
' the m_ mode flags. Other buttons open dialogs or external files, or drop menus under themselves,
' and keep their border lit only while the menu or panel is open. The view buttons set iVID and
' then re-lay out the window.
Partial Public Class Form2
    Inherits System.Windows.Forms.Form

    Private Sub btnC4_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnTPK4.MouseClick, btnTPK1.MouseClick, btnC4.MouseClick
        ' Flags planned shift days that have no technological process recorded.
        Dim m As Short
        Dim k As Short
        Dim j As Short
        Dim kolLost As Short = 0
        Dim sTomnelPoblemData As String
        ' Holds one text entry per row and day, filled only for flagged days. Index 0 is unused in
        ' both dimensions, so LearnMonth(intMonth) must not exceed 31.
        Dim Mtext(Int(BD_U(1, 13)), 31) As String
        'очистка массива
        For m = 1 To Int(BD_U(1, 13))
            If BD_RU(m, 1) <> "вакансия" Or BD_RU(m, 1) <> "Вакансия" Or BD_RU(m, 1) <> "ВАКАНСИЯ" Then
                For k = 1 To LearnMonth(intMonth)
                    Call MET2(m, k)
                Next
            End If
        Next m
        'проверка техпроцесса (проверка на его наличие)
        For m = 1 To Int(BD_U(1, 13))
            ' Rows named as a vacancy in any of the three spellings are skipped, so they are never
            ' painted or listed.
            Select Case BD_RU(m, 1)
                Case "вакансия", "Вакансия", "ВАКАНСИЯ"
                Case Else
                    For k = 1 To LearnMonth(intMonth)
                        ' A day counts as a planned shift when GR(m, k, 1) is non-zero and below
                        ' 50, and GR(m, k, 4) is not 53. Day k maps to column k of grid row m - 1,
                        ' because dgv1 rows start at zero.
                        If (GR(m, k, 1) <> 0 And GR(m, k, 1) < 50 And GR(m, k, 4) <> 53) Then
                            ' This loop runs once, so only slot 1 of M_TP is tested. Entries in
                            ' later slots do not count as a recorded process.
                            For j = 1 To 1
                                If (M_TP(m, k, j, 1) = "") Then
                                    dgv1.Rows(m - 1).Cells(k).Style.BackColor = System.Drawing.Color.Pink
                                    kolLost = 1
                                    If kolLost = 5 Then
                                        ' Str puts a leading space before positive numbers and
                                        ' Trim removes it. For example, day 7 for a row named N
                                        ' gives "N - 7-го, ".
                                        Mtext(m, k) = BD_RU(m, 2) & " - " & Trim(Str(k)) & "-го, " & vbLf
                                    Else
                                        Mtext(m, k) = BD_RU(m, 2) & " - " & Trim(Str(k)) & "-го, "
                                    End If
                                End If
                            Next j
                        End If
                    Next k
            End Select
        Next m
        sTomnelPoblemData = ""
        Dim kolDatetextMess As Short = 0
        ''сбор массива проблемных дат, для вывода в сообщении 
        For m = 1 To Int(BD_U(1, 13))
            Select Case BD_RU(m, 1)
                Case "вакансия", "Вакансия", "ВАКАНСИЯ"
                Case Else
                    kolDatetextMess = 0
                    For k = 1 To LearnMonth(intMonth)
                        If Mtext(m, k) <> "" Then
                            kolDatetextMess += 1
                            sTomnelPoblemData = sTomnelPoblemData & Mtext(m, k)
                        End If
                    Next k
                    ''перенос строк
                    If m >= 1 And kolDatetextMess > 0 Then sTomnelPoblemData = sTomnelPoblemData & vbLf & vbLf
            End Select
        Next m
        ' If no day was flagged, the text is empty and the box reports that everything is fine.
        ' The box is shown in either case.
        If sTomnelPoblemData = "" Then sTomnelPoblemData = "все ОК!"
        MsgBox(sTomnelPoblemData, MsgBoxStyle.Exclamation, "Отсутствует техпроцесс на запланированные смены, в следующие дни")
    End Sub
    Private Sub btnC5_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnTPK5.MouseClick, btnTPK2.MouseClick, btnC5.MouseClick
        ' Mirrors btnC4 in the opposite direction: it flags days that have a technological process
        ' in slot 1 but whose GR codes do not describe a working shift.
        Dim m As Short
        Dim k As Short
        Dim kolLost As Short = 0
        Dim sTomnelPoblemData As String
        Dim Mtext(Int(BD_U(1, 13)), 31) As String
        'очистка массива
        For m = 1 To Int(BD_U(1, 13))
            If BD_RU(m, 1) <> "вакансия" Or BD_RU(m, 1) <> "Вакансия" Or BD_RU(m, 1) <> "ВАКАНСИЯ" Then
                For k = 1 To LearnMonth(intMonth)
                    Call MET2(m, k)
                Next
            End If
        Next m
        'проверка техпроцесса (проверка на его наличие)
        For m = 1 To Int(BD_U(1, 13))
            Select Case BD_RU(m, 1)
                Case "вакансия", "Вакансия", "ВАКАНСИЯ"
                Case Else
                    For k = 1 To LearnMonth(intMonth)
                        ' Only days with a non-empty first M_TP slot are tested, so days without
                        ' any process are never flagged here.
                        If M_TP(m, k, 1, 1) <> "" Then
                            ' And binds tighter than Or in VB, so this reads as three separate Or
                            ' terms: a code day, a day with no arrival and no evening start, or
                            ' GR(m, k, 4) = 53 alone, whatever GR(m, k, 1) holds.
                            If (GR(m, k, 1) > 49 Or GR(m, k, 1) = 0 And (GR(m, k, 3) < 20 Or GR(m, k, 3) > 23)) Or GR(m, k, 4) = 53 Then
                                ' The flagged cell keeps its pink colour after the message box
                                ' closes. This handler does not reset it.
                                dgv1.Rows(m - 1).Cells(k).Style.BackColor = System.Drawing.Color.Pink
                                kolLost = 1
                                If kolLost = 5 Then
                                    Mtext(m, k) = BD_RU(m, 2) & " - " & Trim(Str(k)) & "-го, " & vbLf
                                Else
                                    Mtext(m, k) = BD_RU(m, 2) & " - " & Trim(Str(k)) & "-го, "
                                End If
                            End If
                        End If
                    Next k
            End Select
        Next m
        sTomnelPoblemData = ""
        Dim kolDatetextMess As Short = 0
        ''сбор массива проблемных дат, для вывода в сообщении 
        For m = 1 To Int(BD_U(1, 13))
            Select Case BD_RU(m, 1)
                Case "вакансия", "Вакансия", "ВАКАНСИЯ"
                Case Else
                    kolDatetextMess = 0
                    For k = 1 To LearnMonth(intMonth)
                        If Mtext(m, k) <> "" Then
                            kolDatetextMess += 1
                            sTomnelPoblemData = sTomnelPoblemData & Mtext(m, k)
                        End If
                    Next k
                    ''перенос строк
                    If m >= 1 And kolDatetextMess > 0 Then sTomnelPoblemData = sTomnelPoblemData & vbLf & vbLf
            End Select
        Next m
        ' If no day was flagged, the text is empty and the box reports that everything is fine.
        If sTomnelPoblemData = "" Then sTomnelPoblemData = "все ОК!"
        MsgBox(sTomnelPoblemData, MsgBoxStyle.Exclamation, "Отсутствуют смены при запланированном техпроцессе, в следующие дни")
    End Sub                                                 'проверка на отстутствие смен->существующая
    Private Sub btnC6_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnC6.MouseClick
        ' Only a left click opens the menu. The border is set to 1 on any click and is cleared
        ' again by ContextMenuPLAN_Closed.
        If e.Button = Windows.Forms.MouseButtons.Left Then              'при нажатии левой кнопки мыши
            ' The screen point is the sum of the form, PanelControl, SplitContainer1 and button
            ' offsets plus fixed pixel offsets. If any of these controls moves in the layout, the
            ' menu moves with it.
            Me.ContextMenuPLAN.Show(New System.Drawing.Point(Me.PanelControl.Left + Me.btnC6.Location.X + Me.Left + 3, Me.PanelControl.Top + Me.btnC6.Location.Y + Me.Top + Me.SplitContainer1.Top + 51)) 'выводим ниже контрола на котором была нажата кнопка
        End If
        btnC6.FlatAppearance.BorderSize = 1
    End Sub

    Private Sub ContextMenuPLAN_ItemClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles ContextMenuPLAN.ItemClicked
        ' The position of the clicked item decides the case. Item 0 and any item past 6 match no
        ' case, leave every tsmiPL item unchecked and keep pPL unchanged.
        Dim ind As Short = Me.ContextMenuPLAN.Items.IndexOf(e.ClickedItem)   'вычесляем по индексу строки которая была нажата
        ' All six items are cleared first, so at most one stays checked after the Select.
        tsmiPL1.Checked = False
        tsmiPL2.Checked = False
        tsmiPL3.Checked = False
        tsmiPL4.Checked = False
        tsmiPL5.Checked = False
        tsmiPL6.Checked = False
        Select Case ind
            Case 1
                tsmiPL1.Checked = True
                ' Items 1 to 6 set pPL to 0, 12, 14, 18, 20 and 22 in turn.
                pPL = 0
            Case 2
                tsmiPL2.Checked = True
                pPL = 12
            Case 3
                tsmiPL3.Checked = True
                pPL = 14
            Case 4
                tsmiPL4.Checked = True
                pPL = 18
            Case 5
                tsmiPL5.Checked = True
                pPL = 20
            Case 6
                tsmiPL6.Checked = True
                pPL = 22
        End Select
        ' search2 and view_Plan run on every item click, even when no case matched, and always
        ' after pPL has been assigned.
        Call search2()
        Call view_Plan()
    End Sub

    Private Sub ContextMenuPLAN_Closed(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolStripDropDownClosedEventArgs) Handles ContextMenuPLAN.Closed
        ' When the plan menu closes, btnC6 loses its border and btnTPK6 gets a border of 1.
        btnC6.FlatAppearance.BorderSize = 0
        btnTPK6.FlatAppearance.BorderSize = 1
    End Sub                                                 'подсвечиваем кнопку и задаем ей бордюр при закрытии подменю

    Private Sub btnTKI_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnTKI.MouseClick, btnTKInstr.MouseClick
        Try
            ' The PDF is looked up in the application's own folder. The integer 3 is passed as the
            ' argument string of the Process.Start(String, String) overload. A missing file or a
            ' missing viewer raises an exception, which is shown to the user.
            Process.Start(My.Application.Info.DirectoryPath & "\TK_N197-FZ.pdf", 3)
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub RBtnMENU_TP_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RBtnMENU_TP.Click
        ' Exactly one mode flag is 1, so other code can tell which ribbon tab is active.
        m_FIL = 0
        m_EDT = 0
        m_TPR = 1
        m_DAT = 0
        m_SET = 0
        m_HLP = 0
        ' The active tab gets colorALL and colorMHall. The other tabs are dimmed to colorCALM and
        ' colorMHcalm.
        RBtnMENU_TP.ForeColor = colorALL
        RBtnMENU_TP.FlatAppearance.MouseOverBackColor = colorMHall
        RBtnMENU_TP.FlatAppearance.CheckedBackColor = colorMHall
        RBtnMENU_TP.FlatAppearance.MouseDownBackColor = colorMHall
        RBtnMENU_EDIT.ForeColor = colorCALM
        RBtnMENU_DATA.ForeColor = colorCALM
        RBtnMENU_SET.ForeColor = colorCALM
        RBtnMENU_HELP.ForeColor = colorCALM

        RBtnMENU_FILE.FlatAppearance.MouseOverBackColor = colorMHcalm
        RBtnMENU_EDIT.FlatAppearance.MouseOverBackColor = colorMHcalm
        RBtnMENU_DATA.FlatAppearance.MouseOverBackColor = colorMHcalm
        RBtnMENU_SET.FlatAppearance.MouseOverBackColor = colorMHcalm
        RBtnMENU_HELP.FlatAppearance.MouseOverBackColor = colorMHcalm

        ' Only the panel being shown is docked at the top. The hidden panels have their Dock set
        ' back to None.
        Panel_TPR.Dock = DockStyle.Top
        Panel_TPR.Visible = True
        Panel_EDT.Visible = False
        Panel_EDT.Dock = DockStyle.None
        Panel_DAT.Visible = False
        Panel_DAT.Dock = DockStyle.None
        Panel_SET.Visible = False
        Panel_SET.Dock = DockStyle.None
        Panel_HLP.Visible = False
        Panel_HLP.Dock = DockStyle.None
    End Sub

    Private Sub RBtnMENU_TP_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles RBtnMENU_TP.MouseDown
        ' Sets the active text colour as soon as the button is pressed, before the Click handler
        ' runs.
        RBtnMENU_TP.ForeColor = colorALL
    End Sub

    Private Sub btnKolTP_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnKolTP.MouseClick
        ' Opens D_TPU modally. The tab stays blocked until the dialog closes.
        D_TPU.ShowDialog()
    End Sub

    Private Sub btnBasaUstr_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnBasaUstr.MouseClick
        D_BUstr.ShowDialog()
    End Sub

    Private Sub btnTempTP_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnTempTP.MouseClick
        D_TPTemp.ShowDialog()
    End Sub

    Private Sub btnYearTP_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnYearTP.Click, ГодовойТехпроцессToolStripMenuItem.Click
        D_TPYear.ShowDialog()
    End Sub

    Private Sub btnReport_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnReport.MouseClick
        D_Ot.ShowDialog()
    End Sub

    Private Sub btnFind_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnFind.Click, ПоискТехпроцессаToolStripMenuItem.Click
        ' D_Find is shown modelessly, so the schedule stays usable while it is open. Focus brings
        ' it to the front if it is already open.
        D_Find.Show()
        D_Find.Focus()
    End Sub

    Private Sub btnI_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnI.MouseClick
        Try
            ' Any exception raised while the dialog opens is caught and its message is shown in a
            ' message box.
            D_SI.ShowDialog()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub                                                 ' информация о производственном цикле участка

    Private Sub btnTPK6_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnTPK6.MouseClick
        ' Opens the same plan menu as btnC6, anchored under btnTPK6 inside Panel_TPR.
        If e.Button = Windows.Forms.MouseButtons.Left Then              'при нажатии левой кнопки мыши
            Me.ContextMenuPLAN.Show(New System.Drawing.Point(Me.Panel_TPR.Left + Me.btnTPK6.Location.X + Me.Left + 3, Me.Panel_TPR.Top + Me.btnTPK6.Location.Y + Me.Top + Me.SplitContainer1.Top + 51)) 'выводим ниже контрола на котором была нажата кнопка
        End If
        btnTPK6.FlatAppearance.BorderSize = 1
    End Sub

    Private Sub btnTPK3_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnTPK3.MouseClick
        If e.Button = Windows.Forms.MouseButtons.Left Then              'при нажатии левой кнопки мыши
            ' Opens the plan menu under btnTPK3, using the Panel_TPR offsets.
            Me.ContextMenuPLAN.Show(New System.Drawing.Point(Me.Panel_TPR.Left + Me.btnTPK3.Location.X + Me.Left + 3, Me.Panel_TPR.Top + Me.btnTPK3.Location.Y + Me.Top + Me.SplitContainer1.Top + 51)) 'выводим ниже контрола на котором была нажата кнопка
        End If
        btnTPK6.FlatAppearance.BorderSize = 1
    End Sub

    Private Sub RBtnMENU_DATA_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RBtnMENU_DATA.Click
        m_FIL = 0
        m_EDT = 0
        m_TPR = 0
        ' Only m_DAT is 1, which marks the data tab as active.
        m_DAT = 1
        m_SET = 0
        m_HLP = 0
        RBtnMENU_DATA.ForeColor = colorALL
        RBtnMENU_DATA.FlatAppearance.MouseOverBackColor = colorMHall
        RBtnMENU_DATA.FlatAppearance.CheckedBackColor = colorMHall
        RBtnMENU_DATA.FlatAppearance.MouseDownBackColor = colorMHall
        RBtnMENU_TP.ForeColor = colorCALM
        RBtnMENU_EDIT.ForeColor = colorCALM
        RBtnMENU_SET.ForeColor = colorCALM
        RBtnMENU_HELP.ForeColor = colorCALM

        RBtnMENU_FILE.FlatAppearance.MouseOverBackColor = colorMHcalm

        RBtnMENU_EDIT.FlatAppearance.MouseOverBackColor = colorMHcalm
        RBtnMENU_TP.FlatAppearance.MouseOverBackColor = colorMHcalm
        RBtnMENU_SET.FlatAppearance.MouseOverBackColor = colorMHcalm
        RBtnMENU_HELP.FlatAppearance.MouseOverBackColor = colorMHcalm

        ' The data panel is docked at the top and made visible. Every other panel is hidden and
        ' undocked.
        Panel_DAT.Dock = DockStyle.Top
        Panel_DAT.Visible = True
        Panel_EDT.Visible = False
        Panel_TPR.Visible = False
        Panel_EDT.Dock = DockStyle.None
        Panel_TPR.Dock = DockStyle.None
        Panel_SET.Visible = False
        Panel_SET.Dock = DockStyle.None
        Panel_HLP.Visible = False
        Panel_HLP.Dock = DockStyle.None
    End Sub

    Private Sub RBtnMENU_DATA_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles RBtnMENU_DATA.MouseDown
        RBtnMENU_DATA.ForeColor = colorALL
    End Sub

    Private Sub btnFirstData_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnFirstData.MouseClick
        ' Opens D_Brigada modally.
        D_Brigada.ShowDialog()
    End Sub

    Private Sub btnSecondData_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnSecondData.MouseClick
        D_Brigada2.ShowDialog()
    End Sub

    Private Sub btnNormaH_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnNormaH.MouseClick
        D_Norma.ShowDialog()
    End Sub

    Private Sub btnHoliday_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnHoliday.MouseClick
        D_Holidays.ShowDialog()
    End Sub

    Private Sub btnKomTren_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnKomTren.MouseClick
        D_KmTr.ShowDialog()
    End Sub

    Private Sub btnCalL_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnCalL.MouseClick
        Try
            ' Starts the calendar program from the application's folder. If it is missing or fails
            ' to start, the exception message is shown instead.
            Process.Start(My.Application.Info.DirectoryPath & "\CalendarG+.exe")
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub btnBasaData_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnBasaData.MouseClick
        D_SetData.ShowDialog()
    End Sub

    Private Sub btnWarmTP_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnWarmTP.Click
        ' Load_TP runs before the notice, so the message box appears only after the process data
        ' has been reloaded.
        Call Load_TP()
        ' The form's handle is passed as an Integer through CInt. The last two arguments are 0 and
        ' 1800.
        MessageBoxTimeOut(CInt(Handle), "Ваш техпроцесс обновлен до последней версии" & vbLf & _
                                           "Проверте шаблон техпроцесса, что бы нужные пункты были отмечены!" & vbLf & _
                                           "Не забудте сохранить данный файл-графика", _
            "Программа Grafik+", MsgBoxStyle.Information, 0, 1800)
    End Sub

    Private Sub Button2_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button2.MouseClick
        D_Sprav.ShowDialog()
    End Sub
    'настройки приложения

    Private Sub RBtnMENU_SET_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RBtnMENU_SET.Click
        m_FIL = 0
        m_EDT = 0
        m_TPR = 0
        m_DAT = 0
        ' Only m_SET is 1, which marks the settings tab as active.
        m_SET = 1
        m_HLP = 0
        RBtnMENU_SET.ForeColor = colorALL
        RBtnMENU_SET.FlatAppearance.MouseOverBackColor = colorMHall
        RBtnMENU_SET.FlatAppearance.CheckedBackColor = colorMHall
        RBtnMENU_SET.FlatAppearance.MouseDownBackColor = colorMHall
        RBtnMENU_DATA.ForeColor = colorCALM
        RBtnMENU_TP.ForeColor = colorCALM
        RBtnMENU_EDIT.ForeColor = colorCALM
        RBtnMENU_HELP.ForeColor = colorCALM

        RBtnMENU_FILE.FlatAppearance.MouseOverBackColor = colorMHcalm
        RBtnMENU_EDIT.FlatAppearance.MouseOverBackColor = colorMHcalm
        RBtnMENU_TP.FlatAppearance.MouseOverBackColor = colorMHcalm
        RBtnMENU_DATA.FlatAppearance.MouseOverBackColor = colorMHcalm
        RBtnMENU_HELP.FlatAppearance.MouseOverBackColor = colorMHcalm
        ' Shows the settings panel docked at the top and hides and undocks the rest.
        Panel_SET.Dock = DockStyle.Top
        Panel_SET.Visible = True
        Panel_EDT.Visible = False
        Panel_TPR.Visible = False
        Panel_EDT.Dock = DockStyle.None
        Panel_TPR.Dock = DockStyle.None
        Panel_DAT.Visible = False
        Panel_DAT.Dock = DockStyle.None
        Panel_HLP.Visible = False
        Panel_HLP.Dock = DockStyle.None
    End Sub

    Private Sub RBtnMENU_SET_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles RBtnMENU_SET.MouseDown
        RBtnMENU_SET.ForeColor = colorALL
    End Sub

    Private Sub cbtn_TK_set_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cbtn_TK_set.MouseClick
        ' Places the drop-down panel directly under the button, below the SplitContainer1 offset.
        Panel_TK_set.Left = cbtn_TK_set.Location.X
        Panel_TK_set.Top = SplitContainer1.Top + +25 + cbtn_TK_set.Top + cbtn_TK_set.Height + 1
        ' A second click on the button closes the panel.
        If Panel_TK_set.Visible = True Then
            Panel_TK_set.Visible = False
        Else
            Panel_TK_set.Visible = True
            ' Giving the panel focus lets its Leave event fire later, and that event hides the
            ' panel when focus moves elsewhere.
            Panel_TK_set.Focus()
        End If
    End Sub

    Private Sub LCloseTK_set_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles LCloseTK_set.MouseClick
        ' Hides the panel and clears the button's border. The VisibleChanged handler also keeps
        ' the border in step.
        Panel_TK_set.Visible = False
        cbtn_TK_set.FlatAppearance.BorderSize = 0
    End Sub

    Private Sub LCloseTK_set_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles LCloseTK_set.MouseHover
        ' Turns the close label red while the pointer is over it. MouseLeave puts back its resting
        ' colours.
        LCloseTK_set.BackColor = Color.Red
        LCloseTK_set.ForeColor = Color.WhiteSmoke
    End Sub

    Private Sub LCloseTK_set_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles LCloseTK_set.MouseLeave
        LCloseTK_set.BackColor = Color.FromArgb(139, 183, 240)
        LCloseTK_set.ForeColor = Color.Maroon
    End Sub

    Private Sub Panel_TK_set_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Panel_TK_set.Leave
        ' Focus leaving the panel closes it, which works only because the panel was focused when
        ' it was opened.
        Panel_TK_set.Visible = False
        cbtn_TK_set.FlatAppearance.BorderSize = 0
    End Sub

    Private Sub Panel_TK_set_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Panel_TK_set.VisibleChanged
        ' Keeps the button border at 1 while the panel is visible and 0 when it is hidden,
        ' whichever code changed the visibility.
        If Panel_TK_set.Visible = False Then
            cbtn_TK_set.FlatAppearance.BorderSize = 0
        Else
            cbtn_TK_set.FlatAppearance.BorderSize = 1
        End If
    End Sub

    Private Sub cbtnSV1_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbtnSV1.CheckStateChanged
        ' Each of the three check states shows its own image resource.
        If cbtnSV1.CheckState = CheckState.Unchecked Then cbtnSV1.Image = My.Resources.svi1
        If cbtnSV1.CheckState = CheckState.Checked Then cbtnSV1.Image = My.Resources.svi2
        If cbtnSV1.CheckState = CheckState.Indeterminate Then cbtnSV1.Image = My.Resources.svi3
    End Sub


    Private Sub btnCOLOR_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnCOLORs.MouseClick, btnCOLOR.MouseClick
        If e.Button = Windows.Forms.MouseButtons.Left Then              'при нажатии левой кнопки мыши
            ' The position is always taken from btnCOLOR, even when btnCOLORs was the button
            ' clicked.
            Me.ContextMenuBtnColor.Show(New System.Drawing.Point(Me.PanelSet_dop.Left + Me.btnCOLOR.Location.X + Me.Left + 3, Me.btnCOLOR.Location.Y + Me.Top + Me.SplitContainer1.Top + 98)) 'выводим ниже контрола на котором была нажата кнопка
        End If
        btnCOLOR.FlatAppearance.BorderSize = 1
    End Sub

    Private Sub rbtnVid1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtnVid1.CheckedChanged
        ' CheckedChanged fires both when the button is checked and when it is unchecked. iVID
        ' changes only on the check, but vidGrafik runs both times.
        If rbtnVid1.Checked = True Then iVID = 1
        Call vidGrafik()
    End Sub

    Private Sub rbtnVid2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtnVid2.CheckedChanged
        If rbtnVid2.Checked = True Then iVID = 0
        Call vidGrafik()
    End Sub

    ''' <summary>
    ''' Re-lays out the window through ResizeWin for the current iVID, then checks the menu item
    ''' that matches it.
    ''' </summary>
    Sub vidGrafik()
        Call ResizeWin()
        ' iVID 0 checks the item for the view with the daily technological process, and any other
        ' value checks the item for the schedule only, so exactly one of the two items is checked.
        If iVID = 0 Then
            СДневнымТехпроцессомToolStripMenuItem.Checked = True
            ТолькоКрафикToolStripMenuItem.Checked = False
        Else
            ТолькоКрафикToolStripMenuItem.Checked = True
            СДневнымТехпроцессомToolStripMenuItem.Checked = False
        End If
    End Sub

    Private Sub ContextMenuBtnColor_Closed(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolStripDropDownClosedEventArgs) Handles ContextMenuBtnColor.Closed

        ' Clears the border that btnCOLOR_MouseClick set when the colour menu opened.
        btnCOLOR.FlatAppearance.BorderSize = 0
    End Sub
End Class
