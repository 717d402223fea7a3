Imports Xunit
Imports WindowsApplication1

' The main window opened behind the licence check on a first start: the first-start files laid
' next to Grafik+.exe by the build, no settings in the registry.
<Collection("UI")>
Public Class MainWindowTests

    ' Setting "10" is unset, so Form2_Load lays out a new schedule for next month. Its day headers
    ' follow that month: weekends LightCoral, other days Honeydew, days past its end Gainsboro.
    <Fact>
    Public Sub FirstStartOpensTheScheduleOfNextMonth()
        Dim before = Behind.Shown.Count
        Dim f = Behind.OpenMainWindow()
        Assert.Equal(before, Behind.Shown.Count)
        Assert.True(f.Visible)

        Dim shown = Today.AddMonths(1)
        Assert.Equal(shown.Month - 1, f.TSCBox_Monht.SelectedIndex)
        Assert.Equal(shown.Year - 2019, f.TSCBox_Year.SelectedIndex)
        Assert.Equal(1, f.dgv1.Rows.Count)
        For d = 1 To 31
            Dim header = f.dgv1.Columns(d).HeaderCell.Style.BackColor
            If d > Date.DaysInMonth(shown.Year, shown.Month) Then
                Assert.Equal(Color.Gainsboro, header)
            ElseIf New Date(shown.Year, shown.Month, d).DayOfWeek Mod 6 = 0 Then
                Assert.Equal(Color.LightCoral, header)
            Else
                Assert.Equal(Color.Honeydew, header)
            End If
        Next
        ' The shipped template list holds one template; the worker panel shows the placeholder photo.
        Assert.Equal("базовый", f.TSCB_KU.SelectedItem)
        Assert.Equal(31, Cstate)
        Assert.NotNull(f.PictureBox_1.Image)
    End Sub

    ' Saving the settings writes each choice to the registry and ends with the self-closing
    ' message (MessageBoxTimeOut, Cyrillic texts), which returns on its own: no box to answer.
    <Fact>
    Public Sub SavingTheSettingsEndsWithTheSelfClosingMessage()
        Dim f = Behind.OpenMainWindow()
        Dim before = Behind.Shown.Count
        GetType(Form2).GetMethod("btnSetSAVE_Click", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f, {f.btnSetSAVE, EventArgs.Empty})
        Assert.Equal("0", PRO_Reg_A("10-загрузка графика"))
        Assert.Equal("0", PRO_Reg_A("23-edit/view"))
        Assert.Equal("0", PRO_Reg_A("26-при печати (OFFICE)"))
        Assert.Equal(before, Behind.Shown.Count)
        Assert.Equal("базовый", f.TSCB_KU.SelectedItem)
    End Sub
End Class
