' Shows one month of the technological process as a grid. The grid is rebuilt from shared arrays
' that live outside this form, and rows matching the current search settings (sFind, nFind, TIi)
' are tinted. Load and Activated both set the header, call view and start Timer1. The timer polls
' the keyboard so Ctrl+F opens D_Find and Ctrl+P prints the grid, the same actions as BtnFind and
' btnMP. Activated also scrolls to the first highlighted row. Closing the form by any route ends
' in FormClosed, which stops the timer.
Imports System.Text.RegularExpressions

Public Class D_TPMonthV
    Private s1 As String
    Private fPrev, pPrev As Boolean
    ''' <summary>
    ''' Win32 call that reads a key's physical state at the moment of the call rather than from the
    ''' message queue, so the timer sees keys even when a grid cell has focus.
    ''' </summary>
    Declare Function GetAsyncKeyState Lib "user32.dll" (ByVal vKey As System.Windows.Forms.Keys) As Short

    ''' <summary>
    ''' Any exception raised while reading keys or running the shortcut actions is caught and
    ''' dropped, so the timer keeps ticking.
    ''' </summary>
    Private Sub Timer1_Tick_1(sender As Object, e As EventArgs) Handles Timer1.Tick
        Try
            ' Each shortcut fires once when both keys go down while this form is active. Only left
            ' Ctrl counts.
            If KeysWentDown(Me, GetAsyncKeyState(Keys.LControlKey), GetAsyncKeyState(Keys.F), fPrev) Then findd()
            ' The timer's own sender and e are passed through; btnMP_Click does not use them.
            If KeysWentDown(Me, GetAsyncKeyState(Keys.LControlKey), GetAsyncKeyState(Keys.P), pPrev) Then btnMP_Click(sender, e)
        Catch ex As Exception

        End Try

    End Sub

    ' Элемент управления OK (button_OK):
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        ' При нажатии кнопки "ОК" диалоговое окно становится невидимым,
        ' и в его свойство "DialogResult" присваивается значение
        ' "DialogResult.OK"
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        ' The timer is not stopped here; FormClosed, raised by this Close, stops it.
        Me.Close()
    End Sub
    ''' <summary>
    ''' Stops the timer before closing; FormClosed stops it again, which is harmless.
    ''' </summary>
    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Timer1.Stop()
        Me.Close()
    End Sub
    Private Sub D_TPMonthV_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Timer1.Stop()
        Me.Close()
    End Sub
    ''' <summary>
    ''' Rebuilds DataGridViewM from M_TP, walking day, then record i, then up to ten entries. Each
    ''' kept entry adds one row, numbered by a running counter j over the whole month.
    ''' </summary>
    Sub view()
        Dim n As Integer, n1 As String
        Dim j As Short = 0, r1 As String
        Dim s As String = "", r As String = "", i As Integer, STiii As Integer
        Dim rP As String, ts As String, tn As String
        Dim q, nf, rn, rf, tu, pu, npu, ru As String
        Dim k1 As Integer, k2 As Integer, k3 As Integer, k4 As Integer
        Dim m() As String, MC As Color
        Dim uu As Boolean
        DataGridViewM.Rows.Clear()
        ' Two-digit month for the date column: Str(3) gives " 3", Trim removes the leading space,
        ' and the pad makes "03".
        If intMonth < 10 Then
            n1 = "0" & Trim(Str(intMonth))
        Else
            n1 = Trim(Str(intMonth))
        End If
        ' Column 7 holds the shift code. It is shown only when RUTPTmp(40, 1) reads above 1.
        If Val(RUTPTmp(40, 1)) > 1 Then DataGridViewM.Columns.Item(7).Visible = True Else DataGridViewM.Columns.Item(7).Visible = False
        For t = 1 To (LearnMonth(intMonth))
            If t < 10 Then
                s = "0" & Trim(Str(t))
            Else
                s = Trim(Str(t))
            End If
            For i = 1 To Int(BD_U(1, 13))
                ' Records named as a vacancy are skipped in exactly these three spellings; any
                ' other letter case still passes.
                If BD_RU(i, 1) <> "вакансия" And BD_RU(i, 1) <> "Вакансия" And BD_RU(i, 1) <> "ВАКАНСИЯ" Then
                    For k = 1 To 10
                        ' Field 1 holds an index into TP, offset by one. An empty or zero field
                        ' gives n = -1 and ends this record's entries for the day, so entries must
                        ' be packed from k = 1.
                        n = (Val(M_TP(i, t, k, 1)) - 1) : If n < 0 Then Exit For
                        ts = M_TP(i, t, k, 2)
                        rP = M_TP(i, t, k, 5)
                        ' A code of 31 takes the shift prefix from BD_U(1, 12); any other value
                        ' indexes RUTPTmp.
                        STiii = Val(M_TP(i, t, k, 6))
                        'Код смены
                        If STiii = 31 Then r1 = Microsoft.VisualBasic.Left(BD_U(1, 12), 2) Else r1 = Microsoft.VisualBasic.Left(RUTPTmp(STiii, 2), 2)
                        ' Fields 7 and 8 choose one of three cases. If both are zero, the row
                        ' belongs to record i. If field 7 alone is set, the row is shown for the
                        ' record field 7 points to. If field 8 is set, no row is added.
                        If Val(M_TP(i, t, k, 7)) = 0 And Val(M_TP(i, t, k, 8)) = 0 Then
                            j = (j + 1)
                            ' Three-digit row number: j = 7 gives "007", 42 gives "042", and 100
                            ' or more is left unpadded.
                            If j < 10 Then r = "00" & Trim(Str(j))
                            If j >= 10 And j < 100 Then r = "0" & Trim(Str(j))
                            If j >= 100 Then r = Trim(Str(j))
                            If M_TP(i, t, k, 3) = "1" Then uu = True Else uu = False
                            ru = BD_RU(i, 1)
                            ' Text from tpTXT_ replaces TP(n, 3) in column 4 only when it is
                            ' non-empty.
                            If tpTXT_(n, 0) <> "" Then
                                tn = tpTXT_(n, 0)
                            Else
                                tn = TP(n, 3)
                            End If
                            ' Columns 0 to 12 are filled in this order. The date is day.month.,
                            ' e.g. day 5 of March gives "05.03.". The Boolean uu becomes "True" or
                            ' "False" in the String array.
                            m = {r, s & "." & n1 & ".", TP(n, 8), TP(n, 2), tn, TP(n, 4), ru, r1, TP(n, 5), ts, rP, uu, TP(n, 0)}
                            DataGridViewM.Rows.Add(m)
                            If uu = True Then
                                DataGridViewM.Rows(DataGridViewM.Rows.Count - 1).Cells(9).Style.BackColor = Color.LightGreen
                            Else
                                DataGridViewM.Rows(DataGridViewM.Rows.Count - 1).Cells(9).Style.BackColor = Color.White
                            End If
                        End If

                        If Val(M_TP(i, t, k, 7)) <> 0 And Val(M_TP(i, t, k, 8)) = 0 Then
                            j = (j + 1)
                            If j < 10 Then r = "00" & Trim(Str(j))
                            If j >= 10 And j < 100 Then r = "0" & Trim(Str(j))
                            If j >= 100 Then r = Trim(Str(j))
                            If M_TP(i, t, k, 3) = "1" Then uu = True Else uu = False
                            ru = BD_RU(Val(M_TP(i, t, k, 7)), 1)
                            If tpTXT_(n, 0) <> "" Then
                                tn = tpTXT_(n, 0)
                            Else
                                tn = TP(n, 3)
                            End If
                            ' Column 8 is prefixed with "На околотке:" and BD_RU fields 39 and 40
                            ' of the owning record i.
                            m = {r, s & "." & n1 & ".", TP(n, 8), TP(n, 2), tn, TP(n, 4), ru, r1,
                                 "На околотке:" + BD_RU(i, 39) + " - " + BD_RU(i, 40) + "  " & TP(n, 5), ts, rP, uu, TP(n, 0)}
                            DataGridViewM.Rows.Add(m)
                            ' Columns 6 to 8 are tinted so rows moved to another record stand
                            ' apart from the record's own rows.
                            DataGridViewM.Rows(DataGridViewM.Rows.Count - 1).Cells(6).Style.BackColor = Color.LemonChiffon
                            DataGridViewM.Rows(DataGridViewM.Rows.Count - 1).Cells(7).Style.BackColor = Color.LemonChiffon
                            DataGridViewM.Rows(DataGridViewM.Rows.Count - 1).Cells(8).Style.BackColor = Color.LemonChiffon
                            If uu = True Then
                                DataGridViewM.Rows(DataGridViewM.Rows.Count - 1).Cells(9).Style.BackColor = Color.LightGreen
                            Else
                                DataGridViewM.Rows(DataGridViewM.Rows.Count - 1).Cells(9).Style.BackColor = Color.White
                            End If
                        End If
                        ' When field 8 is zero, exactly one of the two branches above has just
                        ' added a row. So the last grid row used below is always this entry's row.
                        If Val(M_TP(i, t, k, 8)) <> 0 Then Continue For
                        Dim k8 As Short = 0
                        Dim s8 As String = ""
                        Dim ss As String = sFind
                        ' Looks for sFind only in texts of at least five characters. It then takes
                        ' five characters from the hit: sFind "47" in "Track 47-12" gives "47-12".
                        If Len(Trim(TP(n, 3))) >= 5 Then k8 = InStr(1, Trim(TP(n, 3)), ss)
                        If k8 > 0 Then
                            s8 = Microsoft.VisualBasic.Mid(Trim(TP(n, 3)), k8, 5) : k8 = 0
                        Else
                            s8 = ""
                        End If
                        Dim sss8 As String = s8, s9 As String = ""
                        ' With no hit, a fixed number stands in. It can only match an sFind of
                        ' that same value.
                        If sss8 = "" Then sss8 = "999999999"

                        ' Pulls numeric tokens, each with optional leading '-', '|' or '.' and an
                        ' optional fraction: "47-12" gives "47" and "-12".
                        Dim numbers As String() = (From x As Match In Regex.Matches(sss8, "[-|\.]*[0-9]+(\.[0-9]+)?") Select x.Groups(0).Value).ToArray 'мин со знаком. и дробные, преобраз в плоский массив стр
                        Dim joined As String = String.Join(vbCrLf, numbers) 'Преобраз масс в стр
                        'добаление разделителя
                        Dim sk As Char() = {vbCr} 'Массив символов
                        ' Splitting the CR-LF join on CR alone leaves a line feed before every
                        ' piece but the first. Val skips it, so the comparison still reads the
                        ' number.
                        Dim pieces As String() = joined.Split(sk) 'Массив строк
                        Dim sm1 As Short
                        ' s9 ends as the last piece whose value equals sFind numerically. In the
                        ' example, "47" matches and "-12" does not.
                        For sm1 = 0 To pieces.Length - 1
                            If Val(pieces(sm1)) = Val(sFind) Then
                                s9 = Trim(pieces(sm1))
                            End If
                        Next sm1

                        ' TIi "все" or empty means no filter on column 2. nFind 0 needs column 3
                        ' to equal sFind exactly. nFind 1 needs the number found in TP(n, 3) to
                        ' match.
                        If TIi = "все" Or TIi = "" Then
                            If ((nFind = 0 And TP(n, 2) = sFind) Or (nFind = 1 And s9 <> "" And Val(s9) = Val(sFind))) Then
                                DataGridViewM.Rows(DataGridViewM.Rows.Count - 1).Cells(0).Style.BackColor = Color.LightPink
                                DataGridViewM.Rows(DataGridViewM.Rows.Count - 1).Cells(1).Style.BackColor = Color.LightCoral
                                DataGridViewM.Rows(DataGridViewM.Rows.Count - 1).Cells(2).Style.BackColor = Color.LightPink
                                DataGridViewM.Rows(DataGridViewM.Rows.Count - 1).Cells(3).Style.BackColor = Color.LightPink
                                DataGridViewM.Rows(DataGridViewM.Rows.Count - 1).Cells(4).Style.BackColor = Color.LightPink
                                DataGridViewM.Rows(DataGridViewM.Rows.Count - 1).Cells(5).Style.BackColor = Color.LightPink
                                DataGridViewM.Rows(DataGridViewM.Rows.Count - 1).Cells(6).Style.BackColor = Color.LightPink
                                DataGridViewM.Rows(DataGridViewM.Rows.Count - 1).Cells(7).Style.BackColor = Color.LightPink
                                DataGridViewM.Rows(DataGridViewM.Rows.Count - 1).Cells(8).Style.BackColor = Color.LightPink
                                DataGridViewM.Rows(DataGridViewM.Rows.Count - 1).Cells(9).Style.BackColor = Color.LightPink
                                DataGridViewM.Rows(DataGridViewM.Rows.Count - 1).Cells(10).Style.BackColor = Color.LightPink
                            End If
                        Else
                            ' Same test as above, but only rows whose column 2 equals TIi can
                            ' match.
                            If TP(n, 8) = TIi And ((nFind = 0 And TP(n, 2) = sFind) Or (nFind = 1 And s9 <> "" And Val(s9) = Val(sFind))) Then
                                DataGridViewM.Rows(DataGridViewM.Rows.Count - 1).Cells(0).Style.BackColor = Color.LightPink
                                DataGridViewM.Rows(DataGridViewM.Rows.Count - 1).Cells(1).Style.BackColor = Color.LightCoral
                                DataGridViewM.Rows(DataGridViewM.Rows.Count - 1).Cells(2).Style.BackColor = Color.LightPink
                                DataGridViewM.Rows(DataGridViewM.Rows.Count - 1).Cells(3).Style.BackColor = Color.LightPink
                                DataGridViewM.Rows(DataGridViewM.Rows.Count - 1).Cells(4).Style.BackColor = Color.LightPink
                                DataGridViewM.Rows(DataGridViewM.Rows.Count - 1).Cells(5).Style.BackColor = Color.LightPink
                                DataGridViewM.Rows(DataGridViewM.Rows.Count - 1).Cells(6).Style.BackColor = Color.LightPink
                                DataGridViewM.Rows(DataGridViewM.Rows.Count - 1).Cells(7).Style.BackColor = Color.LightPink
                                DataGridViewM.Rows(DataGridViewM.Rows.Count - 1).Cells(8).Style.BackColor = Color.LightPink
                                DataGridViewM.Rows(DataGridViewM.Rows.Count - 1).Cells(9).Style.BackColor = Color.LightPink
                                DataGridViewM.Rows(DataGridViewM.Rows.Count - 1).Cells(10).Style.BackColor = Color.LightPink
                            End If
                        End If
                    Next k
                End If
            Next i
        Next t
        k1 = DataGridViewM.Rows.Count
        k2 = DataGridViewM.VerticalScrollingOffset
        DataGridViewM.Columns.Item(0).ReadOnly = True
        ' Fills the remaining cells of columns 1 to 4 with base colours. The checks keep the
        ' search tints set above, so highlighted rows stay visible.
        For k1 = 0 To DataGridViewM.RowCount - 1
            If DataGridViewM.Item(1, k1).Style.BackColor <> Color.LightCoral Then DataGridViewM.Item(1, k1).Style.BackColor = Color.Gainsboro
            If DataGridViewM.Item(2, k1).Style.BackColor <> Color.LightPink Then DataGridViewM.Item(2, k1).Style.BackColor = Color.Beige
            If DataGridViewM.Item(3, k1).Style.BackColor <> Color.LightPink Then DataGridViewM.Item(3, k1).Style.BackColor = Color.Beige
            If DataGridViewM.Item(4, k1).Style.BackColor <> Color.LightPink Then DataGridViewM.Item(4, k1).Style.BackColor = Color.Beige
        Next

        DataGridViewM.Focus()
        ' The grid selects a cell by default after rebuilding; clearing it keeps the pink and
        ' green tints visible.
        DataGridViewM.ClearSelection()
    End Sub
    Private Sub D_TPMonthV_Resize(sender As Object, e As EventArgs) Handles MyBase.Resize
    End Sub

    Private Sub BtnFind_Click(sender As Object, e As EventArgs) Handles BtnFind.Click
        findd()
    End Sub

    ''' <summary>
    ''' Opens D_Find without blocking this form, so the timer and grid stay live while it is open.
    ''' </summary>
    Private Sub findd()
        D_Find.Show()
        D_Find.Focus()
    End Sub

    ''' <summary>
    ''' Runs each time the form becomes active, e.g. on returning from D_Find, so the grid reflects
    ''' the latest search settings.
    ''' </summary>
    Private Sub D_TPMonthV_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        ' Str puts a leading space before a positive year, which separates it from the month name.
        Label1.Text = "Технологический процесс на " & MonthName(intMonth) & Str(intYear)
        s1 = ""
        view()
        Timer1.Start()
        Dim i3 As Integer
        ' Scrolls so the first row whose number cell is pink sits at the top of the view.
        For i3 = 0 To DataGridViewM.Rows.Count - 1
            If DataGridViewM.Rows(i3).Cells(0).Style.BackColor = Color.LightPink Then
                DataGridViewM.FirstDisplayedScrollingRowIndex = i3
                Exit For
            End If
        Next
    End Sub

    Private Sub D_TPMonthV_Load(sender As Object, e As EventArgs) Handles Me.Load
        Label1.Text = "Технологический процесс на " & MonthName(intMonth) & Str(intYear)
        s1 = ""
        view()
        Timer1.Start()
        ' When oFind is 1, D_Find is closed and shown again, so it opens on top of this form.
        If oFind = 1 Then
            D_Find.Close()
            D_Find.Show()
        End If
        Me.Focus() 'Установка фокуса на форму
    End Sub


    Private Sub btnMP_Click(sender As Object, e As EventArgs) Handles btnMP.Click
        LeavePrint = 1
        ' LeavePrint is set to 1 before printing starts. The title repeats the month and year
        ' shown in Label1.
        DataGridViewPrinter.StartPrint(DataGridViewM, False, True, "Технологический процесс на " & MonthName(intMonth) & Str(intYear), "Черновая печать техпроцесса")
    End Sub

    ''' <summary>
    ''' Having a handler stops the grid's default error dialog. The handler only resizes the grid to
    ''' the form height minus 120.
    ''' </summary>
    Private Sub DataGridViewM_DataError(sender As Object, e As DataGridViewDataErrorEventArgs) Handles DataGridViewM.DataError
        DataGridViewM.Height = Me.Height - 120
    End Sub
End Class
