''' <summary>
''' Settings dialog that loads shared setting variables into its check boxes and radio buttons on
''' Load, and on OK writes the control states back into the same variables and passes each value to
''' PRO_RegS_A under a fixed numbered key. Load and OK must use the same encoding for each control;
''' txtRJ, T_G_P and setTAB are inverted, with checked meaning "0". OK also changes Form2: it shows
''' or hides a tab there and calls ResizeWin2. ChecSHx and ChecSHx2 keep the two shift check boxes
''' and the rbtnGTP radio pair consistent, in opposite directions.
''' </summary>
Public Class D_Settings
    Dim vmm As Short = 0

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        '****************** Для рабочих журналов ШУ-ВР ******************
        If cBoxRJ.Checked = True Then
            ' Inverted encoding: checked gives "0", and Load ticks cBoxRJ only when txtRJ is "0".
            txtRJ = "0"
        Else
            txtRJ = "1"
        End If
        PRO_RegS_A("60-вид ШУ-ВР", Trim(txtRJ))
        If сBoxONEorALL.Checked = True Then
            ' Direct encoding here: checked gives "1", matching the test in Load.
            OaRJ = "1"
        Else
            OaRJ = "0"
        End If
        PRO_RegS_A("61-вид2 ШУ-ВР", Trim(OaRJ))

        '------- для годового техпроцесса
        If rbtnEPSCBe.Checked = True Then YtpP = "0"
        ' Each radio assigns YtpP only when it is checked, so if none of the three is checked YtpP
        ' keeps its previous value.
        If rbtnEPe.Checked = True Then YtpP = "1"
        If rbtnSCBe.Checked = True Then YtpP = "2"
        PRO_RegS_A("62-вид3 гТП", Trim(YtpP))


        '****************** Для рабочего графика ******************
        If rbtnGTP1.Checked = True Then gtP = "0"
        If rbtnGTP2.Checked = True Then gtP = "1"
        PRO_RegS_A("63-вид4 г-т", Trim(gtP))

        ' SHx is recomputed from CBoxSH1 and CBoxSH2 before it is saved, so the key always gets
        ' "0", "1" or "2", never an empty choice.
        ChecSHx()
        PRO_RegS_A("64-вид5 гr-т", Trim(SHx))

        ' SSx codes run from 0 to 4. RBtn0 to RBtn2 also set SSx as they change, but RBtn3 and
        ' RBtn4 only take effect here.
        If RBtn0.Checked = True Then SSx = "0"  '------- НЕдать смены 
        If RBtn1.Checked = True Then SSx = "1"  '------- Сделать Числом: 1, 2, 1, 2
        If RBtn2.Checked = True Then SSx = "2"  '------- Сделать Бригадой: 1, 1, 2, 2 ------------ ---------
        If RBtn3.Checked = True Then SSx = "3"  '------- НЕсделать СИНИМИ сменами - для 3-х сменного графика
        If RBtn4.Checked = True Then SSx = "4"  '------- НЕНАРЯДЫ СИНИМИ сменами - для 3-х сменного графика
        PRO_RegS_A("65-вид6 смен", Trim(SSx))

        If CBoxDebil.Checked = True Then
            Debil = "1"
        Else
            Debil = "0"
        End If
        PRO_RegS_A("66-вид плохой", Trim(Debil))

        If CBoxDebil24.Checked = True Then
            Debil24 = "1"
        Else
            Debil24 = "0"
        End If
        PRO_RegS_A("67-вид /24", Trim(Debil24))

        If CBoxTabl.Checked = True Then
            ' Inverted like txtRJ: checked gives "0", and Load ticks CBoxTabl only for "0".
            T_G_P = "0" '------- Сделать
        Else
            T_G_P = "1" '------- НЕ сделать
        End If
        PRO_RegS_A("68-вид /таблПОДграфиком", Trim(T_G_P))

        If CBoxTAB.Checked = True Then
            setTAB = 0
        Else
            setTAB = 1
        End If
        ' Str puts a leading space before non-negative numbers (Str(0) gives " 0"), so Trim is
        ' needed to store "0". Value 0 makes tV insert Form2's TabPage1 into TabControl3 at index
        ' 2, and value 1 makes tVno remove it.
        PRO_RegS_A("19-табель", Trim(Str(setTAB))) : If setTAB = 0 Then tV()
        If setTAB = 1 Then tVno()

        'если Нужно задать количество видимых столбцов (линий):
        If Me.CheckBox1.CheckState = CheckState.Checked Then
            FD_KOL0 = 1
            FD_KOL2 = NumUpDown1.Value
        Else
            FD_KOL0 = 0
            FD_KOL2 = Int(BD_U(1, 13))
        End If
        PRO_RegS_A("40-kol-y/n", Trim(Str(FD_KOL0)))
        PRO_RegS_A("41-kol", Trim(Str(FD_KOL2)))

        ' ResizeWin2 runs after FD_KOL0 and FD_KOL2 have been updated.
        Form2.ResizeWin2()
        If CBoxPBD.Checked = True Then
            setPBD = 1
        Else
            setPBD = 0
        End If
        PRO_RegS_A("43-панель быстрого доступа", Trim(Str(setPBD)))
        ' OK only shows this confirmation. It neither closes the form nor sets DialogResult.
        Call MessageBoxTimeOut(Me.Handle, "Cохранено", "Программа Grafik+", MsgBoxStyle.Information Or MsgBoxStyle.OkOnly, 0, 1000)
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        ' Puts TabPage1 and TabPage3 back into TabControl1 at index 0 and shows Button4 again. If
        ' both pages were hidden, TabPage3 is inserted last and ends up before TabPage1.
        TabShow(TabControl1, TabPage1, True) : TabShow(TabControl1, TabPage3, True) : Button4.Visible = True
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub D_Settings_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Repeats the Cancel reset on every close, including closes that do not come from
        ' Cancel_Button.
        TabShow(TabControl1, TabPage1, True) : TabShow(TabControl1, TabPage3, True) : Button4.Visible = True
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub D_Settings_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        '****************** Для рабочих журналов ШУ-ВР ******************
        If txtRJ = "0" Then cBoxRJ.Checked = True Else cBoxRJ.Checked = False
        If OaRJ = "1" Then сBoxONEorALL.Checked = True Else сBoxONEorALL.Checked = False

        '------- для годового техпроцесса
        If YtpP = "0" Or YtpP = "" Then rbtnEPSCBe.Checked = True
        If YtpP = "1" Then rbtnEPe.Checked = True
        If YtpP = "2" Then rbtnSCBe.Checked = True

        '****************** Для рабочего графика ******************
        If gtP = "0" Or gtP = "" Then rbtnGTP1.Checked = True
        If gtP = "1" Then rbtnGTP2.Checked = True

        ' An SSx value outside 0 to 4 leaves every RBtn in its designer state.
        If SSx = "0" Then RBtn0.Checked = True '------- НЕдать смены 
        If SSx = "1" Then RBtn1.Checked = True '------- Сделать Числом: 1, 2, 1, 2
        If SSx = "2" Then RBtn2.Checked = True '------- Сделать Бригадой: 1, 1, 2, 2 ------------ ---------
        If SSx = "3" Then RBtn3.Checked = True '------- НЕ _СИНИМИ сменами - для 3-х сменного графика
        If SSx = "4" Then RBtn4.Checked = True '------- НЕНАРЯДЫ СИНИМИ сменами - для 3-х сменного графика
        If Debil = "1" Then CBoxDebil.Checked = True Else CBoxDebil.Checked = False
        If Debil24 = "1" Then CBoxDebil24.Checked = True Else CBoxDebil24.Checked = False
        If T_G_P = "0" Then CBoxTabl.Checked = True Else CBoxTabl.Checked = False
        If setTAB = 0 Then CBoxTAB.Checked = True Else CBoxTAB.Checked = False '------- по умолчанию, "0"=сделать вкладку "табель"

        '****************** СКОЛЬКО Видимых столбцов
        If FD_KOL0 = 1 Then CheckBox1.CheckState = CheckState.Checked : NumUpDown1.Value = FD_KOL2 : NumUpDown1.Enabled = True
        ' ChecSHx2 sets the shift boxes from SHx. Their CheckStateChanged handlers then call
        ' ChecSHx, which derives SHx again from the new states.
        ChecSHx2()
        If setPBD = 1 Then CBoxPBD.Checked = True Else CBoxPBD.Checked = False
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' iICO is set to 1 before cmdICO and assProga run, and Panel1 is hidden afterwards.
        iICO = 1
        cmdICO()
        assProga()
        Me.Panel1.Visible = False
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Call write_base_ini()
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Call open_base_ini()
        ' Shows the first eleven iniB entries, indexes 0 to 10, right after open_base_ini fills
        ' them.
        MsgBox("s0=" & iniB(0) & vbLf & "s1=" & iniB(1) & vbLf & "s2=" & iniB(2) & vbLf & "s3=" & iniB(3) & vbLf & "s4=" & iniB(4) & vbLf & "s5=" & iniB(5) &
               vbLf & "s6=" & iniB(6) & vbLf & "s7=" & iniB(7) & vbLf & "s8=" & iniB(8) & vbLf & "s9=" & iniB(9) & vbLf & "s10=" & iniB(10) & vbLf)
    End Sub

    Private Sub ButtonX_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX.Click
        Me.Panel1.Visible = False
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        ' Shows Panel1 but keeps Button2 and Button3 hidden.
        Me.Panel1.Visible = True : Button2.Visible = False : Button3.Visible = False
    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        ' Toggles TSSL_massiv on Form2.
        If Form2.TSSL_massiv.Visible = True Then Form2.TSSL_massiv.Visible = False Else Form2.TSSL_massiv.Visible = True
    End Sub

    Sub tVno()
        Form2.TabShow(Form2.TabControl3, Form2.TabPage1, False)
    End Sub

    Sub tV()
        Form2.TabShow(Form2.TabControl3, Form2.TabPage1, True, 2)
    End Sub

    Private Sub CheckBox1_Click(sender As Object, e As System.EventArgs) Handles CheckBox1.Click
        If CheckBox1.CheckState = CheckState.Checked Then
            NumUpDown1.Enabled = True
        Else
            NumUpDown1.Enabled = False
        End If
    End Sub

    '-- отображение вкладки
    Sub TabShow(ByVal TabControl1 As TabControl, ByVal TabPageName As TabPage, ByVal ShowHide_True_False As Boolean, Optional ByVal Index As Integer = 0)
        ' A page is inserted only if it is absent and removed only if present, so repeated calls
        ' neither duplicate a page nor try to remove a missing one.
        If ShowHide_True_False = True Then
            If TabControl1.Contains(TabPageName) = False Then
                TabControl1.TabPages.Insert(Index, TabPageName)
            End If
        ElseIf ShowHide_True_False = False Then
            If TabControl1.Contains(TabPageName) = True Then
                TabControl1.TabPages.Remove(TabPageName)
            End If
        End If
    End Sub

    Private Sub CBoxSH1_CheckStateChanged(sender As Object, e As System.EventArgs) Handles CBoxSH1.CheckStateChanged
        ' A change to either shift box reruns ChecSHx, so SHx and the rbtnGTP pair follow every
        ' click.
        ChecSHx()
    End Sub

    Private Sub CBoxSH2_CheckStateChanged(sender As Object, e As System.EventArgs) Handles CBoxSH2.CheckStateChanged
        ChecSHx()
    End Sub

    Private Sub ChecSHx()
        ' If both boxes are off, CBoxSH1 is forced on. That fires CBoxSH1_CheckStateChanged, and
        ' the next line sets SHx to "1". The mapping is: only SH1 gives "1" with rbtnGTP disabled,
        ' only SH2 gives "2", and both give "0", the last two with rbtnGTP enabled.
        If CBoxSH1.Checked = False And CBoxSH2.Checked = False Then CBoxSH1.CheckState = System.Windows.Forms.CheckState.Checked : rbtnGTP1.Enabled = False : rbtnGTP2.Enabled = False
        If CBoxSH1.Checked = True And CBoxSH2.Checked = False Then SHx = "1" : rbtnGTP1.Enabled = False : rbtnGTP2.Enabled = False
        If CBoxSH1.Checked = False And CBoxSH2.Checked = True Then SHx = "2" : rbtnGTP1.Enabled = True : rbtnGTP2.Enabled = True
        If CBoxSH1.Checked = True And CBoxSH2.Checked = True Then SHx = "0" : rbtnGTP1.Enabled = True : rbtnGTP2.Enabled = True
    End Sub

    Private Sub ChecSHx2()
        ' Reverse of ChecSHx. Any SHx other than "0", "1" or "2" leaves both boxes untouched but
        ' still disables the rbtnGTP pair.
        If SHx = "1" Then CBoxSH1.CheckState = System.Windows.Forms.CheckState.Checked : CBoxSH2.CheckState = System.Windows.Forms.CheckState.Unchecked
        If SHx = "2" Then CBoxSH1.CheckState = System.Windows.Forms.CheckState.Unchecked : CBoxSH2.CheckState = System.Windows.Forms.CheckState.Checked
        If SHx = "0" Then CBoxSH1.CheckState = System.Windows.Forms.CheckState.Checked : CBoxSH2.CheckState = System.Windows.Forms.CheckState.Checked
        If SHx = "0" Or SHx = "2" Then rbtnGTP1.Enabled = True : rbtnGTP2.Enabled = True Else rbtnGTP1.Enabled = False : rbtnGTP2.Enabled = False
    End Sub

    Private Sub RBtn0_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RBtn0.CheckedChanged
        If RBtn0.Checked = True Then
            ' Gives SSx the current choice as soon as the radio changes. OK_Button_Click then sets
            ' it again from RBtn0 to RBtn4 before saving.
            SSx = 0 '------- НЕдать смены 
        End If
    End Sub

    Private Sub RBtn1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RBtn1.CheckedChanged
        If RBtn1.Checked = True Then
            SSx = 1 '------- Сделать Числом: 1, 2, 1, 2
        End If
    End Sub

    Private Sub RBtn2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RBtn2.CheckedChanged
        If RBtn2.Checked = True Then
            SSx = 2 '------- Сделать Бригадой: 1, 1, 2, 2 ------------ ---------
        End If
    End Sub
End Class
