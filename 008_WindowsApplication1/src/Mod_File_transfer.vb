''' <summary>
''' Loads the program's line-per-value data files from the folder in dbs(2) into shared arrays and
''' variables, then moves the loaded header fields into the working table. Each reader opens one
''' file in Windows-1251 encoding and fills its target in fixed nested-loop order, so the file
''' layout must match that loop order exactly. On any exception a reader shows a message box and
''' appends a timestamped entry through Logi, keeping whatever was already assigned. transfer_BD
''' depends on o_MyFirstData and o_BaseData having run first.
''' </summary>
Module Mod_File_transfer
    ''' <summary>
    ''' Receives the first line of every file except KTData, and each reader overwrites it; nothing
    ''' here reads it back.
    ''' </summary>
    Dim vp As String 'Строка по версии программы

    Public Sub o_kt()
        'Отрываем файл для чтения
        Try
            ' Unlike the other files, this one has no leading version line, so the first line goes
            ' straight into Y_km_tr(0,0,0).
            Using Xch As New System.IO.StreamReader(dbs(2) & "\KTData.tdbx", System.Text.Encoding.GetEncoding(1251))
                For kr As Short = 0 To 10
                    For jk As Short = 0 To 12
                        For jj As Short = 0 To 31 'операции для метода
                            ' Reads 11 × 13 × 32 = 4576 lines in total. ReadLine returns Nothing
                            ' at end of stream instead of throwing, so a short file leaves Nothing
                            ' in the remaining entries with no error shown.
                            Y_km_tr(kr, jk, jj) = Xch.ReadLine
                        Next
                    Next
                Next

                For kj As Short = 0 To 100
                    MET_Tb(kj) = Xch.ReadLine
                Next
                For jl As Short = 0 To 6
                    MET_T1(jl) = Xch.ReadLine
                Next
            End Using

        Catch ex As Exception
            MsgBox("Произошел сбой чтения файла данных!" & vbNewLine & "Комиссионные! ", MsgBoxStyle.Exclamation + MsgBoxStyle.SystemModal, "ВНИМАНИЕ! ")
            Logi("Событие: " & Format(Now, "yyyy-MM-dd HH-mm-ss") & " sub= open_km_tr " & vbLf & "Ошибка: " & vbLf & ex.ToString & vbLf & " ------------------------------------------" & vbLf)
        End Try
    End Sub

    Public Sub o_MyFirstData()
        'Отрываем файл для чтения
        Try
            Using Xch As New System.IO.StreamReader(dbs(2) & "\FData.tdbx", System.Text.Encoding.GetEncoding(1251))
                vp = Xch.ReadLine
                ' Fifteen fields follow the version line in fixed order, and moving any line
                ' shifts every later field.
                FD_NaS = Xch.ReadLine
                FD_KC = Xch.ReadLine
                FD_KP = Xch.ReadLine
                FD_ND = Xch.ReadLine
                FD_Boss = Xch.ReadLine
                FD_As1 = Xch.ReadLine
                FD_As2 = Xch.ReadLine
                FD_TUL = Xch.ReadLine
                FD_Ing = Xch.ReadLine
                FD_IDoc = Xch.ReadLine
                FD_NBr = Xch.ReadLine
                FD_NaB = Xch.ReadLine
                FD_NoU = Xch.ReadLine
                FD_NaU = Xch.ReadLine
                FD_Kol = Xch.ReadLine
            End Using

        Catch ex As Exception
            MsgBox("Произошел сбой чтения файла данных!" & vbNewLine & "FIRST! ", MsgBoxStyle.Exclamation + MsgBoxStyle.SystemModal, "ВНИМАНИЕ! ")
            Logi("Событие: " & Format(Now, "yyyy-MM-dd HH-mm-ss") & " sub= Load_MyFirstData " & vbLf & "Ошибка: " & vbLf & ex.ToString & vbLf & " ------------------------------------------" & vbLf)
        End Try
    End Sub

    Public Sub o_BaseData()
        'Отрываем файл для чтения
        Try
            Using Xch As New System.IO.StreamReader(dbs(2) & "\FDRData.tdbx", System.Text.Encoding.GetEncoding(1251))
                vp = Xch.ReadLine
                For kr As Short = 0 To 30
                    For jr As Short = 0 To 300
                        ' Fills 31 × 301 = 9331 entries, row by row across the 301 columns.
                        BD_RU(kr, jr) = Xch.ReadLine
                    Next
                Next
            End Using

        Catch ex As Exception
            MsgBox("Произошел сбой чтения файла данных!" & vbNewLine & "Базовых данных работников! ", MsgBoxStyle.Exclamation + MsgBoxStyle.SystemModal, "ВНИМАНИЕ! ")
            Logi("Событие: " & Format(Now, "yyyy-MM-dd HH-mm-ss") & " sub= Open_BaseData " & vbLf & "Ошибка: " & vbLf & ex.ToString & vbLf & " ------------------------------------------" & vbLf)
        End Try
    End Sub

    Public Sub o_My_TPYear()
        ' Local buffer, so entries the file does not supply stay Nothing.
        Dim tyyf(10, 12, 300, 6) As String
        'Отрываем файл для чтения
        Try
            Using Xch As New System.IO.StreamReader(dbs(2) & "\" & NameTP, System.Text.Encoding.GetEncoding(1251))
                vp = Xch.ReadLine
                For kr As Short = 0 To 10
                    For jr As Short = 0 To 12
                        For ir As Short = 0 To 300
                            For lr As Short = 0 To 6
                                tyyf(kr, jr, ir, lr) = Xch.ReadLine
                            Next
                        Next
                    Next
                Next
            End Using
        Catch ex As Exception
            ' Also reached when NameTP names a missing file, so this uses an information box
            ' rather than a warning.
            MsgBox("Годовой техпроцесс " & RUTPTmp(Cstate, 2) & " не найден, будет загружен базовый техпроцесс", MsgBoxStyle.Information, "ИНФОРМАЦИЯ")
            Logi("Событие: " & Format(Now, "yyyy-MM-dd HH-mm-ss") & " sub= Open_My_TPYear " & vbLf & "Ошибка: " & vbLf & ex.ToString & vbLf & " ------------------------------------------" & vbLf)
        Finally
            ' Runs even after a failure, copying slices 4 through 10 into Y_TP 0 through 6; for
            ' example, tyyf(4, j, i, l) lands in Y_TP(0, j, i, l). Slices 0 to 3 are read but
            ' discarded, and on failure the unread entries overwrite Y_TP with Nothing.
            For kr As Short = 4 To 10
                For jr As Short = 0 To 12
                    For ir As Short = 0 To 300
                        For lr As Short = 0 To 6
                            Y_TP(kr - 4, jr, ir, lr) = tyyf(kr, jr, ir, lr)
                        Next
                    Next
                Next
            Next
        End Try
    End Sub
    Public Sub o_UU()
        'Отрываем файл для чтения
        Try
            Using Xch As New System.IO.StreamReader(dbs(2) & "\UData.tdbx", System.Text.Encoding.GetEncoding(1251))
                vp = Xch.ReadLine
                For kr As Short = 0 To 1000
                    BD_UU(kr) = Xch.ReadLine
                Next
            End Using
        Catch ex As Exception
            MsgBox("Произошел сбой чтения файла данных!" & vbNewLine & "База устройств! ", MsgBoxStyle.Exclamation + MsgBoxStyle.SystemModal, "ВНИМАНИЕ! ")
            Logi("Событие: " & Format(Now, "yyyy-MM-dd HH-mm-ss") & " sub= Load_UU " & vbLf & "Ошибка: " & vbLf & ex.ToString & vbLf & " ------------------------------------------" & vbLf)
        End Try
    End Sub

    Public Sub o_My_TPT()
        Dim Tyl As Short
        Dim Tyk As Short
        Dim yk As Short
        ' Short array, so each line read is converted to a number; a line that is empty or not
        ' numeric raises an exception and jumps to the Catch.
        Dim tyjf(40, 10, 300) As Short
        Dim Tymy(40, 10) As String

        'Отрываем файл для чтения
        Try
            Using Xch As New System.IO.StreamReader(dbs(2) & "\TYTPData.tdbx", System.Text.Encoding.GetEncoding(1251))
                vp = Xch.ReadLine
                For Tyl = 0 To 40
                    For Tyk = 0 To 10
                        For yk = 0 To 300
                            tyjf(Tyl, Tyk, yk) = Xch.ReadLine
                        Next
                    Next
                Next
                For Tyl = 0 To 40
                    For Tyk = 0 To 10
                        ' Template names follow the 41 × 11 × 301 numeric block, read after it in
                        ' the same file.
                        RUTPTmp(Tyl, Tyk) = Xch.ReadLine
                    Next
                Next

            End Using

        Catch ex As Exception
            MsgBox("Произошел сбой чтения файла данных!" & vbNewLine & "Шаблон годового техпроцесса! ", MsgBoxStyle.Exclamation + MsgBoxStyle.SystemModal, "ВНИМАНИЕ! ")
            Logi("Событие: " & Format(Now, "yyyy-MM-dd HH-mm-ss") & " sub= Open_My_TPT " & vbLf & "Ошибка: " & vbLf & ex.ToString & vbLf & " ------------------------------------------" & vbLf)
        Finally
            ' Like the yearly loader, this keeps only second-index slices 4 through 10, shifted to
            ' 0 through 6, and still runs after a failure, so unread entries copy over as 0.
            For Tyl = 0 To 40
                For Tyk = 4 To 10
                    For yk = 0 To 300
                        yTPTmp(Tyl, Tyk - 4, yk) = tyjf(Tyl, Tyk, yk)

                    Next
                Next
            Next
        End Try
    End Sub

    Public Sub transfer_BD()

        Dim kkk As Integer

        kkk = 0
        ' Row 1 of BD_U gets the header fields at fixed column numbers; FD_NBr and FD_NaB are not
        ' copied.
        BD_U(1, 1) = FD_NaS 'Наименование цеха
        BD_U(1, 5) = FD_KC 'Наименование Участка
        BD_U(1, 14) = FD_KP 'Тип производства
        BD_U(1, 2) = FD_ND 'ИМЯ ДЕЯТЕЛЬНОСТИ
        BD_U(1, 3) = FD_Boss 'Должность подписанта
        BD_U(1, 4) = FD_As1 'Ф.И.О. нормировщика
        BD_U(1, 7) = FD_As2 'Номер аккредитации нормировщика
        BD_U(1, 9) = FD_TUL 'ТУЛ
        BD_U(1, 6) = FD_Ing  'Должность составителя
        BD_U(1, 8) = FD_IDoc 'Инвентарный номер комплекта
        BD_U(1, 12) = FD_NaU
        BD_U(1, 11) = FD_NoU
        BD_U(1, 13) = FD_Kol
        BD_U(1, 15) = BD_RU(0, 100)
        ' Val turns the count text into a number, and non-numeric text gives 0. With FD_Kol of
        ' "3", rows 0 through 3 are processed, four rows in all. A value above 30 exceeds BD_RU's
        ' first bound and throws, and nothing here catches it.
        For kkk = 0 To Val(FD_Kol)
            ' Moves column 51 to column 53 and then clears 51, so a second call copies the
            ' already-cleared column over 53.
            BD_RU(kkk, 53) = BD_RU(kkk, 51)
            BD_RU(kkk, 51) = ""

        Next

    End Sub
End Module
