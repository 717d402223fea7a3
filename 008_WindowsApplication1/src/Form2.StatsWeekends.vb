' Fills one Form2 screen for a single record and the month being viewed. F_Load3 copies per-record
' totals into paired labels, compares a monthly norm against summed hours and colors the result,
' then writes totals into that record's dgv1 row. WeekEndDays recolors the day-column headers of
' dgv1 and DataGridView2 for the current month and stores a weekday value per day in HATemp.
' KomisTren fills the first row of dgv3 with per-day entries for the current year and month. All
' three read shared state such as intYear and intMonth, and each wraps its main work in a handler
' that shows a message box and writes a log entry instead of throwing.
Partial Public Class Form2
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Grid whose row 0 KomisTren fills, with one entry per day in columns 1 to 31 and the row
    ''' caption in column 0.
    ''' </summary>
    Friend WithEvents dgv3 As System.Windows.Forms.DataGridView

    ''' <summary>
    ''' sS is the 1-based record index used for every GR and BD_RU lookup here, and minus one it
    ''' becomes the dgv1 row index. Each value goes to two labels, the plain one and its copy ending
    ''' in 1, so both places show the same figures.
    ''' </summary>
    Public Sub F_Load3(ByVal sS As Short) 'Форма 2 - настройка ПРОИЗВОДСТВЕННОГО календаря.
        Try
            'Загрузка параметров списка
            Dim HTemp As Single
            Dim Hn_r As Single
            Dim nRab As Single = 0
            Dim nORV As Single = 0
            ' Set when the leave check below raises its warning, so the later consistency check
            ' does not overwrite that text with "*".
            Dim leaveHours As Boolean = False


            L_SME.Text = GR(sS, 33, 4)
            L_SME1.Text = GR(sS, 33, 4)
            L_OHr.Text = Math.Round(GR(sS, 32, 1), 2)
            L_OHr1.Text = Math.Round(GR(sS, 32, 1), 2)
            L_NSM.Text = GR(sS, 33, 2)
            L_NHr.Text = GR(sS, 32, 2)
            L_NHr1.Text = GR(sS, 32, 2)

            L_DSM.Text = GR(sS, 33, 3)
            L_DSM1.Text = GR(sS, 33, 3)
            L_DHr.Text = Math.Round(GR(sS, 32, 3), 1)
            L_DHr1.Text = Math.Round(GR(sS, 32, 3), 1)

            L_OtD.Text = GR(sS, 34, 1)
            L_OtD1.Text = GR(sS, 34, 1)
            L_OtH.Text = Math.Round(GR(sS, 32, 4), 1)
            L_OtH1.Text = Math.Round(GR(sS, 32, 4), 1)

            L_DWY.Text = GR(sS, 33, 5)
            L_DWY1.Text = GR(sS, 33, 5)
            L_HoD.Text = GR(sS, 34, 4)
            L_HoD1.Text = GR(sS, 34, 4)
            L_HoH.Text = Math.Round(GR(sS, 34, 5), 1)
            L_HoH1.Text = Math.Round(GR(sS, 34, 5), 1)
            L_BoD.Text = GR(sS, 34, 2)
            L_BoD1.Text = GR(sS, 34, 2)
            L_BoH.Text = GR(sS, 32, 5)
            L_BoH1.Text = GR(sS, 32, 5)
            L_BnH.Text = GR(sS, 38, 3)
            L_BnH1.Text = GR(sS, 38, 3)
            L_UhD.Text = GR(sS, 34, 3)
            L_UhD1.Text = GR(sS, 34, 3)
            L_UhH.Text = GR(sS, 33, 1)
            L_UhH1.Text = GR(sS, 33, 1)
            LMoD.Text = GR(sS, 38, 1)
            LMoD1.Text = GR(sS, 38, 1)
            LMoH.Text = GR(sS, 38, 2)
            LMoH1.Text = GR(sS, 38, 2)
            L_OtrH.Text = GR(sS, 37, 4)
            L_OtrH1.Text = GR(sS, 37, 4)
            L_OtrD.Text = GR(sS, 37, 2)
            L_OtrD1.Text = GR(sS, 37, 2)
            L_OtkH.Text = GR(sS, 37, 3)
            L_OtkH1.Text = GR(sS, 37, 3)
            L_OtkD.Text = GR(sS, 37, 1)
            L_OtkD1.Text = GR(sS, 37, 1)
            L_DezhurD.Text = GR(sS, 35, 1)
            L_DezhurD1.Text = GR(sS, 35, 1)
            L_DezhurN.Text = GR(sS, 35, 2)
            L_DezhurN1.Text = GR(sS, 35, 2)
            L_DezD.Text = GR(sS, 35, 6)
            L_DezD1.Text = GR(sS, 35, 6)
            L_DezN.Text = GR(sS, 35, 7)
            L_DezN1.Text = GR(sS, 35, 7)

            ' Totals over records 1 to the count in BD_U(1, 13): nRab sums GR(i1, 33, 2), and nORV
            ' sums column 24 of BD_RU, skipping empty strings so Int is never given blank text.
            For i1 As Integer = 1 To Int(BD_U(1, 13))
                nRab = nRab + GR(i1, 33, 2)
                If BD_RU(i1, 24) <> "" Then nORV = nORV + Int(BD_RU(i1, 24))
            Next
            L_OUN.Text = nRab
            L_OUN1.Text = nRab
            ' Str puts a leading space before non-negative numbers, so a difference of 5 shows as
            ' "( 5)" and -3 as "(-3)".
            L_RaznicaN.Text = "(" & Str(nRab - nORV) & ")"
            L_RaznicaN1.Text = "(" & Str(nRab - nORV) & ")"
            ' Column 23 of BD_RU picks which norm FD_NH returns: index 0 when its Val is zero,
            ' which also covers empty or non-numeric text, otherwise index 1. FD_NH is indexed
            ' from 2019, so year 2024 reads slot 5.
            If Val(BD_RU(sS, 23)) = 0 Then
                TSTBox_NormaHour.Text = FD_NH(Val(strYear) - 2019, intMonth, 0)

                ' An empty norm string gives HTemp 0 rather than being passed to Val.
                If FD_NH(intYear - 2019, intMonth, 0) = "" Then
                    HTemp = 0
                Else : HTemp = Val(FD_NH(intYear - 2019, intMonth, 0))
                End If

                Lab_rabt.Visible = False

            Else
                TSTBox_NormaHour.Text = FD_NH(Val(strYear) - 2019, intMonth, 1)

                If FD_NH(intYear - 2019, intMonth, 1) = "" Then
                    HTemp = 0
                Else : HTemp = Math.Round(Val(FD_NH(intYear - 2019, intMonth, 1)), 2)
                End If

                ' The comparison runs only when GR(sS, 34, 1) or GR(sS, 34, 3) is positive, and
                ' dayOT is compared with the norm at one decimal. For example, 150.0 against 168.0
                ' differs, so the warning is shown and leaveHours is set.
                If (GR(sS, 34, 1) > 0 Or GR(sS, 34, 3) > 0) Then
                    'ОТПУСКА

                    If Format(dayOT(sS), "0.0") <> Format(HTemp, "0.0") Then
                        Lab_rabt.Text = "требуется ручной подсчет часов при отпуске"
                        Lab_rabt.Visible = True
                        leaveHours = True
                    Else : Lab_rabt.Visible = False
                    End If

                    'месячная норма при совмещении, сокращенке и т.д. НЕ СЧИТАТЬ

                Else : Lab_rabt.Visible = False
                End If
            End If

            'предварительные рашеты, по идее должны совпадать.
            If GR(sS, 34, 1) > 0 Or GR(sS, 34, 3) > 0 Then
                ' Hn_r is the balance shown in L_Raznica, and zero means the figures agree. With
                ' those leave values present it is the three summed GR terms minus GR(sS, 50, 0);
                ' otherwise it is the same terms minus the norm HTemp, so 160 + 0 + 8 - 168 gives
                ' 0.
                Hn_r = (GR(sS, 50, 0) * (-1) + GR(sS, 32, 1) + GR(sS, 38, 2) + GR(sS, 32, 5))
            Else : Hn_r = (GR(sS, 32, 1) + GR(sS, 38, 2) + GR(sS, 32, 5) - HTemp)
            End If

            Dim Raz_d As Decimal = 0
            Dim Raz_r As Decimal = 0
            Dim Raz_q As Decimal = 0
            Raz_d = GR(sS, 32, 1) + GR(sS, 38, 2) + GR(sS, 32, 5) - GR(sS, 50, 0)
            Raz_r = GR(sS, 32, 1) + GR(sS, 38, 2) + GR(sS, 32, 5) + GR(sS, 32, 4) + GR(sS, 33, 1) - HTemp
            Raz_q = Math.Abs(Raz_d - Raz_r)

            ' Raz_d and Raz_r reach the balance two ways; a gap over 0.1 shows "*". Example:
            ' 167.95 against 168.0 gives 0.05, so the label is hidden. The leave warning above
            ' keeps the label when it is set.
            If Raz_q > 0.1 And Not leaveHours Then
                Lab_rabt.Visible = True
                Lab_rabt.Text = "*"
            Else : Lab_rabt.Visible = leaveHours
            End If

            Dim nR As Single

            ' Rounding to two places before the zero test keeps residue such as 0.000001 from
            ' turning the labels orange.
            nR = Math.Round(Hn_r, 2)


            ' A nonzero balance marks the hours labels coral and the difference orange-red, while
            ' exactly zero marks them green. The two If blocks are exclusive, so exactly one color
            ' set applies.
            If nR <> 0 Then
                L_Raznica.ForeColor = Drawing.Color.OrangeRed
                L_OHr.BackColor = Drawing.Color.Coral
                L_OHr.ForeColor = Drawing.Color.LightYellow
                L_OHr1.BackColor = Drawing.Color.Coral
                L_OHr1.ForeColor = Drawing.Color.LightYellow
                L_Raznica1.ForeColor = Drawing.Color.OrangeRed
            End If
            If nR = 0 Then
                L_Raznica.ForeColor = Drawing.Color.LightGreen
                L_OHr.BackColor = Drawing.Color.LightGreen
                L_OHr.ForeColor = Drawing.Color.MidnightBlue
                L_OHr1.BackColor = Drawing.Color.LightGreen
                L_OHr1.ForeColor = Drawing.Color.MidnightBlue
                L_Raznica1.ForeColor = Drawing.Color.LightGreen
            End If
            L_Raznica.Text = "(" & Str(Math.Round(Hn_r, 2)) & ")"
            L_Raznica1.Text = "(" & Str(Math.Round(Hn_r, 2)) & ")"


            '______________________________________________________________________
            '                       Загружаем таблицу сотруников 1 как бы
            '----------------------------------------------------------------------
            'Рабочее время
            If sS - 1 < 0 Then sS = 1

            With dgv1

                ' Vacancy records leave dgv1 untouched because the Sub exits before writing. Only
                ' the three listed spellings are matched, and any other casing falls through and
                ' is written.
                If BD_RU(sS, 1) = "вакансия" Or BD_RU(sS, 1) = "Вакансия" Or BD_RU(sS, 1) = "ВАКАНСИЯ" Then Exit Sub
                ' dgv1 rows are zero-based while sS is 1-based, so record 1 goes to row 0.
                .Rows(sS - 1).Cells(33).Value = GR(sS, 33, 2)

                ' With a zero balance, cell 32 shows just the total in black. Otherwise it shows
                ' total and balance in red, so 160 and -8 give " 160/-8".
                If nR = 0 Then
                    .Rows(sS - 1).Cells(32).Style.ForeColor = Drawing.Color.Black
                    .Rows(sS - 1).Cells(32).Value = Str(GR(sS, 32, 1))
                Else
                    .Rows(sS - 1).Cells(32).Style.ForeColor = Drawing.Color.Red
                    .Rows(sS - 1).Cells(32).Value = Str(GR(sS, 32, 1)) & "/" & Str(nR)
                End If

            End With
        Catch ex As Exception
            ' Errors are reported and logged, not rethrown, so the caller carries on with whatever
            ' labels were already set.
            MessageBox.Show("Ошибка: " & ex.ToString & vbLf & ex.Message & " !!!")
            Logi("Событие: " & Format(Now, "yyyy-MM-dd HH-mm-ss") & " sub=F_Load3 " & vbLf & "Ошибка: " & vbLf & ex.ToString & vbLf & " ------------------------------------------" & vbLf)
        End Try
    End Sub
    Public Sub WeekEndDays() 'выходные и праздничные дни
        Try


            Dim i As Short
            Dim iv As Short
            Dim D_Mon As Short
            Dim D_Month2_1 As Short
            Dim iDays As Short

            strMonth = Str(intMonth)

            ' Greys headers from 31 down to one before the month's last day, and the next loop
            ' repaints 1 through the last day. For a 28-day month only columns 29 to 31 stay grey,
            ' and grey text on a grey back hides their captions.
            For iDays = 31 To LearnMonth(intMonth) - 1 Step -1
                dgv1.Columns(iDays).HeaderCell.Style.BackColor = Drawing.Color.Gainsboro
                dgv1.Columns(iDays).HeaderCell.Style.ForeColor = Drawing.Color.Gainsboro
                DataGridView2.Columns(iDays).HeaderCell.Style.BackColor = Drawing.Color.Gainsboro
                DataGridView2.Columns(iDays).HeaderCell.Style.ForeColor = Drawing.Color.Gainsboro
            Next


            For D_Month2_1 = 1 To LearnMonth(intMonth)

                DataGridView2.Columns(D_Month2_1).HeaderCell.Style.BackColor = Drawing.Color.Honeydew
                dgv1.Columns(D_Month2_1).HeaderCell.Style.BackColor = Drawing.Color.Honeydew

                DataGridView2.Columns(D_Month2_1).HeaderCell.Style.ForeColor = Drawing.Color.Black
                dgv1.Columns(D_Month2_1).HeaderCell.Style.ForeColor = Drawing.Color.Black
                ' Clears the three HATemp slots of each day before the weekday value is stored in
                ' slot 0 below.
                For i = 0 To 2
                    HATemp(D_Month2_1, i) = 0
                Next
            Next


            ' Header colors are applied in order and later ones win: weekend coral first, then any
            ' HolMonth code. Codes 11 to 19 give lavender, 3 and 4 give salmon, 2 or above 20
            ' gives light goldenrod, and 1 gives red with yellow text. Any other code, such as 10
            ' or 20, leaves the weekday color.
            For i = 1 To LearnMonth(intMonth)
                iv = LearnDay(i)
                ' LearnDay values 6 and 7 get the coral header, but every day still gets its value
                ' in HATemp(i, 0).
                If iv = 6 Or iv = 7 Then
                    DataGridView2.Columns(i).HeaderCell.Style.BackColor = Drawing.Color.LightCoral
                    dgv1.Columns(i).HeaderCell.Style.BackColor = Drawing.Color.LightCoral
                    dgv1.Columns(i).HeaderCell.Style.ForeColor = Drawing.Color.Black
                    DataGridView2.Columns(i).HeaderCell.Style.ForeColor = Drawing.Color.Black
                    HATemp(i, 0) = iv
                Else
                    HATemp(i, 0) = iv
                End If

                D_Mon = HolMonth(i)
                If D_Mon > 10 And D_Mon < 20 Then
                    DataGridView2.Columns(i).HeaderCell.Style.BackColor = Drawing.Color.Lavender
                    DataGridView2.Columns(i).HeaderCell.Style.ForeColor = Drawing.Color.Black
                    dgv1.Columns(i).HeaderCell.Style.BackColor = Drawing.Color.Lavender
                    dgv1.Columns(i).HeaderCell.Style.ForeColor = Drawing.Color.Black
                End If
                If D_Mon = 4 Then
                    DataGridView2.Columns(i).HeaderCell.Style.BackColor = Drawing.Color.Salmon
                    DataGridView2.Columns(i).HeaderCell.Style.ForeColor = Drawing.Color.Black
                    dgv1.Columns(i).HeaderCell.Style.BackColor = Drawing.Color.Salmon
                    dgv1.Columns(i).HeaderCell.Style.ForeColor = Drawing.Color.Black
                End If
                If D_Mon = 3 Then
                    DataGridView2.Columns(i).HeaderCell.Style.BackColor = Drawing.Color.Salmon
                    DataGridView2.Columns(i).HeaderCell.Style.ForeColor = Drawing.Color.Black
                    dgv1.Columns(i).HeaderCell.Style.BackColor = Drawing.Color.Salmon
                    dgv1.Columns(i).HeaderCell.Style.ForeColor = Drawing.Color.Black
                End If
                If D_Mon = 2 Or D_Mon > 20 Then
                    DataGridView2.Columns(i).HeaderCell.Style.BackColor = Drawing.Color.LightGoldenrodYellow
                    DataGridView2.Columns(i).HeaderCell.Style.ForeColor = Drawing.Color.Black
                    dgv1.Columns(i).HeaderCell.Style.BackColor = Drawing.Color.LightGoldenrodYellow
                    dgv1.Columns(i).HeaderCell.Style.ForeColor = Drawing.Color.Black
                End If
                If D_Mon = 1 Then
                    DataGridView2.Columns(i).HeaderCell.Style.BackColor = Drawing.Color.Red
                    DataGridView2.Columns(i).HeaderCell.Style.ForeColor = Drawing.Color.Yellow
                    dgv1.Columns(i).HeaderCell.Style.BackColor = Drawing.Color.Red
                    dgv1.Columns(i).HeaderCell.Style.ForeColor = Drawing.Color.Yellow
                End If
            Next
        Catch ex As Exception
            ' Headers recolored before a failure keep their new style, since nothing is rolled
            ' back.
            MessageBox.Show("Ошибка: " & ex.ToString & vbLf & ex.Message & " !!!")
            Logi("Событие: " & Format(Now, "yyyy-MM-dd HH-mm-ss") & " sub=WeekEndDays " & vbLf & "Ошибка: " & vbLf & ex.ToString & vbLf & " ------------------------------------------" & vbLf)
        End Try
    End Sub

    Sub KomisTren()
        Dim i As Short

        ' Y_km_tr is indexed by intYear - 2019, so earlier years would give a negative index, and
        ' the grid is then left as it was.
        If intYear < 2019 Then Exit Sub

        ' The caption cell is set before the Try, so a failure here is not caught by this Sub's
        ' handler.
        dgv3.Item(0, 0).Value = "по графику смежников+"
        dgv3.Item(0, 0).Style.BackColor = Drawing.Color.Gainsboro

        Try

            For i = 1 To 31
                dgv3.Item(i, 0).Value = Y_km_tr(intYear - 2019, intMonth, i)
                ' Each tooltip comes from the dictS lookup keyed by that day's Y_km_tr entry.
                dgv3.Item(i, 0).ToolTipText = dictS(Y_km_tr(intYear - 2019, intMonth, i))

                ' Non-empty entries are shaded sky blue and empty ones white smoke, so each day
                ' cell's color is reset on every call.
                If dgv3.Item(i, 0).Value <> "" Then dgv3.Item(i, 0).Style.BackColor = Drawing.Color.SkyBlue
                If dgv3.Item(i, 0).Value = "" Then dgv3.Item(i, 0).Style.BackColor = Drawing.Color.WhiteSmoke

            Next i
        Catch ex As Exception
            ' A failure stops the loop at that day, and earlier columns keep their new values.
            MessageBox.Show("Ошибка: " & ex.ToString & vbLf & ex.Message & " !!!")
            Logi("Событие: " & Format(Now, "yyyy-MM-dd HH-mm-ss") & " sub=KomisTren " & vbLf & "Ошибка: " & vbLf & ex.ToString & vbLf & " ------------------------------------------" & vbLf)
        End Try

    End Sub
End Class
