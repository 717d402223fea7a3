' Searches the monthly plan for technical-process items and checks the yearly plan against it for
' this form. Each employee row has up to LearnMonth(intMonth) day cells, skipping rows whose
' BD_RU(j,1) reads "вакансия" in one of three casings in most loops. Each day cell has slots
' M_TP(row,day,slot,1) that hold a 1-based index into the TP table. search and skysearch list
' which employees hold a given item on which day; search2 and search22 find TP rows above level
' pPL that Y_TP marks as planned and that no employee holds. skysearch calls MET2 on every cell
' before colouring matches in dgv1 and leaves its text result in fFind, which skyochis clears.
Imports System.Text.RegularExpressions

Partial Public Class Form2
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Asks for an item number and compares it with column 2 of every TP row referenced from the
    ''' plan; an empty answer or Cancel leaves without searching.
    ''' </summary>
    Private Sub search() 'поиск техпроцесса
        Dim i, j, Kscan, kTP, Ltp As Short
        Dim k As Short = 0
        Dim str0, str1, str2, str3 As String
        ' One entry per employee and day, so several matching slots in one cell still produce a
        ' single fragment.
        Dim tpicp(CInt(Int(BD_U(1, 13))), 31) As String
        str0 = InputBox("ВВЕДИТЕ ПУНКТ ТЕХПРОЦЕССА" & vbLf & "ВНИМАНИЕ: разделитель точка" & vbLf & "ПРИМЕР: 9.1", "Поиск техпроцесса")
        If str0 = "" Then Exit Sub

        For j = 1 To Int(BD_U(1, 13))
            If BD_RU(j, 1) <> "вакансия" And BD_RU(j, 1) <> "Вакансия" And BD_RU(j, 1) <> "ВАКАНСИЯ" Then

                For kTP = 1 To LearnMonth(intMonth)
                    For Ltp = 1 To 10
                        ' Slots are read from 1 upward; the first empty slot or a stored value
                        ' below 1 ends that day's scan, and a stored "5" addresses TP row 4.
                        If M_TP(j, kTP, Ltp, 1) = "" Then Exit For
                        Kscan = Val(M_TP(j, kTP, Ltp, 1) - 1)
                        If Kscan < 0 Then Exit For
                        str2 = Trim(TP(Kscan, 2))
                        If str2 = str0 Then
                            k = k + 1
                            ' k counts matching slots rather than cells, and every fifth match
                            ' ends its fragment with a line feed so the message box wraps.
                            If k Mod 5 = 0 Then
                                tpicp(j, kTP) = BD_RU(j, 2) & " - " & Trim(Str(kTP)) & "-го, " & vbLf
                            Else
                                tpicp(j, kTP) = BD_RU(j, 2) & " - " & Trim(Str(kTP)) & "-го, "
                            End If
                        End If
                    Next
                Next
            End If
        Next

        str3 = ""
        ' Fragments are joined employee by employee and, within each, day by day, which sets the
        ' order of the message.
        For j = 1 To Int(BD_U(1, 13))

            For kTP = 1 To LearnMonth(intMonth)

                If tpicp(j, kTP) <> "" Then
                    str3 = str3 + tpicp(j, kTP)

                End If

            Next

        Next

        If str3 = "" Then

            str3 = "не найдено пункта - " & str0

        End If

        MsgBox(str3, MsgBoxStyle.Information, "Пункт - " & str0 & " найден у...")


    End Sub
    ''' <summary>
    ''' Checks a copy ptTP of TP columns 0 to 4, using column 5 as a "held by someone" flag, and
    ''' reports every unheld planned item in one message.
    ''' </summary>
    Private Sub search2() 'проверка планирования годового техпроцесса
        Dim kg, j, t, i, k As Short
        Dim kTP, Ltp, m As Short
        Dim str As String = ""
        Dim ptTP(1023, 5) As String

        For t = 0 To 1023
            For k = 0 To 4
                ptTP(t, k) = TP(t, k)
            Next
            ptTP(t, 5) = ""
        Next

        ' For example, strYear "2021" gives kg = 2 as the first index of Y_TP.
        kg = Val(strYear) - 2019 'это ест какой год (0-12)

        For i = 0 To 1023

            ' An empty level column counts as level 0.
            If ptTP(i, 0) = "" Then
                j = 0
            Else
                j = Int(ptTP(i, 0))
            End If

            If j > pPL Then 'проверка на уровень работа определяется по N в ptTP
                If Y_TP(kg, intMonth, i, 1) = "1" Then 'проверка на запланирован
                    For k = 1 To Int(BD_U(1, 13))
                        For kTP = 1 To LearnMonth(intMonth)
                            For Ltp = 0 To 10
                                ' m is computed before the empty test; an empty slot gives Val 0
                                ' and m = -1, and that slot is then skipped by the test below.
                                m = Val(M_TP(k, kTP, Ltp, 1)) - 1
                                If M_TP(k, kTP, Ltp, 1) <> "" Then
                                    ' The flag is set as soon as any employee on any day holds row
                                    ' i; the loops still run to the end.
                                    If i = m Then
                                        ptTP(i, 5) = "1"
                                    End If

                                End If
                            Next
                        Next
                    Next
                    ' The report names the item by TP column 2.
                    If ptTP(i, 5) = "" Then str = str + "пункт: " + ptTP(i, 2) + " НЕ ЗАПЛАНИРОВАН" + vbCrLf
                End If
            End If
        Next

        ' An empty list means each planned item above pPL is held by at least one employee.
        If str = "" Then
            MsgBox("Хотя бы у одного работника запланировано!", MsgBoxStyle.Information, "Годовой Техпроцесс запланирован")
        Else
            MsgBox(str, MsgBoxStyle.Exclamation, "НЕ ВСЕ ПУНКТЫ ГОДОВОГО ТЕХПРОЦЕССА ЗАПЛАНИРОВАНЫ")
        End If

    End Sub
    ''' <summary>
    ''' Same check as search2, but it copies TP columns 0 to 32 into the shared tttp, uses column 7
    ''' as the flag, which overwrites the copied value, and appends the 0-based indices of unheld
    ''' rows to aPlan, which is not cleared here.
    ''' </summary>
    Private Sub search22() 'сбор не выполненных техпроцессов
        Dim kg, j, k As Short
        Dim t, i As Integer
        Dim kTP, Ltp, m As Short

        For t = 0 To 1023
            For k = 0 To 32
                tttp(t, k) = TP(t, k)
            Next
            tttp(t, 7) = ""
        Next

        kg = Val(strYear) - 2019 'это ест какой год (0-12)

        For i = 0 To 1023
            ' Val turns an empty level column into 0.
            If Val(tttp(i, 0)) > pPL Then 'проверка на уровень работа определяется по N в ptTP
                If Y_TP(kg, intMonth, i, 1) = "1" Then 'проверка на запланирован
                    For k = 1 To Int(BD_U(1, 13))
                        For kTP = 1 To LearnMonth(intMonth)
                            For Ltp = 0 To 10
                                m = Val(M_TP(k, kTP, Ltp, 1)) - 1
                                If M_TP(k, kTP, Ltp, 1) <> "" Then
                                    If i = m Then
                                        tttp(i, 7) = "1"
                                    End If

                                End If
                            Next
                        Next
                    Next
                    If tttp(i, 7) = "" Then

                        aPlan.Add(i)

                    End If
                End If
            End If
        Next

    End Sub

    ''' <summary>
    ''' Runs the search typed in findText, colours each matching day cell in dgv1 and builds the
    ''' same kind of "name - day" summary as search.
    ''' </summary>
    Private Sub skysearch()

        Dim i, j, Kscan, kTP, Ltp, m As Short
        Dim k As Short = 0
        Dim pos As Short
        Dim str0, str1, str2, str3, Ltp1 As String
        Dim tpicp(CInt(Int(BD_U(1, 13))), 31) As String
        Dim str4 As String

        str0 = findText.Text
        ' When btnT2 is checked, a tech-card number without a dot is expected (nFind 1); otherwise
        ' an item number with a dot is expected (nFind 0). Bad input sets sFind to "-1", clears
        ' fFind, redraws the list and leaves.
        If btnT2.Checked = True Then 'стоит номер техкарты
            If str0.IndexOf("."c) = -1 Then
                sFind = str0
                nFind = 1
            Else
                MsgBox("неправильно введен номер техкарты", MsgBoxStyle.Exclamation, "ERROR!")
                nFind = 1
                sFind = "-1"
                fFind = ""
                findText.Select()
                If vFind = 0 Then
                    view_ListTP_individ()
                Else
                    view_ListTP_all()
                End If
                Exit Sub
            End If


        Else 'стоит номер техпроцеса
            If str0.IndexOf("."c) <> -1 Then
                sFind = str0
                nFind = 0
            Else
                MsgBox("неправильно введен номер пункта техпроцесса", MsgBoxStyle.Exclamation, "ERROR!")
                nFind = 0
                sFind = "-1"
                fFind = ""
                findText.Select()
                If vFind = 0 Then
                    view_ListTP_individ()
                Else
                    view_ListTP_all()
                End If
                Exit Sub
            End If

        End If

        ' Every cell goes through MET2 before any match is coloured, so the pink set below is
        ' applied last.
        For i = 1 To Int(BD_U(1, 13))
            If BD_RU(i, 1) <> "вакансия" Or BD_RU(i, 1) <> "Вакансия" Or BD_RU(i, 1) <> "ВАКАНСИЯ" Then
                For j = 1 To LearnMonth(intMonth)
                    Call MET2(i, j)

                Next

            End If
        Next


        For i = 1 To Int(BD_U(1, 13))
            If BD_RU(i, 1) <> "вакансия" And BD_RU(i, 1) <> "Вакансия" And BD_RU(i, 1) <> "ВАКАНСИЯ" Then

                For j = 1 To LearnMonth(intMonth)
                    For m = 1 To 10
                        If M_TP(i, j, m, 1) = "" Then Exit For
                        Kscan = Val(M_TP(i, j, m, 1) - 1)
                        If Kscan < 0 Then Exit For

                        ' Item mode compares TP column 2. Card mode looks for the typed text in
                        ' column 3 and takes the five characters that start at its first
                        ' occurrence.
                        If nFind = 0 Then
                            str2 = Trim(TP(Kscan, 2))
                        Else
                            ' pos starts at 0 and is reset after each hit, so when column 3 is
                            ' shorter than five characters str2 ends up empty.
                            If Len(Trim(TP(Kscan, 3))) >= 5 Then
                                pos = InStr(1, Trim(TP(Kscan, 3)), str0)
                            End If

                            If pos > 0 Then
                                ' Example: column 3 "TK 12345-01" with input "123" gives pos 4 and
                                ' str2 "12345".
                                str2 = Mid(Trim(TP(Kscan, 3)), pos, 5)
                                pos = 0
                            Else
                                str2 = ""
                            End If
                        End If

                        Ltp1 = str2
                        str1 = ""
                        ' An empty extract is replaced by a digit string so the regex below still
                        ' has text to scan.
                        If Ltp1 = "" Then Ltp1 = "999999999"
                        ' Pulls out numeric tokens, each optionally led by "-", "|" or "." and
                        ' optionally followed by a decimal part; "1.2-3" yields "1.2" and "-3".
                        Dim matches = (From Match As Match In Regex.Matches(Ltp1, "[-|\.]*[0-9]+(\.[0-9]+)?") Select Match.Value).ToArray()
                        Dim spl = String.Join(vbCrLf, matches)
                        Dim splitResults() As String
                        Dim splitChars() As Char = {vbCr}
                        ' Tokens are joined with CrLf but split on Cr only, so each token after
                        ' the first keeps a leading line feed, which Val ignores.
                        splitResults = spl.Split(splitChars)
                        For j1 As Int16 = 0 To splitResults.Length - 1
                            ' The comparison is numeric, so "012" matches "12"; when several
                            ' tokens match, the last one is kept.
                            If Val(splitResults(j1)) = Val(sFind) Then str1 = Trim(splitResults(j1))
                        Next

                        ' The selected filter text and index are stored in shared fields; index 0
                        ' means no filter on TP column 8.
                        TIi = CBin.SelectedItem.ToString
                        CIi = CBin.SelectedIndex

                        If CBin.SelectedIndex = 0 Then
                            ' A cell matches in item mode when column 2 equals sFind, and in card
                            ' mode when an extracted token has the same numeric value.
                            If (nFind = 0 And TP(Kscan, 2) = sFind) Or (nFind = 1 And str1 <> "" And Val(str1) = Val(sFind)) Then 'отработка совпадения при обработке базы

                                dgv1.Rows(i - 1).Cells(j).Style.BackColor = Color.DeepPink
                                k = k + 1
                                ' Here every fourth match ends its fragment with a line break.
                                If k / 4 = Int(k / 4) Then
                                    tpicp(i, j) = BD_RU(i, 2) & " - " & Trim(Str(j)) & "-го, " & vbCrLf
                                Else
                                    tpicp(i, j) = BD_RU(i, 2) & " - " & Trim(Str(j)) & "-го, "
                                End If

                            End If
                        End If

                        ' With a filter selected, the match also involves TP column 8 being equal
                        ' to the selected text.
                        If CBin.SelectedIndex <> 0 Then

                            If (TP(Kscan, 8) = TIi And (nFind = 0 And TP(Kscan, 2) = sFind) Or (nFind = 1 And str1 <> "" And Val(str1) = Val(sFind))) Then
                                dgv1.Rows(i - 1).Cells(j).Style.BackColor = Color.DeepPink
                                k = k + 1
                                If k / 4 = Int(k / 4) Then
                                    tpicp(i, j) = BD_RU(i, 2) & " - " & Trim(Str(j)) & "-го, " & vbCrLf
                                Else
                                    tpicp(i, j) = BD_RU(i, 2) & " - " & Trim(Str(j)) & "-го, "
                                End If
                            End If

                        End If
                    Next
                Next

            End If

        Next

        str3 = ""
        For i = 1 To Int(BD_U(1, 13))

            For j = 1 To LearnMonth(intMonth)

                If tpicp(i, j) <> "" Then
                    str3 = str3 + tpicp(i, j)

                End If

            Next

        Next
        ' The summary is not shown here; it is left in fFind.
        fFind = str3

    End Sub

    ''' <summary>
    ''' Clears the search text and state, redraws the list view chosen by vFind and runs MET2 over
    ''' every cell again.
    ''' </summary>
    Private Sub skyochis()
        Dim i, j As UShort
        sFind = "-1"
        fFind = ""
        findText.Text = ""
        findText.Select()
        If vFind = 0 Then
            view_ListTP_individ()
        Else
            view_ListTP_all()
        End If
        For i = 1 To Int(BD_U(1, 13))
            If BD_RU(i, 1) <> "вакансия" Or BD_RU(i, 1) <> "Вакансия" Or BD_RU(i, 1) <> "ВАКАНСИЯ" Then

                For j = 1 To LearnMonth(intMonth)
                    Call MET2(i, j)

                Next

            End If

        Next
    End Sub

    ''' <summary>
    ''' Enter runs the search and redraws the list; SuppressKeyPress keeps the key from reaching the
    ''' text box.
    ''' </summary>
    Private Sub findText_KeyDown(sender As Object, e As KeyEventArgs) Handles findText.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.SuppressKeyPress = True
            skysearch()
            If vFind = 0 Then
                view_ListTP_individ()
            Else
                view_ListTP_all()
            End If
        End If
    End Sub

    Private Sub findText_KeyPress(sender As Object, e As KeyPressEventArgs) Handles findText.KeyPress
        ' A comma becomes a dot so either decimal separator works; only digits, the dot and
        ' Backspace get through.
        If e.KeyChar = "," Then e.KeyChar = "."
        If Not Char.IsDigit(e.KeyChar) AndAlso e.KeyChar <> "."c AndAlso e.KeyChar <> CChar(ChrW(Keys.Back)) Then e.Handled = True
    End Sub

    Private Sub btnT4_MouseClick(sender As Object, e As MouseEventArgs) Handles btnT4.MouseClick
        skysearch()
        If vFind = 0 Then
            view_ListTP_individ()
        Else
            view_ListTP_all()
        End If
    End Sub

    Private Sub btnT3_MouseClick(sender As Object, e As MouseEventArgs) Handles btnT3.MouseClick, btnKO.MouseClick
        skyochis()
    End Sub

    Private Sub btnT2_MouseClick(sender As Object, e As MouseEventArgs) Handles btnT2.MouseClick
        ' In TД mode CBin is disabled, though skysearch still reads its current selection.
        If btnT2.CheckState = CheckState.Checked Then
            btnT2.Text = "TД"
            ToolTip1.SetToolTip(btnT2, "при нажатии кнопки выбирается:" & vbLf + "TД - ввод номера техкарты" & vbLf + "ИТО - ввод пункта техпроцесса")
            CBin.Enabled = False

        Else
            btnT2.Text = "ИТО"
            ToolTip1.SetToolTip(btnT2, "при нажатии кнопки выбирается:" & vbLf + "ИТО - ввод пункта техпроцесса" & vbLf + "TД - ввод номера техкарты")
            CBin.Enabled = True
        End If

    End Sub

    Private Sub btnT1_MouseClick(sender As Object, e As MouseEventArgs) Handles btnT1.MouseClick
        ' avTP1 mirrors the checked state of btnT1 as 1 or 0.
        If btnT1.Checked = True Then
            avTP1 = 1
        Else
            avTP1 = 0
        End If
    End Sub
    Private Sub btnTP_Click(sender As Object, e As EventArgs) Handles btnTP.Click, btnDayTP.Click, РедакторТехпроцессаToolStripMenuItem.Click 'редактор техпроцесса на день
        ' col1 must be a day column from 1 to LearnMonth(intMonth), otherwise no dialog opens.
        If col1 > LearnMonth(intMonth) Or col1 < 1 Then
            Exit Sub
        End If


        D_TPMonth.ShowDialog() 'процедура ввода-вывода техпроцесса на месяц
        ' edcls is set only after the modal dialog has closed.
        edcls = 1

    End Sub
    ''' <summary>
    ''' KZoff is saved and set to 0 for the two calculations and then restored; TKb is 1 only while
    ''' they run.
    ''' </summary>
    Private Sub BtnTK_MouseClick(sender As Object, e As MouseEventArgs) Handles BtnTK.MouseClick 'просчитать годовой вектор
        TKb = 1
        mSMN = 0
        Dim tt As Short = KZoff
        KZoff = 0
        Call KZoT_Month2()
        Call KZoT_Month() 'годовой вектор
        KZoff = tt
        TKb = 0
    End Sub

    Private Sub btnC1_Click(sender As Object, e As EventArgs) Handles btnViewMonth.Click, btnC1.Click, ПосмотретьТехпроцессНаМесяцToolStripMenuItem1.Click 'viewtp
        D_TPMonthV.ShowDialog()
    End Sub

    Private Sub btnC2_Click(sender As Object, e As EventArgs) Handles btnViewDay.Click, btnC2.Click, ПосмотретьТехпроцессУчасткаНаДеньToolStripMenuItem.Click
        ' A col of 0 means no day is selected on the chart.
        If col = 0 Or col > LearnMonth(intMonth) Then
            MsgBox("Выберите на графике число для просмотра техпроцесса участка на день ", vbExclamation)
        Else
            D_TPDayV.ShowDialog()
        End If
    End Sub

    Private Sub btnC3_Click(sender As Object, e As EventArgs) Handles btnViewOkolotok.Click, btnC3.Click, ПосмотретьПерсональныйТехпроцессНаМесяцToolStripMenuItem1.Click
        ' A row of 0 means no employee is selected on the chart.
        If row = 0 Then
            MsgBox("Выберите на графике работника для просмотра персонального техпроцесса на месяц ", vbExclamation)
        Else
            D_TPPersonV.ShowDialog()
        End If
    End Sub
End Class
