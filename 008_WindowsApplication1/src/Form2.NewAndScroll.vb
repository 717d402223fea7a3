' Starts a new schedule, switches between edit and view modes, shows the mode indicator in the
' status strip, zooms the layout and builds the title from brigade and site fields. A new schedule
' either opens in a second process of the program or is rebuilt in this window by running the
' loaders in a fixed order. After that, undo and redo are cleared. Zoom moves the shared level MS0
' one step within 0 to 2 when Ctrl and the mouse wheel are used, and calls Aa to apply it. These
' handlers read and write form-level fields shared with the form's other parts.
Imports System.Data.OleDb
Imports System.Resources
Imports System.ComponentModel.ComponentResourceManager
Imports System.Threading
Imports System.Management

Partial Public Class Form2
    Inherits System.Windows.Forms.Form

    Private Sub cbtnNEW_Click(sender As Object, e As EventArgs) Handles Menu_New.Click, cbtnNEW.Click, cbtnNEWd.Click

        Dim sw As Stopwatch
        Dim ts As TimeSpan
        Dim i, j, YYear As Short
        Dim k As Integer


        ' The reply is kept as a Short and compared with vbYes, vbNo and vbCancel; Cancel leaves
        ' the window and its undo state untouched.
        YYear = MsgBox("Сейчас будет создан новый график!" & vbLf &
                        "ДА - Создать график в новом окне" & vbLf &
                    "НЕТ - Сздать график в этом окне, несохраненные данные будут утеряны",
                       vbYesNoCancel + vbExclamation, "Создание нового графика")
        If YYear = vbCancel Then

        Else
            If YYear = vbYes Then

                ' The "50-new" value is 1 only while Grafik+.exe is started from the program
                ' folder and during the 150 ms pause, then goes back to 0.
                PRO_RegS_A("50-new", 1)
                System.Diagnostics.Process.Start(My.Application.Info.DirectoryPath & "\Grafik+.exe")
                System.Threading.Thread.Sleep(150) ' ждем
                PRO_RegS_A("50-new", 0)
            End If
            If YYear = vbNo Then
                sw = New Stopwatch
                sw.Start()
                ProgressBar1.Visible = True
                ' pb1 holds the bar's maximum and each stage sets a fraction of it; with a maximum
                ' of 100 the bar goes 5, 10, 15, 20, 60, 70, 80, 90 and then 100.
                pb1 = ProgressBar1.Maximum


                Load_MyHoliday()
                ProgressBar1.Value = pb1 * 0.05
                Load_MyNHData()
                Load_MyFirstData()
                ProgressBar1.Value = pb1 * 0.1
                Open_BaseData()
                Load_TP()
                Open_My_TPT()
                ProgressBar1.Value = pb1 * 0.15
                ' NameTP is a shared field read by the calls that follow. It holds the .tdbx name
                ' for NULL_Grafic and Open_My_TPYear and is switched to the .tdbt name before
                ' SWrite_MyTPY, so moving these steps changes which name each call sees.
                NameTP = "MyYTPData.tdbx"
                NULL_Grafic()

                ' BD_U(1, 13) is converted with Int to give the upper bound; zero or less skips
                ' the loop. Each entry has its LRK value zeroed before Rasthet runs on it.
                For i = 1 To Int(BD_U(1, 13))
                    LRK(i) = 0
                    Rasthet(i)
                Next
                Open_My_TPYear()
                ProgressBar1.Value = pb1 * 0.2

                NameTP = "MyYTPDataT.tdbt"
                SWrite_MyTPY()
                ProgressBar1.Value = pb1 * 0.6
                DGV1_View()
                KomisTren()


                ' Only when AUTO_SM is the text "1": after auto_smena, each row j has view_1 run
                ' for every k from 1 to LearnMonth(intMonth), then is recomputed with Rasthet and
                ' refreshed with F_Load3.
                If AUTO_SM = "1" Then
                    auto_smena()
                    For j = 1 To Int(BD_U(1, 13))
                        For k = 1 To LearnMonth(intMonth)
                            view_1(j, k)
                        Next
                        Rasthet(j)
                        F_Load3(j)

                    Next
                End If

                Load_UU()

                NULL_ClipGr()

                NULL_GrTP()
                NULL_ClipGrTP()
                ProgressBar1.Value = pb1 * 0.7
                dgv1.ClearSelection()
                NameFiGrO = ""

                F_load()
                ProgressBar1.Value = pb1 * 0.8

                F_Load2()
                ProgressBar1.Value = pb1 * 0.9
                F_Load3(S)

                sog = 0


                DataGridView1.Rows.Clear()
                DataGridView2.Rows.Clear()
                ' The Табель grid holds its rows itself (no new-row line) and a click on the grid
                ' selects its row 0, so it is laid again for the new month.
                TABEL_V()
                ' The elapsed time of the rebuild is shown only when TSSL_massiv is visible.
                sw.Stop()
                Cursor = Cursors.Default

                If TSSL_massiv.Visible = True Then
                    TSSL_massiv.Text = sw.Elapsed.ToString

                End If

            End If
            ' Runs after Yes as well as No. The bar is set to its maximum and hidden, the counters
            ' cl, clDo and clReDo return to 0, and every undo and redo button and menu item is
            ' disabled with its idle image.
            ProgressBar1.Value = pb1
            ProgressBar1.Visible = False
            cl = 0
            clDo = 0
            clReDo = 0
            TSMIback2.Enabled = False
            TSMIdo.Enabled = False
            cbtnDO.Enabled = False
            cbtnDOd.Enabled = False
            cbtnRe.Enabled = False
            cbtnRed.Enabled = False
            cbtnDO.Image = My.Resources.o_do_01
            cbtnDOd.Image = My.Resources.o_do_01
            cbtnRe.Image = My.Resources.o_re_02
            cbtnRed.Image = My.Resources.o_re_02
            cbtnRe2.Enabled = False
            cbtnRe2d.Enabled = False
            cbtnRe2.Image = My.Resources.q5_32_4
            cbtnRe2d.Image = My.Resources.q5_32_4
            cbtnDO2.Enabled = False
            cbtnDO2d.Enabled = False
            cbtnDO2.Image = My.Resources.q5_32_4
            cbtnDO2d.Image = My.Resources.q5_32_4
        End If
    End Sub

    Private Sub TSMI_EE_Click(sender As Object, e As EventArgs) Handles TSMI_EE.Click

        ' EE and EV work as a pair: the clicked item is checked, EDIT_VIEW gets 1 here and 0 in
        ' TSMI_EV_Click, and then the other item is unchecked.
        TSMI_EE.CheckState = CheckState.Checked
        EDIT_VIEW(1)
        TSMI_EV.CheckState = CheckState.Unchecked

    End Sub

    Private Sub TSMI_EV_Click(sender As Object, e As EventArgs) Handles TSMI_EV.Click

        TSMI_EV.CheckState = CheckState.Checked
        EDIT_VIEW(0)
        TSMI_EE.CheckState = CheckState.Unchecked
    End Sub

    Private Sub TSSL_TK_MouseUp(sender As Object, e As MouseEventArgs) Handles TSSL_TK.MouseUp
        MsgBox(KZstring & vbLf & KZstring2, MsgBoxStyle.Information, "Информация")

    End Sub

    Private Sub TSSL_TK_MouseLeave(sender As Object, e As EventArgs) Handles TSSL_TK.MouseLeave
        TSSL_TK.BackColor = Color.Transparent

    End Sub

    Private Sub TSSL_TK_MouseHover(sender As Object, e As EventArgs) Handles TSSL_TK.MouseHover
        TSSL_TK.BackColor = Color.Gray
        ' Later checks override earlier ones, so KZoffD = 2 wins over KZoff2 = 2, which wins over
        ' KZoff = 1. With all three at zero the text is режим 1; any other mix, such as KZoff2 = 1
        ' alone, keeps the previous tooltip.
        If KZoff = 1 Then

            TSSL_TK.ToolTipText = "режим 4"
        End If

        If KZoff2 > 0 Then
            If KZoff2 = 2 Then
                TSSL_TK.ToolTipText = "режим 3"
            End If
        End If
        If KZoffD > 0 Then
            If KZoffD = 2 Then
                TSSL_TK.ToolTipText = "режим 2"

            End If
        End If
        If KZoff = 0 And KZoff2 = 0 And KZoffD = 0 Then

            TSSL_TK.ToolTipText = "режим 1"
        End If

    End Sub

    ''' <summary>
    ''' Steps MS0 down by one. From 2 to 1 the slider thumb moves to 53 (100%), and from 1 to 0 it
    ''' moves to 5 (80%). At 0 nothing changes but Aa still runs, and a negative MS0 returns at
    ''' once. Exceptions are swallowed.
    ''' </summary>
    Private Sub Scroll_Down() ' СлайдерВниз
        Try
            If MS0 < 0 Then

                Exit Sub
            End If
            ' The Exit Sub and the Else keep each call to a single step, so 2 does not fall
            ' through to 0.
            If MS0 = 2 Then
                MS0 -= 1
                TrBarT.Left = 53
                ToolTip1.SetToolTip(TrBarPanel, "Масштаб 100%")
                Aa()
                Exit Sub
            Else
                If MS0 = 1 Then
                    MS0 -= 1
                    TrBarT.Left = 5
                    ToolTip1.SetToolTip(TrBarPanel, "Масштаб 80%")
                End If
            End If
            Aa()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Steps MS0 up by one only when the form is wide enough: 0 to 1 needs Width above 1275, and 1
    ''' to 2 needs Width above 1540. A narrower form keeps the level, but Aa still runs. At 2 or
    ''' above it returns at once; exceptions are swallowed.
    ''' </summary>
    Private Sub Scroll_UP()

        Try
            If MS0 >= 2 Then
                Exit Sub
            End If
            If MS0 = 0 Then
                If Me.Width > 1275 Then
                    MS0 += 1
                    TrBarT.Left = 53
                    ToolTip1.SetToolTip(TrBarPanel, "Масштаб 100%")
                    Aa()
                    ' Returning here stops the MS0 = 1 test below from taking a second step in the
                    ' same call.
                    Exit Sub
                End If
            End If
            If MS0 = 1 Then
                If Me.Width > 1540 Then

                    MS0 += 1
                    TrBarT.Left = 100
                    ToolTip1.SetToolTip(TrBarPanel, "Масштаб 120%")

                End If
            End If
            Aa()
        Catch ex As Exception
        End Try

    End Sub

    Private Sub Form1_Base_MouseWheel(sender As Object, e As MouseEventArgs) Handles Me.MouseWheel
        Dim vel As Integer
        ' Only the sign of vel is used. One notch up with Delta 120 and three lines per notch
        ' gives 120 * 3 / 60 = 6, so Scroll_UP runs; a notch down gives -6 and Scroll_Down.
        ' Without Ctrl held the wheel does nothing here.
        vel = e.Delta * SystemInformation.MouseWheelScrollLines / 60
        Dim test(255) As Byte
        Call GetKeyboardState(test(0))


        If My.Computer.Keyboard.CtrlKeyDown Then
            If vel > 0 Then
                Scroll_UP()
            Else
                Scroll_Down()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Sets TSLBrg from FD_NBr, FD_NaB, BD_U(1, 11) and BD_U(1, 12). Each test matches one empty or
    ''' non-empty pattern of the four, so at most one fires, and the № sign appears only beside a
    ''' present number. Eleven of the sixteen patterns are handled. In the other five, such as only
    ''' FD_NaB set, the label keeps its earlier text.
    ''' </summary>
    Sub NameU()
        If FD_NBr <> "" And FD_NaB <> "" And BD_U(1, 11) <> "" And BD_U(1, 12) <> "" Then

            TSLBrg.Text = "Бригада №" & FD_NBr & " " & FD_NaB & " Участок №" & BD_U(1, 11) & " " & BD_U(1, 12)
        End If
        If FD_NBr <> "" And FD_NaB <> "" And BD_U(1, 11) <> "" And BD_U(1, 12) = "" Then

            TSLBrg.Text = "Бригада №" & FD_NBr & " " & FD_NaB & " Участок №" & BD_U(1, 11)
        End If
        If FD_NBr <> "" And FD_NaB <> "" And BD_U(1, 11) = "" And BD_U(1, 12) <> "" Then

            TSLBrg.Text = "Бригада №" & FD_NBr & " " & FD_NaB & " Участок " & BD_U(1, 12)
        End If
        If FD_NBr <> "" And FD_NaB = "" And BD_U(1, 11) <> "" And BD_U(1, 12) <> "" Then

            TSLBrg.Text = "Бригада №" & FD_NBr & " Участок №" & BD_U(1, 11) & " " & BD_U(1, 12)
        End If
        If FD_NBr = "" And FD_NaB <> "" And BD_U(1, 11) <> "" And BD_U(1, 12) <> "" Then

            TSLBrg.Text = "Бригада " & FD_NaB & " Участок №" & BD_U(1, 11) & " " & BD_U(1, 12)
        End If
        If FD_NBr = "" And FD_NaB = "" And BD_U(1, 11) = "" And BD_U(1, 12) <> "" Then

            TSLBrg.Text = " Участок " & BD_U(1, 12)
        End If
        If FD_NBr = "" And FD_NaB = "" And BD_U(1, 11) <> "" And BD_U(1, 12) <> "" Then

            TSLBrg.Text = " Участок №" & BD_U(1, 11) & " " & BD_U(1, 12)
        End If
        If FD_NBr <> "" And FD_NaB <> "" And BD_U(1, 11) = "" And BD_U(1, 12) = "" Then

            TSLBrg.Text = "Бригада №" & FD_NBr & " " & FD_NaB
        End If
        If FD_NBr <> "" And FD_NaB = "" And BD_U(1, 11) = "" And BD_U(1, 12) = "" Then

            TSLBrg.Text = "Бригада №" & FD_NBr
        End If
        If FD_NBr = "" And FD_NaB = "" And BD_U(1, 11) = "" And BD_U(1, 12) = "" Then

            TSLBrg.Text = "Бригада"
        End If
        If FD_NBr <> "" And FD_NaB = "" And BD_U(1, 11) = "" And BD_U(1, 12) <> "" Then

            TSLBrg.Text = "Бригада №" & FD_NBr & " Участок " & BD_U(1, 12)
        End If

        ' The title and NameMe are refreshed from the label even when no test matched. For
        ' example, FD_NBr "7" with the rest empty gives "Бригада №7", and the title "Бригада №7 -
        ' GRAFIK+  " followed by meTxt.
        Text = TSLBrg.Text & " - GRAFIK+  " & meTxt
        NameMe = TSLBrg.Text

    End Sub

End Class
