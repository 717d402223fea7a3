' Removes a shift at grid position (row1, col1) of the GR table and repairs the neighbouring
' columns, then calls arrGRday with SM0–SM3 and a chosen SM3. The selectors SM0, SM1 and SM2 pick
' one of two large blocks. The first handles the SM pairs tested on its opening condition. The
' second handles SM1 above 6 with SM2 above 10 and below 13, or all three selectors 0. Inside each
' block the column position (interior, first or last) and the GR fields of the left and right
' neighbours choose a branch. A branch may clear neighbour fields, then sets NFicon and colIm and
' calls PICT_View for each neighbour column it repaints.
Partial Module Mod_SM_Paste

    ''' <summary>
    ''' Works only through module-level state: it reads row1, SM0–SM2, SMN, SM4 and intMonth, and
    ''' rewrites GR, SM3, col1, colIm and NFicon. The first matching branch exits, so the order of
    ''' the ElseIf chains decides which neighbour pattern wins. col1 is not restored: when a branch
    ''' repaints, col1 is left at the last column passed to PICT_View. Column 1 and column
    ''' LearnMonth(intMonth) are treated as the row's edges, and neighbour reads are guarded by
    ''' those bounds.
    ''' </summary>
    Public Sub SM_DAY_W_OT_KILL()
        ' Check_KZoT runs before either early exit, so it is called even when SMN or SM4 refuses
        ' the paste.
        Check_KZoT(LearnMonth(intMonth))

        Dim stat As Boolean
        ' SMN = 1 ends the routine before GR is touched.
        If SMN = 1 Then Exit Sub '  н/ф   SM_Day_N_GRF1.Call

        If SM4 = 53 Then Exit Sub  'запрет на вставку совмещения

        ' Field 6 equal to 9 is reset together with field 7 before any branch reads the row; for
        ' example fields 6 and 7 holding 9 and 4 both become 0. This happens on every call that
        ' passes the two guards, whether or not a later branch matches.
        If GR(row1, col1, 6) = 9 Then
            GR(row1, col1, 6) = 0 : GR(row1, col1, 7) = 0
        End If
        '_____________________  в  ОТПУСКАХ(выходных днях) при 24 чесовом дне ставим Профактор 0
        If SM1 > 6 And SM2 > 12 And SM2 <= 21 Or SM1 = 50 And SM2 = 50 Or SM1 = 51 And SM2 = 51 Or SM1 = 52 And SM2 = 52 Or SM1 = 54 And SM2 = 54 Or SM1 = 55 And SM2 = 55 Or SM0 = 1 And SM1 = 0 And SM2 = 0 Then
            ' The enclosing condition groups by And before Or, so it holds for SM1 > 6 with SM2
            ' above 12 and at most 21, for the equal pairs 50, 51, 52, 54 or 55, or for SM0 = 1
            ' with SM1 and SM2 both 0. When the target has non-negative fields 1 and 2 and field 3
            ' is 0 or at least 50, no neighbour is adjusted: SM3 is forced to 0 and arrGRday is
            ' called directly.
            If GR(row1, col1, 1) >= 0 And GR(row1, col1, 2) >= 0 And (GR(row1, col1, 3) = 0 Or GR(row1, col1, 3) >= 50) Then
                SM3 = 0 : arrGRday(SM0, SM1, SM2, SM3) : Exit Sub
            End If
        End If
        '_____________________  в  выходных днях и при 24 чесовом дне ставим Профактор 1
        If SM1 > 6 And SM2 > 12 And SM2 <= 21 Or SM1 = 50 And SM2 = 50 Or SM1 = 51 And SM2 = 51 Or SM1 = 52 And SM2 = 52 Or SM1 = 54 And SM2 = 54 Or SM1 = 55 And SM2 = 55 Or SM0 = 1 And SM1 = 0 And SM2 = 0 Then
            ' The same outer condition is tested again, so this block runs only when the fast path
            ' above did not match. stat holds the parity from even(col1), which picks the U or D
            ' letter of each icon name.
            stat = False
            ' Interior columns only. VB And evaluates every operand, so reading both col1 - 1 and
            ' col1 + 1 needs col1 strictly between 1 and LearnMonth(intMonth).
            If col1 > 1 And col1 < LearnMonth(intMonth) Then
                ' Пусть день 9 + 9   а рядом есть сменка и отпуск  R R
                ' Удаляем рабочий день и вставляем его отдельно через строку  R Z R
                If GR(row1, col1, 1) < 0 And GR(row1, col1 - 1, 3) > 0 And GR(row1, col1 - 1, 3) < 50 And GR(row1, col1 - 1, 1) = 0 _
                    And GR(row1, col1, 3) > 0 And GR(row1, col1, 3) < 50 _
                    And GR(row1, col1 + 1, 1) < 0 And GR(row1, col1 + 1, 3) = 0 Then
                    ' Applies when the target field 1 is negative, the left neighbour has field 3
                    ' between 0 and 50 with field 1 = 0, and the right neighbour has a negative
                    ' field 1 with field 3 = 0. The left neighbour's fields 3 and 5 are cleared
                    ' and the right neighbour's field 1 is set to 0, so both become Z icons.
                    GR(row1, col1 - 1, 3) = 0 : GR(row1, col1 - 1, 5) = 0
                    GR(row1, col1 + 1, 1) = 0
                    arrGRday(SM0, SM1, SM2, SM3)
                    ' col1 steps to the left neighbour for the first repaint, back to the target,
                    ' then to the right neighbour for the second; the routine exits with col1 one
                    ' past the original column.
                    NFicon = "Z.ico" : col1 = col1 - 1 : colIm = col1 : PICT_View()
                    col1 = col1 + 1
                    NFicon = "Z.ico" : col1 = col1 + 1 : colIm = col1 : PICT_View()
                    Exit Sub
                ElseIf GR(row1, col1, 1) < 0 And GR(row1, col1 - 1, 3) > 0 And GR(row1, col1 - 1, 3) < 50 And GR(row1, col1 - 1, 1) < 0 _
                    And GR(row1, col1, 3) > 0 And GR(row1, col1, 3) < 50 _
                    And GR(row1, col1 + 1, 1) < 0 And GR(row1, col1 + 1, 3) = 0 Then
                    ' Same as the first case except that the left neighbour's field 1 is negative,
                    ' so after clearing it gets a numbered icon instead of Z.
                    GR(row1, col1 - 1, 3) = 0 : GR(row1, col1 - 1, 5) = 0
                    GR(row1, col1 + 1, 1) = 0
                    arrGRday(SM0, SM1, SM2, SM3)
                    NFicon = "Z.ico" : col1 = col1 + 1 : colIm = col1 : PICT_View()
                    col1 = col1 - 1
                    ' col1 is back at the target column here, so even(col1) uses the target's
                    ' parity and col1 - 1 is the left neighbour.
                    stat = even(col1)
                    If stat = True Then
                        ' LTrim strips the leading space that Str gives non-negative numbers. This
                        ' branch needs the left field 1 below 0, so a value of -3 gives "-3D.ico"
                        ' on an even column and "-3U.ico" on an odd one.
                        NFicon = LTrim(Str(GR(row1, col1 - 1, 1))) & "D.ico"
                    Else
                        NFicon = LTrim(Str(GR(row1, col1 - 1, 1))) & "U.ico"
                    End If
                    col1 = col1 - 1 : colIm = col1 : PICT_View() : Exit Sub
                ElseIf GR(row1, col1, 1) < 0 And GR(row1, col1 - 1, 3) > 0 And GR(row1, col1 - 1, 3) < 50 And GR(row1, col1 - 1, 1) = 0 _
                    And GR(row1, col1, 3) > 0 And GR(row1, col1, 3) < 50 _
                    And GR(row1, col1 + 1, 1) < 0 And GR(row1, col1 + 1, 3) > 0 And GR(row1, col1 + 1, 3) < 50 Then
                    ' The right neighbour still holds a field 3 between 0 and 50, so after its
                    ' field 1 is zeroed it is redrawn from that field 3 rather than as Z.
                    GR(row1, col1 - 1, 3) = 0 : GR(row1, col1 - 1, 5) = 0
                    GR(row1, col1 + 1, 1) = 0
                    arrGRday(SM0, SM1, SM2, SM3)
                    NFicon = "Z.ico" : col1 = col1 - 1 : colIm = col1 : PICT_View()
                    col1 = col1 + 1
                    stat = even(col1)
                    If stat = True Then
                        ' The parity letters are swapped compared with the left-neighbour icons:
                        ' an even target column gives U here, so a right field 3 of 12 gives
                        ' "12U.ico".
                        NFicon = LTrim(Str(GR(row1, col1 + 1, 3))) & "U.ico"
                    Else
                        NFicon = LTrim(Str(GR(row1, col1 + 1, 3))) & "D.ico"
                    End If
                    col1 = col1 + 1 : colIm = col1 : PICT_View() : Exit Sub
                ElseIf GR(row1, col1, 1) < 0 And GR(row1, col1 - 1, 3) > 0 And GR(row1, col1 - 1, 3) < 50 And GR(row1, col1 - 1, 1) < 0 _
                    And GR(row1, col1, 3) > 0 And GR(row1, col1, 3) < 50 _
                    And GR(row1, col1 + 1, 1) < 0 And GR(row1, col1 + 1, 3) > 0 And GR(row1, col1 + 1, 3) < 50 Then
                    ' Both neighbours keep a value after clearing, so both get numbered icons. The
                    ' right neighbour is drawn first, then col1 returns to the target before the
                    ' left neighbour is drawn.
                    GR(row1, col1 - 1, 3) = 0 : GR(row1, col1 - 1, 5) = 0
                    GR(row1, col1 + 1, 1) = 0
                    arrGRday(SM0, SM1, SM2, SM3)
                    stat = even(col1)
                    If stat = True Then
                        NFicon = LTrim(Str(GR(row1, col1 + 1, 3))) & "U.ico"
                    Else
                        NFicon = LTrim(Str(GR(row1, col1 + 1, 3))) & "D.ico"
                    End If
                    col1 = col1 + 1 : colIm = col1 : PICT_View()
                    col1 = col1 - 1
                    stat = even(col1)
                    If stat = True Then
                        NFicon = LTrim(Str(GR(row1, col1 - 1, 1))) & "D.ico"
                    Else
                        NFicon = LTrim(Str(GR(row1, col1 - 1, 1))) & "U.ico"
                    End If
                    col1 = col1 - 1 : colIm = col1 : PICT_View() : Exit Sub
                ElseIf GR(row1, col1, 1) < 0 And GR(row1, col1 - 1, 3) > 0 And GR(row1, col1 - 1, 3) < 25 And GR(row1, col1 - 1, 1) > 6 And GR(row1, col1 - 1, 1) < 9 And GR(row1, col1 - 1, 2) < 13 And GR(row1, col1 - 1, 2) > 9 _
                    And GR(row1, col1, 3) > 0 And GR(row1, col1, 3) < 50 _
                    And GR(row1, col1 + 1, 1) < 0 And GR(row1, col1 + 1, 3) = 0 Then
                    ' Applies to a left neighbour whose field 1 is above 6 and below 9 and whose
                    ' field 2 is above 9 and below 13. It loses only field 3, and field 5 stays.
                    ' Its icon is built from fields 1 and 2, so 8 and 11 give "8_11.ico".
                    GR(row1, col1 - 1, 3) = 0
                    GR(row1, col1 + 1, 1) = 0
                    arrGRday(SM0, SM1, SM2, SM3)
                    NFicon = LTrim(Str(GR(row1, col1 - 1, 1))) & "_" & LTrim(Str(GR(row1, col1 - 1, 2))) & ".ico"
                    col1 = col1 - 1 : colIm = col1 : PICT_View()
                    col1 = col1 + 1
                    NFicon = "Z.ico" : col1 = col1 + 1 : colIm = col1 : PICT_View() : Exit Sub
                ElseIf GR(row1, col1, 1) < 0 And GR(row1, col1 - 1, 3) > 0 And GR(row1, col1 - 1, 3) < 25 And GR(row1, col1 - 1, 1) > 6 And GR(row1, col1 - 1, 1) < 9 And GR(row1, col1 - 1, 2) < 13 And GR(row1, col1 - 1, 2) > 9 _
                    And GR(row1, col1, 3) > 0 And GR(row1, col1, 3) < 50 _
                    And GR(row1, col1 + 1, 1) < 0 And GR(row1, col1 + 1, 3) > 0 And GR(row1, col1 + 1, 3) < 50 Then
                    ' Same left-neighbour pattern, with the right neighbour keeping a field 3 that
                    ' names its icon by parity as above.
                    GR(row1, col1 - 1, 3) = 0
                    GR(row1, col1 + 1, 1) = 0
                    arrGRday(SM0, SM1, SM2, SM3)
                    NFicon = LTrim(Str(GR(row1, col1 - 1, 1))) & "_" & LTrim(Str(GR(row1, col1 - 1, 2))) & ".ico"
                    col1 = col1 - 1 : colIm = col1 : PICT_View()
                    col1 = col1 + 1
                    stat = even(col1)
                    If stat = True Then
                        NFicon = LTrim(Str(GR(row1, col1 + 1, 3))) & "U.ico"
                    Else
                        NFicon = LTrim(Str(GR(row1, col1 + 1, 3))) & "D.ico"
                    End If
                    col1 = col1 + 1 : colIm = col1 : PICT_View() : Exit Sub
                End If
            End If
            '____________________________ рабочий ставим отдельно в любое место строки между отпусками
            If col1 < LearnMonth(intMonth) Then
                ' Reached from any column below the last, column 1 included, when no interior case
                ' exited. The target field 1 is 0 and field 3 is between 0 and 25, and only the
                ' right neighbour's field 1 is changed.
                If GR(row1, col1, 1) = 0 And GR(row1, col1, 3) > 0 And GR(row1, col1, 3) < 25 _
                    And GR(row1, col1 + 1, 1) < 0 And GR(row1, col1 + 1, 3) = 0 Then
                    GR(row1, col1 + 1, 1) = 0
                    arrGRday(SM0, SM1, SM2, SM3)
                    NFicon = "Z.ico" : col1 = col1 + 1 : colIm = col1 : PICT_View() : Exit Sub
                ElseIf GR(row1, col1, 1) = 0 And GR(row1, col1, 3) > 0 And GR(row1, col1, 3) < 25 _
                    And GR(row1, col1 + 1, 1) < 0 And GR(row1, col1 + 1, 3) > 0 And GR(row1, col1 + 1, 3) < 25 Then
                    ' The right neighbour's field 3 must also be below 25 here, a narrower limit
                    ' than the below-50 one in the interior cases.
                    GR(row1, col1 + 1, 1) = 0
                    arrGRday(SM0, SM1, SM2, SM3)
                    stat = even(col1)
                    If stat = True Then
                        NFicon = LTrim(Str(GR(row1, col1 + 1, 3))) & "U.ico"
                    Else
                        NFicon = LTrim(Str(GR(row1, col1 + 1, 3))) & "D.ico"
                    End If
                    col1 = col1 + 1 : colIm = col1 : PICT_View() : Exit Sub
                ElseIf GR(row1, col1, 1) > 6 And GR(row1, col1, 1) < 9 And GR(row1, col1, 2) < 12 And GR(row1, col1, 2) > 9 _
                    And GR(row1, col1, 3) > 0 And GR(row1, col1, 3) < 25 _
                    And GR(row1, col1 + 1, 1) < 0 And GR(row1, col1 + 1, 3) = 0 Then
                    GR(row1, col1 + 1, 1) = 0
                    arrGRday(SM0, SM1, SM2, SM3)
                    NFicon = "Z.ico" : col1 = col1 + 1 : colIm = col1 : PICT_View() : Exit Sub
                ElseIf GR(row1, col1, 1) > 6 And GR(row1, col1, 1) < 9 And GR(row1, col1, 2) < 12 And GR(row1, col1, 2) > 9 _
                    And GR(row1, col1, 3) > 0 And GR(row1, col1, 3) < 25 _
                    And GR(row1, col1 + 1, 1) < 0 And GR(row1, col1 + 1, 3) > 0 And GR(row1, col1 + 1, 3) < 50 Then
                    ' A right neighbour with field 3 between 0 and 50 is redrawn by parity from
                    ' that field after its field 1 is zeroed.
                    GR(row1, col1 + 1, 1) = 0
                    arrGRday(SM0, SM1, SM2, SM3)
                    stat = even(col1)
                    If stat = True Then
                        NFicon = LTrim(Str(GR(row1, col1 + 1, 3))) & "U.ico"
                    Else
                        NFicon = LTrim(Str(GR(row1, col1 + 1, 3))) & "D.ico"
                    End If
                    col1 = col1 + 1 : colIm = col1 : PICT_View() : Exit Sub
                End If
            End If
            '________________________ если ночь с предыдущими сутками
            If col1 > 1 Then
                ' A left neighbour with field 3 exactly 24 and field 1 above 49 is left untouched;
                ' only arrGRday is called and nothing is repainted.
                If GR(row1, col1, 1) < 0 And GR(row1, col1 - 1, 3) = 24 And GR(row1, col1, 3) = 0 And GR(row1, col1 - 1, 1) > 49 Then
                    arrGRday(SM0, SM1, SM2, SM3) : Exit Sub
                ElseIf GR(row1, col1, 1) < 0 And GR(row1, col1 - 1, 3) > 0 And GR(row1, col1 - 1, 3) < 25 And GR(row1, col1, 3) = 0 And GR(row1, col1 - 1, 1) = 0 Then
                    ' With the target field 3 at 0, a left neighbour with field 1 = 0 and field 3
                    ' between 0 and 25 has fields 3 and 5 cleared and becomes Z.
                    GR(row1, col1 - 1, 3) = 0 : GR(row1, col1 - 1, 5) = 0
                    arrGRday(SM0, SM1, SM2, SM3)
                    NFicon = "Z.ico" : col1 = col1 - 1 : colIm = col1 : PICT_View()
                    Exit Sub
                ElseIf GR(row1, col1, 1) < 0 And GR(row1, col1 - 1, 3) > 0 And GR(row1, col1 - 1, 3) < 25 And GR(row1, col1, 3) = 0 And GR(row1, col1 - 1, 1) < 0 Then
                    ' Same, but the negative left field 1 survives the clear and names the left
                    ' icon, chosen by the parity of col1.
                    GR(row1, col1 - 1, 3) = 0 : GR(row1, col1 - 1, 5) = 0
                    arrGRday(SM0, SM1, SM2, SM3)
                    stat = even(col1)
                    If stat = True Then
                        NFicon = LTrim(Str(GR(row1, col1 - 1, 1))) & "D.ico"
                    Else
                        NFicon = LTrim(Str(GR(row1, col1 - 1, 1))) & "U.ico"
                    End If
                    col1 = col1 - 1 : colIm = col1 : PICT_View() : Exit Sub
                ElseIf (GR(row1, col1 - 1, 1) > 6 And GR(row1, col1 - 1, 1) < 9 And GR(row1, col1 - 1, 2) < 13 And GR(row1, col1 - 1, 2) > 9 _
                    And GR(row1, col1 - 1, 3) > 0 And GR(row1, col1 - 1, 3) < 25) And GR(row1, col1, 1) < 0 And GR(row1, col1, 3) = 0 Then
                    ' Only field 3 is cleared, and the icon comes from the left neighbour's fields
                    ' 1 and 2.
                    GR(row1, col1 - 1, 3) = 0
                    arrGRday(SM0, SM1, SM2, SM3)
                    NFicon = LTrim(Str(GR(row1, col1 - 1, 1))) & "_" & LTrim(Str(GR(row1, col1 - 1, 2))) & ".ico"
                    col1 = col1 - 1 : colIm = col1 : PICT_View() : Exit Sub
                End If
            End If
            '_____________ при alt+0 если понедельник
            If col1 = 1 Then
                ' Column 1 has no left neighbour, so only the target and the right neighbour are
                ' examined. A target with empty field 3 needs no repair.
                If GR(row1, col1, 1) < 0 And GR(row1, col1, 3) = 0 Then
                    arrGRday(SM0, SM1, SM2, SM3) : Exit Sub
                ElseIf GR(row1, col1, 1) < 0 And GR(row1, col1, 3) > 0 And GR(row1, col1, 3) < 50 And GR(row1, col1 + 1, 1) < 0 And GR(row1, col1 + 1, 3) = 0 Then
                    GR(row1, col1 + 1, 1) = 0 ' значит справа пустой
                    arrGRday(SM0, SM1, SM2, SM3)
                    NFicon = "Z.ico" : col1 = col1 + 1 : colIm = col1 : PICT_View() : Exit Sub
                ElseIf GR(row1, col1, 1) < 0 And GR(row1, col1, 3) > 0 And GR(row1, col1, 3) < 50 And GR(row1, col1 + 1, 1) < 0 And GR(row1, col1 + 1, 3) > 0 And GR(row1, col1 + 1, 3) < 50 Then
                    ' The right neighbour keeps its field 3, which names its icon by parity after
                    ' field 1 is zeroed.
                    GR(row1, col1 + 1, 1) = 0
                    arrGRday(SM0, SM1, SM2, SM3)
                    '++++++++++++ за одной сменной 2 то даем ночь
                    stat = even(col1)
                    If stat = True Then
                        NFicon = LTrim(Str(GR(row1, col1 + 1, 3))) & "U.ico"
                    Else
                        NFicon = LTrim(Str(GR(row1, col1 + 1, 3))) & "D.ico"
                    End If
                    col1 = col1 + 1 : colIm = col1 : PICT_View() : Exit Sub
                End If
            End If
            '__________________________ если последний день месяца
            If col1 = LearnMonth(intMonth) Then
                ' At the last column only col1 - 1 is read, never col1 + 1. A target whose field 1
                ' is 0 gets arrGRday with no neighbour change.
                If GR(row1, col1, 3) > 0 And GR(row1, col1, 3) < 50 And GR(row1, col1, 1) = 0 Then
                    ' (7-11 , 12-17 , 18-23 ) сутки сверху пустые  (вырезаем последнюю смену)
                    arrGRday(SM0, SM1, SM2, SM3) : Exit Sub
                ElseIf GR(row1, col1, 3) > 0 And GR(row1, col1, 3) < 50 And GR(row1, col1, 1) < 0 And GR(row1, col1 - 1, 3) > 0 And GR(row1, col1 - 1, 3) < 50 And GR(row1, col1 - 1, 1) = 0 Then
                    ' Here arrGRday is called before the left neighbour's fields are cleared, and
                    ' col1 is moved to the left neighbour before PICT_View.
                    arrGRday(SM0, SM1, SM2, SM3)
                    GR(row1, col1 - 1, 3) = 0 : GR(row1, col1 - 1, 5) = 0 : col1 = col1 - 1
                    NFicon = "Z.ico" : colIm = col1 : PICT_View()

                    Exit Sub
                ElseIf GR(row1, col1, 3) > 0 And GR(row1, col1, 3) < 50 And GR(row1, col1, 1) < 0 And GR(row1, col1 - 1, 3) > 0 And GR(row1, col1 - 1, 3) < 50 And GR(row1, col1 - 1, 1) < 0 Then
                    GR(row1, col1 - 1, 3) = 0 : GR(row1, col1 - 1, 5) = 0
                    arrGRday(SM0, SM1, SM2, SM3)
                    stat = even(col1)
                    If stat = True Then
                        NFicon = LTrim(Str(GR(row1, col1 - 1, 1))) & "D.ico"
                    Else
                        NFicon = LTrim(Str(GR(row1, col1 - 1, 1))) & "U.ico"
                    End If
                    col1 = col1 - 1 : colIm = col1 : PICT_View() : Exit Sub
                ElseIf GR(row1, col1, 3) > 0 And GR(row1, col1, 3) < 50 And GR(row1, col1, 1) < 0 And GR(row1, col1 - 1, 3) > 0 And GR(row1, col1 - 1, 3) < 50 And GR(row1, col1 - 1, 1) > 6 And GR(row1, col1 - 1, 1) < 9 And GR(row1, col1 - 1, 2) > 9 And GR(row1, col1 - 1, 2) < 13 Then
                    GR(row1, col1 - 1, 3) = 0 : GR(row1, col1 - 1, 5) = 0
                    arrGRday(SM0, SM1, SM2, SM3)
                    NFicon = LTrim(Str(GR(row1, col1 - 1, 1))) & "_" & LTrim(Str(GR(row1, col1 - 1, 2))) & ".ico"
                    col1 = col1 - 1 : colIm = col1 : PICT_View() : Exit Sub
                ElseIf GR(row1, col1, 3) > 0 And GR(row1, col1, 3) < 50 And GR(row1, col1, 1) > 6 And GR(row1, col1, 1) < 9 And GR(row1, col1, 2) > 9 And GR(row1, col1, 2) < 12 Then
                    ' A target that itself matches the fields 1 and 2 pattern gets arrGRday alone,
                    ' with the left neighbour untouched.
                    arrGRday(SM0, SM1, SM2, SM3) : Exit Sub
                End If
            End If
        End If
        ' Same And-before-Or grouping: SM1 > 6 with SM2 above 10 and below 13, or SM0, SM1 and SM2
        ' all 0. Unlike the first block, each branch here chooses SM3 itself instead of keeping
        ' the caller's value.
        If SM1 > 6 And SM2 > 10 And SM2 < 13 Or SM0 = 0 And SM1 = 0 And SM2 = 0 Then
            If GR(row1, col1, 1) >= 0 And GR(row1, col1, 2) >= 0 And (GR(row1, col1, 3) = 0 Or GR(row1, col1, 3) >= 50) Then
                ' Same empty-or-50-plus target test as the first block, with SM3 = 0.
                SM3 = 0 : arrGRday(SM0, SM1, SM2, SM3) : Exit Sub
            ElseIf GR(row1, col1, 1) >= 0 And GR(row1, col1, 2) >= 0 And GR(row1, col1, 3) = 24 Then
                ' A target field 3 of exactly 24 with non-negative fields 1 and 2 takes SM3 = 1
                ' and no neighbour change.
                SM3 = 1 : arrGRday(SM0, SM1, SM2, SM3) : Exit Sub
            Else
                '____________________________ по 12 часов
                If col1 > 1 And col1 < LearnMonth(intMonth) Then
                    ' Пусть день 12 + 12   а рядом есть сменка и отпуск  R R
                    ' Удаляем рабочий день и вставляем его отдельно через строку  R Z R
                    If GR(row1, col1, 1) < 0 And GR(row1, col1 - 1, 3) > 0 And GR(row1, col1 - 1, 3) < 50 And GR(row1, col1 - 1, 1) = 0 _
                       And GR(row1, col1, 3) > 0 And GR(row1, col1, 3) < 50 _
                       And GR(row1, col1 + 1, 1) < 0 And GR(row1, col1 + 1, 3) = 0 Then
                        ' Acts only when the target field 3 exceeds SM2 by at least 12. Field 3 of
                        ' 20 with SM2 of 8 gives 12 and proceeds, while SM2 of 11 gives 9 and
                        ' nothing is done. Either way Exit Sub stops the later patterns from being
                        ' tried.
                        If GR(row1, col1, 3) - SM2 >= 12 Then
                            ' Unlike the first block, the right neighbour's field 1 is not zeroed
                            ' here, and its current value feeds the icon name.
                            GR(row1, col1 - 1, 3) = 0 : GR(row1, col1 - 1, 5) = 0 : SM3 = 1 : arrGRday(SM0, SM1, SM2, SM3)
                            NFicon = "Z.ico" : col1 = col1 - 1 : colIm = col1 : PICT_View()
                            col1 = col1 + 1
                            stat = even(col1)
                            If stat = True Then
                                ' Letters follow the left-neighbour convention, with even col1
                                ' giving D, so a right field 1 of -2 on an even column yields
                                ' "-2D.ico".
                                NFicon = LTrim(Str(GR(row1, col1 + 1, 1))) & "D.ico"
                            Else
                                NFicon = LTrim(Str(GR(row1, col1 + 1, 1))) & "U.ico"
                            End If
                            col1 = col1 + 1 : colIm = col1 : PICT_View()
                        End If
                        Exit Sub
                    ElseIf GR(row1, col1, 1) < 0 And GR(row1, col1 - 1, 3) > 0 And GR(row1, col1 - 1, 3) < 50 And GR(row1, col1 - 1, 1) < 0 _
                        And GR(row1, col1, 3) > 0 And GR(row1, col1, 3) < 50 _
                        And GR(row1, col1 + 1, 1) < 0 And GR(row1, col1 + 1, 3) = 0 Then
                        If GR(row1, col1, 3) - SM2 >= 12 Then
                            ' Both neighbours are drawn by parity from their field 1, left first
                            ' and then right, and col1 ends one past the target.
                            GR(row1, col1 - 1, 3) = 0 : GR(row1, col1 - 1, 5) = 0 : SM3 = 1 : arrGRday(SM0, SM1, SM2, SM3)
                            stat = even(col1)
                            If stat = True Then
                                NFicon = LTrim(Str(GR(row1, col1 - 1, 1))) & "D.ico"
                            Else
                                NFicon = LTrim(Str(GR(row1, col1 - 1, 1))) & "U.ico"
                            End If
                            col1 = col1 - 1 : colIm = col1 : PICT_View()
                            col1 = col1 + 1
                            stat = even(col1)
                            If stat = True Then
                                NFicon = LTrim(Str(GR(row1, col1 + 1, 1))) & "D.ico"
                            Else
                                NFicon = LTrim(Str(GR(row1, col1 + 1, 1))) & "U.ico"
                            End If
                            col1 = col1 + 1 : colIm = col1 : PICT_View()
                        End If
                        Exit Sub
                    ElseIf GR(row1, col1, 1) < 0 And GR(row1, col1 - 1, 3) > 0 And GR(row1, col1 - 1, 3) < 50 And GR(row1, col1 - 1, 1) = 0 _
                        And GR(row1, col1, 3) > 0 And GR(row1, col1, 3) < 50 _
                        And GR(row1, col1 + 1, 1) < 0 And GR(row1, col1 + 1, 3) > 0 And GR(row1, col1 + 1, 3) < 50 Then
                        If GR(row1, col1, 3) - SM2 >= 12 Then
                            GR(row1, col1 - 1, 3) = 0 : GR(row1, col1 - 1, 5) = 0 : SM3 = 1 : arrGRday(SM0, SM1, SM2, SM3)
                            NFicon = "Z.ico" : col1 = col1 - 1 : colIm = col1 : PICT_View()
                            col1 = col1 + 1
                            stat = even(col1)
                            If stat = True Then
                                ' The right icon joins its field 1 and field 3. For example -1 and
                                ' 12 give "-1D_12U.ico" on an even column and "-1U_12D.ico" on an
                                ' odd one.
                                NFicon = LTrim(Str(GR(row1, col1 + 1, 1))) & "D_" & LTrim(Str(GR(row1, col1 + 1, 3))) & "U.ico"
                            Else
                                NFicon = LTrim(Str(GR(row1, col1 + 1, 1))) & "U_" & LTrim(Str(GR(row1, col1 + 1, 3))) & "D.ico"
                            End If
                            col1 = col1 + 1 : colIm = col1 : PICT_View()
                        End If
                        Exit Sub
                    ElseIf GR(row1, col1, 1) < 0 And GR(row1, col1 - 1, 3) > 0 And GR(row1, col1 - 1, 3) < 50 And GR(row1, col1 - 1, 1) < 0 _
                        And GR(row1, col1, 3) > 0 And GR(row1, col1, 3) < 50 _
                        And GR(row1, col1 + 1, 1) < 0 And GR(row1, col1 + 1, 3) > 0 And GR(row1, col1 + 1, 3) < 50 Then
                        If GR(row1, col1, 3) - SM2 >= 12 Then
                            ' The left icon comes from its field 1, and the right icon uses the
                            ' joined field 1 and field 3 name.
                            GR(row1, col1 - 1, 3) = 0 : GR(row1, col1 - 1, 5) = 0 : SM3 = 1 : arrGRday(SM0, SM1, SM2, SM3)
                            stat = even(col1)
                            If stat = True Then
                                NFicon = LTrim(Str(GR(row1, col1 - 1, 1))) & "D.ico"
                            Else
                                NFicon = LTrim(Str(GR(row1, col1 - 1, 1))) & "U.ico"
                            End If
                            col1 = col1 - 1 : colIm = col1 : PICT_View()
                            col1 = col1 + 1
                            stat = even(col1)
                            If stat = True Then
                                NFicon = LTrim(Str(GR(row1, col1 + 1, 1))) & "D_" & LTrim(Str(GR(row1, col1 + 1, 3))) & "U.ico"
                            Else
                                NFicon = LTrim(Str(GR(row1, col1 + 1, 1))) & "U_" & LTrim(Str(GR(row1, col1 + 1, 3))) & "D.ico"
                            End If
                            col1 = col1 + 1 : colIm = col1 : PICT_View()
                        End If
                        Exit Sub

                    ElseIf GR(row1, col1, 1) < 0 And GR(row1, col1 - 1, 3) > 0 And GR(row1, col1 - 1, 3) < 25 And GR(row1, col1 - 1, 1) > 6 And GR(row1, col1 - 1, 1) < 9 And GR(row1, col1 - 1, 2) < 13 And GR(row1, col1 - 1, 2) > 9 _
                        And GR(row1, col1, 3) > 0 And GR(row1, col1, 3) < 50 _
                        And GR(row1, col1 + 1, 1) < 0 And GR(row1, col1 + 1, 3) = 0 Then
                        If GR(row1, col1, 3) - SM2 >= 12 Then
                            ' In this block a left neighbour of the fields 1 and 2 pattern loses
                            ' both fields 3 and 5, whereas the first block cleared only field 3.
                            GR(row1, col1 - 1, 3) = 0 : GR(row1, col1 - 1, 5) = 0 : SM3 = 1 : arrGRday(SM0, SM1, SM2, SM3)
                            NFicon = LTrim(Str(GR(row1, col1 - 1, 1))) & "_" & LTrim(Str(GR(row1, col1 - 1, 2))) & ".ico"
                            col1 = col1 - 1 : colIm = col1 : PICT_View()
                            col1 = col1 + 1
                            stat = even(col1)
                            If stat = True Then
                                NFicon = LTrim(Str(GR(row1, col1 + 1, 1))) & "D.ico"
                            Else
                                NFicon = LTrim(Str(GR(row1, col1 + 1, 1))) & "U.ico"
                            End If
                            col1 = col1 + 1 : colIm = col1 : PICT_View()
                        End If
                        Exit Sub
                    ElseIf GR(row1, col1, 1) < 0 And GR(row1, col1 - 1, 3) > 0 And GR(row1, col1 - 1, 3) < 25 And GR(row1, col1 - 1, 1) > 6 And GR(row1, col1 - 1, 1) < 9 And GR(row1, col1 - 1, 2) < 13 And GR(row1, col1 - 1, 2) > 9 _
                        And GR(row1, col1, 3) > 0 And GR(row1, col1, 3) < 50 _
                        And GR(row1, col1 + 1, 1) < 0 And GR(row1, col1 + 1, 3) > 0 And GR(row1, col1 + 1, 3) < 50 Then
                        If GR(row1, col1, 3) - SM2 >= 12 Then
                            ' Same as the previous case, but the right neighbour keeps a field 3
                            ' and gets the joined name.
                            GR(row1, col1 - 1, 3) = 0 : GR(row1, col1 - 1, 5) = 0 : SM3 = 1 : arrGRday(SM0, SM1, SM2, SM3)
                            NFicon = LTrim(Str(GR(row1, col1 - 1, 1))) & "_" & LTrim(Str(GR(row1, col1 - 1, 2))) & ".ico"
                            col1 = col1 - 1 : colIm = col1 : PICT_View()
                            col1 = col1 + 1
                            stat = even(col1)
                            If stat = True Then
                                NFicon = LTrim(Str(GR(row1, col1 + 1, 1))) & "D_" & LTrim(Str(GR(row1, col1 + 1, 3))) & "U.ico"
                            Else
                                NFicon = LTrim(Str(GR(row1, col1 + 1, 1))) & "U_" & LTrim(Str(GR(row1, col1 + 1, 3))) & "D.ico"
                            End If
                            col1 = col1 + 1 : colIm = col1 : PICT_View()
                        End If
                        Exit Sub
                    End If
                End If
                '____________________________ рабочий ставим отдельно в любое место строки между отпусками
                If col1 < LearnMonth(intMonth) Then
                    ' Fallback for the 12-hour block when no interior case exited. No GR field is
                    ' changed before arrGRday; only the right neighbour is repainted, from its
                    ' field 1.
                    If GR(row1, col1, 1) = 0 And GR(row1, col1, 3) > 0 And GR(row1, col1, 3) < 25 _
                        And GR(row1, col1 + 1, 1) < 0 And GR(row1, col1 + 1, 3) = 0 Then
                        If GR(row1, col1, 3) - SM2 >= 12 Then
                            SM3 = 1 : arrGRday(SM0, SM1, SM2, SM3)
                            stat = even(col1)
                            If stat = True Then
                                NFicon = LTrim(Str(GR(row1, col1 + 1, 1))) & "D.ico"
                            Else
                                NFicon = LTrim(Str(GR(row1, col1 + 1, 1))) & "U.ico"
                            End If
                            col1 = col1 + 1 : colIm = col1 : PICT_View()
                        End If
                        Exit Sub
                    ElseIf GR(row1, col1, 1) = 0 And GR(row1, col1, 3) > 0 And GR(row1, col1, 3) < 25 _
                        And GR(row1, col1 + 1, 1) < 0 And GR(row1, col1 + 1, 3) > 0 And GR(row1, col1 + 1, 3) < 25 Then
                        ' Both the target and the right field 3 must be below 25 here, and the
                        ' right icon joins the neighbour's field 1 and field 3.
                        If GR(row1, col1, 3) - SM2 >= 12 Then
                            SM3 = 1 : arrGRday(SM0, SM1, SM2, SM3)
                            stat = even(col1)
                            If stat = True Then
                                NFicon = LTrim(Str(GR(row1, col1 + 1, 1))) & "D_" & LTrim(Str(GR(row1, col1 + 1, 3))) & "U.ico"
                            Else
                                NFicon = LTrim(Str(GR(row1, col1 + 1, 1))) & "U_" & LTrim(Str(GR(row1, col1 + 1, 3))) & "D.ico"
                            End If
                            col1 = col1 + 1 : colIm = col1 : PICT_View()
                        End If
                        Exit Sub
                    ElseIf GR(row1, col1, 1) > 6 And GR(row1, col1, 1) < 9 And GR(row1, col1, 2) < 13 And GR(row1, col1, 2) > 9 _
                        And GR(row1, col1, 3) > 0 And GR(row1, col1, 3) < 25 _
                        And GR(row1, col1 + 1, 1) < 0 And GR(row1, col1 + 1, 3) = 0 Then
                        ' The target pattern here uses field 2 below 13 and field 3 below 25, and
                        ' the right neighbour with empty field 3 is drawn from its field 1.
                        If GR(row1, col1, 3) - SM2 >= 12 Then
                            SM3 = 1 : arrGRday(SM0, SM1, SM2, SM3)
                            stat = even(col1)
                            If stat = True Then
                                NFicon = LTrim(Str(GR(row1, col1 + 1, 1))) & "D.ico"
                            Else
                                NFicon = LTrim(Str(GR(row1, col1 + 1, 1))) & "U.ico"
                            End If
                            col1 = col1 + 1 : colIm = col1 : PICT_View()
                        End If
                        Exit Sub
                    ElseIf GR(row1, col1, 1) > 6 And GR(row1, col1, 1) < 9 And GR(row1, col1, 2) < 13 And GR(row1, col1, 2) > 9 _
                        And GR(row1, col1, 3) > 0 And GR(row1, col1, 3) < 25 _
                        And GR(row1, col1 + 1, 1) < 0 And GR(row1, col1 + 1, 3) > 0 And GR(row1, col1 + 1, 3) < 50 Then
                        If GR(row1, col1, 3) - SM2 >= 12 Then
                            SM3 = 1 : arrGRday(SM0, SM1, SM2, SM3)
                            stat = even(col1)
                            If stat = True Then
                                NFicon = LTrim(Str(GR(row1, col1 + 1, 1))) & "D_" & LTrim(Str(GR(row1, col1 + 1, 3))) & "U.ico"
                            Else
                                NFicon = LTrim(Str(GR(row1, col1 + 1, 1))) & "U_" & LTrim(Str(GR(row1, col1 + 1, 3))) & "D.ico"
                            End If
                            col1 = col1 + 1 : colIm = col1 : PICT_View()
                        End If
                        Exit Sub
                    End If
                End If
                '________________________ ночь предыдущая даем 
                If col1 > 1 Then
                    ' A left neighbour with field 3 of 24 and field 1 above 49 and below 52 passes
                    ' that field 1 on as SM3, so 50 becomes SM3 = 50. Nothing is repainted.
                    If GR(row1, col1, 1) < 0 And GR(row1, col1 - 1, 3) = 24 And GR(row1, col1, 3) = 0 And GR(row1, col1 - 1, 1) > 49 And GR(row1, col1 - 1, 1) < 52 Then
                        SM3 = GR(row1, col1 - 1, 1) : arrGRday(SM0, SM1, SM2, SM3) : Exit Sub
                    ElseIf GR(row1, col1, 1) < 0 And GR(row1, col1 - 1, 3) = 24 And GR(row1, col1, 3) > 0 And GR(row1, col1 - 1, 1) > 49 And GR(row1, col1 - 1, 1) < 52 Then
                        ' Same copy into SM3 when the target's field 3 is above 0.
                        SM3 = GR(row1, col1 - 1, 1) : arrGRday(SM0, SM1, SM2, SM3) : Exit Sub
                    ElseIf GR(row1, col1, 1) < 0 And GR(row1, col1 - 1, 3) > 0 And GR(row1, col1 - 1, 3) < 25 And GR(row1, col1, 3) = 0 And GR(row1, col1 - 1, 1) = 0 Then
                        ' A left neighbour with field 1 = 0 and field 3 between 0 and 25 is
                        ' cleared to Z, and SM3 is 0.
                        GR(row1, col1 - 1, 3) = 0 : GR(row1, col1 - 1, 5) = 0
                        SM3 = 0 : arrGRday(SM0, SM1, SM2, SM3)
                        NFicon = "Z.ico" : col1 = col1 - 1 : colIm = col1 : PICT_View()
                        Exit Sub
                    ElseIf GR(row1, col1, 1) < 0 And GR(row1, col1 - 1, 3) > 0 And GR(row1, col1 - 1, 3) < 25 And GR(row1, col1, 3) = 0 And GR(row1, col1 - 1, 1) < 0 Then
                        GR(row1, col1 - 1, 3) = 0 : GR(row1, col1 - 1, 5) = 0
                        ' SM3 follows SM2: the all-zero selector case (SM2 = 0) gives SM3 = 1,
                        ' while any other SM2 reaching this block, such as 11, gives 0.
                        If SM2 = 0 Then SM3 = 1 Else SM3 = 0
                        arrGRday(SM0, SM1, SM2, SM3)
                        '________________________________
                        stat = even(col1)
                        If stat = True Then
                            NFicon = LTrim(Str(GR(row1, col1 - 1, 1))) & "D.ico"
                        Else
                            NFicon = LTrim(Str(GR(row1, col1 - 1, 1))) & "U.ico"
                        End If
                        col1 = col1 - 1 : colIm = col1 : PICT_View() : Exit Sub
                    ElseIf (GR(row1, col1 - 1, 1) > 6 And GR(row1, col1 - 1, 1) < 9 And GR(row1, col1 - 1, 2) < 13 And GR(row1, col1 - 1, 2) > 9 _
                        And GR(row1, col1 - 1, 3) > 0 And GR(row1, col1 - 1, 3) < 25) And GR(row1, col1, 1) < 0 And GR(row1, col1, 3) = 0 Then
                        ' Field 5 stays here, and the icon comes from the left neighbour's fields
                        ' 1 and 2.
                        GR(row1, col1 - 1, 3) = 0 : SM3 = 0 : arrGRday(SM0, SM1, SM2, SM3)
                        NFicon = LTrim(Str(GR(row1, col1 - 1, 1))) & "_" & LTrim(Str(GR(row1, col1 - 1, 2))) & ".ico"
                        col1 = col1 - 1 : colIm = col1 : PICT_View()
                        Exit Sub
                    End If
                End If
                '________________________ alt+9 если в 1-й день недели или воскр 
                If col1 = 1 Then
                    ' Column 1 with an empty target field 3 takes SM3 = 0 and involves no
                    ' neighbour.
                    If GR(row1, col1, 1) < 0 And GR(row1, col1, 3) = 0 Then
                        SM3 = 0 : arrGRday(SM0, SM1, SM2, SM3) : Exit Sub
                    ElseIf GR(row1, col1, 1) < 0 And GR(row1, col1, 3) > 0 And GR(row1, col1, 3) < 50 And GR(row1, col1 + 1, 1) < 0 And GR(row1, col1 + 1, 3) = 0 Then
                        ' The right neighbour is not cleared. Once the 12-hour check passes, it is
                        ' redrawn from its field 1 by parity.
                        If GR(row1, col1, 3) - SM2 >= 12 Then
                            SM3 = 1 : arrGRday(SM0, SM1, SM2, SM3)
                            stat = even(col1)
                            If stat = True Then
                                NFicon = LTrim(Str(GR(row1, col1 + 1, 1))) & "D.ico"
                            Else
                                NFicon = LTrim(Str(GR(row1, col1 + 1, 1))) & "U.ico"
                            End If
                            col1 = col1 + 1 : colIm = col1 : PICT_View()
                        End If
                        Exit Sub
                    ElseIf GR(row1, col1, 1) < 0 And GR(row1, col1, 3) > 0 And GR(row1, col1, 3) < 50 And GR(row1, col1 + 1, 1) < 0 And GR(row1, col1 + 1, 3) > 0 And GR(row1, col1 + 1, 3) < 50 Then
                        ' The right neighbour keeps a field 3, so its icon joins field 1 and field
                        ' 3.
                        If GR(row1, col1, 3) - SM2 >= 12 Then
                            SM3 = 1 : arrGRday(SM0, SM1, SM2, SM3)
                            stat = even(col1)
                            If stat = True Then
                                NFicon = LTrim(Str(GR(row1, col1 + 1, 1))) & "D_" & LTrim(Str(GR(row1, col1 + 1, 3))) & "U.ico"
                            Else
                                NFicon = LTrim(Str(GR(row1, col1 + 1, 1))) & "U_" & LTrim(Str(GR(row1, col1 + 1, 3))) & "D.ico"
                            End If
                            col1 = col1 + 1 : colIm = col1 : PICT_View()
                        End If
                        Exit Sub
                    End If
                End If
                '________________________ alt+9 если в  последний день месяца
                If col1 = LearnMonth(intMonth) Then
                    '++++++++++++ узнаем статут capslock
                    Dim keyState(0 To 255) As Byte
                    ' Win32 GetKeyboardState fills the 256-byte array with the state of every
                    ' virtual key. Index 20 is the Caps Lock key.
                    GetKeyboardState(keyState(0))

                    ' Any nonzero byte counts as True, so either the toggle bit or the pressed bit
                    ' of Caps Lock selects the SM0-dependent value: SM0 = 0 gives SM3 = 2,
                    ' otherwise 1. With a zero byte SM3 is 1, and this SM3 is used by every branch
                    ' below.
                    If keyState(20) Then
                        If SM0 = 0 Then SM3 = 2 Else SM3 = 1
                    Else
                        SM3 = 1
                    End If

                    ' A target with field 1 = 0 gets arrGRday only if field 3 exceeds SM2 by at
                    ' least 12, such as 24 against 12. Otherwise nothing happens.
                    If GR(row1, col1, 3) > 0 And GR(row1, col1, 3) < 50 And GR(row1, col1, 1) = 0 Then
                        If GR(row1, col1, 3) - SM2 >= 12 Then
                            arrGRday(SM0, SM1, SM2, SM3)
                        End If
                        Exit Sub
                    ElseIf GR(row1, col1, 3) > 0 And GR(row1, col1, 3) < 50 And GR(row1, col1, 1) < 0 And GR(row1, col1 - 1, 3) > 0 And GR(row1, col1 - 1, 3) < 50 And GR(row1, col1 - 1, 1) = 0 Then
                        If GR(row1, col1, 3) - SM2 >= 12 Then
                            ' Clearing happens only after the 12-hour check passes, so a failed
                            ' check leaves the left neighbour intact.
                            GR(row1, col1 - 1, 3) = 0 : GR(row1, col1 - 1, 5) = 0
                            arrGRday(SM0, SM1, SM2, SM3)
                            NFicon = "Z.ico" : col1 = col1 - 1 : colIm = col1 : PICT_View()
                        End If
                        Exit Sub
                    ElseIf GR(row1, col1, 3) > 0 And GR(row1, col1, 3) < 50 And GR(row1, col1, 1) < 0 And GR(row1, col1 - 1, 3) > 0 And GR(row1, col1 - 1, 3) < 50 And GR(row1, col1 - 1, 1) < 0 Then
                        If GR(row1, col1, 3) - SM2 >= 12 Then
                            ' The negative left field 1 survives the clear and names the left icon
                            ' by parity.
                            GR(row1, col1 - 1, 3) = 0 : GR(row1, col1 - 1, 5) = 0
                            arrGRday(SM0, SM1, SM2, SM3)
                            stat = even(col1)
                            If stat = True Then
                                NFicon = LTrim(Str(GR(row1, col1 - 1, 1))) & "D.ico"
                            Else
                                NFicon = LTrim(Str(GR(row1, col1 - 1, 1))) & "U.ico"
                            End If
                            col1 = col1 - 1 : colIm = col1 : PICT_View()
                        End If
                        Exit Sub
                    ElseIf GR(row1, col1, 3) > 0 And GR(row1, col1, 3) < 50 And GR(row1, col1, 1) < 0 _
                        And GR(row1, col1 - 1, 3) > 0 And GR(row1, col1 - 1, 3) < 50 _
                        And GR(row1, col1 - 1, 1) > 6 And GR(row1, col1 - 1, 1) < 9 And GR(row1, col1 - 1, 2) > 9 And GR(row1, col1 - 1, 2) < 13 Then
                        If GR(row1, col1, 3) - SM2 >= 12 Then
                            ' The left neighbour loses fields 3 and 5, and its icon is built from
                            ' fields 1 and 2.
                            GR(row1, col1 - 1, 3) = 0 : GR(row1, col1 - 1, 5) = 0
                            arrGRday(SM0, SM1, SM2, SM3)
                            NFicon = LTrim(Str(GR(row1, col1 - 1, 1))) & "_" & LTrim(Str(GR(row1, col1 - 1, 2))) & ".ico"
                            col1 = col1 - 1 : colIm = col1 : PICT_View()
                        End If
                        Exit Sub
                    ElseIf GR(row1, col1, 3) > 0 And GR(row1, col1, 3) < 50 And GR(row1, col1, 1) > 6 And GR(row1, col1, 1) < 9 And GR(row1, col1, 2) > 9 And GR(row1, col1, 2) < 13 Then
                        ' A target in the fields 1 and 2 pattern gets arrGRday alone, and only
                        ' when the 12-hour check passes.
                        If GR(row1, col1, 3) - SM2 >= 12 Then
                            arrGRday(SM0, SM1, SM2, SM3)
                        End If
                        Exit Sub
                    End If
                End If
            End If
        End If

    End Sub

End Module
