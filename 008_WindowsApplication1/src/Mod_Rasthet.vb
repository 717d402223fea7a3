''' <summary>
''' Computes monthly hour totals for one row of GR and checks shift sequences against limits on
''' consecutive worked days and on rest between shifts. Results go into GR cells, the shared flags
''' SMN and SMNN, and message boxes. Rasthet scans every day of the month, then scans only the days
''' whose column 4 is 53, and stores the differences of the two scans in GR columns 32 to 40; it
''' then calls weekdayOT, which stores a norm in GR(row1, 50, 0). Check_KZoT and KZoT_Month_Rab
''' first copy GR into the private array GRt with GRtempZ, let podmena_Znath rewrite days coded 54
''' there, and then read GRt; Check_KZoT hands its partial counts to Check_KZoT_1, which keeps
''' scanning outward from col1. KZoT_Month2 and KZoT_Month read GR directly for every row, and
''' KZoT_Month's closing summary also depends on the SMNN that KZoT_Month2 sets, while monthly norms
''' come from FD_NH indexed by year minus 2019 and month.
''' </summary>
Module Mod_Rasthet

    ''' <summary>
    ''' Private to the module, so only GRtempZ, GRtemp_NULL and podmena_Znath write it: GRtempZ
    ''' fills indices 0 to 30, days 0 to 31 and columns 1 to 3 from GR, and podmena_Znath then
    ''' writes its substitutions here. The checks that read GRt therefore see rewritten days while
    ''' GR keeps its original codes.
    ''' </summary>
    Dim GRt(30, 50, 10) As Single 'Грав

    'Продолжительность отпуска в часах, в зависимости от кол-во часов работы, человека в день (OB105)
    Public Function OB(ByVal o As Short) As Single
        ' Independent tests map o from 0 to 6 onto 0.0 and then 0.5 to 1.0 in steps of 0.1, each
        ' writing OB199. For any other o no test fires and the function returns whatever OB199
        ' held from its last assignment. Rasthet calls it with Val(BD_RU(row1, 23)), so code 3
        ' takes 0.7 off and code 0 takes nothing off.
        If o = 0 Then OB199 = 0.0
        If o = 1 Then OB199 = 0.5
        If o = 2 Then OB199 = 0.6
        If o = 3 Then OB199 = 0.7
        If o = 4 Then OB199 = 0.8
        If o = 5 Then OB199 = 0.9
        If o = 6 Then OB199 = 1.0
        Return OB199
    End Function


    'Расчет сверхурочных
    Public Sub Rasthet(ByVal row1 As Short)
        ' These cells are cleared so a repeated run for the same row starts from zero. GR(row1,
        ' 32, 4) stays 0 when BD_RU(row1, 23) is neither 0 nor 3, because only those two codes
        ' write it below. GR(row1, 36, 0) is not cleared here and keeps its old value when N_ras
        ' ends exactly at 6 or -6.
        GR(row1, 32, 3) = 0 'ОТРАБОТАННЫЕ ЧАСЫ В ПЕРВУЮ ПОЛОВИНУ МЕСЯЦА
        GR(row1, 32, 2) = 0 'в месяц передерж , дата-февраль 14
        GR(row1, 32, 1) = 0 ''ПЕРЕДРЖКА В ГРАФИКЕ НА ПОЛОВИНУ МЕСЯЦА ДО 14 ЧИСЛА ГРАФИК
        GR(row1, 33, 2) = 0 'в месяц недодерж ,
        GR(row1, 33, 3) = 0 'в месяц передерж,
        GR(row1, 33, 4) = 0 '"СВЕРХУРОЧНЫЕ В ДАТЫ МЕСЯЦА
        GR(row1, 33, 6) = 0 'переработка больничного
        GR(row1, 33, 5) = 0 'Сумма сверхурочных

        GR(row1, 34, 1) = 0 'ОТРАБОТАННЫЕ ЧАСЫ ПЕРЕДРЖКЕ
        GR(row1, 32, 4) = 0 'в графике сверхурочные
        GR(row1, 34, 2) = 0 'дата начала расчета передержки
        GR(row1, 32, 5) = 0 'часы в детлавере и в установленном календаре вместе
        GR(row1, 38, 3) = 0 '2 половина месяца
        GR(row1, 34, 3) = 0 '8,4,3,2
        GR(row1, 33, 1) = 0 'ПЕРЕДРЖКА В БАЗЕ НА ПОЛОВИНУ МЕСЯЦА
        GR(row1, 34, 4) = 0 'РАСЧЕТ ПЕРЕХОДА в базе(из выходной в рабочую)
        GR(row1, 34, 5) = 0 'Сумма
        GR(row1, 38, 1) = 0 ''Выходные 12 часов день
        GR(row1, 38, 2) = 0 'Двойные
        GR(row1, 40, 1) = 0

        ' Totals from the scan of all days (SOFR_N, TR299, NOE, NH198D and the like) pair with
        ' totals from the scan of days whose column 4 is 53 (OFR_N, N_32, ONOE, NH198R), and most
        ' outputs below are first minus second. VB starts every one of these locals at 0 on each
        ' call. So when no day has 53, the second totals stay 0 and those outputs equal the
        ' first-scan totals.
        Dim SOFR_N, SOFR_S, SOFR_B, SROT_D, SROT_S, SROD_H, SROD_H1, SROT_DN, SROT_DS, SROT_NN, SROT_NS, SNORM As Single
        Dim OFR_N, OFR_S, OTR_D, OTR_S, N_RD, N_RD1, SPER_NN, SPER_NS, SPER_DN, SPER_DS, ONOE, OPER_NN As Single
        Dim OTR_NN, OTR_NS, OTR_DN, OPER_DN, OPER_DS, N_32, N_33, N_38, N_38_1, N_38_2, N_41, N_42, N_43, N_43B, N_22, N_22B, N_23, N_23B As Single
        Dim TR_h, TR_h1, OV105, TR299, TR298, TRBASE, TRBASE2, OV199BV, OV199BD As Single
        Dim NNNN, NN, NNN, N_Kn, N_BL, N_Ot_R, N_OS, NH198D, NH198R As Single 'счетчики
        Dim NON1, NON2, NO1, NO2, NOE As Single
        Dim NH199N, NH199H, NH199DP, NH199EP, NH199DV, NH199EV, NH199BN, NH199BH, NH199BP, NH199BE, NH199BD, NH199BS As Single
        Dim NH199D, NH199DD, NH199DDS, N_BEG, N_END, SR_H_BD, N_NORM, N_ras As Single

        SOFR_S = 0 : SOFR_N = 0 : TR299 = 0 : TR298 = 0
        NNN = 0 : NH199D = 0 : SROD_H1 = 0 : SROT_D = 0 : SROT_S = 0 : TR_h = 0 : NH199DD = 0 : NH199DDS = 0 : SR_H_BD = 0 : SROD_H = 0
        TR_h1 = 0 : OV105 = 0 : SOFR_B = 0 : NOE = 0 : SROT_NS = 0 : SROT_NN = 0 : SROT_DN = 0 : SROT_DS = 0 : NH198D = 0 : SNORM = 0

        ' First scan over days 1 to LearnMonth(intMonth). The per-day pieces on the next two lines
        ' are cleared each day, so a day without an arrival or departure adds 0 for that part
        ' rather than the previous day's value.
        For NNNN = 1 To Mod_Days_of_year.LearnMonth(intMonth)
            NH199N = 0 : NON1 = 0 : NH199DP = 0 : NO1 = 0 : NH199H = 0 : NH199DV = 0 : NH199EV = 0
            NH199BN = 0 : NON2 = 0 : NH199BP = 0 : NO2 = 0 : NH199BH = 0 : NH199BD = 0 : NH199BS = 0

            '*****************************************************
            'ПЕРЕГРУЗ
            If GR(row1, NNNN, 1) < 50 And GR(row1, NNNN, 2) < 50 And GR(row1, NNNN, 3) < 50 Then
                ' Only days whose columns 1 to 3 are all below 50 reach these counts. A day with
                ' column 3 equal to 20 and column 5 equal to 1 increments both SROT_NS and
                ' SROT_DS, since the second test ignores column 5. The same holds for column 2
                ' with SROT_NN and SROT_DN.
                If GR(row1, NNNN, 3) = 20 And GR(row1, NNNN, 5) = 1 Then SROT_NS = SROT_NS + 1 'ночных поздние перегруз
                If GR(row1, NNNN, 2) = 20 And GR(row1, NNNN, 5) = 1 Then SROT_NN = SROT_NN + 1 'ночных рабочих ранние перегруз
                If GR(row1, NNNN, 3) = 20 Then SROT_DS = SROT_DS + 1 'дневных рабочих ранние
                If GR(row1, NNNN, 2) = 20 Then SROT_DN = SROT_DN + 1 'дневных рабочих поздние
                ' And binds tighter than Or, so the day counts when column 1 or column 2 is
                ' non-zero, or when column 3 is non-zero and not 24.
                If GR(row1, NNNN, 1) <> 0 Or GR(row1, NNNN, 2) <> 0 Or GR(row1, NNNN, 3) <> 0 And GR(row1, NNNN, 3) <> 24 Then NOE = NOE + 1 'ОБЩЕЕ ДЕЖУРСТВО

                If GR(row1, NNNN, 1) < 0 Then 'ПРИХОДЫ НОЧЬЮ
                    ' A negative arrival is split at six hours: NH199N takes the magnitude beyond
                    ' 6 and NH199H always comes out as exactly 6. For example, -8 gives 2 and 6.
                    NH199N = Math.Abs(GR(row1, NNNN, 1)) - 6
                    NH199H = Math.Abs(GR(row1, NNNN, 1)) - NH199N
                    TR299 = TR299 + 1
                End If

                If GR(row1, NNNN, 1) > 0 Then 'ПРИХОДЫ базы И переработки
                    If GR(row1, NNNN, 2) = 20 And GR(row1, NNNN, 5) = 1 Then 'ЗА НОЧНЫКН РАБОТНИКОВ
                        ' Three cases take column 2 minus column 1. The first is column 2 equal to
                        ' 20 with column 5 at 1; the second is column 2 above 12 up to 21 with
                        ' column 5 at 0, less the OB allowance; the third is column 2 below 13. A
                        ' later true case overwrites an earlier one, and a day matching none keeps
                        ' NH199DP at 0. Arrival 8, column 2 at 17, column 5 at 0 and code 3 give
                        ' 17 - 8 - 0.7 = 8.3.
                        NH199DP = GR(row1, NNNN, 2) - GR(row1, NNNN, 1)
                    End If
                    If (GR(row1, NNNN, 2) <= 21 And GR(row1, NNNN, 2) > 12) And GR(row1, NNNN, 5) = 0 Then
                        NH199DP = GR(row1, NNNN, 2) - GR(row1, NNNN, 1) - OB(Val(BD_RU(row1, 23)))
                    End If
                    If GR(row1, NNNN, 2) < 13 Then
                        NH199DP = GR(row1, NNNN, 2) - GR(row1, NNNN, 1)
                    End If

                    TR298 = TR298 + 1
                End If

                If GR(row1, NNNN, 3) > 0 Then 'УХОД ДЕНЬ
                    ' A departure x gives 24 - x in NH199EP, the part before hour 22 in NON1
                    ' (clamped at 0), and the rest in NO1, which is 2 whenever x is 22 or less. So
                    ' x = 20 gives 4, 2 and 2, and x = 23 gives 1, 0 and 1.
                    NH199EP = 24 - GR(row1, NNNN, 3)
                    NON1 = 22 - GR(row1, NNNN, 3)
                    If NON1 < 0 Then NON1 = 0
                    NO1 = NH199EP - NON1
                End If

                '*****************  переработка больничных
                If Mod_Days_of_year.HATemp(NNNN, 1) = 1 Then ' ПЕРЕГРУЗ В БОЛЬНИЧНОМ

                    ' The same arrival and departure splits are repeated into the NH199B*
                    ' variables when HATemp(day, 1) is 1. Such a day therefore contributes both to
                    ' the regular totals and to SOFR_B.
                    If GR(row1, NNNN, 1) < 0 Then 'Приходы
                        NH199BN = Math.Abs(GR(row1, NNNN, 1)) - 6
                        NH199BH = Math.Abs(GR(row1, NNNN, 1)) - NH199BN
                        ' TRBASE and TRBASE2 count negative and positive arrivals on those days.
                        ' GR(row1, 34, 4) later takes their sum minus the second scan's OV199BV
                        ' and OV199BD.
                        TRBASE = TRBASE + 1
                    End If

                    If GR(row1, NNNN, 1) > 0 Then 'ПРИХОДЫ базы И переработки
                        If GR(row1, NNNN, 2) = 20 And GR(row1, NNNN, 5) = 1 Then 'ЗА НОЧНЫКН РАБОТНИКОВ
                            NH199BP = GR(row1, NNNN, 2) - GR(row1, NNNN, 1)
                        End If
                        If (GR(row1, NNNN, 2) <= 21 And GR(row1, NNNN, 2) > 12) And GR(row1, NNNN, 5) = 0 Then
                            NH199BP = GR(row1, NNNN, 2) - GR(row1, NNNN, 1) - OB(Val(BD_RU(row1, 23)))
                        End If
                        If GR(row1, NNNN, 2) < 13 Then
                            NH199BP = GR(row1, NNNN, 2) - GR(row1, NNNN, 1)
                        End If

                        TRBASE2 = TRBASE2 + 1
                    End If

                    If GR(row1, NNNN, 3) > 0 Then 'УХОД ДЕНЬ
                        NH199BE = 24 - GR(row1, NNNN, 3)
                        NON2 = 22 - GR(row1, NNNN, 3)
                        If NON2 < 0 Then NON2 = 0
                        NO2 = NH199BE - NON2
                    End If

                End If

                '***********************************************************
                'с 2019 по 3 этапу
                If Val(BD_RU(row1, 23)) = 3 And Mod_Days_of_year.HATemp(NNNN, 1) = 0 Then
                    ' The norm for BD_RU(row1, 23) = 3 grows only on days that hold a shift, since
                    ' this sits inside the all-below-50 test. Four days at 8.3 plus one at 6.8
                    ' make 40.0. The 7.3 and 5.8 rates used for HATemp 2 and 21 to 25 are each one
                    ' hour lower than their counterparts.
                    If Mod_Days_of_year.LearnDay(NNNN) <= 4 Then SNORM = SNORM + 8.3
                    If Mod_Days_of_year.LearnDay(NNNN) = 5 Then SNORM = SNORM + 6.8
                End If

                ' These tests sit outside the HATemp(day, 1) = 0 branch, so for code 3 a
                ' HATemp(day, 1) from 11 to 14 adds 8.3 and 15 adds 6.8, whatever LearnDay
                ' returns.
                If Val(BD_RU(row1, 23)) = 3 And (Mod_Days_of_year.HATemp(NNNN, 1) > 10 And Mod_Days_of_year.HATemp(NNNN, 1) < 15) Then SNORM = SNORM + 8.3
                If Val(BD_RU(row1, 23)) = 3 And Mod_Days_of_year.HATemp(NNNN, 1) = 15 Then SNORM = SNORM + 6.8

                ' HATemp(day, 1) equal to 2 or from 21 to 25 takes the lower rates when LearnDay
                ' is 1 to 5. For LearnDay above 5 only the 21 to 24 and 25 values add anything, so
                ' a 2 on such a day adds nothing to SNORM.
                If Val(BD_RU(row1, 23)) = 3 And (Mod_Days_of_year.HATemp(NNNN, 1) = 2 Or (Mod_Days_of_year.HATemp(NNNN, 1) > 20 And Mod_Days_of_year.HATemp(NNNN, 1) < 26)) Then
                    If Mod_Days_of_year.LearnDay(NNNN) <= 4 Then SNORM = SNORM + 7.3
                    If Mod_Days_of_year.LearnDay(NNNN) = 5 Then SNORM = SNORM + 5.8
                    If Mod_Days_of_year.LearnDay(NNNN) > 5 Then
                        If (Mod_Days_of_year.HATemp(NNNN, 1) > 20 And Mod_Days_of_year.HATemp(NNNN, 1) < 25) Then SNORM = SNORM + 7.3
                        If (Mod_Days_of_year.HATemp(NNNN, 1) = 25) Then SNORM = SNORM + 5.8
                    End If
                End If

            End If
            '******************************
            If GR(row1, NNNN, 1) = 50 And GR(row1, NNNN, 2) = 50 And (GR(row1, NNNN, 3) = 50 Or GR(row1, NNNN, 3) = 24) Then
                ' Days with 50 in columns 1 and 2 and 50 or 24 in column 3 are counted in TR_h.
                ' For code 3 they also add 8.3 on LearnDay 1 to 4 and 6.8 on LearnDay 5,
                ' regardless of HATemp. On LearnDay 6 or 7 the rate follows HATemp(day, 1): 8.3
                ' for 11 to 14, 6.8 for 15, 7.3 for 21 to 24 and 5.8 for 25.
                If Val(BD_RU(row1, 23)) = 3 Then  'С 2019 по 3 этапу 
                    If Mod_Days_of_year.LearnDay(NNNN) <= 4 Then SROT_D = SROT_D + 8.3
                    If Mod_Days_of_year.LearnDay(NNNN) = 5 Then SROT_D = SROT_D + 6.8
                    If Mod_Days_of_year.LearnDay(NNNN) = 6 Or Mod_Days_of_year.LearnDay(NNNN) = 7 Then
                        If (Mod_Days_of_year.HATemp(NNNN, 1) > 10 And Mod_Days_of_year.HATemp(NNNN, 1) < 15) Then SROT_D = SROT_D + 8.3
                        If (Mod_Days_of_year.HATemp(NNNN, 1) = 15) Then SROT_D = SROT_D + 6.8
                        If (Mod_Days_of_year.HATemp(NNNN, 1) > 20 And Mod_Days_of_year.HATemp(NNNN, 1) < 25) Then SROT_D = SROT_D + 7.3
                        If (Mod_Days_of_year.HATemp(NNNN, 1) = 25) Then SROT_D = SROT_D + 5.8
                    End If
                End If
                TR_h = TR_h + 1
            End If

            '*******************************
            If GR(row1, NNNN, 1) = 51 And GR(row1, NNNN, 2) = 51 And GR(row1, NNNN, 3) = 51 Then
                ' SR_H_BD counts days with 51 in columns 1 and 2 and 51 or 24 in column 3. NH198D
                ' counts days with 54 in all three columns and is later multiplied by mo_dS.
                SR_H_BD = SR_H_BD + 1
            End If
            If GR(row1, NNNN, 1) = 51 And GR(row1, NNNN, 2) = 51 And GR(row1, NNNN, 3) = 24 Then
                SR_H_BD = SR_H_BD + 1
            End If
            If GR(row1, NNNN, 1) = 54 And GR(row1, NNNN, 2) = 54 And GR(row1, NNNN, 3) = 54 Then
                NH198D = NH198D + 1
            End If

            'праздник
            If (GR(row1, NNNN, 1) = 52 Or GR(row1, NNNN, 1) = 55) And (GR(row1, NNNN, 2) = 52 Or GR(row1, NNNN, 2) = 55) And (GR(row1, NNNN, 3) = 52 Or GR(row1, NNNN, 3) = 55) Then
                ' Days whose three columns are each 52 or 55 are split on HATemp(day, 1): a value
                ' of 2 goes to OV105 and every other value goes to TR_h1. GR(row1, 33, 1) later
                ' weighs these at 7 and 8 hours.
                If Not (Mod_Days_of_year.HATemp(NNNN, 1) = 2) Then
                    TR_h1 = TR_h1 + 1
                End If
            End If

            'суббота
            If (GR(row1, NNNN, 1) = 52 Or GR(row1, NNNN, 1) = 55) And (GR(row1, NNNN, 2) = 52 Or GR(row1, NNNN, 2) = 55) And (GR(row1, NNNN, 3) = 52 Or GR(row1, NNNN, 3) = 55) Then
                If Mod_Days_of_year.HATemp(NNNN, 1) = 2 Then
                    OV105 = OV105 + 1
                End If
            End If

            If (GR(row1, NNNN, 1) = 0 And GR(row1, NNNN, 2) = 0 And GR(row1, NNNN, 3) = 0) Then
                ' NNN counts days with 0 in columns 1 and 2 and 0 or 24 in column 3. GR(row1, 33,
                ' 5) gets NNN minus the second scan's N_Kn.
                NNN = NNN + 1
            End If
            If (GR(row1, NNNN, 1) = 0 And GR(row1, NNNN, 2) = 0 And GR(row1, NNNN, 3) = 24) Then
                NNN = NNN + 1
            End If

            If BD_RU(row1, 21) = "0" Then
                ' BD_RU(row1, 21) decides where the night pieces go: with "0", NH199N and NON1
                ' join NH199DV, and with "1" they join NH199EV. With any other text both stay at
                ' the 0 set for the day, so the day adds nothing to SOFR_N or SOFR_S.
                NH199DV = NH199N + NON1 + NH199DP
                NH199EV = NO1 + NH199H
            End If

            If BD_RU(row1, 21) = "1" Then
                NH199DV = NH199DP
                NH199EV = NO1 + NH199H + NH199N + NON1
            End If

            ' Sick-day pieces are always summed in the "0" layout, whatever BD_RU(row1, 21) holds.
            NH199BD = NH199BN + NON2 + NH199BP
            NH199BS = NO2 + NH199BH
            SOFR_B += NH199BD + NH199BS

            ' The running SOFR_N is rounded to one decimal before each day's value is added, so
            ' rounding happens once per day rather than only on the final sum.
            SOFR_N = Math.Round(SOFR_N, 1) + NH199DV
            SOFR_S += NH199EV
            ' SROD_H1, and for codes other than 3 also SROT_D, SROT_S and SROD_H, are recomputed
            ' from running counts every day, so only the last day's values survive. TR_h days
            ' weigh 5.71 hours and SR_H_BD days 6.66. For example, 3 and 2 such days give 17.13 +
            ' 13.32 = 30.45.
            SROD_H1 = TR_h + SR_H_BD
            ' For BD_RU(row1, 23) = 3, SROT_D is the sum of each leave day's own rate, added above.
            If Val(BD_RU(row1, 23)) <> 3 Then
                SROT_D = TR_h * 5.71
                SROT_S = SR_H_BD * 6.66
                SROD_H = SROT_D + SROT_S
            End If
            If GR(row1, NNNN, 4) = 53 Then
                ' NH199D counts days whose column 4 is 53. NH199DD and N_BEG keep the first such
                ' day, since they are only set while NH199DD is 0. NH199DDS and N_END move to each
                ' later one and end at the last.
                NH199D = NH199D + 1 'КОЛ-ВО ДНЕЙ ОТРАБОТАНО
                If NH199DD = 0 Then
                    NH199DD = NNNN
                    N_BEG = NH199DD
                End If
                If NNNN - 1 > -1 Then
                    If NH199DD > 0 Then
                        NH199DDS = NNNN
                        N_END = NH199DDS
                    End If
                End If
            End If
        Next

        ' The second scan runs only when some day has 53 in column 4; otherwise its totals stay 0.
        If NH199DD <= 0 Then

        Else

            'сумма переработки базы перед первой перерабоки отработанной
            OFR_S = 0 : OFR_N = 0 : N_32 = 0 : N_33 = 0 : N_Kn = 0 : N_RD = 0 : OTR_D = 0 : OTR_S = 0 : NN = 0 : N_OS = 0 : N_BL = 0 : N_RD1 = 0 : N_Ot_R = 0
            OPER_NN = 0 : ONOE = 0 : SPER_NS = 0 : SPER_NN = 0 : SPER_DS = 0 : NH198R = 0
            ' Second scan: the same per-day rules, applied only to days whose column 4 is 53,
            ' gather the totals that the outputs subtract from the first scan.
            For NNNN = 1 To Mod_Days_of_year.LearnMonth(intMonth)
                If GR(row1, NNNN, 4) = 53 Then ' работа
                    N_38 = 0 : N_22 = 0 : N_41 = 0 : N_43 = 0 : N_42 = 0 : OTR_NN = 0 : OTR_NS = 0
                    N_38_1 = 0 : N_22B = 0 : OTR_DN = 0 : N_43B = 0 : N_38_2 = 0 : OPER_DN = 0 : OPER_DS = 0
                    If GR(row1, NNNN, 1) < 50 And GR(row1, NNNN, 2) < 50 And GR(row1, NNNN, 3) < 50 Then
                        '   перегруз
                        If GR(row1, NNNN, 3) = 20 And GR(row1, NNNN, 5) = 1 Then SPER_NS = SPER_NS + 1 'ночных поздние перегруз
                        If GR(row1, NNNN, 2) = 20 And GR(row1, NNNN, 5) = 1 Then SPER_NN = SPER_NN + 1 'ночных рабочих ранние перегруз
                        If GR(row1, NNNN, 3) = 20 Then SPER_DS = SPER_DS + 1 'дневных рабочих ранние
                        If GR(row1, NNNN, 2) = 20 Then SPER_DN = SPER_DN + 1 'дневных рабочих поздние
                        If GR(row1, NNNN, 1) <> 0 Or GR(row1, NNNN, 2) <> 0 Or GR(row1, NNNN, 3) <> 0 And GR(row1, NNNN, 3) <> 24 Then ONOE = ONOE + 1 'ОБЩЕЕ ДЕЖУРСТВО
                        If GR(row1, NNNN, 1) < 0 Then 'ПРИХОДЫ НОЧЬЮ
                            ' Same six-hour split as in the first scan: N_38 is the magnitude
                            ' beyond 6 and N_42 comes out as 6.
                            N_38 = Math.Abs(GR(row1, NNNN, 1)) - 6
                            N_42 = Math.Abs(GR(row1, NNNN, 1)) - N_38
                            N_32 = N_32 + 1
                        End If

                        If GR(row1, NNNN, 1) > 0 Then 'ПРИХОДЫ базы И переработки
                            If GR(row1, NNNN, 2) = 20 And GR(row1, NNNN, 5) = 1 Then 'ЗА НОЧНЫКН РАБОТНИКОВ
                                N_41 = GR(row1, NNNN, 2) - GR(row1, NNNN, 1)
                            End If
                            If (GR(row1, NNNN, 2) <= 21 And GR(row1, NNNN, 2) > 12) And GR(row1, NNNN, 5) = 0 Then  '* относительно календаря
                                N_41 = GR(row1, NNNN, 2) - GR(row1, NNNN, 1) - OB(Val(BD_RU(row1, 23)))
                            End If

                            If GR(row1, NNNN, 2) < 13 Then
                                N_41 = GR(row1, NNNN, 2) - GR(row1, NNNN, 1)
                            End If
                            N_33 = N_33 + 1
                        End If

                        If GR(row1, NNNN, 3) > 0 Then 'УХОД ДЕНЬ
                            ' N_23 is only written when column 3 is positive, but N_43 is computed
                            ' from it inside the same block. A value of N_23 left from an earlier
                            ' day therefore never reaches N_43.
                            N_23 = 24 - GR(row1, NNNN, 3)
                            N_22 = 22 - GR(row1, NNNN, 3)
                            If N_22 < 0 Then N_22 = 0
                            N_43 = N_23 - N_22
                        End If

                        If Mod_Days_of_year.HATemp(NNNN, 1) = 1 Then ' ПЕРЕРАБОТКА В БОЛЬНИЧНОМ
                            If GR(row1, NNNN, 1) < 0 Then 'Приходы
                                N_38_1 = Math.Abs(GR(row1, NNNN, 1)) - 6
                                N_38_2 = Math.Abs(GR(row1, NNNN, 1)) - N_38_1
                                OV199BV = OV199BV + 1
                            End If

                            If GR(row1, NNNN, 1) > 0 Then 'ПРИХОДЫ базы И переработки
                                If GR(row1, NNNN, 2) = 20 Then 'ЗА НОЧНЫКН РАБОТНИКОВ
                                    OTR_DN = GR(row1, NNNN, 2) - GR(row1, NNNN, 1)
                                End If
                                If GR(row1, NNNN, 2) < 20 And GR(row1, NNNN, 2) > 12 Then
                                    OTR_DN = GR(row1, NNNN, 2) - GR(row1, NNNN, 1) - OB(Val(BD_RU(row1, 23)))
                                End If

                                If GR(row1, NNNN, 2) < 13 Then
                                    OTR_DN = GR(row1, NNNN, 2) - GR(row1, NNNN, 1)
                                End If
                                OV199BD = OV199BD + 1
                            End If

                            If GR(row1, NNNN, 3) > 0 Then 'УХОД ДЕНЬ
                                N_23B = 24 - GR(row1, NNNN, 3)
                                N_22B = 22 - GR(row1, NNNN, 3)
                                If N_22B < 0 Then N_22B = 0
                                N_43B = N_23B - N_22B
                            End If
                        End If
                    End If

                    ' NN and N_BL count the same codes as TR_h and SR_H_BD, but only over the
                    ' scanned days. Their hours below always use 5.71 and 6.66, whatever
                    ' BD_RU(row1, 23) holds.
                    If GR(row1, NNNN, 1) = 50 And GR(row1, NNNN, 2) = 50 And GR(row1, NNNN, 3) = 50 Then NN = NN + 1
                    If GR(row1, NNNN, 1) = 50 And GR(row1, NNNN, 2) = 50 And GR(row1, NNNN, 3) = 24 Then NN = NN + 1

                    If GR(row1, NNNN, 1) = 51 And GR(row1, NNNN, 2) = 51 And GR(row1, NNNN, 3) = 51 Then N_BL = N_BL + 1
                    If GR(row1, NNNN, 1) = 51 And GR(row1, NNNN, 2) = 51 And GR(row1, NNNN, 3) = 24 Then N_BL = N_BL + 1
                    If GR(row1, NNNN, 1) = 54 And GR(row1, NNNN, 2) = 54 And GR(row1, NNNN, 3) = 54 Then NH198R = NH198R + 1
                    'праздник
                    If (GR(row1, NNNN, 1) = 52 Or GR(row1, NNNN, 1) = 55) And (GR(row1, NNNN, 2) = 52 Or GR(row1, NNNN, 2) = 55) And (GR(row1, NNNN, 3) = 52 Or GR(row1, NNNN, 3) = 55) Then
                        If Not (Mod_Days_of_year.HATemp(NNNN, 1) = 2) Then
                            N_Ot_R = N_Ot_R + 1
                        End If
                    End If
                    'суббота
                    If (GR(row1, NNNN, 1) = 52 Or GR(row1, NNNN, 1) = 55) And (GR(row1, NNNN, 2) = 52 Or GR(row1, NNNN, 2) = 55) And (GR(row1, NNNN, 3) = 52 Or GR(row1, NNNN, 3) = 55) Then
                        If Mod_Days_of_year.HATemp(NNNN, 1) = 2 Then
                            N_OS = N_OS + 1
                        End If
                    End If

                    If (GR(row1, NNNN, 1) = 0 And GR(row1, NNNN, 2) = 0 And GR(row1, NNNN, 3) = 0) Then
                        N_Kn = N_Kn + 1
                    End If
                    If (GR(row1, NNNN, 1) = 0 And GR(row1, NNNN, 2) = 0 And GR(row1, NNNN, 3) = 24) Then
                        N_Kn = N_Kn + 1
                    End If

                    ' Same BD_RU(row1, 21) split as in the first scan, giving OTR_NN and OTR_NS
                    ' for this day; text other than "0" or "1" leaves both at 0.
                    If BD_RU(row1, 21) = "0" Then
                        OTR_NN = N_38 + N_22 + N_41
                        OTR_NS = N_43 + N_42
                    End If

                    If BD_RU(row1, 21) = "1" Then
                        OTR_NN = N_41
                        OTR_NS = N_43 + N_42 + N_38 + N_22
                    End If

                    OPER_DN = N_38_1 + N_22B + OTR_DN
                    OPER_DS = N_43B + N_38_2
                    OPER_NN += OPER_DN + OPER_DS

                    ' OFR_N follows the same round-then-add rule as SOFR_N, so both totals are
                    ' built the same way before GR(row1, 32, 3) subtracts them.
                    OFR_N = Math.Round(OFR_N, 1) + OTR_NN
                    OFR_S += OTR_NS
                    N_RD = NN + N_BL
                    OTR_D = NN * 5.71
                    OTR_S = N_BL * 6.66
                    N_RD1 = OTR_D + OTR_S
                End If
            Next
        End If

        ' mo_dS is read here because GR(row1, 32, 5), (38, 2) and (38, 4) weigh days coded 54 by
        ' it. A BD_RU(row1, 22) that Val cannot parse gives 0, which drops those hours.
        mo_dS = Val(BD_RU(row1, 22))
        GR(row1, 32, 2) = SOFR_S - OFR_S
        GR(row1, 32, 3) = Math.Round(SOFR_N, 2) - Math.Round(OFR_N, 2)
        ' GR(row1, 32, 1) is the sum of the differences stored in (32, 3) and (32, 2), using the
        ' same two-decimal rounding of SOFR_N and OFR_N.
        GR(row1, 32, 1) = Math.Round(SOFR_N, 2) - Math.Round(OFR_N, 2) + (SOFR_S - OFR_S)
        GR(row1, 33, 2) = TR299 - N_32
        GR(row1, 33, 3) = TR298 - N_33
        ' (33, 4) is the sum of (33, 2) and (33, 3), the differences in negative and positive
        ' arrival counts.
        GR(row1, 33, 4) = TR299 - N_32 + (TR298 - N_33)
        GR(row1, 33, 6) = NOE - ONOE
        GR(row1, 33, 5) = NNN - N_Kn
        GR(row1, 34, 1) = SROD_H1 - N_RD
        GR(row1, 37, 1) = TR_h - NN
        GR(row1, 37, 2) = SR_H_BD - N_BL
        GR(row1, 37, 3) = SROT_D - OTR_D
        GR(row1, 37, 4) = SROT_S - OTR_S
        ' Code 0 takes the weighted day-count difference. Code 3 takes the FD_NH column-1 norm for
        ' intYear - 2019, rounded to two decimals, minus dayOT2's sum over days not coded 50, 52
        ' or 55 in column 2 or 51 in column 3. For example, a norm of 168.3 and a dayOT2 of 160
        ' give 8.3.
        If Val(BD_RU(row1, 23)) = 0 Then GR(row1, 32, 4) = SROD_H - N_RD1 'в графике сверхурочные
        If Val(BD_RU(row1, 23)) = 3 Then GR(row1, 32, 4) = Math.Round(Val(FD_NH(intYear - 2019, intMonth, 1)), 2) - dayOT2(row1)
        GR(row1, 34, 2) = NH199D
        ' Adds the scanned days' hours: the day and evening sums, NH198R days at mo_dS each,
        ' N_RD1, N_Ot_R days at 8 and N_OS days at 7. With sums 10 and 2, one 54-coded day at
        ' mo_dS 12, N_RD1 at 0, one N_Ot_R day and no N_OS day, it comes to 32.
        GR(row1, 32, 5) = OFR_N + OFR_S + NH198R * mo_dS + N_RD1 + N_Ot_R * 8 + N_OS * 7
        GR(row1, 38, 3) = OFR_S
        GR(row1, 34, 3) = TR_h1 - N_Ot_R
        ' Equal to (TR_h1 - N_Ot_R) * 8 + (OV105 - N_OS) * 7: days coded 52 or 55 outside the
        ' second scan, at 8 hours or, when HATemp(day, 1) is 2, at 7.
        GR(row1, 33, 1) = TR_h1 * 8 + OV105 * 7 - N_Ot_R * 8 - N_OS * 7
        GR(row1, 34, 4) = TRBASE + TRBASE2 - (OV199BV + OV199BD)
        GR(row1, 34, 5) = SOFR_B - OPER_NN
        ' (35, 0) equals the sum of (35, 1) and (35, 2).
        GR(row1, 35, 0) = SROT_DN + SROT_DS - (SPER_DN + SPER_DS)
        GR(row1, 35, 1) = SROT_DN - SPER_DN
        GR(row1, 35, 2) = SROT_DS - SPER_DS
        GR(row1, 35, 6) = SROT_NN - SPER_NN
        GR(row1, 35, 7) = SROT_NS - SPER_NS
        GR(row1, 38, 1) = NH198D - NH198R
        ' Written as two products, this equals (NH198D - NH198R) * mo_dS: the 54-coded days
        ' outside the second scan at mo_dS hours each.
        GR(row1, 38, 2) = NH198D * mo_dS - NH198R * mo_dS
        GR(row1, 38, 4) = NH198R * mo_dS
        GR(row1, 39, 1) = N_BEG 'Начало
        GR(row1, 39, 2) = N_END 'конец
        GR(row1, 40, 1) = SNORM
        ' The norm comes from FD_NH column 0 for code 0 and column 1 for every other code, indexed
        ' by Int(strYear) - 2019 and intMonth. An empty entry sets N_NORM to 0.
        If Val(BD_RU(row1, 23)) = 0 Then ' продолжительность месяца
            If FD_NH(Int(strYear) - 2019, intMonth, 0) = "" Then
                N_NORM = 0
            Else
                N_NORM = Val(FD_NH(Int(strYear) - 2019, intMonth, 0))
            End If
        Else
            If FD_NH(Int(strYear) - 2019, intMonth, 1) = "" Then
                N_NORM = 0
            Else
                N_NORM = Val(FD_NH(Int(strYear) - 2019, intMonth, 1))
            End If
        End If

        ' N_ras is the norm minus cells (32, 4), (32, 1), (33, 1) and (32, 5), so it must follow
        ' the lines that write them. For example, a norm of 168 against a sum of 160 gives 8,
        ' which sets flag 1.
        N_ras = N_NORM - (GR(row1, 32, 4) + GR(row1, 32, 1) + GR(row1, 33, 1) + GR(row1, 32, 5))
        ' Beyond 6 in either direction sets 1 or 2, and strictly inside sets 0. At exactly 6 or -6
        ' no branch fires and GR(row1, 36, 0) keeps its earlier value.
        If N_ras > 6 Then
            GR(row1, 36, 0) = 1 'ОФОРМИТЬ ПРИКАЗ (дополнительное соглашение ) ДЛЯ ВОЗМЕЩЕНИЯ ПЕРЕДЕРЖКИ
        End If
        If N_ras < 6 And N_ras > -6 Then
            GR(row1, 36, 0) = 0
        End If
        If N_ras < -6 Then
            GR(row1, 36, 0) = 2 'ОФОРМИТЬ ПРИКАЗ (дополнительное соглашение ) ДЛЯ ВЫЧЕТА ИЗ ЗАРАБОТНОЙ ПЛАТЫ
        End If

        ' weekdayOT writes GR(row1, 50, 0) from the calendar and the row's day codes. It reads
        ' none of the cells written above, so its place at the end does not change its result.
        weekdayOT(row1)
    End Sub

    ''' <summary>
    ''' Counts calendar days, skipping those whose column 2 is 50, 52 or 55 or whose column 3 is 51,
    ''' into ot_b (full days), ot_m (shorter days) and Sot_s (one-hour deductions). It then stores
    ''' the norm in GR(row1, 50, 0). Codes other than 0 and 3 write nothing.
    ''' </summary>
    Public Sub weekdayOT(ByVal row1 As Short)
        Dim OT11, OT1, ot_b, ot_m, Sot_s As Integer
        OT11 = 0 : ot_b = 0 : ot_m = 0 : Sot_s = 0
        If Val(BD_RU(row1, 23)) = 0 Then
            For OT11 = 1 To Mod_Days_of_year.LearnMonth(intMonth)
                If GR(row1, OT11, 2) <> 50 And GR(row1, OT11, 3) <> 51 And GR(row1, OT11, 2) <> 52 And GR(row1, OT11, 2) <> 55 Then
                    ' For code 0, a day counts 8 hours in two cases: HATemp(day, 0) is below 6 and
                    ' HATemp(day, 1) is 0, or HATemp(day, 0) is above 5 and HATemp(day, 1) is 11
                    ' to 15. A HATemp(day, 1) of 2 or above 20 counts 8 hours minus 1. Twenty
                    ' plain days and one day at 2 give 8 * 21 - 1 = 167.
                    If (Mod_Days_of_year.HATemp(OT11, 0) < 6 And Mod_Days_of_year.HATemp(OT11, 1) = 0) Or (Mod_Days_of_year.HATemp(OT11, 0) > 5 And Mod_Days_of_year.HATemp(OT11, 1) > 10 And Mod_Days_of_year.HATemp(OT11, 1) < 16) Then
                        ot_b = ot_b + 1
                    End If
                    If Mod_Days_of_year.HATemp(OT11, 1) = 2 Or Mod_Days_of_year.HATemp(OT11, 1) > 20 Then
                        ot_m = ot_m + 1
                        ot_b = ot_b + 1
                    End If
                End If
            Next
            GR(row1, 50, 0) = 8 * ot_b - ot_m
        End If

        If Val(BD_RU(row1, 23)) = 3 Then
            For OT1 = 1 To Mod_Days_of_year.LearnMonth(intMonth)
                If GR(row1, OT1, 2) <> 50 And GR(row1, OT1, 3) <> 51 And GR(row1, OT1, 2) <> 52 And GR(row1, OT1, 2) <> 55 Then
                    ' For code 3, ot_b days carry 8.3, ot_m days 6.8, and each Sot_s day takes 1
                    ' off. HATemp(day, 0) below 5 with HATemp(day, 1) at 0 or 2 goes to ot_b, and
                    ' exactly 5 goes to ot_m. Above 5, 11 to 14 and 21 to 24 go to ot_b and 15 and
                    ' 25 to ot_m. A 2 or 21 to 25 also adds to Sot_s, giving the 7.3 and 5.8 rates
                    ' Rasthet adds to SNORM.
                    If Mod_Days_of_year.HATemp(OT1, 0) < 5 And Mod_Days_of_year.HATemp(OT1, 1) = 0 Then
                        ot_b = ot_b + 1
                    End If
                    If Mod_Days_of_year.HATemp(OT1, 0) > 5 And ((Mod_Days_of_year.HATemp(OT1, 1) > 10 And Mod_Days_of_year.HATemp(OT1, 1) < 15) Or (Mod_Days_of_year.HATemp(OT1, 1) > 20 And Mod_Days_of_year.HATemp(OT1, 1) < 25)) Then
                        ot_b = ot_b + 1
                    End If
                    If Mod_Days_of_year.HATemp(OT1, 0) > 5 And ((Mod_Days_of_year.HATemp(OT1, 1) > 10 And Mod_Days_of_year.HATemp(OT1, 1) = 15) Or (Mod_Days_of_year.HATemp(OT1, 1) > 20 And Mod_Days_of_year.HATemp(OT1, 1) = 25)) Then
                        ot_m = ot_m + 1
                    End If
                    If Mod_Days_of_year.HATemp(OT1, 0) = 5 And Mod_Days_of_year.HATemp(OT1, 1) = 0 Then
                        ot_m = ot_m + 1
                    End If
                    If Mod_Days_of_year.HATemp(OT1, 0) < 5 And Mod_Days_of_year.HATemp(OT1, 1) = 2 Then
                        ot_b = ot_b + 1
                        Sot_s = Sot_s + 1
                    End If
                    If Mod_Days_of_year.HATemp(OT1, 0) = 5 And Mod_Days_of_year.HATemp(OT1, 1) = 2 Then
                        ot_m = ot_m + 1
                        Sot_s = Sot_s + 1
                    End If
                    If Mod_Days_of_year.HATemp(OT1, 0) > 5 And Mod_Days_of_year.HATemp(OT1, 1) > 20 And Mod_Days_of_year.HATemp(OT1, 1) < 26 Then
                        Sot_s = Sot_s + 1
                    End If
                End If
            Next
            ' For example, 17 ot_b days and 4 ot_m days with no deductions give 141.1 + 27.2 =
            ' 168.3.
            GR(row1, 50, 0) = 8.3 * ot_b + 6.8 * ot_m - Sot_s
        End If
    End Sub

    ''' <summary>
    ''' Applies weekdayOT's code-3 rules to every day of the month without reading GR and returns
    ''' the sum. Any other BD_RU(row1, 23) code returns the Single default of 0.
    ''' </summary>
    Public Function dayOT(ByVal row1 As Short)
        Dim OT_sum As Single
        Dim ot_b, ot_m, Sot_s, OT1 As Integer
        ot_b = 0 : ot_m = 0 : Sot_s = 0
        If Val(BD_RU(row1, 23)) = 3 Then
            For OT1 = 1 To Mod_Days_of_year.LearnMonth(intMonth)
                If Mod_Days_of_year.HATemp(OT1, 0) < 5 And Mod_Days_of_year.HATemp(OT1, 1) = 0 Then
                    ot_b = ot_b + 1
                End If
                If Mod_Days_of_year.HATemp(OT1, 0) > 5 And ((Mod_Days_of_year.HATemp(OT1, 1) > 10 And Mod_Days_of_year.HATemp(OT1, 1) < 15) Or (Mod_Days_of_year.HATemp(OT1, 1) > 20 And Mod_Days_of_year.HATemp(OT1, 1) < 25)) Then
                    ot_b = ot_b + 1
                End If
                If Mod_Days_of_year.HATemp(OT1, 0) > 5 And ((Mod_Days_of_year.HATemp(OT1, 1) > 10 And Mod_Days_of_year.HATemp(OT1, 1) = 15) Or (Mod_Days_of_year.HATemp(OT1, 1) > 20 And Mod_Days_of_year.HATemp(OT1, 1) = 25)) Then
                    ot_m = ot_m + 1
                End If
                If Mod_Days_of_year.HATemp(OT1, 0) = 5 And Mod_Days_of_year.HATemp(OT1, 1) = 0 Then
                    ot_m = ot_m + 1
                End If
                If Mod_Days_of_year.HATemp(OT1, 0) < 5 And Mod_Days_of_year.HATemp(OT1, 1) = 2 Then
                    ot_b = ot_b + 1
                    Sot_s = Sot_s + 1
                End If
                If Mod_Days_of_year.HATemp(OT1, 0) = 5 And Mod_Days_of_year.HATemp(OT1, 1) = 2 Then
                    ot_m = ot_m + 1
                    Sot_s = Sot_s + 1
                End If
                If Mod_Days_of_year.HATemp(OT1, 0) > 5 And Mod_Days_of_year.HATemp(OT1, 1) > 20 And Mod_Days_of_year.HATemp(OT1, 1) < 26 Then
                    Sot_s = Sot_s + 1
                End If
            Next
            OT_sum = 8.3 * ot_b + 6.8 * ot_m - Sot_s
        End If
        Return OT_sum
    End Function

    ''' <summary>
    ''' Same sum as dayOT but skipping days whose column 2 is 50, 52 or 55 or whose column 3 is 51,
    ''' as weekdayOT does, so for code 3 it matches the value weekdayOT stores in GR(row1, 50, 0).
    ''' Rasthet subtracts it from the FD_NH norm.
    ''' </summary>
    Public Function dayOT2(ByVal row1 As Short)
        Dim OT_sum As Single
        Dim ot_b, ot_m, Sot_s, OT1 As Integer
        ot_b = 0 : ot_m = 0 : Sot_s = 0
        If Val(BD_RU(row1, 23)) = 3 Then
            For OT1 = 1 To Mod_Days_of_year.LearnMonth(intMonth)
                If (GR(row1, OT1, 2) <> 50 And GR(row1, OT1, 3) <> 51 And GR(row1, OT1, 2) <> 52 And GR(row1, OT1, 2) <> 55) Then
                    If Mod_Days_of_year.HATemp(OT1, 0) < 5 And Mod_Days_of_year.HATemp(OT1, 1) = 0 Then
                        ot_b = ot_b + 1
                    End If
                    If Mod_Days_of_year.HATemp(OT1, 0) > 5 And ((Mod_Days_of_year.HATemp(OT1, 1) > 10 And Mod_Days_of_year.HATemp(OT1, 1) < 15) Or (Mod_Days_of_year.HATemp(OT1, 1) > 20 And Mod_Days_of_year.HATemp(OT1, 1) < 25)) Then
                        ot_b = ot_b + 1
                    End If
                    If Mod_Days_of_year.HATemp(OT1, 0) > 5 And ((Mod_Days_of_year.HATemp(OT1, 1) > 10 And Mod_Days_of_year.HATemp(OT1, 1) = 15) Or (Mod_Days_of_year.HATemp(OT1, 1) > 20 And Mod_Days_of_year.HATemp(OT1, 1) = 25)) Then
                        ot_m = ot_m + 1
                    End If
                    If Mod_Days_of_year.HATemp(OT1, 0) = 5 And Mod_Days_of_year.HATemp(OT1, 1) = 0 Then
                        ot_m = ot_m + 1
                    End If
                    If Mod_Days_of_year.HATemp(OT1, 0) < 5 And Mod_Days_of_year.HATemp(OT1, 1) = 2 Then
                        ot_b = ot_b + 1
                        Sot_s = Sot_s + 1
                    End If
                    If Mod_Days_of_year.HATemp(OT1, 0) = 5 And Mod_Days_of_year.HATemp(OT1, 1) = 2 Then
                        ot_m = ot_m + 1
                        Sot_s = Sot_s + 1
                    End If
                    If Mod_Days_of_year.HATemp(OT1, 0) > 5 And Mod_Days_of_year.HATemp(OT1, 1) > 20 And Mod_Days_of_year.HATemp(OT1, 1) < 26 Then
                        Sot_s = Sot_s + 1
                    End If
                End If
            Next
            OT_sum = 8.3 * ot_b + 6.8 * ot_m - Sot_s
        End If
        Return OT_sum
    End Function


    '**********************************************************************
    'Проверка на выполнение КзоТ Контрольная
    Public Sub Check_KZoT(ByVal m As Integer)
        ' Checks the shift on day col1 in two stages. This method looks one or two days ahead of
        ' and behind col1 for a break pattern and otherwise counts adjacent worked days, and
        ' Check_KZoT_1 continues outward. SUn and OKt record a break ahead, SU and OK a break
        ' behind; Sd and SUt count neighbours ahead, SU11 and WDD2 neighbours behind.
        Dim SU As Integer = 0
        Dim SUt As Integer = 0
        Dim Sd As Integer = 0
        Dim OK As Integer = 0
        Dim OKt As Integer = 0
        Dim SU11 As Integer = 0
        Dim WDD2 As Integer = 0
        Dim SUn As Integer = 0
        Dim MSS As Integer
        Dim SS, TT As Integer
        ' Проверка на несоответствие КЗоТ.......
        GRtempZ()
        MSS = col1 'Точная дата на проверяемая данный момент.

        ' podmena_Znath has to follow GRtempZ, since a later copy would overwrite its rewrites. It
        ' may also rewrite SM1, SM2 and SM3 when all three are 54, so the tests below see the
        ' substituted values.
        Call podmena_Znath(MSS)

        ' When both SM1 and SM2 are 0 or above 49, SMN is cleared and nothing else runs. KZoff = 1
        ' returns without touching SMN.
        If (SM1 = 0 Or SM1 > 49) And (SM2 = 0 Or SM2 > 49) Then SMN = 0 : Exit Sub
        If KZoff = 1 Then Exit Sub
        ' Each forward test first checks that the days it reads fall within m. A match records
        ' col1 in SUn, sets OKt and jumps to the backward checks at W1, skipping the forward
        ' counts.
        If (MSS + 1) <= m Then ' проверка на смены переход после базы, 1)ночные
            If SM1 > 19 And SM2 = -6 Then
                If (GRt(row1, MSS + 1, 1) = 0 Or GRt(row1, MSS + 1, 1) > 49) And
                    (GRt(row1, MSS + 1, 2) = 0 Or GRt(row1, MSS + 1, 2) > 49) And
                    (GRt(row1, MSS + 1, 3) = 24 Or GRt(row1, MSS + 1, 3) > 49 Or GRt(row1, MSS + 1, 3) = 49) Then
                    SUn = MSS : OKt = 1
                    GoTo W1
                End If
            End If

        End If


        If (MSS + 2) <= m Then
            'Проверка на смены переход после базы, 1)базовые
            If SM1 > 6 And SM2 > 14 Then
                If ((GR(row1, MSS + 1, 1) = 0 Or GRt(row1, MSS + 1, 1) > 49) And
               (GRt(row1, MSS + 1, 2) = 0 Or GRt(row1, MSS + 1, 2) > 49) And
               (GRt(row1, MSS + 1, 3) = 0 Or GRt(row1, MSS + 1, 3) > 49) And
                GRt(row1, MSS + 2, 3) > -1 And (GRt(row1, MSS + 2, 1) = 0 Or GRt(row1, MSS + 2, 1) > 49)) Then SUn = MSS : OKt = 1 : GoTo W1
            End If

            'Проверка на смены переход после базы, 2)базовые нормальные
            If (SM1 > 6 And SM2 < 14 And SM2 > 0) Or (SM2 < 0 And SM2 > -13) Then
                If ((GRt(row1, MSS + 1, 1) = 0 Or GRt(row1, MSS + 1, 1) > 49) And
                   (GRt(row1, MSS + 1, 2) = 0 Or GRt(row1, MSS + 1, 2) > 49) And
                   (GRt(row1, MSS + 1, 3) = 0 Or GRt(row1, MSS + 1, 3) > 49) And
                   (GRt(row1, MSS + 2, 1) = 0 Or GRt(row1, MSS + 2, 1) > 6)) Then SUn = MSS : OKt = 1 : GoTo W1

            End If

            'Проверка на смены переход после базы, 3)базовые плотные
            If (SM1 > 6 And SM2 < 15 And SM2 > 0) Or (SM2 < 0 And SM2 > -13) Then
                If ((GRt(row1, MSS + 1, 1) = 0 Or GRt(row1, MSS + 1, 1) > 49) And
                (GRt(row1, MSS + 1, 2) = 0 Or GRt(row1, MSS + 1, 2) > 49) And
                (GRt(row1, MSS + 1, 3) = 0 Or GRt(row1, MSS + 1, 3) > 49) And
                (GRt(row1, MSS + 2, 1) = 0 Or GRt(row1, MSS + 2, 1) > 7)) Then SUn = MSS : OKt = 1 : GoTo W1
            End If

        End If

        If MSS + 1 = m Then 'проверка на смены переход после меры
            If SM1 > 6 And SM2 > 12 Or SM2 < -5 Then
                If ((GRt(row1, MSS + 1, 1) = 0 Or GRt(row1, MSS + 1, 1) > 49) And
                   (GRt(row1, MSS + 1, 2) = 0 Or GRt(row1, MSS + 1, 2) > 49) And
                   (GRt(row1, MSS + 1, 3) = 0 Or GRt(row1, MSS + 1, 3) > 49)) Then SUn = MSS : OKt = 1 : GoTo W1
            End If
        End If

        ' When no break was found ahead, later days that hold worked shifts add to SUt, and some
        ' add to Sd as well. These become d2 and h2 in Check_KZoT_1.
        If (MSS + 2) <= m Then 'проверка 2 дня вперед
            If SM1 > 6 And SM2 > 12 Then
                If ((GRt(row1, MSS + 1, 1) = 0 Or GRt(row1, MSS + 1, 1) > 49) And
                   (GRt(row1, MSS + 1, 2) = 0 Or GRt(row1, MSS + 1, 2) > 49) And
                   (GRt(row1, MSS + 2, 1) > 0 And GRt(row1, MSS + 2, 1) < 50)) Then SUt = SUt + 1
            End If
        End If

        If (MSS + 1) <= m Then 'проверка на дневные смены 
            If SM1 > 6 And SM2 > 12 Then

                If (GRt(row1, MSS + 1, 1) > 0 And GRt(row1, MSS + 1, 1) < 49) Then
                    Sd = Sd + 1 : SUt = SUt + 1

                End If

                If (GRt(row1, MSS + 1, 2) = 0 And (GRt(row1, MSS + 1, 3) > 0 And GRt(row1, MSS + 1, 3) < 49)) Then SUt = SUt + 1
            End If

            If SM1 > 6 And SM2 < 13 Or SM2 < -5 Then
                If GRt(row1, MSS + 1, 1) < 0 Then
                    ' A negative first column on the next day counts only when today's column 3
                    ' minus the magnitude of SM2 is at least 12. For example, 20 and -6 give 14,
                    ' which counts.
                    If GRt(row1, MSS, 3) - Math.Abs(SM2) >= 12 Then Sd = Sd + 1 : SUt = SUt + 1
                End If

                If (GRt(row1, MSS + 1, 1) > 0 And GRt(row1, MSS + 1, 1) < 50) Then Sd = Sd + 1 : SUt = SUt + 1
                If (GRt(row1, MSS + 1, 1) = 0 And GRt(row1, MSS + 1, 2) = 0 And (GRt(row1, MSS + 1, 3) > 0 And GRt(row1, MSS + 1, 3) < 50)) Then SUt = SUt + 1
            End If
        End If

        If MSS = m Then
            'проверка на дневные смены
            If SM1 > 6 And SM2 < 13 Or SM2 < -5 Then
                If GRt(row1, MSS, 3) > 0 And GRt(row1, MSS, 3) < 50 Then
                    If GRt(row1, MSS, 3) - Math.Abs(SM2) >= 12 Then Sd = Sd + 1 : SUt = SUt + 1
                End If
            End If
        End If

