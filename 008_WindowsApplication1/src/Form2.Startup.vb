' Startup for Form2: starT reads each saved setting through PRO_Reg_A, stores it in a shared field
' and mirrors it onto the matching checkbox, radio button or menu item, then loads the data files
' and, if the settings ask for it, an initial .grfx file. The work is split into six stages, each
' shown on SplashScreen1 with a caption and a percentage. Order matters because the loaders talk
' through shared fields: NameTP and NameFiGr must be set just before Open_My_TPYear, SWrite_MyTPY
' or Open_MyGRAFIC2 runs. The settings read early (newOFold, zGR, chBYTP, FPathZ) decide what is
' loaded at the end.
Option Explicit On
Option Strict On

Imports System.IO
Imports System.Runtime.InteropServices
Imports Microsoft.Win32
Imports System.Security.Permissions
Imports System.Threading


Partial Public Class Form2
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' These four checkboxes (graphic, plan, RJ, year plan) are set together from the single code
    ''' in iniB(3), not each from its own setting.
    ''' </summary>
    Friend WithEvents cbtnboxFGrafik As System.Windows.Forms.CheckBox
    Friend WithEvents cbtnboxFRJ As System.Windows.Forms.CheckBox
    Friend WithEvents cbtnboxFPlan As System.Windows.Forms.CheckBox
    Friend WithEvents cbtnboxFO As System.Windows.Forms.CheckBox
    Friend WithEvents cbtnboxFYearPlan As System.Windows.Forms.CheckBox
    Friend WithEvents cbtnSV1 As System.Windows.Forms.CheckBox
    Friend WithEvents cbtnboxNSmena As System.Windows.Forms.CheckBox
    Friend WithEvents cbtnboxEdit As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' The COLOR menu items are checked from the theme number TcGR; nothing here unchecks the
    ''' others.
    ''' </summary>
    Friend WithEvents tsmiCOLOR1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiCOLOR3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiCOLOR2 As System.Windows.Forms.ToolStripMenuItem

    ''' <summary>
    ''' Runs on the UI thread while the splash screen is up. CShort, CInt and CDbl throw on text
    ''' that is not numeric, so a bad stored value stops starT at that point and every later stage
    ''' is skipped.
    ''' </summary>
    Private Sub starT()
        ' Sends message &H410 with wParam 1 to the progress bar's native window; reading Handle
        ' creates that window if it does not exist yet.
        Call SendMessage(ProgressBar1.Handle, &H410, 1, 0)
        ' The cast needs the application's splash screen to be a SplashScreen1; all UpdateProgress
        ' calls below go to it.
        With CType(My.Application.SplashScreen, SplashScreen1)
            Dim arr() As String = {"Загрузка данных.", _
                        "Загрузка настроек..", _
                        "Загрузка настроек..", _
                        "Применение настроек...", _
                        "Запуск..", _
                        "Запуск..."}
            '1
            Dim arraIndex As Integer = 0
            ' arraIndex stays 0, so stage k shows arr(k-1) and CInt(k/6*100): 17, 33, 50, 67, 83
            ' and 100 for k = 1 to 6.
            .UpdateProgress(arr(arraIndex), CInt((1 / arr.Length) * 100))

            PRO()
            cmdICO()
            assProga()

            '2
            .UpdateProgress(arr(arraIndex + 1), CInt((2 / arr.Length) * 100))
            ' The Sleep calls add 100+50+50+50+10 = 260 ms to startup in total.
            Threading.Thread.Sleep(100)
            ' Used only at the end: a value of 1 skips loading any .grfx file.
            newOFold = CShort(PRO_Reg_A("50-new"))


            ' Fixed at 0 here, whatever the stored settings say.
            iICO = 0 '0 - один файл - одно приложение(общий файл!!!) 1- один файл - одно приложение для всех, 2- для одного

            ' 1 selects rbtnTekMonth, 0 rbtnNo, 2 rbtnLastSave; any other value selects none and
            ' later loads nothing and leaves sog unchanged.
            zGR = CShort(PRO_Reg_A("10-загрузка графика")) '1 последний месяц, 0 не загружать, 2 последнее сохранение
            If zGR = 1 Then
                rbtnTekMonth.Checked = True
            End If
            If zGR = 0 Then
                rbtnNo.Checked = True
            End If
            If zGR = 2 Then
                rbtnLastSave.Checked = True
            End If

            ' Any nonzero value checks the box, not only 1.
            avTP = CShort(PRO_Reg_A("11-авт.смена шаблонов")) 'Автоматическая смена за 10 дней конца месяца на шаблон конца и начала: 0 - не нужно:1-нужно 0 - по умолчанию
            If avTP = 0 Then
                cbtnboxATP.CheckState = CheckState.Unchecked
            Else
                cbtnboxATP.CheckState = CheckState.Checked
            End If

            ' Only exactly 1 checks cbtnboxVid1.
            iVID2 = CShort(PRO_Reg_A("12-при загрузке:только график"))
            If iVID2 = 1 Then
                cbtnboxVid1.Checked = True
            Else
                cbtnboxVid1.Checked = False
            End If


            ' These three values together choose one of four check modes, shown as radio buttons
            ' and as the texts KZstring and KZstring2.
            KZoff = CShort(PRO_Reg_A("13-авт.проверка Т.К."))
            KZoff2 = CShort(PRO_Reg_A("14-продолж.между сменами Т.К."))
            KZoffD = CShort(PRO_Reg_A("15-продолж.между дневными сменами Т.К."))

            ' The blocks run in order and later ones overwrite KZstring and KZstring2. For
            ' example, KZoff=1 with KZoffD=2 ends with the mode 2 text and the "also excluded"
            ' day-shift text, although rbtnTKd_NO was checked first.
            If KZoff = 1 Then
                KZstring = "Исключена автоматическая проверка трудового кодекса  (режим 4)" + Chr(10) + "КАТЕГОРИЧЕСКИ НЕ РЕКОМЕНДУЕТСЯ!"
                KZstring2 = "Дополнительная проверка двойной продолжительности между сменами ВКЛЮЧЕНА"
                rbtnTKd_NO.Checked = True
            End If
            ' The companion checkbox is enabled only when its mode is active; the value 2 checks
            ' it, and any other positive value leaves it unchecked.
            If KZoff2 > 0 Then
                rbtnTKd_S.Checked = True
                KZstring = "Исключена автоматическая проверка двойной продолжительности между сменами (режим 3)"

                cbtnboxTKd_S.Enabled = True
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

            ' Strict mode 1 applies only when all three values are zero; a negative value leaves
            ' KZstring as it was.
            If KZoff = 0 And KZoff2 = 0 And KZoffD = 0 Then
                KZstring = "Включена автоматическая и дополнительная проверка трудового кодекса в строгом режиме (режим 1)"
                KZstring2 = ""
                rbtnTKd_A.Checked = True
            End If

            ' 0 to 3 check tsmiCOLOR1 to tsmiCOLOR4 in that order, so 1 checks tsmiCOLOR2 and 2
            ' checks tsmiCOLOR3; other values check no item.
            TcGR = CShort(PRO_Reg_A("16-тема")) '0 - blue(оригинал),1-темно серый, 2-темно синий 3 темно зеленый

            If TcGR = 0 Then
                tsmiCOLOR1.Checked = True
            End If
            If TcGR = 1 Then
                tsmiCOLOR2.Checked = True
            End If
            If TcGR = 2 Then
                tsmiCOLOR3.Checked = True
            End If
            If TcGR = 3 Then
                tsmiCOLOR4.Checked = True
            End If


            ' Only exactly 1 checks cbtnboxNSmena.
            setOB = CInt(PRO_Reg_A("17-неполная смена без обеда")) '0 - нет - 1 да(при печати расчетного листка 30 числа будет идти на следующий месяц;

            If setOB = 1 Then
                cbtnboxNSmena.CheckState = CheckState.Checked
            Else
                cbtnboxNSmena.CheckState = CheckState.Unchecked
            End If

            ' Both values are only stored here; no control reflects them.
            setTAB = CInt(PRO_Reg_A("19-табель"))
            setPBD = CInt(PRO_Reg_A("43-панель быстрого доступа"))

            ' Three of the possible values have an image: 0 is unchecked with svi1, 1 checked with
            ' svi2, 4 indeterminate with svi3; 2, 3 or others leave the button as designed.
            PrtE = CShort(PRO_Reg_A("18-буква Е"))

            If PrtE = 0 Then 'счет рабочих дней
                cbtnSV1.CheckState = CheckState.Unchecked
                cbtnSV1.Image = My.Resources.Resources.svi1
            End If
            If PrtE = 1 Then 'иначе
                cbtnSV1.CheckState = CheckState.Checked
                cbtnSV1.Image = My.Resources.Resources.svi2
            End If
            If PrtE = 4 Then
                cbtnSV1.CheckState = CheckState.Indeterminate
                cbtnSV1.Image = My.Resources.Resources.svi3
            End If


            ' 1 checks cbtnboxEdit; any other number leaves it unchecked.
            iChoice = CShort(PRO_Reg_A("23-edit/view")) '1 -Edit , 0 - View
            If iChoice = 1 Then
                cbtnboxEdit.CheckState = CheckState.Checked
            Else
                cbtnboxEdit.CheckState = CheckState.Unchecked
            End If

            ' Kept as a string and compared with "1" exactly, so " 1" or "01" leave the box
            ' unchecked.
            AUTO_SM = PRO_Reg_A("42-автоустановка смены")
            If AUTO_SM = "1" Then
                cbtnboxAUTOSM.CheckState = CheckState.Checked
            Else
                cbtnboxAUTOSM.CheckState = CheckState.Unchecked
            End If

            ' chTmp is only stored; chBYTP is read again at the end to decide whether SWrite_MyTPY
            ' follows each graph load.
            chTmp = CShort(PRO_Reg_A("24-шаблон ТП из графика"))

            chBYTP = CShort(PRO_Reg_A("25-базовый ТП из графика")) '- 1 загрузка обновления базового ТП при загрузке графика - 0 не обновлять базовый ТП при загрузке графика

            ' The stored code picks one combination of the four OFFICE print checkboxes rather
            ' than acting as bit flags.
            iniB(3) = PRO_Reg_A("26-при печати (OFFICE)")


            ' "0" clears all four, "1" to "4" check one each, "5" to "10" check pairs, "11" to
            ' "14" check three, and "15" checks all. For example, "7" checks graphic and year
            ' plan. Any other text leaves the boxes as designed.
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

            ' Only "1" and "0" change the box; any other stored text leaves it as designed.
            FO = PRO_Reg_A("27-при печати отчета (OFFICE)")
            If FO = "1" Then
                cbtnboxFO.Checked = True
            End If
            If FO = "0" Then
                cbtnboxFO.Checked = False
            End If

            ' Converted with CDbl, so "0" and "0.0" both select rbtnFull; an empty or non-numeric
            ' value throws.
            PO = PRO_Reg_A("25-формат при печати техпроцесса (OFFICE)")
            If CDbl(PO) = 0 Then
                rbtnFull.Checked = True
            End If
            If CDbl(PO) = 1 Then
                rbtnOptima.Checked = True
            End If


            ' Only 1 checks the scale box.
            MS0 = CShort(PRO_Reg_A("30-масштаб"))
            If MS0 = 1 Then
                cbtnboxM.CheckState = CheckState.Checked
            Else
                cbtnboxM.CheckState = CheckState.Unchecked
            End If


            ' Both values are only stored for use elsewhere.
            FD_KOL0 = CShort(PRO_Reg_A("40-kol-y/n")) '0 - not written // 1 -v tablize otkritogo grafika  (bit)
            FD_KOL2 = CShort(PRO_Reg_A("41-kol"))

            ' Each key is read twice, first for the value and then to test for empty text, which
            ' is replaced by "0". YtpP and gtP get no such default and can stay empty.
            txtRJ = PRO_Reg_A("60-вид ШУ-ВР")
            If PRO_Reg_A("60-вид ШУ-ВР") = "" Then txtRJ = "0"
            OaRJ = PRO_Reg_A("61-вид2 ШУ-ВР")
            If PRO_Reg_A("61-вид2 ШУ-ВР") = "" Then OaRJ = "0"
            YtpP = PRO_Reg_A("62-вид3 гТП")
            gtP = PRO_Reg_A("63-вид4 г-т")
            SHx = PRO_Reg_A("64-вид5 гr-т")
            If PRO_Reg_A("64-вид5 гr-т") = "" Then SHx = "0"
            SSx = PRO_Reg_A("65-вид6 смен")
            If PRO_Reg_A("65-вид6 смен") = "" Then SSx = "0"
            Debil = PRO_Reg_A("66-вид плохой")
            If PRO_Reg_A("66-вид плохой") = "" Then Debil = "0"
            Debil24 = PRO_Reg_A("67-вид /24")
            If PRO_Reg_A("67-вид /24") = "" Then Debil24 = "0"
            T_G_P = PRO_Reg_A("68-вид /таблПОДграфиком")
            If PRO_Reg_A("68-вид /таблПОДграфиком") = "" Then T_G_P = "0"

            ' Stored only; the conversion throws if the value is empty.
            pOKs1s = CShort(PRO_Reg_A("70-печать осмотров комис под графиком автоматически"))

            '3
            .UpdateProgress(arr(arraIndex + 2), CInt((3 / arr.Length) * 100))
            Threading.Thread.Sleep(50)
            ' Stage 3 loads the base data; the five Load_ calls run in a fixed sequence before
            ' Open_BaseData.
            Load_DISTo()


            Load_MyFirstData()
            Load_MyHoliday()
            Load_DefaultHoliday()
            '4
            .UpdateProgress(arr(arraIndex + 3), CInt((4 / arr.Length) * 100))
            Threading.Thread.Sleep(50)
            Load_MyNHData()
            Open_BaseData()

            ' After Load_TP, each optional year file in GData is opened in turn by setting NameTP
            ' and then calling Open_My_TPYear.
            Load_TP()
            Dim i As Integer
            ' Str puts a leading space before positive numbers, hence Trim: i = 1 gives
            ' "32YTPData.tdbx" and i = 8 gives "39YTPData.tdbx". Missing files are skipped without
            ' error.
            For i = 1 To 8
                If System.IO.File.Exists(My.Application.Info.DirectoryPath & "\GData\" & Trim(Str(31 + i)) & "YTPData.tdbx") Then

                    NameTP = Trim(Str(31 + i)) & "YTPData.tdbx"
                    Open_My_TPYear()
                End If
            Next i

            '5
            .UpdateProgress(arr(arraIndex + 4), CInt((5 / arr.Length) * 100))
            Threading.Thread.Sleep(50)
            ' MyYTPData.tdbx is opened after the numbered files. NameTP is then switched to the
            ' .tdbt name, which SWrite_MyTPY uses.
            NameTP = "MyYTPData.tdbx"
            Open_My_TPYear()
            NameTP = "MyYTPDataT.tdbt"
            SWrite_MyTPY()

            Load_UU()
            Open_My_TPT()

            Load_Gr_ini()
            open_km_tr()


            ' Slot 0 of MET_Tb holds the placeholder text for an empty value.
            MET_Tb(0) = "< пустое значение >"

            ' The current month and year are kept both as text and as UShort.
            strMonth = Now.Month.ToString
            intMonth = CType(Now.Month, UShort)
            strYear = Now.Year.ToString
            intYear = CType(Now.Year, UShort)

            ' newOFold = 1 means start with an empty file: no .grfx is opened and sog stays as it
            ' was.
            If newOFold = 1 Then 'пустой файл
            Else

                ' A non-empty FPathZ takes priority over the zGR choice and is opened as given.
                If FPathZ <> "" Then
                    NameFiGr = FPathZ
                    Open_MyGRAFIC2()
                    If chBYTP = 1 Then
                        NameTP = "MyYTPDataT.tdbt"
                        SWrite_MyTPY()
                    End If
                Else
                    If zGR = 1 Then
                        ' Builds <app folder>\графики\<year>-<full month name>-<BD_U(1,12)>.grfx
                        ' from the current date. MonthName with False returns the full,
                        ' culture-dependent name, so the file must be named in the same culture.
                        NameFiGr = My.Application.Info.DirectoryPath & "\графики\" & Trim(Str(DateAndTime.Year(Now))) & "-" & Trim(MonthName(Month(Now), False)) & "-" & BD_U(1, 12) & ".grfx"

                        ' sog is set before Open_MyGRAFIC2 runs; the existing note gives 1 for
                        ' loading the file and 0 for the check output.
                        sog = 1 'грузить файл с графиком, 0 - контрольный вывод в таблицу и файл 3333

                        Open_MyGRAFIC2()
                        If chBYTP = 1 Then
                            NameTP = "MyYTPDataT.tdbt"
                            SWrite_MyTPY()
                        End If
                    End If
                    ' zGR = 0 opens nothing and only sets sog to 0.
                    If zGR = 0 Then
                        sog = 0
                    End If
                    ' Reopens the path saved under the "20-" key; nothing here checks that it is
                    ' still there.
                    If zGR = 2 Then
                        NameFiGr = PRO_Reg_A("20-последний гр.")
                        sog = 1
                        Open_MyGRAFIC2()
                        If chBYTP = 1 Then
                            NameTP = "MyYTPDataT.tdbt"
                            SWrite_MyTPY()
                        End If
                    End If
                End If
            End If

            ' Whatever intMonth holds after the loading branch is replaced by the number in
            ' strMonth.
            intMonth = CType(Val(strMonth), UShort)

            ' Maps a one-letter code to a description; each text ends in " + ". Add rejects a key
            ' that is already present, so these keys must not be in dict yet.
            dict.Add("К", "Комиссионный осмотр стрелок + ")
            dict.Add("В", "кВартальный осмотр стрелок + ")
            dict.Add("Т", "Тренировочные с ДСЦП + ")
            dict.Add("П", "Промывка кабельного коллектора + ")
            dict.Add("О", "комиссионный Осмотр кабельного коллектора + ")
            dict.Add("А", "транспортировка Аппаратуры + ")

            '6
            .UpdateProgress(arr(arraIndex + 5), CInt((6 / arr.Length) * 100))
            ' Stage 6 reports 100 percent; the splash screen is not closed here.
            Threading.Thread.Sleep(10)
        End With

    End Sub

End Class
