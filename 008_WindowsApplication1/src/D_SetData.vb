Imports System.IO

Public Class D_SetData
    Dim fsss As String = "https://msdn.microsoft.com/ru-ru/library/system.io.file.setlastwritetime(v=vs.110).aspx"
    Dim frc, drc As String

    Private Sub D_SetData_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If MessageBox.Show("Если Вы не уверены в том, что будете делать, то закройте эти настройки!" + ControlChars.Lf + "Хотите остаться?", "ВНИМАНИЕ!", MessageBoxButtons.YesNo) = DialogResult.No Then
            ' Each flag maps to its checkbox the same way: 1 gives Checked, and any other value
            ' gives Unchecked.
            Close()
        Else
            MsgBox("Будте внимательны!" + ControlChars.Lf + "Неправильные действия приведут к потере данных!", vbExclamation, "ПРЕДУПРЕЖДЕНИЕ!")
            MsgBox("Воизбежание потери данных!" + vbCrLf + "Убедитесь, что у Вас не загружен файл-графика!!!" + vbCrLf, vbInformation, "ВАЖНО!")
        End If

        open_dbSET()
        TextBox1.Text = dbs(1)

        ' The radio buttons listed here start unchecked. Restoring therefore needs an explicit
        ' pick before ButtonPRC's Select Case matches anything other than Case Else.
        RB0.Checked = False
        RB1.Checked = False
        RB2.Checked = False
        RB3.Checked = False
        RB4.Checked = False
        RB5.Checked = False
        RB6.Checked = False
        RB7.Checked = False
        RB8.Checked = False
        RB9.Checked = False
        RB_1.Checked = False
        RB_2.Checked = False
        If sog1 = 1 Then
            CBox1.CheckState = CheckState.Checked
        Else
            CBox1.CheckState = CheckState.Unchecked
        End If
        If chTmp = 1 Then
            CBoxTmp.CheckState = CheckState.Checked
        Else
            CBoxTmp.CheckState = CheckState.Unchecked
        End If
        If chBYTP = 1 Then
            CBoxBYTP.CheckState = CheckState.Checked
        Else
            CBoxBYTP.CheckState = CheckState.Unchecked
        End If
    End Sub

    Private Sub Chancel_Click(sender As Object, e As EventArgs) Handles Chancel.Click
        DialogResult = DialogResult.Cancel
        Close()
    End Sub

    ''' <summary>
    ''' Picking a folder only updates pathDB and the text box. dbs(1), the folder that backup and
    ''' restore actually use, stays as it was until ButtonSP copies the text box into it.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        FolderBrowserDialog1.Description = "Выбирете папку, где будет хранится резервная база данных для вашей программы"
        Try
            If FolderBrowserDialog1.ShowDialog = System.Windows.Forms.DialogResult.OK Then
                pathDB = FolderBrowserDialog1.SelectedPath
                TextBox1.Text = pathDB
            End If
        Catch ex As Exception
            MsgBox(" ОШИБКА: " + ex.Message, vbExclamation, "ВНИМАНИЕ!")
        Finally
            ' Focus moves to the save button whether the dialog was accepted, cancelled or threw,
            ' so the next step is to confirm the new path.
            ButtonSP.Select()
        End Try
    End Sub

    Private Sub ButtonSP_Click(sender As Object, e As EventArgs) Handles ButtonSP.Click
        If MsgBox("Вы уверены, что хотите изменить папку резервной копии базы данных?", MsgBoxStyle.YesNo, "ВНИМАНИЕ!") = MsgBoxResult.No Then Exit Sub

        ' The text box is the only input here. Whatever it holds, picked or typed, becomes dbs(1)
        ' and is handed to write_dbSET, and the box is then refilled from dbs(1).
        dbs(1) = TextBox1.Text
        write_dbSET()
        TextBox1.Text = dbs(1)
    End Sub

    Private Sub ButtonSRC_Click(sender As Object, e As EventArgs) Handles ButtonSRC.Click
        Try
            ' The box is reset to dbs(1), so an unsaved path typed into it is dropped. The backup
            ' always goes to the folder already stored.
            TextBox1.Text = dbs(1)
            If MsgBox("Резервная копия будет сохранена в каталоге: " + dbs(1) + ControlChars.Lf + "Продолжить?", MsgBoxStyle.YesNo, "ВНИМАНИЕ!") = MsgBoxResult.No Then Exit Sub
            ListBox1.Items.Clear()

            ' Only *.tdbx files in the GData folder under the application directory are backed up.
            ' Other files there are ignored.
            For Each s As String In Directory.GetFiles(My.Application.Info.DirectoryPath + "\GData", "*.tdbx")
                ListBox1.Items.Add(Path.GetFileName(s))
            Next
            Dim ss As Short
            For ss = 0 To ListBox1.Items.Count - 1
                ' An older copy already in the backup folder is first copied to the same name plus
                ' ".bac", overwriting any earlier .bac. For example, FData.tdbx becomes
                ' FData.tdbx.bac before the new FData.tdbx replaces it, so one previous generation
                ' is kept.
                If File.Exists(dbs(1) + "\" & ListBox1.Items.Item(ss)) Then
                    ListBox2.Items.Add(ListBox1.Items.Item(ss))
                    File.Copy(Path.Combine(dbs(1) + "\", ListBox1.Items.Item(ss)), Path.Combine(dbs(1) + "\", ListBox1.Items.Item(ss) & ".bac"), True)
                End If
                File.Copy(Path.Combine(My.Application.Info.DirectoryPath + "\GData\", ListBox1.Items.Item(ss)), Path.Combine(dbs(1), ListBox1.Items.Item(ss)), True)
                ' Each backup copy is stamped with the moment of the backup.
                File.SetLastWriteTime(dbs(1) & ("\" + ListBox1.Items.Item(ss)), DateTime.Now)
            Next ss
        Catch ex As Exception
            MsgBox(" ОШИБКА: " + ex.Message, vbCritical, "ВНИМАНИЕ!")
            Return
        End Try
        MsgBox("Резервная копия успешно создана", vbExclamation, "Завершение операции")
    End Sub

    Private Sub ButtonPRC_Click(sender As Object, e As EventArgs) Handles ButtonPRC.Click
        Dim s1 As String = ""
        Dim errorCopye As Short = 0
        Dim KFLIST As Short
        Dim i1 As Short
        Dim z1 As Short
        ' KFLIST is set only when the stored count is above 1. Otherwise it keeps its default of
        ' 0, and the numbered year files below are skipped.
        If Val(RUTPTmp(40, 1)) > 1 Then
            KFLIST = Val(RUTPTmp(40, 1))
        End If

        If MsgBox("Вы уверены, что хотите восстановить из резервной копии базы данных?" + ControlChars.Lf + _
                  "ВНИМАНИЕ! Восстанавливая из резервной копии, Вы загружаете ВОЗМОЖНО УЖЕ УСТАРЕВШИЕ ДАННЫЕ", _
                  MsgBoxStyle.YesNo, "ВНИМАНИЕ!") = MsgBoxResult.No Then Exit Sub
        Try
            ' Select Case True runs the first case whose radio button is checked, in the order
            ' written: RB0, RB1, RB11, RB2 through RB9, then RB10. If none is checked, Case Else
            ' copies nothing, and errorCopye and i1 stay 0.
            Select Case True
                Case RB0.Checked
                    ListBox1.Items.Clear()
                    ' RB0 restores every *.tdbx found in the backup folder into GData, overwriting
                    ' the files there.
                    For Each s As String In Directory.GetFiles(dbs(1), "*.tdbx")
                        ListBox1.Items.Add(Path.GetFileName(s))
                    Next
                    Dim y As Short = ListBox1.Items.Count - 1
                    ' An empty backup folder gives y = -1. That sets the error flag, and the loop
                    ' below does not run.
                    If y < 0 Then errorCopye = 1
                    ' After the loop, i1 equals the file count, because a For variable ends one
                    ' past its limit. With three files, i1 runs 0 to 2 and is 3 after Next.
                    For i1 = 0 To y
                        File.Copy(Path.Combine(dbs(1), ListBox1.Items.Item(i1)), Path.Combine(My.Application.Info.DirectoryPath + "\GData\", ListBox1.Items.Item(i1)), True)
                    Next i1
                    s1 = ""
                Case RB1.Checked
                    s1 = "Файл ДАННЫЕ УЧАСТКА"
                    ' Each single-file case follows the same pattern. If the file is present it
                    ' overwrites the GData copy and i1 is set to 1; otherwise i1 is 0 and
                    ' errorCopye is set, so the failure message is shown.
                    If File.Exists(dbs(1) + "\" + ("FData.tdbx")) Then
                        File.Copy(Path.Combine(dbs(1), "FData.tdbx"), Path.Combine(My.Application.Info.DirectoryPath + "\GData\", "FData.tdbx"), True)
                        i1 = 1
                    Else
                        i1 = 0
                        errorCopye = 1
                    End If


                Case RB11.Checked
                    s1 = "Файл ДАННЫЕ РАБОТНИКОВ"
                    If File.Exists(dbs(1) + "\" + ("FDRData.tdbx")) Then
                        File.Copy(Path.Combine(dbs(1), "FDRData.tdbx"), Path.Combine(My.Application.Info.DirectoryPath + "\GData\", "FDRData.tdbx"), True)
                        i1 = 1
                    Else
                        i1 = 0
                        errorCopye = 1
                    End If

                Case RB2.Checked
                    s1 = "Файл ДАННЫЕ ПРАЗДНИКИ"
                    If File.Exists(dbs(1) + "\" + ("MyHData.tdbx")) Then
                        File.Copy(Path.Combine(dbs(1), "MyHData.tdbx"), Path.Combine(My.Application.Info.DirectoryPath + "\GData\", "MyHData.tdbx"), True)
                        i1 = 1
                    Else
                        i1 = 0
                        errorCopye = 1
                    End If

                Case RB3.Checked
                    s1 = "Файл ДАННЫЕ НОМА ЧАСА"
                    If File.Exists(dbs(1) + "\" + ("NHData.tdbx")) Then
                        File.Copy(Path.Combine(dbs(1), "NHData.tdbx"), Path.Combine(My.Application.Info.DirectoryPath + "\GData\", "NHData.tdbx"), True)
                        i1 = 1
                    Else
                        i1 = 0
                        errorCopye = 1
                    End If

                Case RB4.Checked
                    s1 = "Файл ДАННЫЕ ТЕХПРОЦЕССА"
                    If File.Exists(dbs(1) + "\" + ("TPData.tdbx")) Then
                        File.Copy(Path.Combine(dbs(1), "TPData.tdbx"), Path.Combine(My.Application.Info.DirectoryPath + "\GData\", "TPData.tdbx"), True)
                        i1 = 1
                    Else
                        i1 = 0
                        errorCopye = 1
                    End If

                Case RB5.Checked
                    s1 = "Файл ДАННЫЕ ГОДОВОЙ ТЕХПРОЦЕСС"
                    If File.Exists(dbs(1) + "\" + ("MyYTPData.tdbx")) Then
                        File.Copy(Path.Combine(dbs(1), "MyYTPData.tdbx"), Path.Combine(My.Application.Info.DirectoryPath + "\GData\", "MyYTPData.tdbx"), True)
                        i1 = 1
                    Else
                        i1 = 0
                        errorCopye = 1
                    End If
                    ' The numbered year files run from 32 to 32 + KFLIST - 2, which is KFLIST - 1
                    ' files. With KFLIST = 4 these are 32YTPData.tdbx, 33YTPData.tdbx and
                    ' 34YTPData.tdbx.
                    If KFLIST > 1 Then
                        For z1 = 32 To 32 + (KFLIST - 2)
                            ' Trim removes the leading space that Str puts before a positive
                            ' number, so the name is "32YTPData.tdbx" rather than "
                            ' 32YTPData.tdbx".
                            If File.Exists(dbs(1) + "\" + Trim(Str(z1)) + ("YTPData.tdbx")) Then
                                File.Copy(Path.Combine(dbs(1), Trim(Str(z1)) + "YTPData.tdbx"), Path.Combine(My.Application.Info.DirectoryPath + "\GData\", Trim(Str(z1)) + "YTPData.tdbx"), True)
                                ' i1 counts the files restored. One missing file anywhere still
                                ' sets errorCopye to 1.
                                i1 = i1 + 1
                            Else
                                errorCopye = 1
                            End If
                        Next z1
                    End If
                Case RB6.Checked
                    s1 = "Файл ДАННЫЕ ШАБЛОН ТЕХПРОЦЕССА"
                    If File.Exists(dbs(1) + "\" + ("TYTPData.tdbx")) Then
                        File.Copy(Path.Combine(dbs(1), "TYTPData.tdbx"), Path.Combine(My.Application.Info.DirectoryPath + "\GData\", "TYTPData.tdbx"), True)
                        i1 = 1
                    Else
                        i1 = 0
                        errorCopye = 1
                    End If

                Case RB7.Checked
                    s1 = "Файл ДАННЫЕ УСТРОЙСТВ"
                    If File.Exists(dbs(1) + "\" + ("UData.tdbx")) Then
                        File.Copy(Path.Combine(dbs(1), "UData.tdbx"), Path.Combine(My.Application.Info.DirectoryPath + "\GData\", "UData.tdbx"), True)
                        i1 = 1
                    Else
                        i1 = 0
                        errorCopye = 1
                    End If

                Case RB8.Checked
                    s1 = "Файл ДАННЫЕ ГРАФИК СМЕЖНИКОВ"
                    If File.Exists(dbs(1) + "\" + ("KTData.tdbx")) Then
                        File.Copy(Path.Combine(dbs(1), "KTData.tdbx"), Path.Combine(My.Application.Info.DirectoryPath + "\GData\", "KTData.tdbx"), True)
                        i1 = 1
                    Else
                        i1 = 0
                        errorCopye = 1
                    End If

                Case RB9.Checked
                    s1 = "Файл ДАННЫЕ НАСТРОЙКИ ВЫВОДА ГРАФИКА ПРИ ПЕЧАТИ"
                    If File.Exists(dbs(1) + "\" + ("GPData.tdbx")) Then
                        File.Copy(Path.Combine(dbs(1), "GPData.tdbx"), Path.Combine(My.Application.Info.DirectoryPath + "\GData\", "GPData.tdbx"), True)
                        i1 = 1
                    Else
                        i1 = 0
                        errorCopye = 1
                    End If

                Case RB10.Checked
                    s1 = "Файл ДАННЫЕ СПРАВОЧНИКОВ"
                    If File.Exists(dbs(1) + "\" + ("DData.tdbx")) Then
                        File.Copy(Path.Combine(dbs(1), "DData.tdbx"), Path.Combine(My.Application.Info.DirectoryPath + "\GData\", "DData.tdbx"), True)
                        i1 = 1
                    Else
                        i1 = 0
                        errorCopye = 1
                    End If

                Case Else
            End Select

        Catch ex As Exception
            ' s1 names the case that was running when the copy threw, and is empty for RB0. Return
            ' skips the result and restart messages.
            MsgBox("ДОИГРАЛИСЬ!" + ControlChars.Lf + "ОШИБКА: " + s1 + ControlChars.Lf + ex.Message, vbCritical, "Что-то пошло не так!")
            Return
        End Try

        If errorCopye = 0 Then
            ' KFLIST is shown here whichever case ran. For cases other than RB5 it is not the
            ' number of files that case handles.
            MsgBox("Данные из резервной копии успешно восстановлены" + ControlChars.Lf + s1 + ControlChars.Lf + "восстановлено " + Str(i1) + " файл(ов) из" + Str(KFLIST) + " файлов", vbInformation, "Завершение операции")
        End If
        If errorCopye = 1 Then
            MsgBox("Данные из резервной копии НЕ восстановлены" + ControlChars.Lf + s1 + ControlChars.Lf + "найдено " + Str(i1) + " файлов", vbExclamation, "Завершение операции")
        End If
        ' This notice is shown after both the success and the failure message, but not after an
        ' exception.
        MsgBox("Что бы восстановленные данные вступили в силу, необходимо перезапустить программу!", vbInformation, "ВАЖНО!")
    End Sub

    Private Sub ButtonUD_Click(sender As Object, e As EventArgs) Handles ButtonUD.Click
        ' The flag is written only after confirmation. Ticking the box alone does not set sog1 to
        ' 1.
        If MsgBox("ВЫ уверены в своих действиях?", MsgBoxStyle.YesNo, "ВНИМАНИЕ!") = MsgBoxResult.No Then Exit Sub
        If CBox1.Checked Then
            sog1 = 1
            MsgBox("Данные из файла-графика могут быть внесены при сохранении данных по работникам", vbExclamation, "Завершение операции")
        Else
            sog1 = 0
        End If
    End Sub

    Private Sub CBox1_CheckedChanged(sender As Object, e As EventArgs) Handles CBox1.CheckedChanged
        ' Unticking clears sog1 at once with no confirmation, so turning the option off takes
        ' effect even without pressing ButtonUD.
        If CBox1.Checked = False Then sog1 = 0
    End Sub

    ''' <summary>
    ''' Both checkbox flags are saved together once the user confirms, through PRO_RegS_A, under
    ''' fixed key names.
    ''' </summary>
    Private Sub ButtonGRF_Click(sender As Object, e As EventArgs) Handles ButtonGRF.Click
        If MsgBox("ВЫ уверены в своих действиях?", MsgBoxStyle.YesNo, "ВНИМАНИЕ!") = MsgBoxResult.No Then Exit Sub

        If CBoxTmp.Checked = True Then
            chTmp = 1
        Else
            chTmp = 0
        End If

        If CBoxBYTP.Checked = True Then
            chBYTP = 1
        Else
            chBYTP = 0
        End If
        ' Trim(Str()) stores the text "0" or "1" without the leading space Str adds.
        PRO_RegS_A("24-шаблон ТП из графика", Trim(Str(chTmp)))
        PRO_RegS_A("25-базовый ТП из графика", Trim(Str(chBYTP)))
    End Sub

    Private Sub Btn7_9_Click(sender As Object, e As EventArgs) Handles Btn7_9.Click

        ' Only Yes continues. The empty Then branch falls through to the folder dialog, and No
        ' exits.
        If MessageBox.Show("Если Вы не уверены в том, что будете делать, то Выберете НЕТ!" + ControlChars.Lf +
                           "Если Вы нажмете ДА, то потеряете все данные и будут загружены данные из 7-ой версии" +
                           ControlChars.Lf + "Убедитесь, что у Вас не загружен файл-графика!!!" + ControlChars.Lf +
                           "По окончании переноса данных программа будет перезагружена!", "ВНИМАНИЕ!", MessageBoxButtons.YesNo) = DialogResult.Yes Then
        Else
            Exit Sub
        End If

        FolderBrowserDialog1.Description = "Выбирете корневую папку Grafik+ с 7-ой версией программы"
        Try
            If FolderBrowserDialog1.ShowDialog = System.Windows.Forms.DialogResult.OK Then
                pathDB = FolderBrowserDialog1.SelectedPath
                ' The chosen folder is taken as the program's root directory, and its GData
                ' subfolder becomes dbs(2), the source for the reads below.
                dbs(2) = pathDB + "\GData"
            Else
                Exit Sub
            End If
            Dim mKTDATA As Integer = 0
            Dim nameFL As String = ""
            ' Every o_ call runs before transfer_BD, and every Write_ call runs after it. NameTP
            ' must be set before o_My_TPYear, because that shared variable names the year file
            ' being handled.
            o_MyFirstData()
            o_BaseData()
            NameTP = "MyYTPData.tdbx"
            o_My_TPYear()
            o_UU()
            o_My_TPT()
            transfer_BD()
            Write_MyFirstData()
            Write_BaseData()
            Write_My_TPYear()
            Write_UU()
            Write_My_TPT()

            ' The count is read after the transfer and writes, so it holds whatever value those
            ' calls left in RUTPTmp.
            If Val(RUTPTmp(40, 1)) > 1 Then
                mKTDATA = Val(RUTPTmp(40, 1))
            End If

            If mKTDATA > 1 Then
                ' Numbered year files 32 to 32 + mKTDATA - 2 are each read and written in turn,
                ' with NameTP reassigned for every file. Files missing from dbs(2) are skipped
                ' silently.
                For KF As Integer = 32 To 32 + (mKTDATA - 2)
                    nameFL = dbs(2) + "\" + Trim(Str(KF)) + "YTPData.tdbx"
                    If File.Exists(nameFL) Then
                        NameTP = Trim(Str(KF)) + "YTPData.tdbx"
                        o_My_TPYear()
                        Write_My_TPYear()
                    End If
                Next
            End If

            MsgBox("Перенесены основныеданные из 7-ой версии!" + vbCrLf + "данные по комиссионным и тренировочным не пересены из-за разности форматов! " + vbCrLf + "Сейчас будет перезагружена программа! ", vbExclamation, "ВНИМАНИЕ! ")

        Catch ex As Exception
            ' On any failure the steps already written stay written, and Exit Sub skips the
            ' restart.
            MsgBox(" ОШИБКА: " + ex.Message, vbExclamation, "ВНИМАНИЕ!")
            Exit Sub
        End Try
        ' The program restarts only after a completed transfer.
        Application.Restart()

    End Sub
End Class
