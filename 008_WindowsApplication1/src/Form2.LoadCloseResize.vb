' Sets up the schedule window on load, keeps its toolbar laid out to fit the window width, and
' stores the window geometry on close. Form2_Load styles the menu tabs and restores size and
' position from the settings keys that Form2_FormClosing writes. It then fills the grids either
' for the month already held in shared state or, when nothing is loaded, for the next calendar
' month. The flag bcl, set in Load, makes Form2_Resize hold the window at wx by wy. Otherwise each
' resize runs ResizeMenu, which switches controls between wide and compact layouts at fixed
' widths, and then ResizeWin.
Imports System.IO
Imports System.Threading
Imports System.Array
Imports Microsoft.Win32


Partial Public Class Form2
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Load sets m_EDT to 1 and the other five to 0, in step with RBtnMENU_EDIT being the checked
    ''' tab.
    ''' </summary>
    Dim m_FIL As Short
    Dim m_EDT As Short
    Dim m_TPR As Short
    Dim m_DAT As Short
    Dim m_SET As Short
    Dim m_HLP As Short
    ''' <summary>
    ''' colorALL and colorMHall style the active tab's text and hover, checked and pressed
    ''' backgrounds; colorCALM and colorMHcalm style the inactive tabs. They are read in Load right
    ''' after ColorTheme(TcGR).
    ''' </summary>
    Dim colorCALM As System.Drawing.Color
    Dim colorALL As System.Drawing.Color
    Dim colorMHcalm As System.Drawing.Color
    Dim colorMHall As System.Drawing.Color
    ''' <summary>
    ''' Its file name without extension becomes the caption in LabelNF1 to LabelNF3 and the title;
    ''' when that name is empty, NAME_WIN_G builds a year-month caption instead.
    ''' </summary>
    Dim NameFiGrO As String
    ''' <summary>
    ''' Appended to the end of the window title in both branches of NAME_WIN_G.
    ''' </summary>
    Public meTxt As String
    ''' <summary>
    ''' Set to 1 only when the geometry restore in Load finishes without an exception.
    ''' </summary>
    Dim firstZ As Integer

    Friend WithEvents Label98 As System.Windows.Forms.Label
    Friend WithEvents SplitContainer3 As System.Windows.Forms.SplitContainer
    Friend WithEvents dgv1 As System.Windows.Forms.DataGridView
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents PanelSet_dop As System.Windows.Forms.Panel
    Friend WithEvents btnSet_dop As System.Windows.Forms.Button
    Friend WithEvents btnCOLOR As System.Windows.Forms.Button
    Friend WithEvents LabelNAME_WIN As System.Windows.Forms.Label
    Friend WithEvents cbtnMAX As System.Windows.Forms.CheckBox
    Friend WithEvents Panel_file_Info_MOVE As System.Windows.Forms.Panel
    Friend WithEvents RBtnMENU_EDIT As System.Windows.Forms.RadioButton
    Friend WithEvents RBtnMENU_TP As System.Windows.Forms.RadioButton
    Friend WithEvents RBtnMENU_SET As System.Windows.Forms.RadioButton
    Friend WithEvents RBtnMENU_DATA As System.Windows.Forms.RadioButton
    Friend WithEvents RBtnMENU_HELP As System.Windows.Forms.RadioButton
    Friend WithEvents RBtnMENU_FILE As System.Windows.Forms.RadioButton
    Friend WithEvents Panel_file_Print_MOVE As System.Windows.Forms.Panel
    Friend WithEvents Panel_file_Save_MOVE As System.Windows.Forms.Panel
    Friend WithEvents PanelControl As System.Windows.Forms.Panel
    Friend WithEvents PanelEdTp As System.Windows.Forms.Panel
    Friend WithEvents btnT1 As System.Windows.Forms.CheckBox
    Friend WithEvents btnT2 As System.Windows.Forms.CheckBox


#Region "Form1_LOAD"
    Private Sub Form2_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim i As Short
        Dim j As Short
        ' The form draws its own one-pixel frame in Form2_Paint. ResizeRedraw repaints the whole
        ' form on every size change, so the old frame edge is not left behind; double buffering
        ' reduces flicker.
        Me.ResizeRedraw = True
        Me.DoubleBuffered = True

        Call starT()
        'настройка показа сообщений
        ToolTip1.InitialDelay = 500
        ' Delays are in milliseconds: a tip appears after 0.5 s, moves between controls after 0.1
        ' s and stays up for 15 s.
        ToolTip1.ReshowDelay = 100
        ToolTip1.AutoPopDelay = 15000

        Call ColorTheme(TcGR) 'определяем активную цветовую тему

        m_FIL = 0
        m_EDT = 1
        m_TPR = 0
        m_DAT = 0
        m_SET = 0
        m_HLP = 0
        ' The Integer 1 converts to True. The edit tab opens checked and gets the active colours;
        ' the other tabs get the inactive ones.
        RBtnMENU_EDIT.Checked = 1 'запускаем открытую вкладку
        RBtnMENU_EDIT.ForeColor = colorALL
        RBtnMENU_EDIT.FlatAppearance.MouseOverBackColor = colorMHall
        RBtnMENU_EDIT.FlatAppearance.CheckedBackColor = colorMHall
        RBtnMENU_EDIT.FlatAppearance.MouseDownBackColor = colorMHall
        RBtnMENU_TP.ForeColor = colorCALM
        RBtnMENU_DATA.ForeColor = colorCALM
        RBtnMENU_SET.ForeColor = colorCALM
        RBtnMENU_HELP.ForeColor = colorCALM
        ' RBtnMENU_FILE only gets the inactive hover colour here; its text colour is left as
        ' designed.
        RBtnMENU_FILE.FlatAppearance.MouseOverBackColor = colorMHcalm
        RBtnMENU_TP.FlatAppearance.MouseOverBackColor = colorMHcalm
        RBtnMENU_DATA.FlatAppearance.MouseOverBackColor = colorMHcalm
        RBtnMENU_SET.FlatAppearance.MouseOverBackColor = colorMHcalm
        RBtnMENU_HELP.FlatAppearance.MouseOverBackColor = colorMHcalm
        Panel_EDT.Dock = DockStyle.Top
        Panel_EDT.Visible = True
        Label30.BackColor = Color.Transparent
        cbtnPanelAddClose.CheckState = CheckState.Checked 'закрываем подпанель

        ' Collapses PanelBDostup to one pixel. PanelSTA moves up to its top, and SplitContainer3
        ' fills from PanelSTA's bottom to 2 px above the status strip. Example: PanelSTA Top 100,
        ' Height 50, StatusStrip1.Top 700 give Top 150, Height 548.
        PanelBDostup.Height = 1

        PanelSTA.Top = PanelBDostup.Top

        SplitContainer3.Top = PanelSTA.Top + PanelSTA.Height
        SplitContainer3.Height = StatusStrip1.Top - SplitContainer3.Top - 2
        Timer1.Start()
        Try
            ' "1" under "28-WHXY" turns on restoring the remembered geometry. Each stored value is
            ' applied only if it is non-empty; Val reads the leading number, so text that is not a
            ' number gives 0.
            If PRO_Reg_A("28-WHXY") = "1" Then
                cbtnboxWHL.CheckState = CheckState.Checked
                If PRO_Reg_A("38-Y") <> vbNullString Then
                    Me.Top = Val(PRO_Reg_A("38-Y"))
                Else
                    ' When no top position is stored and the primary screen is taller than 900 px,
                    ' the window opens 80 px from the top.
                    Dim rezs As Rectangle = Screen.PrimaryScreen.Bounds
                    If rezs.Height > 900 Then
                        Me.Top = 80
                    End If
                End If
                If PRO_Reg_A("37-X") <> vbNullString Then
                    Me.Left = Val(PRO_Reg_A("37-X"))
                End If
                If PRO_Reg_A("36-W") <> vbNullString Then
                    Me.Width = Val(PRO_Reg_A("36-W"))
                End If
                If PRO_Reg_A("35-H") <> vbNullString Then
                    Me.Height = Val(PRO_Reg_A("35-H"))
                End If
                ' A restored size exactly wx wide and at least wy high sets bcl to 1. Form2_Resize
                ' then keeps the window from shrinking below wx by wy, and cbtnMAX shows the bmid2
                ' image instead of bmax.
                If Me.Width = wx And Me.Height >= wy Then
                    bcl = 1
                    cbtnMAX.Image = My.Resources.Resources.bmid2
                Else
                    cbtnMAX.Image = My.Resources.Resources.bmax
                    bcl = 0
                End If
            Else
                ' Without restore, the window opens at its minimum size, centred. On screens
                ' taller than 900 px it is given Top 80 and Height 880.
                cbtnboxWHL.CheckState = CheckState.Unchecked
                Me.Width = Me.MinimumSize.Width
                Me.Height = Me.MinimumSize.Height
                Me.StartPosition = FormStartPosition.CenterScreen
                Dim rez As Rectangle = Screen.PrimaryScreen.Bounds
                If rez.Height > 900 Then
                    Me.Top = 80
                    Me.Height = 880
                End If

            End If
            firstZ = 1
        Catch ex As Exception
            ' A failure is shown and written through Logi with a timestamp; Load then continues
            ' with whatever geometry was already applied.
            MessageBox.Show("Ошибка: " & ex.ToString & Chr(10) & ex.Message & " !!!")
            Dim u As String
            u = "Событие: " & Format(Now, "yyyy-MM-dd HH-mm-ss") & " sub=Form1_Base_Load " & Chr(10) & "Ошибка: " & Chr(10) & ex.ToString & Chr(10) & " ------------------------------------------" & Chr(10)
            Logi(u)
        End Try
        Dim nu As Short
        nu = intMonth
        SM0 = 100
        colorMet = -1

        ' Pixel widths for columns 1 to 8; column 0 keeps its designer width. DataGridView1 needs
        ' at least nine columns here, and this code sits outside any Try.
        DataGridView1.Columns(1).Width = 40
        DataGridView1.Columns(2).Width = 25
        DataGridView1.Columns(3).Width = 40
        DataGridView1.Columns(4).Width = 40
        DataGridView1.Columns(5).Width = 80
        DataGridView1.Columns(6).Width = 100
        DataGridView1.Columns(7).Width = 400
        DataGridView1.Columns(8).Width = 165
        DataGridView1.DefaultCellStyle.ForeColor = Color.DarkSlateGray
        DataGridView1.DefaultCellStyle.SelectionBackColor = Color.DarkSlateGray

        ' In a single-line If, every colon-separated statement after Then belongs to Then, and
        ' every one after Else belongs to Else. So vidGrafik runs in both cases, after iVID is set
        ' to 0 or 1.
        If iVID2 = 0 Then rbtnVid2.Checked = True : iVID = 0 : vidGrafik() Else rbtnVid1.Checked = True : iVID = 1 : vidGrafik()
        If avTP = 1 Then btnT1.Checked = True Else btnT1.Checked = False
        S = 1
        ' Uses the stored strYear and strMonth when a schedule is present: FPathZ is non-empty, or
        ' zGR is at least 1 with ERRzGR equal to 0.
        If FPathZ <> "" Or (zGR >= 1 And ERRzGR = 0) Then
            intMonth = Val(strMonth)
            nu = intMonth
            Call DGV1_View()
            ' The year list starts at 2019, so strYear "2024" selects index 5, and strMonth "3"
            ' selects index 2.
            TSCBox_Year.SelectedIndex = Val(strYear) - 2019
            TSCBox_Monht.SelectedIndex = Val(strMonth) - 1
            Call dgv1.ClearSelection()
            TSTBox_NormaHour.Text = FD_NH(Val(strYear) - 2019, Val(strMonth), 0)

            Try

                ' Visits every cell: i from 1 to Int(BD_U(1, 13)), and j from 1 to
                ' LearnMonth(intMonth). On an exception the loops stop, the message shows the i
                ' and j reached, the rest of the cells are skipped, and Load goes on.
                For i = 1 To Int(BD_U(1, 13))
                    For j = 1 To LearnMonth(intMonth)
                        Call view_1(i, j)
                        Call MET2(i, j)
                    Next
                Next
            Catch ex As Exception
                MessageBox.Show("Ошибка: " & ex.ToString & Chr(10) & ex.Message & " !!!" & Chr(10) & "i-" & Str(i) & "   j-" & Str(j))
                Dim u As String
                u = "Событие: " & Format(Now, "yyyy-MM-dd HH-mm-ss") & " sub=Form1_Base_Load " & Chr(10) & "Ошибка: " & Chr(10) & ex.ToString & Chr(10) & " ------------------------------------------" & Chr(10)
                Logi(u)
            End Try
            nu = intMonth
            ' Both branches finish with the same F_load, F_Load2 and F_Load3(1) sequence, after
            ' the grid and the year and month lists are set.
            Call F_load()
            Call F_Load2()
            Call F_Load3(1)

            Call view_ListTP_individ()
        Else


            ' Without a loaded schedule, the next calendar month is prepared. In December 12 + 1
            ' becomes 13, which rolls to month 1 of the following year. Only in that case is
            ' strMonth rewritten; the month list uses intMonth directly.
            intMonth = Month(Today()) + 1
            If intMonth > 12 Then intMonth = 1 : strMonth = Str(intMonth) : strYear = Str(Year(Today()) + 1) Else strYear = Str(Year(Today()))
            nu = intMonth
            Call DGV1_View()
            dgv1.ClearSelection()
            TSCBox_Year.SelectedIndex = Val(strYear) - 2019
            TSCBox_Monht.SelectedIndex = intMonth - 1
            TSTBox_NormaHour.Text = FD_NH(Int(strYear) - 2019, intMonth, 0)
            Call F_load()
            Call F_Load2()
            Call F_Load3(1)
        End If

        ' Maximizing comes last, after the normal bounds have been set, so those bounds become the
        ' window's RestoreBounds.
        If PRO_Reg_A("28-WHXY") = "1" And PRO_Reg_A("29-WHXY2") = "1" Then
            Me.WindowState = FormWindowState.Maximized
        End If
        nu = intMonth
        If MS0 > 0 Then Call TABEL_V()
        ' Cstate becomes the first i from 1 to 39 whose RUTPTmp(i, 2) equals TSCB_KU's selected
        ' item. Each miss sets it to 31, so no match leaves 31; a match at i = 5 leaves 5.
        For i = 1 To 39
            If RUTPTmp(i, 2) = TSCB_KU.SelectedItem Then
                Cstate = i
                Exit For
            Else
                Cstate = 31
            End If
        Next i

        SplitContainer2.SplitterDistance = 21
        ' CBin starts at its first item and is editable only while btnT2 is unchecked.
        CBin.SelectedIndex = 0
        If btnT2.CheckState = CheckState.Checked Then
            CBin.Enabled = False
        Else
            CBin.Enabled = True
        End If
        dgv1.Focus()
        view_Plan()
        ' Titles are built last because they depend on intYear, intMonth and BD_U, which the steps
        ' above fill in.
        NAME_WIN_G()
    End Sub

    Private Sub NAME_WIN_G()
        ' Each label is centred in its panel with Left = panel width / 2 - label width / 2; for
        ' example, a 300 px panel and a 120 px label give Left 90.
        LabelNF1.Text = System.IO.Path.GetFileNameWithoutExtension(NameFiGrO)
        LabelNF1.Left = Panel_file_Info_MOVE.Width / 2 - LabelNF1.Width / 2
        LabelNF2.Text = System.IO.Path.GetFileNameWithoutExtension(NameFiGrO)
        LabelNF2.Left = Panel_file_Print_MOVE.Width / 2 - LabelNF2.Width / 2
        LabelNF3.Text = System.IO.Path.GetFileNameWithoutExtension(NameFiGrO)
        LabelNF3.Left = Panel_file_Save_MOVE.Width / 2 - LabelNF3.Width / 2
        Call NameU()
        ' An unset NameFiGrO gives Nothing from GetFileNameWithoutExtension, and VB compares
        ' Nothing equal to "". That case takes this branch and shows the caption as
        ' year-MonthName-BD_U(1, 12).
        If LabelNF1.Text = "" Then
            LabelNAME_WIN.Text = NameMe & " - GRAFIK+" & My.Application.Info.Version.ToString & meTxt
            LabelNF1.Text = Trim(Str(intYear)) & "-" & Trim(MonthName(intMonth, False)) & "-" & BD_U(1, 12)
            LabelNF2.Text = LabelNF1.Text
            LabelNF3.Text = LabelNF1.Text
        Else
            LabelNAME_WIN.Text = LabelNF1.Text & " - GRAFIK+" & My.Application.Info.Version.ToString & meTxt
        End If
        ' Centres the title on the form, shifted 40 px right; ResizeMenu repeats this on every
        ' resize.
        LabelNAME_WIN.Left = Me.Width / 2 - LabelNAME_WIN.Width / 2 + 40
    End Sub

    ''' <summary>
    ''' Status bar clock, started in Form2_Load: date, time and a lit CAPS while Caps Lock is on.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        SBLDate.Text = Format(Now, "dd.MM.yyyy")
        SBLTime.Text = Format(Now, "HH:mm:ss")
        If My.Computer.Keyboard.CapsLock Then SBLCaps.ForeColor = Color.WhiteSmoke Else SBLCaps.ForeColor = Color.DimGray
    End Sub

    ''' <summary>
    ''' Offers to save a changed schedule (edcls = 1; Cancel keeps the window open), then stores the
    ''' geometry that Form2_Load restores: "29-WHXY2" for a maximized window and "35-H" to "38-Y"
    ''' from its normal bounds.
    ''' </summary>
    Private Sub Form2_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Try
            ' The prompt appears only for a changed schedule (edcls = 1) when sSer10 is "OWNER" or
            ' demoR is 0. No closes without saving.
            If edcls = 1 And (sSer10 = "OWNER" Or demoR = 0) Then
                Select Case MsgBox("График работы изменен." & vbLf & "Сохранить изменения?", MsgBoxStyle.Question + MsgBoxStyle.YesNoCancel, "Программа Grafik+")
                    Case MsgBoxResult.Yes
                        cbtnSAVE_Click(sender, e)
                    Case MsgBoxResult.Cancel
                        e.Cancel = True
                        Exit Sub
                End Select
            End If
            ' When the window is maximized or minimized, RestoreBounds supplies its normal size,
            ' so a maximized screen size is never stored as "35-H" or "36-W".
            Dim b As Rectangle = Me.Bounds
            If Me.WindowState <> FormWindowState.Normal Then b = Me.RestoreBounds
            If Me.WindowState = FormWindowState.Maximized Then PRO_RegS_A("29-WHXY2", "1") Else PRO_RegS_A("29-WHXY2", "0")
            ' Str puts a leading space before non-negative numbers, and Trim removes it; Load
            ' reads the values back with Val. Errors here are only logged, and the window still
            ' closes.
            PRO_RegS_A("35-H", Trim(Str(b.Height)))
            PRO_RegS_A("36-W", Trim(Str(b.Width)))
            PRO_RegS_A("37-X", Trim(Str(b.X)))
            PRO_RegS_A("38-Y", Trim(Str(b.Y)))
        Catch ex As Exception
            Logi("Событие: " & Format(Now, "yyyy-MM-dd HH-mm-ss") & " sub=Form2_FormClosing " & vbLf & "Ошибка: " & vbLf & ex.ToString & vbLf & " ------------------------------------------" & vbLf)
        End Try
    End Sub
