Imports System.Reflection
Imports WindowsApplication1

' Test harness: answers the message boxes and modal dialogs that the program's own code opens, so
' that no run waits for a person. A WinForms timer of the test thread keeps ticking inside every
' modal loop: each tick closes an open message box with Answer (its text goes to Shown) and hands
' any other modal form to OnDialog, which acts on it and closes it.
Public Module Behind
    Public Answer As DialogResult = DialogResult.OK
    Public ReadOnly Shown As New List(Of String)
    Public OnDialog As Action(Of Form)
    Private ticker As Timer
    ' The dialogs whose OnDialog action is running: the inner ticker leaves them to it.
    Private ReadOnly acting As New HashSet(Of Form)

    Public Sub Watch()
        If ticker IsNot Nothing Then Exit Sub
        ticker = New Timer() With {.Interval = 150}
        AddHandler ticker.Tick, AddressOf Tick
        ticker.Start()
    End Sub

    Private Sub Tick(sender As Object, e As EventArgs)
        ' While a message box is open, only message boxes are answered: the dialog under it may still
        ' be in its Load.
        Dim forms = Application.OpenForms.Cast(Of Form)().ToList()
        Dim boxes = forms.Where(Function(b) b.GetType().Name = "MessageBoxForm").ToList()
        For Each f As Form In If(boxes.Count > 0, boxes, forms)
            If Not f.Modal OrElse Not f.Visible OrElse acting.Contains(f) Then Continue For
            FileListDone(f)
            If f.GetType().Name = "MessageBoxForm" Then
                Dim fi = f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                Shown.Add(f.Text & ": " & CStr(If(fi Is Nothing, "", fi.GetValue(f))))
                f.DialogResult = Answer
                f.Close()
            ElseIf OnDialog IsNot Nothing Then
                Dim act = OnDialog
                OnDialog = Nothing
                ' Mono does not tick a timer again while its Tick runs, so boxes that act opens
                ' are answered by a ticker of their own.
                Dim inner As New Timer() With {.Interval = 150}
                AddHandler inner.Tick, AddressOf Tick
                inner.Start()
                acting.Add(f)
                act(f)
                acting.Remove(f)
                inner.Dispose()
                If f.Visible Then f.Close()
            Else
                Shown.Add("dialog: " & f.GetType().Name)
                f.DialogResult = DialogResult.Cancel
                f.Close()
            End If
        Next
    End Sub

    ' Mono's file and folder dialogs fill their lists on a worker thread; closing one under it ends
    ' the process. So a dialog is acted on once that thread has finished (messages pumped meanwhile).
    Private Sub FileListDone(f As Form)
        Dim flags = BindingFlags.NonPublic Or BindingFlags.Instance
        Dim until = Now.AddSeconds(20)
        For Each c In Descendants(f)
            Dim vfsField = c.GetType().GetField("vfs", flags)
            If vfsField Is Nothing OrElse vfsField.GetValue(c) Is Nothing Then Continue For
            Dim vfs = vfsField.GetValue(c)
            Dim started = Now.AddMilliseconds(300)
            Do While Now < started
                Application.DoEvents() : Threading.Thread.Sleep(50)
            Loop
            Do
                Dim worker = CType(vfs.GetType().GetField("worker", flags).GetValue(vfs), Threading.Thread)
                If worker Is Nothing OrElse Not worker.IsAlive OrElse Now > until Then Exit Do
                Application.DoEvents() : Threading.Thread.Sleep(50)
            Loop
        Next
    End Sub

    Private Iterator Function Descendants(c As Control) As IEnumerable(Of Control)
        For Each k As Control In c.Controls
            Yield k
            For Each x In Descendants(k)
                Yield x
            Next
        Next
    End Function

    ' The main window behind the licence check. Form2_Load calls starT, whose first step PRO ends
    ' the process here, so the Load handler is detached and its steps after PRO are run in their
    ' order: starT's settings from the registry, data files and the schedule named by setting "10"
    ' (or FPathZ), then Form2_Load's own steps (the schedule view, F_load, F_Load2, F_Load3). starT's
    ' folder icons (cmdICO) and file association (assProga) are left out. Showing the window runs
    ' Form2_Activated, which puts the settings on the controls. Later calls return the same window.
    Private main As Form2

    Public Function OpenMainWindow() As Form2
        If main IsNot Nothing Then Return main
        Watch()
        Dim f As Form2 = WindowsApplication1.My.MyProject.Forms.Form2
        RemoveHandler f.Load, CType([Delegate].CreateDelegate(GetType(EventHandler), f, Member("Form2_Load")), EventHandler)
        Dim activated As Boolean
        AddHandler f.Activated, Sub() activated = True
        f.CreateControl()
        AfterPro()
        AfterStarT(f)
        f.Show()
        Application.DoEvents()
        If Not activated Then Member("Form2_Activated").Invoke(f, New Object() {f, EventArgs.Empty})
        main = f
        Return f
    End Function

    Private Function Member(name As String) As MethodInfo
        Return GetType(Form2).GetMethod(name, BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance)
    End Function

    Private Function Field(name As String) As FieldInfo
        Return GetType(Form2).GetField(name, BindingFlags.NonPublic Or BindingFlags.Instance)
    End Function

    ' starT after PRO (Form2.Startup.vb), without the splash screen's progress.
    Private Sub AfterPro()
        newOFold = CShort(PRO_Reg_A("50-new")) : iICO = 0
        zGR = CShort(PRO_Reg_A("10-загрузка графика"))
        avTP = CShort(PRO_Reg_A("11-авт.смена шаблонов"))
        iVID2 = CShort(PRO_Reg_A("12-при загрузке:только график"))
        KZoff = CShort(PRO_Reg_A("13-авт.проверка Т.К."))
        KZoff2 = CShort(PRO_Reg_A("14-продолж.между сменами Т.К."))
        KZoffD = CShort(PRO_Reg_A("15-продолж.между дневными сменами Т.К."))
        TcGR = CShort(PRO_Reg_A("16-тема"))
        setOB = CInt(PRO_Reg_A("17-неполная смена без обеда"))
        setTAB = CInt(PRO_Reg_A("19-табель"))
        setPBD = CInt(PRO_Reg_A("43-панель быстрого доступа"))
        PrtE = CShort(PRO_Reg_A("18-буква Е"))
        iChoice = CShort(PRO_Reg_A("23-edit/view"))
        AUTO_SM = PRO_Reg_A("42-автоустановка смены")
        chTmp = CShort(PRO_Reg_A("24-шаблон ТП из графика"))
        chBYTP = CShort(PRO_Reg_A("25-базовый ТП из графика"))
        iniB(3) = PRO_Reg_A("26-при печати (OFFICE)")
        FO = PRO_Reg_A("27-при печати отчета (OFFICE)")
        PO = PRO_Reg_A("25-формат при печати техпроцесса (OFFICE)")
        MS0 = CShort(PRO_Reg_A("30-масштаб"))
        FD_KOL0 = CShort(PRO_Reg_A("40-kol-y/n"))
        FD_KOL2 = CShort(PRO_Reg_A("41-kol"))
        txtRJ = PRO_Reg_A("60-вид ШУ-ВР") : If txtRJ = "" Then txtRJ = "0"
        OaRJ = PRO_Reg_A("61-вид2 ШУ-ВР") : If OaRJ = "" Then OaRJ = "0"
        YtpP = PRO_Reg_A("62-вид3 гТП")
        gtP = PRO_Reg_A("63-вид4 г-т")
        SHx = PRO_Reg_A("64-вид5 гr-т") : If SHx = "" Then SHx = "0"
        SSx = PRO_Reg_A("65-вид6 смен") : If SSx = "" Then SSx = "0"
        Debil = PRO_Reg_A("66-вид плохой") : If Debil = "" Then Debil = "0"
        Debil24 = PRO_Reg_A("67-вид /24") : If Debil24 = "" Then Debil24 = "0"
        T_G_P = PRO_Reg_A("68-вид /таблПОДграфиком") : If T_G_P = "" Then T_G_P = "0"
        pOKs1s = CShort(PRO_Reg_A("70-печать осмотров комис под графиком автоматически"))

        Load_DISTo() : Load_MyFirstData() : Load_MyHoliday() : Load_DefaultHoliday()
        Load_MyNHData() : Open_BaseData() : Load_TP()
        For i = 1 To 8
            If IO.File.Exists(WindowsApplication1.My.MyProject.Application.Info.DirectoryPath & "\GData\" & Trim(Str(31 + i)) & "YTPData.tdbx") Then
                NameTP = Trim(Str(31 + i)) & "YTPData.tdbx" : Open_My_TPYear()
            End If
        Next
        NameTP = "MyYTPData.tdbx" : Open_My_TPYear()
        NameTP = "MyYTPDataT.tdbt" : SWrite_MyTPY()
        Load_UU() : Open_My_TPT() : Load_Gr_ini() : open_km_tr()
        MET_Tb(0) = "< пустое значение >"
        strMonth = Now.Month.ToString : intMonth = CType(Now.Month, UShort)
        strYear = Now.Year.ToString : intYear = CType(Now.Year, UShort)
        If newOFold <> 1 Then
            If FPathZ <> "" Then
                NameFiGr = FPathZ : Open_MyGRAFIC2()
                If chBYTP = 1 Then NameTP = "MyYTPDataT.tdbt" : SWrite_MyTPY()
            ElseIf zGR = 0 Then
                sog = 0
            ElseIf zGR = 1 OrElse zGR = 2 Then
                If zGR = 1 Then
                    NameFiGr = WindowsApplication1.My.MyProject.Application.Info.DirectoryPath & "\графики\" & Trim(Str(DateAndTime.Year(Now))) & "-" & Trim(MonthName(Month(Now), False)) & "-" & BD_U(1, 12) & ".grfx"
                Else
                    NameFiGr = PRO_Reg_A("20-последний гр.")
                End If
                sog = 1 : Open_MyGRAFIC2()
                If chBYTP = 1 Then NameTP = "MyYTPDataT.tdbt" : SWrite_MyTPY()
            End If
        End If
        intMonth = CType(Val(strMonth), UShort)
        dict.Add("К", "Комиссионный осмотр стрелок + ")
        dict.Add("В", "кВартальный осмотр стрелок + ")
        dict.Add("Т", "Тренировочные с ДСЦП + ")
        dict.Add("П", "Промывка кабельного коллектора + ")
        dict.Add("О", "комиссионный Осмотр кабельного коллектора + ")
        dict.Add("А", "транспортировка Аппаратуры + ")
    End Sub

    ' Form2_Load after starT (Form2.LoadCloseResize.vb).
    Private Sub AfterStarT(f As Form2)
        Dim i, j As Short
        f.ToolTip1.InitialDelay = 500 : f.ToolTip1.ReshowDelay = 100 : f.ToolTip1.AutoPopDelay = 15000
        Member("ColorTheme").Invoke(f, New Object() {CInt(TcGR)})
        For Each m In {"m_FIL", "m_TPR", "m_DAT", "m_SET", "m_HLP"}
            Field(m).SetValue(f, 0S)
        Next
        Field("m_EDT").SetValue(f, 1S)
        Dim tint = Function(name As String) CType(Field(name).GetValue(f), Color)
        f.RBtnMENU_EDIT.Checked = True
        f.RBtnMENU_EDIT.ForeColor = tint("colorALL")
        f.RBtnMENU_EDIT.FlatAppearance.MouseOverBackColor = tint("colorMHall")
        f.RBtnMENU_EDIT.FlatAppearance.CheckedBackColor = tint("colorMHall")
        f.RBtnMENU_EDIT.FlatAppearance.MouseDownBackColor = tint("colorMHall")
        For Each b In {f.RBtnMENU_TP, f.RBtnMENU_DATA, f.RBtnMENU_SET, f.RBtnMENU_HELP}
            b.ForeColor = tint("colorCALM")
        Next
        For Each b In {f.RBtnMENU_FILE, f.RBtnMENU_TP, f.RBtnMENU_DATA, f.RBtnMENU_SET, f.RBtnMENU_HELP}
            b.FlatAppearance.MouseOverBackColor = tint("colorMHcalm")
        Next
        f.Panel_EDT.Dock = DockStyle.Top : f.Panel_EDT.Visible = True
        f.Label30.BackColor = Color.Transparent
        f.cbtnPanelAddClose.CheckState = CheckState.Checked
        f.PanelBDostup.Height = 1
        f.PanelSTA.Top = f.PanelBDostup.Top
        f.SplitContainer3.Top = f.PanelSTA.Top + f.PanelSTA.Height
        f.SplitContainer3.Height = f.StatusStrip1.Top - f.SplitContainer3.Top - 2
        f.Timer1.Start()
        If PRO_Reg_A("28-WHXY") = "1" Then
            f.cbtnboxWHL.CheckState = CheckState.Checked
            If PRO_Reg_A("38-Y") <> vbNullString Then
                f.Top = Val(PRO_Reg_A("38-Y"))
            ElseIf Screen.PrimaryScreen.Bounds.Height > 900 Then
                f.Top = 80
            End If
            If PRO_Reg_A("37-X") <> vbNullString Then f.Left = Val(PRO_Reg_A("37-X"))
            If PRO_Reg_A("36-W") <> vbNullString Then f.Width = Val(PRO_Reg_A("36-W"))
            If PRO_Reg_A("35-H") <> vbNullString Then f.Height = Val(PRO_Reg_A("35-H"))
            Dim full = f.Width = CInt(Field("wx").GetValue(f)) And f.Height >= CInt(Field("wy").GetValue(f))
            Field("bcl").SetValue(f, If(full, 1S, 0S))
            f.cbtnMAX.Image = If(full, WindowsApplication1.My.Resources.Resources.bmid2, WindowsApplication1.My.Resources.Resources.bmax)
        Else
            f.cbtnboxWHL.CheckState = CheckState.Unchecked
            f.Width = f.MinimumSize.Width : f.Height = f.MinimumSize.Height
            f.StartPosition = FormStartPosition.CenterScreen
            If Screen.PrimaryScreen.Bounds.Height > 900 Then f.Top = 80 : f.Height = 880
        End If
        Field("firstZ").SetValue(f, 1)
        SM0 = 100 : colorMet = -1
        Dim widths = {0, 40, 25, 40, 40, 80, 100, 400, 165}
        For k = 1 To 8
            f.DataGridView1.Columns(k).Width = widths(k)
        Next
        f.DataGridView1.DefaultCellStyle.ForeColor = Color.DarkSlateGray
        f.DataGridView1.DefaultCellStyle.SelectionBackColor = Color.DarkSlateGray
        If iVID2 = 0 Then f.rbtnVid2.Checked = True : iVID = 0 : f.vidGrafik() Else f.rbtnVid1.Checked = True : iVID = 1 : f.vidGrafik()
        f.btnT1.Checked = (avTP = 1)
        S = 1
        If FPathZ <> "" Or (zGR >= 1 And ERRzGR = 0) Then
            intMonth = Val(strMonth)
            f.DGV1_View()
            f.TSCBox_Year.SelectedIndex = Val(strYear) - 2019
            f.TSCBox_Monht.SelectedIndex = Val(strMonth) - 1
            f.dgv1.ClearSelection()
            f.TSTBox_NormaHour.Text = FD_NH(Val(strYear) - 2019, Val(strMonth), 0)
            For i = 1 To Int(BD_U(1, 13))
                For j = 1 To LearnMonth(intMonth)
                    view_1(i, j) : MET2(i, j)
                Next
            Next
            f.F_load() : f.F_Load2() : f.F_Load3(1)
            f.view_ListTP_individ()
        Else
            intMonth = Month(Today()) + 1
            If intMonth > 12 Then intMonth = 1 : strMonth = Str(intMonth) : strYear = Str(Year(Today()) + 1) Else strYear = Str(Year(Today()))
            f.DGV1_View()
            f.dgv1.ClearSelection()
            f.TSCBox_Year.SelectedIndex = Val(strYear) - 2019
            f.TSCBox_Monht.SelectedIndex = intMonth - 1
            f.TSTBox_NormaHour.Text = FD_NH(Int(strYear) - 2019, intMonth, 0)
            f.F_load() : f.F_Load2() : f.F_Load3(1)
        End If
        If PRO_Reg_A("28-WHXY") = "1" And PRO_Reg_A("29-WHXY2") = "1" Then f.WindowState = FormWindowState.Maximized
        If MS0 > 0 Then f.TABEL_V()
        For i = 1 To 39
            If RUTPTmp(i, 2) = f.TSCB_KU.SelectedItem Then Cstate = i : Exit For Else Cstate = 31
        Next
        f.SplitContainer2.SplitterDistance = 21
        f.CBin.SelectedIndex = 0
        f.CBin.Enabled = f.btnT2.CheckState <> CheckState.Checked
        f.dgv1.Focus()
        f.view_Plan()
        Member("NAME_WIN_G").Invoke(f, Nothing)
    End Sub

    ' Raises a control's event as the user's action does, through its protected On... method.
    Public Sub Raise(target As Object, method As String, e As EventArgs)
        target.GetType().GetMethod(method, BindingFlags.NonPublic Or BindingFlags.Instance, Nothing, {e.GetType()}, Nothing).Invoke(target, {e})
    End Sub

    ' The command line a process was started with ("" once it has gone).
    Public Function CommandLine(p As Process) As String
        Try
            Return IO.File.ReadAllText("/proc/" & p.Id & "/cmdline")
        Catch ex As Exception
            Return ""
        End Try
    End Function
End Module
