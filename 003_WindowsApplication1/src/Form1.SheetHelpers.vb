' Helpers for the month sheet and its lists, sharing form fields rather than parameters. Pars
' tidies one TP_2 entry in place, WeekEndDays colours a day's header cell in xlSheet and sets
' iDay, CHET_NOCHET5 sets chet from ch, and OB returns its result through OB199.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Private Sub Pars(ByVal d As Integer, ByVal t As Integer, ByVal o As Integer)
        Dim tt As String
        Dim x() As String = TP_2(d, t, o).Split(";"c)
        Dim dist = New List(Of String)()
        Dim ii As Integer
        For ii = 0 To x.Length - 1
            x(ii) = Trim(x(ii))
        Next
        Dim d1xy() As String = x
        Dim d3xy As String
        ' Removes duplicates while keeping first-seen order, e.g. "5; 3;5" becomes "5", "3".
        For Each d3xy In d1xy
            If Not dist.Contains(d3xy) Then
                dist.Add(d3xy)
            End If
        Next
        Dim array As String() = dist.ToArray()


        If o = 6 Then
            For k = 0 To array.Count - 1
                ' Entries are read as numeric codes; Val gives 0 for text. Code 31 takes its first
                ' two characters from FD_NaU, and any other code from RUTPTmp(code, 2).
                If Val(array(k)) = 31 Then
                    array(k) = Strings.Left(FD_NaU, 2)
                Else
                    array(k) = Strings.Left(RUTPTmp(CInt(Val(array(k))), 2), 2)
                End If
            Next
        End If

        ' Only o values 2, 3 and 6 rewrite the cell.
        If o = 2 Then TP_2(d, t, o) = Join(array, vbLf)
        If o = 3 Then TP_2(d, t, o) = Join(array, "; ")
        If o = 6 Then TP_2(d, t, o) = Join(array, vbLf)
        tt = Strings.Right(TP_2(d, t, o), 1)
        ' Drops a trailing line feed left by the join.
        If tt = vbLf Then
            TP_2(d, t, o) = Strings.Left(Trim(TP_2(d, t, o)), Len(Trim(TP_2(d, t, o))) - 1)
        End If
    End Sub

    '------Процедура раскраски выходных дней и праздников
    Private Sub WeekEndDays(ByVal d As Integer)
        Dim i As Integer
        ' Days past the month's length leave the sheet untouched.
        If d > LearnMonth(CInt(Val(strMonth))) Then Exit Sub
        With xlSheet
            ' Day d goes in column d + 4 of row 1, so day 1 is column 5.
            iDay = d + 4
            If LearnDay(d) = 6 Or LearnDay(d) = 7 Then
                If LearnDay(d) = 7 Then
                    .Cells(1, iDay).Interior.Color = Color.Orange
                    .Cells(1, iDay).Font.bold = True
                Else
                    .Cells(1, iDay).Interior.Color = Color.Orange
                End If
            Else
                .Cells(1, iDay).Interior.Color = Color.White
            End If
            ' The holiday code is checked after the weekday colour, so a match overrides it. A
            ' bold font set for day 7 is not reset.
            i = HolMonth(d)
            If i > 10 And i < 20 Then
                .Cells(1, iDay).Interior.Color = Color.White
            End If
            If i = 4 Then
                .Cells(1, iDay).Interior.Color = Color.Orange
            End If
            If i = 3 Then
                .Cells(1, iDay).Interior.Color = Color.Orange
            End If
            If i = 2 Or (i > 20 And i < 30) Then
                .Cells(1, iDay).Interior.Color = Color.LightYellow
            End If
            If i = 1 Then
                .Cells(1, iDay).Interior.Color = Color.Red
                .Cells(1, iDay).Font.Color = Color.Gold
                .Cells(1, iDay).Font.bold = True

            End If
        End With
    End Sub

    'Процедура определения четный-нечетный
    Private Sub CHET_NOCHET5()
        ' Twice the half of ch, rounded down, equals ch only when ch is even. For ch = 7 it gives
        ' 6, so chet = 1.
        If ch = Int(ch / 2) + Int(ch / 2) Then
            chet = 2
        Else
            chet = 1
        End If
    End Sub
    Public Function OB(ByVal o As Int16) As Single
        ' A code outside 0 to 6 leaves OB199 unchanged and returns its previous value.
        If o = 0 Then OB199 = 0
        If o = 1 Then OB199 = 0.5
        If o = 2 Then OB199 = 0.6
        If o = 3 Then OB199 = 0.7
        If o = 4 Then OB199 = 0.8
        If o = 5 Then OB199 = 0.9
        If o = 6 Then OB199 = 1
        Return OB199
    End Function

End Class
