' Fills a worker-details form from shared tables. F_load fills the TSCB_KU combo box from RUTPTmp
' and BD_RU and shows the FD_NH value for the current year and month. F_Load2 copies row S of
' BD_RU into labels and loads the photo named by that row. menuSM_OB labels the shift-end menu
' items with hours taken from column 23 of a given row. F_Load2 and menuSM_OB turn column 23 into
' lunch minutes with the same formula. Each method catches its own errors and writes them through
' Logi with a timestamp; F_load and F_Load2 also show them in a message box.
Imports System.IO

Partial Public Class Form2
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each value is the span in hours from 8:00 to the item's end time, minus OB of column 23.
    ''' 13:42 is 5.7 hours after 8:00, so if OB returned 1 that item would read 4.7.
    ''' </summary>
    Sub menuSM_OB(ByVal s As Short)
        Dim m3, m2, m1 As Single, i, j As Integer
        Dim arr(5, 8) As Single
        m3 = 0.1 : m1 = 6.0 : m2 = 1.0
        Try
            ' Lunch minutes from column 23: a value of 2 gives ((2+3)*0.1+0.1)*60 = 36. Empty text
            ' reads as 0 through Val, which gives 24.
            Dim n As String = Str(((Val(BD_RU(s, 23)) + 3) * 0.1 + 0.1) * 60)
            Me.ToolStripMenuItem13.Text = "Смены с неполным часом, обед " + n + " мин."
            Dim fh06, fh12, fh18 As Single
            ' The 13:xx items lie outside the table below, so their three values are written out:
            ' 5.7, 5.8 and 5.9 hours are 8:00 to 13:42, 13:48 and 13:54.
            fh06 = 5.7 - OB(Val(BD_RU(s, 23)))
            fh12 = 5.8 - OB(Val(BD_RU(s, 23)))
            fh18 = 5.9 - OB(Val(BD_RU(s, 23)))
            Me.tsmi8_13_.Text = "8-13... (от " + Trim(Str(fh06)) + " до " + Trim(Str(fh18)) + ")" + " часа"
            Me.tsmi13_42.Text = "8-13:42 (" + Trim(Str(fh06)) + ")"
            Me.tsmi13_48.Text = "8-13:48 (" + Trim(Str(fh12)) + ")"
            Me.tsmi13_54.Text = "8-13:54 (" + Trim(Str(fh18)) + ")"
            ' Row i covers end hour 14+i and column j covers end minute 6*(j+1), so m1+m3 is that
            ' span in hours. For example, arr(2,3) = 8.4 - OB for 8-16:24.
            For i = 0 To 5
                For j = 0 To 8
                    arr(i, j) = m1 + m3 - OB(Val(BD_RU(s, 23)))
                    m3 = m3 + 0.1
                Next
                ' m3 restarts at 0.1 for each row, while m1 moves to the next whole hour.
                m1 = m1 + 1 : m3 = 0.1
            Next
            ' Parent items show the row's first and last values trimmed. Str puts a leading space
            ' before non-negative numbers, and the child items below keep that space inside the
            ' parentheses.
            Me.tsmi8_14_5.Text = "8-14... (от " + Trim(Str(arr(0, 0))) + " до " + Trim(Str(arr(0, 8))) + ")" + " часа"
            Me.tsmi14_1.Text = "8-14:06 (" + Str(arr(0, 0)) + ")"
            Me.tsmi14_2.Text = "8-14:12 (" + Str(arr(0, 1)) + ")"
            Me.tsmi14_3.Text = "8-14:18 (" + Str(arr(0, 2)) + ")"
            Me.tsmi14_4.Text = "8-14:24 (" + Str(arr(0, 3)) + ")"
            Me.tsmi14_5.Text = "8-14:30 (" + Str(arr(0, 4)) + ")"
            Me.tsmi14_6.Text = "8-14:36 (" + Str(arr(0, 5)) + ")"
            Me.tsmi14_7.Text = "8-14:42 (" + Str(arr(0, 6)) + ")"
            Me.tsmi14_8.Text = "8-14:48 (" + Str(arr(0, 7)) + ")"
            Me.tsmi14_9.Text = "8-14:54 (" + Str(arr(0, 8)) + ")"
            Me.tsmi8_15_.Text = "8-15... (от " + Trim(Str(arr(1, 0))) + " до " + Trim(Str(arr(1, 8))) + ")" + " часа"
            Me.tsmi15_1.Text = "8-15:06 (" + Str(arr(1, 0)) + ")"
            Me.tsmi15_2.Text = "8-15:12 (" + Str(arr(1, 1)) + ")"
            Me.tsmi15_3.Text = "8-15:18 (" + Str(arr(1, 2)) + ")"
            Me.tsmi15_4.Text = "8-15:24 (" + Str(arr(1, 3)) + ")"
            Me.tsmi15_5.Text = "8-15:30 (" + Str(arr(1, 4)) + ")"
            Me.tsmi15_6.Text = "8-15:36 (" + Str(arr(1, 5)) + ")"
            Me.tsmi15_7.Text = "8-15:42 (" + Str(arr(1, 6)) + ")"
            Me.tsmi15_8.Text = "8-15:48 (" + Str(arr(1, 7)) + ")"
            Me.tsmi15_9.Text = "8-15:54 (" + Str(arr(1, 8)) + ")"
            Me.tsmi8_16_.Text = "8-16... (от " + Trim(Str(arr(2, 0))) + " до " + Trim(Str(arr(2, 8))) + ")" + " часа"
            Me.tsmi16_1.Text = "8-16:06 (" + Str(arr(2, 0)) + ")"
            Me.tsmi16_2.Text = "8-16:12 (" + Str(arr(2, 1)) + ")"
            Me.tsmi16_3.Text = "8-16:18 (" + Str(arr(2, 2)) + ")"
            Me.tsmi16_4.Text = "8-16:24 (" + Str(arr(2, 3)) + ")"
            Me.tsmi16_5.Text = "8-16:30 (" + Str(arr(2, 4)) + ")"
            Me.tsmi16_6.Text = "8-16:36 (" + Str(arr(2, 5)) + ")"
            Me.tsmi16_7.Text = "8-16:42 (" + Str(arr(2, 6)) + ")"
            Me.tsmi16_8.Text = "8-16:48 (" + Str(arr(2, 7)) + ")"
            Me.tsmi16_9.Text = "8-16:54 (" + Str(arr(2, 8)) + ")"
            Me.tsmi8_17_.Text = "8-17... (от " + Trim(Str(arr(3, 0))) + " до " + Trim(Str(arr(3, 8))) + ")" + " часа"
            Me.tsmi17_1.Text = "8-17:06 (" + Str(arr(3, 0)) + ")"
            Me.tsmi17_2.Text = "8-17:12 (" + Str(arr(3, 1)) + ")"
            Me.tsmi17_3.Text = "8-17:18 (" + Str(arr(3, 2)) + ")"
            Me.tsmi17_4.Text = "8-17:24 (" + Str(arr(3, 3)) + ")"
            Me.tsmi17_5.Text = "8-17:30 (" + Str(arr(3, 4)) + ")"
            Me.tsmi17_6.Text = "8-17:36 (" + Str(arr(3, 5)) + ")"
            Me.tsmi17_7.Text = "8-17:42 (" + Str(arr(3, 6)) + ")"
            Me.tsmi17_8.Text = "8-17:48 (" + Str(arr(3, 7)) + ")"
            Me.tsmi17_9.Text = "8-17:54 (" + Str(arr(3, 8)) + ")"
            Me.tsmi8_18_.Text = "8-18... (от " + Trim(Str(arr(4, 0))) + " до " + Trim(Str(arr(4, 8))) + ")" + " часа"
            Me.tsmi18_1.Text = "8-18:06 (" + Str(arr(4, 0)) + ")"
            Me.tsmi18_2.Text = "8-18:12 (" + Str(arr(4, 1)) + ")"
            Me.tsmi18_3.Text = "8-18:18 (" + Str(arr(4, 2)) + ")"
            Me.tsmi18_4.Text = "8-18:24 (" + Str(arr(4, 3)) + ")"
            Me.tsmi18_5.Text = "8-18:30 (" + Str(arr(4, 4)) + ")"
            Me.tsmi18_6.Text = "8-18:36 (" + Str(arr(4, 5)) + ")"
            Me.tsmi18_7.Text = "8-18:42 (" + Str(arr(4, 6)) + ")"
            Me.tsmi18_8.Text = "8-18:48 (" + Str(arr(4, 7)) + ")"
            Me.tsmi18_9.Text = "8-18:54 (" + Str(arr(4, 8)) + ")"
            Me.tsmi8_19_.Text = "8-19... (от " + Trim(Str(arr(5, 0))) + " до " + Trim(Str(arr(5, 8))) + ")" + " часа"
            Me.tsmi19_1.Text = "8-19:06 (" + Str(arr(5, 0)) + ")"
            Me.tsmi19_2.Text = "8-19:12 (" + Str(arr(5, 1)) + ")"
            Me.tsmi19_3.Text = "8-19:18 (" + Str(arr(5, 2)) + ")"
            Me.tsmi19_4.Text = "8-19:24 (" + Str(arr(5, 3)) + ")"
            Me.tsmi19_5.Text = "8-19:30 (" + Str(arr(5, 4)) + ")"
            Me.tsmi19_6.Text = "8-19:36 (" + Str(arr(5, 5)) + ")"
            Me.tsmi19_7.Text = "8-19:42 (" + Str(arr(5, 6)) + ")"
            Me.tsmi19_8.Text = "8-19:48 (" + Str(arr(5, 7)) + ")"
            Me.tsmi19_9.Text = "8-19:54 (" + Str(arr(5, 8)) + ")"

        Catch ex As Exception
            ' Failures are only logged. Items already set keep their new text and the rest keep
            ' their old text.
            Logi("Событие: " + Format(Now, "yyyy-MM-dd HH-mm-ss") + " sub=menuSM_OB " + vbLf + "Ошибка: " + vbLf + ex.ToString + vbLf + " ------------------------------------------" + vbLf)
        End Try
    End Sub

    ''' <summary>
    ''' Refreshes names through NameU and NAME_WIN_G, then fills the norm box, the name label for
    ''' row S and the TSCB_KU list.
    ''' </summary>
    Sub F_load()
        Try
            Dim nn, iRow As Short
            Dim nnn, sss As String
            nn = 0
            Call NameU()
            Call NAME_WIN_G()
            For iRow = 1 To Int(BD_U(1, 13))
                If BD_RU(iRow, 24) <> "" Then nn = nn + Int(Val(BD_RU(iRow, 24)))
            Next
            ' The first index counts years from 2019, so a strYear of "2021" reads entry 2.
            TSTBox_NormaHour.Text = FD_NH(Val(strYear) - 2019, intMonth, 0)
            SBLName.Text = BD_RU(S, 1)
            TSCB_KU.Items.Clear()
            TSCB_KU.Enabled = True
            ' A positive RUTPTmp(40,1) adds the column-2 names of rows 31 to 39 whose column 1 is
            ' "1". A positive RUTPTmp(40,2) adds names from the rows matching BD_RU worker rows.
            If Val(RUTPTmp(40, 1)) > 0 Then
                For j As Short = 1 To 9
                    If RUTPTmp(30 + j, 1) = "1" Then TSCB_KU.Items.Add(RUTPTmp(30 + j, 2))
                Next
            Else
            End If
            If Val(RUTPTmp(40, 2)) > 0 Then
                For iRow = 1 To Int(BD_U(1, 13))
                    ' Rows with an empty name, or "вакансия" in one of these three exact
                    ' spellings, are skipped; other casings pass the check.
                    If BD_RU(iRow, 1) <> "" And BD_RU(iRow, 1) <> "вакансия" And BD_RU(iRow, 1) <> "Вакансия" And BD_RU(iRow, 1) <> "ВАКАНСИЯ" Then
                        nnn = RUTPTmp(iRow, 2)
                        sss = RUTPTmp(iRow, 1)
                        If sss = "1" Then TSCB_KU.Items.Add(nnn)
                    End If
                Next
            Else
            End If
            ' Enabling needs RUTPTmp(40,1) above 1, not above 0. So a value of 1 with column 2 at
            ' 0 fills the list but disables it and btnT1.
            If Val(RUTPTmp(40, 1)) > 1 Or Val(RUTPTmp(40, 2)) > 0 Then
                TSCB_KU.Enabled = True
                Me.btnT1.Enabled = True
            Else
                TSCB_KU.Enabled = False
                Me.btnT1.Enabled = False
            End If
            ' An empty list makes this line throw, which the Catch reports and logs.
            TSCB_KU.SelectedIndex = 0
        Catch ex As Exception
            MessageBox.Show("Ошибка: " + ex.ToString + vbLf + ex.Message + " !!!")
            Logi("Событие: " + Format(Now, "yyyy-MM-dd HH-mm-ss") + " sub=F_Load " + vbLf + "Ошибка: " + vbLf + ex.ToString + vbLf + " ------------------------------------------" + vbLf)
        End Try
    End Sub
    ''' <summary>
    ''' Shows row S of BD_RU in two parallel label sets, L_x and L_x1, then loads the photo. The
    ''' first Try exits on error, so the photo is left untouched when the labels fail.
    ''' </summary>
    Sub F_Load2()
        Try
            Dim n As String = Str(((Val(BD_RU(S, 23)) + 3) * 0.1 + 0.1) * 60)
            GroupBox_DR.Text = "Данные работника #" & BD_RU(S, 0)
            ' Only the code "СКЛЗ" is followed by "-" and the value of column 56.
            If BD_RU(S, 51) = "СКЛЗ" Then LabCOD.Text = BD_RU(S, 51) + "-" + BD_RU(S, 56) Else LabCOD.Text = BD_RU(S, 51)
            L_ID.Text = BD_RU(S, 0) : L_F.Text = BD_RU(S, 2) : L_F1.Text = BD_RU(S, 2)
            L_I.Text = BD_RU(S, 3) : L_I1.Text = BD_RU(S, 3) : L_O.Text = BD_RU(S, 4) : L_O1.Text = BD_RU(S, 4)
            L_TABN.Text = BD_RU(S, 5) : L_TABN1.Text = BD_RU(S, 5) : L_DOL.Text = BD_RU(S, 10) : L_DOL1.Text = BD_RU(S, 10)
            ' Column 21 maps "0" and "1" to a shift name and empty text to blank. Any other value
            ' leaves the labels as they were.
            If BD_RU(S, 21) = "0" Then L_REZIM.Text = "обычная смена" : L_REZIM1.Text = "обычная смена"
            If BD_RU(S, 21) = "1" Then L_REZIM.Text = "дежурная смена" : L_REZIM1.Text = "дежурная смена"
            If BD_RU(S, 21) = "" Then L_REZIM.Text = "" : L_REZIM1.Text = ""
            L_OkNAME.Text = BD_RU(S, 40) : L_OkNAME1.Text = BD_RU(S, 40)
            L_PLOMB.Text = BD_RU(S, 18) : L_PLOMB1.Text = BD_RU(S, 18)
            L_RAZR.Text = BD_RU(S, 12) : L_RAZR1.Text = BD_RU(S, 12)
            L_NNR.Text = BD_RU(S, 24) : L_NNR1.Text = BD_RU(S, 24)
            L_UN.Text = BD_RU(S, 39) : L_UN1.Text = "№ " & BD_RU(S, 39)
            ' These lines override the labels above using column 23. A zero disables rbtnPD, while
            ' code "0" with a positive value adds the lunch minutes n and enables it. Code "1"
            ' with a positive value leaves rbtnPD as it was.
            If BD_RU(S, 21) = "1" And Val(BD_RU(S, 23)) = 0 Then L_REZIM.Text = "дежурная смена" : Me.rbtnPD.Enabled = False : L_REZIM1.Text = "дежурная смена"
            If BD_RU(S, 21) = "0" And Val(BD_RU(S, 23)) = 0 Then L_REZIM.Text = "обычная смена" : Me.rbtnPD.Enabled = False : L_REZIM1.Text = "обычная смена"
            If BD_RU(S, 21) = "0" And Val(BD_RU(S, 23)) > 0 Then L_REZIM.Text = "обыч.смена" & "+обед" & n & "m." : Me.rbtnPD.Enabled = True : L_REZIM1.Text = "обыч.смена" & "+обед" & n & "m."
            ' When setOB is 1, rbtnPD is enabled whatever the row says.
            If setOB = 1 Then Me.rbtnPD.Enabled = True
        Catch ex As Exception
            MessageBox.Show("Ошибка: " + ex.ToString + vbLf + ex.Message + " !!!")
            Logi("Событие: " + Format(Now, "yyyy-MM-dd HH-mm-ss") + " sub=F_Load2 " + vbLf + "Ошибка: " + vbLf + ex.ToString + vbLf + " ------------------------------------------" + vbLf)
            Exit Sub
        End Try
        Try
            ' The photo file is named by column 5. FileShare.Delete lets the file be deleted while
            ' it is open but blocks other readers and writers.
            Using fs As New FileStream(My.Application.Info.DirectoryPath & "\GData\Photo\" & BD_RU(S, 5) & ".jpg", FileMode.Open, FileAccess.Read, FileShare.Delete)
                Using img As Image = Image.FromStream(fs)
                    ' Each box gets its own Bitmap copy, so both images stay valid after the
                    ' stream and the decoded image are disposed.
                    PictureBox_1.Image = New Bitmap(img) : PictureBox1.Image = New Bitmap(img)
                End Using
            End Using
        Catch ex As Exception
            ' Any failure, whether a missing file or an unreadable image, shows the placeholder.
            ' If the placeholder is missing too, the exception leaves this sub. It is read through File,
            ' which maps the "\" path under Mono; Image.FromFile hands the path to GDI+ unmapped.
            PictureBox_1.Image = Image.FromStream(New MemoryStream(File.ReadAllBytes(My.Application.Info.DirectoryPath & "\GData\Photo\" & "test_no_delet.jpg")))
            PictureBox1.Image = Image.FromStream(New MemoryStream(File.ReadAllBytes(My.Application.Info.DirectoryPath & "\GData\Photo\" & "test_no_delet.jpg")))
        End Try
    End Sub
End Class