' Backward stage, needing at least two earlier days: the SM1 range selects which patterns apply. A
' match records col1 in SU, sets OK and jumps to W2, skipping the backward counts.
W1:     If (MSS - 2) > 0 Then 'проверить смены на 2 дня назад.
            If SM1 > 6 And SM1 < 10 Then

                If (GRt(row1, MSS - 1, 1) = 0 Or GRt(row1, MSS - 1, 1) > 49) And
                        (GRt(row1, MSS - 1, 2) = 0 Or GRt(row1, MSS - 1, 2) > 49) And
                        (GRt(row1, MSS - 1, 3) = 0 Or GRt(row1, MSS - 1, 3) > 49) And
                        ((GRt(row1, MSS - 2, 1) > -13 And GRt(row1, MSS - 2, 1) < 1) Or
                        GRt(row1, MSS - 2, 1) > 49) Then SU = MSS : OK = 1 : GoTo W2
                '23 + час
                If (GRt(row1, MSS - 1, 1) = 0 Or GRt(row1, MSS - 1, 1) > 49) And
                        (GRt(row1, MSS - 1, 2) = 0 Or GRt(row1, MSS - 1, 2) > 49) And
                        (GRt(row1, MSS - 1, 3) = 0 Or GRt(row1, MSS - 1, 3) > 49) And
                        ((GRt(row1, MSS - 2, 1) > 0 And GRt(row1, MSS - 2, 1) < 50) And
                        (GRt(row1, MSS - 2, 2) > 0 And GRt(row1, MSS - 2, 2) < 14)) Then SU = MSS : OK = 1 : GoTo W2

            End If

            If SM1 > 7 And SM1 < 10 Then

                If (GRt(row1, MSS - 1, 1) = 0 Or GRt(row1, MSS - 1, 1) > 49) And
                (GRt(row1, MSS - 1, 2) = 0 Or GRt(row1, MSS - 1, 2) > 49) And
                (GRt(row1, MSS - 1, 3) = 0 Or GRt(row1, MSS - 1, 3) > 49) And
                (GRt(row1, MSS - 2, 1) > 0 And GRt(row1, MSS - 2, 1) < 50) And (GRt(row1, MSS - 2, 2) > 0 And GRt(row1, MSS - 2, 2) < 15) Then SU = MSS : OK = 1 : GoTo W2
            End If

            If SM2 < 0 And SM1 > 23 Then

                If (GRt(row1, MSS - 1, 1) = 0 Or GRt(row1, MSS - 1, 1) > 49) And
                (GRt(row1, MSS - 1, 2) = 0 Or GRt(row1, MSS - 1, 2) > 49) And
                ((GRt(row1, MSS - 2, 1) > -7 And GRt(row1, MSS - 2, 1) < 1) Or
                GRt(row1, MSS - 2, 1) > 49) Then SU = MSS : OK = 1 : GoTo W2
            End If

            If SM2 < 0 And (SM1 < 24 And SM1 > 19) Then
                If (GRt(row1, MSS - 1, 1) = 0 Or GRt(row1, MSS - 1, 1) > 49) And
                (GRt(row1, MSS - 1, 2) = 0 Or GRt(row1, MSS - 1, 2) > 49) And
                (GRt(row1, MSS - 2, 1) = 0 Or GRt(row1, MSS - 2, 1) > 49) And
                (GRt(row1, MSS - 2, 2) = 0 Or GRt(row1, MSS - 2, 2) > 49) Then SU = MSS : OK = 1 : GoTo W2
            End If
        End If

        ' On day 2 only day 1 exists, so a day 1 free in its first two columns counts as a break.
        If (MSS = 2) Then
            If ((GRt(row1, MSS - 1, 1) = 0 Or GRt(row1, MSS - 1, 1) > 49) And
                    (GRt(row1, MSS - 1, 2) = 0 Or GRt(row1, MSS - 1, 2) > 49)) Then SU = MSS : OK = 1 : GoTo W2
        End If

        'проверяем больничный
        If (MSS - 2) > 0 Then
            ' Without a break, earlier worked days add to WDD2, by 2 when the day two back has a
            ' strongly negative first column. WDD2 becomes d1 in Check_KZoT_1.
            If (SM1 > 6 And SM1 < 10) Then
                If ((GRt(row1, MSS - 1, 1) = 0 Or GRt(row1, MSS - 1, 1) > 49) And
                    (GRt(row1, MSS - 1, 2) = 0 Or GRt(row1, MSS - 1, 2) > 49) And
                    ((GRt(row1, MSS - 2, 2) > 14 And GRt(row1, MSS - 2, 2) < 50))) Then WDD2 = WDD2 + 1
            End If

            If (SM2 < 0 And (SM1 > 19 And SM1 < 24)) Then
                If ((GRt(row1, MSS - 1, 1) = 0 Or GRt(row1, MSS - 1, 1) > 49) And
                (GRt(row1, MSS - 2, 2) > 0)) Then WDD2 = WDD2 + 1
                If ((GRt(row1, MSS - 1, 1) = 0 Or GRt(row1, MSS - 1, 1) > 49) And
                    (GRt(row1, MSS - 1, 2) = 0 Or GRt(row1, MSS - 1, 2) > 49) And
                    (GRt(row1, MSS - 2, 1) < 0)) Then WDD2 = WDD2 + 2
            End If

            If (SM2 < 0 And SM1 > 23) Then

                If ((GRt(row1, MSS - 1, 1) = 0 Or GRt(row1, MSS - 1, 1) > 49) And
                    (GRt(row1, MSS - 1, 2) = 0 Or GRt(row1, MSS - 1, 2) > 49) And
                    (GRt(row1, MSS - 2, 1) < -6)) Then WDD2 = WDD2 + 2
            End If
        End If

        If (MSS - 1) > 0 Then
            If (SM1 > 19 And SM1 < 50) Then
                If (GRt(row1, MSS - 1, 1) < 0) Then
                    ' For SM1 from 20 to 49, a previous-day night arrival counts only when SM1
                    ' minus its magnitude is at least 12. For example, SM1 = 20 and -8 give 12,
                    ' which counts. SU11 becomes h1.
                    If SM1 - Math.Abs(GRt(row1, MSS - 1, 1)) >= 12 Then SU11 = SU11 + 1 : WDD2 = WDD2 + 1
                End If

                If ((GRt(row1, MSS - 1, 1) > 0 And GRt(row1, MSS - 1, 1) < 50) And
                    (GRt(row1, MSS - 1, 2) < 13 And GRt(row1, MSS - 1, 2) > 0)) Then
                    If SM1 - Math.Abs(GRt(row1, MSS - 1, 2)) >= 12 Then SU11 = SU11 + 1 : WDD2 = WDD2 + 1
                End If

                If ((GRt(row1, MSS - 1, 1) > 0 And GRt(row1, MSS - 1, 1) < 50) And GRt(row1, MSS - 1, 2) > 12) Then SU11 = SU11 + 1 : WDD2 = WDD2 + 1

            End If


            If (SM1 > 6 And SM1 < 10) Then
                If (GRt(row1, MSS - 1, 1) > 0 And GRt(row1, MSS - 1, 1) < 50 And
                    (GRt(row1, MSS - 1, 2) > 0 And GRt(row1, MSS - 1, 2) < 50)) Then SU11 = SU11 + 1 : WDD2 = WDD2 + 1

                If GRt(row1, MSS - 1, 1) < 0 Then SU11 = SU11 + 1 : WDD2 = WDD2 + 1

            End If

        End If

