Imports System.Reflection
Imports Xunit
Imports WindowsApplication1

' Form2's controls joined to their handlers and the handlers written for them, each reached from
' its control as the user reaches it, in the main window opened behind the licence check.
<Collection("UI")>
Public Class HandlersTests

    ' Each ribbon tab docks its own panel at the top and hides the others; ФАЙЛ opens the file
    ' backstage over the window and its back button closes it again.
    <Fact>
    Public Sub EachRibbonTabShowsItsPanel()
        Dim f = Behind.OpenMainWindow()
        Dim panels = {f.Panel_EDT, f.Panel_TPR, f.Panel_DAT, f.Panel_SET, f.Panel_HLP}
        Dim tabs = {f.RBtnMENU_EDIT, f.RBtnMENU_TP, f.RBtnMENU_DATA, f.RBtnMENU_SET, f.RBtnMENU_HELP}
        For Each i In {1, 2, 3, 4, 0}
            Raise(tabs(i), "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0))
            Raise(tabs(i), "OnClick", EventArgs.Empty)
            For k = 0 To 4
                Assert.Equal(k = i, panels(k).Visible)
                Assert.Equal(If(k = i, DockStyle.Top, DockStyle.None), panels(k).Dock)
                Assert.Equal(If(k = i, Color.Black, Color.WhiteSmoke), tabs(k).ForeColor)
            Next
        Next
        Raise(f.RBtnMENU_FILE, "OnMouseClick", New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0))
        Assert.True(f.Panel_FILE.Visible)
        Assert.Equal(DockStyle.Fill, f.Panel_FILE.Dock)
        Assert.True(f.Panel_file_NEW.Visible)
        f.btnBACK.PerformClick()
        Assert.False(f.Panel_FILE.Visible)
        Assert.True(f.Panel_EDT.Visible)
    End Sub

    ' A shift chosen in the shift menu goes into the double-clicked day; the grid's menu copies
    ' the selected days and pastes them into the days selected next, and takes the paste back.
    <Fact>
    Public Sub TheGridMenuCopiesAndPastesTheSelectedDays()
        Dim f = Behind.OpenMainWindow()
        WithOneWorker(f, Sub() CopyAndPaste(f))
    End Sub

    Private Shared Sub CopyAndPaste(f As Form2)
        Behind.Answer = DialogResult.OK
        f.TSMI_EE.PerformClick()
        f.tsmi16_1.PerformClick()
        Assert.Equal("СМЕНА: 8-16.1", f.SBLabelSM.Text)
        Pick(f, 5, 5)
        Raise(f.dgv1, "OnDoubleClick", EventArgs.Empty)
        Assert.Equal(8.0!, GR(1, 5, 1))
        Assert.Equal(16.1!, GR(1, 5, 2))

        Pick(f, 5, 6, MouseButtons.Right)
        Pick(f.ContextMenuStrip1, f.tsmiCopySm)
        Pick(f, 12, 13, MouseButtons.Right)
        Pick(f.ContextMenuStrip1, f.tsmiPasteSm)
        For k = 1 To 3
            Assert.Equal(GR(1, 5, k), GR(1, 12, k))
            Assert.Equal(GR(1, 6, k), GR(1, 13, k))
        Next
        Assert.True(f.TSMIback.Enabled)

        Pick(f.ContextMenuStrip1, f.TSMIback)
        Assert.Equal(0!, GR(1, 12, 1))
        Assert.Equal(8.0!, GR(1, 5, 1))
        Assert.False(f.TSMIback.Enabled)
        f.TSMI_EV.PerformClick()
        SM0 = 100
        Field("edcls").SetValue(f, 0S)
    End Sub

    ' The theme button (btnCOLOR, shown on a wide window) opens the theme menu, which marks the chosen
    ' theme and recolours the window and, through CustomProfessionalColors, the menus; the settings
    ' tab keeps its active look.
    <Fact>
    Public Sub TheThemeMenuChangesTheColours()
        Dim f = Behind.OpenMainWindow()
        Dim before = TcGR
        Raise(f.btnCOLOR, "OnMouseClick", New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0))
        Assert.True(f.ContextMenuBtnColor.Visible)
        Assert.Equal(1, f.btnCOLOR.FlatAppearance.BorderSize)
        Pick(f.ContextMenuBtnColor, f.tsmiCOLOR2)
        f.ContextMenuBtnColor.Close(ToolStripDropDownCloseReason.ItemClicked)
        Application.DoEvents()
        Assert.Equal(1S, TcGR)
        Assert.True(f.tsmiCOLOR2.Checked)
        Assert.False(f.tsmiCOLOR1.Checked)
        Assert.Equal(Color.FromArgb(68, 68, 68), f.PanelSML.BackColor)
        Assert.Equal(Color.FromArgb(102, 102, 102), f.BackColor)
        Assert.Equal(Color.Black, f.RBtnMENU_SET.ForeColor)
        Assert.Equal(0, f.btnCOLOR.FlatAppearance.BorderSize)
        Dim table = CType(ToolStripManager.Renderer, ToolStripProfessionalRenderer).ColorTable
        Assert.IsType(Of CustomProfessionalColors)(table)
        Assert.Equal(Color.FromArgb(195, 195, 195), table.ToolStripDropDownBackground)
        Assert.Equal(Color.FromArgb(178, 178, 178), table.MenuItemSelected)
        Assert.Equal(Color.FromArgb(68, 68, 68), table.MenuBorder)

        f.ContextMenuBtnColor.Show(f, New Point(200, 200))
        Pick(f.ContextMenuBtnColor, f.ContextMenuBtnColor.Items(before + 1))
        f.ContextMenuBtnColor.Close(ToolStripDropDownCloseReason.ItemClicked)
        Assert.Equal(before, TcGR)
    End Sub

    ' The title bar's maximize button fills the working area; closing stores that geometry, which
    ' the next start (Form2_Load) takes for a maximized window (width wx, height at least wy). A
    ' changed schedule is offered for saving first, and Cancel keeps the window open.
    <Fact>
    Public Sub ClosingStoresTheGeometryTheNextStartRestores()
        Dim f = Behind.OpenMainWindow()
        Dim closing = Sub(args As FormClosingEventArgs) Member("Form2_FormClosing").Invoke(f, {f, args})
        Dim area = Screen.PrimaryScreen.WorkingArea
        Dim bounds = f.Bounds
        Raise(f.cbtnMAX, "OnClick", EventArgs.Empty)
        Assert.Equal(area.Size, f.Size)
        Assert.Equal(1S, Field("bcl").GetValue(f))

        Field("edcls").SetValue(f, 1S)
        PRO_RegS_A("36-W", "")
        Behind.Shown.Clear()
        Behind.Answer = DialogResult.Cancel
        Dim e = New FormClosingEventArgs(CloseReason.UserClosing, False)
        closing(e)
        Assert.True(e.Cancel)
        Assert.Equal({"Программа Grafik+: График работы изменен." & vbLf & "Сохранить изменения?"}, Behind.Shown.Distinct())
        Assert.Equal("", PRO_Reg_A("36-W"))

        Behind.Answer = DialogResult.No
        e = New FormClosingEventArgs(CloseReason.UserClosing, False)
        closing(e)
        Assert.False(e.Cancel)
        Assert.Equal(CStr(area.Width), PRO_Reg_A("36-W"))
        Assert.Equal(CStr(area.Height), PRO_Reg_A("35-H"))
        Assert.Equal(CStr(area.X), PRO_Reg_A("37-X"))
        Assert.Equal(CStr(area.Y), PRO_Reg_A("38-Y"))
        Assert.Equal("0", PRO_Reg_A("29-WHXY2"))

        ' Back to the minimum size: stored as it is, no longer taken for a maximized window.
        Raise(f.cbtnMAX, "OnClick", EventArgs.Empty)
        Assert.Equal(0S, Field("bcl").GetValue(f))
        Field("edcls").SetValue(f, 0S)
        closing(New FormClosingEventArgs(CloseReason.UserClosing, False))
        Assert.Equal(CStr(f.MinimumSize.Width), PRO_Reg_A("36-W"))
        Assert.Equal(CStr(f.Location.Y), PRO_Reg_A("38-Y"))
        Behind.Answer = DialogResult.OK
        f.Bounds = bounds
    End Sub

    ' The personal journals (print menu, Word and Excel) list the workers marked in the grid's
    ' first column, and refuse while none is marked.
    <Fact>
    Public Sub TheJournalMenuListsTheMarkedWorkers()
        Dim f = Behind.OpenMainWindow()
        WithOneWorker(f, Sub() Journals(f))
    End Sub

    Private Shared Sub Journals(f As Form2)
        Behind.Answer = DialogResult.No
        Behind.Shown.Clear()
        Pick(f, 0, 0)
        Assert.Equal(1S, LRK(1))
        Pick(f.ContextMenuBtnPrint, f.РабочиеЖурналыWordToolStripMenuItem)
        Assert.Contains(BD_RU(1, 1) & vbLf, Behind.Shown.Single())
        Assert.StartsWith("Создание Рабочих журналов: Вы выбрали для печати", Behind.Shown.Single())

        Behind.Shown.Clear()
        Pick(f, 0, 0)
        Assert.Equal(0S, LRK(1))
        Pick(f.ContextMenuBtnPrint, f.РабочиеЖурналыExcelToolStripMenuItem)
        Assert.Equal({"ПРЕДУПРЕЖДЕНИЕ!: Вы не выбрали ни одного работника для печати Рабочих журналов"}, Behind.Shown)
        Behind.Answer = DialogResult.OK
    End Sub

    ' A brigade of one worker (42-minute lunch) shown in the grid; staff and schedule are put
    ' back afterwards.
    Friend Shared Sub WithOneWorker(f As Form2, act As Action)
        Dim kept As Array() = {BD_U, BD_RU, GR, LRK}
        Dim copies = kept.Select(Function(a) CType(a.Clone(), Array)).ToArray()
        Try
            BD_U(1, 13) = "1" : BD_RU(1, 1) = "Иванов И.И." : BD_RU(1, 21) = "0" : BD_RU(1, 23) = "3"
            Refresh(f)
            act()
        Finally
            For k = 0 To kept.Length - 1
                Array.Copy(copies(k), kept(k), kept(k).Length)
            Next
            Refresh(f)
        End Try
    End Sub

    Private Shared Sub Refresh(f As Form2)
        f.DGV1_View()
        For d = 1 To LearnMonth(intMonth)
            view_1(1, d)
        Next
        f.F_load()
        f.F_Load2()
    End Sub

    ' Selects days a..b of the first worker and presses the mouse button on day a.
    Private Shared Sub Pick(f As Form2, a As Integer, b As Integer, Optional button As MouseButtons = MouseButtons.Left)
        f.dgv1.ClearSelection()
        f.dgv1.CurrentCell = f.dgv1(a, 0)
        For d = a To b
            f.dgv1(d, 0).Selected = True
        Next
        Raise(f.dgv1, "OnCellMouseDown", New DataGridViewCellMouseEventArgs(a, 0, 5, 5, New MouseEventArgs(button, 1, 5, 5, 0)))
    End Sub

    ' A click on a menu's item as the mouse gives it: the menu raises ItemClicked (Mono's
    ' PerformClick of an item does not).
    Friend Shared Sub Pick(menu As ToolStrip, item As ToolStripItem)
        Raise(menu, "OnItemClicked", New ToolStripItemClickedEventArgs(item))
    End Sub

    Private Shared Function Member(name As String) As MethodInfo
        Return GetType(Form2).GetMethod(name, BindingFlags.NonPublic Or BindingFlags.Instance)
    End Function

    Private Shared Function Field(name As String) As FieldInfo
        Return GetType(Form2).GetField(name, BindingFlags.NonPublic Or BindingFlags.Instance)
    End Function
End Class
