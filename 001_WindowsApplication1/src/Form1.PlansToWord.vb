Partial Public Class Form1
    ''' <summary>
    ''' The program is laid down also as mTPprint5.exe and mRJprint.exe: started under those names it
    ''' writes the month's TP plan (the Word twin of 005's ITabTP) or the personal ШУ-ВР journals of
    ''' the workers marked in LRK (006's ITabRJ), counted as 006 counts them (KOL_VO_TP), and
    ''' saves them and finishes as the schedule. sName heads the file name.
    ''' </summary>
    Private ReadOnly sExe As String = LCase(IO.Path.GetFileName(Application.ExecutablePath))
    Private sName As String = "упрощенный "
    ' Used by 006's counting and its Excel views, which are built in with it and not called here.
    Private xlSheet As Object
    Private r200, ktpr, KOL_TP As Integer
    Private ts As String
    Private TP_2(31, 1024, 30) As String

    ''' <summary>
    ''' The schedule (OKey), or the TP plan or the journals when started under their names.
    ''' </summary>
    Private Sub OKeyW()
        KOL = Int(BD_U(1, 13))
        b = LearnMonth(Val(strMonth))
        DocWord.Application.ActiveDocument.PageSetup.Orientation = Microsoft.Office.Interop.Word.WdOrientation.wdOrientLandscape
        DocWord.Application.Selection.Font.Name = "Calibri"
        If sExe = "mtpprint5.exe" Then
            sName = "техпроцесс "
            KOL_VO_TP()
            ParaW("Утверждаю: ШЧ" & FD_ND & " _______________ " & FD_Boss)
            ParaW(FD_ND & " Дистанция СЦБ ДИ")
            ParaW("План-график техпроцесса на " & MonthName(Val(strMonth)) & " " & strYear & " года")
            ParaW(iniB(2))
            TableW("дата план;дата факт;станция перегон;пункт ито;Название работы и Устройства;фамилия исполнителя;подпись;примечание")
            For m As Integer = 1 To b
                For ka As Integer = 1 To KOL
                    For d As Integer = 1 To 10
                        RowW(ka, m, d)
                    Next
                Next
            Next
            ParaW("Составил:" & BD_RU(1, 10) & " _________ " & BD_RU(1, 1) & "                         Проверил:ШЧИТ _______" & FD_Ing)
        ElseIf sExe = "mrjprint.exe" Then
            sName = "ШУ-ВР "
            For rk = 1 To 30
                If LRK(rk) = 1 Then
                    KOL_TP = 3
                    For m As Integer = 1 To b
                        For d As Integer = 1 To 10
                            If M_TP(rk, m, d, 1) <> "" Then KOL_TP = KOL_TP + 1
                        Next
                    Next
                    ParaW("ПЛАН-ГРАФИК")
                    ParaW("выполнения технического обслуживания устройств СЦБ на " & MonthName(Val(strMonth)) & "-" & strYear & " г.")
                    ParaW("Околоток: " & BD_RU(rk, 39) & " " & BD_RU(rk, 40) & " - " & BD_RU(rk, 1))
                    TableW("дата план;дата факт;Станция/ Перегон;§ ИТО;Устройства (стативы, рц, стрелки, ПЯ, ДТМ и т.д.), станция;Фамилия исполнителя;Подпись ответственного исполнителя;примечание")
                    For m As Integer = 1 To b
                        For d As Integer = 1 To 10
                            RowW(rk, m, d)
                        Next
                    Next
                    ParaW("Составил: " & BD_RU(rk, 10) & "____________" & BD_RU(rk, 53) & "          Утвердил: " & BD_RU(1, 10) & " ___________ " & BD_RU(1, 53))
                End If
            Next
        Else
            OKey()
        End If
    End Sub
    Private Sub ParaW(s As String)
        With DocWord.Application.Selection
            .EndKey(Microsoft.Office.Interop.Word.WdUnits.wdStory)
            .InsertParagraphAfter()
            .InsertAfter(s)
        End With
    End Sub
    ''' <summary>
    ''' A table of the KOL_TP - 3 counted items under a header row of the ";"-separated titles.
    ''' </summary>
    Private Sub TableW(heads As String)
        ParaW("")
        TableWord = DocWord.Tables.Add(DocWord.Application.Selection.Range, KOL_TP - 2, 8)
        TableWord.Range.Font.Size = 8
        TableWord.Rows(1).Range.Font.Bold = True
        ktpr = 1
        For c As Integer = 1 To 8
            TableWord.Cell(1, c).Range.Text = Split(heads, ";")(c - 1)
        Next
    End Sub
    ''' <summary>
    ''' The next row: item slot d of worker w on day m, as 006's journal writes it (a night begun the
    ''' evening before shows that date too).
    ''' </summary>
    Private Sub RowW(w As Integer, m As Integer, d As Integer)
        Dim j As Integer = Val(M_TP(w, m, d, 1))
        If M_TP(w, m, d, 1) = "" Then Exit Sub
        ktpr = ktpr + 1
        If j < 1 Then Exit Sub
        Dim h As Integer = m - 1
        If GR(w, m, 1) < 0 And m = 1 Then h = If(Val(strMonth) > 1, LMonth(Val(strMonth) - 1, Val(strYear)), 31)
        TableWord.Cell(ktpr, 1).Range.Text = Trim(If(GR(w, m, 1) < 0, Str(h) & "/", "") & Str(m) & "." & MonthName(Val(strMonth), True))
        TableWord.Cell(ktpr, 3).Range.Text = Trim(M_TP(w, m, d, 5))
        TableWord.Cell(ktpr, 4).Range.Text = Trim(TP(j - 1, 2))
        TableWord.Cell(ktpr, 5).Range.Text = Trim(TP(j - 1, 4)) & " - " & Trim(TP(j - 1, 5)) & " - " & M_TP(w, m, d, 2)
        If Val(M_TP(w, m, d, 7)) <> 0 Then w = Val(M_TP(w, m, d, 7))
        TableWord.Cell(ktpr, 6).Range.Text = Trim(BD_RU(w, 1))
    End Sub
End Class