' SS and TT are the days just before and after col1, where Check_KZoT_1 starts its backward and
' forward loops. The arguments map positionally: SU11, Sd, WDD2 and SUt become h1, h2, d1 and d2;
' OK and OKt become hL and hR; SU and SUn become w1 and w2.
W2:     SS = col1 - 1 : TT = col1 + 1
        GRtemp(MSS)
        Call Check_KZoT_1(m, SU11, Sd, WDD2, SUt, OK, OKt, SS, TT, SU, SUn)

    End Sub

    'Проверка на выполнение КзоТ Контрольная II
    Public Sub Check_KZoT_1(ByVal m As Integer, ByVal h1 As Integer, ByVal h2 As Integer, ByVal d1 As Integer, ByVal d2 As Integer, ByVal hL As Integer, ByVal hR As Integer, ByVal X As Integer, ByVal Y As Integer, ByVal w1 As Integer, ByVal w2 As Integer)
        ' SUt1 and Se1 start at 1 so the day being checked counts toward both limits. h1 and h2
        ' add to SUt1, and d1 and d2 add to Se1.
        Dim SUt1, Se1 As Integer ' Сумма12, проверка после выполнения проверки
        Dim MSS As Integer
        SUt1 = 1
        Se1 = 1
        If KZoff = 1 Then Exit Sub

        ' Forward loop from Y to m: a break at day MSS sets w2 to MSS - 1 and jumps to CD, and
        ' matching neighbours increment h2 and d2. With hR at 1 the loop leaves at once and w2
        ' keeps the col1 passed in as SUn.
        For MSS = Y To m
            Call podmena_Znath(MSS)
            If hR = 1 Then GoTo CD 'Если проверка после переход отработан, идем до конца

            If (MSS + 2) <= m Then
                If (GRt(row1, MSS, 1) > 6 And GRt(row1, MSS, 2) > 12) Then
                    If ((GRt(row1, MSS + 1, 1) = 0 Or GRt(row1, MSS + 1, 1) > 49) And
                        (GRt(row1, MSS + 1, 2) = 0 Or GRt(row1, MSS + 1, 2) > 49) And
                        (GRt(row1, MSS + 1, 3) = 0 Or GRt(row1, MSS + 1, 3) > 49) And
                        GRt(row1, MSS + 2, 3) > -1 And (GRt(row1, MSS + 2, 1) = 0 Or GRt(row1, MSS + 2, 1) > 49)) Then
                        w2 = MSS - 1 : GoTo CD
                    End If
                End If

                If (GRt(row1, MSS, 1) > 6 And GRt(row1, MSS, 2) < 14 And GRt(row1, MSS, 2) > 0) Or (GRt(row1, MSS, 1) < 0 And GRt(row1, MSS, 1) > -13) Then
                    If ((GRt(row1, MSS + 1, 1) = 0 Or GRt(row1, MSS + 1, 1) > 49) And
                    (GRt(row1, MSS + 1, 2) = 0 Or GRt(row1, MSS + 1, 2) > 49) And
                    (GRt(row1, MSS + 1, 3) = 0 Or GRt(row1, MSS + 1, 3) > 49) And
                    (GRt(row1, MSS + 2, 1) = 0 Or GRt(row1, MSS + 2, 1) > 6)) Then w2 = MSS - 1 : GoTo CD

                End If

                If (GRt(row1, MSS, 1) > 6 And GRt(row1, MSS, 2) < 15 And GRt(row1, MSS, 2) > 0) Or (GRt(row1, MSS, 1) < 0 And GRt(row1, MSS, 1) > -13) Then
                    If ((GRt(row1, MSS + 1, 1) = 0 Or GRt(row1, MSS + 1, 1) > 49) And
                    (GRt(row1, MSS + 1, 2) = 0 Or GRt(row1, MSS + 1, 2) > 49) And
                    (GRt(row1, MSS + 1, 3) = 0 Or GRt(row1, MSS + 1, 3) > 49) And
                    (GRt(row1, MSS + 2, 1) = 0 Or GRt(row1, MSS + 2, 1) > 7)) Then w2 = MSS - 1 : GoTo CD

                End If
            End If

            If (MSS + 1) <= m Then
                ' A day free in column 1 followed by a day free in columns 1 and 2 whose column 3
                ' is above 19 also ends the forward run.
                If (GRt(row1, MSS, 1) = 0 Or GRt(row1, MSS, 1) > 49) Then
                    If ((GRt(row1, MSS + 1, 1) = 0 Or GRt(row1, MSS + 1, 1) > 49) And
                        (GRt(row1, MSS + 1, 2) = 0 Or GRt(row1, MSS + 1, 2) > 49) And
                        GRt(row1, MSS + 1, 3) > 19) Then w2 = MSS - 1 : GoTo CD
                End If

                If GRt(row1, MSS, 1) < 0 And GRt(row1, MSS, 1) > -7 Then
                    If (GRt(row1, MSS + 1, 1) = 0 And GRt(row1, MSS + 1, 2) = 0 And GRt(row1, MSS + 1, 3) = 24) Then w2 = MSS - 1 : GoTo CD
                End If

            End If

            If (MSS + 1) = m Then
                If (GRt(row1, MSS, 1) > 6 And GRt(row1, MSS, 2) > 12) Or (GRt(row1, MSS, 1) < -5) Then
                    If ((GRt(row1, MSS + 1, 1) = 0 Or GRt(row1, MSS + 1, 1) > 49) And
                        (GRt(row1, MSS + 1, 2) = 0 Or GRt(row1, MSS + 1, 2) > 49) And
                        (GRt(row1, MSS + 1, 3) = 0 Or GRt(row1, MSS + 1, 3) > 49)) Then w2 = MSS - 1 : GoTo CD
                End If
            End If

            If (MSS + 2) <= m Then
                If (GRt(row1, MSS, 1) > 6 And GRt(row1, MSS, 2) > 12) Then
                    If ((GRt(row1, MSS + 1, 1) = 0 Or GRt(row1, MSS + 1, 1) > 49) And
                        (GRt(row1, MSS + 1, 2) = 0 Or GRt(row1, MSS + 1, 2) > 49) And
                        (GRt(row1, MSS + 2, 1) > 0 And GRt(row1, MSS + 2, 1) < 50)) Then d2 = d2 + 1
                End If
            End If

            If (MSS + 1) <= m Then
                If GRt(row1, MSS, 1) > 6 And GRt(row1, MSS, 2) > 12 Then

                    If (GRt(row1, MSS + 1, 1) > 0 And GRt(row1, MSS + 1, 1) < 49) Then h2 = h2 + 1 : d2 = d2 + 1
                    If (GRt(row1, MSS + 1, 1) = 0 And GRt(row1, MSS + 1, 2) = 0 And (GRt(row1, MSS + 1, 3) > 0 And GRt(row1, MSS + 1, 3) < 49)) Then d2 = d2 + 1
                End If

                If ((GRt(row1, MSS, 1) > 6 And GRt(row1, MSS, 2) < 13) Or (GRt(row1, MSS, 1) < -5)) Then
                    If (GRt(row1, MSS + 1, 1) < 0) Then h2 = h2 + 1 : d2 = d2 + 1

                    If (GRt(row1, MSS + 1, 1) > 0 And GRt(row1, MSS + 1, 1) < 50) Then h2 = h2 + 1 : d2 = d2 + 1
                    ' After this pattern, a free next day that has only a departure adds 2 to d2,
                    ' where the earlier pattern adds 1.
                    If (GRt(row1, MSS + 1, 1) = 0 And GRt(row1, MSS + 1, 2) = 0 And (GRt(row1, MSS + 1, 3) > 0 And GRt(row1, MSS + 1, 3) < 50)) Then d2 = d2 + 2
                End If

                If (GRt(row1, MSS, 1) = 0 Or GRt(row1, MSS, 1) > 49) And (GRt(row1, MSS, 3) = 0 Or GRt(row1, MSS, 3) > 49) Then
                    If (GRt(row1, MSS + 1, 1) > 0 And GRt(row1, MSS + 1, 1) < 49) Then h2 = h2 + 1 : d2 = d2 + 1

                End If
            End If

            If MSS = m Then
                If GRt(row1, MSS, 1) > 6 And GRt(row1, MSS, 2) < 13 Or GRt(row1, MSS, 1) < -5 Then
                    If GRt(row1, MSS, 3) > 0 And GRt(row1, MSS, 3) < 50 Then h2 = h2 + 1 : d2 = d2 + 1
                End If

            End If

            Call GRtemp(MSS)
        Next MSS
