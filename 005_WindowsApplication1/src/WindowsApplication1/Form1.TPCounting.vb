' Counts the filled tariff slots of M_TP and tidies multi-valued TP_2 cells, sharing M_TP, TP_2
' and KOL_TP with the rest of the form. Each counter stores its count plus 3 in KOL_TP. KOL_VO_TP2
' first sets flags in TP_2 and then counts those flags. Pars rewrites one TP_2 cell in place.
Imports excel = Microsoft.Office.Interop.Excel
Imports System.Runtime.InteropServices

Namespace WindowsApplication1
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    'количество тарифов по должностям
    'матрица тарифов станов по дням по сменно по должностям

    Private Sub KOL_VO_TP()
        KOL_TP = 0
        'For Пересчет и формирование количества тарифов
        For i As Integer = 1 To b
            ' Every non-empty slot counts, so the same tariff in two slots counts twice; the count
            ' is added onto ktp6's current value.
            For j As Integer = 1 To KOL
                For k As Integer = 1 To 10
                    If M_TP(j, i, k, 1) <> "" Then ktp6 = ktp6 + 1
                Next k
            Next j
        Next i
        KOL_TP = ktp6 + 3
    End Sub

    Private Sub KOL_VO_TP2()
        KOL_TP = 0
        'For Пересчет и формирование количества тарифов
        For i As Integer = 1 To b
            For j As Integer = 1 To KOL
                For k As Integer = 1 To 10
                    ' Val reads the leading number, and an empty slot gives 0, outside 1..1024, so
                    ' it sets no flag.
                    For n As Integer = 1 To 1024
                        If Val(M_TP(j, i, k, 1)) = n Then TP_2(i, n, 1) = "1"
                    Next n
                Next k
            Next j
        Next i

        ' Counts distinct tariff numbers for each second index: slots "5", "5" and "7" set two
        ' flags and add 2, where KOL_VO_TP would add 3.
        For i As Integer = 1 To b
            For n As Integer = 1 To 1024
                If TP_2(i, n, 1) = "1" Then ktp6 = ktp6 + 1
            Next n
        Next i
        KOL_TP = ktp6 + 3
    End Sub

    Private Sub Pars(ByVal d As Integer, ByVal t As Integer, ByVal o As Integer)
        Dim ss As String = TP_2(d, t, o)
        ' Splits on ";" and trims, then keeps each word once in first-seen order; "3; 5;3" becomes
        ' 3, 5.
        Dim sr() As String = ss.Split(CType(";", Char))
        Dim sp1 As List(Of String) = New List(Of String)
        For i As Integer = 0 To sr.Length - 1
            sr(i) = Trim(sr(i))
        Next
        For Each word As String In sr
            If Not sp1.Contains(word) Then
                sp1.Add(word)
            End If
        Next
        Dim arrayNoDuplicates = sp1.ToArray()

        ' Only for o = 6 each number becomes a two-character code: 31 takes FD_NaU's first two
        ' characters, any other n takes those of RUTPTmp(n, 2).
        If o = 6 Then
            For kk As Integer = 0 To arrayNoDuplicates.Count - 1
                If Val(arrayNoDuplicates(kk)) = 31 Then
                    arrayNoDuplicates(kk) = Microsoft.VisualBasic.Left(FD_NaU, 2) 'нц в только двузначное число
                Else
                    arrayNoDuplicates(kk) = Microsoft.VisualBasic.Left(RUTPTmp(Val(arrayNoDuplicates(kk)), 2), 2) 'исп. RU из кор-ки по Us8_TP
                End If
            Next
        End If
        If o = 2 Then TP_2(d, t, o) = String.Join(Chr(10), arrayNoDuplicates)
        If o = 3 Then TP_2(d, t, o) = String.Join("; ", arrayNoDuplicates)
        If o = 6 Then TP_2(d, t, o) = String.Join(Chr(10), arrayNoDuplicates)
        ' A trailing ";" leaves an empty last word, so "3;5;" joined with line feeds ends in
        ' Chr(10), which is cut off, giving 3, line feed, 5.
        Dim syvol2 As String = Microsoft.VisualBasic.Right(TP_2(d, t, o), 1)
        If syvol2 = Chr(10) Then
            TP_2(d, t, o) = Microsoft.VisualBasic.Left(Trim(TP_2(d, t, o)), Microsoft.VisualBasic.Len(Trim(TP_2(d, t, o))) - 1)
        End If
    End Sub

    Private Sub KOL_VO_TP_RL()
        ' Only row rk is counted, and ktp8 is reset first; e.g. 2 filled slots give KOL_TP = 5.
        ktp8 = 0
        KOL_TP = 0
        'For Пересчет и формирование количества тарифов
        For i As Integer = 1 To b
            For k As Integer = 1 To 10
                If M_TP(rk, i, k, 1) <> "" Then ktp8 = ktp8 + 1
            Next k
        Next i
        KOL_TP = ktp8 + 3
    End Sub

End Class

End Namespace
