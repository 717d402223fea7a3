' Holds the program-wide state as module-level arrays and scalars, loads it from disk, and
' provides calendar helpers and a log writer. open_base_ini must run first, because
' Open_tempMyGRAFIC2 takes its data file path from iniB(0). That loader then sets strMonth and
' strYear, fills a fixed series of arrays line by line, and reports failure through ERRzGR.
' HolMonth, LearnMonth and LearnDay read strYear and strMonth, so they give meaningful results
' only after those are set. Logi appends failure reports to a log file beside the program.
Option Strict Off
Option Explicit On

Imports System.IO
Imports excel = Microsoft.Office.Interop.Excel
Imports System.Reflection

Namespace WindowsApplication1
Module Module1 
    ''' <summary>
    ''' Array bounds are upper indexes, so FD_NH(10, 12, 2) has 11 × 13 × 3 elements; the loader's
    ''' loops run from 0 up to exactly these bounds.
    ''' </summary>
    Public FD_NH(10, 12, 2) As String
    Public T_NH(10, 12, 2) As String
    ''' <summary>
    ''' HolMonth reads each entry's field 0 as day and month text, field 2 as a value from 1 to 25,
    ''' and field 3 as a year or "пост".
    ''' </summary>
    Public ArrayHoliday(10, 50, 3) As String
    Public BD_U(30, 300) As String
    Public T_U(30, 300) As String
    Public GR(30, 50, 10) As Single
    ''' <summary>
    ''' When loading fails, this is compared as a string with vFGx, the data file's first line; for
    ''' digit strings of equal length that order is numeric.
    ''' </summary>
    Public Const vFG As String = "9220001"    'версия файла 
    Public strYear As String
    Public strDay As String
    Public strMonth As String
    Public vFGx As String
    Public intYear As UShort
    Public intDay As UShort
    Public iDay As UShort
    Public intMonth As UShort
    Public iChoice As Short
    Public BD_RU(30, 300) As String
    Public T_RU(30, 300) As String
    Public iE_Z As Short
    ''' <summary>
    ''' The counting routines in Form1 read field 1 of slots 1 to 10 as the tariff text.
    ''' </summary>
    Public M_TP(30, 32, 10, 32) As String
    Public tM_TP(30, 32, 10, 32) As String
    Public t2M_TP(30, 32, 10, 32) As String
    Public FPathZ As String
    Public TP(1024, 32) As String
    Public Y_TP(10, 12, 1024, 32) As String
    Public tY_TP(10, 12, 1024, 32) As String
    ''' <summary>
    ''' Numeric arrays such as yTPTmp, GR and LRK are assigned text lines; under Option Strict Off
    ''' each line is converted, and a non-numeric line throws inside the loader's Try.
    ''' </summary>
    Public yTPTmp(40, 10, 1024) As Short
    Public t_yTPTmp(40, 10, 1024) As Short
    ''' <summary>
    ''' Pars uses the first two characters of RUTPTmp(n, 2) as the code for tariff number n.
    ''' </summary>
    Public RUTPTmp(40, 10) As String
    Public tRUTPTmp(40, 10) As String
    Public iICO As Short
    Public iVID As Short
    Public iVID2 As Short
    Public NamePath As String
    Public iniG(1024, 3) As String
    Public tiniG(1024, 3) As String
    Public tpTXT_(1024, 3) As String
    Public KZoff As Short
    Public KZoff2 As Short
    Public zGR As Short
    Public avTP As Short
    Public ERRzGR As Short
    Public TcGR As Short
    Public PrtE As Short
    Public LRK(30) As Short
    Public SM0 As Single
    Public SM1 As Single
    Public SM2 As Single
    Public SM3 As Single
    Public SM4 As Single
    Public SMN As Single
    Public mo_dS As Single
    Public SMNN As Single
    Public mSMN As Single
    ''' <summary>
    ''' Receives the first 11 lines of bdini.bini; iniB(0) is the path of the data file.
    ''' </summary>
    Public iniB(10) As String
    '------
    Public FD_NaS As String
    Public FD_KC As String
    Public FD_KP As String
    Public FD_ND As String
    Public T_NaS As String
    Public T_KC As String
    Public T_KP As String
    Public T_ND As String
    'переменные бригадира и учитель
    Public FD_Boss As String
    Public FD_As1 As String
    Public FD_As2 As String
    Public T_Boss As String
    Public T_As1 As String
    Public T_As2 As String
    'дирекция строительства
    Public FD_TUL As String
    Public FD_Ing As String
    Public FD_IDoc As String
    Public T_TUL As String
    Public T_Ing As String
    Public T_IDoc As String
    'буквы бригады в шапке табеля
    Public FD_NBr As String
    Public FD_NaB As String
    Public FD_NaU As String
    Public FD_NoU As String
    Public FD_Kol As String
    Public T_NBr As String
    Public T_NaB As String
    Public T_NaU As String
    Public T_NoU As String
    Public T_Kol As String
    '------
    Private NUL As String
    Public NameTemplate As String
    Public NameGR As String
    Public NameFiGr As String
    Public NameFiTmp As String
    Public NameTP As String
    Public NameFiGrT As String
    Public PrBar As Short
    Public col As Short
    Public row As Short
    Public col1 As Short
    Public row1 As Short
    Public S As Short
    Public col2 As Short
    Public row2 As Short
    Public col3 As Short
    Public row3 As Short
    Public col4 As Short
    Public row4 As Short
    Public colM As Short
    Public colM1 As Short
    Public colM2 As Short
    Public colR1 As Short
    Public colR2 As Short
    Public rowK As Short
    Public colK As Short
    Public colorMet As Short
    Public NFicon As String
    Public YY As Integer
    Public Tstate As Integer
    Public Trab As Integer
    Public Cstate As Integer
    Public Nstate As Integer
    Public Us1 As String
    Public Us2 As String
    Public ERRMsgBox As Short
    Public nScrolRow As Integer 'ячейка с которой вставлять дни в заявку
    Public nScrolRowWork As Integer 'ячейка с которой вставлять дни в заявку
    Public sog As Integer
    Public setOB As Integer
    Public OB199 As Single
    Public BD_UU(1000) As String 'массив бригад из файла bdS0.txt
    Public tBD_UU(1000) As String 'массив бригад из временного файла изменений R2

    Public Function HolMonth(ByVal a As UShort) As UShort ' выявляет праздничные и выходные в текущем месяце
        'a -возвращаемое значение по умолчанию
        Dim i As Short
        Dim op As Short
        Dim xr As Short
        Dim ix As Boolean
        Dim ss As Short
        HolMonth = 0
        ' The first index is the year minus 2019, as the main program fills ArrayHoliday, so only
        ' 2019..2029 fit the bound of 10. Other years throw IndexOutOfRangeException.
        op = Val(strYear) - 2019
        ' Scans all 51 entries of the year slot. An entry matches when field 0 is non-empty, its
        ' last two characters equal the month, and field 3 is the year or "пост".
        i = 0
        Do
            ix = Left(ArrayHoliday(op, i, 0), 2) <> "" And Right(ArrayHoliday(op, i, 0), 2) <> ""
            If ix Then
                xr = Val(Right(ArrayHoliday(op, i, 0), 2))
                If xr = Val(strMonth) And (ArrayHoliday(op, i, 3) = LTrim(strYear) Or ArrayHoliday(op, i, 3) = "пост") Then
                    ' The first two characters of field 0 are the day, compared with a. E.g. field
                    ' 0 "08.03", strMonth "3", a = 8 and field 2 "1" return 1. A later matching
                    ' entry overrides an earlier one; a field 2 outside 1..25 changes nothing, and
                    ' the result stays 0 when nothing matches.
                    ss = Val(Left(ArrayHoliday(op, i, 0), 2))
                    If ss = a Then
                        If Val(ArrayHoliday(op, i, 2)) > 0 And Val(ArrayHoliday(op, i, 2)) < 26 Then HolMonth = Val(ArrayHoliday(op, i, 2))
                    End If
                End If
            End If
            i = i + 1
        Loop Until i > 50
        HolMonth = HolMonth
    End Function

    ''' <summary>
    ''' Returns 30 for months 4, 6, 9 and 11 and 31 for any other number, including numbers outside
    ''' 1..12. February is then set to 29 or 28 from the year in strYear.
    ''' </summary>
    Public Function LearnMonth(ByVal sMonht As Integer) As Integer
        LearnMonth = 0
        If sMonht = 4 Or sMonht = 6 Or sMonht = 9 Or sMonht = 11 Then
            LearnMonth = 30
        Else
            LearnMonth = 31
        End If
        If sMonht = 2 Then
            If LearnYear(Val(strYear)) = -1 Then
                LearnMonth = 29
            Else
                LearnMonth = 28
            End If
        End If
    End Function

    ''' <summary>
    ''' Compares icol with twice Int(icol / 2): 7 gives 3 + 3 = 6, so False, and 8 gives 8, so True;
    ''' for -3, Int gives -2 and the doubled value -4, so False.
    ''' </summary>
    Public Function even(ByVal icol As Integer) As Boolean
        If icol = Int(icol / 2) + Int(icol / 2) Then
            even = True
        Else
            even = False
        End If
    End Function

    ''' <summary>
    ''' Returns -1 when "29.02.&lt;year&gt;" parses as a date under the current culture, which for a
    ''' culture reading day.month.year happens only in leap years; otherwise returns 0.
    ''' </summary>
    Public Function LearnYear(ByVal sYear As String) As Integer
        LearnYear = 0
        If IsDate("29.02." & sYear) = True Then
            LearnYear = -1
        End If
    End Function

    ''' <summary>
    ''' Str puts a leading space before a positive number, so day 5 builds "
    ''' 5.&lt;month&gt;.&lt;year&gt;". The current culture converts that string to a Date, and
    ''' DatePart with Monday first returns 1 for Monday through 7 for Sunday.
    ''' </summary>
    Public Function LearnDay(ByVal sDay As Integer) As Integer
        Dim s As Date
        Dim YYY As Integer
        YYY = 0
        s = (Str(sDay) & "." & strMonth & "." & strYear)
        YYY = DatePart("w", s, FirstDayOfWeek.Monday)
        LearnDay = YYY
    End Function

    ''' <summary>
    ''' Same rule as LearnMonth, but the year is passed in, so strYear is not read; LMonth(9, 2023)
    ''' gives 30.
    ''' </summary>
    Public Function LMonth(ByVal sM As UShort, ByVal sY As UShort) As UShort
        LMonth = 0
        If sM = 4 Or sM = 6 Or sM = 9 Or sM = 11 Then
            LMonth = 30
        Else
            LMonth = 31
        End If
        If sM = 2 Then
            If LearnYear(sY) = -1 Then
                LMonth = 29
            Else
                LMonth = 28
            End If
        End If
    End Function

    ''' <summary>
    ''' Reads exactly 11 lines of bdini.bini from the program folder in Windows-1251. A shorter file
    ''' leaves the missing entries Nothing, and a missing file throws to the caller because there is
    ''' no Try here.
    ''' </summary>
    Public Sub open_base_ini()
        Dim tr As Short
        Using FileReader As StreamReader = New StreamReader(My.Application.Info.DirectoryPath & "\bdini.bini", System.Text.Encoding.GetEncoding(1251))
            For tr = 0 To 10
                iniB(tr) = FileReader.ReadLine
            Next
        End Using
    End Sub

    Public Sub Open_tempMyGRAFIC2()
        Dim i As Short
        Dim j As Short
        Dim k As Short
        Dim l As Short
        ' The path comes from iniB(0), so open_base_ini must have run first.
        NameFiGrT = iniB(0)
        ERRzGR = 0
        Try
            Using FileReader As StreamReader = New StreamReader(NameFiGrT, System.Text.Encoding.GetEncoding(1251))
                ' The read order below is the file format: each element takes one line, with the
                ' last index varying fastest. A missing or extra line shifts every later value
                ' into the wrong element.
                vFGx = FileReader.ReadLine
                strMonth = FileReader.ReadLine
                strYear = FileReader.ReadLine
                For i = 0 To 30
                    For j = 0 To 300
                        BD_U(i, j) = FileReader.ReadLine
                    Next
                Next i
                For i = 0 To 10
                    For j = 0 To 12
                        For k = 0 To 2
                            FD_NH(i, j, k) = FileReader.ReadLine
                        Next
                    Next
                Next i
                For i = 0 To 30
                    For j = 0 To 300
                        BD_RU(i, j) = FileReader.ReadLine
                    Next
                Next i

                For i = 0 To 10 'года
                    For j = 0 To 50
                        For k = 0 To 3
                            ArrayHoliday(i, j, k) = FileReader.ReadLine
                        Next
                    Next
                Next
                For i = 0 To 30
                    For j = 0 To 50
                        For l = 0 To 10
                            GR(i, j, l) = FileReader.ReadLine
                        Next
                    Next
                Next i
                For i = 0 To 30
                    For j = 0 To 32
                        For k = 0 To 10
                            For l = 0 To 32
                                M_TP(i, j, k, l) = FileReader.ReadLine
                            Next
                        Next
                    Next
                Next i
                ' Y_TP takes 11 × 13 × 1025 × 33 lines, about 4.8 million, the bulk of the file.
                For j = 0 To 10
                    For k = 0 To 12
                        For i = 0 To 1024
                            For l = 0 To 32
                                Y_TP(j, k, i, l) = FileReader.ReadLine
                            Next l
                        Next i
                    Next k
                Next j
                For i = 0 To 1024
                    For l = 0 To 32
                        TP(i, l) = FileReader.ReadLine
                    Next
                Next
                For i = 0 To 40
                    For j = 0 To 10
                        For l = 0 To 1024
                            yTPTmp(i, j, l) = FileReader.ReadLine
                        Next
                    Next
                Next i
                For i = 0 To 40
                    For j = 0 To 10
                        RUTPTmp(i, j) = FileReader.ReadLine
                    Next
                Next i

                For i = 0 To 30
                    LRK(i) = FileReader.ReadLine
                Next i
                For j = 0 To 1024
                    For k = 0 To 3
                        iniG(j, k) = FileReader.ReadLine
                    Next
                Next j
                For j = 0 To 1024
                    For l = 0 To 3
                        tpTXT_(j, l) = FileReader.ReadLine
                    Next
                Next j

            End Using
        Catch ex As Exception
            ' Reading stops at the failing line: arrays already read keep their new values, and
            ' later ones keep what they had. A vFGx above vFG, compared as strings, marks a file
            ' from a newer program and gets the fuller warning; both branches log the full
            ' exception text.
            If vFGx > vFG Then
                MsgBox("Возможно Вы пытаетесь загрузить файл с устаревшей версией программы!" & vbCrLf &
                    "ПРОВЕРЬТЕ!" & vbCrLf &
                    "Создался ли файл для печати! " & vbCrLf &
                    "Затем проверте все ли данные в него внесены!" & vbCrLf &
                    "Eсли все нормально просто обновите программу!" & vbCrLf &
                    "Если нет, вышлите файл LogsP.log разработчику!" & vbCrLf &
                    "В тексте письма опишите воникшию ситуацию!", MsgBoxStyle.Critical + MsgBoxStyle.Question + MsgBoxStyle.SystemModal, "ВНИМАНИЕ! ")
                Logi("Событие: " & Format(Now, "yyyy-MM-dd HH-mm-ss") & " sub= Open_tempMyGRAFIC2 - oXTPprint vFG-9220001 vFGx - " & vFGx & vbLf & "Ошибка: " & vbLf & ex.ToString & vbLf & " ------------------------------------------" & vbLf)
            Else
                MsgBox(" ОШИБКА: " & ex.Message, MsgBoxStyle.Exclamation, "ВНИМАНИЕ!")
                Logi("Событие: " & Format(Now, "yyyy-MM-dd HH-mm-ss") & " sub= Open_tempMyGRAFIC2 - oXTPprint vFG-9220001 vFGx - " & vFGx & vbLf & "Ошибка: " & vbLf & ex.ToString & vbLf & " ------------------------------------------" & vbLf)
            End If
            ' Callers read ERRzGR = 1 as a failed load.
            ERRzGR = 1
        End Try
        If ERRzGR = 1 Then
        Else
            ERRzGR = 0
        End If
    End Sub

    ''' <summary>
    ''' Appends the text to Logs\LogsP.log in the program folder in the system default encoding,
    ''' creating the folder first. A failure is shown in a message box and not passed on to the
    ''' caller.
    ''' </summary>
    Public Sub Logi(ByVal Logtext As String)
        Try
            If System.IO.Directory.Exists(My.Application.Info.DirectoryPath & "\Logs") Then
            Else
                System.IO.Directory.CreateDirectory(My.Application.Info.DirectoryPath & "\Logs")
            End If
            Dim objStreamWriter As StreamWriter
            objStreamWriter = New StreamWriter(My.Application.Info.DirectoryPath & "\Logs\LogsP.log", True, System.Text.Encoding.Default)
            objStreamWriter.Write(Logtext)
            objStreamWriter.Close()
        Catch ex As Exception
            MessageBox.Show("Ошибка: " & ex.ToString & vbLf & ex.Message & " !!!")
        End Try
    End Sub

End Module
End Namespace