#End Region

#Region " Resize win "

    Private Sub Form2_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        ' While bcl is 1, a size below wx or wy in either direction snaps back to wx by wy without
        ' a relayout. Those assignments raise Resize again, and the nested call lays out once both
        ' sizes meet the limit.
        If bcl = 1 And (Me.Width < wx Or Me.Height < wy) Then Me.Width = wx : Me.Height = wy : Return
        Call ResizeMenu()
        Call ResizeWin()

    End Sub

    ''' <summary>
    ''' The window has no border of its own: a one-pixel frame in the theme's title colour.
    ''' </summary>
    Private Sub Form2_Paint(sender As Object, e As PaintEventArgs) Handles Me.Paint
        Using p As New Pen(colorWT)
            ' DrawRectangle with a one-pixel pen covers width + 1 pixels, so Width - 1 and Height
            ' - 1 keep the right and bottom edges on the form.
            e.Graphics.DrawRectangle(p, 0, 0, Me.Width - 1, Me.Height - 1)
        End Using
    End Sub

    Private Sub ResizeMenu()
        ' In the wide layout, many controls shift 65 px right to make room for the longer button
        ' texts.
        Dim ccm As Short = 65

        LabelNAME_WIN.Left = Me.Width / 2 - LabelNAME_WIN.Width / 2 + 40

        ' At exactly 1120 px neither branch runs, so btnTKI and btnI keep whatever state the
        ' previous resize gave them.
        If Me.Width > 1120 And Me.Width < 1280 Then
            btnTKI.Left = 155
            btnTKI.Visible = True
            btnI.Text = "инструкция"
            btnI.Size = New System.Drawing.Size(75, 65)
        ElseIf Me.Width < 1120 Then
            btnTKI.Visible = False
        End If
        ' From 1280 px up: full button texts, btnTPK4 to btnTPK6 shown instead of btnTPK1 to
        ' btnTPK3, and the shifted positions. For example, btnKO goes to 945 + 65 + 53 = 1063.
        If Me.Width > 1279 Then
            PanelSmen.Left = 220 + ccm
            PanelMetki.Left = 576 + ccm
            PanelControl.Left = 873 + ccm
            PanelEdTp.Left = 665 + ccm
            Label33.Left = 170
            Label3.Left = 222 + ccm
            Label5.Left = 463 + ccm
            Label63.Left = 573 + ccm
            Label4.Left = 660 + ccm
            Label40.Left = 865 + ccm
            Label37.Left = 1145 + ccm
            Label35.Left = 377 + ccm
            Label36.Left = 601 + ccm
            Label51.Left = 730 + ccm
            Label50.Left = 983 + ccm
            cbtnCopy.Text = "Копировать"
            cbtnCopy.Size = New System.Drawing.Size(105, 24)
            cbtnCut.Text = "Вырезать"
            cbtnCut.Size = New System.Drawing.Size(105, 24)
            btnDS.Left = 556 + ccm
            btnTKI.Left = 278
            btnTKI.Visible = True
            btnC1.Text = "месяц"
            btnC1.Size = New System.Drawing.Size(85, 24)
            btnC2.Text = "смена"
            btnC2.Size = New System.Drawing.Size(85, 24)
            btnC3.Text = "околоток"
            btnC3.Size = New System.Drawing.Size(85, 24)
            btnC4.Text = "пустая смена"
            btnC4.Left = 164
            btnC4.Size = New System.Drawing.Size(105, 24)
            btnC5.Text = "нет смены"
            btnC5.Left = 164
            btnC5.Size = New System.Drawing.Size(105, 24)
            btnC6.Text = "план"
            btnC6.Left = 164
            btnC6.Size = New System.Drawing.Size(105, 24)
            btnTPK1.Visible = False
            btnTPK2.Visible = False
            btnTPK3.Visible = False
            btnTPK4.Visible = True
            btnTPK5.Visible = True
            btnTPK6.Visible = True
            btnKO.Left = 945 + ccm + 53
            btnI.Left = 1090
            btnI.Text = "инструкция"
            btnI.Size = New System.Drawing.Size(75, 65)
            Label74.Left = 1080
            Label73.Left = 756 + ccm - 5
            PanelSet_dop.Left = 983 + ccm + 10
            Label98.Left = 918 + ccm - 15
            btnSet_dop.Left = 707
            ' Widths grow by ccm + 10, so cbtnSV1 becomes 136 px and the other two 131 px.
            cbtnSV1.Size = New System.Drawing.Size(61 + ccm + 10, 23)
            cbtnboxNSmena.Size = New System.Drawing.Size(56 + ccm + 10, 23)
            cbtnboxATP.Size = New System.Drawing.Size(56 + ccm + 10, 23)
            cbtnSV1.Text = "буква Е"
            cbtnboxNSmena.Text = "неполные смены"
            cbtnboxATP.Text = "автосмена ТП"
        ElseIf Me.Width < 1280 Then
            PanelSmen.Left = 220
            PanelMetki.Left = 576
            PanelControl.Left = 873
            PanelEdTp.Left = 665
            Label3.Left = 222
            Label33.Left = 135
            Label5.Left = 463
            Label63.Left = 573
            Label4.Left = 660
            Label40.Left = 865
            Label37.Left = 1018
            Label35.Left = 377
            Label36.Left = 601
            Label51.Left = 730
            Label50.Left = 917
            cbtnCopy.Text = ""
            cbtnCopy.Size = New System.Drawing.Size(35, 24)
            cbtnCut.Text = ""
            cbtnCut.Size = New System.Drawing.Size(35, 24)
            btnDS.Left = 556

            If Me.Width < 1120 Then
                btnTKI.Left = 155
                btnTKI.Visible = False
            End If
            btnC1.Text = ""
            btnC1.Size = New System.Drawing.Size(25, 24)
            btnC2.Text = ""
            btnC2.Size = New System.Drawing.Size(25, 24)
            btnC3.Text = ""
            btnC3.Size = New System.Drawing.Size(25, 24)
            btnC4.Text = ""
            btnC4.Left = 107
            btnC4.Size = New System.Drawing.Size(25, 24)
            btnC5.Text = ""
            btnC5.Left = 107
            btnC5.Size = New System.Drawing.Size(25, 24)
            btnC6.Text = ""
            btnC6.Left = 107
            btnC6.Size = New System.Drawing.Size(25, 24)
            btnTPK1.Visible = True
            btnTPK2.Visible = True
            btnTPK3.Visible = True
            btnTPK4.Visible = False
            btnTPK5.Visible = False
            btnTPK6.Visible = False
            btnI.Left = 973
            ' Below 1120 px btnI loses its text and narrows to 34 px. Between 1120 and 1279 px the
            ' first block has already restored its 75 px text form.
            If Me.Width < 1120 Then
                btnI.Text = ""
                btnI.Size = New System.Drawing.Size(34, 65)
            End If
            btnKO.Left = 945
            Label74.Left = 962
            Label73.Left = 756
            PanelSet_dop.Left = 983
            Label98.Left = 918
            btnSet_dop.Left = 707
            cbtnSV1.Size = New System.Drawing.Size(61, 23)
            cbtnboxNSmena.Size = New System.Drawing.Size(56, 23)
            cbtnboxATP.Size = New System.Drawing.Size(56, 23)
            cbtnSV1.Text = "E"
            cbtnboxNSmena.Text = "8..."
            cbtnboxATP.Text = "ТП"
        End If

        ' A separate threshold: above 1138 px the full colour and save buttons show, otherwise the
        ' small btnCOLORs and btnSetSaveS replace them. For example, 1130 px is compact and uses
        ' the small pair.
        If Me.Width > 1138 Then
            btnSetSAVE.Left = 79
            btnCOLOR.Visible = True
            btnSetSAVE.Visible = True
            btnCOLORs.Visible = False
            btnSetSaveS.Visible = False
        Else
            btnSetSAVE.Left = 7
            btnCOLOR.Visible = False
            btnSetSAVE.Visible = False
            btnCOLORs.Visible = True
            btnSetSaveS.Visible = True
        End If

    End Sub


#End Region


End Class
