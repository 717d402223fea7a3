' Shows a month of technological process entries for the BD_RU entry at row1 in DataGridViewO, one
' grid row per filled slot of M_TP, and tints rows that match the current search. Load and
' Activated both rebuild the grid through view, which reads the shared arrays M_TP, TP, tpTXT_,
' BD_RU and RUTPTmp for the month in intMonth, and then start Timer1. The timer polls the keyboard
' so that Ctrl+F opens the D_Find search form through findd and Ctrl+P prints the grid through
' btnOP_Click. Because Activated reruns view, a search set in D_Find takes effect when this form
' regains focus, and the grid then scrolls to the first matched row.
Option Strict Off
Imports System.Text.RegularExpressions
Public Class D_TPPersonV
    Private s1 As String
    ''' <summary>
    ''' Per-shortcut key state handed to KeysWentDown on every tick, fPrev for Ctrl+F and pPrev for
    ''' Ctrl+P, so the two shortcuts are tracked apart.
    ''' </summary>
    Private fPrev, pPrev As Boolean

    ''' <summary>
    ''' Declared with the Keys enum as its parameter so key codes can be passed directly; the Short
    ''' result has its high bit set while the key is held.
    ''' </summary>
    Public Declare Function GetAsyncKeyState Lib "user32.dll" (ByVal vKey As System.Windows.Forms.Keys) As Short

    Private Sub Timer1_Tick_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Any exception while polling is swallowed, so the tick handler never surfaces an error
        ' and the timer keeps firing.
        Try
            ' The timer polls the keys so that Ctrl+F and Ctrl+P work whichever control has focus.
            ' Each shortcut fires once when both keys go down while this form is active.
            ' Only the left Ctrl key is checked.
            If KeysWentDown(Me, GetAsyncKeyState(Keys.LControlKey), GetAsyncKeyState(Keys.F), fPrev) Then
                findd()
            End If

            If KeysWentDown(Me, GetAsyncKeyState(Keys.LControlKey), GetAsyncKeyState(Keys.P), pPrev) Then
                ' Ctrl+P reuses the print button handler, passing the timer's sender and args,
                ' which btnOP_Click does not read.
                btnOP_Click(sender, e)
            End If

        Catch ex As Exception

        End Try
    End Sub

    Private Sub OK_Button_Click(sender As System.Object, e As System.EventArgs) Handles OK_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(sender As System.Object, e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        ' The timer is stopped before closing; FormClosed stops it again for every other way the
        ' form is closed.
        Timer1.Stop()
        Me.Close()
    End Sub

    Private Sub D_TPPersonV_FormClosed(sender As System.Object, e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Stops polling whichever way the form was closed, including OK, so the shortcuts no
        ' longer act on a closed form.
        Timer1.Stop()
        Me.Close()
    End Sub

    ''' <summary>
    ''' Rebuilds the grid from scratch: for each day of intMonth it walks up to ten slots of M_TP
    ''' for row1, adds one row per slot whose field 8 is zero, then tints rows matching sFind, nFind
    ''' and TIi, and finally lays default tints over columns 1 to 4.
    ''' </summary>
    Sub view()
        Dim a1, NNTP As String
        Dim nom1, ii, i, j, day, k, icou, nom As Integer
        Dim l As Boolean
        Dim ll As Short
        Dim s11() As String
        Dim s5, Spp, fi, s22, NomTP, ssTP, nomMtr, sIsp As String
        ' ll counts added rows across the whole month and is never reset per day, so column 0
        ' numbers rows, not slots.
        ll = 0
        s5 = ""
        ssTP = ""
        fi = ""
        a1 = ""
        DataGridViewO.Rows.Clear()
        ' Two-digit month and day strings build the date column; month 3 and day 7 give 07.03.
        If intMonth < 10 Then
            a1 = "0" + Trim(Str(intMonth))
        Else
            a1 = Trim(Str(intMonth))
        End If
        ' Column 7 shows only when RUTPTmp(40, 1) reads as a number above 1; an empty or
        ' non-numeric value hides it.
        If Val(RUTPTmp(40, 1)) > 1 Then
            DataGridViewO.Columns(7).Visible = True
        Else
            DataGridViewO.Columns(7).Visible = False
        End If
        For day = 1 To LearnMonth(intMonth)
            If day < 10 Then
                s5 = "0" + Trim(Str(day))
            Else
                s5 = Trim(Str(day))
            End If

            ' This loop runs exactly once, for row1 only.
            For i = row1 To row1
                ' An entry whose name field is this word in any of these three casings adds no
                ' grid rows for any day.
                If BD_RU(i, 1) <> "вакансия" And BD_RU(i, 1) <> "Вакансия" And BD_RU(i, 1) <> "ВАКАНСИЯ" Then

                    ' Slots are read in order, and the first one whose field 1 is zero, empty or
                    ' non-numeric ends the day, because nom1 then drops below 0; stored numbers
                    ' are 1-based and nom1 is the 0-based index into TP and tpTXT_.
                    For ii = 1 To 10
                        nom1 = Val(M_TP(i, day, ii, 1)) - 1
                        If nom1 < 0 Then Exit For
                        nomMtr = M_TP(i, day, ii, 2)
                        fi = M_TP(i, day, ii, 5)
                        nom = Val(M_TP(i, day, ii, 6))
                        ' Field 6 picks the source of the two-character value for column 7: 31
                        ' takes BD_U(1, 12), any other number indexes RUTPTmp.
                        If nom = 31 Then
                            s22 = Microsoft.VisualBasic.Left(BD_U(1, 12), 2)
                        Else
                            s22 = Microsoft.VisualBasic.Left(RUTPTmp(nom, 2), 2)
                        End If

                        ' Fields 7 and 8 both zero: the row is shown under this entry's own name.
                        If Val(M_TP(i, day, ii, 7)) = 0 And Val(M_TP(i, day, ii, 8)) = 0 Then
                            ll = ll + 1
                            ' Zero-pads the counter to three digits: 7 gives 007, 42 gives 042 and
                            ' 123 stays 123.
                            If ll < 10 Then
                                ssTP = "00" + Trim(Str(ll))
                            End If
                            If ll >= 10 And ll < 100 Then
                                ssTP = "0" + Trim(Str(ll))
                            End If
                            If ll >= 100 Then
                                ssTP = Trim(Str(ll))
                            End If
                            ' Field 3 equal to "1" sets l, which is stored in cell 11 and tints
                            ' cell 9 green.
                            If M_TP(i, day, ii, 3) = "1" Then
                                l = True
                            Else
                                l = False
                            End If
                            sIsp = BD_RU(i, 1)
                            ' A non-empty text in tpTXT_ replaces the TP name for column 4.
                            If tpTXT_(nom1, 0) <> "" Then
                                NomTP = tpTXT_(nom1, 0)
                            Else
                                NomTP = TP(nom1, 3)
                            End If
                            ' Row order: counter, date, TP fields 8 and 2, name, TP field 4, BD_RU
                            ' name, two-character value, TP field 5, slot fields 2 and 5, l, and
                            ' TP field 0; l becomes text because the array holds strings.
                            s11 = {ssTP, s5 & "." & a1 & ".", TP(nom1, 8), TP(nom1, 2), NomTP, TP(nom1, 4), sIsp, s22, TP(nom1, 5), nomMtr, fi, l, TP(nom1, 0)}
                            DataGridViewO.Rows.Add(s11)
                            If l Then
                                DataGridViewO.Rows(DataGridViewO.Rows.Count - 1).Cells(9).Style.BackColor = System.Drawing.Color.LightGreen
                            Else
                                DataGridViewO.Rows(DataGridViewO.Rows.Count - 1).Cells(9).Style.BackColor = System.Drawing.Color.White
                            End If
                        End If

                        ' Field 7 set and field 8 zero: the row carries the name from the BD_RU
                        ' entry indexed by field 7, and the note column is prefixed with this
                        ' entry's fields 39 and 40.
                        If (Val(M_TP(i, day, ii, 7))) <> 0 And Val(M_TP(i, day, ii, 8)) = 0 Then
                            ll = ll + 1
                            If ll < 10 Then
                                ssTP = "00" + Trim(Str(ll))
                            End If
                            If ll >= 10 And ll < 100 Then
                                ssTP = "0" + Trim(Str(ll))
                            End If
                            If ll >= 100 Then
                                ssTP = Trim(Str(ll))
                            End If
                            If M_TP(i, day, ii, 3) = "1" Then
                                l = True
                            Else
                                l = False

                            End If

                            sIsp = BD_RU(Val(M_TP(i, day, ii, 7)), 1)

                            If tpTXT_(nom1, 0) <> "" Then
                                NNTP = tpTXT_(nom1, 0)
                            Else
                                NNTP = TP(nom1, 3)
                            End If

                            s11 = {ssTP, s5 & "." & a1 & ".", TP(nom1, 8), TP(nom1, 2), NNTP, TP(nom1, 4), sIsp, s22, "На околотке:" & BD_RU(i, 39) & " - " & BD_RU(i, 40) & "  " & TP(nom1, 5), nomMtr, fi, l, TP(nom1, 0)}

                            DataGridViewO.Rows.Add(s11)
                            ' Yellow counter and lemon cells 6 to 8 set these rows apart from own
                            ' entries; a later search match repaints them pink.
                            DataGridViewO.Rows(DataGridViewO.Rows.Count - 1).Cells(0).Style.BackColor = System.Drawing.Color.LightYellow
                            DataGridViewO.Rows(DataGridViewO.Rows.Count - 1).Cells(6).Style.BackColor = System.Drawing.Color.LemonChiffon
                            DataGridViewO.Rows(DataGridViewO.Rows.Count - 1).Cells(7).Style.BackColor = System.Drawing.Color.LemonChiffon
                            DataGridViewO.Rows(DataGridViewO.Rows.Count - 1).Cells(8).Style.BackColor = System.Drawing.Color.LemonChiffon
                            If l Then
                                DataGridViewO.Rows(DataGridViewO.Rows.Count - 1).Cells(9).Style.BackColor = System.Drawing.Color.LightGreen
                            Else
                                DataGridViewO.Rows(DataGridViewO.Rows.Count - 1).Cells(9).Style.BackColor = System.Drawing.Color.White
                            End If

                        End If

                        ' A non-zero field 8 added no row in either branch above, so the search
                        ' marking is skipped; otherwise the marking below applies to the row just
                        ' added.
                        If Val(M_TP(i, day, ii, 8)) <> 0 Then Continue For
                        icou = 0
                        s22 = ""
                        Dim s01 As String = sFind
                        ' Up to five characters are cut from the trimmed TP name, starting where
                        ' sFind first occurs, but only for names of five or more characters.
                        If Len(Trim(TP(nom1, 3))) >= 5 Then
                            icou = InStr(1, Trim(TP(nom1, 3)), s01)
                        End If
                        If icou > 0 Then
                            s22 = Mid(Trim(TP(nom1, 3)), icou, 5)

                            icou = 0
                        Else
                            s22 = ""
                        End If
                        Dim sNum As String = s22
                        Dim Tmp1Str As String = ""
                        ' An empty cut is replaced by a run of nines, which only a search for that
                        ' same number can match.
                        If sNum = "" Then
                            sNum = "999999999"
                        End If
                        ' Pulls every number out of the cut, each optionally led by -, | or . and
                        ' optionally with a decimal part.
                        Dim col1() As String = Regex.Matches(sNum, "[-|\.]*[0-9]+(\.[0-9]+)?").Cast(Of Match).[Select](Function(x) x.Groups(0).Value).ToArray()
                        ' The numbers are joined with CR LF and split again on CR, so every piece
                        ' after the first keeps a leading LF, which Val ignores.
                        Spp = (String.Join(vbCrLf, col1))

                        Dim separatingStrings(0) As Char
                        separatingStrings(0) = Chr(13)
                        s11 = Spp.Split(separatingStrings)
                        ' Tmp1Str keeps the last piece whose value equals sFind's; with sFind 1234
                        ' and name ab 1234-x, InStr finds position 4, the cut is 1234-, and
                        ' Tmp1Str becomes 1234.
                        For k = 0 To (s11.Length - 1)
                            If Val(s11(k)) = Val(sFind) Then
                                Tmp1Str = Trim(s11(k))
                            End If
                        Next

                        ' TIi equal to все or empty applies no type filter; otherwise TP field 8
                        ' must also equal TIi.
                        If (TIi = "все") Or (TIi = "") Then

                            ' nFind 0 compares TP field 2 with sFind as text; nFind 1 compares the
                            ' number found in the name.
                            If ((nFind = 0 And TP(nom1, 2) = sFind) Or (nFind = 1 And Tmp1Str <> "" And Val(Tmp1Str) = Val(sFind))) Then

                                ' A match paints cells 0 to 10 pink with the date cell coral;
                                ' Activated looks for pink in cell 0 to find the first match.
                                DataGridViewO.Rows(DataGridViewO.Rows.Count - 1).Cells(0).Style.BackColor = System.Drawing.Color.LightPink
                                DataGridViewO.Rows(DataGridViewO.Rows.Count - 1).Cells(1).Style.BackColor = System.Drawing.Color.LightCoral
                                DataGridViewO.Rows(DataGridViewO.Rows.Count - 1).Cells(2).Style.BackColor = System.Drawing.Color.LightPink
                                DataGridViewO.Rows(DataGridViewO.Rows.Count - 1).Cells(3).Style.BackColor = System.Drawing.Color.LightPink
                                DataGridViewO.Rows(DataGridViewO.Rows.Count - 1).Cells(4).Style.BackColor = System.Drawing.Color.LightPink
                                DataGridViewO.Rows(DataGridViewO.Rows.Count - 1).Cells(5).Style.BackColor = System.Drawing.Color.LightPink
                                DataGridViewO.Rows(DataGridViewO.Rows.Count - 1).Cells(6).Style.BackColor = System.Drawing.Color.LightPink
                                DataGridViewO.Rows(DataGridViewO.Rows.Count - 1).Cells(7).Style.BackColor = System.Drawing.Color.LightPink
                                DataGridViewO.Rows(DataGridViewO.Rows.Count - 1).Cells(8).Style.BackColor = System.Drawing.Color.LightPink
                                DataGridViewO.Rows(DataGridViewO.Rows.Count - 1).Cells(9).Style.BackColor = System.Drawing.Color.LightPink
                                DataGridViewO.Rows(DataGridViewO.Rows.Count - 1).Cells(10).Style.BackColor = System.Drawing.Color.LightPink
                            End If
                        Else
                            If (TP(nom1, 8) = TIi) And ((nFind = 0 And TP(nom1, 2) = sFind) Or (nFind = 1 And Tmp1Str <> "" And Val(Tmp1Str) = Val(sFind))) Then
                                DataGridViewO.Rows(DataGridViewO.Rows.Count - 1).Cells(0).Style.BackColor = System.Drawing.Color.LightPink
                                DataGridViewO.Rows(DataGridViewO.Rows.Count - 1).Cells(1).Style.BackColor = System.Drawing.Color.LightCoral
                                DataGridViewO.Rows(DataGridViewO.Rows.Count - 1).Cells(2).Style.BackColor = System.Drawing.Color.LightPink
                                DataGridViewO.Rows(DataGridViewO.Rows.Count - 1).Cells(3).Style.BackColor = System.Drawing.Color.LightPink
                                DataGridViewO.Rows(DataGridViewO.Rows.Count - 1).Cells(4).Style.BackColor = System.Drawing.Color.LightPink
                                DataGridViewO.Rows(DataGridViewO.Rows.Count - 1).Cells(5).Style.BackColor = System.Drawing.Color.LightPink
                                DataGridViewO.Rows(DataGridViewO.Rows.Count - 1).Cells(6).Style.BackColor = System.Drawing.Color.LightPink
                                DataGridViewO.Rows(DataGridViewO.Rows.Count - 1).Cells(7).Style.BackColor = System.Drawing.Color.LightPink
                                DataGridViewO.Rows(DataGridViewO.Rows.Count - 1).Cells(8).Style.BackColor = System.Drawing.Color.LightPink
                                DataGridViewO.Rows(DataGridViewO.Rows.Count - 1).Cells(9).Style.BackColor = System.Drawing.Color.LightPink
                                DataGridViewO.Rows(DataGridViewO.Rows.Count - 1).Cells(10).Style.BackColor = System.Drawing.Color.LightPink
                            End If

                        End If

                    Next ii
                End If
            Next i
        Next day
        j = DataGridViewO.Rows.Count
        k = DataGridViewO.VerticalScrollingOffset
        DataGridViewO.Columns(0).ReadOnly = True
        ' Default tints go over columns 1 to 4 of every row except matched cells, which is why
        ' column 1 checks for coral and the others for pink; cell 0 is not touched, so yellow
        ' counters survive.
        For ii = 0 To DataGridViewO.RowCount - 1
            If DataGridViewO.Item(1, ii).Style.BackColor <> System.Drawing.Color.LightCoral Then
                DataGridViewO.Item(1, ii).Style.BackColor = System.Drawing.Color.Gainsboro
            End If
            If DataGridViewO.Item(2, ii).Style.BackColor <> System.Drawing.Color.LightPink Then
                DataGridViewO.Item(2, ii).Style.BackColor = System.Drawing.Color.Beige
            End If
            If DataGridViewO.Item(3, ii).Style.BackColor <> System.Drawing.Color.LightPink Then
                DataGridViewO.Item(3, ii).Style.BackColor = System.Drawing.Color.Beige

            End If
            If DataGridViewO.Item(4, ii).Style.BackColor <> System.Drawing.Color.LightPink Then
                DataGridViewO.Item(4, ii).Style.BackColor = System.Drawing.Color.Beige
            End If

        Next ii

        ' The grid gets focus with no row selected, so the selection colour does not cover the
        ' tints.
        DataGridViewO.Focus()
        DataGridViewO.ClearSelection()
    End Sub

    Private Sub D_TPMonthV_Resize(sender As System.Object, e As System.EventArgs) Handles Me.Resize

    End Sub

    Private Sub BtnFind_Click(sender As System.Object, e As System.EventArgs) Handles BtnFind.Click
        findd()
    End Sub

    ''' <summary>
    ''' Shared by the Find button and Ctrl+F; shows the default D_Find instance and gives it focus.
    ''' </summary>
    Private Sub findd()
        D_Find.Show()
        D_Find.Focus()

    End Sub

    ''' <summary>
    ''' The title joins fields 39 and 40 of row1 with the name at index row, then the month name and
    ''' year; after the rebuild, the first row with a pink counter cell becomes the top displayed
    ''' row, and with no match the scroll position stays as view left it.
    ''' </summary>
    Private Sub D_TPPersonV_Activated(sender As Object, e As System.EventArgs) Handles Me.Activated
        Label1.Text = "Технологический процесс: НА ОКОЛОТКЕ " + BD_RU(row1, 39) + " - " + BD_RU(row1, 40) + " отв." + BD_RU(row, 1) + " " + MonthName(intMonth) + Str(intYear)
        s1 = ""

        view()
        Timer1.Start()
        For i As Integer = 0 To DataGridViewO.Rows.Count - 1
            If DataGridViewO.Rows(i).Cells(0).Style.BackColor = System.Drawing.Color.LightPink Then
                DataGridViewO.FirstDisplayedScrollingRowIndex = i
                Exit For
            End If
        Next
    End Sub

    ''' <summary>
    ''' Load runs before the first Activated, so on first show the grid is built here and again on
    ''' activation.
    ''' </summary>
    Private Sub D_TPPersonV_Load(sender As System.Object, e As System.EventArgs) Handles Me.Load
        Label1.Text = "Технологический процесс: НА ОКОЛОТКЕ " + BD_RU(row1, 39) + " - " + BD_RU(row1, 40) + " отв." + BD_RU(row, 1) + " " + MonthName(intMonth) + Str(intYear)

        s1 = ""

        view()
        Timer1.Start()
        ' With oFind equal to 1 the search form is closed and shown again once this form is set
        ' up.
        If oFind = 1 Then
            D_Find.Close()
            D_Find.Show()
        End If
        Me.Focus()
    End Sub

    Private Sub btnOP_Click(sender As System.Object, e As System.EventArgs) Handles btnOP.Click
        ' LeavePrint is set to 1 before printing starts, and the print title matches the text of
        ' Label1.
        LeavePrint = 1
        DataGridViewPrinter.StartPrint(DataGridViewO, False, True, "Технологический процесс: НА ОКОЛОТКЕ " + BD_RU(row1, 39) + " - " + BD_RU(row1, 40) + " отв." + BD_RU(row, 1) + " " + MonthName(intMonth) + Str(intYear), "Черновая печать техпроцесса")
    End Sub

    ''' <summary>
    ''' Handling DataError replaces the grid's default error dialog; the handler only sets the grid
    ''' height to 120 pixels less than the form's.
    ''' </summary>
    Private Sub DataGridViewO_DataError(sender As System.Object, e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles DataGridViewO.DataError
        DataGridViewO.Height = Me.Height - 120
    End Sub
End Class
