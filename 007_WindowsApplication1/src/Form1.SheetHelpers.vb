' Helpers on the form that tidy the code lists held in TP_2 and colour a month worksheet. Pars
' rewrites one TP_2 entry in place, and WeekEndDays paints one day cell from its weekday and
' HolMonth code. OB and OB22 turn small codes into values through the shared fields OB199 and OB2.
Imports System
Imports System.IO.IsolatedStorage
Imports System.IO.StringWriter
Imports System.Xml.XPath
Imports System.Xml.Serialization
Imports System.Drawing
Imports System.Drawing.Color
Imports System.Windows.Forms
Imports Microsoft.VisualBasic
Imports System.Security.Cryptography

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Splits TP_2(d, t, o) on ';', trims each code and drops repeats, then rejoins the codes for o
    ''' = 2, 3 or 6. For example, "a; b ;a" with o = 3 becomes "a; b". Any other o leaves the entry
    ''' unchanged.
    ''' </summary>
    Private Sub Pars(d As Integer, t As Integer, o As Integer)
        Dim S As String
        S = TP_2(d, t, o)

        Dim Delims As Char() = New Char(0) {";"c}
        Dim codes() As String

        codes = S.Split(Delims)
        Dim unique As List(Of String) = New List(Of String)()
        Dim r As String

        For i As Integer = 0 To codes.Length - 1
            codes(i) = Trim(codes(i))
        Next i

        ' Keeps the first occurrence of each code and keeps the codes in their original order.
        For Each r In codes
            If Not unique.Contains(r) Then unique.Add(r)
        Next

        Dim s1() As String = unique.ToArray

        If o = 6 Then
            For i As Integer = 0 To s1.Count - 1
                ' Val gives 0 for non-numeric text. Code 31 takes its text from BD_U(1, 12), and
                ' every other code is looked up in RUTPTmp. Either result is cut to its first two
                ' characters.
                If Val(s1(i)) = 31 Then
                    s1(i) = Microsoft.VisualBasic.Left(BD_U(1, 12), 2)
                Else
                    s1(i) = Microsoft.VisualBasic.Left(RUTPTmp(CInt(Val(s1(i))), 2), 2)
                End If
            Next i
        End If

        If o = 2 Then TP_2(d, t, o) = Join(s1, Chr(10))
        If o = 3 Then TP_2(d, t, o) = Join(s1, "; ")
        If o = 6 Then TP_2(d, t, o) = Join(s1, Chr(10))

        ' Input ending in ';' leaves an empty last code, so a Chr(10) join ends with a line break.
        ' This step removes that final character.
        Dim LastChar As String = Microsoft.VisualBasic.Right(TP_2(d, t, o), 1)
        If LastChar = Chr(10) Then TP_2(d, t, o) = Microsoft.VisualBasic.Left(Trim(TP_2(d, t, o)), Len(Trim(TP_2(d, t, o))) - 1)

    End Sub

    ''' <summary>
    ''' Day d is written to column d + 4, so day 1 is in column 5. Days past LearnMonth are skipped.
    ''' The HolMonth checks below override the weekday colour: 11–19 gives white, 3 or 4 orange, 2
    ''' or 21–29 light yellow, and 1 deep pink with bold light-yellow text.
    ''' </summary>
    Private Sub WeekEndDays(d As Integer, s As Integer)
        Dim S0 As Integer
        If d <= LearnMonth(CInt(Val(strMonth))) Then
            With xlSheet
                iDay = CUShort(d + 4)
                If LearnDay(d) = 6 Or LearnDay(d) = 7 Then
                    If LearnDay(d) = 7 Then
                        .Cells(s, iDay).Interior.Color = Color.Pink
                        .Cells(s, iDay).Font.bold = True
                    Else
                        .Cells(s, iDay).Interior.Color = Color.Pink
                    End If
                Else
                    .Cells(s, iDay).Interior.Color = Color.White
                End If

                S0 = HolMonth(CUShort(d))

                If S0 > 10 And S0 < 20 Then .Cells(s, iDay).Interior.Color = Color.White
                If S0 = 4 Then .Cells(s, iDay).Interior.Color = Color.Orange
                If S0 = 3 Then .Cells(s, iDay).Interior.Color = Color.Orange
                If S0 = 2 Or (S0 > 20 And S0 < 30) Then .Cells(s, iDay).Interior.Color = Color.LightYellow
                If S0 = 1 Then

                    .Cells(s, iDay).Interior.Color = Color.DeepPink
                    .Cells(s, iDay).Font.Color = Color.LightYellow
                    .Cells(s, iDay).Font.bold = True


                End If
            End With
        End If
    End Sub

    Private Sub CHET_NOCHET5()
        ' Sets chet to 2 when ch is even and 1 when odd. For example, ch = 5 gives 2 + 2 = 4,
        ' which is not 5, so chet = 1.
        If ch = Int(ch / 2) + Int(ch / 2) Then chet = 2 Else chet = 1
    End Sub

    ''' <summary>
    ''' Maps 0 to 0 and 1–6 to 0.5–1.0 in steps of 0.1. Any other value returns whatever OB199
    ''' already held.
    ''' </summary>
    Public Function OB(ByVal o As Short) As Single
        If o = 0 Then OB199 = 0
        If o = 1 Then OB199 = 0.5
        If o = 2 Then OB199 = 0.6
        If o = 3 Then OB199 = 0.7
        If o = 4 Then OB199 = 0.8
        If o = 5 Then OB199 = 0.9
        If o = 6 Then OB199 = 1
        Return OB199
    End Function

    ''' <summary>
    ''' Digit n, with or without a leading '.', becomes n × 6 as two digits, so ".5" gives "30".
    ''' Zero gives the single character "0", and other input returns the previous OB2.
    ''' </summary>
    Public Function OB22(ByVal o As String) As String
        If o = "0" Or o = ".0" Then OB2 = "0"
        If o = "1" Or o = ".1" Then OB2 = "06"
        If o = "2" Or o = ".2" Then OB2 = "12"
        If o = "3" Or o = ".3" Then OB2 = "18"
        If o = "4" Or o = ".4" Then OB2 = "24"
        If o = "5" Or o = ".5" Then OB2 = "30"
        If o = "6" Or o = ".6" Then OB2 = "36"
        If o = "7" Or o = ".7" Then OB2 = "42"
        If o = "8" Or o = ".8" Then OB2 = "48"
        If o = "9" Or o = ".9" Then OB2 = "54"

        Return OB2
    End Function

End Class
