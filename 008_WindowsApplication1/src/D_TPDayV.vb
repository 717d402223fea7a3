' Shows, in a grid, the process entries for one day (col1) of month intMonth, built from shared
' arrays such as M_TP, TP, BD_RU and BD_U, and highlights the rows that match the current search
' in sFind. view() rebuilds the whole grid and runs on Load and again on every activation, so
' coming back from the D_Find window refreshes the highlight. Activated then scrolls to the first
' highlighted row. Timer1 starts after each rebuild and polls Ctrl+F and Ctrl+P to open the search
' window or start printing. It is stopped when the form closes.
Imports System.Text.RegularExpressions

Public Class D_TPDayV
    Dim s1 As String
    ''' <summary>
    ''' Previous-tick key state for Ctrl+F and Ctrl+P, handed to KeysWentDown on every tick so each
    ''' combination is tracked on its own.
    ''' </summary>
    Dim fPrev, pPrev As Boolean
    ''' <summary>
    ''' Win32 call that reports a key's state system-wide, not only for keys sent to this form.
    ''' </summary>
    Declare Function GetAsyncKeyState Lib "user32.dll" (ByVal vKey As System.Windows.Forms.Keys) As Short
    Private Sub Timer1_Tick_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Any exception from polling or from the invoked actions is swallowed, so the timer keeps
        ' ticking.
        Try
            ' Hotkeys are polled by Timer1 through GetAsyncKeyState, so Ctrl+F and Ctrl+P work
            ' only while the timer runs. Each fires once when both keys go down while this form
            ' is active.
            If KeysWentDown(Me, GetAsyncKeyState(Keys.LControlKey), GetAsyncKeyState(Keys.F), fPrev) Then findd()
            If KeysWentDown(Me, GetAsyncKeyState(Keys.LControlKey), GetAsyncKeyState(Keys.P), pPrev) Then btnDP_Click(sender, e)
        Catch ex As Exception
        End Try
    End Sub
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub
    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Timer1.Stop()
        Me.Close()
    End Sub
    ''' <summary>
    ''' Stopping the timer here covers every way of closing, including OK, so hotkey polling ends
    ''' with the form.
    ''' </summary>
    Private Sub D_TPDayV_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Timer1.Stop()
        Me.Close()
    End Sub
    ''' <summary>
    ''' Clears and refills DataGridViewD for day col1, adding at most one row per used slot of each
    ''' non-vacant entry and numbering rows in order. Rows for cross-referenced entries get a yellow
    ''' tint and search hits get pink. A final pass paints default backgrounds around the hits.
    ''' </summary>
    Sub view()
        Dim iden1 As Boolean
        Dim ide As Integer
        Dim iSost As String
        Dim isot1 As Integer
        Dim szapt As String = ""
        Dim sizp As String = ""
        Dim scha As String = ""
        Dim sMounth As String = ""

        Dim i1, ii, i2 As Integer
        Dim Arr() As String

        Dim si As String
        Dim sFamilia1 As String
        Dim sommm As String
        ' Row counter; it is local, so numbering restarts at 1 on every rebuild.
        Dim oti As Short
        Dim od As String
        Dim jjj, jjr As Short

        Me.DataGridViewD.Rows.Clear()
        ' Two-digit month for the date column: 3 becomes "03", and 11 stays "11".
        If intMonth < 10 Then sMounth = "0" & Trim(Str(intMonth)) Else sMounth = Trim(Str(intMonth))
        ' Column 7, filled from sommm, is shown only when Val(RUTPTmp(40,1)) exceeds 1.
        If Val(RUTPTmp(40, 1)) > 1 Then DataGridViewD.Columns(7).Visible = True Else DataGridViewD.Columns(7).Visible = False
        ' Runs once, for day col1 only; jjr indexes the day dimension of M_TP.
        For jjr = col1 To col1
            If jjr < 10 Then szapt = "0" & Trim(Str(jjr)) Else szapt = Trim(Str(jjr))
            ' Int(BD_U(1,13)) bounds the entries scanned in BD_RU. Entries whose first field is
            ' the listed word in any of its three letter casings are skipped.
            For i1 = 1 To Int(BD_U(1, 13))
                If BD_RU(i1, 1) <> "вакансия" And BD_RU(i1, 1) <> "Вакансия" And BD_RU(i1, 1) <> "ВАКАНСИЯ" Then
                    For i2 = 1 To 10
                        ' Each entry has up to ten slots, and field 1 is a one-based index into
                        ' TP. The first slot whose value is 0 or non-numeric ends the scan of that
                        ' entry, so later slots after a gap are never shown.
                        ide = Val(M_TP(i1, jjr, i2, 1)) - 1 : If ide < 0 Then Exit For
                        iSost = M_TP(i1, jjr, i2, 2) : od = M_TP(i1, jjr, i2, 5)
                        isot1 = Val(M_TP(i1, jjr, i2, 6))
                        ' Code 31 takes the first two characters of BD_U(1,12); any other code
                        ' picks row isot1 of RUTPTmp.
                        If isot1 = 31 Then sommm = Strings.Left(BD_U(1, 12), 2) Else sommm = Strings.Left(RUTPTmp(isot1, 2), 2)
                        ' Fields 7 and 8 choose the row kind. Both zero adds a plain row. Field 7
                        ' set with field 8 zero adds a row for the entry referenced by field 7.
                        ' Field 8 set adds no row.
                        If Val(M_TP(i1, jjr, i2, 7)) = 0 And Val(M_TP(i1, jjr, i2, 8)) = 0 Then
                            oti += 1
                            ' Pads the counter to three digits: 7 gives "007", 42 gives "042", and
                            ' 123 stays "123".
                            If oti < 10 Then sizp = "00" & Trim(Str(oti))
                            If oti >= 10 And oti < 100 Then sizp = "0" & Trim(Str(oti))
                            If oti >= 100 Then sizp = Trim(Str(oti))
                            If M_TP(i1, jjr, i2, 3) = "1" Then iden1 = True Else iden1 = False
                            si = BD_RU(i1, 1)

                            ' A non-empty tpTXT_ text overrides TP(ide,3) as the name shown in
                            ' column 4.
                            If tpTXT_(ide, 0) <> "" Then
                                sFamilia1 = tpTXT_(ide, 0) : Else : sFamilia1 = TP(ide, 3)
                            End If
                            ' The thirteen values fill columns 0 to 12 in order, with iden1
                            ' converted to the text True or False.
                            Arr = New String() {sizp, szapt & "." & sMounth & ".", TP(ide, 8), TP(ide, 2), sFamilia1, TP(ide, 4), si, sommm, TP(ide, 5), iSost, od, iden1, TP(ide, 0)}
                            Me.DataGridViewD.Rows.Add(Arr)
                            ' Column 9 turns green when field 3 of the slot is "1".
                            If iden1 = True Then
                                Me.DataGridViewD.Rows(Me.DataGridViewD.Rows.Count - 1).Cells(9).Style.BackColor = Color.LightGreen
                            Else
                                Me.DataGridViewD.Rows(Me.DataGridViewD.Rows.Count - 1).Cells(9).Style.BackColor = Color.White
                            End If

                        End If
                        If Not Val(M_TP(i1, jjr, i2, 7)) = 0 And Val(M_TP(i1, jjr, i2, 8)) = 0 Then
                            oti += 1
                            If oti < 10 Then sizp = "00" & Trim(Str(oti))
                            If oti >= 10 And oti < 100 Then sizp = "0" & Trim(Str(oti))
                            If oti >= 100 Then sizp = Trim(Str(oti))
                            If M_TP(i1, jjr, i2, 3) = "1" Then iden1 = True Else iden1 = False
                            ' Column 6 names the entry whose index is in field 7 instead of the
                            ' current entry.
                            si = BD_RU(Val(M_TP(i1, jjr, i2, 7)), 1)

                            If tpTXT_(ide, 0) <> "" Then : scha = tpTXT_(ide, 0) : Else : scha = TP(ide, 3)
                            End If
                            ' Column 8 prefixes TP(ide,5) with a fixed label and the current
                            ' entry's fields 39 and 40.
                            Arr = New String() {sizp, szapt & "." & sMounth & ".", TP(ide, 8), TP(ide, 2), scha, TP(ide, 4), si, sommm, "На околотке:" & BD_RU(i1, 39) & " - " & BD_RU(i1, 40) & "  " & TP(ide, 5), iSost, od, iden1, TP(ide, 0)}
                            Me.DataGridViewD.Rows.Add(Arr)
                            ' A yellow number cell and tinted columns 6 to 8 mark these
                            ' cross-referenced rows.
                            Me.DataGridViewD.Rows(Me.DataGridViewD.Rows.Count - 1).Cells(0).Style.BackColor = Color.LightYellow
                            Me.DataGridViewD.Rows(Me.DataGridViewD.Rows.Count - 1).Cells(6).Style.BackColor = Color.LemonChiffon
                            Me.DataGridViewD.Rows(Me.DataGridViewD.Rows.Count - 1).Cells(7).Style.BackColor = Color.LemonChiffon
                            Me.DataGridViewD.Rows(Me.DataGridViewD.Rows.Count - 1).Cells(8).Style.BackColor = Color.LemonChiffon
                            If iden1 = True Then
                                Me.DataGridViewD.Rows(Me.DataGridViewD.Rows.Count - 1).Cells(9).Style.BackColor = Color.LightGreen
                            Else
                                Me.DataGridViewD.Rows(Me.DataGridViewD.Rows.Count - 1).Cells(9).Style.BackColor = Color.White
                            End If
                        End If
                        ' Slots with field 8 set added no row, and every other slot added exactly
                        ' one row above. So the search checks below always act on the last row of
                        ' the grid.
                        If Val(M_TP(i1, jjr, i2, 8)) <> 0 Then Continue For
                        ii = 0 : si = ""
                        si = sFind
                        ' Only when the trimmed TP(ide,3) has at least five characters, the five
                        ' characters starting at the first case-sensitive occurrence of sFind are
                        ' kept for the number search.
                        If Len(Trim(TP(ide, 3))) >= 5 Then ii = InStr(1, Trim(TP(ide, 3)), si, CompareMethod.Binary)
                        If ii > 0 Then si = Mid(Trim(TP(ide, 3)), ii, 5) : ii = 0 : Else : si = ""
                        Dim iFun1 As String = si
                        Dim iFun2 As String = ""
                        ' With no occurrence, the placeholder is parsed instead, so only an sFind
                        ' whose value is 999999999 could still hit.
                        If (iFun1 = "") Then iFun1 = "999999999"
                        ' Pulls numeric tokens from the kept text. With sFind "12", "km 12 south"
                        ' keeps "12 so" and yields "12". "ab 12.5 x" keeps "12.5 " and yields
                        ' "12.5", whose value 12.5 does not equal 12.
                        Dim MT = (From T As Match In Regex.Matches(iFun1, "[-|\.]*[0-9]+(\.[0-9]+)?") Select T.Groups(0).Value).ToArray
                        Dim result = String.Join(vbNewLine, MT)
                        Dim arr1 As String() = result.Split(vbCrLf)
                        For jjj = 0 To arr1.Length - 1
                            ' iFun2 ends up as the last token whose value equals Val(sFind), or
                            ' stays empty.
                            If Val(arr1(jjj)) = Val(sFind) Then iFun2 = Trim(arr1(jjj))
                        Next
                        ' When TIi is empty or "все", a row is a hit on an exact TP(ide,2) match
                        ' when nFind is 0, or on a number match when nFind is 1.
                        If TIi = "все" Or TIi = "" Then
                            If nFind = 0 And TP(ide, 2) = sFind Or nFind = 1 And iFun2 <> "" And Val(iFun2) = Val(sFind) Then
                                ' LightPink in cell 0 is what Activated looks for when scrolling.
                                ' Cell 1 gets LightCoral so the final pass leaves it alone.
                                Me.DataGridViewD.Rows(Me.DataGridViewD.Rows.Count - 1).Cells(0).Style.BackColor = Color.LightPink
                                Me.DataGridViewD.Rows(Me.DataGridViewD.Rows.Count - 1).Cells(1).Style.BackColor = Color.LightCoral
                                Me.DataGridViewD.Rows(Me.DataGridViewD.Rows.Count - 1).Cells(2).Style.BackColor = Color.LightPink
                                Me.DataGridViewD.Rows(Me.DataGridViewD.Rows.Count - 1).Cells(3).Style.BackColor = Color.LightPink
                                Me.DataGridViewD.Rows(Me.DataGridViewD.Rows.Count - 1).Cells(4).Style.BackColor = Color.LightPink
                                Me.DataGridViewD.Rows(Me.DataGridViewD.Rows.Count - 1).Cells(5).Style.BackColor = Color.LightPink
                                Me.DataGridViewD.Rows(Me.DataGridViewD.Rows.Count - 1).Cells(6).Style.BackColor = Color.LightPink
                                Me.DataGridViewD.Rows(Me.DataGridViewD.Rows.Count - 1).Cells(7).Style.BackColor = Color.LightPink
                                Me.DataGridViewD.Rows(Me.DataGridViewD.Rows.Count - 1).Cells(8).Style.BackColor = Color.LightPink
                                Me.DataGridViewD.Rows(Me.DataGridViewD.Rows.Count - 1).Cells(9).Style.BackColor = Color.LightPink
                                Me.DataGridViewD.Rows(Me.DataGridViewD.Rows.Count - 1).Cells(10).Style.BackColor = Color.LightPink
                            End If
                        Else
                            ' And binds tighter than Or here, so the TIi test on TP(ide,8) applies
                            ' only to the nFind = 0 alternative.
                            If TP(ide, 8) = TIi And (nFind = 0 And TP(ide, 2) = sFind) Or nFind = 1 And iFun2 <> "" And Val(iFun2) = Val(sFind) Then
                                Me.DataGridViewD.Rows(Me.DataGridViewD.Rows.Count - 1).Cells(0).Style.BackColor = Color.LightPink
                                Me.DataGridViewD.Rows(Me.DataGridViewD.Rows.Count - 1).Cells(1).Style.BackColor = Color.LightCoral
                                Me.DataGridViewD.Rows(Me.DataGridViewD.Rows.Count - 1).Cells(2).Style.BackColor = Color.LightPink
                                Me.DataGridViewD.Rows(Me.DataGridViewD.Rows.Count - 1).Cells(3).Style.BackColor = Color.LightPink
                                Me.DataGridViewD.Rows(Me.DataGridViewD.Rows.Count - 1).Cells(4).Style.BackColor = Color.LightPink
                                Me.DataGridViewD.Rows(Me.DataGridViewD.Rows.Count - 1).Cells(5).Style.BackColor = Color.LightPink
                                Me.DataGridViewD.Rows(Me.DataGridViewD.Rows.Count - 1).Cells(6).Style.BackColor = Color.LightPink
                                Me.DataGridViewD.Rows(Me.DataGridViewD.Rows.Count - 1).Cells(7).Style.BackColor = Color.LightPink
                                Me.DataGridViewD.Rows(Me.DataGridViewD.Rows.Count - 1).Cells(8).Style.BackColor = Color.LightPink
                                Me.DataGridViewD.Rows(Me.DataGridViewD.Rows.Count - 1).Cells(9).Style.BackColor = Color.LightPink
                                Me.DataGridViewD.Rows(Me.DataGridViewD.Rows.Count - 1).Cells(10).Style.BackColor = Color.LightPink
                            End If
                        End If
                    Next i2
                End If
            Next i1
        Next jjr
        Dim ifn, wifn As Integer
        ifn = Me.DataGridViewD.Rows.Count : wifn = Me.DataGridViewD.VerticalScrollingOffset
        DataGridViewD.Columns(0).ReadOnly = True
        ' Default backgrounds go only on cells a hit has not already colored, which is why hits
        ' use LightCoral in column 1 and LightPink in columns 2 to 4.
        For i2 = 0 To Me.DataGridViewD.RowCount - 1
            If DataGridViewD.Item(1, i2).Style.BackColor <> Color.LightCoral Then Me.DataGridViewD.Item(1, i2).Style.BackColor = Color.Gainsboro
            If Me.DataGridViewD.Item(2, i2).Style.BackColor <> Color.LightPink Then Me.DataGridViewD.Item(2, i2).Style.BackColor = Color.Beige
            If Me.DataGridViewD.Item(3, i2).Style.BackColor <> Color.LightPink Then Me.DataGridViewD.Item(3, i2).Style.BackColor = Color.Beige
            If Me.DataGridViewD.Item(4, i2).Style.BackColor <> Color.LightPink Then Me.DataGridViewD.Item(4, i2).Style.BackColor = Color.Beige
        Next
        Me.DataGridViewD.Focus() : Me.DataGridViewD.ClearSelection()
    End Sub
    Private Sub D_TPdayV_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
    End Sub
    Private Sub BtnFind_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnFind.Click
        findd()
    End Sub
    Private Sub findd()
        ' Uses the default instance of D_Find; it is reached from BtnFind and from Ctrl+F in the
        ' timer.
        D_Find.Show() : D_Find.Focus()
    End Sub
    ''' <summary>
    ''' Rebuilding on every activation picks up a changed sFind after D_Find is used. The loop then
    ''' scrolls to the first row whose number cell is LightPink, the first hit, and stops.
    ''' </summary>
    Private Sub D_TPdayV_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        Dim i As Integer
        Label1.Text = "Технологический процесс на " & Str(col1) & " число " & MonthName(intMonth, False) & Str(intYear)
        s1 = ""
        view()
        Timer1.Start()
        For i = 0 To Me.DataGridViewD.Rows.Count - 1
            If DataGridViewD.Rows(i).Cells(0).Style.BackColor = Color.LightPink Then
                Me.DataGridViewD.FirstDisplayedScrollingRowIndex = i : Exit Sub
            End If
        Next
    End Sub
    Private Sub D_TPDayV_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Label1.Text = "Технологический процесс на " & Str(col1) & " число " & MonthName(intMonth, False) & Str(intYear)
        s1 = ""
        view()
        Timer1.Start()
        ' When oFind is 1, the search window is closed and shown again, so it appears along with
        ' this form.
        If oFind = 1 Then D_Find.Close() : D_Find.Show()
        Me.Focus()
    End Sub
    Private Sub btnDP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDP.Click
        ' Sets the shared LeavePrint flag, then hands the grid to DataGridViewPrinter with the
        ' same title as Label1. Ctrl+P also lands here through the timer.
        LeavePrint = 1
        DataGridViewPrinter.StartPrint(Me.DataGridViewD, False, True, "Технологический процесс на " & Str(col1) & " число " & MonthName(intMonth, False) & Str(intYear), "Черновая печать техпроцесса")
    End Sub
    ''' <summary>
    ''' Handling DataError stops WinForms from showing its default error dialog for bad cell values.
    ''' The only action taken is resizing the grid to the form height minus 120.
    ''' </summary>
    Private Sub DataGridViewD_DataError(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles DataGridViewD.DataError
        DataGridViewD.Height = Me.Height - 120
    End Sub

End Class
