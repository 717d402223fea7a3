' Lays out the main window and runs its File page. ResizeWin returns while the window is minimised
' and may step the size mode MS0/MS1 down for a narrow window. It then calls ResizeWin2, which
' centres SplitContainer3 and sizes its top pane from the worker count in BD_U(1, 13) before
' calling VVOD. RBtnMENU_FILE opens the File page with one of three sub-panels (info, print, save
' as) shown at a time, and info rebuilds the summary labels and the dgvSt grid from the worker
' table BD_RU. Both save paths put the target file in NameFiGr, run Open_My_TPT, Open_My_TPYear
' and Write_MyGRAFIC2 in that order, pass the path to PRO_RegS_A and reset edcls to 0. Several
' MouseDown handlers let the window be dragged by panels and labels unless bcl = 1.
Partial Public Class Form2
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Sets SplitContainer3's width, left offset and splitter distance for the mode MS0 (0, 1 or
    ''' 2), so that its top pane holds count + 1 rows, capped at a row limit that depends on window
    ''' height. When iVID is not 0 the top pane takes the full height instead. Errors are shown and
    ''' logged through Logi rather than raised to the caller.
    ''' </summary>
    Public Sub ResizeWin2()
        Cursor = Cursors.Default
        Dim I, y, x As Integer
        Dim ff As Short
        Dim zzz As Integer
        Try
            ' A missing worker count becomes "0", so the Int(BD_U(1, 13)) calls below get a number
            ' and the layout shows one row.
            If BD_U(1, 13) = Nothing Then BD_U(1, 13) = "0"
            If iVID = 0 Then
                If MS0 = 0 Then 'стандарт
                    ' With FD_KOL0 = 0 the count is reloaded from BD_U(1, 13), and the caps are 12
                    ' rows below height 945 and 18 above. Otherwise FD_KOL2 keeps its earlier
                    ' value and serves as both caps, which then give one row fewer than the
                    ' uncapped (FD_KOL2 + 1).
                    If FD_KOL0 = 0 Then
                        FD_KOL2 = Int(BD_U(1, 13))
                        y = 12
                        x = 18
                    Else
                        y = FD_KOL2
                        x = FD_KOL2
                    End If

                    Panel_HLP1.Left = SplitContainer3.Location.X - 2
                    SplitContainer3.Width = 1025
                    ' The "/" operator yields a Double that is rounded on assignment to the
                    ' Integer, with ties going to even. For example, width 1300 gives 137.5,
                    ' stored as 138. The offset never drops below 2.
                    zzz = (Me.Width - SplitContainer3.Width) / 2
                    If zzz < 2 Then zzz = 2
                    SplitContainer3.Left = zzz
                    ' Rows are 25.5 px with a 16 px margin. Count 10 gives 11 * 25.5 + 16 = 296.5,
                    ' stored as 296. Count 20 at height 1000 first gives 551.5, stored as 552, and
                    ' the cap below replaces it with 18 * 25.5 + 16 = 475. At a height of exactly
                    ' 945 neither cap applies.
                    If Me.Height < 945 And FD_KOL2 > 11 Then
                        I = y * 25.5 + 16
                    Else
                        I = (FD_KOL2 + 1) * 25.5 + 16
                    End If
                    If Me.Height > 945 And FD_KOL2 > 17 Then
                        I = x * 25.5 + 16
                    End If
                    SplitContainer3.SplitterDistance = I + 4
                    SplitContainer4.SplitterDistance = 19
                End If
                If MS0 = 1 Then 'большой
                    ' Large mode uses 32 px rows with caps of 10 and 14 rows. Its cap tests
                    ' compare the raw count Int(BD_U(1, 13)) with 11 and 14, not FD_KOL2.
                    If FD_KOL0 = 0 Then
                        FD_KOL2 = Int(BD_U(1, 13))
                        y = 10
                        x = 14
                    Else
                        y = FD_KOL2
                        x = FD_KOL2
                    End If
                    ' Only a window wider than 1279 gets the 1275-wide container with a 16 px
                    ' margin and an 8 px shift to the left. Narrower windows keep the 1025 width
                    ' and a 10 px margin.
                    If Me.Width > 1279 Then
                        Panel_HLP1.Left = SplitContainer3.Location.X - 5
                        SplitContainer3.Width = 1275
                        zzz = (Me.Width - SplitContainer3.Width) / 2 - 8
                        If zzz < 2 Then zzz = 2
                        SplitContainer3.Left = zzz
                        If Me.Height < 945 And Int(BD_U(1, 13)) > 11 Then
                            I = y * 32 + 16
                        Else
                            I = (FD_KOL2 + 1) * 32 + 16
                        End If
                        If Me.Height > 945 And Int(BD_U(1, 13)) > 14 Then
                            I = x * 32 + 16
                        End If
                        SplitContainer3.SplitterDistance = I + 1
                        SplitContainer4.SplitterDistance = 19
                    Else
                        ' A window under 200 px high leaves the layout unchanged and also skips
                        ' the VVOD call at the end.
                        If Me.Height < 200 Then Exit Sub
                        SplitContainer3.Width = 1025
                        zzz = (Me.Width - SplitContainer3.Width) / 2
                        If zzz < 2 Then zzz = 2
                        SplitContainer3.Left = zzz
                        If Me.Height < 945 And Int(BD_U(1, 13)) > 11 Then
                            I = y * 32 + 10
                        Else
                            I = (FD_KOL2 + 1) * 32 + 10
                        End If
                        If Me.Height > 945 And Int(BD_U(1, 13)) > 14 Then
                            I = x * 32 + 10
                        End If
                        SplitContainer3.SplitterDistance = I + 1
                        SplitContainer4.SplitterDistance = 19
                    End If
                End If
 
                ' Mode 2 uses 40 px rows and reads neither FD_KOL0 nor FD_KOL2. Its caps are fixed
                ' at 9 rows (height under 945 and count over 9) and 11 rows (height over 945 and
                ' count over 11).
                If MS0 = 2 Then 'big -ch
                    If Me.Width > 1540 Then
                        Panel_HLP1.Left = SplitContainer3.Location.X - 5
                        SplitContainer3.Width = 1520
                        zzz = (Me.Width - SplitContainer3.Width) / 2 - 8
                        If zzz < 2 Then zzz = 2
                        SplitContainer3.Left = zzz
                        If Me.Height < 945 And Int(BD_U(1, 13)) > 9 Then
                            I = 40 * 9 + 16
                        Else
                            I = (Int(BD_U(1, 13)) + 1) * 40 + 16
                        End If
                        If Me.Height > 945 And Int(BD_U(1, 13)) > 11 Then
                            I = 40 * 11 + 16
                        End If
                        SplitContainer3.SplitterDistance = I + 1
                        SplitContainer4.SplitterDistance = 19
                    Else
                        If Me.Height < 200 Then Exit Sub
                        SplitContainer3.Width = 1275
                        zzz = (Me.Width - SplitContainer3.Width) / 2 - 8
                        If zzz < 2 Then zzz = 2
                        SplitContainer3.Left = zzz
                        If Me.Height < 945 And Int(BD_U(1, 13)) > 9 Then
                            ' 370 and 450 are the same caps as above with the 10 px margin: 9 * 40
                            ' + 10 and 11 * 40 + 10.
                            I = 370
                        Else
                            I = (Int(BD_U(1, 13)) + 1) * 40 + 10
                        End If
                        If Me.Height > 945 And Int(BD_U(1, 13)) > 11 Then
                            I = 450
                        End If
                        SplitContainer3.SplitterDistance = I + 1
                        SplitContainer4.SplitterDistance = 19
                    End If
                End If
                
            Else
                ' The splitter goes to the container's full height so the top pane fills it; only
                ' the width and centring still follow the mode.
                SplitContainer3.SplitterDistance = SplitContainer3.Height
                SplitContainer4.SplitterDistance = 21
                If MS0 = 0 Then 'стандарт
                    SplitContainer3.Width = 1025
                    zzz = (Me.Width - SplitContainer3.Width) / 2
                    If zzz < 2 Then zzz = 2
                    SplitContainer3.Left = zzz
                End If
                If MS0 = 1 Then 'большой
                    If Me.Width > 1279 Then
                        SplitContainer3.Width = 1275
                        zzz = (Me.Width - SplitContainer3.Width) / 2 - 8
                        If zzz < 2 Then zzz = 2
                        SplitContainer3.Left = zzz
                    End If
                End If
                If MS0 = 2 Then 'big -ch
                    If Me.Width > 1540 Then
                        SplitContainer3.Width = 1520
                        zzz = (Me.Width - SplitContainer3.Width) / 2 - 8
                        If zzz < 2 Then zzz = 2
                        SplitContainer3.Left = zzz
                    End If
                End If
           
            End If
            ' TrBarT's position picks the argument for VVOD: left 3, 53 or 100 give 0, 1 or 2. Any
            ' other position leaves ff at 0.
            If TrBarT.Left = 3 Then ff = 0
            If TrBarT.Left = 53 Then ff = 1
            If TrBarT.Left = 100 Then ff = 2
            VVOD(ff)
        Catch ex As Exception
            ' The error is shown to the user and appended to the log with a timestamp and the
            ' method name instead of propagating.
            MessageBox.Show("Ошибка: " & ex.ToString & vbLf & ex.Message & " !!!")
            Logi("Событие: " & Format(Now, "yyyy-MM-dd HH-mm-ss") & " sub=ResizeWin2 " & vbLf & "Ошибка: " & vbLf & ex.ToString & vbLf & " ------------------------------------------" & vbLf)
        End Try
    End Sub
    ''' <summary>
    ''' Runs the layout after a size change. It returns at once when the window is minimised and may
    ''' step the mode down before ResizeWin2 runs. Afterwards it shows the window size in
    ''' TSSL_massiv when that label is visible.
    ''' </summary>
    Public Sub ResizeWin()
        Try
            If WindowState = FormWindowState.Minimized Then Exit Sub
            ' Once firstZ = 1, a window under 1279 wide drops any larger mode to MS0 = 0 and calls
            ' Aa. Because MS0 is then 0, the two checks below cannot match, so width 1276 with MS0
            ' = 2 takes only this branch.
            If Me.Width < 1279 And MS0 > 0 And firstZ = 1 Then
                MS0 = 0
                Aa()
            End If
            ' Mode 2 in a window between 1274 and 1549 wide sets MS1 = 1 and calls Aa, while MS0
            ' stays 2. Mode 1 above 1274 wide sets MS1 = 1 without calling Aa.
            If Me.Width > 1274 And Me.Width < 1549 And MS0 = 2 And firstZ = 1 Then
                MS1 = 1
                Aa()
            End If
            If Me.Width > 1274 And MS0 = 1 And firstZ = 1 Then MS1 = 1
            ResizeWin2()
            If TSSL_massiv.Visible Then TSSL_massiv.Text = "W- " & Me.Width.ToString & " H- " & Me.Height.ToString
        Catch ex As Exception
            MessageBox.Show("Ошибка: " & ex.ToString & vbLf & ex.Message & " !!!")
            Logi("Событие: " & Format(Now, "yyyy-MM-dd HH-mm-ss") & " sub=ResizeWin " & vbLf & "Ошибка: " & vbLf & ex.ToString & vbLf & " ------------------------------------------" & vbLf)
        End Try

    End Sub

    ''' <summary>
    ''' m_FIL marks File as the active menu, SplitContainer2 is fixed at 155, and the info sub-page
    ''' is shown and filled. Save, Save as and Print are visible only when sSer10 is "OWNER". New,
    ''' Save and Save as are disabled while iChoice = 0.
    ''' </summary>
    Private Sub RBtnMENU_FILE_MouseClick(sender As Object, e As MouseEventArgs) Handles RBtnMENU_FILE.MouseClick
        m_FIL = 1
        m_EDT = 0
        m_TPR = 0
        m_DAT = 0
        m_SET = 0
        m_HLP = 0
        Panel_FILE.BringToFront()
        Panel_FILE.Location = New Point(0, 0)
        Panel_FILE.Dock = DockStyle.Fill
        SplitContainer2.SplitterDistance = 155
        SplitContainer2.IsSplitterFixed = True

        Panel_FILE.Visible = True
        Panel_file_NEW.Dock = DockStyle.Fill
        Panel_file_NEW.Visible = True
        btnFileInfo.Checked = True
        bfi()
        info()
        If sSer10 = "OWNER" Then
            btnFileSave.Visible = True
            btnFileSaveAs.Visible = True
            btnFilePrint.Visible = True
        Else
            btnFileSave.Visible = False
            btnFileSaveAs.Visible = False
            btnFilePrint.Visible = False
        End If
        If iChoice = 0 Then
            btnFileNew.Enabled = False
            btnFileSave.Enabled = False
            btnFileSaveAs.Enabled = False
        Else
            btnFileNew.Enabled = True
            btnFileSave.Enabled = True
            btnFileSaveAs.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Fills the info page from the worker table: BD_U(1, 13) is the worker count, and BD_RU rows 1
    ''' to count hold one worker each, with row 1 shown as the head (Руководитель).
    ''' </summary>
    Private Sub info()
        Dim i As Short
        NAME_WIN_G()
        Label_FD_NaU.Text = NameMe
        Label_FD_NaU2.Text = NameMe
        Label_FD_Kol.Text = "Количество работников " & BD_U(1, 13) & " человек"
        Label_FD_Kol2.Text = "Количество работников " & BD_U(1, 13) & " человек"
        Dim sch_shm, sch_shs, sch_shn, sch_vod, sch_ubr, sch_sig, sch_akk, sch_opr As Short

        Dim uu As String
        ' The category tallies cover rows 2 to count and skip row 1. Codes in column 10 other than
        ' the eight listed are not counted. With a count below 2 the loop body never runs, so
        ' Label_SHS and Label_SHS2 keep their previous text.
        For i = 2 To Int(BD_U(1, 13))
            Label_SHS.Text = "Руководитель " & BD_RU(1, 1)
            Label_SHS2.Text = "Руководитель " & BD_RU(1, 1)
            If BD_RU(i, 10) = "ШНС" Then sch_shs = sch_shs + 1
            If BD_RU(i, 10) = "ШН" Then sch_shn = sch_shn + 1
            If BD_RU(i, 10) = "ШМ" Then sch_shm = sch_shm + 1
            If BD_RU(i, 10) = "СИГ" Then sch_sig = sch_sig + 1
            If BD_RU(i, 10) = "ВОД" Then sch_vod = sch_vod + 1
            If BD_RU(i, 10) = "УБР" Then sch_ubr = sch_ubr + 1
            If BD_RU(i, 10) = "АКК" Then sch_akk = sch_akk + 1
            If BD_RU(i, 10) = "ОПР" Then sch_opr = sch_opr + 1
        Next
        ' A category appears only when its tally is above zero. Str puts a leading space before a
        ' positive number, so 3 workers with code ШН give " ШН - 3;".
        If sch_shs > 0 Then
            uu = " ШНС -" & Str(sch_shs) & ";"
        Else
            uu = ""
        End If
        Dim uu1, uu2, uu3, uu4, uu5, uu6, uu7 As String
        If sch_shn > 0 Then
            uu1 = " ШН -" & Str(sch_shn) & ";"
        Else
            uu1 = ""
        End If
        If sch_shm > 0 Then
            uu2 = " ШМ -" & Str(sch_shm) & ";"
        Else
            uu2 = ""
        End If
        If sch_sig > 0 Then
            uu3 = " СИГ -" & Str(sch_sig) & ";"
        Else
            uu3 = ""
        End If
        If sch_vod > 0 Then
            uu4 = " ВОД -" & Str(sch_vod) & ";"
        Else
            uu4 = ""
        End If
        If sch_ubr > 0 Then
            uu5 = " УБР -" & Str(sch_ubr) & ";"
        Else
            uu5 = ""
        End If
        If sch_akk > 0 Then
            uu6 = " АКК -" & Str(sch_akk) & ";"
        Else
            uu6 = ""
        End If
        If sch_opr > 0 Then
            uu7 = " ОПР -" & Str(sch_opr) & ";"
        Else
            uu7 = ""
        End If
        ' УБР (uu5) is placed last, after АКК and ОПР.
        Label_SHM.Text = "из них: " & uu & uu1 & uu2 & uu3 & uu4 & uu6 & uu7 & uu5
        Label_SHM2.Text = "из них: " & uu & uu1 & uu2 & uu3 & uu4 & uu6 & uu7 & uu5
        Dim ustr As String
        With dgvSt
            .Columns(0).Width = 25
            .Columns(1).Width = 110
            .Columns(2).Width = 90
            .Columns(3).Width = 150
            .Columns(4).Width = 115
            .Columns(5).Width = 150
            ' The grid is rebuilt from scratch on every call, with one row per worker for rows 1
            ' to count, the head included.
            .Rows.Clear()
            For i = 1 To Int(BD_U(1, 13))
                ' Numbers below 10 get a leading zero, so 7 becomes "07" while 12 stays "12". Trim
                ' removes the space that Str puts in front.
                If i < 10 Then
                    ustr = "0" & Trim(Str(i))
                Else
                    ustr = Trim(Str(i))
                End If

                ' The second column joins column 10's code and column 12 with two spaces; the
                ' remaining cells take columns 5, 2, 3 and 4 in that order.
                Dim uruk As String = BD_RU(i, 10) & "  " & BD_RU(i, 12)
                Dim Row1() As String = {ustr, uruk, BD_RU(i, 5), BD_RU(i, 2), BD_RU(i, 3), BD_RU(i, 4)}
                .Rows.Add(Row1)
            Next
            .ClearSelection()
        End With
    End Sub

    ''' <summary>
    ''' Highlights the File menu button with colorALL; btnBACK_Click restores colorCALM.
    ''' </summary>
    Private Sub RBtnMENU_FILE_MouseDown(sender As Object, e As MouseEventArgs) Handles RBtnMENU_FILE.MouseDown
        RBtnMENU_FILE.ForeColor = colorALL
    End Sub

    ''' <summary>
    ''' Stacks the main view again: PanelSTA goes 1 px under SplitContainer1, and SplitContainer3
    ''' goes 1 px under PanelSTA and stretches down to the status strip. PanelSML is shown again
    ''' only when PanBD = 1.
    ''' </summary>
    Private Sub btnBACK_Click(sender As Object, e As EventArgs) Handles btnBACK.Click
        SplitContainer1.Visible = True
        If PanBD = 1 Then PanelSML.Visible = True
        PanelSTA.Top = SplitContainer1.Top + SplitContainer1.Size.Height + 1
        SplitContainer3.Top = PanelSTA.Top + PanelSTA.Size.Height + 1
        SplitContainer3.Height = StatusStrip1.Top - (PanelSTA.Top + PanelSTA.Size.Height + 1)
        Panel_FILE.Visible = False
        Panel_FILE.Dock = DockStyle.None
        RBtnMENU_FILE.ForeColor = colorCALM
    End Sub

    ''' <summary>
    ''' While bcl = 1 (the full-screen state) dragging is disabled. Otherwise the handler releases
    ''' the mouse capture and sends a non-client left-button-down on the caption, so Windows moves
    ''' the form as if its title bar were dragged. The label and PanelSML handlers below repeat
    ''' this.
    ''' </summary>
    Private Sub Panel_file_Info_MOVE_MouseDown(sender As Object, e As MouseEventArgs) Handles Panel_file_Info_MOVE.MouseDown
        If bcl = 1 Then Exit Sub
        ReleaseCapture()
        SendMessage(Handle, WM_NCLBUTTONDOWN, HT_CAPTION, 0)
    End Sub

    Private Sub LabelNF1_MouseDown(sender As Object, e As MouseEventArgs) Handles LabelNF1.MouseDown
        If bcl = 1 Then Exit Sub
        ReleaseCapture()
        SendMessage(Handle, WM_NCLBUTTONDOWN, HT_CAPTION, 0)
    End Sub
    Private Sub LabelNF2_MouseDown(sender As Object, e As MouseEventArgs) Handles LabelNF2.MouseDown
        If bcl = 1 Then Exit Sub
        ReleaseCapture()
        SendMessage(Handle, WM_NCLBUTTONDOWN, HT_CAPTION, 0)
    End Sub
    Private Sub LabelNF3_MouseDown(sender As Object, e As MouseEventArgs) Handles LabelNF3.MouseDown
        If bcl = 1 Then Exit Sub
        ReleaseCapture()
        SendMessage(Handle, WM_NCLBUTTONDOWN, HT_CAPTION, 0)
    End Sub
    Private Sub PanelSML_MouseDown(sender As Object, e As MouseEventArgs) Handles PanelSML.MouseDown
        If bcl = 1 Then Exit Sub
        ReleaseCapture()
        SendMessage(Handle, WM_NCLBUTTONDOWN, HT_CAPTION, 0)
    End Sub

