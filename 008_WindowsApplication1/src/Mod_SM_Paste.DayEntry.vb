' Writes one day cell of a grid into the shared array GR and redraws it, choosing what to write
' from the code s0 and the shared values SM1 to SM5. Each branch fills slots 1 to 5 of GR(row1,
' col1, …) and builds an icon file name in NFicon. It then sets colIm to col1 and calls PICT_View,
' so NFicon and colIm must both be set before that call. The cell is addressed only through the
' shared row1 and col1, which the caller must set first. Some branches also clear or set the
' ToolTipText of the matching Form2.dgv1 cell.
Partial Module Mod_SM_Paste
    ''' <summary>
    ''' Only s0, s1 and s2 are read; s3 is never used in the body. s1 and s2 become slots 1 and 2 in
    ''' the numeric-range cases. s2 is a Single, so what is stored depends on GR's element type.
    ''' </summary>
    Public Sub arrGRday(ByVal s0 As Integer, ByVal s1 As Integer, ByVal s2 As Single, ByVal s3 As Integer)
        ' Cases are tested in order and none of the ranges overlap. An s0 that matches no case
        ' returns without touching GR or the display, for example 2, 31 to 34, or 81. Case 16 To
        ' 30 also returns without changes.
        Select Case s0
            Case 0
                ' The SM3 tests in this case are separate Ifs, not ElseIf, but nothing in them
                ' changes SM3, so at most one runs. Any SM3 other than 0, 1, 2, 50 or 51 leaves
                ' the cell unchanged.
                If SM3 = 0 Or SM3 = 2 Then
                    ' This reads slot 4 before the line below overwrites it with SM4. Moving it
                    ' later would test the new value and leave the old tooltip and slots 6 and 7
                    ' in place.
                    If GR(row1, col1, 4) = 53 Then Form2.dgv1.Rows(row1 - 1).Cells(col1).ToolTipText = "" : GR(row1, col1, 6) = 0 : GR(row1, col1, 7) = 0
                    ' The grid row index is row1 - 1 because GR rows start one higher than
                    ' DataGridView rows, which are zero-based.
                    If GR(row1, col1, 1) > 49 Then Form2.dgv1.Rows(row1 - 1).Cells(col1).ToolTipText = ""
                    GR(row1, col1, 1) = 0
                    GR(row1, col1, 2) = 0
                    GR(row1, col1, 3) = 0
                    ' Slot 4 always takes SM4 in every branch that writes the cell.
                    GR(row1, col1, 4) = SM4
                    GR(row1, col1, 5) = 0
                    ' NFicon names the icon file that PICT_View draws for column colIm.
                    NFicon = "Z.ico"
                    colIm = col1
                    PICT_View()
                End If
                ' Unlike the branch above, this one keeps slot 3 when the column is before
                ' LearnMonth(intMonth) and slot 3 is positive; otherwise slot 3 is zeroed.
                If SM3 = 1 Then
                    If GR(row1, col1, 4) = 53 Then Form2.dgv1.Rows(row1 - 1).Cells(col1).ToolTipText = "" : GR(row1, col1, 6) = 0 : GR(row1, col1, 7) = 0
                    GR(row1, col1, 1) = 0
                    GR(row1, col1, 2) = 0
                    GR(row1, col1, 4) = SM4
                    GR(row1, col1, 5) = 0
                    ' The comparison is strict, so the column equal to LearnMonth(intMonth) takes
                    ' the zeroing path.
                    If col1 < (LearnMonth(intMonth)) And GR(row1, col1, 3) > 0 Then
                        If even(col1) = True Then
                            ' Str puts a leading space before non-negative numbers and LTrim
                            ' removes it. For slot 3 = 8 this gives "8D.ico" in an even column and
                            ' "8U.ico" in an odd one.
                            NFicon = LTrim(Str(GR(row1, col1, 3))) + "D.ico"
                        Else
                            NFicon = LTrim(Str(GR(row1, col1, 3))) + "U.ico"
                        End If
                    Else
                        GR(row1, col1, 3) = 0
                        NFicon = "Z.ico"
                    End If
                    colIm = col1
                    PICT_View()

                End If
                ' This branch leaves slot 3 of col1 as it is and writes SM3 into slot 3 of the
                ' column before it. col1 must therefore be above GR's lowest column index.
                If (SM3 = 50 Or SM3 = 51) Then
                    GR(row1, col1, 1) = 0
                    GR(row1, col1, 2) = 0
                    GR(row1, col1, 4) = SM4
                    GR(row1, col1, 5) = 0
                    ' The value written here is 50 or 51, the same values that Cases 3 and 4 put
                    ' into the slots.
                    GR(row1, col1 - 1, 3) = SM3
                    ' PICT_View runs twice for the same column here. The second call, driven by
                    ' slot 3 below, sets the icon the cell ends with.
                    NFicon = "OT.ico"
                    colIm = col1
                    PICT_View()
                    ' This is the same icon rule as the SM3 = 1 branch, but it has no LearnMonth
                    ' limit.
                    If GR(row1, col1, 3) > 0 Then

                        If even(col1) = True Then
                            NFicon = LTrim(Str(GR(row1, col1, 3))) + "D.ico"
                        Else
                            NFicon = LTrim(Str(GR(row1, col1, 3))) + "U.ico"
                        End If
                    Else
                        GR(row1, col1, 3) = 0
                        NFicon = "Z.ico"
                    End If
                    colIm = col1
                    PICT_View()

                End If
            ' This case branches on SM5, so values other than 0 and 1 leave the cell unchanged.
            Case 1
                If SM5 = 0 Then
                    GR(row1, col1, 1) = 0
                    GR(row1, col1, 2) = 0
                    GR(row1, col1, 3) = 0
                    GR(row1, col1, 4) = SM4
                    GR(row1, col1, 5) = 0
                    ' Slot 4 was just set to SM4, so this tests SM4. "Z.ico" is used only when
                    ' PrtE is 1 or 3 and SM4 is not 53. Every other case gets "E.ico".
                    If (PrtE = 1 Or PrtE = 3) And GR(row1, col1, 4) <> 53 Then NFicon = "Z.ico" Else NFicon = "E.ico"
                    colIm = col1
                    PICT_View()

                End If
                ' Slot 5 keeps SM5 (1) only when column 21 of the BD_RU row is the string "1";
                ' otherwise slot 5 is zeroed.
                If SM5 = 1 Then
                    GR(row1, col1, 1) = 0
                    GR(row1, col1, 2) = 0
                    GR(row1, col1, 3) = 0
                    GR(row1, col1, 4) = SM4
                    ' The icon choice mirrors the SM5 = 0 branch. The only difference is "NE.ico"
                    ' instead of "E.ico" when the flag is set.
                    If BD_RU(row1, 21) = "1" Then
                        GR(row1, col1, 5) = SM5
                        If (PrtE = 1 Or PrtE = 3) And GR(row1, col1, 4) <> 53 Then NFicon = "Z.ico" Else NFicon = "NE.ico"
                    Else
                        GR(row1, col1, 5) = 0
                        If (PrtE = 1 Or PrtE = 3) And GR(row1, col1, 4) <> 53 Then NFicon = "Z.ico" Else NFicon = "E.ico"

                    End If
                    colIm = col1
                    PICT_View()
                End If
            ' The branch depends on HATemp(col1, 1) for this column. Value 1 clears the cell;
            ' anything else fills it with 50.
            Case 3
                If HATemp(col1, 1) = 1 Then

                    GR(row1, col1, 1) = 0
                    GR(row1, col1, 2) = 0
                    ' A slot 3 value of 24 is kept in both branches of this case. Every other
                    ' value is overwritten.
                    If GR(row1, col1, 3) <> 24 Then GR(row1, col1, 3) = 0
                    GR(row1, col1, 4) = SM4
                    GR(row1, col1, 5) = 0
                    NFicon = "E.ico"
                    colIm = col1
                    PICT_View()
                Else
                    ' Slots 1 to 3 get 50. Case 50 of the SM3 logic in Case 0 writes this same
                    ' number to the preceding column.
                    GR(row1, col1, 1) = 50
                    GR(row1, col1, 2) = 50
                    If GR(row1, col1, 3) <> 24 Then GR(row1, col1, 3) = 50
                    GR(row1, col1, 4) = SM4
                    GR(row1, col1, 5) = 0
                    NFicon = "OT.ico"
                    colIm = col1
                    ' The tooltip is set only in this filling path. The clearing path above does
                    ' not reset it.
                    Form2.dgv1.Rows(row1 - 1).Cells(col1).ToolTipText = "ОТПУСК КАЛЕНДАРНЫЕ ДНИ"
                    PICT_View()

                End If
            ' This works like Case 3, but it fills with 51 and uses a wider clearing condition.
            Case 4
                ' And binds tighter than Or, so this reads as: HATemp(col1, 1) = 1, or = 3, or
                ' (HATemp(col1, 0) = 7 and HATemp(col1, 1) <> 5). For example, row values (7, 5)
                ' do not clear and fill with 51.
                If HATemp(col1, 1) = 1 Or HATemp(col1, 1) = 3 Or HATemp(col1, 0) = 7 And HATemp(col1, 1) <> 5 Then

                    GR(row1, col1, 1) = 0
                    GR(row1, col1, 2) = 0
                    If GR(row1, col1, 3) <> 24 Then GR(row1, col1, 3) = 0
                    GR(row1, col1, 4) = SM4
                    GR(row1, col1, 5) = 0
                    NFicon = "E.ico"
                    colIm = col1
                    PICT_View()
                Else
                    GR(row1, col1, 1) = 51
                    GR(row1, col1, 2) = 51
                    If GR(row1, col1, 3) <> 24 Then GR(row1, col1, 3) = 51
                    GR(row1, col1, 4) = SM4
                    GR(row1, col1, 5) = 0
                    NFicon = "OT.ico"
                    colIm = col1
                    Form2.dgv1.Rows(row1 - 1).Cells(col1).ToolTipText = "ОТПУСК РАБОЧИЕ ДНИ"
                    PICT_View()

                End If

            ' Slot 3 is cleared unconditionally here. Unlike Cases 3 and 4, a value of 24 is not
            ' kept.
            Case 5
                ' The explicit parentheses group the 6-or-7 test on HATemp(col1, 0) with the <> 5
                ' test. The other three tests on HATemp(col1, 1) stand alone.
                If HATemp(col1, 1) = 1 Or HATemp(col1, 1) = 3 Or HATemp(col1, 1) = 4 Or ((HATemp(col1, 0) = 6 Or HATemp(col1, 0) = 7) And HATemp(col1, 1) <> 5) Then

                    GR(row1, col1, 1) = 0
                    GR(row1, col1, 2) = 0
                    GR(row1, col1, 3) = 0
                    GR(row1, col1, 4) = SM4
                    GR(row1, col1, 5) = 0
                    NFicon = "E.ico"
                    colIm = col1
                    PICT_View()
                Else
                    ' SM1 and SM2 must both be 52, or both be 55, for the cell to be filled.
                    If SM1 = 52 And SM2 = 52 Then
                        GR(row1, col1, 1) = 52
                        GR(row1, col1, 2) = 52
                        GR(row1, col1, 3) = 52
                        GR(row1, col1, 4) = SM4
                        GR(row1, col1, 5) = 0
                        NFicon = "PK.ico"
                        colIm = col1
                    End If

                    If SM1 = 55 And SM2 = 55 Then
                        GR(row1, col1, 1) = 55
                        GR(row1, col1, 2) = 55
                        GR(row1, col1, 3) = 55
                        GR(row1, col1, 4) = SM4
                        GR(row1, col1, 5) = 0
                        NFicon = "Y.ico"
                        colIm = col1

                    End If
                    ' If neither pair matched, GR is left unchanged. PICT_View then draws with
                    ' whatever NFicon and colIm held from an earlier call.
                    PICT_View()

                End If
            ' In this group the first branch copies SM5 into slot 5 and is taken for any SM3 other
            ' than 1. The later groups zero slot 5 and act only on SM3 = 0 or 1.
            Case 6 To 15
                If SM3 <> 1 Then
                    GR(row1, col1, 1) = s1
                    GR(row1, col1, 2) = s2
                    GR(row1, col1, 3) = 0
                    GR(row1, col1, 4) = SM4
                    GR(row1, col1, 5) = SM5
                    ' The icon name comes from SM1 and SM2, not from s1 and s2, which are stored
                    ' in the slots. For SM1 = 8 and SM2 = 4 the name is "8_4.ico".
                    NFicon = LTrim(Str(SM1)) + "_" + LTrim(Str(SM2)) + ".ico"
                    colIm = col1
                    PICT_View()
                Else

                    ' The SM3 = 1 path keeps slot 3, so the icon combines the new slots 1 and 2
                    ' with the existing slot 3 value.
                    If SM3 = 1 Then

                        GR(row1, col1, 1) = s1
                        GR(row1, col1, 2) = s2
                        GR(row1, col1, 4) = SM4
                        GR(row1, col1, 5) = 0
                        If even(col1) = True Then
                            ' Example: slots 8, 4, 6 in an even column give "8_4U_6D.ico", and in
                            ' an odd column "8_4D_6U.ico". The U and D letters swap with column
                            ' parity.
                            NFicon = LTrim(Str(GR(row1, col1, 1))) + "_" + LTrim(Str(GR(row1, col1, 2))) + "U_" + LTrim(Str(GR(row1, col1, 3))) + "D.ico"
                        Else
                            NFicon = LTrim(Str(GR(row1, col1, 1))) + "_" + LTrim(Str(GR(row1, col1, 2))) + "D_" + LTrim(Str(GR(row1, col1, 3))) + "U.ico"
                        End If
                        colIm = col1
                        PICT_View()
                    End If
                End If
            ' The body is identical to Case 6 To 15.
            Case 300 To 310
                If SM3 <> 1 Then
                    GR(row1, col1, 1) = s1
                    GR(row1, col1, 2) = s2
                    GR(row1, col1, 3) = 0
                    GR(row1, col1, 4) = SM4
                    GR(row1, col1, 5) = SM5
                    NFicon = LTrim(Str(SM1)) + "_" + LTrim(Str(SM2)) + ".ico"
                    colIm = col1
                    PICT_View()
                Else

                    If SM3 = 1 Then

                        GR(row1, col1, 1) = s1
                        GR(row1, col1, 2) = s2
                        GR(row1, col1, 4) = SM4
                        GR(row1, col1, 5) = 0
                        If even(col1) = True Then
                            NFicon = LTrim(Str(GR(row1, col1, 1))) + "_" + LTrim(Str(GR(row1, col1, 2))) + "U_" + LTrim(Str(GR(row1, col1, 3))) + "D.ico"
                        Else
                            NFicon = LTrim(Str(GR(row1, col1, 1))) + "_" + LTrim(Str(GR(row1, col1, 2))) + "D_" + LTrim(Str(GR(row1, col1, 3))) + "U.ico"
                        End If
                        colIm = col1
                        PICT_View()
                    End If
                End If
            ' The body is identical to Case 6 To 15.
            Case 700 To 711
                If SM3 <> 1 Then
                    GR(row1, col1, 1) = s1
                    GR(row1, col1, 2) = s2
                    GR(row1, col1, 3) = 0
                    GR(row1, col1, 4) = SM4
                    GR(row1, col1, 5) = SM5
                    NFicon = LTrim(Str(SM1)) + "_" + LTrim(Str(SM2)) + ".ico"
                    colIm = col1
                    PICT_View()
                Else

                    If SM3 = 1 Then

                        GR(row1, col1, 1) = s1
                        GR(row1, col1, 2) = s2
                        GR(row1, col1, 4) = SM4
                        GR(row1, col1, 5) = 0
                        If even(col1) = True Then
                            NFicon = LTrim(Str(GR(row1, col1, 1))) + "_" + LTrim(Str(GR(row1, col1, 2))) + "U_" + LTrim(Str(GR(row1, col1, 3))) + "D.ico"
                        Else
                            NFicon = LTrim(Str(GR(row1, col1, 1))) + "_" + LTrim(Str(GR(row1, col1, 2))) + "D_" + LTrim(Str(GR(row1, col1, 3))) + "U.ico"
                        End If
                        colIm = col1
                        PICT_View()
                    End If
                End If
            Case 16 To 30
                Exit Sub
            ' Slots 1 to 3 get 54 regardless of s1 and s2.
            Case 35
                GR(row1, col1, 1) = 54
                GR(row1, col1, 2) = 54
                GR(row1, col1, 3) = 54
                GR(row1, col1, 4) = SM4
                GR(row1, col1, 5) = 0
                ' The three Ifs run in order and each can overwrite NFicon. If none match, for
                ' example mo_dS = 9 with a zero BD_RU column 23, NFicon keeps its previous value.
                ' Val of an empty string is 0.
                If Val(BD_RU(row1, 23)) = 0 And mo_dS = 8 Then NFicon = "MO.ico"
                If mo_dS = 12 Then NFicon = "MO2.ico"
                ' When mo_dS is 12 the upper bound here fails, so "MO2.ico" from the line above
                ' stands.
                If Val(BD_RU(row1, 23)) <> 0 And mo_dS >= 8 And mo_dS < 12 Then NFicon = "MO3.ico"
                colIm = col1
                PICT_View()

            ' Here SM3 must be exactly 0 for the first branch, and slot 5 is zeroed rather than
            ' set from SM5. Any SM3 other than 0 or 1 leaves the cell unchanged.
            Case 36 To 80
                If SM3 = 0 Then
                    GR(row1, col1, 1) = s1
                    GR(row1, col1, 2) = s2
                    GR(row1, col1, 3) = 0
                    GR(row1, col1, 4) = SM4
                    GR(row1, col1, 5) = 0
                    ' As in the earlier groups, the icon name is built from SM1 and SM2 while the
                    ' slots take s1 and s2.
                    NFicon = LTrim(Str(SM1)) + "_" + LTrim(Str(SM2)) + ".ico"
                    colIm = col1
                    PICT_View()
                Else

                    If SM3 = 1 Then

                        GR(row1, col1, 1) = s1
                        GR(row1, col1, 2) = s2
                        GR(row1, col1, 4) = SM4
                        GR(row1, col1, 5) = 0

                        If even(col1) = True Then
                            ' The parity rule is the same as in Case 6 To 15: even columns put U
                            ' after slot 2 and D after slot 3.
                            NFicon = LTrim(Str(GR(row1, col1, 1))) + "_" + LTrim(Str(GR(row1, col1, 2))) + "U_" + LTrim(Str(GR(row1, col1, 3))) + "D.ico"
                        Else
                            NFicon = LTrim(Str(GR(row1, col1, 1))) + "_" + LTrim(Str(GR(row1, col1, 2))) + "D_" + LTrim(Str(GR(row1, col1, 3))) + "U.ico"
                        End If
                        colIm = col1
                        PICT_View()
                    End If
                End If
            ' The body is identical to Case 36 To 80.
            Case 600 To 610
                If SM3 = 0 Then
                    GR(row1, col1, 1) = s1
                    GR(row1, col1, 2) = s2
                    GR(row1, col1, 3) = 0
                    GR(row1, col1, 4) = SM4
                    GR(row1, col1, 5) = 0
                    NFicon = LTrim(Str(SM1)) + "_" + LTrim(Str(SM2)) + ".ico"
                    colIm = col1
                    PICT_View()
                Else

                    If SM3 = 1 Then
                        GR(row1, col1, 1) = s1
                        GR(row1, col1, 2) = s2
                        GR(row1, col1, 4) = SM4
                        GR(row1, col1, 5) = 0
                        If even(col1) = True Then
                            NFicon = LTrim(Str(GR(row1, col1, 1))) + "_" + LTrim(Str(GR(row1, col1, 2))) + "U_" + LTrim(Str(GR(row1, col1, 3))) + "D.ico"
                        Else
                            NFicon = LTrim(Str(GR(row1, col1, 1))) + "_" + LTrim(Str(GR(row1, col1, 2))) + "D_" + LTrim(Str(GR(row1, col1, 3))) + "U.ico"
                        End If

                        colIm = col1
                        PICT_View()

                    End If
                End If
            ' The body is identical to Case 36 To 80.
            Case 900 To 910
                If SM3 = 0 Then
                    GR(row1, col1, 1) = s1
                    GR(row1, col1, 2) = s2
                    GR(row1, col1, 3) = 0
                    GR(row1, col1, 4) = SM4
                    GR(row1, col1, 5) = 0
                    NFicon = LTrim(Str(SM1)) + "_" + LTrim(Str(SM2)) + ".ico"
                    colIm = col1
                    PICT_View()
                Else

                    If SM3 = 1 Then

                        GR(row1, col1, 1) = s1
                        GR(row1, col1, 2) = s2
                        GR(row1, col1, 4) = SM4
                        GR(row1, col1, 5) = 0
                        If even(col1) = True Then
                            NFicon = LTrim(Str(GR(row1, col1, 1))) + "_" + LTrim(Str(GR(row1, col1, 2))) + "U_" + LTrim(Str(GR(row1, col1, 3))) + "D.ico"
                        Else
                            NFicon = LTrim(Str(GR(row1, col1, 1))) + "_" + LTrim(Str(GR(row1, col1, 2))) + "D_" + LTrim(Str(GR(row1, col1, 3))) + "U.ico"
                        End If
                        colIm = col1
                        PICT_View()
                    End If
                End If
            ' The body is identical to Case 36 To 80.
            Case 400 To 410
                If SM3 = 0 Then
                    GR(row1, col1, 1) = s1
                    GR(row1, col1, 2) = s2
                    GR(row1, col1, 3) = 0
                    GR(row1, col1, 4) = SM4
                    GR(row1, col1, 5) = 0
                    NFicon = LTrim(Str(SM1)) + "_" + LTrim(Str(SM2)) + ".ico"
                    colIm = col1
                    PICT_View()
                Else

                    If SM3 = 1 Then
                        GR(row1, col1, 1) = s1
                        GR(row1, col1, 2) = s2
                        GR(row1, col1, 4) = SM4
                        GR(row1, col1, 5) = 0
                        If even(col1) = True Then
                            NFicon = LTrim(Str(GR(row1, col1, 1))) + "_" + LTrim(Str(GR(row1, col1, 2))) + "U_" + LTrim(Str(GR(row1, col1, 3))) + "D.ico"
                        Else
                            NFicon = LTrim(Str(GR(row1, col1, 1))) + "_" + LTrim(Str(GR(row1, col1, 2))) + "D_" + LTrim(Str(GR(row1, col1, 3))) + "U.ico"
                        End If
                        colIm = col1
                        PICT_View()
                    End If
                End If

            ' The body is identical to Case 36 To 80. The Exit Select below only ends this branch
            ' early, which is where it would end anyway.
            Case 330 To 333
                If SM3 = 0 Then
                    GR(row1, col1, 1) = s1
                    GR(row1, col1, 2) = s2
                    GR(row1, col1, 3) = 0
                    GR(row1, col1, 4) = SM4
                    GR(row1, col1, 5) = 0
                    NFicon = LTrim(Str(SM1)) + "_" + LTrim(Str(SM2)) + ".ico"
                    colIm = col1
                    PICT_View()
                    Exit Select
                Else

                    If SM3 = 1 Then
                        GR(row1, col1, 1) = s1
                        GR(row1, col1, 2) = s2
                        GR(row1, col1, 4) = SM4
                        GR(row1, col1, 5) = 0
                        If even(col1) = True Then
                            NFicon = LTrim(Str(GR(row1, col1, 1))) + "_" + LTrim(Str(GR(row1, col1, 2))) + "U_" + LTrim(Str(GR(row1, col1, 3))) + "D.ico"
                        Else
                            NFicon = LTrim(Str(GR(row1, col1, 1))) + "_" + LTrim(Str(GR(row1, col1, 2))) + "D_" + LTrim(Str(GR(row1, col1, 3))) + "U.ico"
                        End If
                        colIm = col1
                        PICT_View()
                    End If
                End If
        End Select
    End Sub

End Module
