' Searches the schedule grid on Form2 for a technological process point or a tech-card number, and
' shows where it occurs. search reads the query from TextBox1 and walks M_TP for every non-vacancy
' row and column, resolving each entry through TP. It paints each hit DeepPink in Form2.dgv1 and
' builds a summary in TextBox2. Two other tabs list TP in grids: TabF shows the points planned for
' the month and TabF2 shows all points; choosing a row runs searchT, which searches by that row's
' number and switches the query to point mode. Module-level state (sFind, nFind, fFind, vFind,
' oFind, rowFIND) carries the query and result between this dialog and the other views; Load
' restores it and ochis clears it.
Option Strict Off
Imports System.Text.RegularExpressions
Imports System.ComponentModel

Public Class D_Find
    ''' <summary>
    ''' Total row count computed by TabF2, kept so the dgvF2 Enter handler can repeat it in Label1
    ''' next to the chosen row number.
    ''' </summary>
    Dim kk As Int16 = 0
    ''' <summary>
    ''' Sort-direction toggle for a header click on column 4. Both grids share it, so the direction
    ''' alternates across dgvF and dgvF2 rather than per grid.
    ''' </summary>
    Dim idpI As Integer = 0

    ''' <summary>
    ''' Two passes: first MET2 runs on every cell the highlight pass can touch, then matches are
    ''' painted and collected. Every matching entry increments counterF, but sFbina2 keeps one text
    ''' per (row, column), so a cell with several hits appears once in the message.
    ''' </summary>
    Private Sub search()              'поиск пункта техпроцесса по месяцам=========================================
        Dim ii, ix, rn, Bi, Ai, Ci, UI As Int16
        ' sFbina2 is indexed 1..BD_U(1,13) by row and 1..31 by column, matching the loop bounds
        ' below; index 0 is never filled.
        Dim sFbina2(Int(BD_U(1, 13)), 31), FStrBina2, TFind, TFind2, TFind3, TFind4 As String
        Dim counterF As Int16 = 0

        TFind = TextBox1.Text
        FStrBina2 = ""
        If RBtn1.Checked Then
            ' With Option Strict Off, Not works bitwise on the IndexOf result. Not(-1) = 0 is
            ' False, and any other position gives a nonzero value, which is True. So point mode
            ' accepts the text only when it contains a dot (e.g. "9.1"); "9" goes to the error
            ' branch.
            If Not TFind.IndexOf("."c) Then
                sFind = TFind                        ' запоминаем присвоенный номер пункта следующей редакции техпроцесса
                nFind = 0
            Else
                MsgBox("неправильно введен номер пункта техпроцесса", vbExclamation, "ERROR!")
                Panel1.BorderStyle = BorderStyle.None
                nFind = 0
                sFind = "-1"
                fFind = ""
                TextBox2.Text = ""
                TextBox2.Visible = False
                TextBox1.Select()
                If vFind = 0 Then
                    Form2.view_ListTP_individ()
                Else
                    Form2.view_ListTP_all()
                End If
                D_TPMonthV.view()
                D_TPDayV.view()
                D_TPPersonV.view()
                Exit Sub
            End If
        End If

        If RBtn2.Checked Then
            ' Same bitwise test with the opposite outcome: any dot (e.g. "2.2") is rejected in
            ' tech-card mode, and a plain "22" falls through to be stored.
            If Not TFind.IndexOf("."c) Then
                MsgBox("неправильно введен номер техкарты", vbExclamation, "ERROR!")
                Panel1.BorderStyle = BorderStyle.None
                nFind = 1
                sFind = "-1"
                fFind = ""
                TextBox2.Text = ""
                TextBox2.Visible = False
                TextBox1.Select()
                If vFind = 0 Then
                    Form2.view_ListTP_individ()
                Else
                    Form2.view_ListTP_all()
                End If
                D_TPMonthV.view()
                D_TPDayV.view()
                D_TPPersonV.view()
                Exit Sub
            End If

            sFind = TFind                        ' запоминаем присвоенный номер техкарты следующей редакции техпроцесса
            nFind = 1
        End If

        ' Vacancy rows are skipped by comparing against three fixed spellings. Any other
        ' capitalisation is treated as an ordinary row.
        For Bi = 1 To Int(BD_U(1, 13)) Step 1
            If BD_RU(Bi, 1) <> "вакансия" And BD_RU(Bi, 1) <> "Вакансия" And BD_RU(Bi, 1) <> "ВАКАНСИЯ" Then
                For Ci = 1 To LearnMonth(intMonth)
                    MET2(Bi, Ci)

                Next
            End If
        Next

        ' For each row Bi and column Ci, up to 10 entries are read. An empty entry, or one that
        ' gives an index below 0, ends that cell's list.
        For Bi = 1 To Int(BD_U(1, 13)) Step 1
            If BD_RU(Bi, 1) <> "вакансия" And BD_RU(Bi, 1) <> "Вакансия" And BD_RU(Bi, 1) <> "ВАКАНСИЯ" Then
                For Ci = 1 To LearnMonth(intMonth)
                    For Ai = 1 To 10
                        If M_TP(Bi, Ci, Ai, 1) = "" Then
                            Exit For
                        End If
                        ' With Option Strict Off, the stored one-based point number is converted
                        ' to a number and reduced by one, giving the zero-based row of TP. For
                        ' example, "12" becomes 11.
                        ii = Val(M_TP(Bi, Ci, Ai, 1) - 1)     'номер пункта техпроцесса на данном месяуе
                        If ii < 0 Then
                            Exit For
                        End If
                        If nFind = 0 Then
                            ' In point mode the current number from TP(ii,2) is used. The match at
                            ' the type check compares it as a string with sFind, so "9.1" does not
                            ' match "9.10".
                            FStrBina2 = Trim(TP(ii, 2))       'читаем номер пункта "актуальной" редакции !!!введенный пункт может быть из предыдущей редакции!!!
                        Else
                            ' In tech-card mode, fields shorter than 5 characters are not
                            ' searched. In that case ix stays 0, because it is reset after every
                            ' hit, and FStrBina2 becomes empty.
                            If Len(Trim(TP(ii, 3))) >= 5 Then
                                ix = InStr(1, Trim(TP(ii, 3)), TFind, CompareMethod.Binary)
                            End If
                            If ix > 0 Then
                                ' InStr finds substrings, so 5 characters are taken from the hit
                                ' and checked numerically below. For the field "x 22-1" and query
                                ' "22", ix = 3 and Mid gives "22-1". The tokens are "22" and "-1",
                                ' and only Val("22") = 22 equals sFind.
                                FStrBina2 = Mid(Trim(TP(ii, 3)), ix, 5)     'читаем номер пункта "актуальной" редакции !!! введенный пункт может быть из предыдущей редакции 
                                ix = 0
                            Else
                                FStrBina2 = ""
                            End If
                        End If
                        TFind2 = FStrBina2                                  ' ссылка на пункт "актуальной" редакции
                        TFind3 = ""
                        ' An empty reference is replaced by a long digit run. This keeps the regex
                        ' and split steps uniform, and the replacement can only match a query of
                        ' the same value.
                        If TFind2 = "" Then
                            TFind2 = "999999999"
                        End If

                        Dim m() As String                                   'Из ссылки достаем только цифры или цифры с точкой
                        ' The regex keeps numeric tokens, optionally preceded by '-', '|' or '.'
                        ' and optionally with a decimal part. From "22-1" it yields "22" and "-1";
                        ' text between the tokens is dropped.
                        m = (From Match0 As Match In Regex.Matches(TFind2, "[-|\.]*[0-9]+(\.[0-9]+)?") Let Capture = Match0.Groups(0).Value Select Capture).ToArray

                        Dim wordArray1 As String = ""          'собираем строки цифр через пробел
                        wordArray1 &= String.Join(vbCrLf, m)

                        Dim chrArray As Char() = {vbCr}
                        Dim wordArray2() As String
                        ' The tokens were joined with CR LF and are split on CR alone, so each
                        ' token after the first keeps a leading line feed. Val ignores that line
                        ' feed in the comparison below.
                        wordArray2 = wordArray1.Split(chrArray)           'Запсываем в массив wordArray2 отдельные цифры полученные из сцепленной строки wordArray1() в которых они разделны пробелами
                        For ui = 0 To wordArray2.Length - 1               'смотрим все цифры. что бы ни пропустить
                            ' The comparison is numeric, so "022" and "22" both match sFind "22",
                            ' while "2" does not match the token "22". If several tokens match,
                            ' the last one wins.
                            If Val(wordArray2(ui)) = Val(sFind) Then      'ищем искомый пункт
                                TFind3 = Trim(wordArray2(ui))
                            End If

                        Next
                        ' TIi holds the selected work type and is compared with TP(ii,8). Index 0
                        ' of CBin means no type filter.
                        TIi = CBin.SelectedItem.ToString                                'определяем тип работы и проверяем условия поиска для него
                        CIi = CBin.SelectedIndex

                        If CBin.SelectedIndex = 0 Then                                  'определяем тип работы и проверяем условия поиска для него ===================== все
                            ' A tech-card hit requires a non-empty TFind3, so the sentinel
                            ' reference can only match a query of the same value. A point hit
                            ' needs exact string equality with TP(ii,2).
                            If (nFind = 0 And TP(ii, 2) = sFind) Or (nFind = 1 And TFind3 <> "" And Val(TFind3) = Val(sFind)) Then         'условие поиска
                                Form2.dgv1.Rows(Bi - 1).Cells(Ci).Style.BackColor = Color.DeepPink

                                counterF += 1         'счетчик найденных результатов
                                ' Every fourth hit (counterF = 4, 8, 12 …) appends a line break,
                                ' so the summary wraps after four entries. Because the counter
                                ' advances per entry, a cell written twice can carry the break
                                ' from its later hit.
                                If (counterF / 4) = Int(counterF / 4) Then                      'разделяет на строки в сообщении выодимом после выполнения поиска
                                    sFbina2(Bi, Ci) = BD_RU(Bi, 2) + " - " + Trim(Str(Ci)) + "-го, " + vbCrLf
                                Else
                                    sFbina2(Bi, Ci) = BD_RU(Bi, 2) + " - " + Trim(Str(Ci)) + "-го, "
                                End If
                            End If
                        End If

                        If CBin.SelectedIndex <> 0 Then                               'определяем тип работы и проверяем условия поиска для него ===================== не все(конкретный тип)
                            ' And binds tighter than Or. The type check therefore applies only
                            ' together with the point-mode condition; the tech-card condition on
                            ' the right is evaluated without TP(ii,8).
                            If (TP(ii, 8) = TIi) And (nFind = 0 And TP(ii, 2) = sFind) Or (nFind = 1 And TFind3 <> "" And Val(TFind3) = Val(sFind)) Then         'условие поиска
                                Form2.dgv1.Rows(Bi - 1).Cells(Ci).Style.BackColor = Color.DeepPink

                                counterF += 1     'счетчик найденных результатов
                                If (counterF / 4) = Int(counterF / 4) Then                      'разделяет на строки в сообщении выодимом после выполнения поиска
                                    sFbina2(Bi, Ci) = BD_RU(Bi, 2) + " - " + Trim(Str(Ci)) + "-го, " + vbCrLf
                                Else
                                    sFbina2(Bi, Ci) = BD_RU(Bi, 2) + " - " + Trim(Str(Ci)) + "-го, "
                                End If
                            End If
                        End If
                    Next
                Next
            End If
        Next

        TFind4 = ""
        ' The summary is built in row order, then column order, whatever order the hits were found
        ' in.
        For rn = 1 To Int(BD_U(1, 13)) Step 1
            For Ci = 1 To LearnMonth(intMonth)
                If sFbina2(rn, Ci) <> "" Then
                    TFind4 = TFind4 + sFbina2(rn, Ci)
                End If
            Next
        Next


        ' The not-found text repeats the raw query. Load compares fFind against this prefix with
        ' an empty query to decide whether to restore the result.
        If TFind4 = "" Then
            TFind4 = "не найдено пункта - " + TFind
        Else
            TFind4 = "Пункт - " + TFind + " найден у...     " + vbCrLf + TFind4

        End If

        ' The result is kept in fFind so that reopening the dialog shows it again.
        TextBox2.Text = TFind4
        fFind = TFind4
        Panel1.BorderStyle = BorderStyle.FixedSingle
        TextBox2.Visible = True
    End Sub

    ''' <summary>
    ''' search runs before the refresh so the views are redrawn after sFind and nFind hold the new
    ''' query. The error paths inside search already refresh the same views themselves.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click   'искать по пунктам техпроцесса
        search()
        If vFind = 0 Then
            Form2.view_ListTP_individ()
        Else
            Form2.view_ListTP_all()
        End If
        D_TPPersonV.view()
        D_TPMonthV.view()
        D_TPDayV.view()
    End Sub

    ''' <summary>
    ''' Resets the query to "-1", clears both text boxes and the stored result, redraws the list
    ''' chosen by vFind, and runs MET2 over the grid. The three search buttons and the exit button
    ''' all call this routine.
    ''' </summary>
    Private Sub ochis()     'сброс..........
        Dim Bi, Ci As UInt16

        Panel1.BorderStyle = BorderStyle.None
        sFind = "-1"
        fFind = ""
        TextBox2.Text = ""
        TextBox1.Text = ""
        TextBox2.Visible = False
        TextBox1.Select()

        If vFind = 0 Then
            Form2.view_ListTP_individ()
        Else
            Form2.view_ListTP_all()
        End If

        For Bi = 1 To Int(BD_U(1, 13)) Step 1
            ' Each value differs from at least one of the three spellings, so this Or is true for
            ' every row. MET2 runs on vacancy rows here as well, unlike in the search routines.
            If BD_RU(Bi, 1) <> "вакансия" Or BD_RU(Bi, 1) <> "Вакансия" Or BD_RU(Bi, 1) <> "ВАКАНСИЯ" Then
                For Ci = 1 To LearnMonth(intMonth)
                    MET2(Bi, Ci)
                Next
            End If
        Next

        D_TPMonthV.view()
        D_TPDayV.view()
        D_TPPersonV.view()
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click     'сброс..........
        ochis()
    End Sub
    'сброс и выход *************************************************************
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click ' выйти
        ochis()
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' Restores the last mode from nFind and the last query from sFind. The type filter is enabled
    ''' only in point mode, matching the radio button handlers.
    ''' </summary>
    Private Sub D_Find_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Left = 5
        Me.Top = 50

        CBin.SelectedIndex = 0
        If nFind = 0 Then
            RBtn1.Checked = True
            CBin.Enabled = True
        End If

        If nFind = 1 Then
            RBtn2.Checked = True
            CBin.Enabled = False
        End If
        dgvF.ClearSelection()
        dgvF2.ClearSelection()
        ToolTip1.SetToolTip(Button4, "Нажмите, что бы окно стало поверх других окон")
        ToolTip1.SetToolTip(Button6, "Нажмите, что бы окно стало поверх других окон")
        ToolTip1.SetToolTip(Button8, "Нажмите, что бы окно стало поверх других окон")
        TextBox1.Text = sFind
        ' The stored result is shown again unless it is empty or equals the not-found prefix with
        ' an empty query. A not-found message that contains a number is still shown.
        If fFind <> "" And fFind <> "не найдено пункта - " Then
            TextBox2.Text = fFind
            TextBox2.Visible = True
            Panel1.BorderStyle = BorderStyle.FixedSingle
        End If
        TextBox1.Select()
        ' oFind stays 1 while the dialog is open; FormClosing sets it back to 0.
        oFind = 1
    End Sub

    ''' <summary>
    ''' Button4, Button6 and Button8 run identical code. Whichever one is clicked, all three
    ''' captions and tooltips change together, so they always show the same TopMost state.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        If Me.TopMost = True Then
            Me.TopMost = False
            Button4.Text = "В"
            ToolTip1.SetToolTip(Button4, "Нажмите, что бы окно стало поверх других окон")
            Button6.Text = "В"
            ToolTip1.SetToolTip(Button6, "Нажмите, что бы окно стало поверх других окон")
            Button8.Text = "В"
            ToolTip1.SetToolTip(Button8, "Нажмите, что бы окно стало поверх других окон")
        Else
            Me.TopMost = True
            Button4.Text = "Т"
            ToolTip1.SetToolTip(Button4, "Нажмите, что бы отменить поверх других окон")
            Button6.Text = "Т"
            ToolTip1.SetToolTip(Button6, "Нажмите, что бы отменить поверх других окон")
            Button8.Text = "Т"
            ToolTip1.SetToolTip(Button8, "Нажмите, что бы отменить поверх других окон")
        End If
    End Sub

    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        If Me.TopMost = True Then
            Me.TopMost = False
            Button4.Text = "В"
            ToolTip1.SetToolTip(Button4, "Нажмите, что бы окно стало поверх других окон")
            Button6.Text = "В"
            ToolTip1.SetToolTip(Button6, "Нажмите, что бы окно стало поверх других окон")
            Button8.Text = "В"
            ToolTip1.SetToolTip(Button8, "Нажмите, что бы окно стало поверх других окон")
        Else
            Me.TopMost = True
            Button4.Text = "Т"
            ToolTip1.SetToolTip(Button4, "Нажмите, что бы отменить поверх других окон")
            Button6.Text = "Т"
            ToolTip1.SetToolTip(Button6, "Нажмите, что бы отменить поверх других окон")
            Button8.Text = "Т"
            ToolTip1.SetToolTip(Button8, "Нажмите, что бы отменить поверх других окон")
        End If
    End Sub

    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        If Me.TopMost = True Then
            Me.TopMost = False
            Button4.Text = "В"
            ToolTip1.SetToolTip(Button4, "Нажмите, что бы окно стало поверх других окон")
            Button6.Text = "В"
            ToolTip1.SetToolTip(Button6, "Нажмите, что бы окно стало поверх других окон")
            Button8.Text = "В"
            ToolTip1.SetToolTip(Button8, "Нажмите, что бы окно стало поверх других окон")
        Else
            Me.TopMost = True
            Button4.Text = "Т"
            ToolTip1.SetToolTip(Button4, "Нажмите, что бы отменить поверх других окон")
            Button6.Text = "Т"
            ToolTip1.SetToolTip(Button6, "Нажмите, что бы отменить поверх других окон")
            Button8.Text = "Т"
            ToolTip1.SetToolTip(Button8, "Нажмите, что бы отменить поверх других окон")
        End If
    End Sub

    ''' <summary>
    ''' The panel keeps fixed margins of 35 px in width and 235 px in height relative to the form.
    ''' </summary>
    Private Sub D_Find_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        Panel1.Width = Me.Width - 35
        Panel1.Height = Me.Height - 235
    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' SuppressKeyPress stops the Enter key from beeping or reaching the TextBox. The key then runs
    ''' the same sequence as Button1.
    ''' </summary>
    Private Sub TextBox1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox1.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.SuppressKeyPress = True
            search()
            If vFind = 0 Then
                Form2.view_ListTP_individ()
            Else
                Form2.view_ListTP_all()
            End If
            D_TPPersonV.view()
            D_TPMonthV.view()
            D_TPDayV.view()
        End If
    End Sub

    ''' <summary>
    ''' The filter is applied per keystroke and only to typed characters, so pasted text bypasses
    ''' it.
    ''' </summary>
    Private Sub TextBox1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox1.KeyPress
        If RBtn1.Checked Then
            ' In point mode a comma is turned into a dot before the check, so "9,1" is typed as
            ' "9.1".
            If e.KeyChar = "," Then e.KeyChar = "."
            If Not Char.IsDigit(e.KeyChar) And (Not e.KeyChar = ".") And Not e.KeyChar = vbBack Then e.Handled = True
        End If

        ' In tech-card mode only digits and backspace pass, which fits the dot check in search.
        If RBtn2.Checked Then
            If Not Char.IsDigit(e.KeyChar) And Not e.KeyChar = vbBack Then e.Handled = True
        End If
    End Sub

    Private Sub D_Find_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
    End Sub

    ''' <summary>
    ''' Tech-card mode disables the work-type filter. The selected CBin index is left unchanged.
    ''' </summary>
    Private Sub RBtn2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RBtn2.Click
        Label3.Text = "ПРИМЕР: 22"
        Label2.Text = ("разрешается ввод только цифровых символов" + vbLf + "при нахождении выделяется розовым цветом")
        CBin.Enabled = False
    End Sub

    ''' <summary>
    ''' Point mode re-enables the work-type filter and shows an example with a dot separator.
    ''' </summary>
    Private Sub RBtn1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RBtn1.Click
        Label3.Text = "ПРИМЕР: 9.1"
        Label2.Text = ("разрешается ввод только цифровых символов, разделителем в написании пункта техпроцесса является точка" + vbLf + "при нахождении выделяется розовым цветом")
        CBin.Enabled = True
    End Sub

    ''' <summary>
    ''' Clearing oFind here means the flag is 0 whichever button or route closes the form.
    ''' </summary>
    Private Sub D_Find_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        oFind = 0
    End Sub
    '###################################################################################################
    Public Sub TabF()

        ' Any exception while filling the grid is caught and leaves dgvF empty.
        Try
            Dim ii, jj, iOW, NNN As Int32
            Dim strNPunkt As String
            ' The year is turned into an offset from 2019 for the yTPTmp and Y_TP arrays; for
            ' example, 2021 gives YY = 2.
            YY = intYear - 2019
            iOW = 0
            NNN = 0

            'читаем количество строк в плане техобслуживания
            For i = 0 To 1023 Step 1
                ' This counts non-empty entries in TP(i,4) across 0..1023. Rows 0..iOW-1 are then
                ' shown, so the grid matches TP only when the filled entries occupy the first iOW
                ' slots.
                If TP(i, 4) <> "" Then
                    iOW = iOW + 1
                End If
            Next

            With dgvF

                .Rows.Clear()

                ' Add(iOW) creates all rows at once, and the loop then fills them by index. With
                ' iOW = 0 no rows are added.
                .Rows.Add(iOW)
                'присвоение ссылок (статическая база)
                For i = 0 To iOW - 1 Step 1
                    strNPunkt = ""                                    'номер пнкта в строку
                    strNPunkt = TP(i, 0)

                    ' The number is zero-padded to three digits so column 7 sorts correctly as
                    ' text: "7" becomes "007", "42" becomes "042", and "123" is unchanged.
                    If Val(strNPunkt) < 10 Then
                        strNPunkt = "00" + Trim(Str(strNPunkt))
                    End If
                    If Val(strNPunkt) > 9 And Val(strNPunkt) < 100 Then
                        strNPunkt = "0" + Trim(Str(strNPunkt))
                    End If
                    If Val(strNPunkt) >= 100 Then
                        strNPunkt = Trim(strNPunkt)
                    End If

                    ' yTPTmp hides a row for the current Cstate and year. The row is hidden but
                    ' can still be counted in NNN below.
                    If yTPTmp(Cstate, YY, i) <> "0" Then
                        dgvF.Rows(i).Visible = False
                    End If
                    'Вставка ссылки в ячейку таблицы (статическая база)
                    For j = 0 To 7 Step 1
                        ' Column mapping: 0 is TP(i,1), 1 is the work type TP(i,8), 2..6 are
                        ' TP(i,2..6), and 7 is the padded number used as a sort key.
                        If j = 1 Then
                            dgvF.Item(j, i).Value = TP(i, 8)
                        ElseIf j > 1 And j < 7 Then
                            dgvF.Item(j, i).Value = TP(i, j)                        'вставка  остальных  значений
                        ElseIf j = 7 Then
                            dgvF.Item(j, i).Value = strNPunkt
                        ElseIf j = 0 Then
                            dgvF.Item(j, i).Value = TP(i, 1)                         ' вставка строки n пункт
                        End If
                    Next

                    'поочередно по строкам схемы запоминаем массива актуального опросного листа тех. процессов
                    ii = Val(dgvF.Item(0, i).Value) - 1                                 'считываем из строки в колонку 0 значение и проверяем найдено ли оно наи нам  нужно.....
                    ' Column 0 holds the one-based number TP(i,1), which becomes a zero-based
                    ' index into Y_TP for the current month.
                    jj = intMonth

                    ' Only rows whose Y_TP flag is "1" for this year and month stay visible and
                    ' are counted. Any other value hides the row.
                    If Y_TP(YY, jj, ii, 1) = "1" Then
                        NNN = NNN + 1
                    Else
                        dgvF.Rows(i).Visible = False

                    End If

                Next
                ' The label reports NNN, the number of points planned for the month, not the
                ' number of rows added.
                Me.lblTFind.Text = "Запланированный на " + MonthName(intMonth) + (strYear + " техпроцесс  Всего: " + Str(NNN) + " пунктов")
                dgvF.ClearSelection()

            End With

        Catch ex As Exception
            ' The grid is left empty on any failure, so a partly filled table is never shown.
            dgvF.Rows.Clear()               ' Error: something  went wrong.
        End Try

    End Sub
    ''' <summary>
    ''' Same fill and hiding by yTPTmp as TabF, without the monthly plan filter. Every added row is
    ''' counted. There is no exception handler here.
    ''' </summary>
    Public Sub TabF2()
        YY = intYear - 2019
        Dim iOW, NNN As Int32
        NNN = 0
        iOW = 0
        Dim strNPunkt As String


        'читаем количество строк в плане техобслуживания
        For i = 0 To 1023 Step 1
            If TP(i, 4) <> "" Then
                iOW = iOW + 1
            End If
        Next

        With dgvF2

            .Rows.Clear()

            .Rows.Add(iOW)
            'присвоение ссылок (статическая база)
            For i = 0 To iOW - 1 Step 1
                strNPunkt = ""                                    'номер пнкта в строку
                strNPunkt = TP(i, 0)

                If Val(strNPunkt) < 10 Then
                    strNPunkt = "00" + Trim(Str(strNPunkt))
                End If
                If Val(strNPunkt) > 9 And Val(strNPunkt) < 100 Then
                    strNPunkt = "0" + Trim(Str(strNPunkt))
                End If
                If Val(strNPunkt) >= 100 Then
                    strNPunkt = Trim(strNPunkt)
                End If

                ' Rows hidden here are still counted in NNN, so Label1 shows every added row.
                If yTPTmp(Cstate, YY, i) <> "0" Then
                    dgvF2.Rows(i).Visible = False
                End If
                'Вставка ссылки в ячейку таблицы (статическая база)
                For j = 0 To 7 Step 1
                    If j = 1 Then
                        dgvF2.Item(j, i).Value = TP(i, 8)
                    ElseIf j > 1 And j < 7 Then
                        dgvF2.Item(j, i).Value = TP(i, j)                        'вставка  остальных  значений
                    ElseIf j = 7 Then
                        dgvF2.Item(j, i).Value = strNPunkt
                    ElseIf j = 0 Then
                        dgvF2.Item(j, i).Value = TP(i, 1)                         ' вставка строки n пункт
                    End If
                Next
                NNN = NNN + 1

            Next

        End With
        Me.Label1.Text = "Всего пунктов техпроцесса в " + strYear + " году: " + Str(NNN)
        ' kk keeps the total for the Enter handler, which rewrites Label1 with the chosen row.
        kk = NNN
        dgvF2.ClearSelection()
    End Sub

    ''' <summary>
    ''' Both grids write the same rowFIND, so the find buttons act on whichever grid last set it.
    ''' Header clicks give RowIndex -1 and are ignored.
    ''' </summary>
    Private Sub dgvF2_CellMouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles dgvF2.CellMouseUp
        If e.RowIndex < 0 Then
            Exit Sub
        End If
        rowFIND = e.RowIndex
        If e.Button = MouseButtons.Left Then
        End If
    End Sub
    Private Sub dgvF_CellMouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles dgvF.CellMouseUp
        If e.RowIndex < 0 Then
            Exit Sub
        End If
        rowFIND = e.RowIndex
        If e.Button = MouseButtons.Left Then
        End If

    End Sub

    ''' <summary>
    ''' The point number is read from the displayed row, so the correct point is used even after the
    ''' grid has been sorted.
    ''' </summary>
    Private Sub MClick(ByVal r As Int16)
        NumFIND = Val(dgvF.Item(0, r).Value)
        searchT()
    End Sub
    Private Sub MClick2(ByVal r As Int16)
        NumFIND = Val(dgvF2.Item(0, r).Value)
        searchT()
    End Sub
    ''' <summary>
    ''' Searches by a point number taken from a grid row, using TP(ix,1). It then switches the query
    ''' to point mode with the current number TP(NumFIND-1,2) and refreshes the views. Any exception
    ''' is swallowed without a message.
    ''' </summary>
    Private Sub searchT()

        Try
            Dim rnn, Ai, Ci, Bi, ix As Int16
            Dim strNP, strNP2, strT As String
            ' Indexed the same way as sFbina2 in search: rows 1..BD_U(1,13), columns 1..31.
            Dim ssF(Int(BD_U(1, 13)), 31) As String
            Dim TFind As String
            Dim counterF As Int16 = 0

            strT = ""
            strNP2 = ""
            ' NumFIND is turned into text for an exact string match against the trimmed TP(ix,1).
            ' For example, 12 matches "12" but not "012".
            TFind = NumFIND

            For Bi = 1 To Int(BD_U(1, 13)) Step 1
                If BD_RU(Bi, 1) <> "вакансия" And BD_RU(Bi, 1) <> "Вакансия" And BD_RU(Bi, 1) <> "ВАКАНСИЯ" Then
                    For Ci = 1 To LearnMonth(intMonth)
                        MET2(Bi, Ci)
                    Next
                End If
            Next


            For Bi = 1 To Int(BD_U(1, 13)) Step 1
                If BD_RU(Bi, 1) <> "вакансия" And BD_RU(Bi, 1) <> "Вакансия" And BD_RU(Bi, 1) <> "ВАКАНСИЯ" Then
                    For Ci = 1 To LearnMonth(intMonth)
                        For Ai = 1 To 10
                            If M_TP(Bi, Ci, Ai, 1) = "" Then
                                Exit For
                            End If
                            ix = Val(M_TP(Bi, Ci, Ai, 1) - 1)     'номер пункта техпроцесса на данном месяуе
                            If ix < 0 Then
                                Exit For
                            End If
                            strNP = Trim(TP(ix, 1))
                            ' strNP2 is set only on a hit. With no hit it stays empty, and the
                            ' not-found message and TextBox1 receive no number.
                            If strNP = TFind Then
                                strNP2 = Trim(TP(ix, 2))
                                Form2.dgv1.Rows(Bi - 1).Cells(Ci).Style.BackColor = Color.DeepPink

                                counterF += 1         'счетчик найденных результатов
                                If (counterF / 4) = Int(counterF / 4) Then                      'разделяет на строки в сообщении выодимом после выполнения поиска
                                    ssF(Bi, Ci) = BD_RU(Bi, 2) + " - " + Trim(Str(Ci)) + "-го, " + vbCrLf
                                Else
                                    ssF(Bi, Ci) = BD_RU(Bi, 2) + " - " + Trim(Str(Ci)) + "-го, "
                                End If
                            End If
                        Next
                    Next
                End If
            Next

            ' Setting nFind = 0 and sFind to the current number means the views, and a later Load,
            ' treat this as a point-mode query.
            sFind = Trim(TP(NumFIND - 1, 2))
            nFind = 0
            If vFind = 0 Then
                Form2.view_ListTP_individ()
            Else
                Form2.view_ListTP_all()
            End If
            D_TPMonthV.view()
            D_TPDayV.view()
            D_TPPersonV.view()

            strT = ""
            For rnn = 1 To Int(BD_U(1, 13)) Step 1
                For Ci = 1 To LearnMonth(intMonth)
                    If ssF(rnn, Ci) <> "" Then
                        strT = strT + ssF(rnn, Ci)
                    End If
                Next
            Next
            ' The summary is built in the same format as search. It is stored in fFind so it
            ' survives reopening the dialog.
            If strT = "" Then
                strT = "не найдено пункта - " + strNP2
            Else
                strT = "Пункт - " + strNP2 + " найден у...     " + vbCrLf + strT
            End If
            TextBox2.Text = strT
            fFind = strT

            TextBox2.Visible = True
            ' TextBox1 receives the current number of the found point, or an empty string when
            ' nothing matched.
            TextBox1.Text = strNP2

        Catch ex As Exception
            ' Error: something  went wrong.
        End Try
    End Sub
    ''' <summary>
    ''' Arrow navigation updates rowFIND in the same way a mouse click does.
    ''' </summary>
    Private Sub dgvF_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dgvF.KeyUp

        If Me.dgvF.CurrentCell Is Nothing Then Exit Sub
        rowFIND = Me.dgvF.CurrentCell.RowIndex

    End Sub
    Private Sub dgvF2_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dgvF2.KeyUp

        If Me.dgvF2.CurrentCell Is Nothing Then Exit Sub
        rowFIND = Me.dgvF2.CurrentCell.RowIndex

    End Sub

    Private Sub Button5_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click       'очистить фильтр на вкладке год
        ochis()
    End Sub
    Private Sub Buttonl_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonL.Click       'очистить фильтр на вкладке весь план техпроцесса
        ochis()
    End Sub

    ''' <summary>
    ''' Enter on dgvF runs the search for the current row. ClearSelection happens first, so the row
    ''' loses its highlight once the search starts.
    ''' </summary>
    Private Sub dgvF_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dgvF.KeyDown
        If Me.dgvF.CurrentCell Is Nothing Then Exit Sub
        rowFIND = Me.dgvF.CurrentCell.RowIndex
        dgvF.ClearSelection()

        Select Case e.KeyCode

            Case Keys.Enter
                MClick(rowFIND)
        End Select

    End Sub


    ''' <summary>
    ''' If CurrentCell is Nothing, reading RowIndex throws, and the handler exits through the empty
    ''' Catch.
    ''' </summary>
    Private Sub dgvF2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dgvF2.KeyDown

        Try
            rowFIND = Me.dgvF2.CurrentCell.RowIndex

            dgvF2.ClearSelection()
            Select Case e.KeyCode

                Case Keys.Enter
                    ' The row number is shown one-based; for example, rowFIND 0 is shown as № 1.
                    Me.Label1.Text = "Всего пунктов техпроцесса в " + strYear + " году: " + Str(kk) + "  Выбран № " + Str(rowFIND + 1)
                    MClick2(rowFIND)
            End Select
        Catch ex As Exception
            ' Error: something  went wrong.

        End Try
    End Sub

    ''' <summary>
    ''' Uses rowFIND, which may have been set last by dgvF2.
    ''' </summary>
    Private Sub btnTFind_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTFind.Click     'в вкладке поиск по техкарте
        MClick(rowFIND)
    End Sub
    Private Sub btnTFind2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTFind2.Click       'в вкладке весь план техпроцесса
        MClick2(rowFIND)
    End Sub
    ''' <summary>
    ''' The grid is rebuilt from TP each time the tab is entered, which discards any earlier sort
    ''' order.
    ''' </summary>
    Private Sub TabPage3_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TabPage3.Enter
        TabF2()
    End Sub
    Private Sub TabPage2_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TabPage2.Enter
        TabF()
    End Sub

    ''' <summary>
    ''' Clicking the header of column 4 sorts by the padded number in column 7, switching between
    ''' descending and ascending order.
    ''' </summary>
    Private Sub dgvF2_ColumnHeaderMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles dgvF2.ColumnHeaderMouseClick
        If e.ColumnIndex = 4 Then
            If idpI = 0 Then
                idpI = 1
                dgvF2.Sort(dgvF2.Columns(7), ListSortDirection.Descending)
            ElseIf idpI = 1 Then
                idpI = 0
                dgvF2.Sort(dgvF2.Columns(7), ListSortDirection.Ascending)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Same toggle as dgvF2, sharing idpI, so two clicks on different grids do not both sort
    ''' descending.
    ''' </summary>
    Private Sub dgvF_ColumnHeaderMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles dgvF.ColumnHeaderMouseClick
        If e.ColumnIndex = 4 Then
            If idpI = 0 Then
                idpI = 1
                dgvF.Sort(dgvF.Columns(7), ListSortDirection.Descending)
            ElseIf idpI = 1 Then
                idpI = 0
                dgvF.Sort(dgvF.Columns(7), ListSortDirection.Ascending)
            End If
        End If
    End Sub
End Class