#Region " Кнопки заголовка окна"
    Private Sub cbtnCLOSE_Click(sender As Object, e As EventArgs) Handles cbtnCLOSE.Click
        Me.Close()
    End Sub

    Private Sub cbtnMIN_Click(sender As Object, e As EventArgs) Handles cbtnMIN.Click
        Me.WindowState = FormWindowState.Minimized
    End Sub

    ''' <summary>
    ''' Fills the screen's working area (wx by wy) with bcl = 1, the state Form2_Load recognises from
    ''' the stored size; a second click goes back to the minimum size, centred, with bcl = 0.
    ''' </summary>
    Private Sub cbtnMAX_Click(sender As Object, e As EventArgs) Handles cbtnMAX.Click
        ' The window is restored to the Normal state first so that the Size and Location set below
        ' take effect.
        Me.WindowState = FormWindowState.Normal
        If bcl = 1 Then
            bcl = 0
            cbtnMAX.Image = My.Resources.Resources.bmax
            Me.Size = Me.MinimumSize
            Me.CenterToScreen()
        Else
            bcl = 1
            cbtnMAX.Image = My.Resources.Resources.bmid2
            Me.Location = Screen.PrimaryScreen.WorkingArea.Location
            Me.Size = New Size(wx, wy)
        End If
    End Sub

    ''' <summary>
    ''' Hides or shows the statistics panel; SplitContainer3 takes over or gives back its height.
    ''' </summary>
    Private Sub cbtnSTA__Click(sender As Object, e As EventArgs) Handles cbtnSTA_.Click
        ' The toggle uses the panel's current visibility, so each click flips it.
        PanelSTA.Visible = Not PanelSTA.Visible
        If PanelSTA.Visible Then
            SplitContainer3.Top = PanelSTA.Top + PanelSTA.Height
        Else
            SplitContainer3.Top = PanelSTA.Top
        End If
        SplitContainer3.Height = StatusStrip1.Top - SplitContainer3.Top - 2
        ' SplitContainer3's height has changed, so the layout and splitter are recomputed.
        ResizeWin()
    End Sub

    Private Sub cbtnICON_WIN_Click(sender As Object, e As EventArgs) Handles cbtnICON_WIN.Click
        ContextMenuWin.Show(cbtnICON_WIN, New Point(0, cbtnICON_WIN.Height))
    End Sub

    ''' <summary>
    ''' Window menu items: 0 minimum size, 1 minimise, 2 full screen, 3 separator, 4 close.
    ''' </summary>
    Private Sub ContextMenuWin_ItemClicked(sender As Object, e As ToolStripItemClickedEventArgs) Handles ContextMenuWin.ItemClicked
        Select Case ContextMenuWin.Items.IndexOf(e.ClickedItem)
            Case 0
                ' bcl is forced before the toggle so that it lands in a fixed state: 1 makes
                ' cbtnMAX_Click go to the minimum size, and 0 makes it go to full screen. Index 3,
                ' the separator, matches no case and does nothing.
                bcl = 1 : cbtnMAX_Click(sender, e)
            Case 1
                cbtnMIN_Click(sender, e)
            Case 2
                bcl = 0 : cbtnMAX_Click(sender, e)
            Case 4
                Me.Close()
        End Select
    End Sub
