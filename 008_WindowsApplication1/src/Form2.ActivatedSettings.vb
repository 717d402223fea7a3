' Applies the license mode and the stored user settings to Form2's controls each time the form is
' activated, and blinks LabV through Timer2. The Activated handler first enables and shows, or
' disables and hides, the save, save-as and print commands according to sSer10 and demoR. It then
' applies the view or edit mode from iChoice, so the mode block has the last word on Enabled for
' the save commands while the license block decides Visible. Next it reads numbered setting keys
' through PRO_Reg_A, keeps several results in variables declared outside the handler (zGR, avTP,
' KZoff with the KZstring texts, TcGR, setOB, setTAB, PrtE, iniB(3) and others), and mirrors each
' value onto checkboxes, radio buttons and menu items. Last it lays out the panels from setPBD and
' calls ResizeWin and NAME_WIN_G.
Partial Public Class Form2
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The handler runs on every activation, not once at load, so every setting below is read again
    ''' and reapplied whenever the form regains focus. A value with no matching branch leaves its
    ''' controls as the designer or the previous activation left them.
    ''' </summary>
    Private Sub Form2_Activated(sender As System.Object, e As System.EventArgs) Handles Me.Activated
        ' With demoR = 1 the demo caption is shown and every save, save-as and print command is
        ' both disabled and hidden. The parentheses are needed because And binds tighter than Or
        ' in Visual Basic; without them the demoR test would apply only to "DEMO2".
        If (sSer10 = "DEMO" Or sSer10 = "DEMO2") And demoR = 1 Then
            LabV.Text = "ДЕМО ВЕРСИЯ"
            LabV.Visible = True
            meTxt = " -ДЕМО-"
            ' Each Tick flips LabV.Visible, so with 800 ms the caption is on for 0.8 s and off for
            ' 0.8 s.
            Timer2.Interval = 800
            Timer2.Start()
            cbtnSAVE.Enabled = False
            cbtnSAVEd.Enabled = False
            cbtnSAVE.Visible = False
            cbtnSAVEd.Visible = False
            cbtnSAVEas.Enabled = False
            cbtnSAVEasd.Enabled = False
            cbtnSAVEas.Visible = False
            cbtnSAVEasd.Visible = False
            Menu_Save.Enabled = False
            Menu_Save.Visible = False
            Menu_SaveAs.Visible = False
            ПечатьToolStripMenuItem1.Enabled = False
            ПечатьToolStripMenuItem1.Visible = False
            cbtnPRINT.Enabled = False
            cbtnPRINT.Visible = False
            cbtnPRINTd.Enabled = False
            cbtnPRINTd.Visible = False
            ' These buttons are only hidden here; the iChoice block below sets Enabled on
            ' btnFileSave and btnFileSaveAs.
            btnFileSave.Visible = False
            btnFileSaveAs.Visible = False
            btnFilePrint.Visible = False
        End If
        ' demoR = 2 repeats the demoR = 1 lockdown, then hides this form and opens D_Akt.
        If (sSer10 = "DEMO" Or sSer10 = "DEMO2") And demoR = 2 Then
            LabV.Text = "ДЕМО ВЕРСИЯ"
            LabV.Visible = True
            meTxt = " -ДЕМО-"

            Timer2.Interval = 800
            Timer2.Start()
            cbtnSAVE.Enabled = False
            cbtnSAVEd.Enabled = False
            cbtnSAVE.Visible = False
            cbtnSAVEd.Visible = False
            cbtnSAVEas.Enabled = False
            cbtnSAVEasd.Enabled = False
            cbtnSAVEas.Visible = False
            cbtnSAVEasd.Visible = False
            Menu_Save.Enabled = False
            Menu_Save.Visible = False
            Menu_SaveAs.Visible = False
            ПечатьToolStripMenuItem1.Enabled = False
            ПечатьToolStripMenuItem1.Visible = False
            cbtnPRINT.Enabled = False
            cbtnPRINT.Visible = False
            cbtnPRINTd.Enabled = False
            cbtnPRINTd.Visible = False
            ' The form is hidden before the dialog opens. ShowDialog blocks this handler until
            ' D_Akt closes, and only then are the settings below applied.
            Me.Visible = False
            btnFileSave.Visible = False
            btnFileSaveAs.Visible = False
            btnFilePrint.Visible = False
            D_Akt.ShowDialog()
        End If
        ' OWNER with demoR = 0 undoes what a demo activation did: the caption is cleared and
        ' hidden, Timer2 is stopped, and the save and print commands are enabled and shown again.
        If sSer10 = "OWNER" And demoR = 0 Then
            LabV.Text = ""
            LabV.Visible = False
            meTxt = ""
            Timer2.Interval = 500
            ' LabV is hidden before the timer stops, so the caption cannot be left showing from a
            ' blink that was cut off.
            Timer2.Stop()
            cbtnSAVE.Enabled = True
            cbtnSAVEd.Enabled = True
            cbtnSAVE.Visible = True
            cbtnSAVEd.Visible = True
            cbtnSAVEas.Enabled = True
            cbtnSAVEasd.Enabled = True
            cbtnSAVEas.Visible = True
            cbtnSAVEasd.Visible = True
            Menu_Save.Enabled = True
            Menu_Save.Visible = True
            Menu_SaveAs.Visible = True
            ПечатьToolStripMenuItem1.Enabled = True
            ПечатьToolStripMenuItem1.Visible = True
            cbtnPRINT.Enabled = True
            cbtnPRINT.Visible = True
            cbtnPRINTd.Enabled = True
            cbtnPRINTd.Visible = True
            btnFileSave.Visible = True
            btnFileSaveAs.Visible = True
            btnFilePrint.Visible = True
        Else
            ' This branch unlocks the same commands as the demoR = 0 branch and then opens D_Akt.
            ' Unlike the demoR = 2 branch, the form stays visible behind the dialog.
            If sSer10 = "OWNER" And demoR <> 0 Then
                LabV.Text = ""
                LabV.Visible = False
                meTxt = ""
                Timer2.Interval = 500
                Timer2.Stop()
                cbtnSAVE.Enabled = True
                cbtnSAVEd.Enabled = True
                cbtnSAVE.Visible = True
                cbtnSAVEd.Visible = True
                cbtnSAVEas.Enabled = True
                cbtnSAVEasd.Enabled = True
                cbtnSAVEas.Visible = True
                cbtnSAVEasd.Visible = True
                Menu_Save.Enabled = True
                Menu_Save.Visible = True
                Menu_SaveAs.Visible = True
                ПечатьToolStripMenuItem1.Enabled = True
                ПечатьToolStripMenuItem1.Visible = True
                cbtnPRINT.Enabled = True
                cbtnPRINT.Visible = True
                cbtnPRINTd.Enabled = True
                cbtnPRINTd.Visible = True
                btnFileSave.Visible = True
                btnFileSaveAs.Visible = True
                btnFilePrint.Visible = True
                D_Akt.ShowDialog()
            End If
        End If

        ' Only a result of exactly 1 checks the box; every other value unchecks it.
        If PRO_Reg_A("23-edit/view") = 1 Then
            cbtnboxEdit.CheckState = CheckState.Checked
        Else
            cbtnboxEdit.CheckState = CheckState.Unchecked
        End If

        If PRO_Reg_A("42-автоустановка смены") = 1 Then
            cbtnboxAUTOSM.CheckState = CheckState.Checked
        Else
            cbtnboxAUTOSM.CheckState = CheckState.Unchecked
        End If

        ' This block runs after the license block, so it overrides Enabled on the save commands:
        ' an OWNER in view mode still finds them disabled.
        If iChoice = 0 Then ' просмотр
            cbtnEDIT.FlatAppearance.BorderSize = 0
            TSMI_EV.CheckState = Windows.Forms.CheckState.Checked
            TSMI_EE.CheckState = Windows.Forms.CheckState.Unchecked
            РедакторToolStripMenuItem.Checked = False
            ПросмотрToolStripMenuItem.Checked = True
            TSCBox_Monht.Enabled = False
            TSCBox_Year.Enabled = False
            PanelSmen.Enabled = False
            PanelMetki.Enabled = False
            PanelEdTp.Enabled = False
            btnDayTP.Enabled = False
            cbtnPaste.Enabled = False
            cbtnCopy.Enabled = False
            cbtnCut.Enabled = False
            Menu_Save.Enabled = False
            cbtnSAVE.Enabled = False
            cbtnSAVEd.Enabled = False
            cbtnSAVEas.Enabled = False
            cbtnSAVEasd.Enabled = False
            Menu_SaveAs.Enabled = False
            Menu_New.Enabled = False
            cbtnNEW.Enabled = False
            cbtnNEWd.Enabled = False
            btnFileNew.Enabled = False
            btnFileSave.Enabled = False
            btnFileSaveAs.Enabled = False
            ' View mode loads one set of icons for new, save and save-as, and the edit branch
            ' loads the other set.
            cbtnNEW.Image = My.Resources.o_new5
            cbtnSAVE.Image = My.Resources.o_save5
            cbtnSAVEas.Image = My.Resources.sas1

        Else ' редактирование

            cbtnEDIT.FlatAppearance.BorderSize = 1
            ' Only edit mode sets the check state of cbtnEDIT and cbtnEDITd. View mode changes
            ' only the border width and leaves their check state as it was.
            cbtnEDIT.CheckState = CheckState.Checked
            cbtnEDITd.CheckState = CheckState.Checked
            TSMI_EE.CheckState = Windows.Forms.CheckState.Checked
            TSMI_EV.CheckState = Windows.Forms.CheckState.Unchecked
            РедакторToolStripMenuItem.Checked = True
            ПросмотрToolStripMenuItem.Checked = False
            TSCBox_Monht.Enabled = True
            TSCBox_Year.Enabled = True
            PanelSmen.Enabled = True
            PanelMetki.Enabled = True
            PanelEdTp.Enabled = True
            btnDayTP.Enabled = True
            cbtnPaste.Enabled = True
            cbtnCopy.Enabled = True
            cbtnCut.Enabled = True
            ' In a demo activation these Enabled = True lines do not reveal the save commands,
            ' because the license block hid them and nothing here sets Visible.
            Menu_Save.Enabled = True
            cbtnSAVE.Enabled = True
            cbtnSAVEd.Enabled = True
            cbtnSAVEas.Enabled = True
            cbtnSAVEasd.Enabled = True
            Menu_SaveAs.Enabled = True
            Menu_New.Enabled = True
            cbtnNEW.Enabled = True
            cbtnNEWd.Enabled = True
            btnFileNew.Enabled = True
            btnFileSave.Enabled = True
            btnFileSaveAs.Enabled = True
            cbtnNEW.Image = My.Resources.o_new2
            cbtnSAVE.Image = My.Resources.o_saveW3
            cbtnSAVEas.Image = My.Resources.sas0

        End If
        ' zGR values 0, 1 and 2 each select one radio button. Any other value selects none and
        ' keeps the previous selection.
        zGR = PRO_Reg_A("10-загрузка графика")
        If zGR = 1 Then
            rbtnTekMonth.Checked = True
        End If
        If zGR = 0 Then
            rbtnNo.Checked = True
        End If
        If zGR = 2 Then
            rbtnLastSave.Checked = True
        End If

        ' Any non-zero avTP counts as on: btnT1 is forced checked and disabled. The zero branch
        ' leaves btnT1's Enabled state as it is.
        avTP = PRO_Reg_A("11-авт.смена шаблонов")
        If avTP = 0 Then
            cbtnboxATP.CheckState = CheckState.Unchecked
        Else
            cbtnboxATP.CheckState = CheckState.Checked
            btnT1.Checked = True
            btnT1.Enabled = False
        End If
        iVID2 = PRO_Reg_A("12-при загрузке:только график")
        If iVID2 = 1 Then
            cbtnboxVid1.Checked = True
        Else
            cbtnboxVid1.Checked = False
        End If

        ' The three checks run in order, and each later match overwrites KZstring and KZstring2,
        ' so the last non-zero setting decides the texts. Example: KZoff = 1, KZoff2 = 2 and
        ' KZoffD = 0 leave the режим 3 text in KZstring and the "Также исключена" text in
        ' KZstring2, with rbtnTKd_S checked after rbtnTKd_NO.
        KZoff = PRO_Reg_A("13-авт.проверка Т.К.")
        KZoff2 = PRO_Reg_A("14-продолж.между сменами Т.К.")
        KZoffD = PRO_Reg_A("15-продолж.между дневными сменами Т.К.")
        If KZoff = 1 Then
            KZstring = "Исключена автоматическая проверка трудового кодекса  (режим 4)" & vbLf & "КАТЕГОРИЧЕСКИ НЕ РЕКОМЕНДУЕТСЯ!"
            KZstring2 = "Дополнительная проверка двойной продолжительности между сменами ВКЛЮЧЕНА"
            rbtnTKd_NO.Checked = True
        End If
        If KZoff2 > 0 Then
            rbtnTKd_S.Checked = True
            KZstring = "Исключена автоматическая проверка двойной продолжительности между сменами (режим 3)"
            cbtnboxTKd_S.Enabled = True
            ' A value of 2 also ticks cbtnboxTKd_S and picks the "also excluded" text. Any other
            ' positive value leaves the box unticked and picks the "ВКЛЮЧЕНА" text.
            If KZoff2 = 2 Then
                cbtnboxTKd_S.CheckState = CheckState.Checked
                KZstring2 = "Также исключена дополнительная проверка двойной продолжительности между сменами"
            Else
                cbtnboxTKd_S.CheckState = CheckState.Unchecked
                KZstring2 = "Дополнительная проверка двойной продолжительности между сменами ВКЛЮЧЕНА"
            End If
        End If
        If KZoffD > 0 Then
            rbtnTKd_D.Checked = True
            KZstring = "Исключена автоматическая проверка двойной продолжительности между дневными сменами (режим 2)"
            cbtnboxTKd_D.Enabled = True
            If KZoffD = 2 Then
                cbtnboxTKd_D.CheckState = CheckState.Checked
                KZstring2 = "Также исключена дополнительная проверка двойной продолжительности между дневными сменами"
            Else
                cbtnboxTKd_D.CheckState = CheckState.Unchecked
                KZstring2 = "Дополнительная проверка двойной продолжительности между дневными сменами ВКЛЮЧЕНА"
            End If
        End If
        ' Strict режим 1 is chosen only when all three values are zero. If KZoff holds something
        ' other than 0 or 1 while the other two are zero, no branch sets the strings, and they
        ' keep their earlier content.
        If KZoff = 0 And KZoff2 = 0 And KZoffD = 0 Then
            KZstring = "Включена автоматическая и дополнительная проверка трудового кодекса в строгом режиме (режим 1)"
            KZstring2 = ""
            rbtnTKd_A.Checked = True
        End If
        ' тема
        TcGR = PRO_Reg_A("16-тема")

        ' Each theme value from 0 to 3 checks its own item and clears the other three. Values
        ' outside that range leave all four items untouched.
        If TcGR = 0 Then
            tsmiCOLOR1.Checked = True
            tsmiCOLOR2.CheckState = CheckState.Unchecked
            tsmiCOLOR3.CheckState = CheckState.Unchecked
            tsmiCOLOR4.CheckState = CheckState.Unchecked
        End If
        If TcGR = 1 Then
            tsmiCOLOR2.Checked = True
            tsmiCOLOR1.CheckState = CheckState.Unchecked
            tsmiCOLOR3.CheckState = CheckState.Unchecked
            tsmiCOLOR4.CheckState = CheckState.Unchecked
        End If
        If TcGR = 2 Then

            tsmiCOLOR3.Checked = True
            tsmiCOLOR2.CheckState = CheckState.Unchecked
            tsmiCOLOR1.CheckState = CheckState.Unchecked
            tsmiCOLOR4.CheckState = CheckState.Unchecked
        End If
        If TcGR = 3 Then
            tsmiCOLOR4.Checked = True
            tsmiCOLOR2.CheckState = CheckState.Unchecked
            tsmiCOLOR3.CheckState = CheckState.Unchecked
            tsmiCOLOR1.CheckState = CheckState.Unchecked

        End If

        setOB = PRO_Reg_A("17-неполная смена без обеда")
        If setOB = 1 Then
            cbtnboxNSmena.CheckState = CheckState.Checked
        Else
            cbtnboxNSmena.CheckState = CheckState.Unchecked
        End If


        ' Only 0 calls tV and only 1 calls tVno; any other value calls neither.
        setTAB = PRO_Reg_A("19-табель")
        If setTAB = 0 Then
            tV()

        End If
        If setTAB = 1 Then
            tVno()
        End If

        ' PrtE maps onto the three states of cbtnSV1, each with its own image: 0 is unchecked, 1
        ' is checked and 4 is indeterminate. Values 2 and 3 match no branch and leave the button
        ' as it was.
        PrtE = PRO_Reg_A("18-буква Е")
        If PrtE = 0 Then
            cbtnSV1.CheckState = CheckState.Unchecked
            cbtnSV1.Image = My.Resources.svi1
        End If
        If PrtE = 1 Then
            cbtnSV1.CheckState = CheckState.Checked
            cbtnSV1.Image = My.Resources.svi2
        End If
        If PrtE = 4 Then
            cbtnSV1.CheckState = CheckState.Indeterminate
            cbtnSV1.Image = My.Resources.svi3
        End If
        ' chTmp and chBYTP are only stored here; no control on this form is updated from them in
        ' this handler.
        chTmp = PRO_Reg_A("24-шаблон ТП из графика")

        chBYTP = PRO_Reg_A("25-базовый ТП из графика")

        ' параметры офиса

        iniB(3) = PRO_Reg_A("26-при печати (OFFICE)")

        ' iniB(3) is compared as text and encodes every combination of the four boxes. "0" means
        ' none; "1" to "4" mean cbtnboxFGrafik, cbtnboxFPlan, cbtnboxFRJ or cbtnboxFYearPlan
        ' alone; "5" to "10" are pairs, "11" to "14" are triples and "15" is all four. Example:
        ' "9" checks only cbtnboxFPlan and cbtnboxFYearPlan. Text outside "0" to "15" leaves the
        ' boxes unchanged.
        If iniB(3) = "0" Then
            cbtnboxFGrafik.CheckState = CheckState.Unchecked
            cbtnboxFPlan.CheckState = CheckState.Unchecked
            cbtnboxFRJ.CheckState = CheckState.Unchecked
            cbtnboxFYearPlan.CheckState = CheckState.Unchecked
        End If
        If iniB(3) = "1" Then
            cbtnboxFGrafik.CheckState = CheckState.Checked
            cbtnboxFPlan.CheckState = CheckState.Unchecked
            cbtnboxFRJ.CheckState = CheckState.Unchecked
            cbtnboxFYearPlan.CheckState = CheckState.Unchecked
        End If
        If iniB(3) = "2" Then
            cbtnboxFGrafik.CheckState = CheckState.Unchecked
            cbtnboxFPlan.CheckState = CheckState.Checked
            cbtnboxFRJ.CheckState = CheckState.Unchecked
            cbtnboxFYearPlan.CheckState = CheckState.Unchecked
        End If
        If iniB(3) = "3" Then
            cbtnboxFGrafik.CheckState = CheckState.Unchecked
            cbtnboxFPlan.CheckState = CheckState.Unchecked
            cbtnboxFRJ.CheckState = CheckState.Checked
            cbtnboxFYearPlan.CheckState = CheckState.Unchecked
        End If
        If iniB(3) = "4" Then

            cbtnboxFGrafik.CheckState = CheckState.Unchecked
            cbtnboxFPlan.CheckState = CheckState.Unchecked
            cbtnboxFRJ.CheckState = CheckState.Unchecked
            cbtnboxFYearPlan.CheckState = CheckState.Checked

        End If
        If iniB(3) = "5" Then

            cbtnboxFGrafik.CheckState = CheckState.Checked
            cbtnboxFPlan.CheckState = CheckState.Checked
            cbtnboxFRJ.CheckState = CheckState.Unchecked
            cbtnboxFYearPlan.CheckState = CheckState.Unchecked

        End If
        If iniB(3) = "6" Then

            cbtnboxFGrafik.CheckState = CheckState.Checked
            cbtnboxFPlan.CheckState = CheckState.Unchecked
            cbtnboxFRJ.CheckState = CheckState.Checked
            cbtnboxFYearPlan.CheckState = CheckState.Unchecked

        End If
        If iniB(3) = "7" Then

            cbtnboxFGrafik.CheckState = CheckState.Checked
            cbtnboxFPlan.CheckState = CheckState.Unchecked
            cbtnboxFRJ.CheckState = CheckState.Unchecked
            cbtnboxFYearPlan.CheckState = CheckState.Checked

        End If
        If iniB(3) = "8" Then

            cbtnboxFGrafik.CheckState = CheckState.Unchecked
            cbtnboxFPlan.CheckState = CheckState.Checked
            cbtnboxFRJ.CheckState = CheckState.Checked
            cbtnboxFYearPlan.CheckState = CheckState.Unchecked

        End If
        If iniB(3) = "9" Then

            cbtnboxFGrafik.CheckState = CheckState.Unchecked
            cbtnboxFPlan.CheckState = CheckState.Checked
            cbtnboxFRJ.CheckState = CheckState.Unchecked
            cbtnboxFYearPlan.CheckState = CheckState.Checked

        End If


        ' "10" pairs cbtnboxFRJ with cbtnboxFYearPlan, which completes the six two-box
        ' combinations.
        If iniB(3) = "10" Then

            cbtnboxFGrafik.CheckState = CheckState.Unchecked
            cbtnboxFPlan.CheckState = CheckState.Unchecked
            cbtnboxFRJ.CheckState = CheckState.Checked
            cbtnboxFYearPlan.CheckState = CheckState.Checked

        End If
        If iniB(3) = "11" Then

            cbtnboxFGrafik.CheckState = CheckState.Checked
            cbtnboxFPlan.CheckState = CheckState.Checked
            cbtnboxFRJ.CheckState = CheckState.Checked
            cbtnboxFYearPlan.CheckState = CheckState.Unchecked

        End If
        If iniB(3) = "12" Then

            cbtnboxFGrafik.CheckState = CheckState.Unchecked
            cbtnboxFPlan.CheckState = CheckState.Checked
            cbtnboxFRJ.CheckState = CheckState.Checked
            cbtnboxFYearPlan.CheckState = CheckState.Checked

        End If
        If iniB(3) = "13" Then

            cbtnboxFGrafik.CheckState = CheckState.Checked
            cbtnboxFPlan.CheckState = CheckState.Checked
            cbtnboxFRJ.CheckState = CheckState.Unchecked
            cbtnboxFYearPlan.CheckState = CheckState.Checked

        End If
        If iniB(3) = "14" Then

            cbtnboxFGrafik.CheckState = CheckState.Checked
            cbtnboxFPlan.CheckState = CheckState.Unchecked
            cbtnboxFRJ.CheckState = CheckState.Checked
            cbtnboxFYearPlan.CheckState = CheckState.Checked

        End If
        If iniB(3) = "15" Then

            cbtnboxFGrafik.CheckState = CheckState.Checked
            cbtnboxFPlan.CheckState = CheckState.Checked
            cbtnboxFRJ.CheckState = CheckState.Checked
            cbtnboxFYearPlan.CheckState = CheckState.Checked

        End If
        ' Only "1" and "0" change cbtnboxFO; any other text leaves it as it was.
        FO = PRO_Reg_A("27-при печати отчета (OFFICE)")

        If FO = "1" Then
            cbtnboxFO.Checked = True
        End If
        If FO = "0" Then
            cbtnboxFO.Checked = False
        End If

        ' A value of 0 selects rbtnFull and 1 selects rbtnOptima; any other value selects neither.
        ' This key starts with "25-" like chBYTP's key, but the full strings differ, so they are
        ' separate settings.
        PO = PRO_Reg_A("25-формат при печати техпроцесса (OFFICE)")
        If PO = 0 Then
            rbtnFull.Checked = True
        End If

        If PO = 1 Then
            rbtnOptima.Checked = True
        End If
        ' Unlike most checks above, these two have an Else, so any result other than "1" unchecks
        ' the box.
        If PRO_Reg_A("30-масштаб") = "1" Then
            cbtnboxM.CheckState = CheckState.Checked
        Else

            cbtnboxM.CheckState = CheckState.Unchecked
        End If
        If PRO_Reg_A("28-WHXY") = "1" Then
            cbtnboxWHL.CheckState = CheckState.Checked
        Else

            cbtnboxWHL.CheckState = CheckState.Unchecked
        End If

        ' setPBD is not read in this handler. A value of 0 collapses PanelBDostup to 1 px, moves
        ' PanelSTA up to its top and shows Panel1. SplitContainer3 then sits under PanelSTA and
        ' stretches to 2 px above StatusStrip1. Example: with PanelBDostup.Top 50, PanelSTA.Height
        ' 25 and StatusStrip1.Top 600, PanelSTA.Top becomes 50, SplitContainer3.Top becomes 75 and
        ' its Height becomes 600 − 75 − 2 = 523.
        If setPBD = 0 Then
            PanelBDostup.Height = 1
            PanelSTA.Top = PanelBDostup.Top
            SplitContainer3.Top = PanelSTA.Top + PanelSTA.Height
            SplitContainer3.Height = StatusStrip1.Top - SplitContainer3.Top - 2
            ' ResizeWin runs only after the new tops and heights are in place.
            ResizeWin()
            Panel1.Visible = True

        End If
        ' A value of 1 gives PanelBDostup 30 px and hides Panel1. With the same example numbers,
        ' PanelSTA.Top becomes 80, SplitContainer3.Top becomes 50 + 30 + 25 = 105 and its Height
        ' becomes 600 − 105 − 2 = 493.
        If setPBD = 1 Then
            PanelBDostup.Height = 30
            PanelSTA.Top = PanelBDostup.Top + 30
            SplitContainer3.Top = PanelBDostup.Top + PanelBDostup.Height + PanelSTA.Height
            SplitContainer3.Height = StatusStrip1.Top - SplitContainer3.Top - 2
            ResizeWin()
            Panel1.Visible = False

        End If

        ' This call runs on every activation, whichever branches ran, after all the state above is
        ' set.
        NAME_WIN_G()

    End Sub

    ''' <summary>
    ''' Blinks the demo label while the demo branches above keep Timer2 running.
    ''' </summary>
    Private Sub Timer2_Tick(sender As Object, e As EventArgs) Handles Timer2.Tick
        ' The Tick flips the caption instead of setting a fixed value. So the first Tick after
        ' Start hides the caption the demo branch just showed, and blinking goes on for as long as
        ' the timer runs.
        LabV.Visible = Not LabV.Visible
    End Sub

End Class
