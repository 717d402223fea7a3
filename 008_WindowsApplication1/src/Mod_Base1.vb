' Holds the program's shared state as public module fields: a constant, counters, colors, paths
' and many large String, Short and Single arrays that any form can read and write directly, with
' nothing guarding the order of access. It also declares the Win32 calls used across the program:
' mouse capture release, keyboard state, a message box that closes itself after a timeout, and
' SendMessage. KeysWentDown turns key states polled by a timer into one-shot shortcut events.
' dictS rewrites a string by looking up six specific Cyrillic capital letters in dict.
Imports Microsoft.VisualBasic
Imports System
Imports System.Collections.Generic

Module Mod_Base1

    Public Const vPr As String = "9.22"
    Public vFG As String

    Public oPtp As Short
    Public oPtpT As Short
    Public oPtpG As Short
    Public oPtpTG As Short
    Public LeavePrint As Int16 = 0

    ''' <summary>
    ''' A VB bound is the highest index, so (6) gives seven elements, 0 to 6, and (100) gives 101;
    ''' every array in this module follows that rule.
    ''' </summary>
    Public MET_T1(6) As Short
    Public MET_Tb(100) As String
    Public MET_T(6) As String
    Public serviceCod1 As String = ""
    Public serviceCod2 As String = ""
    Public serviceCod3 As String = ""
    Public Declare Function ReleaseCapture Lib "user32" () As Boolean
    ''' <summary>
    ''' Sending WM_NCLBUTTONDOWN with HT_CAPTION after ReleaseCapture makes Windows treat a mouse
    ''' press as a press on the title bar.
    ''' </summary>
    Public Const WM_NCLBUTTONDOWN As Integer = &HA1
    Public Const HT_CAPTION As Integer = &H2
    ''' <summary>
    ''' The API fills 256 bytes starting at the referenced byte, so the caller must pass the first
    ''' element of a Byte array of at least 256 entries.
    ''' </summary>
    Public Declare Function GetKeyboardState Lib "user32" (ByRef pbKeyState As Byte) As Integer
    ''' <summary>
    ''' True once when Ctrl and a key, as their GetAsyncKeyState results (the high bit set while a key
    ''' is down), go down together while form f is active. down keeps the pair's state between the
    ''' polling timer's ticks, so holding the keys fires a shortcut only once.
    ''' </summary>
    Public Function KeysWentDown(f As Form, ctrlState As Short, keyState As Short, ByRef down As Boolean) As Boolean
        ' Worked trace with down starting False: on the first tick with both keys held, was=False
        ' and down=True, so it returns True; on the next tick still held, was=True, so it returns
        ' False; releasing either key resets down to False.
        Dim was As Boolean = down
        ' A Short from GetAsyncKeyState is negative exactly when its high bit is set, meaning the
        ' key is down; other forms being active also clears down.
        down = Form.ActiveForm Is f AndAlso ctrlState < 0 AndAlso keyState < 0
        Return down And Not was
    End Function
    ''' <summary>
    ''' This Declare has no Auto or Unicode, so strings are marshalled as ANSI. The timeout is in
    ''' milliseconds. The texts are passed in only (LPStr): Mono copies a plain ByVal String of a
    ''' Declare back after the call and fails on Cyrillic text.
    ''' </summary>
    Public Declare Function MessageBoxTimeOut Lib "user32" Alias "MessageBoxTimeoutA" (ByVal hWnd As Integer, <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.LPStr)> ByVal lpText As String, <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.LPStr)> ByVal lpCaption As String, ByVal uType As MsgBoxStyle, ByVal wLanguageId As Integer, ByVal dwMilliseconds As Integer) As Integer
    ''' <summary>
    ''' Two overloads exist; the compiler picks this one when hWnd is an IntPtr and the ANSI one
    ''' below when it is an Integer.
    ''' </summary>
    Public Declare Auto Function SendMessage Lib "user32.dll" (ByVal hWnd As IntPtr, ByVal msg As Integer, ByVal wParam As Integer, ByVal lParam As Integer) As Integer
    Public Declare Function SendMessage Lib "user32" Alias "SendMessageA" (ByVal hwnd As Integer, ByVal wMsg As Integer, ByVal wParam As Integer, ByVal lParam As Integer) As Integer

    Public log(50) As String
    ''' <summary>
    ''' Only the names with parentheses are arrays; each distR* is 3 by 51 Strings.
    ''' </summary>
    Public distRu(2, 50), distRa(2, 50), distRr(2, 50), distRk(2, 50), distR3(2, 50), distR4(2, 50), distR5(2, 50) As String

    Public AUTO_SM, T_G_P As String
    Public colorWT As Drawing.Color
    Public colorBcC, colorMChac, colorWw, colorPS, colorPS2, colorMF, colorMB, colorIND As Drawing.Color
    Public FO, PO, Debil, Debil24, UHK, SHx, SSx, TIi As String
    Public CIi As Short
    Public SKLZ(10, 12, 4) As String
    Public pOKs1s As Short

    Public FD_vPr, FD_vPr1, FD_vPr2, FD_vPr3, FD_vPr4, FD_vPr5, FD_vPr6, FD_vPr7, FD_vPr8, FD_vPr9 As String
    Public vFind, oFind, nFind, MS0, MS1 As Short
    Public FD_KOL2, FD_KOL0 As Short
    Public FD(20) As String
    Public FD_NH(10, 12, 2), T_NH(10, 12, 2) As String
    Public pb1 As Short
    Public pPL As Short
    Public lra As Short
    Public winFind As Short
    Public sFind, fFind As String

    Public SM0, SM1, SM2, SM3, SM4, SM5, SMN, mo_dS, SMNN, mSMN As Single
    Public FD_NaS, FD_KC, FD_KP, FD_ND, T_NaS, T_KC, T_KP, T_ND, FD_Boss, FD_As1, FD_As2, T_Boss, T_As1, T_As2, FD_TUL, FD_Ing, FD_IDoc, T_TUL, T_Ing, T_IDoc, FD_NBr, FD_NaB, FD_NaU, FD_NoU, FD_Kol, T_NBr, T_NaB, T_NaU, T_NoU, T_Kol As String
    ''' <summary>
    ''' clipS is a single String, not an array, because the bounds apply only to the names that
    ''' carry them.
    ''' </summary>
    Public BD_U(30, 300), T_U(30, 300), BD_RU(30, 300), T_RU(30, 300), clipS As String
    Public strYear, strDay, strMonth As String
    Public intYear As UShort
    Public intDay, iDay As UShort
    Public intMonth As UShort
    Public iChoice, iE_Z As Short
    Public GR(30, 50, 10) As Single
    ''' <summary>
    ''' Each of the four arrays holds 31*33*11*33 = 371,349 String slots. FPathZ is a plain String,
    ''' set by assProga from the command line.
    ''' </summary>
    Public M_TP(30, 32, 10, 32), tM_TP(30, 32, 10, 32), t2M_TP(30, 32, 10, 32), mtpT(30, 32, 10, 32), FPathZ As String
    Public clipGR(30, 30, 50, 10) As Single
    ''' <summary>
    ''' 31*31*33*11*33 = 11,511,819 String slots, allocated with the module.
    ''' </summary>
    Public clipM_TP(30, 30, 32, 10, 32) As String
    Public TP(1024, 32), tpTXT_(1024, 3) As String
    Public mtp1, mtp2, mtp3, mtp4, mtp5 As Short
    Public iICO, iVID, iVID2 As Short
    Public NamePath, KZstring, KZstring2 As String
    Public KZoff, KZoff2, KZoffD As Short
    Public zGR, avTP, avTP1, ERRzGR As Short
    Public TcGR As Short
    Public Oth(30) As String
    Public OthTU(30, 10) As String
    Private NUL As String
    Public MET_T2 As Short
    Public MET_Tb1 As String
    Public MET_Tb2 As String
    ''' <summary>
    ''' Each array holds 11*13*1025*33 = 4,836,975 String slots.
    ''' </summary>
    Public Y_TP(10, 12, 1024, 32), tY_TP(10, 12, 1024, 32) As String
    Public yTPTmp(40, 10, 1024), t_yTPTmp(40, 10, 1024) As Short
    Public RUTPTmp(40, 10), tRUTPTmp(40, 10) As String
    Public clipTP As Short = 0
    Public LRK(30) As Short
    Public iniG(1024, 3), tiniG(1024, 3), iniB(10), clipStr(30) As String
    Public BD_UU(1000), tBD_UU(1000) As String
    Public PrtE As Short
    Public NameTemplate As String
    Public NameGR As String
    Public NameFiGr As String
    Public NameFiTmp As String
    Public NameTP, NameFiGrT, NameFiGrC As String
    Public TxtInfo, txtRJ, OaRJ, YtpP, gtP, NameMe As String
    Public PrBar As Short
    Public Ncol As Integer
    Public Kcol As Integer
    Public Nrow As Integer
    Public Krow As Integer
    Public rowK, rowN, colK, rowIm, colIm As Short
    Public srow, scol, scol1, colV1, rowV1 As Short
    Public col, row, col1, row1, S, col2, row2, col3, row3, col4, row4, colN As Short
    Public colM, colM1, colM2, colM1p, colM2p, colR1, colR2 As Short
    Public rowFIND, colFIND, NumFIND, colorMet, TKb As Short
    Public dbs(100), sdb(100, 100) As String
    Public NFicon As String
    Public YY, Tstate, Trab, Cstate, Nstate As Integer
    Public Y_km_tr(10, 12, 31) As String
    ''' <summary>
    ''' The dictionary starts empty, so dictS needs the letter keys to be added before it is called.
    ''' </summary>
    Public dict As Dictionary(Of String, String) = New Dictionary(Of String, String)
    Public Us1, Us2, UsP, UsP1 As String
    Public ERRMsgBox As Short
    Public nScrolRow, nScrolRowWork, sog As Integer
    Public sog1 As String
    Public chkTP As Short
    Public setOB, setTAB, setPBD As Integer
    Public OB199 As Single
    Public pathDB As String
    Public chTmp, chBYTP As Short
    Public newOFold As Int16
    Public winOKNO As Int16

    ''' <summary>
    ''' With no As clause, the result is typed Object. Any character other than the six letters is
    ''' dropped. For example, "ТZА" yields dict("Т") followed by dict("А"). A letter whose key is
    ''' missing from dict throws KeyNotFoundException.
    ''' </summary>
    Public Function dictS(ByVal diSA As String)
        Dim b As String = ""
        Dim j As Integer
        Dim chArray As Char() = Nothing  'Массив букв

        ' In VB, a Nothing string compares equal to "", so both Nothing and "" return "".
        If diSA = "" Then Return b

        chArray = diSA.ToCharArray() 'Cоздаём массив букв из строки

        For j = 0 To chArray.Length - 1
            If "Т" = chArray(j) Then
                b = b + dict("Т").ToString
            End If
            If "А" = chArray(j) Then
                b = b + dict("А").ToString
            End If
            If "К" = chArray(j) Then
                b = b + dict("К").ToString
            End If
            If "В" = chArray(j) Then
                b = b + dict("В").ToString
            End If
            If "П" = chArray(j) Then
                b = b + dict("П").ToString
            End If
            If "О" = chArray(j) Then
                b = b + dict("О").ToString
            End If

        Next j

        Return b
    End Function
End Module