CD:
        ' Backward loop from X down to 1, mirroring the forward one: a break at MSS sets w1 to MSS
        ' and jumps to C7, and neighbours increment h1 and d1. With hL at 1 the loop leaves at
        ' once and w1 keeps SU.
        For MSS = X To 1 Step -1
            'проверка на соседний смежный двойные смены(графики заступления).
            Call podmena_Znath(MSS)

            If hL = 1 Then
                GoTo C7
            End If

            If MSS - 2 > 0 Then
                If GRt(row1, MSS, 1) > 6 Then
                    If (GRt(row1, MSS - 1, 1) = 0 Or GRt(row1, MSS - 1, 1) > 49) And
                        (GRt(row1, MSS - 1, 2) = 0 Or GRt(row1, MSS - 1, 2) > 49) And
                        (GRt(row1, MSS - 1, 3) = 0 Or GRt(row1, MSS - 1, 3) > 49) And
                        ((GRt(row1, MSS - 2, 1) > -13 And GRt(row1, MSS - 2, 1) < 1) Or (GRt(row1, MSS - 2, 1) > 49)) Then
                        w1 = MSS : GoTo C7
                    End If

                    If (GRt(row1, MSS - 1, 1) = 0 Or GRt(row1, MSS - 1, 1) > 49) And
                        (GRt(row1, MSS - 1, 2) = 0 Or GRt(row1, MSS - 1, 2) > 49) And
                        (GRt(row1, MSS - 1, 3) = 0 Or GRt(row1, MSS - 1, 3) > 49) And
                        (GRt(row1, MSS - 2, 1) > 0 And GRt(row1, MSS - 2, 1) < 50) And
                        (GRt(row1, MSS - 2, 2) > 0 And GRt(row1, MSS - 2, 2) < 14) Then w1 = MSS : GoTo C7
                End If

                If GRt(row1, MSS, 1) > 7 Then


                    If (GRt(row1, MSS - 1, 1) = 0 Or GRt(row1, MSS - 1, 1) > 49) And
                        (GRt(row1, MSS - 1, 2) = 0 Or GRt(row1, MSS - 1, 2) > 49) And
                        (GRt(row1, MSS - 1, 3) = 0 Or GRt(row1, MSS - 1, 3) > 49) And
                        (GRt(row1, MSS - 2, 1) > 0 And GRt(row1, MSS - 2, 1) < 50) And
                        (GRt(row1, MSS - 2, 2) > 0 And GRt(row1, MSS - 2, 2) < 15) Then w1 = MSS : GoTo C7

                End If

                If ((GRt(row1, MSS, 1) < 0 And GRt(row1, MSS - 1, 3) > 23)) Then
                    If (GRt(row1, MSS - 1, 1) = 0 Or GRt(row1, MSS - 1, 1) > 49) And
                        (GRt(row1, MSS - 1, 2) = 0 Or GRt(row1, MSS - 1, 2) > 49) And
                        (GRt(row1, MSS - 2, 1) > -7 And GRt(row1, MSS - 2, 1) < 1 Or (GRt(row1, MSS - 2, 1) > 49)) Then w1 = MSS : GoTo C7

                End If


                If (GRt(row1, MSS, 1) < 0 And GRt(row1, MSS - 1, 3) < 24 And GRt(row1, MSS - 1, 3) > 19) Then

                    If (GRt(row1, MSS - 1, 1) = 0 Or GRt(row1, MSS - 1, 1) > 49) And
                        (GRt(row1, MSS - 1, 2) = 0 Or GRt(row1, MSS - 1, 2) > 49) And
                        (GRt(row1, MSS - 2, 1) = 0 Or GRt(row1, MSS - 2, 1) > 49) And
                        (GRt(row1, MSS - 2, 2) = 0 Or GRt(row1, MSS - 2, 2) > 49) Then w1 = MSS : GoTo C7
                End If
            End If

            ' A day with 0 in column 1 whose previous day is free in all three columns ends the
            ' backward run at that day.
            If GRt(row1, MSS, 1) = 0 Then
                If ((GRt(row1, MSS - 1, 1) = 0 Or GRt(row1, MSS - 1, 1) > 49) And
                        (GRt(row1, MSS - 1, 2) = 0 Or GRt(row1, MSS - 1, 2) > 49) And
                        (GRt(row1, MSS - 1, 3) = 0 Or GRt(row1, MSS - 1, 3) > 49)) Then w1 = MSS : GoTo C7
            End If

            If MSS = 2 Then 'Так как мы находимся здесь, то нам не надо проверять 1 переход
                If ((GRt(row1, MSS - 1, 1) = 0 Or GRt(row1, MSS - 1, 1) > 49) And
                        (GRt(row1, MSS - 1, 2) = 0 Or GRt(row1, MSS - 1, 2) > 49)) Then w1 = MSS : GoTo C7
            End If

            '2-дня назад положительные числа "проверка на двойные смены"
            If (MSS - 2) > 0 Then
                If GRt(row1, MSS, 1) > 6 Then
                    If ((GRt(row1, MSS - 1, 1) = 0 Or GRt(row1, MSS - 1, 1) > 49) And
                        (GRt(row1, MSS - 1, 2) = 0 Or GRt(row1, MSS - 1, 2) > 49) And (GRt(row1, MSS - 2, 2) > 14 And GRt(row1, MSS - 2, 2) < 50)) Then d1 = d1 + 1
                End If

                If (GRt(row1, MSS, 1) < 0 And GRt(row1, MSS - 1, 3) > 19) Then
                    If ((GRt(row1, MSS - 1, 1) = 0 Or GRt(row1, MSS - 1, 1) > 49) And GRt(row1, MSS - 2, 2) > 0) Then d1 = d1 + 1
                    If ((GRt(row1, MSS - 1, 1) = 0 Or GRt(row1, MSS - 1, 1) > 49) And
                    (GRt(row1, MSS - 1, 2) = 0 Or GRt(row1, MSS - 1, 2) > 49) And GRt(row1, MSS - 2, 1) < -5) Then d1 = d1 + 1
                End If

            End If

            '________________________________________________________________________________
            If MSS - 1 > 0 Then
                If (GRt(row1, MSS - 1, 3) > 19 And GRt(row1, MSS - 1, 3) < 50) Then
                    If (GRt(row1, MSS - 1, 1) > 0 And GRt(row1, MSS - 1, 1) < 50 And GRt(row1, MSS - 1, 2) > 0) Then h1 = h1 + 1 : d1 = d1 + 1
                    If GRt(row1, MSS - 1, 1) < 0 Then h1 = h1 + 1 : d1 = d1 + 1
                End If

                If (GRt(row1, MSS, 3) > 19 And GRt(row1, MSS, 3) < 50 And GRt(row1, MSS, 1) = 0) Then
                    If (GRt(row1, MSS - 1, 1) < 0) Then h1 = h1 + 1 : d1 = d1 + 1
                    If (GRt(row1, MSS - 1, 1) > 0 And GRt(row1, MSS - 1, 1) < 50) Then h1 = h1 + 1 : d1 = d1 + 1
                End If

                If GRt(row1, MSS, 1) > 6 Then
                    If (GRt(row1, MSS - 1, 1) > 0 And GRt(row1, MSS - 1, 1) < 50 And (GRt(row1, MSS - 1, 2) > 0 And GRt(row1, MSS - 1, 2) < 50)) Then h1 = h1 + 1 : d1 = d1 + 1
                    If GRt(row1, MSS - 1, 1) < 0 Then h1 = h1 + 1 : d1 = d1 + 1
                End If
            End If

            Call GRtemp(MSS)
        Next MSS
