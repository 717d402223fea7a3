' Saves and restores the program's global tables as plain text, one value per line, in code page
' 1251, mostly under the GData and Resurse folders beside the executable. Each writer and its
' matching loader walk the same arrays with the same nested loop bounds in the same order, so a
' file stays readable only while both sides change together. Most writers put vPr on the first
' line, and the loaders keep that line in an FD_vPr variable; their Catch reports a failure only
' when it matches vPr. Graph files at NameFiGr bundle many of these tables in one stream, and
' older graph layouts are converted on load. Failures are shown in message boxes and appended to
' Logs\Logs.log through Logi.
Imports System.IO
Imports System.Text

Module Mod_File
    ''' <summary>
    ''' Appends Logtext unchanged to Logs\Logs.log under the program folder, in the system default
    ''' ANSI encoding rather than code page 1251. No line break is added, so every caller ends its
    ''' entry with Chr(10) and a dashed separator line. The Logs folder is created on first use. Any
    ''' failure is shown in a message box and not rethrown, so a logging problem does not abort the
    ''' caller's own error handling.
    ''' </summary>
    Public Sub Logi(ByVal Logtext As String)
        Try
            If Not System.IO.Directory.Exists(My.Application.Info.DirectoryPath & "\Logs") Then
                System.IO.Directory.CreateDirectory(My.Application.Info.DirectoryPath & "\Logs")
            End If
            ' True opens the log in append mode, creating the file if it is absent.
            Dim SW As New StreamWriter(My.Application.Info.DirectoryPath & "\Logs\Logs.log", True, Encoding.Default)
            SW.Write(Logtext)
            SW.Close()
        Catch ex As Exception
            MessageBox.Show("Ошибка: " & ex.ToString & Chr(10) & ex.Message & " !!!")
        End Try

    End Sub

    ''' <summary>
    ''' Writes Y_km_tr (11 × 13 × 32 = 4576 lines), then MET_Tb (101 lines) and MET_T1 (7 lines),
    ''' 4684 lines in all, replacing KTData.tdbx. Unlike most writers here it puts no vPr line first
    ''' and has no Try, so open_km_tr reads data from the very first line and any I/O error reaches
    ''' the caller.
    ''' </summary>
    Public Sub write_km_tr()
        Dim j, i, k As Short
        ' False overwrites any existing file; the readers open it with the same code page 1251,
        ' which text values need in order to round-trip unchanged.
        Using SW As New StreamWriter(My.Application.Info.DirectoryPath & "\GData\KTData.tdbx", False, System.Text.Encoding.GetEncoding(1251))
            For j = 0 To 10
                For i = 0 To 12
                    For k = 0 To 31
                        SW.WriteLine(Y_km_tr(j, i, k)) 'Выходной файл
                    Next
                Next
            Next
            For j = 0 To 100
                SW.WriteLine(MET_Tb(j)) 'Выходной файл
            Next
            For j = 0 To 6
                SW.WriteLine(MET_T1(j)) 'Выходной файл
            Next
        End Using
    End Sub

    ''' <summary>
    ''' Reads KTData.tdbx back in exactly write_km_tr's order. StreamReader.ReadLine returns Nothing
    ''' once the file ends, so a short file raises nothing here and the remaining cells simply
    ''' receive Nothing; the Catch sees failures such as a missing file. With no version line to
    ''' compare, every failure is announced and logged.
    ''' </summary>
    Public Sub open_km_tr()
        Try

            Using SR As New StreamReader(My.Application.Info.DirectoryPath & "\GData\KTData.tdbx", System.Text.Encoding.GetEncoding(1251)) ' Чтение
                Dim j, i, k As Short
                For j = 0 To 10
                    For i = 0 To 12
                        For k = 0 To 31
                            Y_km_tr(j, i, k) = SR.ReadLine
                        Next
                    Next
                Next
                For j = 0 To 100
                    MET_Tb(j) = SR.ReadLine
                Next
                For j = 0 To 6
                    MET_T1(j) = SR.ReadLine
                Next
            End Using
        Catch ex As Exception
            MsgBox("Произошел сбой чтения файла данных!" & Chr(13) & Chr(10) & "Комиссионные! ", MsgBoxStyle.Exclamation + MsgBoxStyle.SystemModal, "ВНИМАНИЕ! ")
            Logi("Событие: " & Format(Now, "yyyy-MM-dd HH-mm-ss") & " sub= open_km_tr " & Chr(10) & "Ошибка: " & Chr(10) & ex.ToString & Chr(10) & " ------------------------------------------" & Chr(10))
        End Try
    End Sub

    ''' <summary>
    ''' Writes DData.tdbx: vPr, then for each of the 3 × 51 index pairs the seven dist arrays, then
    ''' SKLZ over 11 × 13 × 5. That is 1 + 1071 + 715 = 1787 lines. Load_DISTo reads the same
    ''' sequence, so adding or resizing an array means changing both methods in step.
    ''' </summary>
    Public Sub Write_DISTo()
        Dim i, j, k As Short
        Using Sw As New StreamWriter(My.Application.Info.DirectoryPath & "\GData\DData.tdbx", False, System.Text.Encoding.GetEncoding(1251))
            Sw.WriteLine(vPr)
            For i = 0 To 2
                For j = 0 To 50
                    Sw.WriteLine(distRu(i, j)) 'Выходной файл
                    Sw.WriteLine(distRa(i, j)) 'Выходной файл
                    Sw.WriteLine(distRr(i, j)) 'Выходной файл
                    Sw.WriteLine(distRk(i, j)) 'Выходной файл
                    Sw.WriteLine(distR3(i, j)) 'Выходной файл
                    Sw.WriteLine(distR4(i, j)) 'Выходной файл
                    Sw.WriteLine(distR5(i, j)) 'Выходной файл
                Next
            Next
            For k = 0 To 10
                For i = 0 To 12
                    For j = 0 To 4
                        Sw.WriteLine(SKLZ(k, i, j)) ' Выходной файл
                    Next
                Next
            Next

        End Using
    End Sub

    ''' <summary>
    ''' Reads DData.tdbx in Write_DISTo's order, with the header line going to FD_vPr2 before any
    ''' data.
    ''' </summary>
    Public Sub Load_DISTo()
        Try
            Using Sr As New StreamReader(My.Application.Info.DirectoryPath & "\GData\DData.tdbx", System.Text.Encoding.GetEncoding(1251)) ' Чтение
                FD_vPr2 = Sr.ReadLine
                Dim i, j, k As Short
                For i = 0 To 2
                    For j = 0 To 50
                        distRu(i, j) = Sr.ReadLine
                        distRa(i, j) = Sr.ReadLine
                        distRr(i, j) = Sr.ReadLine
                        distRk(i, j) = Sr.ReadLine
                        distR3(i, j) = Sr.ReadLine
                        distR4(i, j) = Sr.ReadLine
                        distR5(i, j) = Sr.ReadLine
                    Next
                Next
                For k = 0 To 10
                    For i = 0 To 12
                        For j = 0 To 4
                            SKLZ(k, i, j) = Sr.ReadLine
                        Next
                    Next
                Next
            End Using
        Catch ex As Exception
            ' The failure is reported only when FD_vPr2 equals vPr, so a file saved with another
            ' header fails silently. If the file could not be opened at all, FD_vPr2 still holds
            ' the value from before, and Load_DefaultHoliday writes the same variable, so that
            ' earlier value decides.
            If FD_vPr2 = vPr Then
                MsgBox("Произошел сбой чтения файла данных!" & Chr(13) & Chr(10) & "Справочники! ", MsgBoxStyle.Exclamation + MsgBoxStyle.SystemModal, "ВНИМАНИЕ! ")
                Logi("Событие: " & Format(Now, "yyyy-MM-dd HH-mm-ss") & " sub= Load_DШЫЕщ " & Chr(10) & "Ошибка: " & Chr(10) & ex.ToString & Chr(10) & " ------------------------------------------" & Chr(10))
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Writes vPr and ArrayHoliday2 row by row, 51 × 4 values, 205 lines, to HData.tdbx. There is
    ''' no Try, so errors reach the caller.
    ''' </summary>
    Public Sub Write_DefaultHoliday()
        Dim j, i As Short
        Using SW As New StreamWriter(My.Application.Info.DirectoryPath & "\GData\HData.tdbx", False, System.Text.Encoding.GetEncoding(1251))
            SW.WriteLine(vPr)
            For j = 0 To 50
                For i = 0 To 3
                    SW.WriteLine(ArrayHoliday2(j, i)) 'Выходной файл
                Next
            Next

        End Using
    End Sub

    ''' <summary>
    ''' Reads HData.tdbx in Write_DefaultHoliday's order, with the header going into FD_vPr2, the
    ''' variable Load_DISTo also uses.
    ''' </summary>
    Public Sub Load_DefaultHoliday()
        Dim j, i As Short
        Try
            Using SR As New StreamReader(My.Application.Info.DirectoryPath & "\GData\HData.tdbx", System.Text.Encoding.GetEncoding(1251)) ' Чтение
                FD_vPr2 = SR.ReadLine
                For j = 0 To 50
                    For i = 0 To 3
                        ArrayHoliday2(j, i) = SR.ReadLine
                    Next
                Next
            End Using
        Catch ex As Exception
            ' Silent on failure unless FD_vPr2 equals vPr, the same gate as in Load_DISTo.
            If FD_vPr2 = vPr Then
                MsgBox("Произошел сбой чтения файла данных!" & Chr(13) & Chr(10) & "Праздники по умолчанию! ", MsgBoxStyle.Exclamation + MsgBoxStyle.SystemModal, "ВНИМАНИЕ! ")
                Logi("Событие: " & Format(Now, "yyyy-MM-dd HH-mm-ss") & " sub= Load_DefaultHoliday " & Chr(10) & "Ошибка: " & Chr(10) & ex.ToString & Chr(10) & " ------------------------------------------" & Chr(10))
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Reads MyHData.tdbx written by Write_MyHoliday: the header goes into FD_vPr1, then
    ''' ArrayHoliday over 11 × 51 × 4 = 2244 values, with the last index varying fastest. Failures
    ''' are reported only when that header equals vPr.
    ''' </summary>
    Public Sub Load_MyHoliday()
        Dim j, i, k As Short
        Try

            Using SR As New StreamReader(My.Application.Info.DirectoryPath & "\GData\MyHData.tdbx", System.Text.Encoding.GetEncoding(1251)) ' Чтение
                FD_vPr1 = SR.ReadLine
                For j = 0 To 10
                    For i = 0 To 50
                        For k = 0 To 3
                            ArrayHoliday(j, i, k) = SR.ReadLine
                        Next
                    Next
                Next
            End Using
        Catch ex As Exception
            If FD_vPr1 = vPr Then
                MsgBox("Произошел сбой чтения файла данных!" & Chr(13) & Chr(10) & "Праздники! ", MsgBoxStyle.Exclamation + MsgBoxStyle.SystemModal, "ВНИМАНИЕ! ")
                Logi("Событие: " & Format(Now, "yyyy-MM-dd HH-mm-ss") & " sub= Load_MyHoliday " & Chr(10) & "Ошибка: " & Chr(10) & ex.ToString & Chr(10) & " ------------------------------------------" & Chr(10))
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Writes vPr and ArrayHoliday (2245 lines) over MyHData.tdbx. There is no Try, so errors reach
    ''' the caller.
    ''' </summary>
    Public Sub Write_MyHoliday()
        Dim j, i, k As Short
        Using SW As New StreamWriter(My.Application.Info.DirectoryPath & "\GData\MyHData.tdbx", False, System.Text.Encoding.GetEncoding(1251))
            SW.WriteLine(vPr)
            For j = 0 To 10
                For i = 0 To 50
                    For k = 0 To 3
                        SW.WriteLine(ArrayHoliday(j, i, k)) 'Выходной файл
                    Next
                Next
            Next

        End Using
    End Sub

    ''' <summary>
    ''' Writes vPr and FD_NH over 11 × 13 × 3 values, 430 lines, to NHData.tdbx for Load_MyNHData.
    ''' Errors reach the caller.
    ''' </summary>
    Public Sub Write_MyNHData()
        Dim j, i, k As Short
        Using SW As New StreamWriter(My.Application.Info.DirectoryPath & "\GData\NHData.tdbx", False, System.Text.Encoding.GetEncoding(1251))
            SW.WriteLine(vPr)
            For j = 0 To 10
                For i = 0 To 12
                    For k = 0 To 2
                        SW.WriteLine(FD_NH(j, i, k)) 'Выходной файл
                    Next
                Next
            Next

        End Using
    End Sub

    ''' <summary>
    ''' Reads NHData.tdbx in Write_MyNHData's order. The header goes into FD_vPr3, which gates the
    ''' failure message as in the other loaders.
    ''' </summary>
    Public Sub Load_MyNHData()
        Dim j, i, k As Short
        Try
            Using SR As New StreamReader(My.Application.Info.DirectoryPath & "\GData\NHData.tdbx", System.Text.Encoding.GetEncoding(1251)) ' Чтение
                FD_vPr3 = SR.ReadLine
                For j = 0 To 10
                    For i = 0 To 12
                        For k = 0 To 2
                            FD_NH(j, i, k) = SR.ReadLine
                        Next
                    Next
                Next
            End Using

        Catch ex As Exception
            If FD_vPr3 = vPr Then
                MsgBox("Произошел сбой чтения файла данных!" & Chr(13) & Chr(10) & "Норма часа! ", MsgBoxStyle.Exclamation + MsgBoxStyle.SystemModal, "ВНИМАНИЕ! ")
                Logi("Событие: " & Format(Now, "yyyy-MM-dd HH-mm-ss") & " sub= Load_MyNHData " & Chr(10) & "Ошибка: " & Chr(10) & ex.ToString & Chr(10) & " ------------------------------------------" & Chr(10))
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Reads FData.tdbx: the header goes into FD_vPr, then BD_U row by row, 31 × 301 = 9331 values.
    ''' The version gate on failure is the same as in the other loaders.
    ''' </summary>
    Public Sub Load_MyFirstData()
        Try
            Using SR As New StreamReader(My.Application.Info.DirectoryPath & "\GData\FData.tdbx", System.Text.Encoding.GetEncoding(1251)) ' Чтение
                FD_vPr = SR.ReadLine
                For u = 0 To 30
                    For n = 0 To 300
                        BD_U(u, n) = SR.ReadLine
                    Next
                Next
            End Using
        Catch ex As Exception
            If FD_vPr = vPr Then
                MsgBox("Произошел сбой чтения файла данных!" & Chr(13) & Chr(10) & "FIRST! ", MsgBoxStyle.Exclamation + MsgBoxStyle.SystemModal, "ВНИМАНИЕ! ")
                Logi("Событие: " & Format(Now, "yyyy-MM-dd HH-mm-ss") & " sub= Load_MyFirstData " & Chr(10) & "Ошибка: " & Chr(10) & ex.ToString & Chr(10) & " ------------------------------------------" & Chr(10))
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Writes vPr and BD_U, 9332 lines, to FData.tdbx. Unlike the holiday and NH writers it catches
    ''' its own errors: it shows ex.Message to the user and logs the full exception.
    ''' </summary>
    Public Sub Write_MyFirstData()
        Try
            Using SW As New StreamWriter(My.Application.Info.DirectoryPath & "\GData\FData.tdbx", False, System.Text.Encoding.GetEncoding(1251))
                SW.WriteLine(vPr)
                For u = 0 To 30
                    For n = 0 To 300
                        SW.WriteLine(BD_U(u, n)) 'Выходной файл
                    Next
                Next
            End Using
        Catch ex As Exception
            MessageBox.Show("Ошибка: " & ex.Message)
            Logi("Событие: " & Format(Now, "yyyy-MM-dd HH-mm-ss") & " sub= Write_MyFirstData " & Chr(10) & "Ошибка: " & Chr(10) & ex.ToString & Chr(10) & " ------------------------------------------" & Chr(10))
        End Try
    End Sub

    ''' <summary>
    ''' Same shape as Write_MyFirstData but for BD_RU and FDRData.tdbx. Open_BaseData reads the file
    ''' back and keeps its header in FD_vPr4.
    ''' </summary>
    Public Sub Write_BaseData()
        Try
            Using Sw As New StreamWriter(My.Application.Info.DirectoryPath & "\GData\FDRData.tdbx", False, System.Text.Encoding.GetEncoding(1251))
                Sw.WriteLine(vPr)
                Dim j, i As Short
                For j = 0 To 30
                    For i = 0 To 300
                        Sw.WriteLine(BD_RU(j, i)) 'Выходной файл
                    Next
                Next
            End Using
        Catch ex As Exception
            MessageBox.Show("Ошибка: " & ex.Message)
            Logi("Событие: " & Format(Now, "yyyy-MM-dd HH-mm-ss") & " sub= Write_BaseData " & Chr(10) & "Ошибка: " & Chr(10) & ex.ToString & Chr(10) & " ------------------------------------------" & Chr(10))
        End Try
    End Sub

    ''' <summary>
    ''' Reads FDRData.tdbx into BD_RU, 31 × 301 values after the header, and reports failures only
    ''' when the header matches vPr.
    ''' </summary>
    Public Sub Open_BaseData()
        Dim j, i As Short
        Try
            Using SR As New StreamReader(My.Application.Info.DirectoryPath & "\GData\FDRData.tdbx", System.Text.Encoding.GetEncoding(1251)) ' Чтение
                FD_vPr4 = SR.ReadLine
                For j = 0 To 30
                    For i = 0 To 300
                        BD_RU(j, i) = SR.ReadLine
                    Next
                Next
            End Using
        Catch ex As Exception
            If FD_vPr4 = vPr Then
                MsgBox("Произошел сбой чтения файла данных!" & Chr(13) & Chr(10) & "Базовых данных работников! ", MsgBoxStyle.Exclamation + MsgBoxStyle.SystemModal, "ВНИМАНИЕ! ")
                Logi("Событие: " & Format(Now, "yyyy-MM-dd HH-mm-ss") & " sub= Open_BaseData " & Chr(10) & "Ошибка: " & Chr(10) & ex.ToString & Chr(10) & " ------------------------------------------" & Chr(10))
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Reads TPData.tdbx into TP, 1025 rows of 33 columns, and counts in oPtp the rows whose column
    ''' 1 is not empty. oPtp is reset first, so repeated loads do not accumulate. Open_My_TPT later
    ''' uses it as a row limit, so Load_TP has to run before it. The header goes into vFG, the same
    ''' variable Open_MyGRAFIC2 uses for a graph file's marker.
    ''' </summary>
    Public Sub Load_TP()
        oPtp = 0
        Dim j, i As Short
        Try

            Using SR As New StreamReader(My.Application.Info.DirectoryPath & "\GData\TPData.tdbx", System.Text.Encoding.GetEncoding(1251)) ' Чтение
                vFG = SR.ReadLine
                For j = 0 To 1024
                    For i = 0 To 32
                        TP(j, i) = SR.ReadLine
                        ' Counting happens as soon as column 1 of a row is read. Rows need not be
                        ' contiguous: if only rows 0, 1 and 4 have column 1 filled, oPtp ends at
                        ' 3.
                        If i = 1 Then
                            If TP(j, 1) <> "" Then oPtp = oPtp + 1
                        End If
                    Next
                Next
            End Using


        Catch ex As Exception
            ' There is no version gate, so every failure is shown and logged; oPtp then keeps the
            ' count reached before the error.
            MsgBox("Произошел сбой чтения файла данных!" & Chr(13) & Chr(10) & "ТЕХПРОЦЕСС! ", MsgBoxStyle.Exclamation + MsgBoxStyle.SystemModal, "ВНИМАНИЕ! ")
            Logi("Событие: " & Format(Now, "yyyy-MM-dd HH-mm-ss") & " sub= Load_TP " & Chr(10) & "Ошибка: " & Chr(10) & ex.ToString & Chr(10) & " ------------------------------------------" & Chr(10))
        End Try
    End Sub

    ''' <summary>
    ''' Writes vPr and TP, 1 + 1025 × 33 = 33826 lines, to TPData.tdbx in the row-major order
    ''' Load_TP reads.
    ''' </summary>
    Public Sub Write_TP()
        Try
            Using SW As New StreamWriter(My.Application.Info.DirectoryPath & "\GData\TPData.tdbx", False, System.Text.Encoding.GetEncoding(1251))
                SW.WriteLine(vPr)
                Dim j, i As Short
                For j = 0 To 1024
                    For i = 0 To 32
                        SW.WriteLine(TP(j, i)) 'Выходной файл
                    Next
                Next
            End Using
        Catch ex As Exception
            MessageBox.Show("Ошибка: " & ex.Message)
            Logi("Событие: " & Format(Now, "yyyy-MM-dd HH-mm-ss") & " sub= Write_TP " & Chr(10) & "Ошибка: " & Chr(10) & ex.ToString & Chr(10) & " ------------------------------------------" & Chr(10))
        End Try
    End Sub

    ''' <summary>
    ''' Reads the file named by NameTP under GData into Y_TP: the header goes into FD_vPr6, then 11
    ''' × 13 × 1025 × 33 = 4,836,975 values, outermost index first. If anything fails, the user is
    ''' told and the error is logged, and open_B_TPYear refills Y_TP from MyYTPData.tdbx starting
    ''' again at the first cell.
    ''' </summary>
    Public Sub Open_My_TPYear()
        Try
            Dim n, m, d, o As Short
            Try

                ' NameTP is only a file name here; it is joined to the GData folder of the
                ' program.
                Using SR As New StreamReader(My.Application.Info.DirectoryPath & "\GData\" & NameTP, System.Text.Encoding.GetEncoding(1251)) ' Чтение
                    FD_vPr6 = SR.ReadLine
                    For n = 0 To 10
                        For m = 0 To 12
                            For d = 0 To 1024
                                For o = 0 To 32
                                    Y_TP(n, m, d, o) = SR.ReadLine
                                Next
                            Next
                        Next
                    Next
                End Using

            Catch ex As Exception
                ' The message reads RUTPTmp(Cstate, 2). An exception from that lookup would escape
                ' this Catch before the fallback runs, and the outer Try has only an empty
                ' Finally, so it would reach the caller.
                MsgBox("Годовой техпроцесс " & RUTPTmp(Cstate, 2) & " не найден, будет загружен базовый техпроцесс", MsgBoxStyle.Information, "ИНФОРМАЦИЯ")
                Logi("Событие: " & Format(Now, "yyyy-MM-dd HH-mm-ss") & " sub= Open_My_TPYear " & Chr(10) & "Ошибка: " & Chr(10) & ex.ToString & Chr(10) & " ------------------------------------------" & Chr(10))
                open_B_TPYear()

            End Try
        Finally
        End Try

    End Sub

    ''' <summary>
    ''' Fallback reader with the same layout as Open_My_TPYear, but from the fixed file
    ''' MyYTPData.tdbx. Failures are always shown and logged, and there is no further fallback.
    ''' </summary>
    Public Sub open_B_TPYear()
        Dim n, m, d, o As Short
        Try

            Using SR As New StreamReader(My.Application.Info.DirectoryPath & "\GData\MyYTPData.tdbx", System.Text.Encoding.GetEncoding(1251)) ' Чтение
                FD_vPr6 = SR.ReadLine
                For n = 0 To 10
                    For m = 0 To 12
                        For d = 0 To 1024
                            For o = 0 To 32
                                Y_TP(n, m, d, o) = SR.ReadLine
                            Next
                        Next
                    Next
                Next
            End Using

        Catch ex As Exception
            MsgBox("Произошел сбой чтения файла данных!" & Chr(13) & Chr(10) & "Базовый техпроцесс! ", MsgBoxStyle.Exclamation + MsgBoxStyle.SystemModal, "ВНИМАНИЕ! ")
            Logi("Событие: " & Format(Now, "yyyy-MM-dd HH-mm-ss") & " sub= open_B_TPYear " & Chr(10) & "Ошибка: " & Chr(10) & ex.ToString & Chr(10) & " ------------------------------------------" & Chr(10))
        End Try

    End Sub

    ''' <summary>
    ''' Writes vPr and Y_TP to the NameTP file in the layout Open_My_TPYear reads. D_TPYear.PB1 is
    ''' reset, shown, stepped once per value of n (11 steps) and hidden. Form2's two bars are driven
    ''' by pb1, which Write_My_TPT sets from its own bar's Maximum.
    ''' </summary>
    Public Sub Write_My_TPYear()
        D_TPYear.PB1.Value = 0
        D_TPYear.PB1.Visible = True
        Dim n, m, d, o As Short
        Try
            Using SW As New StreamWriter(My.Application.Info.DirectoryPath & "\GData\" & NameTP, False, System.Text.Encoding.GetEncoding(1251))

                SW.WriteLine(vPr)
                For n = 0 To 10
                    For m = 0 To 12
                        For d = 0 To 1024
                            For o = 0 To 32
                                SW.WriteLine(Y_TP(n, m, d, o)) 'Выходной файл
                            Next
                        Next
                        ' Set after each pass over m, so the value depends only on n: with pb1 =
                        ' 100, n = 0 gives 30 and n = 10 gives 40. A value outside a bar's
                        ' Minimum..Maximum makes the assignment throw, which ends the write
                        ' through the Catch.
                        Form2.ProgressBar1.Value = pb1 * (0.3 + n * 0.01)
                        Form2.ProgressBar2.Value = pb1 * (0.3 + n * 0.01)
                    Next
                    Dim ppp As Short = n * 10
                    If ppp = 0 Then ppp = 10
                    D_TPYear.PB1.PerformStep()
                Next
                ' Hidden while still inside the Using, before the writer is flushed and closed.
                D_TPYear.PB1.Visible = False
            End Using
        Catch ex As Exception
            ' The Catch also steps and hides PB1, so the bar is hidden on the error path as well.
            D_TPYear.PB1.PerformStep()
            D_TPYear.PB1.Visible = False
            MessageBox.Show("Ошибка: " & ex.Message)

            Logi("Событие: " & Format(Now, "yyyy-MM-dd HH-mm-ss") & " sub= Write_My_TPYear " & Chr(10) & "Ошибка: " & Chr(10) & ex.ToString & Chr(10) & " ------------------------------------------" & Chr(10))
        End Try

    End Sub

    ''' <summary>
    ''' Produces the same file as Write_My_TPYear, with the same layout and the same progress bars.
    ''' Its log entry carries the name Write_My_TPYear.
    ''' </summary>
    Public Sub SWrite_MyTPY()
        D_TPYear.PB1.Value = 0
        D_TPYear.PB1.Visible = True
        Dim n, m, d, o As Short
        Try
            Using SW As New StreamWriter(My.Application.Info.DirectoryPath & "\GData\" & NameTP, False, System.Text.Encoding.GetEncoding(1251))
                SW.WriteLine(vPr)
                For n = 0 To 10
                    For m = 0 To 12
                        For d = 0 To 1024
                            For o = 0 To 32
                                SW.WriteLine(Y_TP(n, m, d, o)) 'Выходной файл
                            Next
                        Next
                        Form2.ProgressBar1.Value = pb1 * (0.3 + n * 0.01)
                        Form2.ProgressBar2.Value = pb1 * (0.3 + n * 0.01)
                    Next
                    Dim ppp As Short = n * 10
                    If ppp = 0 Then ppp = 10
                    D_TPYear.PB1.PerformStep()
                Next
                D_TPYear.PB1.Visible = False
            End Using
        Catch ex As Exception
            D_TPYear.PB1.PerformStep()
            D_TPYear.PB1.Visible = False
            MessageBox.Show("Ошибка: " & ex.Message)
            Logi("Событие: " & Format(Now, "yyyy-MM-dd HH-mm-ss") & " sub= Write_My_TPYear " & Chr(10) & "Ошибка: " & Chr(10) & ex.ToString & Chr(10) & " ------------------------------------------" & Chr(10))
        End Try

    End Sub

    ''' <summary>
    ''' Reads the NameTP file into Y_TP like Open_My_TPYear, but with no message and no fallback. A
    ''' failure is only logged, under the name Open_My_TPYear, and Y_TP keeps whatever was read
    ''' before the error.
    ''' </summary>
    Public Sub SOpen_MyTPY()
        Try
            Dim n, m, d, o As Short
            Try

                Using SR As New StreamReader(My.Application.Info.DirectoryPath & "\GData\" & NameTP, System.Text.Encoding.GetEncoding(1251)) ' Чтение
                    FD_vPr6 = SR.ReadLine
                    For n = 0 To 10
                        For m = 0 To 12
                            For d = 0 To 1024
                                For o = 0 To 32
                                    Y_TP(n, m, d, o) = SR.ReadLine
                                Next
                            Next
                        Next
                    Next
                End Using
            Catch ex As Exception
                Logi("Событие: " & Format(Now, "yyyy-MM-dd HH-mm-ss") & " sub= Open_My_TPYear " & Chr(10) & "Ошибка: " & Chr(10) & ex.ToString & Chr(10) & " ------------------------------------------" & Chr(10))
            End Try
        Finally

        End Try

    End Sub

    ''' <summary>
    ''' Reads UData.tdbx: the header goes into FD_vPr7, then BD_UU(0..1000). The version gate on
    ''' failure is the same as elsewhere.
    ''' </summary>
    Public Sub Load_UU()
        Dim j As Short
        Try
            Using SR As New StreamReader(My.Application.Info.DirectoryPath & "\GData\UData.tdbx", System.Text.Encoding.GetEncoding(1251)) ' Чтение
                FD_vPr7 = SR.ReadLine
                For j = 0 To 1000
                    BD_UU(j) = SR.ReadLine
                Next
            End Using
        Catch ex As Exception
            If FD_vPr7 = vPr Then
                MsgBox("Произошел сбой чтения файла данных!" & Chr(13) & Chr(10) & "База устройств! ", MsgBoxStyle.Exclamation + MsgBoxStyle.SystemModal, "ВНИМАНИЕ! ")
                Logi("Событие: " & Format(Now, "yyyy-MM-dd HH-mm-ss") & " sub= Load_UU " & Chr(10) & "Ошибка: " & Chr(10) & ex.ToString & Chr(10) & " ------------------------------------------" & Chr(10))
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Reads UData.tdbx with the classic VB file functions. FreeFile picks an unused file number,
    ''' and Input parses each value as a comma- or line-delimited field rather than taking a whole
    ''' line. Any error jumps to L0, which closes the file and leaves the BD_UU entries not yet read
    ''' unchanged.
    ''' </summary>
    Public Sub Load_UU_OLD()
        On Error GoTo L0
        Dim File As Short
        File = FreeFile()
        FileOpen(File, My.Application.Info.DirectoryPath & "\GData\UData.tdbx", OpenMode.Input) ' Чтение
        For j = 0 To 1000
            Input(File, BD_UU(j))
        Next
L0:
        FileClose(File)
    End Sub

    ''' <summary>
    ''' Writes vPr and the 1001 BD_UU values, 1002 lines, to UData.tdbx for Load_UU.
    ''' </summary>
    Public Sub Write_UU()
        Try
            Using Sw As New StreamWriter(My.Application.Info.DirectoryPath & "\GData\UData.tdbx", False, System.Text.Encoding.GetEncoding(1251))
                Sw.WriteLine(vPr)
                Dim j As Short
                For j = 0 To 1000
                    Sw.WriteLine(BD_UU(j)) 'Выходной файл
                Next
            End Using
        Catch ex As Exception
            MessageBox.Show("Ошибка: " & ex.Message)
            Logi("Событие: " & Format(Now, "yyyy-MM-dd HH-mm-ss") & " sub= Write_UU " & Chr(10) & "Ошибка: " & Chr(10) & ex.ToString & Chr(10) & " ------------------------------------------" & Chr(10))
        End Try

    End Sub

    ''' <summary>
    ''' Reads TYTPData.tdbx in Write_My_TPT's order: the header goes into FD_vPr8, then yTPTmp (41 ×
    ''' 11 × 1025), RUTPTmp (41 × 11) and tpTXT_ (1025 × 4). While reading yTPTmp it counts oPtpT,
    ''' which is reset first.
    ''' </summary>
    Public Sub Open_My_TPT()
        Dim n_pp1 As Short
        n_pp1 = Val(Year(Now()))
        Dim n_pp As Short
        Dim j, i, k As Short
        ' n_pp is the current year minus 2019 and selects the i index inspected below. If the
        ' offset lies outside 0..10, no i matches and oPtpT stays 0.
        n_pp = n_pp1 - (2019)
        oPtpT = 0
        Try
            Using SR As New StreamReader(My.Application.Info.DirectoryPath & "\GData\TYTPData.tdbx", System.Text.Encoding.GetEncoding(1251)) ' Чтение
                FD_vPr8 = SR.ReadLine
                For k = 0 To 40
                    For i = 0 To 10
                        For j = 0 To 1024
                            yTPTmp(k, i, j) = SR.ReadLine
                            ' For k = 31 and i = n_pp, positions j below oPtp whose value is 0 are
                            ' counted. Example: oPtp = 4 with values 0, 5, 0, 0 at j = 0..3 gives
                            ' oPtpT = 3, while zeros at j ≥ 4 are ignored. oPtp comes from
                            ' Load_TP.
                            If k = 31 And i = n_pp Then
                                If yTPTmp(31, n_pp, j) = 0 Then
                                    If j <= oPtp - 1 Then
                                        oPtpT = oPtpT + 1
                                    End If
                                End If
                            End If
                        Next
                    Next
                Next
                For i = 0 To 40
                    For j = 0 To 10
                        RUTPTmp(i, j) = SR.ReadLine
                    Next
                Next
                For i = 0 To 1024
                    For j = 0 To 3
                        tpTXT_(i, j) = SR.ReadLine
                    Next
                Next
            End Using


        Catch ex As Exception
            ' Silent unless the header just read, or the value FD_vPr8 already held, equals vPr.
            If FD_vPr8 = vPr Then
                MsgBox("Произошел сбой чтения файла данных!" & Chr(13) & Chr(10) & "Шаблон годового техпроцесса! ", MsgBoxStyle.Exclamation + MsgBoxStyle.SystemModal, "ВНИМАНИЕ! ")
                Logi("Событие: " & Format(Now, "yyyy-MM-dd HH-mm-ss") & " sub= Open_My_TPT " & Chr(10) & "Ошибка: " & Chr(10) & ex.ToString & Chr(10) & " ------------------------------------------" & Chr(10))
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Writes TYTPData.tdbx in the order Open_My_TPT reads: vPr, then yTPTmp with the last index
    ''' fastest, then RUTPTmp, then tpTXT_. That is 1 + 462,275 + 451 + 4100 = 466,827 lines.
    ''' </summary>
    Public Sub Write_My_TPT()
        ' PrBar chooses the bar: D_TPU.PB1 when it is 1, D_TPTemp.PB1 otherwise. pb1 is that
        ' bar's Maximum, and the same bar is shown, updated and hidden. Fractions of at most 0.8
        ' keep Value within Maximum.
        If PrBar = 1 Then pb1 = D_TPU.PB1.Maximum Else pb1 = D_TPTemp.PB1.Maximum
        If PrBar = 1 Then D_TPU.PB1.Visible = True Else D_TPTemp.PB1.Visible = True
        Try
            Using SW As New StreamWriter(My.Application.Info.DirectoryPath & "\GData\TYTPData.tdbx", False, System.Text.Encoding.GetEncoding(1251))
                SW.WriteLine(vPr)
                Dim j, i, k As Short
                For k = 0 To 40
                    For i = 0 To 10
                        For j = 0 To 1024
                            SW.WriteLine(yTPTmp(k, i, j)) 'Выходной файл
                        Next
                        ' Progress follows fixed fractions rather than the loop counters. Across
                        ' the yTPTmp section the bar alternates between 30% and 40% of pb1; it
                        ' shows 50% at the section's end, 60% during RUTPTmp and 80% before
                        ' tpTXT_. With pb1 = 200 the values are 60, 80, 100, 120 and 160.
                        If PrBar = 1 Then D_TPU.PB1.Value = pb1 * (0.3) Else D_TPTemp.PB1.Value = pb1 * (0.3)
                    Next
                    If PrBar = 1 Then D_TPU.PB1.Value = pb1 * (0.4) Else D_TPTemp.PB1.Value = pb1 * (0.4)
                Next
                If PrBar = 1 Then D_TPU.PB1.Value = pb1 * (0.5) Else D_TPTemp.PB1.Value = pb1 * (0.5)
                For i = 0 To 40
                    For j = 0 To 10
                        SW.WriteLine(RUTPTmp(i, j)) 'Выходной файл
                    Next
                    If PrBar = 1 Then D_TPU.PB1.Value = pb1 * (0.6) Else D_TPTemp.PB1.Value = pb1 * (0.6)
                Next
                If PrBar = 1 Then D_TPU.PB1.Value = pb1 * (0.8) Else D_TPTemp.PB1.Value = pb1 * (0.8)
                For i = 0 To 1024
                    For j = 0 To 3
                        SW.WriteLine(tpTXT_(i, j)) 'Выходной файл
                    Next
                Next
            End Using
            ' Hidden only after the Using has closed the file; the Catch hides it too.
            If PrBar = 1 Then D_TPU.PB1.Visible = False Else D_TPTemp.PB1.Visible = False
        Catch ex As Exception
            MessageBox.Show("Ошибка: " & ex.Message)
            Logi("Событие: " & Format(Now, "yyyy-MM-dd HH-mm-ss") & " sub= Write_My_TPT " & Chr(10) & "Ошибка: " & Chr(10) & ex.ToString & Chr(10) & " ------------------------------------------" & Chr(10))
            If PrBar = 1 Then D_TPU.PB1.Visible = False Else D_TPTemp.PB1.Visible = False
        End Try
    End Sub

    ''' <summary>
    ''' Saves a whole graph to NameFiGr in the layout Open_MyGRAFIC2 reads. The sections are the
    ''' marker "9250119", trimmed strMonth and strYear, BD_U, BD_RU, GR, M_TP, TP, RUTPTmp, yTPTmp,
    ''' Y_TP, three serviceCod values and tpTXT_. Every section is written in full whatever chTmp
    ''' and chBYTP are, so a reader can skip a section by its line count. NamePath is updated only
    ''' after the file has closed, so a failed save leaves it unchanged.
    ''' </summary>
    Public Sub Write_MyGRAFIC2()
        Dim u, n, d, g, i, j As Short

        Try
            ' NameFiGr is used as a full path, with no folder prefix added.
            Using SW As New StreamWriter(NameFiGr, False, System.Text.Encoding.GetEncoding(1251))

                ' The marker is a constant, not vPr. Open_MyGRAFIC2 compares its first character
                ' to pick the format, then compares it as a whole number.
                SW.WriteLine("9250119")
                SW.WriteLine(Trim(strMonth))
                SW.WriteLine(Trim(strYear)) 'Выходной файл

                For u = 0 To 30
                    For n = 0 To 300
                        SW.WriteLine(BD_U(u, n)) 'Выходной файл
                    Next
                Next

                For u = 0 To 30
                    For n = 0 To 300
                        SW.WriteLine(BD_RU(u, n)) 'Выходной файл
                    Next
                Next
                For n = 0 To 30
                    For d = 0 To 50
                        For g = 0 To 10
                            SW.WriteLine(GR(n, d, g)) 'Выходной файл
                        Next
                    Next
                Next
                For u = 0 To 30
                    For n = 0 To 32
                        For d = 0 To 10
                            For g = 0 To 32
                                SW.WriteLine(M_TP(u, n, d, g)) 'Выходной файл
                            Next
                        Next
                    Next
                Next
                For u = 0 To 1024
                    For g = 0 To 32
                        SW.WriteLine(TP(u, g)) 'Выходной файл
                    Next
                Next

                For u = 0 To 40
                    For g = 0 To 10
                        SW.WriteLine(RUTPTmp(u, g))  'Выходной файл
                    Next
                Next
                For u = 0 To 40
                    For n = 0 To 10
                        For g = 0 To 1024
                            SW.WriteLine(yTPTmp(u, n, g))  'Выходной файл
                        Next
                    Next
                Next

                For u = 0 To 10
                    For n = 0 To 12
                        For d = 0 To 1024
                            For g = 0 To 32
                                SW.WriteLine(Y_TP(u, n, d, g))  'Выходной файл
                            Next
                        Next
                    Next
                Next
                ' The three service values sit between Y_TP and tpTXT_. Open_MyGRAFIC2 reads them
                ' under an inner Try, so a file that ends early still keeps the sections before
                ' them.
                SW.WriteLine(serviceCod1)
                SW.WriteLine(serviceCod2)
                SW.WriteLine(serviceCod3)
                For i = 0 To 1024
                    For j = 0 To 3
                        SW.WriteLine(tpTXT_(i, j))
                    Next
                Next


            End Using
            NamePath = NameFiGr
        Catch ex As Exception
            MessageBox.Show("Ошибка: " & ex.Message)
            Logi("Событие: " & Format(Now, "yyyy-MM-dd HH-mm-ss") & " sub= Write_MyGRAFIC2 " & Chr(10) & "Ошибка: " & Chr(10) & ex.ToString & Chr(10) & " ------------------------------------------" & Chr(10))
        End Try
    End Sub

    ''' <summary>
    ''' Loads a graph file from NameFiGr, and its first line decides the path. An older first digit
    ''' offers conversion through Open_MyGRAFIC2_OLD plus reloads of the GData tables; otherwise the
    ''' sections are read in Write_MyGRAFIC2's order. chTmp and chBYTP choose whether the template
    ''' and yearly sections replace the global arrays or go into local arrays that are dropped,
    ''' which keeps the reader aligned for later sections. On success NamePath becomes NameFiGr and
    ''' the user is told which tables came from the file.
    ''' </summary>
    Public Sub Open_MyGRAFIC2()

        Dim n2, i, u As Short
        Dim n, d, g, j As Short
        Dim w As String
        ' Local arrays sized like the global ones. They absorb the sections the user chose not to
        ' take from the file, so the line position stays aligned.
        Dim tpTXT__(1024, 3) As String
        Dim tpones1XXT2(40, 10) As String
        Dim tpones3YYT(10, 12, 1024, 32) As String
        Dim tpones3Temp2(40, 10, 1024) As Short
        w = ""
        Dim cBt As Integer = 0, cBy As Integer = 0
        ' The cursor shows AppStarting during the load; the conversion exits, the normal path and
        ' the Catch each set it back to Default.
        Form2.Cursor = Cursors.AppStarting
        Try
            Using SR As New StreamReader(NameFiGr, System.Text.Encoding.GetEncoding(1251)) ' Чтение
                vFG = SR.ReadLine
                ' Only the first characters are compared. With vFG = "8250119", Val gives 8 < 9
                ' and the conversion prompt appears. With "9250118" this check passes, and the
                ' whole-number check after the Using catches it instead.
                If Val(Left("9250119", 1)) > Val(Left(vFG, 1)) Then
                    Select Case MsgBox("Вы пытаетесь загрузить файл графика устаревшей Вериии!" & Chr(13) & Chr(10) &
                                       "Сейчас будет проведена процедура конвертации файла до новой версии." & Chr(13) & Chr(10) &
                                       "Затем выполните пункты описанные ниже: " & Chr(13) & Chr(10) &
                                       "1 - проверте шаблон техпроцесса на правильность выбранных пунктов!" & Chr(13) & Chr(10) &
                                       "2 - проверте годовой план техпроцесса на правильность запланированных пунктов!" & Chr(13) & Chr(10) &
                                       "3 - проверте месячный план техпроцесса на правильность запланированных пунктов!" & Chr(13) & Chr(10) &
                                       "4 - проверте 'настройки вывода графика' на правильность вывода пунктов техпроцесса под графиком при печати!" & Chr(13) & Chr(10) &
                                       "5 - проверте полноту и правильность заполнения данных 'УЧАСТОК', 'РАБОТНИКИ'!" & Chr(13) & Chr(10) &
                                       "6 - После выполненых изменений, обязательно сохраните график!" & Chr(13) & Chr(10) &
                                       Chr(13) & Chr(10) &
                                       "Если Вы хотите продолжить, нажмите кнопку ДА", MsgBoxStyle.Exclamation + MsgBoxStyle.YesNo + MsgBoxStyle.SystemModal, "ВНИМАНИЕ!")
                        Case MsgBoxResult.Yes
                            ' Yes: Open_MyGRAFIC2_OLD reopens NameFiGr and reads the old layout.
                            ' Then TP, Y_TP and the template are reloaded from GData, in this
                            ' order because Open_My_TPT counts against the oPtp that Load_TP sets.
                            ' These reloads replace the TP table that the old-layout reader just
                            ' filled.
                            Open_MyGRAFIC2_OLD()
                            Load_TP()
                            Open_My_TPYear()
                            Open_My_TPT()

                            ' The header fields read by the old layout are moved into fixed
                            ' columns of BD_U row 1, and BD_U(1,15) takes BD_RU(0,100), so the
                            ' converted data sits where the current layout keeps it.
                            BD_U(1, 1) = FD_NaS
                            BD_U(1, 5) = FD_KC
                            BD_U(1, 14) = FD_KP
                            BD_U(1, 2) = FD_ND
                            BD_U(1, 3) = FD_Boss
                            BD_U(1, 4) = FD_As1
                            BD_U(1, 7) = FD_As2
                            BD_U(1, 9) = FD_TUL
                            BD_U(1, 6) = FD_Ing
                            BD_U(1, 8) = FD_IDoc
                            BD_U(1, 12) = FD_NaU
                            BD_U(1, 11) = FD_NoU
                            BD_U(1, 13) = FD_Kol
                            BD_U(1, 15) = BD_RU(0, 100)
                            ' For rows 0 through Val(FD_Kol), column 51 of BD_RU moves to column
                            ' 53 and column 51 is cleared; FD_Kol = "5" moves six rows. A
                            ' non-numeric FD_Kol gives Val 0, so only row 0 moves.
                            For n2 = 0 To Val(FD_Kol)
                                BD_RU(n2, 53) = BD_RU(n2, 51)
                                BD_RU(n2, 51) = ""
                            Next
                            Form2.Cursor = Cursors.Default
                            ' Returns without the version warning and without touching ERRzGR or
                            ' NamePath here; Open_MyGRAFIC2_OLD sets NamePath itself when it
                            ' succeeds.
                            Exit Sub
                        ' No: only vFG has been replaced, and every other table keeps its earlier
                        ' contents.
                        Case MsgBoxResult.No
                            Form2.Cursor = Cursors.Default
                            Exit Sub
                    End Select
                End If
                ' From here the current layout is read section by section; each loop's bounds must
                ' match Write_MyGRAFIC2's exactly.
                strMonth = SR.ReadLine
                strYear = SR.ReadLine
                For u = 0 To 30
                    For n2 = 0 To 300
                        BD_U(u, n2) = SR.ReadLine
                    Next
                Next
                For u = 0 To 30
                    For n2 = 0 To 300
                        BD_RU(u, n2) = SR.ReadLine
                    Next
                Next
                For n = 0 To 30
                    For d = 0 To 50
                        For g = 0 To 10
                            GR(n, d, g) = SR.ReadLine()
                        Next
                    Next
                Next
                For u = 0 To 30
                    For n2 = 0 To 32
                        For d = 0 To 10
                            For g = 0 To 32
                                M_TP(u, n2, d, g) = SR.ReadLine
                            Next
                        Next
                    Next
                Next
                For u = 0 To 1024
                    For g = 0 To 32
                        TP(u, g) = SR.ReadLine
                        If g = 1 Then
                            ' cBt counts TP rows with a non-empty column 1, in the same way as
                            ' oPtp in Load_TP, and bounds the zero count below.
                            If TP(u, 1) <> "" Then cBt = cBt + 1
                        End If
                    Next
                Next
                '======================================================
                If chTmp = 1 Then
                    ' With chTmp = 1, RUTPTmp and yTPTmp are taken from the file and replace what
                    ' Open_My_TPT loaded from GData.
                    For u = 0 To 40
                        For g = 0 To 10
                            RUTPTmp(u, g) = SR.ReadLine
                        Next
                    Next
                    For d = 0 To 40
                        For n2 = 0 To 10
                            For g = 0 To 1024
                                yTPTmp(d, n2, g) = Val(SR.ReadLine)
                                ' For row 31 and the file's year offset, Val(strYear) − 2019,
                                ' zeros at positions below cBt are counted into cBy. With cBt = 3
                                ' and zeros at g = 1 and g = 5, cBy ends at 1.
                                If d = 31 And n2 = Val(strYear) - 2019 Then
                                    If yTPTmp(31, Val(strYear) - 2019, g) = 0 Then
                                        If g + 1 <= cBt Then cBy = cBy + 1
                                    End If

                                End If
                            Next
                        Next
                    Next
                Else
                    ' Otherwise the same number of lines, 451 and then 462,275, is read into local
                    ' arrays and dropped, so the reader lands on the Y_TP section.
                    For u = 0 To 40
                        For g = 0 To 10
                            tpones1XXT2(u, g) = SR.ReadLine
                        Next
                    Next
                    For d = 0 To 40
                        For n2 = 0 To 10
                            For g = 0 To 1024
                                tpones3Temp2(d, n2, g) = Val(SR.ReadLine)
                                If d = 31 And n2 = Val(strYear) - 2019 Then
                                    If tpones3Temp2(31, Val(strYear) - 2019, g) = 0 Then
                                        If g + 1 <= cBt Then cBy = cBy + 1
                                    End If

                                End If
                            Next
                        Next
                    Next
                End If

                '======================================================
                If chBYTP = 1 Then
                    ' With chBYTP = 1, Y_TP comes from the file. Otherwise its 4,836,975 lines go
                    ' into tpones3YYT and are dropped.
                    For u = 0 To 10
                        For n2 = 0 To 12
                            For d = 0 To 1024
                                For g = 0 To 32
                                    Y_TP(u, n2, d, g) = SR.ReadLine
                                Next
                            Next
                        Next
                    Next
                Else
                    For u = 0 To 10
                        For n2 = 0 To 12
                            For d = 0 To 1024
                                For g = 0 To 32
                                    tpones3YYT(u, n2, d, g) = SR.ReadLine
                                Next
                            Next
                        Next
                    Next
                End If
                Form2.Cursor = Cursors.Default
                ' The trailing section is read under its own Try; any exception here is swallowed,
                ' keeping everything already read above.
                Try
                    serviceCod1 = SR.ReadLine()
                    serviceCod2 = SR.ReadLine()
                    serviceCod3 = SR.ReadLine()
                    If chTmp = 1 Then
                        For i = 0 To 1024
                            For j = 0 To 3
                                tpTXT_(i, j) = SR.ReadLine()
                            Next
                        Next
                    Else
                        For i = 0 To 1024
                            For j = 0 To 3
                                tpTXT__(i, j) = SR.ReadLine()
                            Next
                        Next
                    End If


                Catch ex As Exception
                End Try


            End Using
            ' The whole marker is compared as a number, so a file whose first line is numerically
            ' below 9250119, such as "9250118", loads but gets this warning afterwards.
            If Val("9250119") > Val(vFG) Then
                MsgBox("Вы пытаетесь загрузить файл графика с устаревшим техпроцессом!" & Chr(13) & Chr(10) & "ТЕХПРОЦЕСС сбит!" & Chr(13) & Chr(10) & "Зайдите на вкладку ДАННЫЕ и нажмите кнопку СБОЙ ТЕХПРОЦЕССА " & Chr(13) & Chr(10) & "1 - проверте шаблон техпроцесса на правильность отмеченных пунктов!" & Chr(13) & Chr(10) & "2 - проверте правильность отмеченных пунктов Годового техпроцесса!" & Chr(13) & Chr(10) & "3 - проверте месячный план техпроцесса на правильность запланированных пунктов!" & Chr(13) & Chr(10) & "После изменения техпроцесса, обязательно сохраните график!", MsgBoxStyle.Exclamation + MsgBoxStyle.SystemModal, "ВНИМАНИЕ! ")
            End If
        Catch ex As Exception
            Form2.Cursor = Cursors.Default
            ' Here the comparison is between strings, character by character, so "9250119" >
            ' "9250118" holds. When it holds, the failure is presented as an outdated file and
            ' logged under Load_grafik; otherwise the raw message is shown and logged under
            ' Open_MyGRAFIC2.
            If "9250119" > vFG Then
                MsgBox("Вы пытаетесь загрузить файл графика с устаревшим техпроцессом!" & Chr(13) & Chr(10) & "ТЕХПРОЦЕСС сбит!" & Chr(13) & Chr(10) & "Зайдите на вкладку ДАННЫЕ и нажмите кнопку СБОЙ ТЕХПРОЦЕССА " & Chr(13) & Chr(10) & "1 - проверте шаблон техпроцесса на правильность отмеченных пунктов!" & Chr(13) & Chr(10) & "2 - проверте правильность отмеченных пунктов Годового техпроцесса!" & Chr(13) & Chr(10) & "3 - проверте месячный план техпроцесса на правильность запланированных пунктов!" & Chr(13) & Chr(10) & "После изменения техпроцесса, обязательно сохраните график!", MsgBoxStyle.Exclamation + MsgBoxStyle.SystemModal, "ВНИМАНИЕ! ")
                Logi("Событие: " & Format(Now, "yyyy-MM-dd HH-mm-ss") & " sub= Load_grafik " & Chr(10) & "Ошибка: " & Chr(10) & ex.ToString & Chr(10) & " ------------------------------------------" & Chr(10))
            Else
                MsgBox(" ОШИБКА: " & ex.Message, MsgBoxStyle.Exclamation, "ВНИМАНИЕ!")
                Logi("Событие: " & Format(Now, "yyyy-MM-dd HH-mm-ss") & " sub= Open_MyGRAFIC2 " & Chr(10) & "Ошибка: " & Chr(10) & ex.ToString & Chr(10) & " ------------------------------------------" & Chr(10))
            End If
            ' ERRzGR = 1 marks the load as failed, and sog and sog1 are cleared with it.
            ERRzGR = 1
            sog = 0
            sog1 = 0
        Finally
        End Try
        ' The success branch runs only when ERRzGR is not 1 on return. This method sets ERRzGR to
        ' 1 on failure but does not clear it beforehand, so a 1 left by an earlier failure, for
        ' example from Load_Gr_ini, also skips this branch after a good load.
        If ERRzGR = 1 Then
        Else
            ERRzGR = 0
            NamePath = NameFiGr
            ' These notices warn that the template or the base yearly table now comes from the
            ' graph file and not from the GData base.
            If chTmp = 1 Then MsgBox("ШАБЛОН Техпроцесса загружен не из основной базы, а из файла-графика!", MsgBoxStyle.Exclamation, "ВНИМАНИЕ")
            If chBYTP = 1 Then MsgBox("БАЗОВЫЙ Техпроцесс загружен не из основной базы, а из файла-графика!", MsgBoxStyle.Exclamation, "ВНИМАНИЕ")
        End If

    End Sub
    ''' <summary>
    ''' Reads the older graph layout: the marker, month, year, fifteen FD_ header fields, BD_RU, GR,
    ''' M_TP with 11 × 11 in its last two indices and TP at 301 × 17. Then come template and yearly
    ''' sections sized 301 and 7 where the current layout uses 1025 and 33. Those last three
    ''' sections land in local arrays and are copied out only when chBYTP = 1.
    ''' </summary>
    Public Sub Open_MyGRAFIC2_OLD()
        Dim n, d, g As Short
        Dim tpones1XXT2(40, 10) As String
        Dim tpones3YYT(10, 12, 300, 6) As String
        Dim tpones3Temp(40, 10, 300) As Short
        Try
            Using SR As New StreamReader(NameFiGr, System.Text.Encoding.GetEncoding(1251)) ' Чтение
                ' The marker is read again because this method opens its own reader at the start
                ' of the file.
                vFG = SR.ReadLine
                strMonth = SR.ReadLine
                strYear = SR.ReadLine
                FD_NaS = SR.ReadLine
                FD_KC = SR.ReadLine
                FD_KP = SR.ReadLine
                FD_ND = SR.ReadLine
                FD_Boss = SR.ReadLine
                FD_As1 = SR.ReadLine
                FD_As2 = SR.ReadLine
                FD_TUL = SR.ReadLine
                FD_Ing = SR.ReadLine
                FD_IDoc = SR.ReadLine
                FD_NBr = SR.ReadLine
                FD_NaB = SR.ReadLine
                FD_NoU = SR.ReadLine
                FD_NaU = SR.ReadLine
                FD_Kol = SR.ReadLine
                For n = 0 To 30
                    For d = 0 To 300
                        BD_RU(n, d) = SR.ReadLine
                    Next
                Next
                For n = 0 To 30
                    For d = 0 To 50
                        For g = 0 To 10
                            GR(n, d, g) = SR.ReadLine()
                        Next
                    Next
                Next
                For n = 0 To 30
                    For d = 0 To 32
                        For g = 0 To 10
                            For k = 0 To 10
                                M_TP(n, d, g, k) = SR.ReadLine
                            Next
                        Next
                    Next
                Next
                For n = 0 To 300
                    For g = 0 To 16
                        TP(n, g) = SR.ReadLine
                    Next
                Next
                For n = 0 To 40
                    For g = 0 To 10
                        tpones1XXT2(n, g) = SR.ReadLine
                    Next
                Next
                For n = 0 To 40
                    For d = 0 To 10
                        For g = 0 To 300
                            tpones3Temp(n, d, g) = Val(SR.ReadLine)
                        Next
                    Next
                Next
                For n = 0 To 10
                    For d = 0 To 12
                        For g = 0 To 300
                            For k = 0 To 6
                                tpones3YYT(n, d, g, k) = SR.ReadLine
                            Next
                        Next
                    Next
                Next
            End Using
            ' With chBYTP = 1, old year slots 4 to 10 become slots 0 to 6 of Y_TP and yTPTmp: old
            ' slot 4 goes to 0 and slot 10 to 6. New slots 7 to 10, and cells beyond 300 or beyond
            ' 6 in the last two indices, keep their previous contents.
            If chBYTP = 1 Then

                For n = 4 To 10

                    For p = 0 To 12

                        For ppp = 0 To 300

                            For pppp = 0 To 6
                                Y_TP(n - 4, p, ppp, pppp) = tpones3YYT(n, p, ppp, pppp)
                            Next
                        Next
                    Next
                Next
                ' RUTPTmp is copied only when chTmp is non-zero, and only inside the chBYTP
                ' branch.
                If chTmp <> 0 Then
                    For i = 0 To 40
                        For ppp = 0 To 10
                            RUTPTmp(i, ppp) = tpones1XXT2(i, ppp)
                        Next
                    Next
                End If
                For o = 0 To 40
                    For k = 4 To 10
                        For p = 0 To 300
                            yTPTmp(o, k - 4, p) = tpones3Temp(o, k, p)
                        Next
                    Next
                Next
            End If


        Catch ex As Exception
            ' The failure is shown, logged and marked in ERRzGR, and sog and sog1 are cleared, as
            ' in Open_MyGRAFIC2.
            MsgBox(" ОШИБКА: " & ex.Message, MsgBoxStyle.Exclamation, "ВНИМАНИЕ!")
            Logi("Событие: " & Format(Now, "yyyy-MM-dd HH-mm-ss") & " sub= Open_MyGRAFIC2 OLD OLD " & Chr(10) & "Ошибка: " & Chr(10) & ex.ToString & Chr(10) & " ------------------------------------------" & Chr(10))
            ERRzGR = 1

            sog = 0
            sog1 = 0
        Finally
        End Try
        ' Same success rule as Open_MyGRAFIC2: the branch depends on ERRzGR not being 1. On the
        ' conversion path this is where NamePath gets set.
        If ERRzGR = 1 Then
        Else
            ERRzGR = 0
            NamePath = NameFiGr
            If chTmp = 1 Then MsgBox("ШАБЛОН Техпроцесса загружен не из основной базы, а из файла-графика!", MsgBoxStyle.Exclamation, "ВНИМАНИЕ")
            If chBYTP = 1 Then MsgBox("БАЗОВЫЙ Техпроцесс загружен не из основной базы, а из файла-графика!", MsgBoxStyle.Exclamation, "ВНИМАНИЕ")
        End If

    End Sub

    ''' <summary>
    ''' Reads a layout that shares Open_MyGRAFIC2_OLD's header but has M_TP's last index up to 32
    ''' and TP at 1025 × 33, and stops after TP. GR values pass through Val, so "12" becomes 12 and
    ''' a non-numeric line becomes 0. Failures are shown but not logged.
    ''' </summary>
    Public Sub Open_MyGRAFIC3()
        Dim n, d, g As Short
        Dim tpones1XXT2(40, 10) As String
        Dim tpones3YYT(10, 12, 300, 6) As String
        Dim tpones3Temp(40, 10, 300) As Short
        Try
            Using SR As New StreamReader(NameFiGr, System.Text.Encoding.GetEncoding(1251)) ' Чтение
                vFG = SR.ReadLine
                strMonth = SR.ReadLine
                strYear = SR.ReadLine
                FD_NaS = SR.ReadLine
                FD_KC = SR.ReadLine
                FD_KP = SR.ReadLine
                FD_ND = SR.ReadLine
                FD_Boss = SR.ReadLine
                FD_As1 = SR.ReadLine
                FD_As2 = SR.ReadLine
                FD_TUL = SR.ReadLine
                FD_Ing = SR.ReadLine
                FD_IDoc = SR.ReadLine
                FD_NBr = SR.ReadLine
                FD_NaB = SR.ReadLine
                FD_NoU = SR.ReadLine
                FD_NaU = SR.ReadLine
                FD_Kol = SR.ReadLine
                For n = 0 To 30
                    For d = 0 To 300
                        BD_RU(n, d) = SR.ReadLine
                    Next
                Next
                For n = 0 To 30
                    For d = 0 To 50
                        For g = 0 To 10
                            GR(n, d, g) = Val(SR.ReadLine())
                        Next
                    Next
                Next
                For n = 0 To 30
                    For d = 0 To 32
                        For g = 0 To 10
                            For k = 0 To 32
                                M_TP(n, d, g, k) = SR.ReadLine
                            Next
                        Next
                    Next
                Next
                For n = 0 To 1024
                    For g = 0 To 32
                        TP(n, g) = SR.ReadLine
                    Next
                Next

            End Using

        Catch ex As Exception
            MsgBox(" ОШИБКА: " & ex.Message, MsgBoxStyle.Exclamation, "ВНИМАНИЕ!")
            ERRzGR = 1
            sog = 0
            sog1 = 0
        Finally
        End Try
        If ERRzGR = 1 Then
        Else
            ERRzGR = 0
            NamePath = NameFiGr
        End If

    End Sub

    ''' <summary>
    ''' Reads GPData.tdbx into iniG, 1025 × 4 values, after the header line stored in FD_vPr9.
    ''' </summary>
    Public Sub Load_Gr_ini()
        Dim j, i As Short
        Try
            Using SR As New StreamReader(My.Application.Info.DirectoryPath & "\GData\GPData.tdbx", System.Text.Encoding.GetEncoding(1251)) ' Чтение
                FD_vPr9 = SR.ReadLine
                For j = 0 To 1024
                    For i = 0 To 3
                        iniG(j, i) = SR.ReadLine
                    Next
                Next
            End Using

        Catch ex As Exception
            ' When the header matched, iniG is cleared entirely rather than left half-read. ERRzGR
            ' is set as well, which also blocks the success branch of the graph loaders until it
            ' is reset.
            If FD_vPr9 = vPr Then
                For j = 0 To 1024
                    For i = 0 To 3
                        iniG(j, i) = ""
                    Next
                Next
                MsgBox("Произошел сбой чтения файла данных!" & Chr(13) & Chr(10) & "Настройки вывода графика на печать БУДУТ СБРОШЕНЫ! ", MsgBoxStyle.Exclamation + MsgBoxStyle.SystemModal, "ВНИМАНИЕ! ")
                Logi("Событие: " & Format(Now, "yyyy-MM-dd HH-mm-ss") & " sub= Load_Gr_ini " & Chr(10) & "Ошибка: " & Chr(10) & ex.ToString & Chr(10) & " ------------------------------------------" & Chr(10))
                ERRzGR = 1
                sog = 0
                sog1 = 0
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Writes vPr and iniG, 4101 lines, in the order Load_Gr_ini reads them.
    ''' </summary>
    Public Sub Write_Gr_ini()
        Try
            Using SW As New StreamWriter(My.Application.Info.DirectoryPath & "\GData\GPData.tdbx", False, System.Text.Encoding.GetEncoding(1251))
                SW.WriteLine(vPr)
                Dim j, i As Short
                For j = 0 To 1024
                    For i = 0 To 3
                        SW.WriteLine(iniG(j, i))
                    Next
                Next
            End Using
        Catch ex As Exception
            MessageBox.Show("Ошибка: " & ex.Message)
            Logi("Событие: " & Format(Now, "yyyy-MM-dd HH-mm-ss") & " sub=  Write_Gr_ini " & Chr(10) & "Ошибка: " & Chr(10) & ex.ToString & Chr(10) & " ------------------------------------------" & Chr(10))
        End Try
    End Sub

    ''' <summary>
    ''' Writes iniB(0..10) as 11 lines to Resurse\bdini.bini, with no header and no Try.
    ''' open_base_ini reads the same 11 lines back.
    ''' </summary>
    Public Sub write_base_ini()
        Dim i As Short
        Using SW As New StreamWriter(My.Application.Info.DirectoryPath & "\Resurse\bdini.bini", False, System.Text.Encoding.GetEncoding(1251))
            For i = 0 To 10
                SW.WriteLine(iniB(i))
            Next
        End Using
    End Sub

    ''' <summary>
    ''' Report data for helper 004 (OrToWord), in the order its open_OR reads Resurse\GOT.tgr: 31
    ''' lines of Oth, then OthTU row by row, 31 × 11 lines.
    ''' </summary>
    Public Sub write_OR()
        Dim i, j As Short
        ' Each call replaces GOT.tgr. There is no Try, so errors reach the caller.
        Using SW As New StreamWriter(My.Application.Info.DirectoryPath & "\Resurse\GOT.tgr", False, System.Text.Encoding.GetEncoding(1251))
            For i = 0 To 30
                SW.WriteLine(Oth(i))
            Next
            For i = 0 To 30
                For j = 0 To 10
                    SW.WriteLine(OthTU(i, j))
                Next
            Next
        End Using
    End Sub

    ''' <summary>
    ''' There is no Try: a missing bdini.bini throws to the caller, and a short file leaves the
    ''' trailing iniB entries set to Nothing.
    ''' </summary>
    Public Sub open_base_ini()
        Dim i As Short
        Using SR As New StreamReader(My.Application.Info.DirectoryPath & "\Resurse\bdini.bini", System.Text.Encoding.GetEncoding(1251))
            For i = 0 To 10
                iniB(i) = SR.ReadLine
            Next
        End Using
    End Sub

    ''' <summary>
    ''' Writes dbs(0..100), 101 lines with no header, to Resurse\dbs.bini. Errors reach the caller.
    ''' </summary>
    Public Sub write_dbSET()
        Dim i As Short
        Using sw As New StreamWriter(My.Application.Info.DirectoryPath & "\Resurse\dbs.bini", False, System.Text.Encoding.GetEncoding(1251))
            For i = 0 To 100

                sw.WriteLine(dbs(i))

            Next
        End Using

    End Sub

    ''' <summary>
    ''' Reads dbs(0..100). On failure the message asks the user to set the path to the program's
    ''' backup copy again, and dbs keeps the entries read before the error.
    ''' </summary>
    Public Sub open_dbSET()
        Try


            Dim i As Short
            Using sR As New StreamReader(My.Application.Info.DirectoryPath & "\Resurse\dbs.bini", System.Text.Encoding.GetEncoding(1251))

                For i = 0 To 100

                    dbs(i) = sR.ReadLine

                Next
            End Using
        Catch ex As Exception
            MsgBox(" ОШИБКА: " & ex.Message & Chr(10) & "Вам необходимо будет прописать путь к резервной копии базы программы...", MsgBoxStyle.Exclamation, "ВНИМАНИЕ!")


        End Try
    End Sub


    ''' <summary>
    ''' Writes sdb(i, j) one value per line, 101 × 101 = 10201 lines, with row i outermost.
    ''' </summary>
    Public Sub write_SET()
        Dim i, j As Short
        Using sw As New StreamWriter(My.Application.Info.DirectoryPath & "\Resurse\sdb.csv", False, System.Text.Encoding.GetEncoding(1251))
            For i = 0 To 100
                For j = 0 To 100
                    sw.WriteLine(sdb(i, j))
                Next
            Next
        End Using
    End Sub

    ''' <summary>
    ''' Reads sdb.csv whole with File.ReadAllLines into local variables: the line count, the number
    ''' of ';'-separated fields on the second line, and that line's second field. It then beeps. A
    ''' file with fewer than two lines, or a second line without ';', throws into the Catch, which
    ''' reports a missing file.
    ''' </summary>
    Public Sub open_SET()
        Try
            Dim arrLines() As Object
            Dim lnCount, lnLength As Short
            Dim ln As String
            arrLines = File.ReadAllLines(My.Application.Info.DirectoryPath & "\Resurse\sdb.csv", Encoding.GetEncoding(1251))
            lnCount = arrLines.GetLength(0)

            lnLength = arrLines(1).Split(";").Length
            ln = Split(arrLines(1), ";")(1)
            Beep()
        Catch ex As Exception
            MsgBox(" ОШИБКА: " & ex.Message & Chr(10) & "Не найден файл справочников программы...", MsgBoxStyle.Exclamation, "ВНИМАНИЕ!")

        End Try


    End Sub

    ''' <summary>
    ''' Writes a printing copy of the current graph to графики\tempprint.grft, overwriting it, and
    ''' sets NameFiGrC to the графики в печать folder. Its section order differs from
    ''' Write_MyGRAFIC2's: FD_NH follows BD_U, ArrayHoliday follows BD_RU, Y_TP precedes TP, yTPTmp
    ''' precedes RUTPTmp, and LRK and iniG precede tpTXT_, with no serviceCod lines. There is no
    ''' Try.
    ''' </summary>
    Public Sub Write_TempMyGRAFIC2()
        Dim u, n, d, g, i, j As Short

        NameFiGrC = My.Application.Info.DirectoryPath & "\графики в печать\"
        NameFiGrT = My.Application.Info.DirectoryPath & "\графики\tempprint.grft"
        Using SW As New StreamWriter(NameFiGrT, False, System.Text.Encoding.GetEncoding(1251))

            SW.WriteLine("9250119")
            SW.WriteLine(Trim(strMonth))
            SW.WriteLine(Trim(strYear)) 'Выходной файл

            For u = 0 To 30
                For n = 0 To 300
                    SW.WriteLine(BD_U(u, n)) 'Выходной файл
                Next
            Next
            For u = 0 To 10
                For d = 0 To 12
                    For g = 0 To 2
                        SW.WriteLine(FD_NH(u, d, g))
                    Next
                Next
            Next
            For u = 0 To 30
                For n = 0 To 300
                    SW.WriteLine(BD_RU(u, n)) 'Выходной файл
                Next
            Next

            For n = 0 To 10
                For d = 0 To 50
                    For g = 0 To 3
                        SW.WriteLine(ArrayHoliday(n, d, g)) 'Выходной файл
                    Next
                Next
            Next

            For n = 0 To 30
                For d = 0 To 50
                    For g = 0 To 10
                        SW.WriteLine(GR(n, d, g)) 'Выходной файл
                    Next
                Next
            Next
            For u = 0 To 30
                For n = 0 To 32
                    For d = 0 To 10
                        For g = 0 To 32
                            SW.WriteLine(M_TP(u, n, d, g)) 'Выходной файл
                        Next
                    Next
                Next
            Next
            For u = 0 To 10
                For n = 0 To 12
                    For d = 0 To 1024
                        For g = 0 To 32
                            SW.WriteLine(Y_TP(u, n, d, g))  'Выходной файл
                        Next
                    Next
                Next
            Next

            For u = 0 To 1024
                For g = 0 To 32
                    SW.WriteLine(TP(u, g)) 'Выходной файл
                Next
            Next

            For u = 0 To 40
                For n = 0 To 10
                    For g = 0 To 1024
                        SW.WriteLine((yTPTmp(u, n, g)))  'Выходной файл
                    Next
                Next
            Next

            For u = 0 To 40
                For g = 0 To 10
                    SW.WriteLine(RUTPTmp(u, g))  'Выходной файл
                Next
            Next

            For u = 0 To 30
                SW.WriteLine(LRK(u))  'Выходной файл
            Next

            For i = 0 To 1024
                For j = 0 To 3
                    SW.WriteLine(iniG(i, j))
                Next
            Next
            For i = 0 To 1024
                For j = 0 To 3
                    SW.WriteLine(tpTXT_(i, j))
                Next
            Next


        End Using

    End Sub
    ' Новая версия графика
    Public Sub Write_TempMyGRAFIC3()
        ' The layout of Write_TempMyGRAFIC2, which Open_tempMyGRAFIC2 of the helpers reads, with the
        ' year from D_TPYear.CboxY instead of strYear and tY_TP instead of Y_TP. No Try, so errors
        ' reach the caller.
        Dim u, n, d, g, i, j As Short

        NameFiGrC = My.Application.Info.DirectoryPath & "\графики в печать\"
        ' Uses the same fixed path as Write_TempMyGRAFIC2, so each call replaces the copy either
        ' method wrote last.
        NameFiGrT = My.Application.Info.DirectoryPath & "\графики\tempprint.grft"

        Using SW As New StreamWriter(NameFiGrT, False, System.Text.Encoding.GetEncoding(1251))

            SW.WriteLine("9250119")
            SW.WriteLine(Trim(strMonth))
            SW.WriteLine(Trim(D_TPYear.CboxY.Text)) 'Выходной файл
            For u = 0 To 30
                For n = 0 To 300
                    SW.WriteLine(BD_U(u, n)) 'Выходной файл
                Next
            Next
            For u = 0 To 10
                For d = 0 To 12
                    For g = 0 To 2
                        SW.WriteLine(FD_NH(u, d, g))
                    Next
                Next
            Next
            For u = 0 To 30
                For n = 0 To 300
                    SW.WriteLine(BD_RU(u, n)) 'Выходной файл
                Next
            Next

            For n = 0 To 10
                For d = 0 To 50
                    For g = 0 To 3
                        SW.WriteLine(ArrayHoliday(n, d, g)) 'Выходной файл
                    Next
                Next
            Next

            For n = 0 To 30
                For d = 0 To 50
                    For g = 0 To 10
                        SW.WriteLine(GR(n, d, g)) 'Выходной файл
                    Next
                Next
            Next
            For u = 0 To 30
                For n = 0 To 32
                    For d = 0 To 10
                        For g = 0 To 32
                            SW.WriteLine(M_TP(u, n, d, g)) 'Выходной файл
                        Next
                    Next
                Next
            Next
            For u = 0 To 10
                For n = 0 To 12
                    For d = 0 To 1024
                        For g = 0 To 32
                            SW.WriteLine(tY_TP(u, n, d, g))  'Выходной файл
                        Next
                    Next
                Next
            Next

            For u = 0 To 1024
                For g = 0 To 32
                    SW.WriteLine(TP(u, g)) 'Выходной файл
                Next
            Next
            For u = 0 To 40
                For n = 0 To 10
                    For g = 0 To 1024
                        SW.WriteLine((yTPTmp(u, n, g)))  'Выходной файл
                    Next
                Next
            Next

            For u = 0 To 40
                For g = 0 To 10
                    SW.WriteLine(RUTPTmp(u, g))  'Выходной файл
                Next
            Next

            For u = 0 To 30
                SW.WriteLine(LRK(u))  'Выходной файл
            Next

            For i = 0 To 1024
                For j = 0 To 3
                    SW.WriteLine(iniG(i, j))
                Next
            Next
            For i = 0 To 1024
                For j = 0 To 3
                    SW.WriteLine(tpTXT_(i, j))
                Next
            Next

        End Using
    End Sub


    ''' <summary>
    ''' Reads log(0..50) from Gr.logx: 51 lines with no header, as Write_Gr_log writes them.
    ''' Failures show the message only and are not passed to Logi.
    ''' </summary>
    Public Sub Open_Gr_log()
        Dim j As Short
        Try
            Using SR As New StreamReader(My.Application.Info.DirectoryPath & "\GData\Gr.logx", System.Text.Encoding.GetEncoding(1251)) ' Чтение
                For j = 0 To 50
                    log(j) = SR.ReadLine
                Next
            End Using

        Catch ex As Exception
            MsgBox(" ОШИБКА: " & ex.Message, MsgBoxStyle.Exclamation, "ВНИМАНИЕ!")
        End Try
    End Sub

    ''' <summary>
    ''' Overwrites Gr.logx with the 51 log entries. A failure is shown in a message box and not
    ''' rethrown.
    ''' </summary>
    Public Sub Write_Gr_log()
        Try
            Using SW As New StreamWriter(My.Application.Info.DirectoryPath & "\GData\Gr.logx", False, System.Text.Encoding.GetEncoding(1251))
                Dim i As Short
                For i = 0 To 50
                    SW.WriteLine(log(i))
                Next

            End Using
        Catch ex As Exception
            MsgBox(" ОШИБКА: " & ex.Message, MsgBoxStyle.Exclamation, "ВНИМАНИЕ!")
        End Try
    End Sub
    Public Sub load_setsp()

    End Sub
    ''' <summary>
    ''' Releases a COM object's runtime wrapper with Marshal.ReleaseComObject, then forces a garbage
    ''' collection in Finally whether or not the release succeeded. A failure is shown in a message
    ''' box instead of being thrown to the caller.
    ''' </summary>
    Private Sub ReleaseObject(ByVal obj As Object)
        Try
            System.Runtime.InteropServices.Marshal.ReleaseComObject(obj)
            obj = Nothing
        Catch ex As Exception
            obj = Nothing
            MessageBox.Show("Exception occured while releasing object " + ex.ToString())
        Finally
            GC.Collect()
        End Try
    End Sub

End Module
