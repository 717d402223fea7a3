' Builds a one-month hours sheet in DataGridView2 for the record at row1. TABEL_V walks the days
' in order and turns the GR values of each day into a marker or an hours entry in row 0. Days
' whose LearnDay is 1 to 7 and whose value 4 is not 53 also get daily, running-week and
' running-month figures in rows 2 to 4. Hours go through RN, which keeps a running total in hRN,
' writes finished runs to row 1 and adds them into hRNh. After the loop, TABEL_V flushes the last
' run and compares hRNh with GR(row1, 32, 1) to set lra.
Imports System.IO.Directory
Imports Microsoft.VisualBasic.FileIO
Imports System.Environment
Imports System.Drawing.Printing
Imports System.Management
Partial Class Form2
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Hours gathered by RN since the last flushed run. It is reset on day 1 and after each flush,
    ''' so RN must be called in ascending day order.
    ''' </summary>
    Dim hRN As Single
    ''' <summary>
    ''' Sum of every run RN has written to row 1. Only TABEL_V resets it, so it holds the month
    ''' total only after one full TABEL_V pass.
    ''' </summary>
    Dim hRNh As Single
    ''' <summary>
    ''' Adds d to the current run. It closes the run only when d is zero and the day ends a stretch:
    ''' the month is over, next day's value 1 is 0, next day's value 3 exceeds 19, or the previous
    ''' day's value 2 is below 15. For example, hours 8, 8, 0 on days 1 to 3 make hRN 16 at day 3,
    ''' and if a condition holds, row 1 of day 3 shows 16.
    ''' </summary>
    Private Sub RN(ByVal r As Int16, ByVal c As Int16, ByVal d As Single)
        Try
            Dim a, b, c14 As Single
            ' Day 1 starts a fresh run, dropping anything left from an earlier pass.
            If c = 1 Then hRN = 0
            hRN = hRN + d
            ' Only a zero-hours call can close a run. Working days just keep adding to hRN, and
            ' the run is flushed at the next qualifying zero-hours day.
            If d = 0 Then
                a = GR(r, c + 1, 1)
                c14 = GR(r, c + 1, 3)
                b = GR(r, c - 1, 2)
                ' On the month's last day, the next-day values are forced to 0, so "a = 0" holds
                ' and the run is closed there.
                If c = LearnMonth(intMonth) Then
                    a = 0
                    c14 = 0
                End If
                ' The column past the month end always closes the run. TABEL_V depends on this for
                ' its final flushing call.
                If c = LearnMonth(intMonth) + 1 Or a = 0 Or c14 > 19 Or b < 15 Then
                    If hRN > 0 Then
                        ' Fractional totals such as 16.5 get a 7-point font and whole ones an
                        ' 8-point font, so the longer text fits the cell.
                        If Not Int(hRN) = hRN Then DataGridView2.Item(c, 1).Style.Font = New Font("Microsoft Sans Serif", 7, FontStyle.Regular)
                        If Int(hRN) = hRN Then DataGridView2.Item(c, 1).Style.Font = New Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                        DataGridView2.Item(c, 1).Style.BackColor = Color.LightGray
                        DataGridView2.Rows(1).Cells(c).Value = Trim(Str(hRN))
                    End If
                    ' hRNh grows even when hRN is 0, which adds nothing, so empty runs leave the
                    ' month sum unchanged.
                    hRNh = hRNh + hRN
                    hRN = 0
                End If
            End If
        Catch ex As Exception
            ' The error is shown and appended to the log with a timestamp and the method name.
            ' Work done before the exception stays in the grid.
            MessageBox.Show("Ошибка: " & ex.ToString & vbLf & ex.Message & " !!!")
            Logi("Событие: " + Format(Now, "yyyy-MM-dd HH-mm-ss") + " sub=RN " + vbLf + "Ошибка: " & vbLf & ex.ToString & vbLf + " ------------------------------------------" & vbLf)
        End Try
    End Sub
    ''' <summary>
    ''' Rebuilds the whole sheet from scratch: it clears the rows, adds five, sizes columns by MS0,
    ''' labels column 0, fills days 1 to LearnMonth(intMonth), then fills summary columns 32 to 34.
    ''' </summary>
    Public Sub TABEL_V()
        Try
            DataGridView2.Rows.Clear()
            Dim c As Int16
            Dim nh1 As Double
            Dim n12 As Double
            Dim n11, n10, n21, n20, n31, n30, n1 As Single
            Dim g As Integer
            Dim nh, fr As Single
            Dim yv, hn As Single
            Dim w1, m1, w2, m2, v1, w3 As Single
            ' Must be reset before the day loop, because RN only ever adds to it and the final
            ' comparison reads it.
            hRNh = 0
            DataGridView2.Rows.Add(5)
            DataGridView2.Columns.Item(0).Frozen = True
            DataGridView2.Columns.Item(0).DividerWidth = 1
            ' MS0 values 0, 1 and 2 pick narrower or wider day columns. Other values leave the
            ' widths as they were.
            If MS0 = 2 Then
                DataGridView2.Columns.Item(0).Width = 146
                For c = 1 To 31
                    DataGridView2.Columns.Item(c).Width = 40
                Next
            End If
            If MS0 = 1 Then
                DataGridView2.Columns.Item(0).Width = 146
                For c = 1 To 31
                    DataGridView2.Columns.Item(c).Width = 32
                Next
            End If
            If MS0 = 0 Then
                DataGridView2.Columns.Item(0).Width = 110
                For c = 1 To 31
                    DataGridView2.Columns.Item(c).Width = 25
                Next
            End If
            DataGridView2.Item(0, 0).Style.Font = New Font("Calibri", 10, FontStyle.Regular)
            DataGridView2.Columns.Item(0).HeaderText = BD_RU(row1, 1)
            DataGridView2.Item(0, 1).Style.Font = New Font("Calibri", 10, FontStyle.Regular)
            DataGridView2.Item(0, 2).Style.Font = New Font("Calibri", 10, FontStyle.Regular)
            DataGridView2.Item(0, 3).Style.Font = New Font("Calibri", 10, FontStyle.Regular)
            DataGridView2.Item(0, 4).Style.Font = New Font("Calibri", 10, FontStyle.Regular)
            DataGridView2.Rows(0).Cells(0).Value = "часы явка/ночь"
            DataGridView2.Rows(1).Cells(0).Value = "часы раб/недели по факт. выходным"
            DataGridView2.Rows(2).Cells(0).Value = "часы сумма я/н (явка / ночь)"
            DataGridView2.Rows(3).Cells(0).Value = "часы нарастающий недельный"
            DataGridView2.Rows(4).Cells(0).Value = "часы нарастающий месячный"
            g = 0
            nh1 = 0
            ' n12 is the running-week sum and nh1 the running-month sum. Both only grow from days
            ' that pass the value-4 and LearnDay checks.
            For c = 1 To LearnMonth(intMonth)
                If MS0 = 0 Then DataGridView2.Item(c, 0).Style.Font = New Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                If MS0 = 1 Then DataGridView2.Item(c, 0).Style.Font = New Font("Microsoft Sans Serif", 10, FontStyle.Regular)
                If MS0 = 2 Then DataGridView2.Item(c, 0).Style.Font = New Font("Microsoft Sans Serif", 11, FontStyle.Regular)
                ' LearnDay 1 starts a new week: the weekly sum restarts and g counts the week.
                If LearnDay(c) = 1 Then
                    n12 = 0
                    g = g + 1
                End If
                ' Rows 2 to 4 alternate base colours by week parity. Adding g to the ARGB value
                ' shifts the low (blue) byte by the week number.
                If even(g) = True Then DataGridView2.Item(c, 2).Style.BackColor = Color.FromArgb(Color.Lavender.ToArgb + g)
                If even(g) = False Then DataGridView2.Item(c, 2).Style.BackColor = Color.FromArgb(Color.LavenderBlush.ToArgb + g)
                If even(g) = True Then DataGridView2.Item(c, 3).Style.BackColor = Color.FromArgb(Color.LightGreen.ToArgb + g)
                If even(g) = False Then DataGridView2.Item(c, 3).Style.BackColor = Color.FromArgb(Color.LemonChiffon.ToArgb + g)
                If even(g) = True Then DataGridView2.Item(c, 4).Style.BackColor = Color.FromArgb(Color.WhiteSmoke.ToArgb + g)
                If even(g) = False Then DataGridView2.Item(c, 4).Style.BackColor = Color.FromArgb(Color.Lavender.ToArgb + g)

                ' Days with values 1, 2 and 3 all zero become "E" or "NE", depending on value 5.
                ' They pass zero hours to RN, which may close the current run.
                If GR(row1, c, 1) = 0 And GR(row1, c, 2) = 0 And GR(row1, c, 3) = 0 And GR(row1, c, 5) = 0 Then
                    DataGridView2.Rows(0).Cells(c).Value = "E"
                    DataGridView2.Rows(2).Cells(c).Value = ""
                    RN(row1, c, 0)
                End If
                If GR(row1, c, 1) = 0 And GR(row1, c, 2) = 0 And GR(row1, c, 3) = 0 And GR(row1, c, 5) = 1 Then
                    DataGridView2.Rows(0).Cells(c).Value = "NE"
                    DataGridView2.Rows(2).Cells(c).Value = ""
                    RN(row1, c, 0)
                End If
                ' Equal value-1/value-2 pairs 50, 51, 52 and 55 become fixed markers and close
                ' runs through RN like other zero-hours days.
                If GR(row1, c, 1) = 50 And GR(row1, c, 2) = 50 Then
                    DataGridView2.Rows(0).Cells(c).Value = "OT"
                    DataGridView2.Rows(2).Cells(c).Value = ""
                    RN(row1, c, 0)
                End If
                If GR(row1, c, 1) = 51 And GR(row1, c, 2) = 51 Then
                    DataGridView2.Rows(0).Cells(c).Value = "OT"
                    DataGridView2.Rows(2).Cells(c).Value = ""
                    RN(row1, c, 0)
                End If
                If GR(row1, c, 1) = 52 And GR(row1, c, 2) = 52 Then
                    DataGridView2.Rows(0).Cells(c).Value = "ПК"
                    DataGridView2.Rows(2).Cells(c).Value = ""
                    RN(row1, c, 0)
                End If
                If GR(row1, c, 1) = 55 And GR(row1, c, 2) = 55 Then
                    DataGridView2.Rows(0).Cells(c).Value = "У"
                    DataGridView2.Rows(2).Cells(c).Value = ""
                    RN(row1, c, 0)
                End If
                ' Pair 54 writes its marker but makes no RN call, so it neither adds hours nor
                ' closes a run.
                If GR(row1, c, 1) = 54 And GR(row1, c, 2) = 54 Then
                    DataGridView2.Rows(0).Cells(c).Value = "МО"
                    DataGridView2.Rows(2).Cells(c).Value = ""
                End If
                ' A day entry with no value 3. Hours are value 2 minus value 1, and the OB
                ' deduction applies only when value 2 is 13 to 21 and value 5 is 0. For example, 7
                ' to 12 gives 5.0, and any combination not matched below leaves nh at 0.
                If GR(row1, c, 1) > 0 And GR(row1, c, 1) < 50 And GR(row1, c, 3) = 0 Then
                    nh = 0
                    If GR(row1, c, 2) = 20 And GR(row1, c, 5) = 1 Then nh = GR(row1, c, 2) - GR(row1, c, 1)
                    ' The deduction comes from OB applied to field 23 of the BD_RU record.
                    If GR(row1, c, 2) <= 21 And GR(row1, c, 2) > 12 And GR(row1, c, 5) = 0 Then nh = GR(row1, c, 2) - GR(row1, c, 1) - OB(Val(BD_RU(row1, 23)))
                    If GR(row1, c, 2) < 13 Then nh = GR(row1, c, 2) - GR(row1, c, 1)
                    fr = nh - Int(nh)
                    If MS0 = 0 Then
                        If Not fr = 0 And nh > 10 Then
                            DataGridView2.Item(c, 0).Style.Font = New Font("Microsoft Sans Serif", 7, FontStyle.Regular)
                        Else
                            DataGridView2.Item(c, 0).Style.Font = New Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                        End If
                    Else
                        DataGridView2.Item(c, 0).Style.Font = New Font("Microsoft Sans Serif", 9, FontStyle.Regular)
                    End If
                    DataGridView2.Rows(0).Cells(c).Value = Trim(Format(nh, "0.0"))
                    RN(row1, c, Math.Round(nh, 1))
                    ' Rows 2 to 4 are filled only for non-53 days. RN was already called with the
                    ' hours above, so 53 days still count in row 1 and hRNh.
                    If Not GR(row1, c, 4) = 53 Then
                        If LearnDay(c) >= 1 And LearnDay(c) <= 7 Then
                            n12 = n12 + Math.Round(nh, 1)
                            DataGridView2.Rows(2).Cells(c).Value = Trim(Format(nh, "0.0"))
                            DataGridView2.Rows(3).Cells(c).Value = Trim(Format(n12, "0.0"))
                            nh1 = nh1 + Math.Round(nh, 1)
                            DataGridView2.Rows(4).Cells(c).Value = Trim(Format(nh1, "0.0"))
                        End If
                    End If
                End If
                If MS0 = 0 Then
                    DataGridView2.Item(c, 0).Style.Font = New Font("Microsoft Sans Serif", 7, FontStyle.Regular)
                Else
                    DataGridView2.Item(c, 0).Style.Font = New Font("Microsoft Sans Serif", 9, FontStyle.Regular)
                End If
                ' Negative value 1 with value 3 set. The row-0 text is "yv/hn", and both modes
                ' give the same sum, |value 1| + 24 − value 3. For example, value 1 = −8 and value
                ' 3 = 20 give n11 = 4 and n10 = 2: mode "0" shows 4/8 and mode "1" shows 0/12, 12
                ' hours either way.
                If GR(row1, c, 1) < 0 And GR(row1, c, 2) = 0 And GR(row1, c, 3) > 0 Then
                    n11 = 24 - GR(row1, c, 3)
                    n10 = 22 - GR(row1, c, 3)
                    If n10 < 0 Then n10 = 0
                    If BD_RU(row1, 21) = "0" Then
                        yv = n10 + (Math.Abs(GR(row1, c, 1)) - 6)
                        hn = n11 - n10 + 6
                    End If
                    If BD_RU(row1, 21) = "1" Then
                        yv = 0
                        hn = Math.Abs(GR(row1, c, 1)) + n11
                    End If

                    DataGridView2.Item(c, 0).Style.Font = New Font("Microsoft Sans Serif", 7, FontStyle.Regular)
                    DataGridView2.Rows(0).Cells(c).Value = Trim(Str(yv)) & "/" & Trim(Str(hn))
                    RN(row1, c, yv + hn)
                    If Not GR(row1, c, 4) = 53 Then
                        If LearnDay(c) >= 1 And LearnDay(c) <= 7 Then
                            n12 = n12 + (yv + hn)
                            DataGridView2.Rows(2).Cells(c).Value = Trim(Format(yv + hn, "0.0"))
                            DataGridView2.Rows(3).Cells(c).Value = Trim(Format(n12, "0.0"))
                            nh1 = nh1 + (yv + hn)
                            DataGridView2.Rows(4).Cells(c).Value = Trim(Format(nh1, "0.0"))
                        End If
                    End If
                End If
                ' Only value 3 is set, between 1 and 23. The total is 24 − value 3. For example,
                ' 18 gives n21 = 6 and n20 = 4, shown as 4/2 in mode "0" or 0/6 in mode "1".
                If GR(row1, c, 1) = 0 And GR(row1, c, 2) = 0 And GR(row1, c, 3) > 0 And GR(row1, c, 3) < 24 Then
                    n21 = 24 - GR(row1, c, 3)
                    n20 = 22 - GR(row1, c, 3)
                    If n20 < 0 Then n20 = 0
                    If BD_RU(row1, 21) = "0" Then
                        w1 = n20
                        m1 = n21 - n20
                    End If
                    If BD_RU(row1, 21) = "1" Then
                        w1 = 0
                        m1 = n21
                    End If
                    DataGridView2.Item(c, 0).Style.Font = New Font("Microsoft Sans Serif", 7, FontStyle.Regular)
                    DataGridView2.Rows(0).Cells(c).Value = Trim(Str(w1)) & "/" & Trim(Str(m1))
                    RN(row1, c, w1 + m1)
                    If Not GR(row1, c, 4) = 53 Then
                        If LearnDay(c) >= 1 And LearnDay(c) <= 7 Then
                            n12 = n12 + (w1 + m1)
                            DataGridView2.Rows(2).Cells(c).Value = Trim(Format(w1 + m1, "0.0"))
                            DataGridView2.Rows(3).Cells(c).Value = Trim(Format(n12, "0.0"))
                            nh1 = nh1 + (w1 + m1)
                            DataGridView2.Rows(4).Cells(c).Value = Trim(Format(nh1, "0.0"))
                        End If
                    End If
                End If
                ' Only a negative value 1. In mode "0", 6 hours go to the second figure and the
                ' rest to the first: −8 shows 2/6. Mode "1" shows 0/8.
                If GR(row1, c, 1) < 0 And GR(row1, c, 2) = 0 And GR(row1, c, 3) = 0 Then
                    If BD_RU(row1, 21) = "0" Then
                        w2 = Math.Abs(GR(row1, c, 1)) - 6
                        m2 = 6
                    End If
                    If BD_RU(row1, 21) = "1" Then
                        w2 = 0
                        m2 = Math.Abs(GR(row1, c, 1))
                    End If
                    DataGridView2.Item(c, 0).Style.Font = New Font("Microsoft Sans Serif", 7, FontStyle.Regular)
                    DataGridView2.Rows(0).Cells(c).Value = Trim(Str(w2)) & "/" & Trim(Str(m2))
                    RN(row1, c, w2 + m2)
                    If Not GR(row1, c, 4) = 53 Then
                        If LearnDay(c) >= 1 And LearnDay(c) <= 7 Then
                            n12 = n12 + (w2 + m2)
                            DataGridView2.Rows(2).Cells(c).Value = Trim(Format(w2 + m2, "0.0"))
                            DataGridView2.Rows(3).Cells(c).Value = Trim(Format(n12, "0.0"))
                            nh1 = nh1 + (w2 + m2)
                            DataGridView2.Rows(4).Cells(c).Value = Trim(Format(nh1, "0.0"))
                        End If
                    End If
                End If
                ' Value 1 in 1 to 49, value 2 below 13, and value 3 set. The total is (value 2 −
                ' value 1) + (24 − value 3). For example, 8, 12, 21 give n1 = 4, n31 = 3 and n30 =
                ' 1, shown as 5/2 in mode "0" or 4/3 in mode "1".
                If GR(row1, c, 1) > 0 And GR(row1, c, 2) < 13 And GR(row1, c, 3) > 0 And GR(row1, c, 1) < 50 Then
                    n31 = 24 - GR(row1, c, 3)
                    n30 = 22 - GR(row1, c, 3)
                    If n30 < 0 Then n30 = 0
                    n1 = GR(row1, c, 2) - GR(row1, c, 1)
                    If BD_RU(row1, 21) = "0" Then
                        v1 = n30 + n1
                        w3 = n31 - n30
                    End If
                    If BD_RU(row1, 21) = "1" Then
                        v1 = n1
                        w3 = n31
                    End If
                    DataGridView2.Item(c, 0).Style.Font = New Font("Microsoft Sans Serif", 7, FontStyle.Regular)
                    DataGridView2.Rows(0).Cells(c).Value = Trim(Str(v1)) & "/" & Trim(Str(w3))
                    RN(row1, c, v1 + w3)
                    If Not GR(row1, c, 4) = 53 Then
                        If LearnDay(c) >= 1 And LearnDay(c) <= 7 Then
                            n12 = n12 + (v1 + w3)
                            DataGridView2.Rows(2).Cells(c).Value = Trim(Format(v1 + w3, "0.0"))
                            DataGridView2.Rows(3).Cells(c).Value = Trim(Format(n12, "0.0"))
                            nh1 = nh1 + (v1 + w3)
                            DataGridView2.Rows(4).Cells(c).Value = Trim(Format(nh1, "0.0"))
                        End If
                    End If
                End If
                ' Runs last in the loop, so "Б" replaces whatever row 0 got above, and rows 2 to 4
                ' are blanked for this day.
                If GR(row1, c, 4) = 53 Then
                    DataGridView2.Rows(0).Cells(c).Value = "Б"
                    DataGridView2.Rows(2).Cells(c).Value = ""
                    DataGridView2.Rows(3).Cells(c).Value = ""
                    DataGridView2.Rows(4).Cells(c).Value = ""
                End If
                ' Over days 1 to 15 the bar moves from 0.81 to 0.95 of pb1. For example, c = 10
                ' gives 0.9 × pb1.
                If c < 16 Then ProgressBar1.Value = CInt(pb1 * (0.8 + c * 0.01))
            Next

            ' The column past the last day always satisfies RN's closing condition, so a run still
            ' open at month end is written and added to hRNh.
            RN(row1, LearnMonth(intMonth) + 1, 0)

            ' Summary cells 32 to 34 of row 0 show GR(row1, 32, …) values 3, 2 and 1, rounded to
            ' 1, none and 2 decimals.
            DataGridView2.Rows(0).Cells(32).Value = Math.Round(GR(row1, 32, 3), 1)
            DataGridView2.Rows(0).Cells(33).Value = GR(row1, 32, 2)
            ' The back colour set here is read again below, so it must be set before the lra
            ' check.
            If L_Raznica.ForeColor = Color.OrangeRed Then
                DataGridView2.Rows(0).Cells(34).Style.BackColor = Color.OrangeRed
            Else
                DataGridView2.Rows(0).Cells(34).Style.BackColor = Color.DarkSlateGray
            End If
            DataGridView2.Rows(0).Cells(34).Value = Math.Round(GR(row1, 32, 1), 2)
            DataGridView2.Rows(0).Cells(32).Style.BackColor = Color.DarkSlateGray
            DataGridView2.Rows(0).Cells(33).Style.BackColor = Color.DarkSlateGray
            DataGridView2.Rows(0).Cells(32).Style.ForeColor = Color.Gray
            DataGridView2.Rows(0).Cells(33).Style.ForeColor = Color.Gray
            DataGridView2.Rows(0).Cells(34).Style.ForeColor = Color.Gray
            ' lra is 1 when the label is flagged or when the month value GR(row1, 32, 1) differs
            ' from hRNh at 2 decimals. For example, 168.00 against runs summing to 160 sets lra =
            ' 1 and colours the row-1 check cell.
            If DataGridView2.Rows(0).Cells(34).Style.BackColor = Color.OrangeRed Or Not Math.Round(GR(row1, 32, 1), 2) = Math.Round(hRNh, 2) Then
                lra = 1
                DataGridView2.Rows(1).Cells(34).Style.BackColor = Color.OrangeRed
            Else
                lra = 0
                DataGridView2.Rows(1).Cells(34).Style.BackColor = Color.Gray
            End If
            ' Row 1, column 34 shows the summed run total next to the summary value in row 0, so
            ' both figures can be compared by eye.
            DataGridView2.Rows(1).Cells(34).Value = Str(hRNh)

            DataGridView2.Columns.Item(0).HeaderCell.Style.BackColor = Color.LightYellow

        Catch ex As Exception
            MessageBox.Show("Ошибка: " & ex.ToString & vbLf & ex.Message & " !!!")
            Logi("Событие: " + Format(Now, "yyyy-MM-dd HH-mm-ss") + " sub=TABEL_V " + vbLf + "Ошибка: " & vbLf & ex.ToString & vbLf + " ------------------------------------------" & vbLf)
        End Try
    End Sub
End Class
