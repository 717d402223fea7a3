' Calendar helpers that read the shared year and month fields from Mod_Base1. Callers must set
' strYear and strMonth, and for HolMonth also intMonth and intYear, before calling LearnDay,
' LearnMonth or HolMonth. HolMonth searches the holiday table for the year's slot, counted from
' 2019. Leap years are detected by asking whether 29 February parses as a date.
Imports Microsoft.VisualBasic
Imports System

Module Mod_Days_of_year
    Public ArrayHoliday2(50, 3) As String
    Public ArrayHoliday(10, 50, 3) As String
    Public HTemp(10, 50, 3) As String
    Public lHol As Short
    ''' <summary>
    ''' Indexed by day of month 1 to 31; HolMonth writes the day's holiday value into column 1.
    ''' </summary>
    Public HATemp(31, 2) As Short
    Public Function even(ByVal icol As Short) As Boolean
        ' For example, 7 gives Int(3.5)=3 and 3+3=6, which differs from 7, so the result is False;
        ' -3 gives Int(-1.5)=-2 and -4, so also False.
        If icol = Int(icol / 2) + Int(icol / 2) Then
            Return True
        Else
            Return False
        End If
    End Function
    Public Function even4(ByVal icol As Short) As Boolean
        ' For example, 12 gives 4*Int(3)=12, so True; 10 gives 4*2=8, so False.
        If icol = 4 * Int(icol / 4) Then
            Return True
        Else
            Return False
        End If
    End Function
    Public Function LearnYear(ByVal sYear As String) As Integer
        Dim Lyear As Integer = 0
        ' Returns -1 for a leap year, so for "2024" the result is -1; this relies on the current
        ' culture accepting the day.month.year form.
        If IsDate("29.02." & sYear) = True Then Lyear = -1
        Return Lyear
    End Function
    Public Function LearnDay(ByVal sDay As UShort) As UShort
        Dim d As Date : Dim sD As String
        ' Str puts a leading space before non-negative numbers, giving " 5.03.2024", which CDate
        ' accepts.
        sD = Str(sDay) & "." & strMonth & "." & strYear
        d = CDate(sD)
        ' With Monday as the first day, Monday gives 1 and Sunday gives 7.
        LearnDay = DatePart("w", d, FirstDayOfWeek.Monday, FirstWeekOfYear.Jan1)

    End Function
    Public Function LearnMonth(ByVal sMonht As UShort) As UShort
        If sMonht = 4 Or sMonht = 6 Or sMonht = 9 Or sMonht = 11 Then
            LearnMonth = 30
        Else : LearnMonth = 31
        End If
        If sMonht = 2 Then
            If LearnYear(strYear) = -1 Then
                LearnMonth = 29
            Else : LearnMonth = 28
            End If
        End If
    End Function
    Public Function HolMonth(ByVal a As UShort) As UShort
        Dim j As Short : Dim HM As Short : Dim m As Short : Dim c As Short : Dim i As Short
        Dim b As UShort = 0
        ' Year 2019 maps to slot 0 and 2029 to slot 10, the last one; any other year is outside
        ' the table's bounds.
        m = Val(strYear) - 2019
        For j = 0 To 50
            ' The first two characters of column 0 are the day and the last two are the month.
            If Microsoft.VisualBasic.Left(ArrayHoliday(m, j, 0), 2) <> "" And Microsoft.VisualBasic.Right(ArrayHoliday(m, j, 0), 2) <> "" Then
                i = Int(Microsoft.VisualBasic.Right(ArrayHoliday(m, j, 0), 2))
                ' The year field must match with no leading space, while the literal "пост"
                ' matches every year.
                If i = intMonth And (ArrayHoliday(m, j, 3) = LTrim(Str(intYear)) Or ArrayHoliday(m, j, 3) = "пост") Then
                    c = Int(Microsoft.VisualBasic.Left(ArrayHoliday(m, j, 0), 2))

                    If c = a Then
                        ' Only values from 1 to 25 are returned, with the last match winning, and
                        ' 0 when nothing matches; HATemp still stores the raw value.
                        If Val(ArrayHoliday(m, j, 2)) > 0 And Val(ArrayHoliday(m, j, 2)) < 26 Then b = Val(ArrayHoliday(m, j, 2))
                        HM = Val(ArrayHoliday(m, j, 2))
                        HATemp(a, 1) = HM
                    End If

                End If

            End If


        Next
        Return b
    End Function
    Public Function LMonth(ByVal sM As UShort, ByVal sY As UShort) As UShort
        If sM = 4 Or sM = 6 Or sM = 9 Or sM = 11 Then
            LMonth = 30
        Else : LMonth = 31
        End If
        If sM = 2 Then
            ' sY is converted to a String for LearnYear, so 2023 becomes "2023" and February gets
            ' 28.
            If LearnYear(sY) = -1 Then
                LMonth = 29
            Else : LMonth = 28
            End If
        End If
    End Function
End Module
