' Holds the program's shared state in public fields and fills it from text files that are read
' line by line in code page 1251. It also provides small date helpers. open_base_ini must run
' first, because Open_tempMyGRAFIC2 takes its file path from iniB(0). That loader reads the
' version text, month, year and every array in one fixed order. HolMonth, LearnMonth and LearnDay
' read the strMonth and strYear values the loader sets. Load failures are shown to the user,
' appended to the log through Logi and flagged in ERRzGR.
Imports Microsoft.Office.Interop

Public Module Module1
    ''' <summary>
    ''' Compared as text, not as a number, with vFGx when loading fails, to choose which message the
    ''' user sees.
    ''' </summary>
    Public Const vFG As String = "9220001"
    ''' <summary>
    ''' strMonth and strYear come from the second and third lines of the loaded file and drive the
    ''' date helpers below.
    ''' </summary>
    Public vFGx, strDay, strMonth, strYear As String
    Public intDay, intYear As UInt16
    Public Tstate, Trab, Cstate, Nstate As Integer
    Public Us1, Us2 As String
    Public iDay, intMonth As UInt16
    Public iChoice As Int16
    'Programm Mode Keys
    Public iE_Z As Int16
    Public FPathZ As String
    Public iICO As Int16
    Public iVID As Int16
    Public iVID2 As Int16
    Public NamePath As String
    Public KZoff As Int16
    Public KZoff2 As Int16
    Public zGR As Int16
    Public avTP As Int16 'Какая ТП отчет?
    Public ERRzGR As Int16
    Public TcGR As Int16
    Public PrtE As Int16
    Public ERRMsgBox As Int16
    ''' <summary>
    ''' Filled by open_OR: 31 lines into Oth, then 31 rows of 11 lines into OthTU.
    ''' </summary>
    Public Oth(30) As String
    Public OthTU(30, 10) As String
    'Sum Ob >= 120 H in MM
    Public nScrolRow As Integer
    Public nScrolRowWork As Integer
    Public YY As Integer
    Public sog As Integer
    Public SM0, SM1, SM2, SM3, SM4, SMN, mo_dS, SMNN As Single
    Public mSMN As Single
    'Set Object Begin Global
    Public setOB As Integer
    Public OB199 As Single
    'Dir H-Month
    Public BD_U(30, 300), T_U(30, 300), BD_RU(30, 300), T_RU(30, 300) As String
    Public BD_UU(1000), tBD_UU(1000) As String
    Public LRK(30) As Int16
    ''' <summary>
    ''' In ArrayHoliday the indexes are year offset, entry (0 to 50) and field. HolMonth reads field
    ''' 0 as text with a day in its first two characters and a month in its last two, field 2 as a
    ''' number, and field 3 as a year or a literal marker.
    ''' </summary>
    Public FD_NH(10, 12, 2), T_NH(10, 12, 2), ArrayHoliday(10, 50, 3) As String
    Private NUL As String
    'Dir Pre Grafic
    Public GR(30, 50, 10) As Single 'Первичный график
    'Dir End Pre Grafic
    'Directory Visible grafic
    Public M_TP(30, 32, 10, 32) As String 'Хранение видимого графика
    Public tM_TP(30, 32, 10, 32) As String 'Хранение видимого графика
    Public t2M_TP(30, 32, 10, 32) As String 'Хранение видимого графика
    ''' <summary>
    ''' Y_TP alone spans 11 x 13 x 1025 x 33 = 4,836,975 strings, each read from its own line by
    ''' Open_tempMyGRAFIC2, so it dominates load time and memory.
    ''' </summary>
    Public Y_TP(10, 12, 1024, 32) As String 'Хранение года видимого графика
    Public tY_TP(10, 12, 1024, 32) As String 'Хранение года видимого графика
    Public TP(1024, 32) As String 'Типы смен графика
    Public iniG(1024, 3) As String 'Типы смен графика
    Public tiniG(1024, 3) As String 'Типы смен графика
    Public tpTXT_(1024, 3) As String 'Типы смен графика
    Public FD_NaS, FD_KC, FD_KP, FD_ND As String
    Public T_NaS, T_KC, T_KP, T_ND As String
    Public FD_Boss, FD_As1, FD_As2 As String
    Public T_Boss, T_As1, T_As2 As String
    Public FD_TUL, FD_Ing, FD_IDoc As String
    Public T_TUL, T_Ing, T_IDoc As String
    Public FD_NBr, FD_NaB, FD_NaU, FD_NoU, FD_Kol As String
    Public T_NBr, T_NaB, T_NaU, T_NoU, T_Kol As String
    Public iniB(10) As String
    'Скользящие отчеты часовые
    Public yTPTmp(40, 10, 1024) As Int16 'Хранение видимого графика
    Public t_yTPTmp(40, 10, 1024) As Int16 'Хранение видимого графика
    Public RUTPTmp(40, 10) As String 'Хранение видимого графика
    Public tRUTPTmp(40, 10) As String 'Хранение видимого графика
    Public NameTemplate As String
    Public NameGR As String
    Public NameFiGr, NameFiTmp, NameTP, NameFiGrT As String
    Public PrBar As Int16
    'variable for coord
    Public col, row, col1, row1, S, col2, row2, col3, row3, col4, row4, colM, colM1, colM2, colR1, colR2, rowK, colK, colorMet As Int16
    Public NFicon As String

    '**************************
    '* Праздник в месяце
    '* Holiday in Month
    '**************************
    Public Function HolMonth(a As UInt16) As UInt16
        Dim HolDay, iD, i, bY As Int16
        HolMonth = 0
        ' The first index is the year minus 2019, as the main program fills ArrayHoliday, so only
        ' 2019 to 2029 fall inside it. For example, 2024 gives index 5.
        bY = Val(strYear) - 2019
        ' All 51 entries are checked without stopping, so if several match the same day the last
        ' one's value wins; empty entries are skipped.
        For iD = 0 To 50
            If ((Left(ArrayHoliday(bY, iD, 0), 2) <> "") And (Right(ArrayHoliday(bY, iD, 0), 2) <> "")) Then
                i = Val(Right(ArrayHoliday(bY, iD, 0), 2))
                ' For example, field 0 of 08.03 gives month 3 and day 8, which matches a = 8 in
                ' March when field 3 equals the left-trimmed strYear or the literal marker.
                If (i = Val(strMonth)) And ((ArrayHoliday(bY, iD, 3) = LTrim(strYear)) Or (ArrayHoliday(bY, iD, 3) = "пост")) Then
                    HolDay = Val(Left(ArrayHoliday(bY, iD, 0), 2))
                    If HolDay = a Then
                        ' Only values 1 to 25 are returned; anything else, including text that Val
                        ' reads as 0, leaves the result at 0, meaning no holiday.
                        If (Val(ArrayHoliday(bY, iD, 2)) > 0) And (Val(ArrayHoliday(bY, iD, 2)) < 26) Then HolMonth = Val(ArrayHoliday(bY, iD, 2))
                    End If
                End If
            End If
        Next
        Return HolMonth
    End Function

    '**************************
    '* Количество дней в месяце
    '* Days in Month
    '**************************


    Public Function LearnMonth(ByVal sMonht As Integer) As Integer 'DirMonthOrYear
        ' Any number other than 2, 4, 6, 9 or 11, including 0 or 13, yields 31.
        If sMonht = 4 Or sMonht = 6 Or sMonht = 9 Or sMonht = 11 Then
            LearnMonth = 30
        Else
            LearnMonth = 31
        End If
        ' The Else belongs to the inner If, so February gives 29 in a leap strYear and 28
        ' otherwise, while other months keep the value set above.
        If sMonht = 2 Then If LearnYear(Val(strYear)) = -1 Then LearnMonth = 29 Else LearnMonth = 28
    End Function

    '**************************
    '* Проверка на четность
    '* Check to even
    '**************************


    Public Function even(ByVal icol As Integer) As Boolean
        ' Int rounds down, so twice the halved value equals icol only for even numbers: 7 gives 3
        ' + 3 = 6, false; -3 gives -2 + -2 = -4, false; 8 gives 4 + 4 = 8, true.
        If (icol = Int(icol / 2) + Int(icol / 2)) Then even = True Else even = False
    End Function

    Public Function LearnYear(ByVal sYear As String) As Integer 'DirMonthOrYear
        LearnYear = 0
        ' A year counts as leap when 29 February of it is a valid date. The text is
        ' day.month.year, so the result depends on the current culture accepting that form. -1 is
        ' VB's True.
        If IsDate("29.02." & sYear) Then LearnYear = -1
    End Function
    '**************************
    '* Проверка выходной день
    '* Check to day Exit 
    '**************************

    Public Function LearnDay(ByVal sDay As Integer) As Integer
        Dim sDate As Date
        ' Str puts a leading space before a positive number, and the text is then converted
        ' implicitly to Date under the current culture.
        sDate = Str(sDay) & "." & strMonth & "." & strYear
        ' With Monday as the first day, Monday is 1 and Sunday 7; for example, day 9 with strMonth
        ' 3 and strYear 2024 is a Saturday, giving 6.
        LearnDay = DatePart("w", sDate, FirstDayOfWeek.Monday, FirstWeekOfYear.Jan1)
    End Function
    '**************************
    '* Количество дней в месяце
    '* Days in Month
    '**************************


    Public Function LMonth(sM As UInt16, sY As UInt16) As UInt16
        If sM = 4 Or sM = 6 Or sM = 9 Or sM = 11 Then
            LMonth = 30
        Else
            LMonth = 31
        End If
        ' Same rule as LearnMonth, but the year comes from the argument instead of strYear.
        If sM = 2 Then If LearnYear(sY) = -1 Then LMonth = 29 Else LMonth = 28
    End Function


    Public Sub open_base_ini()
        Dim strFileBaseTP As String
        Dim j As Int16
        ' The file sits next to the executable, and exactly 11 lines are read. There is no Try, so
        ' a missing file raises an exception to the caller.
        strFileBaseTP = My.Application.Info.DirectoryPath & "\bdini.bini"
        Using sr As New System.IO.StreamReader(strFileBaseTP, System.Text.Encoding.GetEncoding(1251))
            For j = 0 To 10
                iniB(j) = sr.ReadLine()
            Next
        End Using
    End Sub

    Public Sub Open_tempMyGRAFIC2()
        Dim i, k, j, m As Int16
        NameFiGrT = iniB(0)
        Try
            ' Each ReadLine takes the next line, so the blocks below must match the file's write
            ' order exactly; shifting one block misaligns every block after it.
            Using tSF As System.IO.StreamReader = New System.IO.StreamReader(NameFiGrT, System.Text.Encoding.GetEncoding(1251))
                ' The first line is version text, used only in the error handler.
                vFGx = tSF.ReadLine()
                strMonth = tSF.ReadLine()
                strYear = tSF.ReadLine()
                For j = 0 To 30
                    For i = 0 To 300
                        BD_U(j, i) = tSF.ReadLine()
                    Next
                Next
                ' Row 1 of BD_U holds the section's header, kept by the main program in these slots.
                FD_ND = BD_U(1, 2) : FD_Boss = BD_U(1, 3) : FD_Ing = BD_U(1, 6) : FD_NaU = BD_U(1, 12)
                ' =======================================================
                For j = 0 To 10
                    For i = 0 To 12
                        For k = 0 To 2
                            FD_NH(j, i, k) = tSF.ReadLine
                        Next
                    Next
                Next
                ' =======================================================
                For j = 0 To 30
                    For i = 0 To 300
                        BD_RU(j, i) = tSF.ReadLine()
                    Next
                Next
                For j = 0 To 10
                    For i = 0 To 50
                        For k = 0 To 3
                            ArrayHoliday(j, i, k) = tSF.ReadLine()
                        Next
                    Next
                Next
                For i = 0 To 30
                    For j = 0 To 50
                        For k = 0 To 10
                            GR(i, j, k) = tSF.ReadLine()
                        Next
                    Next
                Next
                For j = 0 To 30
                    For i = 0 To 32
                        For k = 0 To 10
                            For m = 0 To 32
                                M_TP(j, i, k, m) = tSF.ReadLine()
                            Next
                        Next
                    Next
                Next
                '=======================
                For j = 0 To 10
                    For i = 0 To 12
                        For k = 0 To 1024
                            For m = 0 To 32
                                Y_TP(j, i, k, m) = tSF.ReadLine()
                            Next
                        Next
                    Next
                Next
                '=======================
                For j = 0 To 1024
                    For m = 0 To 32
                        TP(j, m) = tSF.ReadLine()
                    Next
                Next
                '=======================
                For i = 0 To 40
                    For j = 0 To 10
                        For m = 0 To 1024
                            yTPTmp(i, j, m) = tSF.ReadLine()
                        Next
                    Next
                Next
                '=======================

                For i = 0 To 40
                    For j = 0 To 10
                        RUTPTmp(i, j) = tSF.ReadLine()
                    Next
                Next

                For i = 0 To 30
                    LRK(i) = tSF.ReadLine()
                Next

                For j = 0 To 1024
                    For m = 0 To 3
                        iniG(j, m) = tSF.ReadLine()
                    Next
                Next

                For j = 0 To 1024
                    For m = 0 To 3
                        tpTXT_(j, m) = tSF.ReadLine()
                    Next
                Next

            End Using
        Catch ex As Exception
            ' This compares strings. If the file's version text sorts after vFG, a longer message
            ' is shown; otherwise only the exception message appears. If the file never opened,
            ' vFGx keeps whatever it held before.
            If vFGx > vFG Then
                MsgBox("Возможно Вы пытаетесь загрузить файл с устаревшей версией программы!" & vbCrLf &
                       "ПРОВЕРЬТЕ!" & vbCrLf &
                       "Создался ли файл для печати! " & vbCrLf &
                       "Затем проверте все ли данные в него внесены!" & vbCrLf &
                       "Eсли все нормально просто обновите программу!" & vbCrLf &
                       "Если нет, вышлите файл LogsP.log разработчику!" & vbCrLf &
                       "В тексте письма опишите воникшию ситуацию!",
                       MsgBoxStyle.Exclamation + MsgBoxStyle.SystemModal, "ВНИМАНИЕ! ")
                Logi("Событие: " & Format(Now, "yyyy-MM-dd HH-mm-ss") & " sub= Open_tempMyGRAFIC2" &
                     " - отчет vFG-9220001" & " vFGx - " & vFGx & vbLf & "Ошибка: " & vbLf & ex.ToString &
                     vbLf & " ------------------------------------------" & vbLf)
            Else
                MsgBox(" ОШИБКА: " & ex.Message, MsgBoxStyle.Exclamation, "ВНИМАНИЕ!")
                Logi("Событие: " & Format(Now, "yyyy-MM-dd HH-mm-ss") & " sub= Open_tempMyGRAFIC2" &
                     " - отчет vFG-9220001" & " vFGx - " & vFGx & vbLf & "Ошибка: " & vbLf & ex.ToString &
                     vbLf & " ------------------------------------------" & vbLf)
            End If
            ERRzGR = 1
        Finally

        End Try
        ' On success ERRzGR becomes 0 only if it is not already 1, so an earlier failure survives
        ' a later successful load; callers must reset it beforehand to learn this call's outcome.
        If ERRzGR = 1 Then

        Else
            ERRzGR = 0
        End If
    End Sub

    Public Sub Logi(ByVal Logtext As String)
        Try
            If Not System.IO.Directory.Exists(My.Application.Info.DirectoryPath & "\Logs") Then
                System.IO.Directory.CreateDirectory(My.Application.Info.DirectoryPath & "\Logs")
            End If
            ' Appends to Logs.log in the system default encoding, so entries accumulate across
            ' runs.
            Dim sw As New System.IO.StreamWriter(My.Application.Info.DirectoryPath & "\Logs\Logs.log", True, System.Text.Encoding.Default)
            sw.Write(Logtext)
            sw.Close()
        Catch ex As Exception
            ' Logging errors are shown to the user instead of thrown, so a failed log write does
            ' not interrupt the caller.
            MessageBox.Show("Ошибка: " + ex.ToString + vbLf + ex.Message + " !!!")
        End Try
    End Sub

    '**************************
    '* Чтение БД
    '* Read Database Honors
    '**************************
    Public Sub open_OR()
        Dim strFileN As String
        Dim i, j As Int16
        ' This has no Try, so a missing or locked file raises an exception to the caller. A short
        ' file leaves the remaining slots as Nothing, since ReadLine returns Nothing at end of
        ' stream.
        strFileN = My.Application.Info.DirectoryPath & "\GOT.tgr"
        Using sTP = New System.IO.StreamReader(strFileN, System.Text.Encoding.GetEncoding(1251))
            For i = 0 To 30
                Oth(i) = sTP.ReadLine()
            Next
            ' OthTU fills row by row: all 11 columns of row 0, then row 1, and so on.
            For i = 0 To 30
                For j = 0 To 10
                    OthTU(i, j) = sTP.ReadLine()
                Next
            Next
        End Using
    End Sub
    
End Module
