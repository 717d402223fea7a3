' Editor dialog for the yearly process templates. TDataload copies the shared arrays yTPTmp,
' RUTPTmp and tpTXT_ into the working copies t_yTPTmp, tRUTPTmp and t_tpTXT_. The grid then shows
' every TP item with a check box for the chosen template row TTT and year index YY, and OK copies
' the working copies back through TDatasave. In t_yTPTmp(TTT, YY, item), a value of 1 means
' unchecked and the grid treats any other value as checked. A side panel splits one item's text
' into four number lists by marker words, then stores a rebuilt string as an override in
' t_tpTXT_(item, 0), which the grid shows in column 3. Cancel closes without TDatasave, so the
' shared arrays keep their last saved state.
Imports System.Globalization 'определяем используемый регион
Imports System.CodeDom
Imports System.EventArgs
Imports System.ComponentModel
Imports WindowsApplication1.Mod_Base1

Public Class D_TPTemp
    ''' <summary>
    ''' Grid row index taken on the last cell click; Button13 scrolls back to it after the grid is
    ''' rebuilt.
    ''' </summary>
    Private cS As Integer 'хранение индекса строки gridview
    ''' <summary>
    ''' y is the number of TP items counted by View_dgvT_Edit. TTT is the template row chosen in
    ''' TSCB_KU, used as the first index of t_yTPTmp. bb is the TP index of the last clicked row,
    ''' which the text panel edits.
    ''' </summary>
    Private y, TTT, bb As Integer
    ''' <summary>
    ''' Year index equal to CboxY.SelectedIndex; Load maps index 0 to 2019.
    ''' </summary>
    Public YY As Integer
    Public ky, pb, rT, cT, rTa, fl, p, LiTx As Integer
    ''' <summary>
    ''' Sort direction toggle for the column 4 header: 0 sorts descending next, 1 ascending.
    ''' </summary>
    Private idpI As Integer = 0
    ''' <summary>
    ''' Set to 1 only by a click in column 7. Every handler that redraws the grid resets it to 0, so
    ''' values written into column 7 during a redraw do not change the data or the counter.
    ''' </summary>
    Private CLIK As Short = 0

    ''' <summary>
    ''' Offset of the mouse inside the dragged control at MouseDown, subtracted on MouseMove so the
    ''' panel does not jump under the cursor.
    ''' </summary>
    Private xM As Integer = 0       'текущие координаты курсора
    Private yM As Integer = 0
    ''' <summary>
    ''' Original TP(bb, 3) text that Panel1_visible splits into tokens.
    ''' </summary>
    Private tpTXT As String
    ''' <summary>
    ''' tpTXT_1 to tpTXT_4 hold one marker group each, built by Btn_Stroka.
    ''' </summary>
    Private tpTXT_1 As String
    Private tpTXT_2 As String
    Private tpTXT_3 As String
    Private tpTXT_4 As String
    ''' <summary>
    ''' Working copy of tpTXT_ (0..1024 by 0..3). Column 0 holds the edited text override for an
    ''' item; an empty string means no override.
    ''' </summary>
    Dim t_tpTXT_(1024, 3) As String 'массив строки ту

    Private Sub D_TPTemp_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        ' The grid keeps a fixed 168 px margin: at form height 738 it is 570 high, and each extra
        ' pixel of form height adds one pixel to the grid.
        Me.dgvT.Height = 570 + (Me.Height - 738)
    End Sub

    Private Sub OK_Button_Click(sender As System.Object, e As System.EventArgs) Handles OK_Button.Click 'ОК сохранить карты ТП и файл ТП

        ' The prompt appears only when both chTmp and sog are 1; otherwise the Else branch saves
        ' and writes directly.
        If chTmp = 1 And sog = 1 Then
            ' The style flags sum to 2+16+1+32 = 51. MsgBox reads that as button code 3
            ' (Yes/No/Cancel) with icon code 48 (exclamation), matching the three answers tested
            ' below.
            Dim msint As Short = MsgBox("У Вас был загружен ШАБЛОН техпроцесса из сохраненного ранее файла-графика!" & vbLf &
                        "ДА - СОХРАНИТЬ измененый ШАБЛОН Техпроцесса в основную базу" & vbLf &
                        "НЕТ - Не сохранять в основную базу, измененые данные сохранятся в файл-график при его сохранении (при закрытии программы или загрузке другого файла-графика, измененные данные базового техпроцесса будут утеряны)" & vbLf &
              "ОТМЕНА -  при выходе из РЕДАКТОРА ШАБЛОНА ТЕХПРОЦЕССА измененные данные базового техпроцесса будут утеряны",
              vbAbortRetryIgnore + MsgBoxStyle.Critical + MsgBoxStyle.OkCancel + MsgBoxStyle.Question, "СОХРАНЕНИЕ ШАБЛОНА ТЕХПРОЦЕССА")


            ' Cancel returns with the shared arrays untouched and the dialog still open.
            If msint = vbCancel Then Exit Sub
            ' Yes copies the working arrays back and also writes the template file.
            If msint = vbYes Then
                TDatasave()
                Mod_File.Write_My_TPT()
                Call MessageBoxTimeOut(Me.Handle, "Cохранено", "Программа Grafik+", MsgBoxStyle.Information, 0, 1000)
            End If

            ' No copies the working arrays back into the shared arrays but does not call
            ' Write_My_TPT.
            If msint = vbNo Then
                TDatasave()
            End If

        Else
            ' Without the prompt, OK always copies back and writes the file. The form stays open
            ' after saving.
            TDatasave()
            Mod_File.Write_My_TPT()
            Call MessageBoxTimeOut(Me.Handle, "Cохранено", "Программа Grafik+", MsgBoxStyle.Information, 0, 1000)
        End If
    End Sub

    Private Sub Cancel_Button_Click(sender As System.Object, e As System.EventArgs) Handles Cancel_Button.Click 'выход
        ' TDatasave is not called here, so edits made since the last OK are not copied to the
        ' shared arrays.
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
        Exit Sub

    End Sub

    Private Sub D_TPTemp_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        Dim toolTipForm As New ToolTip()
        ' Matches Form2's height and top edge so the dialog lines up with it.
        Me.Height = Form2.Height
        Me.Top = Form2.Top
        toolTipForm.SetToolTip(Me.BtnD, "Все пункты выбраны")
        toolTipForm.SetToolTip(Me.BtnP, "Планировать выбранный пункт на последующие года")
        toolTipForm.SetToolTip(Me.CboxY, "Выбор года")
        toolTipForm.SetToolTip(Me.TSCB_KU, "Выбор шаблона годового техпроцеса")

        PrBar = 2
        ' Must run before CboxY.SelectedIndex is set, because the year handler counts and draws
        ' from the working copies filled here.
        TDataload()
        ' Example: strYear "2023" gives index 4. Changing the index raises
        ' CboxY_SelectedIndexChanged, which recounts and redraws.
        CboxY.SelectedIndex = Int(strYear) - 2019
        View_dgvT_Edit()

        Dim j As String
        Dim i As Short
        Dim k As Object

        ' 1 Шаблоны из РУТП
        TSCB_KU.Items.Clear()
        ' tRUTPTmp(40, 1) holds how many template rows start at row 31. For a count of 3, rows 31,
        ' 32 and 33 are checked, and the name in column 2 is added when column 1 is "1".
        If Val(tRUTPTmp(40, 1)) > 0 Then
            For i = 1 To tRUTPTmp(40, 1)
                If tRUTPTmp(30 + i, 1) = "1" Then TSCB_KU.Items.Add(tRUTPTmp(30 + i, 2))
            Next
        End If

        If Val(tRUTPTmp(40, 2)) > 0 Then
            ' When that count is below 2, row 31's name is added without checking its flag, so it
            ' can appear twice if the first loop already added it.
            If tRUTPTmp(40, 1) < 2 Then TSCB_KU.Items.Add(tRUTPTmp(31, 2))

            ' Adds rows 1 to Int(BD_U(1, 13)) whose BD_RU(k, 2) is non-empty and whose flag in
            ' tRUTPTmp(k, 1) is "1".
            For k = 1 To Int(BD_U(1, 13))
                If BD_RU(k, 2) <> "" Then
                    j = tRUTPTmp(k, 2)
                    If tRUTPTmp(k, 1) = "1" Then
                        TSCB_KU.Items.Add(j)
                    End If
                End If
            Next
        End If

        ' Needs at least one item in the list. Selecting index 0 raises
        ' TSCB_KU_SelectedIndexChanged, which sets TTT and redraws the grid.
        TSCB_KU.SelectedIndex = 0
        Me.Cursor = System.Windows.Forms.Cursors.Default
    End Sub

    ''' <summary>
    ''' Rebuilds dgvT from TP, emitting items grouped by TP(p, 0) in ascending order. It fills the
    ''' text columns and applies band colours, then sets the check in column 7 from t_yTPTmp(TTT,
    ''' YY, p) and the override flag in column 9 from t_tpTXT_.
    ''' </summary>
    Sub View_dgvT_Edit() 'индекс, номер, исполн итд, отметка V или нет, кол-во чел участка, подсветка активной строки
        Me.Cursor = System.Windows.Forms.Cursors.AppStarting

        Dim xNZ As Integer
        ' pp3 (1 to 10) is added to these ARGB integers, which shifts only the blue byte.
        ' Gainsboro's 220 reaches at most 230 (pp3 = 10 is even). WhiteSmoke's 245 reaches at most
        ' 254 (largest odd pp3 is 9), so no carry reaches green.
        Dim sngColor4 As Integer = Color.Gainsboro.ToArgb 'цвет строки после небольшого ее оттенения
        Dim sngColor5 As Integer = Color.WhiteSmoke.ToArgb 'цвет строки после небольшого ее оттенения, нечетная строка
        Dim pp1 As Integer = 1
        Dim pp2 As Integer
        Dim pp3 As Integer = 1
        Dim t1 As Integer = 0 'номер строки в гриде
        Dim t2 As Integer 'номер колонки
        Dim p As Integer 'номер строки массива TP

        Dim r As Integer = xNZ
        Dim i As Integer = YY
        y = 0
        Try
            'подсчитал количество строк техпроцесса
            t2 = 0
            ' Counts items with a non-empty TP(t2, 4) over indices 0 to 1023. The grid gets
            ' exactly that many rows, and the loops below only scan indices 0 to y-1.
            Do
                If TP(t2, 4) <> "" Then
                    y += 1
                End If
                t2 += 1
            Loop Until t2 > 1023

            'организовал gridview
            With Me.dgvT
                .Rows.Clear()
                .Rows.Add(y)
                .Columns(0).Width = 30 'ID номер строки по порядку
                .Columns(1).Width = 37 'Статус (ИТО)
                .Columns(2).Width = 65 '№ИТО
                .Columns(3).Width = 70 '№ТД
                .Columns(4).Width = 85 'Периодичность
                ' The title column takes whatever width remains after 450 px for the other
                ' columns.
                .Columns(5).Width = Me.Width - 450 'Название ТД
                .Columns(6).Width = 70
                .Columns(7).Width = 25 'галочка
                .Columns(9).Width = 25 'Колонка №ТД редактировался

                Dim j As Integer
                Dim k As Integer

                'процедура циклами по строкам и колонкам
                For j = 1 To 90 'по X
                    For p = 0 To y - 1  'по Y строки

                        xNZ = Val(TP(p, 0))

                        If xNZ = j Then 'проверка для того чтобы выводить по значению xNZ
                            k = Len(TP(p, 5))
                            'цвет строки если V
                            If t_yTPTmp(TTT, YY, p) <> 1 Then
                                If pp2 <> xNZ Then
                                    pp3 += 1
                                    If pp3 = 11 Then pp3 = 1

                                End If
                            End If

                            Dim w As String = ""

                            ' Pads to three digits so that a text sort on column 8 follows numeric
                            ' order: "7" becomes "007", "42" becomes "042", and "123" is kept.
                            w = TP(p, 0)
                            If Val(w) < 10 Then
                                w = "00" & Trim(Str(w))
                            End If
                            If Val(w) > 9 And Val(w) < 100 Then
                                w = "0" & Trim(Str(w))
                            End If
                            If Val(w) >= 100 Then
                                w = Trim(w)
                            End If

                            ' Column map: 0 is the padded TP(p, 1), 1 is TP(p, 8), 3 is the
                            ' override text or TP(p, 3), and 2, 4, 5 and 6 copy TP(p, column)
                            ' directly.
                            For t2 = 0 To 6
                                If t2 = 0 Then
                                    Dim s As String = TP(p, t2 + 1)
                                    If Val(s) < 10 Then
                                        s = "00" & Trim(Str(s))
                                    End If
                                    If Val(s) > 9 And Val(s) < 100 Then
                                        s = "0" & Trim(Str(s))
                                    End If
                                    If Val(s) >= 100 Then
                                        s = Trim(s)
                                    End If
                                    .Item(t2, t1).Value = s
                                ElseIf t2 = 1 Then
                                    .Item(t2, t1).Value = TP(p, 8)
                                ElseIf t2 = 3 Then
                                    ' An override stored by Button13 replaces the TP text in
                                    ' column 3.
                                    If t_tpTXT_(p, 0) <> "" Then
                                        .Item(t2, t1).Value = t_tpTXT_(p, 0)
                                    Else
                                        .Item(t2, t1).Value = TP(p, t2)
                                    End If
                                Else
                                    .Item(t2, t1).Value = TP(p, t2) 'ф-я находит знач из массива TP по индексам и выводит в грид
                                End If

                                ' even(pp3) picks the base colour, so neighbouring bands alternate
                                ' between the two greys.
                                If even(pp3) = True Then .Item(t2, t1).Style.BackColor = Color.FromArgb(sngColor4 + (pp3))
                                If even(pp3) = False Then .Item(t2, t1).Style.BackColor = Color.FromArgb(sngColor5 + (pp3))
                            Next

                            .Item(8, t1).Value = w

                            ' A value of 1 shows an unchecked pink cell. Any other value,
                            ' including 0, shows a checked green cell.
                            If t_yTPTmp(TTT, YY, p) = 1 Then
                                .Item(7, t1).Value = False
                                .Item(7, t1).Style.BackColor = Color.Pink
                            Else
                                .Item(7, t1).Value = True
                                .Item(7, t1).Style.BackColor = Color.SpringGreen
                            End If

                            ' Column 9 marks items whose text has an override.
                            If t_tpTXT_(p, 0) <> "" Then
                                .Item(9, t1).Value = True
                                .Item(9, t1).Style.BackColor = Color.MistyRose
                            Else
                                .Item(9, t1).Value = False
                                .Item(9, t1).Style.BackColor = Color.Silver
                            End If

                            t1 += 1
                            pp2 = xNZ ' массив X
                        End If
                    Next
                Next

            End With

            Me.Cursor = System.Windows.Forms.Cursors.Default
        Catch ex As Exception
            ' The message reports the column counter t2, grid row t1 and TP index p at the point
            ' of failure.
            MessageBox.Show("Ошибка: " + ex.ToString + vbLf + ex.Message + " !!!" + vbLf + "i-" + Str(t2) + "   t1-" + Str(t1) + "   j-" + Str(p))
            Me.Cursor = System.Windows.Forms.Cursors.Default
        End Try
        Me.Cursor = System.Windows.Forms.Cursors.Default
    End Sub

    Private Sub CboxY_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CboxY.SelectedIndexChanged 'go to next year
        ' Cleared so the redraw's writes into column 7 are not counted as user clicks.
        CLIK = 0
        YY = Me.CboxY.SelectedIndex
        ' Recounts the checked items for the new year before the label is updated.
        OOOtp()

        Dim Z As Integer = 1025 - oPtpT
        Label2.Text = "Из " & Str(oPtp) & " пунктов техпроцесса отмечено " & Str(oPtpT)

        ' Sets the refresh flag; PBar redraws the grid and clears it.
        pb = 1
        PBar()
        Me.dgvT.Focus()
    End Sub

    ''' <summary>
    ''' Redraws only when pb is non-zero, then resets pb to 0.
    ''' </summary>
    Private Sub PBar() 'обновление таблицы по флагу pb
        If pb = 0 Then
            Exit Sub
        End If

        'обновляем таблицу
        View_dgvT_Edit()
        pb = 0
    End Sub

    ''' <summary>
    ''' Counts items t3 with t_yTPTmp(TTT, YY, t3) = 0 and t3 + 1 &lt;= oPtp, meaning checked items
    ''' among the first oPtp. Example: oPtp = 5 with values 0,1,0,0,1 gives oPtpT = 3.
    ''' </summary>
    Private Sub OOOtp() 'счетчик отмечанных пунктов ТП
        Dim t1, t2, t3 As Integer
        oPtpT = 0
        For t1 = 0 To 40
            For t2 = 0 To 10
                For t3 = 0 To 1024
                    ' The two outer loops do work only when t1 = TTT and t2 = YY, so the count
                    ' equals one pass over t3 from 0 to 1024.
                    If t1 = TTT And t2 = YY Then
                        If t_yTPTmp(TTT, YY, t3) = 0 Then
                            If t3 + 1 <= oPtp Then
                                oPtpT += 1
                            End If
                        End If
                    End If
                Next
            Next
        Next
    End Sub
    ''' <summary>
    ''' Finds the template row 1 to 39 whose name in tRUTPTmp(t1, 2) equals the selection. The first
    ''' match wins; if nothing matches, every pass sets TTT to 31, so TTT ends as 31.
    ''' </summary>
    Private Sub TSCB_KU_SelectedIndexChanged(sender As Object, e As EventArgs) Handles TSCB_KU.SelectedIndexChanged 'New combobox for KU tp

        CLIK = 0
        Dim t1 As Short = 1
        For t1 = 1 To 39
            If tRUTPTmp(t1, 2) = TSCB_KU.SelectedItem Then
                TTT = t1
                Exit For
            Else
                TTT = 31
            End If
        Next
        OOOtp()
        Dim Z As Integer = 1025 - oPtpT
        Label2.Text = "Из " & Str(oPtp) & " пунктов техпроцесса отмечено " & Str(oPtpT)

        pb = 1
        PBar()
        Me.dgvT.Focus()
    End Sub

    ''' <summary>
    ''' Commits the check box edit at once, so CellValueChanged fires on each click rather than when
    ''' the cell loses focus.
    ''' </summary>
    Private Sub dgvT_CurrentCellDirtyStateChanged(sender As Object, e As EventArgs) Handles dgvT.CurrentCellDirtyStateChanged
        'вызывает событие от валуе в колонке 7
        If Me.dgvT.IsCurrentCellDirty Then
            Me.dgvT.CommitEdit(DataGridViewDataErrorContexts.Commit)
        End If
    End Sub

    Private Sub dgvT_CellValueChanged(sender As Object, e As DataGridViewCellEventArgs) Handles dgvT.CellValueChanged 'проверяет чекбокс и меняет цвет ячейки!
        ' Row -1 is the header.
        If e.RowIndex = -1 Then Exit Sub

        If e.ColumnIndex <> 7 Then
            Exit Sub
        End If

        ' VV comes from the column 0 cell value, not the row index; for example "007" gives 6.
        ' This keeps it pointing at the same item after the grid is sorted. LE, taken from TP(VV,
        ' 1) - 1, is the item index written below.
        Dim VV As Integer = (Me.dgvT.Item(0, e.RowIndex).Value) - 1 'p как текущий номер строки
        Dim LE As Integer = TP(VV, 1) - 1
        Dim ix As Integer = Val(TP(e.RowIndex, 1)) - 1 'индекс по X
        Dim V2 As String = TP(LE, 5) 'определяем соответствие номера ТД в массиве и в грид

        ' Acts only after a user click in column 7, so values set by View_dgvT_Edit do not change
        ' the flags or the counter.
        If CLIK = 1 Then

            Dim s1 As Integer = 1025 - oPtpT
            'цвет ячейки при выборе check
            If Me.dgvT.Item(7, e.RowIndex).Value = True Then
                ' Checked stores 0 and adjusts oPtpT by one instead of recounting. Unchecked
                ' stores 1 and subtracts one.
                t_yTPTmp(TTT, YY, LE) = 0
                Me.dgvT.Item(7, e.RowIndex).Style.BackColor = Color.SpringGreen
                oPtpT += 1
                s1 = 1025 - oPtpT
                Label2.Text = "Из " & Str(oPtp) & " пунктов техпроцесса отмечено " & Str(oPtpT)
            Else
                t_yTPTmp(TTT, YY, LE) = 1
                Me.dgvT.Item(7, e.RowIndex).Style.BackColor = Color.Pink
                oPtpT -= 1
                s1 = 1025 - oPtpT
                Label2.Text = "Из " & Str(oPtp) & " пунктов техпроцесса отмечено " & Str(oPtpT)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Copies the current year's flags for template TTT over every later year up to index 10. For
    ''' example, YY = 3 overwrites years 4 to 10. Items 0 to 1023 are copied.
    ''' </summary>
    Private Sub BtnP_Click(sender As Object, e As EventArgs) Handles BtnP.Click 'Повтор на последующие года
        Dim i, j As Integer
        For j = YY + 1 To 10
            For i = 0 To 1023
                t_yTPTmp(TTT, j, i) = t_yTPTmp(TTT, YY, i)
            Next
        Next
    End Sub

    ''' <summary>
    ''' Sets every item of the current template and year to 0 (checked), then recounts and redraws.
    ''' </summary>
    Private Sub BtnD_Click(sender As Object, e As EventArgs) Handles BtnD.Click 'выбрать все пункты
        CLIK = 0
        Dim i As Integer
        For i = 0 To 1023
            t_yTPTmp(TTT, YY, i) = 0
        Next
        OOOtp()
        Label2.Text = "Из " & Str(oPtp) & " пунктов техпроцесса отмечено " & Str(oPtpT)

        pb = 1
        PBar()
    End Sub

    ''' <summary>
    ''' The local TTT, YY and PP shadow the form's fields, so copying does not change the current
    ''' template or year. Copies the flag array (0..40, 0..10, 0..1024), the template table and the
    ''' text table.
    ''' </summary>
    Private Sub TDataload() 'замес массив для дальнейшей работы в копию его
        Dim TTT As Short = 0
        Dim YY As Short = 0
        Dim PP As Short = 0

        For TTT = 0 To 40
            For YY = 0 To 10
                For PP = 0 To 1024
                    t_yTPTmp(TTT, YY, PP) = yTPTmp(TTT, YY, PP)
                Next
            Next
        Next

        ' Only columns 0 to 10 of the template table are copied.
        For TTT = 0 To 40
            For YY = 0 To 10
                tRUTPTmp(TTT, YY) = RUTPTmp(TTT, YY)
            Next
        Next

        For PP = 0 To 1024
            For TTT = 0 To 3
                Me.t_tpTXT_(PP, TTT) = tpTXT_(PP, TTT)
            Next
        Next

    End Sub

    ''' <summary>
    ''' Mirror of TDataload, copying the working copies back into the shared arrays. The locals
    ''' again shadow the form's TTT and YY.
    ''' </summary>
    Private Sub TDatasave() 'сохраняем массив основной работы в основной массив !!!
        Dim TTT As Integer = 0
        Dim YY As Integer = 0
        Dim PP As Integer = 0

        For TTT = 0 To 40
            For YY = 0 To 10
                For PP = 0 To 1024
                    yTPTmp(TTT, YY, PP) = t_yTPTmp(TTT, YY, PP)
                Next
            Next
        Next

        For TTT = 0 To 40
            For YY = 0 To 10
                RUTPTmp(TTT, YY) = tRUTPTmp(TTT, YY)
            Next
        Next

        For PP = 0 To 1024
            For TTT = 0 To 3
                tpTXT_(PP, TTT) = Me.t_tpTXT_(PP, TTT)
            Next
        Next

    End Sub

    ''' <summary>
    ''' Sets every item of the current template and year to 1 (unchecked), then recounts and
    ''' redraws.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click 'сбросить все пункты в этом году
        CLIK = 0
        Dim i As Integer
        For i = 0 To 1023
            t_yTPTmp(TTT, YY, i) = 1
        Next
        OOOtp()
        Label2.Text = "Из " & Str(oPtp) & " пунктов техпроцесса отмечено " & Str(oPtpT)

        pb = 1
        PBar()
    End Sub

    Private Sub dgvT_ColumnHeaderMouseClick(sender As Object, e As DataGridViewCellMouseEventArgs) Handles dgvT.ColumnHeaderMouseClick 'Сортировка по ИТО
        ' Sorting by column 8, the zero-padded group number, gives numeric order as text. Each
        ' header click flips the direction.
        If e.ColumnIndex = 4 Then '5 column clicked
            If idpI = 0 Then
                idpI = 1
                Me.dgvT.Sort(dgvT.Columns(8), System.ComponentModel.ListSortDirection.Descending)
            ElseIf idpI = 1 Then
                idpI = 0
                Me.dgvT.Sort(Me.dgvT.Columns(8), System.ComponentModel.ListSortDirection.Ascending)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Records the clicked row and the TP item behind it. CLIK is set only for clicks on the check
    ''' box column.
    ''' </summary>
    Private Sub dgvT_CellMouseClick(sender As Object, e As DataGridViewCellMouseEventArgs) Handles dgvT.CellMouseClick
        If e.RowIndex = -1 Then
            Exit Sub
        End If
        cS = e.RowIndex

        Dim VV As Integer = (Me.dgvT.Item(0, e.RowIndex).Value) - 1 'p как текущий номер строки
        ' Same mapping as in CellValueChanged: the column 0 value gives VV, and TP(VV, 1) - 1
        ' gives the item index kept in bb for the text panel.
        bb = TP(VV, 1) - 1
        Dim ix As Integer = Val(TP(e.RowIndex, 1)) - 1 'индекс по X
        Label1.Text = "i" & Str(TP(bb, 0))

        If e.ColumnIndex = 7 Then
            CLIK = 1
        Else
            CLIK = 0
        End If

    End Sub

    ''' <summary>
    ''' Recounts so oPtpT matches the working flags for the current template and year when the
    ''' dialog closes.
    ''' </summary>
    Private Sub D_TPTemp_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        OOOtp()
    End Sub

    ''' <summary>
    ''' Opens the text panel for item bb and disables the rest of the form until the panel is
    ''' closed. Splits the item's original text into tokens and fills ListBox1 to ListBox4 with the
    ''' numeric tokens after the markers ТПЛ, ТКЛ, РКЛ and ОКЛ. The four chosen lists start empty.
    ''' </summary>
    Private Sub Panel1_visible()

        If bb < 0 Then Exit Sub
        Panel1.Visible = True
        dgvT.Enabled = False
        Button1.Enabled = False
        Button2.Enabled = False
        BtnD.Enabled = False
        BtnP.Enabled = False
        CboxY.Enabled = False
        TSCB_KU.Enabled = False
        OK_Button.Enabled = False
        Cancel_Button.Enabled = False

        ' Label20 shows the current override if there is one, otherwise the TP text.
        If t_tpTXT_(bb, 0) <> "" Then
            Label20.Text = t_tpTXT_(bb, 0)
        Else
            Label20.Text = TP(bb, 3)
        End If
        Label7.Text = TP(bb, 2) & " - " & TP(bb, 5)
        ' Parsing starts from the original TP(bb, 3), not the override, so the lists always
        ' reflect the template text.
        tpTXT = TP(bb, 3)

        ' Splits on dots, commas, semicolons and spaces and drops empty pieces. Example: "ТПЛ. 1,
        ' 2 ТКЛ. 3 ОКЛ. 4" gives ТПЛ,1,2,ТКЛ,3,ОКЛ,4.
        Dim txtSplit() As String = tpTXT.Split(New String() {".", ",", ";", " "}, StringSplitOptions.RemoveEmptyEntries)
        ListBox1.Items.Clear()
        ListBox2.Items.Clear()
        ListBox3.Items.Clear()
        ListBox4.Items.Clear()

        ' выбранные
        ListBox11.Items.Clear()
        ListBox22.Items.Clear()
        ListBox33.Items.Clear()
        ListBox44.Items.Clear()
        TextBox1.Text = ""

        Dim i As Integer
        Dim A1, A2, A3, A4 As Short
        Dim All_pl, All_tkl, All_rkl, All_okl As Short
        Dim ALL_Q As String = "0000"
        ' Records the last position of each marker and a presence flag for it.
        For i = 0 To txtSplit.Count - 1
            If Trim(txtSplit(i)) = "ТПЛ" Then
                A1 = i
                All_pl = 1
            End If

            If Trim(txtSplit(i)) = "ТКЛ" Then
                A2 = i
                All_tkl = 1
            End If

            If Trim(txtSplit(i)) = "РКЛ" Then
                A3 = i
                All_rkl = 1
            End If

            If Trim(txtSplit(i)) = "ОКЛ" Then
                A4 = i
                All_okl = 1
            End If
        Next
        ' Builds a four-character presence mask in marker order. For the example above it is
        ' "1101", with A1 = 0, A2 = 3 and A4 = 5.
        ALL_Q = Trim(Str(All_pl)) & Trim(Str(All_tkl)) & Trim(Str(All_rkl)) & Trim(Str(All_okl))
        ' Each mask case copies the tokens that contain a digit from each marker up to the next
        ' present marker. Loops that start at a marker's own position still skip the marker
        ' itself, because it has no digit. With no marker present, the mask is "0000" and no list
        ' is filled.
        If ALL_Q = "1000" Then
            For i = A1 To txtSplit.Count - 1
                If txtSplit(i).Any(Function(c) IsNumeric(c)) Then
                    ListBox1.Items.Add(Trim(txtSplit(i)))
                End If
            Next
        End If

        If ALL_Q = "1100" Then
            For i = A1 To A2 - 1
                If txtSplit(i).Any(Function(c) IsNumeric(c)) Then
                    ListBox1.Items.Add(Trim(txtSplit(i)))
                End If
            Next
            For i = A2 + 1 To txtSplit.Count - 1
                If txtSplit(i).Any(Function(c) IsNumeric(c)) Then
                    ListBox2.Items.Add(Trim(txtSplit(i)))
                End If
            Next
        End If

        If ALL_Q = "1001" Then
            For i = A1 To A4 - 1
                If txtSplit(i).Any(Function(c) IsNumeric(c)) Then
                    ListBox1.Items.Add(Trim(txtSplit(i)))
                End If
            Next
            For i = A4 + 1 To txtSplit.Count - 1
                If txtSplit(i).Any(Function(c) IsNumeric(c)) Then
                    ListBox4.Items.Add(Trim(txtSplit(i)))
                End If
            Next
        End If

        If ALL_Q = "1110" Then
            For i = A1 To A2 - 1
                If txtSplit(i).Any(Function(c) IsNumeric(c)) Then
                    ListBox1.Items.Add(Trim(txtSplit(i)))
                End If
            Next
            For i = A2 + 1 To A3 - 1
                If txtSplit(i).Any(Function(c) IsNumeric(c)) Then
                    ListBox2.Items.Add(Trim(txtSplit(i)))
                End If
            Next
            For i = A3 + 1 To txtSplit.Count - 1
                If txtSplit(i).Any(Function(c) IsNumeric(c)) Then
                    ListBox3.Items.Add(Trim(txtSplit(i)))
                End If
            Next

        End If

        If ALL_Q = "1011" Then
            For i = A1 To A3 - 1
                If txtSplit(i).Any(Function(c) IsNumeric(c)) Then
                    ListBox1.Items.Add(Trim(txtSplit(i)))
                End If
            Next
            For i = A3 + 1 To A4 - 1
                If txtSplit(i).Any(Function(c) IsNumeric(c)) Then
                    ListBox3.Items.Add(Trim(txtSplit(i)))
                End If
            Next
            For i = A4 + 1 To txtSplit.Count - 1
                If txtSplit(i).Any(Function(c) IsNumeric(c)) Then
                    ListBox4.Items.Add(Trim(txtSplit(i)))
                End If
            Next
        End If

        ' For the example, ListBox1 gets 1 and 2, ListBox2 gets 3, and ListBox4 gets 4.
        If ALL_Q = "1101" Then
            For i = A1 To A2 - 1
                If txtSplit(i).Any(Function(c) IsNumeric(c)) Then
                    ListBox1.Items.Add(Trim(txtSplit(i)))
                End If
            Next
            For i = A2 + 1 To A4 - 1
                If txtSplit(i).Any(Function(c) IsNumeric(c)) Then
                    ListBox2.Items.Add(Trim(txtSplit(i)))
                End If
            Next
            For i = A4 + 1 To txtSplit.Count - 1
                If txtSplit(i).Any(Function(c) IsNumeric(c)) Then
                    ListBox4.Items.Add(Trim(txtSplit(i)))
                End If
            Next
        End If

        If ALL_Q = "1111" Then
            For i = A1 To A2 - 1
                If txtSplit(i).Any(Function(c) IsNumeric(c)) Then
                    ListBox1.Items.Add(Trim(txtSplit(i)))
                End If
            Next
            For i = A2 + 1 To A3 - 1
                If txtSplit(i).Any(Function(c) IsNumeric(c)) Then
                    ListBox2.Items.Add(Trim(txtSplit(i)))
                End If
            Next
            For i = A3 + 1 To A4 - 1
                If txtSplit(i).Any(Function(c) IsNumeric(c)) Then
                    ListBox3.Items.Add(Trim(txtSplit(i)))
                End If
            Next
            For i = A4 + 1 To txtSplit.Count - 1
                If txtSplit(i).Any(Function(c) IsNumeric(c)) Then
                    ListBox4.Items.Add(Trim(txtSplit(i)))
                End If
            Next
        End If

        If ALL_Q = "0111" Then
            For i = A2 To A3 - 1
                If txtSplit(i).Any(Function(c) IsNumeric(c)) Then
                    ListBox2.Items.Add(Trim(txtSplit(i)))
                End If
            Next
            For i = A3 + 1 To A4 - 1
                If txtSplit(i).Any(Function(c) IsNumeric(c)) Then
                    ListBox3.Items.Add(Trim(txtSplit(i)))
                End If
            Next
            For i = A4 + 1 To txtSplit.Count - 1
                If txtSplit(i).Any(Function(c) IsNumeric(c)) Then
                    ListBox4.Items.Add(Trim(txtSplit(i)))
                End If
            Next
        End If
        If ALL_Q = "0011" Then
            For i = A3 + 1 To A4 - 1
                If txtSplit(i).Any(Function(c) IsNumeric(c)) Then
                    ListBox3.Items.Add(Trim(txtSplit(i)))
                End If
            Next
            For i = A4 + 1 To txtSplit.Count - 1
                If txtSplit(i).Any(Function(c) IsNumeric(c)) Then
                    ListBox4.Items.Add(Trim(txtSplit(i)))
                End If
            Next
        End If
        If ALL_Q = "0001" Then
            For i = A4 + 1 To txtSplit.Count - 1
                If txtSplit(i).Any(Function(c) IsNumeric(c)) Then
                    ListBox4.Items.Add(Trim(txtSplit(i)))
                End If
            Next
        End If

        If ALL_Q = "0100" Then
            For i = A2 + 1 To txtSplit.Count - 1
                If txtSplit(i).Any(Function(c) IsNumeric(c)) Then
                    ListBox2.Items.Add(Trim(txtSplit(i)))
                End If
            Next
        End If
        If ALL_Q = "0110" Then
            For i = A2 + 1 To A3 - 1
                If txtSplit(i).Any(Function(c) IsNumeric(c)) Then
                    ListBox2.Items.Add(Trim(txtSplit(i)))
                End If
            Next

            For i = A3 + 1 To txtSplit.Count - 1
                If txtSplit(i).Any(Function(c) IsNumeric(c)) Then
                    ListBox3.Items.Add(Trim(txtSplit(i)))
                End If
            Next
        End If
        If ALL_Q = "1010" Then
            For i = A1 To A3 - 1
                If txtSplit(i).Any(Function(c) IsNumeric(c)) Then
                    ListBox1.Items.Add(Trim(txtSplit(i)))
                End If
            Next
            For i = A3 + 1 To txtSplit.Count - 1
                If txtSplit(i).Any(Function(c) IsNumeric(c)) Then
                    ListBox3.Items.Add(Trim(txtSplit(i)))
                End If
            Next
        End If
        If ALL_Q = "0010" Then

            For i = A3 + 1 To txtSplit.Count - 1
                If txtSplit(i).Any(Function(c) IsNumeric(c)) Then
                    ListBox3.Items.Add(Trim(txtSplit(i)))
                End If
            Next
        End If
        If ALL_Q = "0101" Then
            For i = A2 To A4 - 1
                If txtSplit(i).Any(Function(c) IsNumeric(c)) Then
                    ListBox2.Items.Add(Trim(txtSplit(i)))
                End If
            Next
            For i = A4 + 1 To txtSplit.Count - 1
                If txtSplit(i).Any(Function(c) IsNumeric(c)) Then
                    ListBox4.Items.Add(Trim(txtSplit(i)))
                End If
            Next
        End If

    End Sub

    ''' <summary>
    ''' Opens the text panel for the last clicked item.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Call Panel1_visible()
    End Sub

    Private Sub Button12_Click(sender As Object, e As EventArgs) Handles Button12.Click

        ' Closes the panel without storing anything and re-enables the controls that
        ' Panel1_visible disabled.
        Panel1.Visible = False
        dgvT.Enabled = True
        Button1.Enabled = True
        Button2.Enabled = True
        BtnD.Enabled = True
        BtnP.Enabled = True
        CboxY.Enabled = True
        TSCB_KU.Enabled = True
        OK_Button.Enabled = True
        Cancel_Button.Enabled = True
    End Sub

    Private Sub Panel1_MouseMove(sender As Object, e As MouseEventArgs) Handles Panel1.MouseMove 'Перетащить панель
        If e.Button = Windows.Forms.MouseButtons.Left Then
            ' The screen cursor position minus the grab offset gives the panel's new top-left
            ' corner on screen, which is then converted to form coordinates.
            Dim p As New Point(Cursor.Position.X - xM, Cursor.Position.Y - yM)
            Panel1.Location = Me.PointToClient(p)
        End If
    End Sub

    ''' <summary>
    ''' Stores the grab offset used by Panel1_MouseMove.
    ''' </summary>
    Private Sub Panel1_MouseDown(sender As Object, e As MouseEventArgs) Handles Panel1.MouseDown
        xM = e.X
        yM = e.Y
    End Sub

    ''' <summary>
    ''' Stores the grab offset so the panel can also be dragged by Label3.
    ''' </summary>
    Private Sub Label3_MouseDown(sender As Object, e As MouseEventArgs) Handles Label3.MouseDown
        xM = e.X
        yM = e.Y
    End Sub

    Private Sub Label3_MouseMove(sender As Object, e As MouseEventArgs) Handles Label3.MouseMove 'Перетащить панель
        If e.Button = Windows.Forms.MouseButtons.Left Then
            Dim p As New Point(Cursor.Position.X - xM, Cursor.Position.Y - yM)
            Panel1.Location = Me.PointToClient(p)
        End If
    End Sub

    Private Sub BtnTPL__Click(sender As Object, e As EventArgs) Handles BtnTPL_.Click
        Try
            ' With no selection, adding Nothing throws before anything changes. The empty Catch
            ' then leaves both lists as they were. The same applies to the other seven move
            ' buttons.
            ListBox11.Items.Add(ListBox1.SelectedItem)
            ListBox1.Items.RemoveAt(ListBox1.SelectedIndex)
        Catch ex As Exception

        End Try

    End Sub

    Private Sub BtnTKL__Click(sender As Object, e As EventArgs) Handles BtnTKL_.Click
        Try
            ListBox22.Items.Add(ListBox2.SelectedItem)
            ListBox2.Items.RemoveAt(ListBox2.SelectedIndex)
        Catch ex As Exception

        End Try

    End Sub

    Private Sub BtnRKL__Click(sender As Object, e As EventArgs) Handles BtnRKL_.Click
        Try
            ListBox33.Items.Add(ListBox3.SelectedItem)
            ListBox3.Items.RemoveAt(ListBox3.SelectedIndex)
        Catch ex As Exception

        End Try

    End Sub

    Private Sub BtnOKL__Click(sender As Object, e As EventArgs) Handles BtnOKL_.Click
        Try
            ListBox44.Items.Add(ListBox4.SelectedItem)
            ListBox4.Items.RemoveAt(ListBox4.SelectedIndex)
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Moves a chosen number back from ListBox11 to ListBox1.
    ''' </summary>
    Private Sub Btn_TPL_Click(sender As Object, e As EventArgs) Handles Btn_TPL.Click
        Try
            ListBox1.Items.Add(ListBox11.SelectedItem)
            ListBox11.Items.RemoveAt(ListBox11.SelectedIndex)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub Btn_TKL_Click(sender As Object, e As EventArgs) Handles Btn_TKL.Click
        Try
            ListBox2.Items.Add(ListBox22.SelectedItem)
            ListBox22.Items.RemoveAt(ListBox22.SelectedIndex)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub Btn_RKL_Click(sender As Object, e As EventArgs) Handles Btn_RKL.Click
        Try
            ListBox3.Items.Add(ListBox33.SelectedItem)
            ListBox33.Items.RemoveAt(ListBox33.SelectedIndex)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub Btn_OKL_Click(sender As Object, e As EventArgs) Handles Btn_OKL.Click
        Try
            ListBox4.Items.Add(ListBox44.SelectedItem)
            ListBox44.Items.RemoveAt(ListBox44.SelectedIndex)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds the item text from the chosen lists as marker, dot, space, then the items joined by
    ''' ", ". Example: ListBox11 with 1 and 2 and ListBox44 with 4 gives "ТПЛ. 1, 2", then three
    ''' spaces, then "ОКЛ. 4".
    ''' </summary>
    Private Sub Btn_Stroka_Click(sender As Object, e As EventArgs) Handles Btn_Stroka.Click
        Try
            tpTXT_1 = ""
            tpTXT_2 = ""
            tpTXT_3 = ""
            tpTXT_4 = ""

            TextBox1.Text = ""
            If Not String.Join(", ", ListBox11.Items.OfType(Of Object)) = "" Then
                tpTXT_1 = "ТПЛ. " & String.Join(", ", ListBox11.Items.OfType(Of Object))
            End If
            If Not String.Join(", ", ListBox22.Items.OfType(Of Object)) = "" Then
                tpTXT_2 = "ТКЛ. " & String.Join(", ", ListBox22.Items.OfType(Of Object))
            End If
            If Not String.Join(", ", ListBox33.Items.OfType(Of Object)) = "" Then
                tpTXT_3 = "РКЛ. " & String.Join(", ", ListBox33.Items.OfType(Of Object))
            End If
            If Not String.Join(", ", ListBox44.Items.OfType(Of Object)) = "" Then
                tpTXT_4 = "ОКЛ. " & String.Join(", ", ListBox44.Items.OfType(Of Object))
            End If

            ' Groups are always joined by single spaces, so empty groups leave extra spaces inside
            ' the text; Button13 trims only the ends.
            TextBox1.Text = tpTXT_1 & " " & tpTXT_2 & " " & tpTXT_3 & " " & tpTXT_4

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Re-parses the original text, discarding the current picks and the preview.
    ''' </summary>
    Private Sub Btn_back_Click(sender As Object, e As EventArgs) Handles Btn_back.Click
        Call Panel1_visible()


    End Sub

    ''' <summary>
    ''' Closes the panel without storing, the same as Button12.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Panel1.Visible = False
        dgvT.Enabled = True
        Button1.Enabled = True
        Button2.Enabled = True
        BtnD.Enabled = True
        BtnP.Enabled = True
        CboxY.Enabled = True
        TSCB_KU.Enabled = True
        OK_Button.Enabled = True
        Cancel_Button.Enabled = True
    End Sub

    Private Sub Button13_Click(sender As Object, e As EventArgs) Handles Button13.Click

        ' Stores the trimmed preview as the override, in the working copy only; the shared tpTXT_
        ' receives it on OK. An empty preview stores "", so the grid falls back to TP(p, 3) and
        ' column 9 shows no override.
        t_tpTXT_(bb, 0) = Trim(TextBox1.Text)
        CLIK = 0
        Me.Cursor = System.Windows.Forms.Cursors.AppStarting
        ' Rebuilds the grid to show the new text, then scrolls back to the row clicked before the
        ' panel opened.
        View_dgvT_Edit()
        Me.dgvT.FirstDisplayedScrollingRowIndex = cS
        Me.Cursor = System.Windows.Forms.Cursors.Default

        Panel1.Visible = False
        dgvT.Enabled = True
        Button1.Enabled = True
        Button2.Enabled = True
        BtnD.Enabled = True
        BtnP.Enabled = True
        CboxY.Enabled = True
        TSCB_KU.Enabled = True
        OK_Button.Enabled = True
        Cancel_Button.Enabled = True
    End Sub

    ''' <summary>
    ''' The form's help button opens I_template_TP as a modal dialog.
    ''' </summary>
    Private Sub D_TPTemp_HelpButtonClicked(sender As Object, e As CancelEventArgs) Handles Me.HelpButtonClicked
        I_template_TP.ShowDialog()
    End Sub

End Class
