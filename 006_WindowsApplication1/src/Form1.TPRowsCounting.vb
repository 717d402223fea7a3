' Builds an Excel table on xlSheet from the form-level arrays M_TP, TP and tpTXT_, one row per
' matched entry for each PS from 1 to b, and computes the row count KOL_TP. VIEW_WORD_TP places
' its closing border and signature footer at rows KOL_TP and KOL_TP + 2, so KOL_TP must already be
' set, as KOL_VO_TP or KOL_VO_TP2 does. Pars removes duplicates from the semicolon lists in TP_2,
' the array that KOL_VO_TP2 marks. Codes from M_TP column 6 become two-character labels the same
' way in VIEW_WORD_TP and Pars.
Imports System.Windows.Forms.VisualStyles.VisualStyleElement
Imports System.Resources
Imports System.IO.File

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Private sub VIEW_WORD_TP()

        Dim PS As Integer
        Dim Pp As Integer
        Dim ka As Integer
        Dim Ppp As Integer
        Dim vc As String = ""
        ' NGRI shifts data rows down by 2. Because ktpr starts at 1 and is incremented before each
        ' write, the first entry lands on row 4.
        Dim NGRI As Int16 = 2
        Dim s2 As String

        Try
            Pp = 0
            ' Adds the count of filled TP rows (indices 0 to 1024) to r200, which bounds the row
            ' numbers matched below.
            Do
                If TP(Pp, 1) <> "" Then r200 = r200 + 1

                Pp = Pp + 1
            Loop While Pp <= 1024

            ktpr = 1
            For PS = 1 To b
                For i1 = 1 To 8

                    xlSheet.Cells(ktpr + NGRI, i1).Borders(4).ThemeColor = 2
                    xlSheet.Cells(ktpr + NGRI, i1).Borders(4).LineStyle = 9

                Next i1
                For ka = 1 To KOL
                    For Pp = 1 To 10
                        ' M_TP column 1 holds a 1-based TP row number. An entry is written only if
                        ' it lies in 1..r200, and at most once. TP and tpTXT_ are zero-based,
                        ' hence Ppp - 1.
                        For Ppp = 1 To r200
                            If Val(M_TP(ka, PS, Pp, 1)) = Ppp Then
                                KTP = 1
                                ktpr = ktpr + 1
                            End If
                            ' KTP is set to 1 above and never reset here, so this test repeats the
                            ' previous one.
                            If Val(M_TP(ka, PS, Pp, 1)) = Ppp And KTP = 1 Then
                                ' If column 8 is non-zero, neither branch runs and vc keeps the
                                ' value from the previously written row.
                                If Val(M_TP(ka, PS, Pp, 7)) = 0 And Val(M_TP(ka, PS, Pp, 8)) = 0 Then
                                    vc = BD_RU(ka, 1)
                                End If
                                If Val(M_TP(ka, PS, Pp, 7)) <> 0 And Val(M_TP(ka, PS, Pp, 8)) = 0 Then
                                    vc = BD_RU(Val(M_TP(ka, PS, Pp, 7)), 1)
                                End If

                                With xlSheet
                                    ' Trim drops the leading space Str gives positive numbers. For
                                    ' example, PS = 5 and strMonth = "3" give "5.Mar" under an
                                    ' English culture.
                                    .Cells(ktpr + NGRI, 1) = Trim(Str(PS) + "." + MonthName(Val(strMonth), True))
                                    .Cells(ktpr + NGRI, 2) = Trim(TP(Ppp - 1, 2))

                                    If tpTXT_(Ppp - 1, 0) <> "" Then
                                        ts = Trim(tpTXT_(Ppp - 1, 0))
                                        .Cells(ktpr + NGRI, 3) = ts
                                    Else
                                        ts = ""
                                        .Cells(ktpr + NGRI, 3) = Trim(TP(Ppp - 1, 3))
                                    End If
                                    .Cells(ktpr + NGRI, 4) = Trim(TP(Ppp - 1, 4))

                                    ' Code 31 takes its label from FD_NaU, and any other code
                                    ' indexes RUTPTmp column 2. Pars maps codes the same way when
                                    ' o = 6.
                                    If Val(M_TP(ka, PS, Pp, 6)) = 31 Then
                                        s2 = Microsoft.VisualBasic.Left(FD_NaU, 2)
                                    Else
                                        s2 = Microsoft.VisualBasic.Left(RUTPTmp(Val(M_TP(ka, PS, Pp, 6)), 2), 2)
                                    End If
                                    .Cells(ktpr + NGRI, 5) = Trim(s2)
                                    .Cells(ktpr + NGRI, 6) = Trim(TP(Ppp - 1, 5) + " - " + M_TP(ka, PS, Pp, 2))
                                    .Cells(ktpr + NGRI, 7) = Trim(vc)

                                    ' Frames all eight cells of the row with borders 1 to 4,
                                    ' including column 8, which receives no text.
                                    For i1 = 1 To 8

                                        .Cells(ktpr + NGRI, i1).Borders(3).ThemeColor = 7
                                        .Cells(ktpr + NGRI, i1).Borders(3).LineStyle = 1
                                        .Cells(ktpr + NGRI, i1).Borders(2).ThemeColor = 7
                                        .Cells(ktpr + NGRI, i1).Borders(2).LineStyle = 1
                                        .Cells(ktpr + NGRI, i1).Borders(1).ThemeColor = 7
                                        .Cells(ktpr + NGRI, i1).Borders(1).LineStyle = 1
                                        .Cells(ktpr + NGRI, i1).Borders(4).ThemeColor = 7
                                        .Cells(ktpr + NGRI, i1).Borders(4).LineStyle = 1
                                    Next i1
                                End With
                            End If

                        Next Ppp
                    Next Pp
                Next ka
            Next PS
            With xlSheet
                For i3 = 1 To 8
                    ' Row KOL_TP is the last data row only when KOL_TP equals the entry count plus
                    ' 3 and every counted entry was written.
                    .Cells(KOL_TP, i3).Borders(4).ThemeColor = 2
                    .Cells(KOL_TP, i3).Borders(4).LineStyle = 9
                Next i3
                If Val(RUTPTmp(40, 1)) = 1 Then
                    .Columns(5).Delete()
                End If

                ' The footer sits one blank row below the table and is merged across A to H,
                ' holding the signature line.
                .Range("A" + CStr(KOL_TP + 2) + ":" + "H" + CStr(KOL_TP + 2)).MergeCells = True
                .Cells(KOL_TP + 2, 1).Font.Bold = True
                .Cells(KOL_TP + 2, 1).Font.Size = 12
                .Cells(KOL_TP + 2, 1) = "Составил:" + BD_RU(1, 10) + " _________ " + BD_RU(1, 1) + "                         Проверил:ШЧИТ _______" + FD_Ing

            End With
        Catch ex As Exception
            ' Shows the loop positions with the message to locate the failing entry, then rethrows
            ' to the caller.
            MessageBox.Show(ex.Message + vbCr + vbCr + Str(ka) + vbCr + Str(ktpr) + vbCr + Str(Ppp))
            Throw
        End Try
    End Sub
    Private sub KOL_VO_TP()
        ' ktp6 is not reset here, so counting continues from its prior value. The + 3 matches the
        ' row offset used in VIEW_WORD_TP.
        KOL_TP = 0
        Dim ka As Integer

        For PS = 1 To b
            For ka = 1 To KOL
                For i22 = 1 To 10
                    ' Counts every non-empty slot, duplicates included.
                    If M_TP(ka, PS, i22, 1) <> "" Then ktp6 = ktp6 + 1
                Next i22
            Next ka
        Next PS
        KOL_TP = ktp6 + 3
    End Sub

    Private sub KOL_VO_TP2()
        KOL_TP = 0
        Dim ka As Integer

        For PS = 1 To b
            For ka = 1 To KOL
                For i22 = 1 To 10
                    ' Marks each TP row number referenced in group PS. Repeats collapse into one
                    ' mark and numbers outside 1 to 1024 are dropped, so entries 5, 5 and 7 count
                    ' as 2.
                    For i66 = 1 To 1024
                        If Val(M_TP(ka, PS, i22, 1)) = i66 Then
                            TP_2(PS, i66, 1) = "1"
                        End If
                    Next i66
                Next i22
            Next ka
        Next PS

        ' Marks left in TP_2 by earlier calls are counted too.
        For PS = 1 To b
            For i66 = 1 To 1024
                If TP_2(PS, i66, 1) = "1" Then ktp6 = ktp6 + 1

            Next i66
        Next PS

        KOL_TP = ktp6 + 3
    End Sub

    ''' <summary>
    ''' Removes duplicate trimmed items from TP_2(d, t, o), keeping first-seen order. It rejoins
    ''' them with line feeds for o = 2 or 6 and "; " for o = 3. Any other o leaves the cell
    ''' unchanged.
    ''' </summary>
    Private Sub Pars(ByVal d As Integer, ByVal t As Integer, ByVal o As Integer)
        Dim Tex_Strok As String = TP_2(d, t, o)
        Dim Tx As String
        Dim items As String() = Tex_Strok.Split(";")
        Dim itemList = New List(Of String)
        For i = 0 To items.Length - 1
            items(i) = Trim(items(i))
        Next i
        For Each item In items
            If Not itemList.Contains(item) Then
                itemList.Add(item)
            End If
        Next item
        Dim items_ As String() = itemList.ToArray
        If o = 6 Then
            For i = 0 To items_.Count - 1
                If Val(items_(i)) = 31 Then
                    items_(i) = Microsoft.VisualBasic.Left(FD_NaU, 2)
                Else
                    items_(i) = Microsoft.VisualBasic.Left(RUTPTmp(Val(items_(i)), 2), 2)
                End If
            Next i

        End If

        If o = 2 Then TP_2(d, t, o) = Join(items_, vbLf)
        If o = 3 Then TP_2(d, t, o) = Join(items_, "; ")
        If o = 6 Then TP_2(d, t, o) = Join(items_, vbLf)
        ' A trailing ";" leaves an empty last item, so "A;B;" with o = 2 becomes "A", vbLf, "B",
        ' vbLf. Trim removes only spaces, so Left is what cuts that final vbLf.
        Tx = Microsoft.VisualBasic.Right(TP_2(d, t, o), 1)
        If Tx = vbLf Then
            TP_2(d, t, o) = Microsoft.VisualBasic.Left(Trim(TP_2(d, t, o)), Len(Trim(TP_2(d, t, o))) - 1)
        End If

    End Sub

End Class