#End Region

    Private Sub btnFileInfo_MouseClick(sender As Object, e As MouseEventArgs) Handles btnFileInfo.MouseClick
        bfi()
    End Sub

    ''' <summary>
    ''' Shows the info sub-page, hides the print and save-as pages, and refreshes the content
    ''' through info.
    ''' </summary>
    Private Sub bfi()
        Panel_file_NEW.Dock = DockStyle.Fill
        Panel_file_NEW.Visible = True
        Panel_file_print.Dock = DockStyle.None
        Panel_file_print.Visible = False
        Panel_file_saveas.Dock = DockStyle.None
        Panel_file_saveas.Visible = False
        info()
    End Sub

    Private Sub btnFilePrint_MouseClick(sender As Object, e As MouseEventArgs) Handles btnFilePrint.MouseClick
        Panel_file_NEW.Dock = DockStyle.None
        Panel_file_NEW.Visible = False
        Panel_file_print.Dock = DockStyle.Fill
        Panel_file_print.Visible = True
        Panel_file_saveas.Dock = DockStyle.None
        Panel_file_saveas.Visible = False
        NAME_WIN_G()
    End Sub

    ''' <summary>
    ''' Offers a save dialog pre-filled with year-month-BD_U(1, 12).grfx, where the month part comes
    ''' from MonthName(intMonth). On OK the chosen path goes into NameFiGr and the same sequence as
    ''' saves runs, without the checks that saves makes first.
    ''' </summary>
    Private Sub btnFileSaveAs_MouseClick(sender As Object, e As MouseEventArgs) Handles btnFileSaveAs.MouseClick
        info()
        Panel_file_saveas.Dock = DockStyle.Fill
        Panel_file_NEW.Dock = DockStyle.None
        Panel_file_NEW.Visible = False
        Panel_file_print.Dock = DockStyle.None
        Panel_file_print.Visible = False
        Panel_file_saveas.Visible = True
        NAME_WIN_G()
        Dim te3 As String
        te3 = Trim(Str(intYear)) & "-" & Trim(MonthName(intMonth)) & "-" & BD_U(1, 12) & ".grfx"
        SaveFileDialog1.FileName = te3
        SaveFileDialog1.DefaultExt = ".grfx"
        SaveFileDialog1.Filter = "grafik+ files (*.grfx)|*.grfx"
        If SaveFileDialog1.ShowDialog() = DialogResult.OK Then
            NameFiGr = SaveFileDialog1.FileName
            ' The combo is reset to its first entry, and NameTP is set before Open_My_TPYear runs.
            ' The order Open_My_TPT, Open_My_TPYear, Write_MyGRAFIC2 matches saves.
            TSCB_KU.SelectedIndex = 0
            Open_My_TPT()
            NameTP = "MyYTPData.tdbx"
            Open_My_TPYear()

            Write_MyGRAFIC2()

            ' The saved path is passed to PRO_RegS_A under the key "20-последний гр.". edcls is
            ' reset to 0 only on this successful branch.
            PRO_RegS_A("20-последний гр.", NameFiGr)
            MessageBoxTimeOut(Me.Handle, "График работы сохранен", "Программа Grafik+", MsgBoxStyle.Information, 0, 1000)
            edcls = 0
        End If
        ' This line also runs when the dialog is cancelled, in which case NameFiGrO takes whatever
        ' NameFiGr held before.
        NameFiGrO = NameFiGr
        NAME_WIN_G()
    End Sub

    ''' <summary>
    ''' Saves to the default or previous path through saves, then leaves the File page through
    ''' btnBACK_Click, which happens even when saves returns early.
    ''' </summary>
    Private Sub btnFileSave_MouseClick(sender As Object, e As MouseEventArgs) Handles btnFileSave.MouseClick
        Panel_file_NEW.Dock = DockStyle.Fill
        Panel_file_NEW.Visible = True
        Panel_file_print.Dock = DockStyle.None
        Panel_file_print.Visible = False
        Panel_file_saveas.Dock = DockStyle.None
        Panel_file_saveas.Visible = False
        info()
        saves()
        btnBACK_Click(sender, e)
    End Sub

    Private Sub saves()
        ' Saving goes ahead only when sSer10 is "OWNER" or demoR = 0.
        If sSer10 <> "OWNER" And demoR <> 0 Then Exit Sub
        Dim fi As String
        ' When sog = 1 the path in NameFiGrO is reused. Otherwise the name is year-month-BD_U(1,
        ' 12).grfx in the графики folder under the application directory.
        If sog = 1 Then
            fi = NameFiGrO
        Else
            fi = My.Application.Info.DirectoryPath & "\графики\" & Trim(Str(intYear)) & "-" & Trim(MonthName(intMonth)) & "-" & BD_U(1, 12) & ".grfx"
        End If
        NameFiGr = fi
        ' An existing file is replaced only after a Yes. A No returns with NameFiGr already set to
        ' the new path but none of the save calls made.
        If IO.File.Exists(NameFiGr) Then
            If MsgBox("В данной папке файл с именем" & vbLf & NameFiGr & vbLf & "уже есть!" & vbLf & "Хотите его заменить?", MsgBoxStyle.Critical + MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Внимание!") = MsgBoxResult.No Then Exit Sub
        End If
        TSCB_KU.SelectedIndex = 0
        Open_My_TPT()
        NameTP = "MyYTPData.tdbx"
        Open_My_TPYear()
        Write_MyGRAFIC2()
        PRO_RegS_A("20-последний гр.", NameFiGr)
        MessageBoxTimeOut(Me.Handle, "График работы сохранен", "Программа Grafik+", MsgBoxStyle.Information, 0, 1000)
        edcls = 0
        NameFiGrO = NameFiGr
        NAME_WIN_G()
    End Sub

End Class