C7:
        ' w1 is floored at 1, so when SU arrived as 0 and no break was found behind, the run is
        ' measured from day 1. More than 5 days between w1 and w2, for example 3 to 9, is reported
        ' and also sets ERRMsgBox.
        If w1 <= 0 Then w1 = 1
        If w2 - w1 > 5 Then
            SMN = 1
            MsgBox("Данное действие нарушает требование трудового кодекса!", MsgBoxStyle.Information)
            ERRMsgBox = 1
        Else
            ' Otherwise the neighbour counts decide: 1 + h1 + h2 or 1 + d1 + d2 above 6 sets SMN
            ' to 1 and shows the message unless KZoff2 is non-zero. SMN is cleared whenever
            ' neither test reports, including when KZoff2 suppresses them.
            SUt1 = SUt1 + h1 + h2
            If SUt1 > 6 Then
                If KZoff2 = 0 Then
                    SMN = 1
                    MsgBox("Данное действие нарушает требование трудового кодекса!", MsgBoxStyle.Information)
                    Exit Sub
                End If
            End If
            Se1 = Se1 + d1 + d2
            If Se1 > 6 Then
                If KZoff2 = 0 Then
                    SMN = 1
                    MsgBox("Данное действие нарушает требование трудового кодекса!", MsgBoxStyle.Information)
                    Exit Sub
                End If
            End If
            SMN = 0
        End If
    End Sub

    'Проверка на выполнение контролируемого времени по КЗоТ
    Public Sub KZoT_Month_Rab(ByVal i As Integer, ByVal j As Integer)
        ' For row j with BD_RU(j, 23) equal to 0, checks rest time around day i on the GRt copy.
        ' CML flags the month's last day, and w2 flags day i (1) or day i - 1 (2). Each flag shows
        ' a message naming its day and sets SMN to 2, unless KZoff2 is positive.
        Dim w2 As Integer = 0
        Dim CML As Integer
        Dim CIJK As Integer
        SMN = 0

        If KZoff = 1 Then Exit Sub
        ' Exits before copying GR when SM1 and SM2 are each 50 or 51, or when BD_RU(j, 23) is not
        ' 0; SMN is already cleared at that point.
        If (SM1 = 50 Or SM1 = 51) And (SM2 = 50 Or SM2 = 51) Then Exit Sub
        If (Val(BD_RU(j, 23)) <> 0) Then Exit Sub
        Dim END_MONTH As Integer
        END_MONTH = Mod_Days_of_year.LearnMonth(intMonth)

        GRtempZ()

        If i = END_MONTH Then ' Базовая смена
            ' podmena_Znath rewrites the row1 entries of GRt, while these tests read row j, so its
            ' substitutions show here only when j equals row1.
            podmena_Znath(i)

            If (GRt(j, i, 1) < 0 And GRt(j, i - 1, 3) > 19) Then
                If ((GRt(j, i, 3) > 19) And (GRt(j, i, 3) < 50)) Then
                    ' The break is 24 minus the previous departure plus the arrival magnitude, and
                    ' the stretch is today's departure minus that magnitude. The stretch must
                    ' reach 12 and twice the break. Previous departure 20, arrival -8 and
                    ' departure 20 give a break of 12 and a stretch of 12, below 24, so CML is
                    ' set. Integer locals round these Single results.
                    Dim CHoTM As Integer = 24 - GRt(j, i - 1, 3)
                    Dim VSso As Integer = CHoTM + Math.Abs(GRt(j, i, 1))
                    Dim SRAB_Dn As Integer = GRt(j, i, 3) - Math.Abs(GRt(j, i, 1))
                    If SRAB_Dn < 12 Or SRAB_Dn < VSso * 2 Then CML = 1
                End If
            End If
        End If
        GRtemp(i) 'Восстановление графика 
        If i - 2 > 0 Then
            podmena_Znath(i)

            If GRt(j, i, 1) > 6 Then
                If GRt(j, i - 1, 1) < -7 Then
                    ' The break is 24 - GRt(j, i - 2, 3) plus the arrival magnitude, and the
                    ' stretch is today's arrival plus 24 minus that magnitude. Departure 22 two
                    ' days back, arrival -8 and today's 8 give a break of 10 and a stretch of 24.
                    ' That passes, since 24 is neither below 12 nor below 20.
                    Dim CHotA As Integer = 24 - Math.Abs(GRt(j, i - 1, 1))
                    Dim CHotM As Integer = 24 - GRt(j, i - 2, 3) + Math.Abs(GRt(j, i - 1, 1))
                    Dim SRAB_QV As Integer = GRt(j, i, 1) + CHotA
                    If SRAB_QV < 12 Or SRAB_QV < CHotM * 2 Then w2 = 1
                End If
            End If

            If (GRt(j, i, 1) < 0 And GRt(j, i - 1, 3) > 19) Then
                If (GRt(j, i - 1, 1) < -5) Then
                    Dim CHotM As Integer = 24 - GRt(j, i - 2, 3)
                    Dim VSso As Integer = CHotM + Math.Abs(GRt(j, i - 1, 1))
                    Dim SRAB_Dn As Integer = GRt(j, i - 1, 3) - Math.Abs(GRt(j, i - 1, 1))
                    If SRAB_Dn < 12 Or SRAB_Dn < VSso * 2 Then w2 = 2

                End If
            End If
        End If
        GRtemp(i)

        If i - 1 > 0 Then
            podmena_Znath(i)

            If GRt(j, i, 1) > 6 Then
                ' With KZoffD at 0, a previous-day column 2 from 17 to 49 flags day i at once.
                If ((GRt(j, i - 1, 2) > 16 And GRt(j, i - 1, 2) < 50) And KZoffD = 0) Then w2 = 1
                If GRt(j, i - 1, 1) < -7 Then
                    Dim CHotA As Integer = 24 - Math.Abs(GRt(j, i - 1, 1))
                    Dim SRAB_QV As Integer = GRt(j, i, 1) + CHotA
                    If SRAB_QV < 12 Or SRAB_QV < Math.Abs(GRt(j, i - 1, 1)) * 2 Then w2 = 1
                End If
            End If
            If GRt(j, i, 1) < 0 And GRt(j, i - 1, 3) > 19 Then
                If (GRt(j, i - 1, 1) > 6 And GRt(j, i - 1, 2) > 0 And GRt(j, i - 1, 1) < 50) Then
                    ' The break is the previous day's column 2 minus column 1, and the stretch is
                    ' its column 3 minus column 2. So 8, 14 and 23 give 6 and 9, which flags i - 1
                    ' because 9 is below 12.
                    Dim VSso As Integer = GRt(j, i - 1, 2) - GRt(j, i - 1, 1)
                    Dim SRAB_Dn As Integer = GRt(j, i - 1, 3) - GRt(j, i - 1, 2)
                    If SRAB_Dn < 12 Or SRAB_Dn < VSso * 2 Then w2 = 2
                End If

                If GRt(j, i - 1, 1) < -5 Then
                    Dim CHotA As Integer = Math.Abs(GRt(j, i - 1, 1))
                    Dim SRAB_Dn As Integer = GRt(j, i - 1, 3) - CHotA
                    If SRAB_Dn < 12 Or SRAB_Dn < CHotA * 2 Then w2 = 2
                End If
            End If
        End If

        Call GRtemp(i)
        '-----------------------------------------------------------------------------------------
        If w2 = 1 Then
            ' CIJK is the day the message names: i for flag 1 and i - 1 for flag 2. Whichever
            ' branch set w2 last decides.
            CIJK = i
        End If

        If w2 = 2 Then
            CIJK = i - 1
        End If

        If CML > 0 Then
            ' A positive KZoff2 returns without a message and without setting SMN. The CML message
            ' comes before the w2 message, so one call can show both.
            If KZoff2 > 0 Then Exit Sub
            SMN = 2
            MsgBox("Нарушено требования трудового кодекса(продолжительность отдыха между сменами) у  " & BD_RU(j, 9) & "  " & BD_RU(j, 1) & "   " & i & " числа." & vbCrLf & "Попробуйте изменить смену неудовлетворяющую требованию.", MsgBoxStyle.Exclamation, "Предупреждение!")
            CML = 0
        End If

        If w2 > 0 Then
            If KZoff2 > 0 Then Exit Sub
            SMN = 2
            MsgBox("Нарушено требования трудового кодекса(продолжительность отдыха между сменами) у  " & BD_RU(j, 9) & "  " & BD_RU(j, 1) & "   " & CIJK & " числа." & vbCrLf & "Попробуйте изменить смену неудовлетворяющую требованию.", MsgBoxStyle.Exclamation, "Предупреждение!")
            w2 = 0
        End If
    End Sub


    ''' <summary>
    ''' For day i and up to two days either side within the month, rewrites days coded 54 in all
    ''' three GR columns into a shift in GRt. It applies the same rewrite to SM1, SM2 and SM3:
    ''' column 1 becomes 8, column 3 becomes 0, and column 2 depends on BD_RU(row1, 23) and mo_dS.
    ''' GR itself is not changed, so GRtempZ must have filled GRt first.
    ''' </summary>
    Private Sub podmena_Znath(ByVal i As Integer) 'Ночные дневные  Проверка на выполнение контролируемого времени по КЗоТ
        Dim END_MONTH As Integer

        END_MONTH = Mod_Days_of_year.LearnMonth(intMonth) 'посчитать последний день месяца
        mo_dS = Val(BD_RU(row1, 22)) 'продолжительность смены

        ' Column 2 becomes 16 for code 0 with mo_dS 8, 20 for mo_dS 12 under any code, and 17 for
        ' other codes with mo_dS from 8 up to 12. Any other combination, such as code 0 with mo_dS
        ' 10, leaves column 2 at 54 while columns 1 and 3 are already rewritten.
        If SM1 = 54 And SM2 = 54 And SM3 = 54 Then
            SM1 = 8 : SM3 = 0
            If Val(BD_RU(row1, 23)) = 0 And mo_dS = 8 Then SM2 = 16
            If mo_dS = 12 Then SM2 = 20
            If Val(BD_RU(row1, 23)) <> 0 And (mo_dS >= 8 And mo_dS < 12) Then SM2 = 17
        End If

        If GR(row1, i, 1) = 54 And GR(row1, i, 2) = 54 And GR(row1, i, 3) = 54 Then
            GRt(row1, i, 1) = 8 : GRt(row1, i, 3) = 0
            If Val(BD_RU(row1, 23)) = 0 And mo_dS = 8 Then GRt(row1, i, 2) = 16
            If mo_dS = 12 Then GRt(row1, i, 2) = 20
            If Val(BD_RU(row1, 23)) <> 0 And (mo_dS >= 8 And mo_dS < 12) Then GRt(row1, i, 2) = 17
        End If

        ' Neighbours are rewritten only inside 1 to END_MONTH. Day i itself is not range-checked
        ' and relies on the caller passing a valid day.
        If i + 1 <= END_MONTH Then
            If GR(row1, i + 1, 1) = 54 And GR(row1, i + 1, 2) = 54 And GR(row1, i + 1, 3) = 54 Then
                GRt(row1, i + 1, 1) = 8 : GRt(row1, i + 1, 3) = 0
                If Val(BD_RU(row1, 23)) = 0 And mo_dS = 8 Then GRt(row1, i + 1, 2) = 16
                If mo_dS = 12 Then GRt(row1, i + 1, 2) = 20
                If Val(BD_RU(row1, 23)) <> 0 And (mo_dS >= 8 And mo_dS < 12) Then GRt(row1, i + 1, 2) = 17
            End If
        End If

        If i - 1 >= 1 Then
            If GR(row1, i - 1, 1) = 54 And GR(row1, i - 1, 2) = 54 And GR(row1, i - 1, 3) = 54 Then
                GRt(row1, i - 1, 1) = 8 : GRt(row1, i - 1, 3) = 0
                If Val(BD_RU(row1, 23)) = 0 And mo_dS = 8 Then GRt(row1, i - 1, 2) = 16
                If mo_dS = 12 Then GRt(row1, i - 1, 2) = 20
                If Val(BD_RU(row1, 23)) <> 0 And (mo_dS >= 8 And mo_dS < 12) Then GRt(row1, i - 1, 2) = 17
            End If
        End If

        If i + 2 <= END_MONTH Then
            If GR(row1, i + 2, 1) = 54 And GR(row1, i + 2, 2) = 54 And GR(row1, i + 2, 3) = 54 Then
                GRt(row1, i + 2, 1) = 8 : GRt(row1, i + 2, 3) = 0
                If Val(BD_RU(row1, 23)) = 0 And mo_dS = 8 Then GRt(row1, i + 2, 2) = 16
                If mo_dS = 12 Then GRt(row1, i + 2, 2) = 20
                If Val(BD_RU(row1, 23)) <> 0 And (mo_dS >= 8 And mo_dS < 12) Then GRt(row1, i + 2, 2) = 17
            End If
        End If

        If i - 2 >= 1 Then
            If GR(row1, i - 2, 1) = 54 And GR(row1, i - 2, 2) = 54 And GR(row1, i - 2, 3) = 54 Then
                GRt(row1, i - 2, 1) = 8 : GRt(row1, i - 2, 3) = 0
                If Val(BD_RU(row1, 23)) = 0 And mo_dS = 8 Then GRt(row1, i - 2, 2) = 16
                If mo_dS = 12 Then GRt(row1, i - 2, 2) = 20
                If Val(BD_RU(row1, 23)) <> 0 And (mo_dS >= 8 And mo_dS < 12) Then GRt(row1, i - 2, 2) = 17
            End If
        End If
    End Sub

    Private Sub GRtemp(ByVal i As Integer)


    End Sub

    ''' <summary>
    ''' Copies GR into GRt for indices 0 to 30, days 0 to 31 and columns 1 to 3, replacing any
    ''' earlier podmena_Znath rewrites. Other columns and days of GRt are left as they were.
    ''' </summary>
    Private Sub GRtempZ() 'Восстановление графика 
        For t As Integer = 0 To 30
            For h As Integer = 0 To 31
                For jj As Integer = 1 To 3
                    GRt(t, h, jj) = GR(t, h, jj)
                Next
            Next

        Next
    End Sub

    ''' <summary>
    ''' Zeroes the same region of GRt that GRtempZ copies.
    ''' </summary>
    Private Sub GRtemp_NULL()
        For t As Integer = 0 To 30
            For h As Integer = 0 To 31
                For jj As Integer = 1 To 3
                    GRt(t, h, jj) = 0
                Next
            Next
        Next
    End Sub

    ''' <summary>
    ''' For every row from 1 to Int(BD_U(1, 13)) and every day of the month, counts worked days in
    ''' h1 straight from GR. A free two-day gap clears h1 while it is still 6 or less. Exceeding 6
    ''' sets SMNN to 1, shows a message naming the day and restarts the count.
    ''' </summary>
    Public Sub KZoT_Month2()
        'программа проверки смен на нарушение КЗоТ

        Dim d1, h1 As Integer
        Dim END_MONTH, j, i As Integer

        SMNN = 0
        If KZoff = 1 Then Exit Sub
        END_MONTH = Mod_Days_of_year.LearnMonth(intMonth)
        For i = 1 To Int(BD_U(1, 13))
            For j = 1 To END_MONTH

                ' A day adds to h1 in three cases: column 3 is 20 to 23 with column 1 at 0; column
                ' 1 is above 6 (not 50 or 51) with column 3 from 20 to 23; or column 1 is negative
                ' with column 3 above 19 and not 50 or 51.
                If GR(i, j, 3) > 19 And (GR(i, j, 3) < 24 And GR(i, j, 1) = 0) Then h1 = h1 + 1

                If ((GR(i, j, 1) > 6 And GR(i, j, 1) <> 50 And GR(i, j, 1) <> 51) And (GR(i, j, 3) > 19 And GR(i, j, 3) < 24)) And (GR(i, j, 3) <> 50 And GR(i, j, 3) <> 51) Then h1 = h1 + 1
                If ((GR(i, j, 1) < 0) And (GR(i, j, 3) > 19 And (GR(i, j, 3) <> 50 And GR(i, j, 3) <> 51))) Then h1 = h1 + 1

                ' Days up to END_MONTH - 2 can look two days ahead. A worked day counts itself,
                ' then a free gap at j + 1 and j + 2 clears h1 while it is 6 or less. A column 2
                ' from 15 to 20, followed by one free day and then a worked day, adds one more.
                If j <= END_MONTH - 2 Then
                    If (GR(i, j, 1) > 6 And GR(i, j, 1) <> 50 And GR(i, j, 1) <> 51 And GR(i, j, 3) = 0) Or GR(i, j, 1) = 54 Then
                        h1 = h1 + 1
                        If (GR(i, j, 1) > 6 And GR(i, j, 2) < 21 And GR(i, j, 2) > 14) Then
                            If ((GR(i, j + 1, 1) = 0 Or GR(i, j + 1, 1) > 49) And (GR(i, j + 1, 3) = 0 Or GR(i, j + 1, 3) > 49)) And ((GR(i, j + 2, 1) >= 7 And GR(i, j + 2, 1) < 50) And GR(i, j + 2, 2) > 0) Then
                                h1 = h1 + 1
                            End If
                        End If
                        If (GR(i, j + 1, 1) = 0 Or GR(i, j + 1, 1) > 49) And (GR(i, j + 1, 3) = 0 Or GR(i, j + 1, 3) > 49) And (GR(i, j + 2, 1) = 0 Or GR(i, j + 2, 1) > 49) And (GR(i, j + 2, 3) = 0 Or GR(i, j + 2, 3) > 49) Then
                            If h1 <= 6 Then
                                h1 = 0
                            End If
                        End If
                        If (GR(i, j, 1) > 6 And GR(i, j, 2) < 15) Then
                            If ((GR(i, j + 1, 1) = 0 Or GR(i, j + 1, 1) > 49) And (GR(i, j + 1, 3) = 0 Or GR(i, j + 1, 3) > 49) And (GR(i, j + 2, 1) >= 7 And GR(i, j + 2, 2) > 0)) Then
                                If h1 <= 6 Then
                                    h1 = 0
                                End If
                            End If
                        End If
                        If (GR(i, j, 1) > 6 And GR(i, j, 2) < 14) Then
                            If ((GR(i, j + 1, 1) = 0 Or GR(i, j + 1, 1) > 49) And (GR(i, j + 1, 3) = 0 Or GR(i, j + 1, 3) > 49) And (GR(i, j + 2, 1) >= 7 And GR(i, j + 2, 2) > 0)) Then
                                If h1 <= 6 Then
                                    h1 = 0
                                End If
                            End If
                        End If
                        If ((GR(i, j + 1, 1) = 0 Or GR(i, j + 1, 1) > 49) And (GR(i, j + 1, 3) = 0 Or GR(i, j + 1, 3) > 49) And (GR(i, j + 2, 1) = 0 Or GR(i, j + 2, 1) > 49) And (GR(i, j + 2, 3) > 19 Or GR(i, j + 2, 3) > 49)) Then
                            If h1 <= 6 Then
                                h1 = 0
                            End If
                        End If
                    End If

                    ' A night arrival of -6 or lower with column 3 at 0 counts, may clear h1 when
                    ' free days follow, and then always jumps to L2. Such days skip the
                    ' end-of-month tests below, which therefore see them only on day END_MONTH -
                    ' 1.
                    If GR(i, j, 1) <= -6 And GR(i, j, 3) = 0 Then
                        h1 = h1 + 1
                        If ((GR(i, j + 1, 1) = 0 Or GR(i, j + 1, 1) > 49) And (GR(i, j + 1, 3) = 0 Or GR(i, j + 1, 3) > 49) And (GR(i, j + 2, 1) > 6 Or GR(i, j + 2, 1) > 49 Or GR(i, j + 2, 1) = 0)) Then
                            If h1 <= 6 Then
                                h1 = 0
                            End If
                        End If
                        If (j <= END_MONTH - 2) Then
                            GoTo L2
                        End If
                    End If
                End If

                ' On day END_MONTH - 1, an arrival of -6 before a day whose column 3 is 0 or 24
                ' counts 1, and it clears h1 up to 7 when that next day is free. An arrival below
                ' -6 before a 24 adds 2.
                If (j <= END_MONTH - 1) Then
                    If (GR(i, j, 1) = -6 And GR(i, j, 3) = 0 And (GR(i, j + 1, 3) = 24 Or GR(i, j + 1, 3) = 0)) Then
                        h1 = h1 + 1
                        If ((GR(i, j + 1, 1) = 0 Or GR(i, j + 1, 1) > 49) And (GR(i, j + 1, 3) = 0 Or GR(i, j + 1, 3) > 49 Or GR(i, j + 1, 3) = 24)) Then
                            If h1 <= 7 Then
                                h1 = 0
                            End If
                        End If
                    End If


                    If (GR(i, j, 1) < -6 And GR(i, j, 3) = 0 And GR(i, j + 1, 3) = 24) Then
                        h1 = h1 + 2
                    End If
                End If

                ' The last two days have no two-day look-ahead, so they only add their own
                ' worked-day count. A night arrival on the last day with column 3 above 19 also
                ' counts.
                If (j <= END_MONTH And j > END_MONTH - 2) Then
                    'Проверка на переход
                    If GR(i, j, 1) > 6 And GR(i, j, 1) <> 50 And GR(i, j, 1) <> 51 And GR(i, j, 3) = 0 Then
                        h1 = h1 + 1
                    End If
                    If GR(i, j, 1) < 0 And GR(i, j, 3) = 0 Then
                        h1 = h1 + 1
                    End If
                End If
                If j = END_MONTH Then
                    If (GR(i, j, 1) < 0) And GR(i, j, 3) > 19 And GR(i, j, 3) <> 50 And GR(i, j, 3) <> 51 Then
                        h1 = h1 + 1
                    End If
                End If
