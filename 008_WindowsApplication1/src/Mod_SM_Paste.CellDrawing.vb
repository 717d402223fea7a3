' Clears the shift-schedule arrays and their clipboard copies, and draws one schedule cell of
' Form2.dgv1 from the numbers stored in GR. view_1 reads components 1 to 5 of GR(r, c, ·) for a
' row and day column and builds a resource name in the shared NFicon. It also records the target
' cell in colV1 and rowV1, then calls PICT_ViewZ. PICT_ViewZ normalises that name, looks the image
' up in My.Resources and writes it into the cell. It relies on view_1 having set NFicon, colV1 and
' rowV1 first, and empties NFicon when done. MET2 separately paints the same cell's background
' from GR(r, c, 6) and its tooltip from GR(r, c, 7) and M_TP.
Partial Module Mod_SM_Paste

    ''' <summary>
    ''' Zeroes every element of GR with first index 0 to 30, second 0 to 50 and third 0 to 10; the
    ''' bounds are inclusive, so 31 by 51 by 11 elements are visited.
    ''' </summary>
    Sub NULL_Grafic()             '  ОБНУЛЕНИЕ ГРАФИКА СМЕНЫ
        Dim i As Integer
        Dim j As Integer
        Dim k As Integer
        For i = 0 To 30 Step 1
            For j = 0 To 50 Step 1
                For k = 0 To 10 Step 1
                    GR(i, j, k) = 0.0F                       '  ОБНУЛЕНИЕ ГРАФИКА
                Next
            Next
        Next

    End Sub

    ''' <summary>
    ''' Clears M_TP to empty strings over 0 to 30, 0 to 32, 0 to 10 and 0 to 10; the second range
    ''' stops at 32, not at 50 as for GR.
    ''' </summary>
    Sub NULL_GrTP()             '  ОБНУЛЕНИЕ ГРАФИКА СМЕНЫ
        Dim i As Integer
        Dim j As Integer
        Dim k As Integer
        Dim l As Integer
        For i = 0 To 30 Step 1
            For j = 0 To 32 Step 1
                For k = 0 To 10 Step 1
                    For l = 0 To 10 Step 1
                        M_TP(i, j, k, l) = ""                    '  ОБНУЛЕНИЕ ГРАФИКА ТАБЕЛЬНЫХ ОБОЗНАЧЕНИЙ
                    Next
                Next
            Next
        Next
    End Sub

    ''' <summary>
    ''' Zeroes all of clipGR, empties clipStr(i) once per outer index, and then clears
    ''' Form2.ListBoxRe, so the list on the form matches the emptied buffer.
    ''' </summary>
    Sub NULL_ClipGr()       '  ОБНУЛЕНИЕ БУФЕРА ОБМЕНА ГРАФИКА СМЕНЫ
        Dim i As Integer
        Dim j As Integer
        Dim k As Integer
        Dim l As Integer

        For i = 0 To 30 Step 1
            For l = 0 To 30 Step 1
                For j = 0 To 50 Step 1
                    For k = 0 To 10 Step 1
                        clipGR(i, l, j, k) = 0.0F                       '  ОБНУЛЕНИЕ ГРАФИКА СМЕНЫ
                    Next
                Next
            Next
            clipStr(i) = ""
        Next
        Form2.ListBoxRe.Items.Clear()   '   Очитска бифера графика в строке1
    End Sub

    ''' <summary>
    ''' Empties clipM_TP over five nested inclusive ranges; the innermost index k runs 0 to 32 while
    ''' l runs only 0 to 10.
    ''' </summary>
    Sub NULL_ClipGrTP()             '  ОБНУЛЕНИЕ БУФЕРА ГРАФИКА ТАБЕЛЬНЫХ ОБОЗНАЧЕНИЙ

        Dim i As Integer
        Dim j As Integer
        Dim k As Integer
        Dim l As Integer
        Dim m As Integer
        For m = 0 To 30 Step 1
            For i = 0 To 30 Step 1
                For j = 0 To 32 Step 1
                    For l = 0 To 10 Step 1
                        For k = 0 To 32 Step 1                             '  дни
                            clipM_TP(m, i, j, l, k) = ""                                    '  ОБНУЛЕНИЕ ГРАФИКА
                        Next
                    Next
                Next
            Next
        Next
    End Sub

    Sub PICT_ViewZ()           '   Оформление ячейки 2

        Dim P As Integer
        P = Len(NFicon)  '    длина имени файла с текстом

        Dim NF As String           '    
        NF = NFicon                '    имя файла в TEXTBOX1 или временная переменная
        P = Len(NF)

        ' Both replacements turn names such as "-7D" into "_7D" and "Z.ico" into "Z_ico", so the
        ' string can serve as a resource key.
        NF = Replace(NF, "-", "_")                    ' замена минусового знака для работы с ресурсами
        NF = Replace(NF, ".", "_")                    ' замена точки для работы с ресурсами
        '18.11.2011
        Dim g As Boolean

        ' Names whose first character is none of _, B, Z, M, O, Y, E and which do not start with
        ' NE get a leading underscore; for example "8U" becomes "_8U", while "B_E", "OT" and "MO"
        ' are kept.
        g = Left(NF, 1) <> "_" And Left(NF, 1) <> "B" And Left(NF, 1) <> "Z" And Left(NF, 1) <> "M" And Left(NF, 1) <> "O" And Left(NF, 1) <> "Y" And Left(NF, 1) <> "E" And Left(NF, 2) <> "NE"
        If g Then
            NF = "_" & NF
        End If
        ' When PrtE is 4, the plain day-off names E and NE are swapped for their EE and NEE
        ' variants.
        g = (PrtE = 4) And NF = "E"
        If g Then
            NF = "EE"
        End If
        g = (PrtE = 4) And NF = "NE"
        If g Then
            NF = "NEE"
        End If
        'isZ
        g = (Math.Round(GR(rowV1 + 1, 32, 1), 2) = 0 And GR(rowV1 + 1, 34, 1) = 0 And GR(rowV1 + 1, 34, 3) = 0) And (NF = "E" Or NF = "EE" Or NF = "NE" Or NF = "NEE")
        If g Then
            NF = "Z"
        End If
        ' MS0 chooses a prefix: 1 gives "Th" and 2 gives "sTh", so "_8U" becomes "Th_8U"; any
        ' other value leaves the name as is.
        g = MS0 = 1
        If g Then
            NF = "Th" & NF
        End If
        g = MS0 = 2
        If g Then
            NF = "sTh" & NF
        End If

        ' Only a bare Z reaches this test, so hZZZ is used only when no Th or sTh prefix was
        ' added.
        If NF = "Z" Then
            NF = "hZZZ"
        End If
        Try
            ' The cell comes from colV1 and rowV1, not from parameters, so these must already hold
            ' the target position.
            Form2.dgv1.Item(colV1, rowV1).Value = My.Resources.ResourceManager.GetObject(NF)
        Catch ex As Exception
            MsgBox(" ОШИБКА: " + ex.Message, MsgBoxStyle.Exclamation, "ВНИМАНИЕ!")
        Finally
        End Try
        ' Clearing NFicon here means every caller has to assign a fresh name before the next call.
        NFicon = ""
    End Sub

    ''' <summary>
    ''' Chooses an icon name for cell (r, c) by matching GR(r, c, 1), GR(r, c, 2) and GR(r, c, 3)
    ''' against the If chain in order; the first branch that matches wins.
    ''' </summary>
    Sub view_1(ByVal r As Integer, ByVal c As Integer)
        Form2.Cursor = System.Windows.Forms.Cursors.AppStarting

        ' Rows beyond the count held in BD_U(1, 13), days beyond LearnMonth(intMonth), and rows
        ' whose BD_RU(r, 1) is the vacancy label in any of three spellings are not drawn.
        If r > Int(BD_U(1, 13)) Then Exit Sub         ' заканчиваем, если размер массива ФАМИЛИЯ больше текущей пмременной   
        If c > LearnMonth(intMonth) Then Exit Sub
        If BD_RU(r, 1) = "вакансия" Or BD_RU(r, 1) = "Вакансия" Or BD_RU(r, 1) = "ВАКАНСИЯ" Then
            Exit Sub
        End If

        Dim i1 = r
        Dim j = c
        rPP = r                                         ' выделение строки
        cPP = r                                         ' выделение строки
        colV1 = c                                       ' столбец работетника 1 при работе с сортировкой
        ' The grid is zero-based while GR rows start at 1, hence r - 1 here and in every Rows(r -
        ' 1) below; PICT_ViewZ adds the 1 back.
        rowV1 = r - 1
        Dim d As Single
        Dim h As Single
        Dim v As Single

        d = GR(r, c, 1)
        h = GR(r, c, 2)
        v = GR(r, c, 3)
        ' A negative first value alone: Str(-7) gives "-7", and with even(j) False the name is
        ' "-7D", which PICT_ViewZ turns into "_7D".
        If GR(r, c, 1) < 0 And GR(r, c, 2) = 0 And GR(r, c, 3) = 0 Then  '  двухсменные и сменный   11
            If even(j) = False Then
                NFicon = LTrim(Str(GR(r, c, 1))) & "D"                                   '    
            Else
                NFicon = LTrim(Str(GR(r, c, 1))) & "U"
            End If
            ' A 53 in component 4 marks sick leave: the name gets a B_ prefix and the tooltip is
            ' set; the same pattern ends every branch.
            If GR(r, c, 4) = 53 Then NFicon = "B_" & NFicon : Form2.dgv1.Rows(r - 1).Cells(c).ToolTipText = "БОЛЬНИЧНЫЙ"
            PICT_ViewZ()
            Form2.Cursor = System.Windows.Forms.Cursors.Default
        ElseIf GR(r, c, 1) < 0 And GR(r, c, 2) = 0 And GR(r, c, 3) > 0 Then  '  1дв 1 сменный
            If even(j) = False Then
                NFicon = LTrim(Str(GR(r, c, 1))) & "D_" & LTrim(Str(GR(r, c, 3))) & "U"       '   13
            Else
                NFicon = LTrim(Str(GR(r, c, 1))) & "U_" & LTrim(Str(GR(r, c, 3))) & "D"      '   для столбцов четных 
            End If
            If GR(r, c, 4) = 53 Then NFicon = "B_" & NFicon : Form2.dgv1.Rows(r - 1).Cells(c).ToolTipText = "БОЛЬНИЧНЫЙ"
            ' A 1 in component 5 appends k after any B_ prefix, so -7 and 8 with even(j) False and
            ' a sick mark give "B_-7D_8Uk", later "B__7D_8Uk".
            If GR(r, c, 5) = 1 Then NFicon = NFicon & "k"                                           '13.08.2012
            PICT_ViewZ()
            Form2.Cursor = System.Windows.Forms.Cursors.Default
        ElseIf (GR(r, c, 1) > 0 And GR(r, c, 2) > 0 And GR(r, c, 3) > 22 And GR(r, c, 1) < 9 And GR(r, c, 2) < 13 And GR(r, c, 3) < 25) Or (GR(r, c, 1) = 9 And GR(r, c, 3) = 24) Then          '    2 смены в 2 РАЗНЫХ дня тела - 22:30-6:00    17
            ' This branch tests even(c) = True for the U-first order, while the others test
            ' even(j) = False; j equals c, so both read the same column.
            If even(c) = True Then
                NFicon = LTrim(Str(GR(r, c, 1))) & "_" & LTrim(Str(GR(r, c, 2))) & "U_" & LTrim(Str(GR(r, c, 3))) & "D"
            Else
                NFicon = LTrim(Str(GR(r, c, 1))) & "_" & LTrim(Str(GR(r, c, 2))) & "D_" & LTrim(Str(GR(r, c, 3))) & "U"       '    
            End If                                             '    
            If GR(r, c, 4) = 53 Then NFicon = "B_" & NFicon : Form2.dgv1.Rows(r - 1).Cells(c).ToolTipText = "БОЛЬНИЧНЫЙ"
            PICT_ViewZ()
            Form2.Cursor = System.Windows.Forms.Cursors.Default
        ElseIf (GR(r, c, 1) = 0 And GR(r, c, 2) = 0 And GR(r, c, 3) > 0) Then   '    0  1 смена
            If even(j) = False Then
                NFicon = LTrim(Str(GR(r, c, 3))) & "U"       '   для столбцов четных 
            Else
                NFicon = LTrim(Str(GR(r, c, 3))) & "D"      '    .                                      очередь строк
            End If
            If GR(r, c, 4) = 53 Then NFicon = "B_" & NFicon : Form2.dgv1.Rows(r - 1).Cells(c).ToolTipText = "БОЛЬНИЧНЫЙ"
            If GR(r, c, 5) = 1 Then NFicon = NFicon & "k"                                           '13.08.2012
            PICT_ViewZ()
            Form2.Cursor = System.Windows.Forms.Cursors.Default
        ElseIf (GR(r, c, 1) > 0 And GR(r, c, 2) > 10 And GR(r, c, 3) = 0) Then         '     из 1   2смена            13
            ' The name is just the first two values joined by an underscore, with no U or D
            ' suffix; 8 and 12 give "8_12", later "_8_12".
            NFicon = LTrim(Str(GR(r, c, 1))) & "_" & LTrim(Str(GR(r, c, 2))) & ""
            If GR(r, c, 4) = 53 Then NFicon = "B_" & NFicon : Form2.dgv1.Rows(r - 1).Cells(c).ToolTipText = "БОЛЬНИЧНЫЙ"
            If GR(r, c, 5) = 1 Then NFicon = NFicon & "k"                                           '13.08.2012
            PICT_ViewZ()
            Form2.Cursor = System.Windows.Forms.Cursors.Default
            ''''''''''   14.03.2016    '''''''''
        ElseIf (GR(r, c, 1) = 0 And GR(r, c, 2) = 0 And GR(r, c, 3) = 0 And GR(r, c, 5) = 0) Then         '   В    В
            ' All three values zero is a day off: with PrtE 1 or 3 and no sick mark it uses Z.ico,
            ' which PICT_ViewZ turns into Z_ico; otherwise E, or NE in the next branch where
            ' component 5 is 1.
            If (PrtE = 1 Or PrtE = 3) And GR(r, c, 4) <> 53 Then   '   31.03.2016 
                NFicon = "Z.ico"
            Else
                NFicon = "E"
            End If
            If GR(r, c, 4) = 53 Then NFicon = "B_" & NFicon : Form2.dgv1.Rows(r - 1).Cells(c).ToolTipText = "БОЛЬНИЧНЫЙ"
            PICT_ViewZ()
            Form2.Cursor = System.Windows.Forms.Cursors.Default
        ElseIf (GR(r, c, 1) = 0 And GR(r, c, 2) = 0 And GR(r, c, 3) = 0 And GR(r, c, 5) = 1) Then         '   И    В_И
            If (PrtE = 1 Or PrtE = 3) And GR(r, c, 4) <> 53 Then
                NFicon = "Z.ico"
            Else
                NFicon = "NE"
            End If
            If GR(r, c, 4) = 53 Then NFicon = "B_" & NFicon : Form2.dgv1.Rows(r - 1).Cells(c).ToolTipText = "БОЛЬНИЧНЫЙ"
            PICT_ViewZ()
            Form2.Cursor = System.Windows.Forms.Cursors.Default
        ElseIf (GR(r, c, 1) = 50 And GR(r, c, 2) = 50 And (GR(r, c, 3) = 50 Or GR(r, c, 3) = 24)) Then         '     ОТ в графике - отпуска
            NFicon = "OT"
            Form2.dgv1.Rows(r - 1).Cells(c).ToolTipText = "ОТПУСК КАЛЕНДАРНЫЕ ДНИ"
            If GR(r, c, 4) = 53 Then NFicon = "B_" & NFicon : Form2.dgv1.Rows(r - 1).Cells(c).ToolTipText = "БОЛЬНИЧНЫЙ"
            PICT_ViewZ()               '   16.01.2014
            Form2.Cursor = System.Windows.Forms.Cursors.Default
        ElseIf (GR(r, c, 1) = 51 And GR(r, c, 2) = 51 And (GR(r, c, 3) = 51 Or GR(r, c, 3) = 24)) Then      '      15.10.2014     ОТ в графике - отпуска при рабочих днях (01-05 й)
            Dim datO As Date                                            ' для 8 и выходных и возможно праздников
            ' CDate parses a day.month.year string built from c, strMonth and strYear; Str(c)
            ' carries a leading space for positive c.
            datO = CDate(Str(c) & "." & strMonth & "." & strYear)
            Dim dw As Short
            dw = datO.DayOfWeek        '   0 - Воскресенье, 6-суббота
            ' On a Sunday (DayOfWeek 0) or a day HATemp flags as non-working, the working-day
            ' vacation is not counted: the icon becomes a day-off icon and components 1 to 3 are
            ' zeroed.
            If (dw = 0 Or ((HATemp(c, 1) = 1 Or HATemp(c, 1) = 2) Or (HATemp(c, 0) = 7 And HATemp(c, 1) <> 4))) Then
                If (PrtE = 1 Or PrtE = 3) And GR(r, c, 4) <> 53 Then   '   31.03.2016  
                    NFicon = "Z.ico"
                Else
                    NFicon = "E"
                End If
                ' Zeroing GR here rewrites the stored schedule, so a later redraw of this cell
                ' takes an all-zero branch instead of this one.
                GR(r, c, 1) = 0 : GR(r, c, 2) = 0 : GR(r, c, 3) = 0         '  28.03.2016
            Else
                Form2.dgv1.Rows(r - 1).Cells(c).ToolTipText = "ОТПУСК РАБОЧИЕ ДНИ"
                NFicon = "OT"
            End If
            If GR(r, c, 4) = 53 Then NFicon = "B_" & NFicon : Form2.dgv1.Rows(r - 1).Cells(c).ToolTipText = "БОЛЬНИЧНЫЙ"
            PICT_ViewZ()
            Form2.Cursor = System.Windows.Forms.Cursors.Default
        ElseIf GR(r, c, 1) = 54 And GR(r, c, 2) = 54 And GR(r, c, 3) = 54 Then                '   МЕДОБЛСЛУЖИВАНИЕ
            ' The icon depends on BD_RU(r, 22): 8 gives MO, 12 gives MO2, and a non-zero BD_RU(r,
            ' 23) with a value from 8 up to but excluding 12 gives MO3, overriding MO.
            mo_dS = Val(BD_RU(r, 22))                                       '   +
            If mo_dS = 8 Then NFicon = "MO"                      '   МЕДОБСЛУЖИВАНИЕ
            If mo_dS = 12 Then NFicon = "MO2"                 '   МЕДОБСЛУЖИВАНИЕ в декртный
            If (Val(BD_RU(r, 23)) <> 0) And mo_dS >= 8 And mo_dS < 12 Then NFicon = "MO3"                       '   +

            If GR(r, c, 4) = 53 Then NFicon = "B_" & NFicon : Form2.dgv1.Rows(r - 1).Cells(c).ToolTipText = "БОЛЬНИЧНЫЙ"
            PICT_ViewZ()
            Form2.Cursor = System.Windows.Forms.Cursors.Default
        ElseIf GR(r, c, 1) = 52 And GR(r, c, 2) = 52 And GR(r, c, 3) = 52 Then                '   ПОВЫШЕНИЕ КВАЛИФИКАЦИИ
            NFicon = "PK"
            If GR(r, c, 4) = 53 Then NFicon = "B_" & NFicon : Form2.dgv1.Rows(r - 1).Cells(c).ToolTipText = "БОЛЬНИЧНЫЙ"
            PICT_ViewZ()
            Form2.Cursor = System.Windows.Forms.Cursors.Default
        ElseIf GR(r, c, 1) = 55 And GR(r, c, 2) = 55 And GR(r, c, 3) = 55 Then                '   Командировка
            NFicon = "Y"
            If GR(r, c, 4) = 53 Then NFicon = "B_" & NFicon : Form2.dgv1.Rows(r - 1).Cells(c).ToolTipText = "БОЛЬНИЧНЫЙ"
            PICT_ViewZ()
            Form2.Cursor = System.Windows.Forms.Cursors.Default
        Else : Form2.Cursor = System.Windows.Forms.Cursors.Default
        End If        ' C_OZ
    End Sub

    ''' <summary>
    ''' Paints cell (r, c) of Form2.dgv1 from GR(r, c, 6) and sets its tooltip from GR(r, c, 7),
    ''' independently of the icon drawn by view_1.
    ''' </summary>
    Sub MET2(ByVal r As Integer, ByVal c As Integer)
        Try
            ' Column 0 and days beyond LearnMonth(intMonth) are skipped; the vacancy test here
            ' matches only one spelling, unlike view_1.
            If c <= 0 Or c > LearnMonth(intMonth) Then Exit Sub               '  Проверка размера таблицы c=0 рабочий день с=24 календаный день
            If BD_RU(r, 1) = "Вакансия" Then Exit Sub                    '       6.11.12     
            Dim d As Single
            d = GR(r, c, 6)
            ' Values 0 to 9 map to fixed colours, 0 restoring the grid default; any other value
            ' leaves the current background unchanged.
            If d = 0 Then
                Form2.dgv1.Rows(r - 1).Cells(c).Style.BackColor = Form2.dgv1.RowsDefaultCellStyle.BackColor
            ElseIf d = 1 Then
                Form2.dgv1.Rows(r - 1).Cells(c).Style.BackColor = Color.FromArgb(255, 253, 212, 199)
            ElseIf d = 2 Then
                Form2.dgv1.Rows(r - 1).Cells(c).Style.BackColor = Color.FromArgb(255, 255, 255, 170)
            ElseIf d = 3 Then
                Form2.dgv1.Rows(r - 1).Cells(c).Style.BackColor = Color.FromArgb(255, 181, 241, 185)
            ElseIf d = 4 Then
                Form2.dgv1.Rows(r - 1).Cells(c).Style.BackColor = Color.FromArgb(255, 195, 207, 233)
            ElseIf d = 5 Then
                Form2.dgv1.Rows(r - 1).Cells(c).Style.BackColor = Color.Fuchsia
            ElseIf d = 6 Then
                Form2.dgv1.Rows(r - 1).Cells(c).Style.BackColor = Color.Aqua
            ElseIf d = 7 Then
                Form2.dgv1.Rows(r - 1).Cells(c).Style.BackColor = Color.Violet
            ElseIf d = 8 Then
                Form2.dgv1.Rows(r - 1).Cells(c).Style.BackColor = Color.DarkViolet
            ElseIf d = 9 Then
                Form2.dgv1.Rows(r - 1).Cells(c).Style.BackColor = Color.Orange
            End If
            Dim d1 As Single
            d1 = GR(r, c, 7)                                    '   
            ' A positive GR(r, c, 7) puts the text in M_TP(r, c, 0, 0) into the tooltip; the three
            ' If lines that follow overwrite it in turn, so a sick-leave mark wins over either
            ' vacation code.
            If d1 > 0 Then
                Form2.dgv1.Item(c, r - 1).ToolTipText = M_TP(r, c, 0, 0)                    '   
                If GR(r, c, 1) = 50 Then Form2.dgv1.Rows(r - 1).Cells(c).ToolTipText = M_TP(r, c, 0, 0) + " - ОТПУСК КАЛЕНДАРНЫЕ ДНИ"      '  ОТПУСК как в графике
                If GR(r, c, 1) = 51 Then Form2.dgv1.Rows(r - 1).Cells(c).ToolTipText = M_TP(r, c, 0, 0) + " - ОТПУСК РАБОЧИЕ ДНИ"
                If GR(r, c, 4) = 53 Then Form2.dgv1.Rows(r - 1).Cells(c).ToolTipText = M_TP(r, c, 0, 0) + " - БОЛЬНИЧНЫЙ"     '   Больничный
            ElseIf d1 = 0 Then
                Form2.dgv1.Item(c, r - 1).ToolTipText = ""                                   '    
                If GR(r, c, 1) = 50 Then Form2.dgv1.Rows(r - 1).Cells(c).ToolTipText = "ОТПУСК КАЛЕНДАРНЫЕ ДНИ"      '  ОТПУСК как в графике
                If GR(r, c, 1) = 51 Then Form2.dgv1.Rows(r - 1).Cells(c).ToolTipText = "ОТПУСК РАБОЧИЕ ДНИ"
                If GR(r, c, 4) = 53 Then Form2.dgv1.Rows(r - 1).Cells(c).ToolTipText = "БОЛЬНИЧНЫЙ"     '   Больничный
            End If
        Catch ex As Exception
            ' The message includes r and c so the failing cell can be found.
            MessageBox.Show("Ошибка: " + ex.ToString + vbLf + ex.Message + " !!!" + vbLf + "r-" + Str(r) + "   c-" + Str(c))

        End Try
    End Sub
End Module
