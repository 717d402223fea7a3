' Handles the theme, tab and settings parts of the form. Picking a colour item in the context menu
' sets TcGR and calls ColorTheme, which fills a set of shared colour fields and paints panels,
' buttons and the tool-strip renderer with them. The menu-button handlers, such as the help one,
' reuse those same colour fields, so they show the current theme only after ColorTheme has run.
' The save handler turns the state of the settings controls into codes held in shared fields and
' passes each one to PRO_RegS_A under its own key, then calls F_load. The TKd radio buttons enable
' only the sub-option checkbox that belongs to the chosen mode, and the save handler later reads
' that checkbox.
Partial Public Class Form2
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Picks a theme from the context menu and repaints the form. The item's position in the menu,
    ''' minus one, gives the theme number; for example, the item at index 4 gives 3, so tsmiCOLOR4
    ''' is checked and TcGR becomes 3.
    ''' </summary>
    Private Sub ContextMenuBtnColor_ItemClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles ContextMenuBtnColor.ItemClicked
        Dim intIndex As Int16 = ContextMenuBtnColor.Items.IndexOf(e.ClickedItem)
        ' Every colour item is unchecked first, so at most one is left checked after the Select
        ' below.
        tsmiCOLOR1.Checked = False
        tsmiCOLOR2.Checked = False
        tsmiCOLOR3.Checked = False
        tsmiCOLOR4.Checked = False
        tsmiCOLOR5.Checked = False
        tsmiCOLOR6.Checked = False
        ' An item at index 0, or past the sixth colour item, matches no case. TcGR then keeps its
        ' previous value, and ColorTheme reapplies that theme with no item checked.
        Select Case intIndex - 1
            Case 0
                tsmiCOLOR1.Checked = True
                TcGR = 0
            Case 1
                tsmiCOLOR2.Checked = True
                TcGR = 1
            Case 2
                tsmiCOLOR3.Checked = True
                TcGR = 2
            Case 3
                tsmiCOLOR4.Checked = True
                TcGR = 3
            Case 4
                tsmiCOLOR5.Checked = True
                TcGR = 4
            Case 5
                tsmiCOLOR6.Checked = True
                TcGR = 5
        End Select
        ColorTheme(TcGR)
        ' This must follow ColorTheme, which sets RBtnMENU_SET's hover colour to colorMHall's
        ' counterpart colorMHcalm. These lines restore the active look of the Settings button,
        ' since this menu is used while that button is the current one.
        RBtnMENU_SET.ForeColor = colorALL
        RBtnMENU_SET.FlatAppearance.MouseOverBackColor = colorMHall
        RBtnMENU_SET.FlatAppearance.CheckedBackColor = colorMHall
        RBtnMENU_SET.FlatAppearance.MouseDownBackColor = colorMHall
    End Sub
    ''' <summary>
    ''' Before showing D_Settings as a modal dialog, hides its TabPage1 through D_Settings' own
    ''' TabShow and makes its Button4 visible. Nothing here runs until the dialog closes.
    ''' </summary>
    Private Sub btnSet_dop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSet_dop.Click
        D_Settings.TabShow(D_Settings.TabControl1, D_Settings.TabPage1, False, 0)
        D_Settings.Button4.Visible = True
        D_Settings.ShowDialog()
    End Sub
    ''' <summary>
    ''' The TKd mode buttons work as a group. Each mode allows at most one sub-option checkbox: D
    ''' enables only its own box, and it clears and disables the S box so that a stale tick cannot
    ''' be saved.
    ''' </summary>
    Private Sub rbtnTKd_D_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbtnTKd_D.Click
        cbtnboxTKd_S.CheckState = CheckState.Unchecked
        cbtnboxTKd_S.Enabled = False
        cbtnboxTKd_D.Enabled = True
    End Sub

    ''' <summary>
    ''' This is the mirror of the D handler. The S box is enabled, and the D box is cleared and
    ''' disabled.
    ''' </summary>
    Private Sub rbtnTKd_S_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbtnTKd_S.Click
        cbtnboxTKd_D.CheckState = CheckState.Unchecked
        cbtnboxTKd_D.Enabled = False
        cbtnboxTKd_S.Enabled = True
    End Sub

    ''' <summary>
    ''' Mode A has no sub-option, so both boxes are cleared and disabled.
    ''' </summary>
    Private Sub rbtnTKd_A_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbtnTKd_A.Click
        cbtnboxTKd_D.CheckState = CheckState.Unchecked
        cbtnboxTKd_D.Enabled = False
        cbtnboxTKd_S.CheckState = CheckState.Unchecked
        cbtnboxTKd_S.Enabled = False
    End Sub

    ''' <summary>
    ''' Mode NO also has no sub-option and gets the same treatment as mode A.
    ''' </summary>
    Private Sub rbtnTKd_NO_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbtnTKd_NO.Click
        cbtnboxTKd_D.CheckState = CheckState.Unchecked
        cbtnboxTKd_D.Enabled = False
        cbtnboxTKd_S.CheckState = CheckState.Unchecked
        cbtnboxTKd_S.Enabled = False
    End Sub
    ''' <summary>
    ''' Removes TabPage1 from TabControl3.
    ''' </summary>
    Sub tVno()
        TabShow(TabControl3, TabPage1, False, 0)
    End Sub
    ''' <summary>
    ''' Puts TabPage1 back into TabControl3 at position 1, but only if it is missing.
    ''' </summary>
    Sub tV()
        TabShow(TabControl3, TabPage1, True, 1)
    End Sub

    ''' <summary>
    ''' Shows or hides a tab page by inserting it into, or removing it from, the given control's
    ''' TabPages. The Contains checks make both directions idempotent: showing a page twice does not
    ''' insert a duplicate, and hiding an absent page does nothing. The parameter TabControl3 hides
    ''' the form's own field of the same name, so whichever control the caller passes is the one
    ''' changed.
    ''' </summary>
    Sub TabShow(TabControl3 As TabControl, TabPageName As TabPage, ShowHide_True_False As Boolean, Optional Index As Integer = 0)
        Select Case ShowHide_True_False
            Case True
                ' Index applies only when the page is inserted and sets where it lands among the
                ' current pages.
                If TabControl3.Contains(TabPageName) = False Then
                    TabControl3.TabPages.Insert(Index, TabPageName)
                End If
            Case False
                ' This test repeats the Case and is always true here.
                If ShowHide_True_False = False Then
                    If TabControl3.Contains(TabPageName) = True Then
                        TabControl3.TabPages.Remove(TabPageName)
                    End If
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Maps a theme number from 0 to 5 to a full palette in the shared colour fields, then applies
    ''' those fields to the form's controls. Any other number matches no case, so the previous
    ''' palette stays and is simply reapplied.
    ''' </summary>
    Private Sub ColorTheme(CNumber As Integer)
        Select Case CNumber
            Case 3
                ' colorCALM, colorALL and colorIND are the same in all six themes. The themes
                ' differ only in the panel, hover, title and window colours.
                colorCALM = Color.WhiteSmoke
                colorALL = Color.Black
                colorIND = Color.DarkTurquoise
                colorBcC = Color.FromArgb(241, 241, 241)
                colorMHall = Color.FromArgb(241, 241, 241)
                colorMHcalm = Color.FromArgb(62, 109, 182)
                colorMChac = Color.SteelBlue
                colorWT = Color.FromArgb(42, 87, 154)
                colorMB = Color.FromArgb(42, 87, 154)
                colorMF = Color.FromArgb(42, 87, 154)
                colorWw = Color.FromArgb(230, 230, 230)

                colorPS = Color.FromArgb(245, 245, 245)
                colorPS2 = Color.FromArgb(240, 240, 240)

            ' Theme 1 is the only one with a darker grey for colorBcC, colorMHall and the panels.
            Case 1

                colorCALM = Color.WhiteSmoke
                colorALL = Color.Black
                colorIND = Color.DarkTurquoise
                colorBcC = Color.FromArgb(178, 178, 178)
                colorMHall = Color.FromArgb(178, 178, 178)
                colorMHcalm = Color.DimGray
                colorMChac = Color.Black
                colorWT = Color.FromArgb(68, 68, 68)
                colorMB = Color.FromArgb(68, 68, 68)
                colorMF = Color.FromArgb(68, 68, 68)
                colorWw = Color.FromArgb(102, 102, 102)

                colorPS = Color.FromArgb(195, 195, 195)
                colorPS2 = Color.FromArgb(180, 180, 180)
            Case 2

                colorCALM = Color.WhiteSmoke
                colorALL = Color.Black
                colorIND = Color.DarkTurquoise
                colorBcC = Color.FromArgb(241, 241, 241)
                colorMHall = Color.FromArgb(241, 241, 241)
                colorMHcalm = Color.DimGray
                colorMChac = Color.Black
                colorWT = Color.FromArgb(68, 68, 68)
                colorMB = Color.FromArgb(68, 68, 68)
                colorMF = Color.FromArgb(68, 68, 68)
                colorWw = Color.FromArgb(230, 230, 230)

                colorPS = Color.FromArgb(245, 245, 245)
                colorPS2 = Color.FromArgb(240, 240, 240)

            Case 0

                colorCALM = Color.WhiteSmoke
                colorALL = Color.Black
                colorIND = Color.DarkTurquoise
                colorBcC = Color.FromArgb(241, 241, 241)
                colorMHall = Color.FromArgb(241, 241, 241)
                colorMHcalm = Color.FromArgb(25, 94, 122)
                colorMChac = Color.FromArgb(24, 111, 146)
                colorWT = Color.FromArgb(27, 76, 96)
                colorMB = Color.FromArgb(27, 76, 96)
                colorMF = Color.FromArgb(27, 76, 96)
                colorWw = Color.FromArgb(192, 207, 209)

                colorPS = Color.FromArgb(245, 245, 245)
                colorPS2 = Color.FromArgb(240, 240, 240)

            Case 4

                colorCALM = Color.WhiteSmoke
                colorALL = Color.Black
                colorIND = Color.DarkTurquoise
                colorBcC = Color.FromArgb(241, 241, 241)
                colorMHall = Color.FromArgb(241, 241, 241)
                colorMHcalm = Color.FromArgb(25, 94, 122)
                colorMChac = Color.FromArgb(24, 111, 146)
                colorWT = Color.FromArgb(44, 62, 79)
                colorMB = Color.FromArgb(44, 62, 79)
                colorMF = Color.FromArgb(44, 62, 79)
                colorWw = Color.FromArgb(174, 200, 219)

                colorPS = Color.FromArgb(245, 245, 245)
                colorPS2 = Color.FromArgb(240, 240, 240)

            Case 5

                colorCALM = Color.WhiteSmoke
                colorALL = Color.Black
                colorIND = Color.DarkTurquoise
                colorBcC = Color.FromArgb(241, 241, 241)
                colorMHall = Color.FromArgb(241, 241, 241)
                colorMHcalm = Color.FromArgb(25, 94, 122)
                colorMChac = Color.FromArgb(24, 111, 146)
                colorWT = Color.FromArgb(27, 76, 96)
                colorMB = Color.FromArgb(27, 76, 96)
                colorMF = Color.FromArgb(27, 76, 96)
                colorWw = Color.FromArgb(230, 230, 230)

                colorPS = Color.FromArgb(245, 245, 245)
                colorPS2 = Color.FromArgb(240, 240, 240)

        End Select

        ' Fields are assigned to controls only after the Select, so every control gets a colour
        ' from the same palette.
        Me.BackColor = colorWw

        PanelBDostup.BackColor = colorPS2
        PanelSTA.BackColor = colorPS
        PanelSML.BackColor = colorWT

        SplitContainer1.Panel1.BackColor = colorMB
        SplitContainer2.Panel1.BackColor = colorMF

        Panel_EDT.BackColor = colorBcC
        Panel_TPR.BackColor = colorBcC
        Panel_DAT.BackColor = colorBcC
        Panel_SET.BackColor = colorBcC
        Panel_HLP1.BackColor = colorBcC
        Panel_HLP.BackColor = colorBcC
        StatusStrip1.BackColor = colorWT
        TrackBar1.BackColor = colorWT
        TrBarPanel.BackColor = colorWT
        Label75.BackColor = colorWT
        Label81.BackColor = colorWT
        Lm1.BackColor = colorWT

        cbtnSV1.BackColor = colorBcC
        cbtnSV1.FlatAppearance.CheckedBackColor = colorBcC

        SplitContainer3.Panel2.BackColor = colorWw
        ' ToolStripManager.Renderer is application-wide. Every ToolStrip that uses the manager's
        ' render mode takes the newly built renderer, not only the strips on this form.
        ToolStripManager.Renderer = New ToolStripProfessionalRenderer(New CustomProfessionalColors())

        ' All menu buttons, RBtnMENU_SET included, get the inactive hover colour here. Handlers
        ' that mark one button as active must therefore override it after this call.
        RBtnMENU_FILE.FlatAppearance.MouseOverBackColor = colorMHcalm
        RBtnMENU_EDIT.FlatAppearance.MouseOverBackColor = colorMHcalm
        RBtnMENU_TP.FlatAppearance.MouseOverBackColor = colorMHcalm
        RBtnMENU_DATA.FlatAppearance.MouseOverBackColor = colorMHcalm
        RBtnMENU_SET.FlatAppearance.MouseOverBackColor = colorMHcalm
        RBtnMENU_HELP.FlatAppearance.MouseOverBackColor = colorMHcalm

        cbtnEDIT.FlatAppearance.MouseOverBackColor = colorMHcalm
        cbtnNEW.FlatAppearance.MouseOverBackColor = colorMHcalm
        cbtnOPEN.FlatAppearance.MouseOverBackColor = colorMHcalm
        cbtnSAVE.FlatAppearance.MouseOverBackColor = colorMHcalm
        cbtnSAVEas.FlatAppearance.MouseOverBackColor = colorMHcalm
        cbtnPRINT.FlatAppearance.MouseOverBackColor = colorMHcalm
        cbtnRe.FlatAppearance.MouseOverBackColor = colorMHcalm
        cbtnRe2.FlatAppearance.MouseOverBackColor = colorMHcalm
        cbtnDO.FlatAppearance.MouseOverBackColor = colorMHcalm
        cbtnDO2.FlatAppearance.MouseOverBackColor = colorMHcalm

        ' For the checkable buttons, CheckedBackColor takes colorMChac, so a checked button stands
        ' apart from one that is merely hovered.
        cbtnEDIT.FlatAppearance.CheckedBackColor = colorMChac
        btnFileNew.FlatAppearance.MouseOverBackColor = colorMHcalm
        btnFileOpen.FlatAppearance.MouseOverBackColor = colorMHcalm
        btnFileSave.FlatAppearance.MouseOverBackColor = colorMHcalm
        btnFileSaveAs.FlatAppearance.MouseOverBackColor = colorMHcalm
        btnFilePrint.FlatAppearance.MouseOverBackColor = colorMHcalm
        btnFileInfo.FlatAppearance.MouseOverBackColor = colorMHcalm

        btnFileInfo.FlatAppearance.CheckedBackColor = colorMChac
        btnFilePrint.FlatAppearance.CheckedBackColor = colorMChac
        btnFileOpen.FlatAppearance.CheckedBackColor = colorMChac
        btnFileSaveAs.FlatAppearance.CheckedBackColor = colorMChac


    End Sub

    ''' <summary>
    ''' Both save buttons share this handler. It copies each settings control into its shared field
    ''' and passes the value to PRO_RegS_A under a fixed key, then confirms and calls F_load.
    ''' </summary>
    Private Sub btnSetSAVE_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnSetSaveS.Click, btnSetSAVE.Click
        ' If none of the three buttons is checked, zGR keeps its earlier value and that value is
        ' what gets saved.
        If rbtnTekMonth.Checked = True Then zGR = 1
        If rbtnLastSave.Checked = True Then zGR = 2
        If rbtnNo.Checked = True Then zGR = 0
        PRO_RegS_A("10-загрузка графика", Trim(Str(zGR)))
        If cbtnboxVid1.Checked = False Then iVID2 = 0 Else iVID2 = 1
        PRO_RegS_A("12-при загрузке:только график", Trim(Str(iVID2)))
        ' If cbtnboxM is Indeterminate, neither branch runs and no scale value is written.
        If cbtnboxM.CheckState = CheckState.Unchecked Then
            PRO_RegS_A("30-масштаб", "0")
        End If
        If cbtnboxM.CheckState = CheckState.Checked Then
            PRO_RegS_A("30-масштаб", "1")
        End If

        If cbtnboxWHL.Checked = True Then PRO_RegS_A("28-WHXY", "1") Else PRO_RegS_A("28-WHXY", "0")
        Dim cbtnboxEdits As Int16

        If cbtnboxEdit.Checked = True Then cbtnboxEdits = 1 Else cbtnboxEdits = 0
        PRO_RegS_A("23-edit/view", Trim(Str(cbtnboxEdits)))
        If cbtnboxAUTOSM.Checked = True Then AUTO_SM = "1" Else AUTO_SM = "0"
        PRO_RegS_A("42-автоустановка смены", Trim(Str(AUTO_SM)))
        ' PO changes only when rbtnFull or rbtnOptima is checked. Otherwise its earlier value is
        ' saved.
        If rbtnFull.Checked = True Then PO = "0"
        If rbtnOptima.Checked = True Then PO = "1"
        PRO_RegS_A("25-формат при печати техпроцесса (OFFICE)", Trim(Str(PO)))
        ' The four print checkboxes form a 4-bit choice, and the sixteen lines cover every
        ' Checked/Unchecked mix, giving codes 0 to 15. For example, Grafik and RJ checked with
        ' Plan and YearPlan unchecked gives "6". If any box is Indeterminate, no line matches and
        ' iniB(3) keeps its old value.
        If cbtnboxFGrafik.CheckState = CheckState.Unchecked And cbtnboxFPlan.CheckState = CheckState.Unchecked And cbtnboxFRJ.CheckState = CheckState.Unchecked And cbtnboxFYearPlan.CheckState = CheckState.Unchecked Then iniB(3) = "0"
        If cbtnboxFGrafik.CheckState = CheckState.Checked And cbtnboxFPlan.CheckState = CheckState.Unchecked And cbtnboxFRJ.CheckState = CheckState.Unchecked And cbtnboxFYearPlan.CheckState = CheckState.Unchecked Then iniB(3) = "1"
        If cbtnboxFGrafik.CheckState = CheckState.Unchecked And cbtnboxFPlan.CheckState = CheckState.Checked And cbtnboxFRJ.CheckState = CheckState.Unchecked And cbtnboxFYearPlan.CheckState = CheckState.Unchecked Then iniB(3) = "2"
        If cbtnboxFGrafik.CheckState = CheckState.Unchecked And cbtnboxFPlan.CheckState = CheckState.Unchecked And cbtnboxFRJ.CheckState = CheckState.Checked And cbtnboxFYearPlan.CheckState = CheckState.Unchecked Then iniB(3) = "3"
        If cbtnboxFGrafik.CheckState = CheckState.Unchecked And cbtnboxFPlan.CheckState = CheckState.Unchecked And cbtnboxFRJ.CheckState = CheckState.Unchecked And cbtnboxFYearPlan.CheckState = CheckState.Checked Then iniB(3) = "4"
        If cbtnboxFGrafik.CheckState = CheckState.Checked And cbtnboxFPlan.CheckState = CheckState.Checked And cbtnboxFRJ.CheckState = CheckState.Unchecked And cbtnboxFYearPlan.CheckState = CheckState.Unchecked Then iniB(3) = "5"
        If cbtnboxFGrafik.CheckState = CheckState.Checked And cbtnboxFPlan.CheckState = CheckState.Unchecked And cbtnboxFRJ.CheckState = CheckState.Checked And cbtnboxFYearPlan.CheckState = CheckState.Unchecked Then iniB(3) = "6"
        If cbtnboxFGrafik.CheckState = CheckState.Checked And cbtnboxFPlan.CheckState = CheckState.Unchecked And cbtnboxFRJ.CheckState = CheckState.Unchecked And cbtnboxFYearPlan.CheckState = CheckState.Checked Then iniB(3) = "7"
        If cbtnboxFGrafik.CheckState = CheckState.Unchecked And cbtnboxFPlan.CheckState = CheckState.Checked And cbtnboxFRJ.CheckState = CheckState.Checked And cbtnboxFYearPlan.CheckState = CheckState.Unchecked Then iniB(3) = "8"
        If cbtnboxFGrafik.CheckState = CheckState.Unchecked And cbtnboxFPlan.CheckState = CheckState.Checked And cbtnboxFRJ.CheckState = CheckState.Unchecked And cbtnboxFYearPlan.CheckState = CheckState.Checked Then iniB(3) = "9"
        If cbtnboxFGrafik.CheckState = CheckState.Unchecked And cbtnboxFPlan.CheckState = CheckState.Unchecked And cbtnboxFRJ.CheckState = CheckState.Checked And cbtnboxFYearPlan.CheckState = CheckState.Checked Then iniB(3) = "10"
        If cbtnboxFGrafik.CheckState = CheckState.Checked And cbtnboxFPlan.CheckState = CheckState.Checked And cbtnboxFRJ.CheckState = CheckState.Checked And cbtnboxFYearPlan.CheckState = CheckState.Unchecked Then iniB(3) = "11"
        If cbtnboxFGrafik.CheckState = CheckState.Unchecked And cbtnboxFPlan.CheckState = CheckState.Checked And cbtnboxFRJ.CheckState = CheckState.Checked And cbtnboxFYearPlan.CheckState = CheckState.Checked Then iniB(3) = "12"
        If cbtnboxFGrafik.CheckState = CheckState.Checked And cbtnboxFPlan.CheckState = CheckState.Checked And cbtnboxFRJ.CheckState = CheckState.Unchecked And cbtnboxFYearPlan.CheckState = CheckState.Checked Then iniB(3) = "13"
        If cbtnboxFGrafik.CheckState = CheckState.Checked And cbtnboxFPlan.CheckState = CheckState.Unchecked And cbtnboxFRJ.CheckState = CheckState.Checked And cbtnboxFYearPlan.CheckState = CheckState.Checked Then iniB(3) = "14"
        If cbtnboxFGrafik.CheckState = CheckState.Checked And cbtnboxFPlan.CheckState = CheckState.Checked And cbtnboxFRJ.CheckState = CheckState.Checked And cbtnboxFYearPlan.CheckState = CheckState.Checked Then iniB(3) = "15"
        PRO_RegS_A("26-при печати (OFFICE)", Trim(Str(iniB(3))))

        If cbtnboxFO.Checked = True Then FO = "1" Else FO = "0"
        PRO_RegS_A("27-при печати отчета (OFFICE)", Trim(Str(FO)))

        ' cbtnSV1 is three-state, and each state gets its own code: Unchecked 0, Checked 1,
        ' Indeterminate 4.
        If cbtnSV1.CheckState = CheckState.Unchecked Then PrtE = 0
        If cbtnSV1.CheckState = CheckState.Checked Then PrtE = 1
        If cbtnSV1.CheckState = CheckState.Indeterminate Then PrtE = 4

        PRO_RegS_A("18-буква Е", Trim(Str(PrtE)))
        If cbtnboxNSmena.Checked = True Then setOB = 1 Else setOB = 0
        PRO_RegS_A("17-неполная смена без обеда", Trim(Str(setOB)))
        ' Turning on cbtnboxATP also checks btnT1, so the toolbar button and the saved avTP flag
        ' stay in step.
        If cbtnboxATP.Checked = True Then btnT1.Checked = True : avTP = 1 Else btnT1.Checked = False : avTP = 0
        PRO_RegS_A("11-авт.смена шаблонов", Trim(Str(avTP)))
        ' TcGR is the theme picked through the colour context menu, so the saved theme follows the
        ' last ColorTheme choice.
        PRO_RegS_A("16-тема", Trim(Str(TcGR)))
        ' When D is the mode, KZoffD becomes 2 if its sub-option box is checked and 1 if not. For
        ' any other mode it becomes 0. The tooltip text is set only in the first case.
        If rbtnTKd_D.Checked = True Then KZoffD = 1 : TSSL_TK.ToolTipText = "режим 2" : If cbtnboxTKd_D.CheckState = CheckState.Checked Then KZoffD = 2 Else KZoffD = 1 Else KZoffD = 0
        ' This is the same rule for KZoff2 and the S mode. For example, S with its box checked
        ' gives KZoff2 = 2.
        If rbtnTKd_S.Checked = True Then KZoff2 = 1 : TSSL_TK.ToolTipText = "режим 3" : If cbtnboxTKd_S.CheckState = CheckState.Checked Then KZoff2 = 2 Else KZoff2 = 1 Else KZoff2 = 0
        ' Mode A zeroes all three flags.
        If rbtnTKd_A.Checked = True Then KZoff = 0 : KZoff2 = 0 : KZoffD = 0 : TSSL_TK.ToolTipText = "режим 1"
        ' KZoff is 1 only for mode NO. This line rewrites KZoff after the mode A line, so KZoff
        ' always ends as 0 or 1 from this test alone.
        If rbtnTKd_NO.Checked = True Then KZoff = 1 : TSSL_TK.ToolTipText = "режим 4" Else KZoff = 0
        ' The next four lines set the status texts in a fixed order, and a later match overwrites
        ' an earlier one. Since the radio buttons allow only one mode, at most one line sets a
        ' mode-specific text. The last line runs only when all three flags are 0, which is mode A.
        If KZoff = 1 Then KZstring = "Исключена автоматическая проверка трудового кодекса  (режим 4)" & Chr(10) & "КАТЕГОРИЧЕСКИ НЕ РЕКОМЕНДУЕТСЯ!" : KZstring2 = "Дополнительная проверка двойной продолжительности между сменами ВКЛЮЧЕНА"
        ' This line and the next re-check the matching radio button, so the checked mode always
        ' agrees with the flags that have just been saved.
        If KZoff2 > 0 Then rbtnTKd_S.Checked = True : KZstring = "Исключена автоматическая проверка двойной продолжительности между сменами (режим 3)" : If KZoff2 = 2 Then KZstring2 = "Также исключена дополнительная проверка двойной продолжительности между сменами" Else KZstring2 = "Дополнительная проверка двойной продолжительности между сменами ВКЛЮЧЕНА"
        If KZoffD > 0 Then rbtnTKd_D.Checked = True : KZstring = "Исключена автоматическая проверка двойной продолжительности между дневными сменами (режим 2)" : If KZoffD = 2 Then KZstring2 = "Также исключена дополнительная проверка двойной продолжительности между дневными сменами" Else KZstring2 = "Дополнительная проверка двойной продолжительности между дневными сменами ВКЛЮЧЕНА"
        If KZoff = 0 And KZoff2 = 0 And KZoffD = 0 Then KZstring = "Включена автоматическая и дополнительная проверка трудового кодекса в строгом режиме (режим 1)" : KZstring2 = ""
        ' The three flags are written only after the status texts have been built, so the saved
        ' flags and the texts come from the same values.
        PRO_RegS_A("13-авт.проверка Т.К.", Trim(Str(KZoff)))
        PRO_RegS_A("14-продолж.между сменами Т.К.", Trim(Str(KZoff2)))
        PRO_RegS_A("15-продолж.между дневными сменами Т.К.", Trim(Str(KZoffD)))

        ' Confirms the save through MessageBoxTimeOut with this form's handle as owner.
        Call MessageBoxTimeOut(Me.Handle, "Настройки сохранены", "Программа Grafik+", vbOKOnly + vbInformation, 0, 1000)

        ' F_load runs only after every setting above has been passed to PRO_RegS_A.
        Call F_load()

    End Sub


    ''' <summary>
    ''' Makes Help the active menu section. It sets the m_ flags so that only m_HLP is 1, gives the
    ''' Help button the active colours and the other buttons the inactive ones, and shows only
    ''' Panel_HLP.
    ''' </summary>
    Private Sub RBtnMENU_HELP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RBtnMENU_HELP.Click
        m_FIL = 0
        m_EDT = 0
        m_TPR = 0
        m_DAT = 0
        m_SET = 0
        m_HLP = 1
        ' Like the colour menu, this relies on fields that ColorTheme has already filled. Before
        ' the first ColorTheme call they hold whatever values they were given elsewhere.
        RBtnMENU_HELP.ForeColor = colorALL
        RBtnMENU_HELP.FlatAppearance.MouseOverBackColor = colorMHall
        RBtnMENU_HELP.FlatAppearance.CheckedBackColor = colorMHall
        RBtnMENU_HELP.FlatAppearance.MouseDownBackColor = colorMHall
        RBtnMENU_SET.ForeColor = colorCALM
        RBtnMENU_DATA.ForeColor = colorCALM
        RBtnMENU_TP.ForeColor = colorCALM
        RBtnMENU_EDIT.ForeColor = colorCALM
        RBtnMENU_FILE.FlatAppearance.MouseOverBackColor = colorMHcalm
        RBtnMENU_EDIT.FlatAppearance.MouseOverBackColor = colorMHcalm
        RBtnMENU_TP.FlatAppearance.MouseOverBackColor = colorMHcalm
        RBtnMENU_DATA.FlatAppearance.MouseOverBackColor = colorMHcalm
        RBtnMENU_SET.FlatAppearance.MouseOverBackColor = colorMHcalm


        ' Only the shown panel stays docked at the top. The hidden panels are undocked so they
        ' take no layout space that might push Panel_HLP.
        Panel_HLP.Dock = DockStyle.Top
        Panel_HLP.Visible = True
        Panel_EDT.Visible = False
        Panel_TPR.Visible = False
        Panel_EDT.Dock = DockStyle.None
        Panel_TPR.Dock = DockStyle.None
        Panel_DAT.Visible = False
        Panel_DAT.Dock = DockStyle.None
        Panel_SET.Visible = False
        Panel_SET.Dock = DockStyle.None
    End Sub

End Class
