''' <summary>
''' Edits per-day schedule codes for the years 2019 to 2029 on a working copy of the shared Y_km_tr
''' array, so nothing reaches Y_km_tr until an OK button copies it back and calls write_km_tr. The
''' start of the calendar selection is decoded into iY (year minus 2019), iM and iD. Every edit
''' button appends one letter to that day's string, bolds the date and writes the string straight
''' into the grid cell. matrixY redraws the grid for the selected year, with months as rows and days
''' as columns 1 to 31. Grid clicks and drags move the calendar selection, which in turn raises
''' DateChanged.
''' </summary>
Public Class D_KmTr
    ''' <summary>
    ''' Working copy indexed by year offset 0 to 10 (2019 to 2029), month 1 to 12 and day 1 to 31;
    ''' index 0 of month and day is copied but never shown in the grid. An empty string means the
    ''' day has no codes and is not bolded.
    ''' </summary>
    Dim tY_km_tr(10, 12, 31) As String
    ''' <summary>
    ''' dat100 holds the start of the calendar selection and is the date every edit button bolds,
    ''' reselects or unbolds; dat200 takes the selection end and is also reused as scratch while
    ''' bolding dates on load.
    ''' </summary>
    Dim dat100 As Date, dat200 As Date, dat300 As Date
    ''' <summary>
    ''' iY, iM and iD index tY_km_tr for the selected day; intYearKm is the full year, not the
    ''' offset, and the grid handlers use it to build dates.
    ''' </summary>
    Dim c100, r100, iY, iM, iD, intYearKm As Short
    Dim td, dDa, dMo, dYe, dDat, dT As String
    Dim ndh As Integer        ' начальная строка выделения промежутка
    Dim kdh As Integer        ' конечная строка выделения промежутка

    ''' <summary>
    ''' Same save path as OK_Button_Click, but without the Form2.KomisTren call.
    ''' </summary>
    Private Sub OK_Button_Click2(sender As Object, e As EventArgs) Handles OK_Button1.Click
        t_massiv_save()
        Call write_km_tr()
        Call MessageBoxTimeOut(Me.Handle, "Cохранено", "Программа Grafik+", MsgBoxStyle.Information, 0, 1000)
    End Sub

    ''' <summary>
    ''' Closing without copying tY_km_tr back discards edits not yet saved; the calendar is reset to
    ''' today first.
    ''' </summary>
    Private Sub Cancel_Button_Click2(sender As Object, e As EventArgs) Handles Cancel_Button1.Click
        MonthCalendar1.SelectionStart = New Date(DateAndTime.Year(Now), DateAndTime.Month(Now), DateAndTime.Day(Now))
        MonthCalendar1.SelectionEnd = New Date(DateAndTime.Year(Now), DateAndTime.Month(Now), DateAndTime.Day(Now))
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' The working copy must be copied into Y_km_tr before write_km_tr runs, so the order of these
    ''' two calls matters.
    ''' </summary>
    Private Sub OK_Button_Click(sender As Object, e As EventArgs) Handles OK_Button.Click
        t_massiv_save()
        Call write_km_tr()
        Call MessageBoxTimeOut(Me.Handle, "Cохранено", "Программа Grafik+", MsgBoxStyle.Information, 0, 1000)
        Form2.KomisTren()
    End Sub

    Private Sub Cancel_Button_Click(sender As Object, e As EventArgs) Handles Cancel_Button.Click
        MonthCalendar1.SelectionStart = New Date(DateAndTime.Year(Now), DateAndTime.Month(Now), DateAndTime.Day(Now))
        MonthCalendar1.SelectionEnd = New Date(DateAndTime.Year(Now), DateAndTime.Month(Now), DateAndTime.Day(Now))
        DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' Copies element by element into a separate array, so edits made in this form leave Y_km_tr
    ''' untouched until t_massiv_save.
    ''' </summary>
    Private Sub t_massiv_load()
        Dim YY, MM, DD As Short
        For YY = 0 To 10
            For MM = 0 To 12
                For DD = 0 To 31
                    tY_km_tr(YY, MM, DD) = Y_km_tr(YY, MM, DD)
                Next
            Next
        Next
    End Sub
    Private Sub t_massiv_save()
        Dim YY, MM, DD As Short
        For YY = 0 To 10
            For MM = 0 To 12
                For DD = 0 To 31
                    Y_km_tr(YY, MM, DD) = tY_km_tr(YY, MM, DD)
                Next
            Next
        Next
    End Sub

    Private Sub D_KmTr_Load(sender As Object, e As EventArgs) Handles Me.Load
        Dim YY, MM, DD As Short
        ' matrixY overwrites this later in this handler with the year of today's date.
        intYearKm = intYear      ' запоминаем текущий год
        DataGridView1.Rows.Clear()
        DataGridView1.RowCount = 12
        DataGridView1.ClearSelection()
        Call t_massiv_load()

        TSB1.Text = "нажми для редактирования"
        GroupBox2.Enabled = False
        TSB1.Checked = False
        OK_Button.Enabled = False
        ' The range 2019 to 2029 matches the 11 year slots of tY_km_tr; a date outside it would
        ' give an iY outside 0 to 10.
        MonthCalendar1.MinDate = New Date(2019, 1, 1, 0, 0, 0, 0)
        MonthCalendar1.MaxDate = New Date(2029, 12, 31, 0, 0, 0, 0)
        For YY = 2019 To 2029
            For MM = 1 To 12
                Dim RNam As Short
                RNam = LMonth(MM, YY)
                For DD = 1 To RNam
                    ' Str gives positive numbers a leading space, so day 5 of March 2024 yields "
                    ' 5. 3. 2024", which is converted to a Date when assigned to dat200.
                    dat200 = Str(DD) & "." & Str(MM) & "." & Str(YY)                   ' строка
                    ' The array slot is the year minus 2019, so 2024 reads slot 5.
                    If tY_km_tr(YY - 2019, MM, DD) <> "" Then
                        MonthCalendar1.AddBoldedDate(dat200)
                    End If
                Next
            Next
        Next
        MonthCalendar1.UpdateBoldedDates()
        dat100 = MonthCalendar1.TodayDate
        dDat = MonthCalendar1.TodayDate.ToShortDateString.ToString
        ' The fixed positions expect a short date laid out as dd.MM.yyyy: "05.03.2024" gives iD 5,
        ' iM 3 and iY 2024 − 2019 = 5.
        dDa = Microsoft.VisualBasic.Strings.Left(dDat, 2)
        dMo = Mid(dDat, 4, 2)
        dYe = Mid(dDat, 7, 4)
        iD = CShort(Val(dDa))
        iM = CShort(Val(dMo))
        iY = CShort(Val(dYe) - 2019)
        Label1.Text = dDat

        td = tY_km_tr(iY, iM, iD)
        ' TextBox2 shows the raw letter codes and TextBox1 the result of dictS for them.
        TextBox1.Text = dictS(tY_km_tr(iY, iM, iD))
        TextBox2.Text = tY_km_tr(iY, iM, iD)
        ' matrixY reads dYe, so it must run after dYe is set above.
        Call matrixY()
        ' Grid rows are the month minus one and columns are day numbers, with column 0 holding the
        ' month name.
        DataGridView1.Rows(iM - 1).Cells(iD).Selected = True

    End Sub
    ''' <summary>
    ''' Rebuilds all 12 rows from tY_km_tr for the year in dYe and also sets intYearKm from dYe, so
    ''' callers must have parsed the selected date first.
    ''' </summary>
    Public Sub matrixY()
        Dim nR As Integer
        Dim nC As Integer
        Dim i As Integer
        Dim j As Integer
        Dim y As Integer
        ' +++ заполняем строки в DataGridView1 +++++++++++++++
        y = CInt(Val(dYe) - 2019)
        intYearKm = dYe
        Label3.Text = "График на " & dYe & " год"
        nR = DataGridView1.Rows.Count
        nC = DataGridView1.ColumnCount
        For i = 1 To 12
            For j = 1 To 31
                ' Cells past a month's last day are filled too, from slots that stay empty unless
                ' something writes them.
                DataGridView1.Item(j, i - 1).Value = tY_km_tr(y, i, j)
            Next
            DataGridView1.Item(0, i - 1).Value = MonthName(i)
        Next
    End Sub
    ''' <summary>
    ''' Only the start of a range drives iY, iM and iD; dat200 keeps the end, but edits apply to the
    ''' start day only.
    ''' </summary>
    Private Sub MonthCalendar1_DateChanged(sender As Object, e As DateRangeEventArgs) Handles MonthCalendar1.DateChanged
        dat100 = e.Start.ToShortDateString
        dat200 = e.End.ToShortDateString
        dDat = e.Start.ToShortDateString.ToString
        dDa = Microsoft.VisualBasic.Strings.Left(dDat, 2)
        dMo = Mid(dDat, 4, 2)
        dYe = Mid(dDat, 7, 4)
        iD = CShort(Val(dDa))
        iM = CShort(Val(dMo))
        iY = CShort(Val(dYe) - 2019)
        Label1.Text = dDat.ToString
        TextBox2.Text = tY_km_tr(iY, iM, iD)
        TextBox1.Text = dictS(tY_km_tr(iY, iM, iD))
        MonthCalendar1.UpdateBoldedDates()
        DataGridView1.ClearSelection()
        ' The selection is set before matrixY runs because matrixY changes only cell values.
        DataGridView1.Item(iD, iM - 1).Selected = True
        Call matrixY()
    End Sub

    Private Sub BtnKM_Click(sender As Object, e As EventArgs) Handles BtnKM.Click

        ' К and В exclude each other: if the day already holds В, nothing is added or bolded.
        If IIf(tY_km_tr(iY, iM, iD) Like "*В*", "yes", "no") = "yes" Then Exit Sub
        MonthCalendar1.AddBoldedDate(dat100)
        MonthCalendar1.UpdateBoldedDates()
        MonthCalendar1.SelectionStart = New Date(DateAndTime.Year(dat100), DateAndTime.Month(dat100), DateAndTime.Day(dat100))
        MonthCalendar1.SelectionEnd = New Date(DateAndTime.Year(dat100), DateAndTime.Month(dat100), DateAndTime.Day(dat100))
        ' Like "*К*" tests for the letter anywhere in the string, so repeated clicks add it at
        ' most once: "Т" becomes "ТК", and a second click leaves "ТК".
        tY_km_tr(iY, iM, iD) += IIf(tY_km_tr(iY, iM, iD) Like "*К*", "", "К")

        TextBox2.Text = tY_km_tr(iY, iM, iD)
        TextBox1.Text = dictS(tY_km_tr(iY, iM, iD))
        ' The cell is written directly because matrixY is not rerun after the letter is appended.
        DataGridView1.Item(iD, iM - 1).Value = TextBox2.Text
    End Sub

    Private Sub ButnKv_Click(sender As Object, e As EventArgs) Handles ButnKv.Click
        Dim VV As String
        ' Mirror of BtnKM_Click: a day that already holds К refuses В.
        VV = IIf(tY_km_tr(iY, iM, iD) Like "*К*", "yes", "no")
        If VV = "yes" Then Exit Sub
        MonthCalendar1.AddBoldedDate(dat100)
        MonthCalendar1.UpdateBoldedDates()

        MonthCalendar1.SelectionStart = New Date(DateAndTime.Year(dat100), DateAndTime.Month(dat100), DateAndTime.Day(dat100))
        MonthCalendar1.SelectionEnd = New Date(DateAndTime.Year(dat100), DateAndTime.Month(dat100), DateAndTime.Day(dat100))
        tY_km_tr(iY, iM, iD) += IIf(tY_km_tr(iY, iM, iD) Like "*В*", "", "В")

        TextBox2.Text = tY_km_tr(iY, iM, iD)
        TextBox1.Text = dictS(tY_km_tr(iY, iM, iD))
        DataGridView1.Item(iD, iM - 1).Value = TextBox2.Text

    End Sub

    ''' <summary>
    ''' Т, П, О and А have no exclusion rule; each of their buttons only appends its letter if
    ''' absent and bolds the date.
    ''' </summary>
    Private Sub BtnTr_Click(sender As Object, e As EventArgs) Handles BtnTr.Click
        MonthCalendar1.AddBoldedDate(dat100)
        MonthCalendar1.UpdateBoldedDates()

        MonthCalendar1.SelectionStart = New Date(DateAndTime.Year(dat100), DateAndTime.Month(dat100), DateAndTime.Day(dat100))
        MonthCalendar1.SelectionEnd = New Date(DateAndTime.Year(dat100), DateAndTime.Month(dat100), DateAndTime.Day(dat100))
        tY_km_tr(iY, iM, iD) += IIf(tY_km_tr(iY, iM, iD) Like "*Т*", "", "Т")

        TextBox2.Text = tY_km_tr(iY, iM, iD)
        TextBox1.Text = dictS(tY_km_tr(iY, iM, iD))
        DataGridView1.Item(iD, iM - 1).Value = TextBox2.Text
    End Sub

    Private Sub BtnKABp_Click(sender As Object, e As EventArgs) Handles BtnKABp.Click
        MonthCalendar1.AddBoldedDate(dat100)
        MonthCalendar1.UpdateBoldedDates()

        MonthCalendar1.SelectionStart = New Date(DateAndTime.Year(dat100), DateAndTime.Month(dat100), DateAndTime.Day(dat100))
        MonthCalendar1.SelectionEnd = New Date(DateAndTime.Year(dat100), DateAndTime.Month(dat100), DateAndTime.Day(dat100))
        tY_km_tr(iY, iM, iD) += IIf(tY_km_tr(iY, iM, iD) Like "*П*", "", "П")

        TextBox2.Text = tY_km_tr(iY, iM, iD)
        TextBox1.Text = dictS(tY_km_tr(iY, iM, iD))
        DataGridView1.Item(iD, iM - 1).Value = TextBox2.Text
    End Sub

    Private Sub BtnKABo_Click(sender As Object, e As EventArgs) Handles BtnKABo.Click
        MonthCalendar1.AddBoldedDate(dat100)
        MonthCalendar1.UpdateBoldedDates()

        MonthCalendar1.SelectionStart = New Date(DateAndTime.Year(dat100), DateAndTime.Month(dat100), DateAndTime.Day(dat100))
        MonthCalendar1.SelectionEnd = New Date(DateAndTime.Year(dat100), DateAndTime.Month(dat100), DateAndTime.Day(dat100))
        tY_km_tr(iY, iM, iD) += IIf(tY_km_tr(iY, iM, iD) Like "*О*", "", "О")

        TextBox2.Text = tY_km_tr(iY, iM, iD)
        TextBox1.Text = dictS(tY_km_tr(iY, iM, iD))
        DataGridView1.Item(iD, iM - 1).Value = TextBox2.Text
    End Sub

    Private Sub BtnA_Click(sender As Object, e As EventArgs) Handles BtnA.Click
        MonthCalendar1.AddBoldedDate(dat100)
        MonthCalendar1.UpdateBoldedDates()

        MonthCalendar1.SelectionStart = New Date(DateAndTime.Year(dat100), DateAndTime.Month(dat100), DateAndTime.Day(dat100))
        MonthCalendar1.SelectionEnd = New Date(DateAndTime.Year(dat100), DateAndTime.Month(dat100), DateAndTime.Day(dat100))
        tY_km_tr(iY, iM, iD) += IIf(tY_km_tr(iY, iM, iD) Like "*А*", "", "А")

        TextBox2.Text = tY_km_tr(iY, iM, iD)
        TextBox1.Text = dictS(tY_km_tr(iY, iM, iD))
        DataGridView1.Item(iD, iM - 1).Value = TextBox2.Text
    End Sub

    ''' <summary>
    ''' Resets only the day at dat100, even when a range is selected.
    ''' </summary>
    Private Sub BtnClear_Click(sender As Object, e As EventArgs) Handles BtnClear.Click
        MonthCalendar1.RemoveBoldedDate(dat100)
        MonthCalendar1.UpdateBoldedDates()
        TextBox2.Text = ""
        TextBox1.Text = ""
        tY_km_tr(iY, iM, iD) = ""

        DataGridView1.Item(iD, iM - 1).Value = TextBox2.Text
    End Sub

    ''' <summary>
    ''' Clears all 31 slots of the selected month and year, including days that do not exist in that
    ''' month.
    ''' </summary>
    Private Sub TSB_ClearM_Click(sender As Object, e As EventArgs) Handles TSB_ClearM.Click
        Dim DD As Integer
        For DD = 1 To 31
            tY_km_tr(iY, iM, DD) = ""
            DataGridView1.Item(DD, iM - 1).Value = ""
            ' New Date with a day past the month's end would throw, so unbolding stops at
            ' Date.DaysInMonth, for example 30 for April.
            If DD <= Date.DaysInMonth(iY + 2019, iM) Then MonthCalendar1.RemoveBoldedDate(New Date(iY + 2019, iM, DD))
        Next
        MonthCalendar1.UpdateBoldedDates()
    End Sub

    ''' <summary>
    ''' The editing group, OK and month-clear are enabled only while TSB1 is checked; Load starts it
    ''' unchecked.
    ''' </summary>
    Private Sub TSB1_CheckStateChanged(sender As Object, e As EventArgs) Handles TSB1.CheckStateChanged
        If TSB1.CheckState = CheckState.Unchecked Then
            TSB1.Text = "нажми для редактирования"
            GroupBox2.Enabled = False
            OK_Button.Enabled = False
            TSB_ClearM.Enabled = False
        End If

        If TSB1.CheckState = CheckState.Checked Then
            TSB1.Text = "отключить редактирование"
            GroupBox2.Enabled = True
            OK_Button.Enabled = True
            TSB_ClearM.Enabled = True
        End If
    End Sub

    ' +++++++++ переносим в монс из грида +++++++++++++++++++++
    Private Sub DataGridView1_CellMouseClick(sender As Object, e As DataGridViewCellMouseEventArgs) Handles DataGridView1.CellMouseClick
        ' Skips the header row (index -1), the month-name column 0 and any day column above
        ' LearnMonth for that month.
        If e.RowIndex < 0 Or e.ColumnIndex < 1 Or e.ColumnIndex > LearnMonth(e.RowIndex + 1) Then Exit Sub
        ' The row index plus one is the month and the column index is the day, in year intYearKm.
        MonthCalendar1.SelectionStart = New Date(CInt(intYearKm), e.RowIndex + 1, e.ColumnIndex)
        MonthCalendar1.SelectionEnd = New Date(CInt(intYearKm), e.RowIndex + 1, e.ColumnIndex)
    End Sub

    ''' <summary>
    ''' The pressed row is kept in ndh so that CellMouseUp can tell whether the drag stayed within
    ''' one month.
    ''' </summary>
    Private Sub DataGridView1_CellMouseDown(sender As Object, e As DataGridViewCellMouseEventArgs) Handles DataGridView1.CellMouseDown
        If e.RowIndex < 0 Or e.ColumnIndex < 1 Or e.ColumnIndex > LearnMonth(e.RowIndex + 1) Then Exit Sub
        MonthCalendar1.SelectionStart = New Date(CInt(intYearKm), e.RowIndex + 1, e.ColumnIndex)
        ndh = e.RowIndex
    End Sub
    Private Sub DataGridView1_CellMouseUp(sender As Object, e As DataGridViewCellMouseEventArgs) Handles DataGridView1.CellMouseUp
        If e.RowIndex < 0 Or e.ColumnIndex < 1 Or e.ColumnIndex > LearnMonth(e.RowIndex + 1) Then Exit Sub
        kdh = e.RowIndex
        If ndh = kdh Then
            MonthCalendar1.SelectionEnd = New Date(CInt(intYearKm), e.RowIndex + 1, e.ColumnIndex)
        Else
            ' A drag released in another row ends the selection at LearnMonth of the starting
            ' month, so this path never extends a range past the month where the press began.
            MonthCalendar1.SelectionEnd = New Date(CInt(intYearKm), ndh + 1, LearnMonth(ndh + 1))
        End If
        '+ фиксируем содержание ячейки cell
        TextBox2.Text = DataGridView1.Item(e.ColumnIndex, e.RowIndex).Value
        ' TextBox2 takes the grid cell's value, while TextBox1 is looked up from the array using
        ' intYearKm − 2019 as the year slot.
        TextBox1.Text = dictS(tY_km_tr(intYearKm - 2019, e.RowIndex + 1, e.ColumnIndex))
    End Sub
End Class
