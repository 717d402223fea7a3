' Fills the schedule grids of Form2 from the shared arrays and can also write a repeating four-day
' pattern into those arrays. DGV1_View first settles the scale MS0 against the form width and lays
' out dgv3 and dgv1 for that scale. It then writes one dgv1 row per record from BD_RU and GR, with
' a balance in column 32 and an image in each day cell. auto_smena writes its pattern into GR for
' rows marked "СКЛЗ", so DGV1_View must run afterwards for the grid to show the new values. Both
' methods read the same row count, BD_U(1, 13).
Partial Public Class Form2
    Inherits System.Windows.Forms.Form

    Sub DGV1_View()
        '++++++++++ заполнение таблицы dgv1 ++++++++++
        Dim j%, i1% : i1 = 0
        Dim N%, NNN%
        ' s is the resource name passed to the ResourceManager; the object it returns is placed in
        ' every day cell.
        Dim s$ : s = "hZZZ"
        Dim Dv%, Px!, P3!
        Dim m_m As Short = intMonth
        Dim C1 As Color = New Color()
        Try
            ' Dv is the number of rows to fill; Int truncates the stored value, so 12.7 becomes
            ' 12.
            Dv = Int(BD_U(1, 13))
            C1 = Color.Gray
            If Me.Width < 1279 And MS0 = 1 Then : MS0 = 0 : End If
            If Me.Width < 1279 And MS0 = 2 Then : MS0 = 0 : End If
            ' From 1275 to 1548 px the scale is capped at 1; for example, width 1400 with MS0 = 2
            ' becomes 1.
            If Me.Width > 1274 And Me.Width < 1549 And MS0 > 1 Then : MS0 = 1 : End If
            ResizeWin2()
            dgv3.Rows.Clear()
            m_m = intMonth
            With dgv3
                ' Scales 1 and 2 differ only in the day-column width N (32 or 40). Columns 32 to
                ' 34 are resized only at those scales; at scale 0 they keep whatever width they
                ' had before.
                If MS0 = 2 Then
                    N = 40 : NNN = 16 : .Columns(0).Width = 155 : .Columns(32).Width = 65
                    .Columns(33).Width = 100 : .Columns(34).Width = 20
                    With .ColumnHeadersDefaultCellStyle : .Font = New Font("calibri", 9, FontStyle.Regular, GraphicsUnit.Point) : End With
                End If
                If MS0 = 1 Then
                    N = 32 : NNN = 16 : .Columns(0).Width = 155 : .Columns(32).Width = 65
                    .Columns(33).Width = 100 : .Columns(34).Width = 20
                    With .ColumnHeadersDefaultCellStyle : .Font = New Font("calibri", 9, FontStyle.Regular, GraphicsUnit.Point) : End With
                End If
                If MS0 = 0 Then
                    N = 25 : NNN = 16 : .Columns(0).Width = 117
                    With .ColumnHeadersDefaultCellStyle : .Font = New Font("calibri", 8, FontStyle.Regular, GraphicsUnit.Point) : End With
                End If
                ' dgv3 always gets exactly one row, whose day columns are sized by the loop below.
                .Rows.Add(1)
                For i1 = 1 To 31
                    .Columns(i1).Width = N
                Next i1
                .Columns(0).Frozen = True
                .Columns(0).DividerWidth = 1
                .ClearSelection()
            End With
            '++++++++ коректировка графика сменности +++++++++
            KomisTren()

            '----------------------------------------------------------------
            dgv1.Rows.Clear()

            With dgv1
                ' The trackbar position and label follow the scale: 6 for 120%, 3 for 100% and 0
                ' for 80%. Column 7 of DataGridView1 is widened to match.
                If MS0 = 2 Then : TrackBar1.Value = 6 : Lm1.Text = "120%" : ToolTip1.SetToolTip(TrackBar1, "Масштаб " & Lm1.Text) : ToolTip1.SetToolTip(TrBarPanel, "Масштаб " & Lm1.Text)
                    DataGridView1.Columns(7).Width = 650
                    N = 40 : NNN = 40 : .Columns(0).Width = 155 : .Columns(32).Width = 65
                    With .ColumnHeadersDefaultCellStyle : .Font = New Font("calibri", 10, FontStyle.Bold, GraphicsUnit.Point) : End With
                End If
                If MS0 = 1 Then : TrackBar1.Value = 3 : Lm1.Text = "100%" : ToolTip1.SetToolTip(TrackBar1, "Масштаб " & Lm1.Text) : ToolTip1.SetToolTip(TrBarPanel, "Масштаб " & Lm1.Text)
                    DataGridView1.Columns(7).Width = 550
                    N = 32 : NNN = 32 : .Columns(0).Width = 155 : .Columns(32).Width = 65
                    With .ColumnHeadersDefaultCellStyle : .Font = New Font("calibri", 10, FontStyle.Bold, GraphicsUnit.Point) : End With
                End If
                If MS0 = 0 Then
                    TrackBar1.Value = 0 : Lm1.Text = "80%" : ToolTip1.SetToolTip(TrackBar1, "Масштаб " & Lm1.Text) : ToolTip1.SetToolTip(TrBarPanel, "Масштаб " & Lm1.Text)
                    DataGridView1.Columns(7).Width = 450
                    N = 25 : NNN = 25 : .Columns(0).Width = 117
                    With .ColumnHeadersDefaultCellStyle : .Font = New Font("calibri", 9, FontStyle.Bold, GraphicsUnit.Point) : End With
                End If
                ' At least one row is added even when Dv is 0, but the loop below then fills
                ' nothing, so that row stays blank.
                If Dv < 2 Then : .Rows.Add(1) : Else : .Rows.Add(Dv) : End If
                For j = 1 To Dv
                    If MS0 = 0 Then : .Item(0, j - 1).Style.Font = New Font("Calibri", 9, FontStyle.Bold) : Else : .Item(0, j - 1).Style.Font = New Font("Calibri", 11, FontStyle.Bold) : End If

                    ' Str puts a leading space before a positive number, so row 3 shows " 3-"
                    ' followed by the name.
                    .Rows(j - 1).Cells(0).Value = Str(j) & "-" & BD_RU(j, 1)
                    ' A zero in column 23 selects norm slot 0 of FD_NH; any other value selects
                    ' slot 1, which is also rounded to 2 decimals. An empty string gives a norm of
                    ' 0.
                    If Val(BD_RU(j, 23)) = 0 Then
                        ' The first index is the year offset: 2021 reads slot 2.
                        If FD_NH(intYear - 2019, intMonth, 0) = "" Then
                            Px = 0
                        Else : Px = Val(FD_NH(intYear - 2019, intMonth, 0))
                        End If
                    Else
                        If FD_NH(intYear - 2019, intMonth, 1) = "" Then : Px = 0 : Else : Px = Math.Round(Val(FD_NH(intYear - 2019, intMonth, 1)), 2) : End If
                    End If
                    ' If either flag in GR(j, 34, …) is positive, P3 starts from the negated GR(j,
                    ' 50, 0) and ignores the norm Px. Otherwise P3 subtracts Px from the sum.
                    If GR(j, 34, 1) > 0 Or GR(j, 34, 3) > 0 Then
                        P3 = ((GR(j, 50, 0) * -1) + GR(j, 32, 1) + GR(j, 38, 2) + GR(j, 38, 4))
                    Else
                        P3 = (GR(j, 32, 1) + GR(j, 38, 2) + GR(j, 32, 5) - Px)
                    End If
                    '+++++++++++++++++++++++++++++++
                    Dim P4! = Math.Round(P3, 2)
                    ' Rows named "вакансия" in any of these three casings get no balance in
                    ' columns 32 and 33. Their day cells are painted gray further down.
                    If BD_RU(j, 1) = "вакансия" Or BD_RU(j, 1) = "Вакансия" Or BD_RU(j, 1) = "ВАКАНСИЯ" Then
                    Else
                        ' A zero difference shows only the total, in black.
                        If P4 = 0 Then
                            .Rows(j - 1).Cells(32).Style.ForeColor = Color.Black : .Rows(j - 1).Cells(32).Value = Str(GR(j, 32, 1))
                        Else
                            ' With a total of 160 and P4 = -8 the cell shows " 160/-8" in red.
                            .Rows(j - 1).Cells(32).Style.ForeColor = Color.Red : .Rows(j - 1).Cells(32).Value = Str(GR(j, 32, 1)) & "/" & Str(P4)
                        End If
                        .Rows(j - 1).Cells(33).Value = Trim(Str(GR(j, 33, 2)))
                    End If

                    ' In dgv1 the row height NNN equals the day-column width N at every scale.
                    .Rows(j - 1).Height = NNN
                    ' Headers and widths for columns 1 to 31 are set again for each row. All 31
                    ' columns are filled whatever the length of the month.
                    For i1 = 1 To 31
                        .Columns(i1).HeaderText = Trim(Str(i1))
                        .Columns(i1).Width = N
                        .Rows(j - 1).Cells(i1).Value = My.Resources.ResourceManager.GetObject(s)
                        If BD_RU(j, 1) = "вакансия" Or BD_RU(j, 1) = "Вакансия" Or BD_RU(j, 1) = "ВАКАНСИЯ" Then : .Rows(j - 1).Cells(i1).Style.BackColor = C1 : End If
                    Next i1
                    ' For example, with pb1 = 100 and j = 10 both bars show 100 × 0.6 = 60.
                    ProgressBar1.Value = pb1 * (0.5 + j * 0.01)
                    ProgressBar2.Value = pb1 * (0.5 + j * 0.01)
                Next j
                .Columns(0).Frozen = True
                .Columns(0).DividerWidth = 1
            End With
            ' WeekEndDays is called only after every row and day cell of dgv1 has been created.
            WeekEndDays()

            ' Each radio button's tooltip shows the MET_Tb entry selected through MET_T1 at
            ' positions 1 to 6.
            ToolTip1.SetToolTip(rbtnKm, "текст: " & MET_Tb(MET_T1(1)))
            ToolTip1.SetToolTip(rbtnYm, "текст: " & MET_Tb(MET_T1(2)))
            ToolTip1.SetToolTip(rbtnGm, "текст: " & MET_Tb(MET_T1(3)))
            ToolTip1.SetToolTip(rbtnBm, "текст: " & MET_Tb(MET_T1(4)))
            ToolTip1.SetToolTip(rbtnFc, "текст: " & MET_Tb(MET_T1(5)))
            ToolTip1.SetToolTip(rbtnAq, "текст: " & MET_Tb(MET_T1(6)))
            Me.Cursor = Cursors.Default

        Catch ex As Exception
            ' The message adds the current i1 and j to the exception text; the same text is then
            ' appended to the log with a timestamp.
            MessageBox.Show("Ошибка: " & ex.ToString & vbLf & ex.Message & " !!!" & vbLf & "i-" & Str(i1) & "   j-" & Str(j))
            Logi("Событие: " & Format(Now(), "yyyy-MM-dd HH-mm-ss") & " sub=DGV1_View " & vbLf & "Ошибка: " & vbLf & ex.ToString & vbLf & " ------------------------------------------" & vbLf)
        End Try
    End Sub
    ''' <summary>
    ''' Overwrites the daily GR values of each matching row for the whole month, starting from day
    ''' 1, without reading what was there before.
    ''' </summary>
    Sub auto_smena() 'Автоматическое заполнение по параметрам

        Try
            Dim Usk1%, dni%, i1, N1% : Dim Sd$
            ' Rows are visited from 1 to the same count, BD_U(1, 13), that DGV1_View displays.
            For i1 = 1 To Int(BD_U(1, 13))
                If BD_RU(i1, 51) = "СКЛЗ" Then
                    ' Column 56 of the row gives the index into SKLZ for that row.
                    dni = Int(BD_RU(i1, 56))
                    ' SKLZ is indexed like FD_NH, by year offset and month, so for 2021 the lookup
                    ' uses slot 2.
                    Sd = SKLZ(intYear - 2019, intMonth, dni)
                    ' A code with no rotation this month leaves the row as it is.
                    Usk1 = 0

                    If Sd = "4" Then : Usk1 = 1 : End If
                    If Sd = "8" Then : Usk1 = 2 : End If
                    ' The letter test accepts Cyrillic upper and lower case and the Latin capital
                    ' B, which look alike.
                    If Sd = "В" Or Sd = "в" Or Sd = "B" Then : Usk1 = 3 : End If
                    If Sd = "12" Then : Usk1 = 4 : End If
                    If Sd = "3" Then : Usk1 = 5 : End If

                    ' The four cases below are rotations of one four-day cycle over GR fields 1 to
                    ' 3: A = (8, 20, 0), B = (0, 0, 20), C = (-8, 0, 0), D = (0, 0, 0). Case 4
                    ' starts at A, case 1 at B, case 2 at C and case 3 at D.
                    Select Case Usk1 'Выход 4ч ч/з день
                        Case 1
                            ' N1 = N1 + 3 plus the Next step advances one full cycle, so blocks
                            ' start on days 1, 5, 9 and so on. In a 30-day month the last block
                            ' starts on day 29, writes days 29 and 30, and the guards skip days 31
                            ' and 32.
                            For N1 = 1 To LearnMonth(intMonth)
                                GR(i1, N1, 1) = 0 : GR(i1, N1, 2) = 0 : GR(i1, N1, 3) = 20
                                If (N1 + 1 <= LearnMonth(intMonth)) Then : GR(i1, N1 + 1, 1) = -8 : GR(i1, N1 + 1, 2) = 0 : GR(i1, N1 + 1, 3) = 0 : End If
                                If (N1 + 2 <= LearnMonth(intMonth)) Then : GR(i1, N1 + 2, 1) = 0 : GR(i1, N1 + 2, 2) = 0 : GR(i1, N1 + 2, 3) = 0 : End If
                                If (N1 + 3 <= LearnMonth(intMonth)) Then : GR(i1, N1 + 3, 1) = 8 : GR(i1, N1 + 3, 2) = 20 : GR(i1, N1 + 3, 3) = 0 : End If
                                N1 = N1 + 3
                            Next
                        Case 2 'Выход с 9 на 4ч ч/з день
                            For N1 = 1 To LearnMonth(intMonth)
                                GR(i1, N1, 1) = -8 : GR(i1, N1, 2) = 0 : GR(i1, N1, 3) = 0
                                If (N1 + 1 <= LearnMonth(intMonth)) Then : GR(i1, N1 + 1, 1) = 0 : GR(i1, N1 + 1, 2) = 0 : GR(i1, N1 + 1, 3) = 0 : End If
                                If (N1 + 2 <= LearnMonth(intMonth)) Then : GR(i1, N1 + 2, 1) = 8 : GR(i1, N1 + 2, 2) = 20 : GR(i1, N1 + 2, 3) = 0 : End If
                                If (N1 + 3 <= LearnMonth(intMonth)) Then : GR(i1, N1 + 3, 1) = 0 : GR(i1, N1 + 3, 2) = 0 : GR(i1, N1 + 3, 3) = 20 : End If
                                N1 = N1 + 3
                            Next
                        Case 3 'Выход с 7 на 8ч ч/з день
                            For N1 = 1 To LearnMonth(intMonth)
                                GR(i1, N1, 1) = 0 : GR(i1, N1, 2) = 0 : GR(i1, N1, 3) = 0
                                If (N1 + 1 <= LearnMonth(intMonth)) Then : GR(i1, N1 + 1, 1) = 8 : GR(i1, N1 + 1, 2) = 20 : GR(i1, N1 + 1, 3) = 0 : End If
                                If (N1 + 2 <= LearnMonth(intMonth)) Then : GR(i1, N1 + 2, 1) = 0 : GR(i1, N1 + 2, 2) = 0 : GR(i1, N1 + 2, 3) = 20 : End If
                                If (N1 + 3 <= LearnMonth(intMonth)) Then : GR(i1, N1 + 3, 1) = -8 : GR(i1, N1 + 3, 2) = 0 : GR(i1, N1 + 3, 3) = 0 : End If
                                N1 = N1 + 3
                            Next
                        Case 4 'Выход с 8 на 12ч ч/з день
                            For N1 = 1 To LearnMonth(intMonth)
                                GR(i1, N1, 1) = 8 : GR(i1, N1, 2) = 20 : GR(i1, N1, 3) = 0
                                If (N1 + 1 <= LearnMonth(intMonth)) Then : GR(i1, N1 + 1, 1) = 0 : GR(i1, N1 + 1, 2) = 0 : GR(i1, N1 + 1, 3) = 20 : End If
                                If (N1 + 2 <= LearnMonth(intMonth)) Then : GR(i1, N1 + 2, 1) = -8 : GR(i1, N1 + 2, 2) = 0 : GR(i1, N1 + 2, 3) = 0 : End If
                                If (N1 + 3 <= LearnMonth(intMonth)) Then : GR(i1, N1 + 3, 1) = 0 : GR(i1, N1 + 3, 2) = 0 : GR(i1, N1 + 3, 3) = 0 : End If
                                N1 = N1 + 3
                            Next
                        ' Case 5 follows the same order as case 4, except that day 1 gets 11
                        ' instead of 20 in field 2.
                        Case 5
                            For N1 = 1 To LearnMonth(intMonth)
                                If N1 = 1 Then : GR(i1, N1, 1) = 8 : GR(i1, N1, 2) = 11 : GR(i1, N1, 3) = 0
                                Else : GR(i1, N1, 1) = 8 : GR(i1, N1, 2) = 20 : GR(i1, N1, 3) = 0
                                End If
                                If ((N1 + 1) <= LearnMonth(intMonth)) Then : GR(i1, N1 + 1, 1) = 0 : GR(i1, N1 + 1, 2) = 0 : GR(i1, N1 + 1, 3) = 20 : End If
                                If ((N1 + 2) <= LearnMonth(intMonth)) Then : GR(i1, N1 + 2, 1) = -8 : GR(i1, N1 + 2, 2) = 0 : GR(i1, N1 + 2, 3) = 0 : End If
                                If ((N1 + 3) <= LearnMonth(intMonth)) Then : GR(i1, N1 + 3, 1) = 0 : GR(i1, N1 + 3, 2) = 0 : GR(i1, N1 + 3, 3) = 0 : End If
                                N1 = N1 + 3
                            Next
                    End Select
                End If
            Next
            ' The reminder is shown after every run that completes, even if no row matched.
            MsgBox("Не забудте установить дополнительные выходные! Руководствуйтесь утвержденным типовым графиком сменности на год")
        Catch ex As Exception
            ' On error, rows already processed keep their new values and the remaining rows are
            ' left untouched.
            MsgBox("ERROR" & vbLf & ex.Message)
            Logi("Событие: " & Format(Now(), "yyyy-MM-dd HH-mm-ss") & " sub=auto_smena " & vbLf & "Ошибка: " & vbLf & ex.ToString & vbLf & " ------------------------------------------" & vbLf)
        End Try

    End Sub
End Class
