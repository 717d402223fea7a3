' Shades worksheet cells according to which TP codes the M_TP entries of each column point to, and
' provides helpers that split a Single into its whole and fractional parts. VIEW_WORD2 walks each
' column i from 1 to b, each row j from 1 to KOL and ten op slots. It turns each stored index into
' a zero-based TP row. It relies on xlSheet, KTP, KOL, rsm, ccsm, TP, KTP8 and iniG being set
' elsewhere in the form before it is called.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Private Sub VIEW_WORD2()

        Dim j As Integer
        Dim j1 As Double

        With xlSheet
            If KTP > 0 Then
                For i = 1 To b
                    For j = 1 To KOL
                        ' КТП-Интенсивные
                        For op = 1 To 10

                            ' Val of an empty or non-numeric entry gives 0, so p1 becomes -1 and
                            ' the slot is skipped.
                            p1 = VB.Val(M_TP(j, i, op, 1)) - 1
                            If p1 > -1 Then
                                If iniG(1024, 2) = "0" Then
                                    If TP(p1, 2) <> "" Then
                                        If TP(p1, 2) = "08.01.01" Or TP(p1, 2) = "08.01.04" Then
                                            ' The row KOL*rsm+ccsm+1 does not depend on j, so one
                                            ' match anywhere in column i colours the cell; column
                                            ' i maps to sheet column i+4.
                                            .Cells(KOL * rsm + ccsm + 1, i + 4).Interior.Color = Color.Silver
                                        End If
                                    End If
                                End If
                                If KTP > 1 Then
                                    For j1 = 1 To VB.Val(iniG(1024, 3))
                                        ' KTP8 values are used directly as TP rows, without the
                                        ' minus one applied to M_TP entries.
                                        If TP(p1, 2) = TP(VB.Val(KTP8(j1, 1)), 2) Then
                                            .Cells((KOL * rsm + ccsm) + j1 + 1, i + 4).Interior.Color = Color.Silver
                                            .Cells((KOL * rsm + ccsm) + j1 + 1, i + 4).Font.Size = 8
                                        End If
                                    Next
                                End If
                            End If
                        Next
                    Next
                Next
                ' Runs after the silver pass, so gray overwrites silver on the same cell when both
                ' code groups occur in a column.
                If iniG(1024, 2) = "0" Then
                    For i = 1 To b
                        .Cells(KOL * rsm + 1, i + 4).Font.Size = 8
                        For j = 1 To KOL
                            For op = 1 To 10
                                p1 = VB.Val(M_TP(j, i, op, 1)) - 1
                                If p1 > -1 Then
                                    If TP(p1, 2) <> "" Then
                                        If TP(p1, 2) = "08.01.08" Or TP(p1, 2) = "08.01.09" Then
                                            .Cells(KOL * rsm + ccsm + 1, i + 4).Interior.Color = Color.Gray
                                        End If
                                    End If
                                End If
                            Next
                        Next

                    Next

                End If
            End If
        End With
    End Sub

    Private Function CI(ByVal h As Single) As Object

        Dim c As Short
        Dim mpo As Decimal

        Try
            ' Option Strict Off turns the Single into text for Decimal.Parse. A parse failure, or
            ' a value outside Short range, leaves c at 0; 3.75 gives 3, -2.5 gives -3.
            mpo = Decimal.Parse(h)
            c = Convert.ToInt16(Math.Floor(mpo))
        Catch ex As Exception
        End Try
        CI = c

    End Function
    Private Function CI2(ByVal h As Single) As Object

        Dim c As Short
        Dim mpo As Decimal
        Dim DRO As Single

        Try
            mpo = Decimal.Parse(h)
            c = Convert.ToInt16(Math.Floor(mpo))

            ' 3.75 gives 0.75 and -2.5 gives 0.5, since Floor rounds down. If ToInt16 throws
            ' first, DRO stays 0.
            DRO = mpo - Math.Floor(mpo)
        Catch ex As Exception
        End Try
        CI2 = DRO
    End Function
End Class