L2:
                ' h1 runs across the row's days, so the message names the day on which the count
                ' first exceeds 6. h1 is cleared again at the end of each row.
                If h1 > 6 Then
                    SMNN = 1
                    MsgBox("Нарушено требование трудового кодекса (продолжительность рабочей недели) у " & BD_RU(i, 10) & "  " & BD_RU(i, 1) & "   возможно " & j & " числа." & vbCrLf & "Удалите смену неудовлетваряющую требованию.", MsgBoxStyle.Exclamation)
                    h1 = 0
                End If
            Next

            d1 = 0

            h1 = 0

        Next
    End Sub

    ''' <summary>
    ''' For every row, scans the days from END_MONTH down to 2 straight from GR. WD1 and SU count
    ''' worked neighbours, and CML and w2 check rest time unless BD_RU(i, 199) is non-zero.
    ''' Rest-time findings set SMN to 2 and counts above the limit set it to 1, and the final
    ''' summary also depends on SMNN, mSMN and TKb.
    ''' </summary>
    Public Sub KZoT_Month()
        ' Проверка смен на нарушение КЗоТ
        Dim WD1, SU, WDD, SUD As Integer
        Dim w2, CML, CIJK As Integer
        Dim CHotA, VSso, SRAB_Dn As Integer
        Dim END_MONTH, j, i As Integer

        ' SMN is cleared even when KZoff = 1 then ends the check without any summary.
        SMN = 0
        If KZoff = 1 Then Exit Sub

        END_MONTH = Mod_Days_of_year.LearnMonth(intMonth)
        For i = 1 To Int(BD_U(1, 13))
            ' WD1 and SU carry over from day to day and are cleared only by the break patterns
            ' below or at the end of each row.
            For j = END_MONTH To 2 Step -1

                If (j - 2 > 0) Then
                    If GR(i, j, 1) > 6 And (GR(i, j, 1) <> 50 And GR(i, j, 1) <> 51) Then
                        If ((GR(i, j - 1, 1) = 0 Or GR(i, j - 1, 1) > 49) And (GR(i, j - 1, 2) = 0 Or GR(i, j - 1, 2) > 49) And GR(i, j - 2, 2) > 14 And GR(i, j - 2, 2) < 50) Then
                            WD1 = WD1 + 1
                        End If
                    End If

                    ' Tests that look two days back add to WD1 only, while the neighbour tests
                    ' below add to both counters, so WD1 can run ahead of SU for the same stretch.
                    If (GR(i, j, 1) < 0 And GR(i, j - 1, 3) > 19 And GR(i, j - 1, 3) < 24) Then
                        If ((GR(i, j - 1, 1) = 0 Or GR(i, j - 1, 1) > 49) And GR(i, j - 2, 2) > 0) Then WD1 = WD1 + 1

                        If ((GR(i, j - 1, 1) = 0 Or GR(i, j - 1, 1) > 49) And (GR(i, j - 1, 2) = 0 Or GR(i, j - 1, 2) > 49) And GR(i, j - 2, 1) < -5) Then WD1 = WD1 + 1
                    End If

                    If (GR(i, j, 1) < 0 And GR(i, j - 1, 3) = 24) Then
                        If ((GR(i, j - 1, 1) = 0 Or GR(i, j - 1, 1) > 49) And GR(i, j - 2, 2) > 0) Then WD1 = WD1 + 1

                        If ((GR(i, j - 1, 1) = 0 Or GR(i, j - 1, 1) > 49) And (GR(i, j - 1, 2) = 0 Or GR(i, j - 1, 2) > 49) And GR(i, j - 2, 1) < -6) Then WD1 = WD1 + 1
                    End If
                End If

                If (j - 1 > 0) Then
                    If (GR(i, j - 1, 3) > 19 And GR(i, j - 1, 3) < 50) Then
                        If (GR(i, j - 1, 1) > 0 And GR(i, j - 1, 1) < 50 And GR(i, j - 1, 2) > 0) Then SU = SU + 1 : WD1 = WD1 + 1
                        If (GR(i, j - 1, 1) < 0) Then SU = SU + 1 : WD1 = WD1 + 1
                    End If

                    If (GR(i, j, 3) > 19 And GR(i, j, 3) < 50 And GR(i, j, 1) = 0) Then
                        If (GR(i, j - 1, 1) < 0) Then SU = SU + 1 : WD1 = WD1 + 1
                        If (GR(i, j - 1, 1) > 0 And GR(i, j - 1, 1) < 50) Then SU = SU + 1 : WD1 = WD1 + 1
                    End If

                    If GR(i, j, 1) > 6 And (GR(i, j, 1) <> 50 And GR(i, j, 1) <> 51) Then
                        If (GR(i, j - 1, 1) > 0 And GR(i, j - 1, 1) < 50 And (GR(i, j - 1, 2) > 0 And GR(i, j - 1, 2) < 50)) Then SU = SU + 1 : WD1 = WD1 + 1
                        If (GR(i, j - 1, 1) < 0) Then SU = SU + 1 : WD1 = WD1 + 1
                    End If
                End If

                ' A non-zero BD_RU(i, 199) skips the rest-time tests for that day, leaving CML and
                ' w2 untouched.
                If Val(BD_RU(i, 199)) <> 0 Then
                Else
                    If j = END_MONTH Then
                        If GR(i, j, 1) < 0 And GR(i, j - 1, 3) > 19 Then
                            If GR(i, j, 3) > 19 And GR(i, j, 3) < 50 Then
                                ' Same break-and-stretch rule as KZoT_Month_Rab, but computed on
                                ' GR, which carries no podmena_Znath rewrites: the stretch must
                                ' reach 12 hours and twice the break.
                                CHotA = 24 - GR(i, j - 1, 3)
                                VSso = CHotA + Math.Abs(GR(i, j, 1))
                                SRAB_Dn = GR(i, j, 3) - Math.Abs(GR(i, j, 1))
                                If SRAB_Dn < 12 Or SRAB_Dn < VSso * 2 Then CML = 1
                            End If
                        End If
                    End If

                    If j - 2 > 0 Then
                        If GR(i, j, 1) > 6 And (GR(i, j, 1) <> 50 And GR(i, j, 1) <> 51) Then
                            If GR(i, j - 1, 1) < -7 Then
                                CHotA = 24 - Math.Abs(GR(i, j - 1, 1))
                                VSso = 24 - GR(i, j - 2, 3) + Math.Abs(GR(i, j - 1, 1))
                                SRAB_Dn = GR(i, j, 1) + CHotA
                                If SRAB_Dn < 12 Or SRAB_Dn < VSso * 2 Then w2 = 1
                            End If
                        End If

                        If GR(i, j, 1) < 0 And GR(i, j - 1, 3) > 19 Then
                            If GR(i, j - 1, 1) < -5 Then
                                CHotA = 24 - GR(i, j - 2, 3)
                                VSso = CHotA + Math.Abs(GR(i, j - 1, 1))
                                SRAB_Dn = GR(i, j - 1, 3) - Math.Abs(GR(i, j - 1, 1))
                                If SRAB_Dn < 12 Or SRAB_Dn < VSso * 2 Then w2 = 2
                            End If
                        End If
                    End If

                    If j - 1 > 0 Then
                        If GR(i, j, 1) > 6 And (GR(i, j, 1) <> 50 And GR(i, j, 1) <> 51) Or GR(i, j, 1) = 54 Then
                            ' A previous-day column 2 of 54 also counts as a late shift when
                            ' BD_RU(i, 200) is 12. The test runs only while KZoffD is below 2.
                            If ((GR(i, j - 1, 2) > 16 And GR(i, j - 1, 2) < 50) Or (GR(i, j - 1, 2) = 54 And Val(BD_RU(i, 200)) = 12)) And KZoffD < 2 Then w2 = 1
                            If GR(i, j - 1, 1) < -8 Then
                                CHotA = 24 - Math.Abs(GR(i, j - 1, 1))
                                VSso = GR(i, j, 1) + CHotA
                                ' VSso here is the stretch, today's arrival plus 24 minus the
                                ' previous magnitude, and it is compared with twice that
                                ' magnitude. Arrival -9 and today's 8 give 23 against 18, which
                                ' passes.
                                If VSso < 12 Or VSso < Math.Abs(GR(i, j - 1, 1)) * 2 Then w2 = 1
                            End If
                        End If

                        If GR(i, j, 1) < 0 And GR(i, j - 1, 3) > 19 Then
                            If (GR(i, j - 1, 1) > 6 And GR(i, j - 1, 2) > 0 And GR(i, j - 1, 2) < 49) Then
                                CHotA = GR(i, j - 1, 2) - GR(i, j - 1, 1)
                                VSso = GR(i, j - 1, 3) - GR(i, j - 1, 2)
                                If VSso < 12 Or VSso < CHotA * 2 Then w2 = 2
                            End If

                            If GR(i, j - 1, 1) < -5 Then
                                CHotA = Math.Abs(GR(i, j - 1, 1))
                                VSso = GR(i, j - 1, 3) - CHotA
                                If VSso < 12 Or VSso < CHotA * 2 Then w2 = 2
                            End If
                        End If
                    End If
                End If

                If (j - 2 > 0) Then

                    If GR(i, j, 1) > 6 And (GR(i, j, 1) <> 50 And GR(i, j, 1) <> 51) Then

                        ' Break patterns before day j clear SU and WD1, so the rest of the
                        ' backward scan starts a fresh run. The clearing happens before this day's
                        ' own limit test.
                        If ((GR(i, j - 1, 1) = 0 Or GR(i, j - 1, 1) > 49) And (GR(i, j - 1, 2) = 0 Or GR(i, j - 1, 2) > 49) And (GR(i, j - 1, 3) = 0 Or GR(i, j - 1, 3) > 49) And ((GR(i, j - 2, 1) > -13 And GR(i, j - 2, 1) < 1) Or (GR(i, j - 2, 1) > 49))) Then
                            SU = 0
                            WD1 = 0
                        End If

                        If ((GR(i, j - 1, 1) = 0 Or GR(i, j - 1, 1) > 49) And (GR(i, j - 1, 2) = 0 Or GR(i, j - 1, 2) > 49) And (GR(i, j - 1, 3) = 0 Or GR(i, j - 1, 3) > 49) And (GR(i, j - 2, 1) > 0 And GR(i, j - 2, 1) < 50) And (GR(i, j - 2, 2) > 0 And GR(i, j - 2, 2) < 15)) Then
                            SU = 0
                            WD1 = 0
                        End If

                    End If

                    'Проверка на переход конца смены в выходной
                    If (GR(i, j, 1) < 0) And GR(i, j - 1, 3) > 23 Then

                        If ((GR(i, j - 1, 1) = 0 Or GR(i, j - 1, 1) > 49) And (GR(i, j - 1, 2) = 0 Or GR(i, j - 1, 2) > 49) And ((GR(i, j - 2, 1) > -7 And GR(i, j - 2, 1) < 1) Or (GR(i, j - 2, 1) > 49))) Then
                            SU = 0
                            WD1 = 0
                        End If
                    End If

                    If GR(i, j, 1) < 0 And (GR(i, j - 1, 3) < 24 And GR(i, j - 1, 3) > 19) Then

                        If ((GR(i, j - 1, 1) = 0 Or GR(i, j - 1, 1) > 49) And (GR(i, j - 1, 2) = 0 Or GR(i, j - 1, 2) > 49) And (GR(i, j - 2, 1) = 0 Or GR(i, j - 2, 1) > 49) And (GR(i, j - 2, 2) = 0 Or GR(i, j - 2, 2) > 49)) Then
                            SU = 0
                            WD1 = 0
                        End If

                    End If
                End If

                ' Day 2 is the last step, and a day 1 free in its first two columns also clears
                ' both counts.
                If j = 2 Then
                    If (GR(i, j - 1, 1) = 0 Or GR(i, j - 1, 1) > 49) And (GR(i, j - 1, 2) = 0 Or GR(i, j - 1, 2) > 49) Then
                        SU = 0
                        WD1 = 0
                    End If
                End If

                If w2 = 1 Then CIJK = j
                If w2 = 2 Then CIJK = j - 1

                ' The CML message and the clearing of CML happen only while KZoff2 is below 2. w2
                ' is cleared after its test whatever KZoff2 holds.
                If CML > 0 Then
                    If KZoff2 < 2 Then
                        SMN = 2
                        MsgBox("Нарушено требование трудового кодекса (продолжительность отдыха между сменами) у " & BD_RU(i, 9) & "  " & BD_RU(i, 1) & "   возможно " & j & " числа." & vbCrLf & "Удалите смену неудовлетваряющую требованию.", MsgBoxStyle.Exclamation)
                        CML = 0
                    End If
                End If

                If w2 > 0 Then
                    If KZoff2 < 2 Then
                        SMN = 2
                        MsgBox("Нарушено требование трудового кодекса (продолжительность отдыха между сменами) у  " & BD_RU(i, 9) & "  " & BD_RU(i, 1) & "   возможно " & CIJK & " числа." & vbCrLf & "Удалите смену неудовлетваряющую требованию.", MsgBoxStyle.Exclamation)
                    End If
                    w2 = 0
                End If

                ' The current day counts once more, so six counted neighbours reach 7 and report,
                ' naming day j + 5. The counts are not cleared here, so later days of the row
                ' report again until a break pattern clears them.
                SUD = SU + 1
                WDD = WD1 + 1
                If WDD > 6 Or SUD > 6 Then
                    SMN = 1
                    MsgBox("Нарушено требование трудового кодекса (продолжительность рабочей недели) у  " & BD_RU(i, 10) & "  " & BD_RU(i, 1) & "   возможно " & (j + 5) & " числа." & vbCrLf & "Удалите смену неудовлетваряющую требованию.", MsgBoxStyle.Exclamation)
                End If

            Next
            SU = 0

            WD1 = 0
        Next

        ' The summary reads SMNN as KZoT_Month2 left it, so the no-violation message reflects that
        ' scan only when KZoT_Month2 ran beforehand. The message needs mSMN at 0 and TKb at 1.
        If SMN = 0 And SMNN = 0 Then
            If mSMN = 0 And TKb = 1 Then MsgBox("Проверкой не обнаружено нарушений трудового кодекса" & vbCrLf & "Но окончательная проверка остается только за Вами.", MsgBoxStyle.Exclamation)
        Else
            If TKb = 1 Then MsgBox("Окончательная проверка остается за Вами." & vbCrLf & "Не забудте проверить переход с другого месяца.", MsgBoxStyle.Exclamation)
        End If
        ' An empty FD_NH column-0 entry for this year and month prompts for the missing monthly
        ' norm, which Rasthet would otherwise read as 0 for code 0.
        If FD_NH(Int(strYear) - 2019, intMonth, 0) = "" Then MsgBox("Для данного месяца не введена норма часа" & vbCrLf & "Перейдите на вкладку данные -> рабочий календарь -> норма часа и введите данные ", MsgBoxStyle.Exclamation)
    End Sub


End Module
