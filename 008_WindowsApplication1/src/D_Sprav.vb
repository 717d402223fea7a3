''' <summary>
''' Edits five reference lists kept in the arrays distRu, distRa, distRr, distRk and SKLZ. On load,
''' every array is copied into a Tdist* working copy, and each copy fills its own grid. Each save
''' button reads its grid back into its working copy, copies that whole copy over the matching outer
''' array, and then calls Mod_File.Write_DISTo. Each list is saved on its own, so one button changes
''' only its own outer array. The SKLZ grid shows one slice of a three-dimensional table at a time,
''' chosen by ComboBox1, and its cell editor strips characters that are not allowed.
''' </summary>
Public Class D_Sprav
    ''' <summary>
    ''' Row and column of the last clicked or entered cell, one pair per list grid, set by the
    ''' CellClick and RowEnter handlers.
    ''' </summary>
    Dim riU, ciU As Short
    Dim riA, ciA As Short
    Dim riR, ciR As Short
    Dim riK, ciK As Short

    ''' <summary>
    ''' Arrays sized with this value have indices 0 to 50, so each list holds 51 slots. The grid
    ''' handlers compare against the same number to stop new rows.
    ''' </summary>
    Dim MaxRowCount As Int16 = 50
    ''' <summary>
    ''' The first index picks a field. Grids use 1 and 2, while index 0 is only carried through load
    ''' and save unchanged.
    ''' </summary>
    Dim TdistRu(2, MaxRowCount), TdistRa(2, MaxRowCount), TdistRr(2, MaxRowCount), TdistRk(2, MaxRowCount) As String
    ''' <summary>
    ''' The indices are the ComboBox1 slice, then the grid column 1 to 12, then the grid row plus
    ''' one (1 to 4). Index 0 on the last two dimensions is copied but never shown.
    ''' </summary>
    Dim TdistSKLZ(10, 12, 4) As String
    ''' <summary>
    ''' Shared tooltip that CellEditing uses to warn about rejected characters.
    ''' </summary>
    Dim Tt As New ToolTip


    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' DialogResult is set before Close so that a ShowDialog caller sees which button ended the
        ' dialog.
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' Grid column 0 goes to field 1 and column 1 goes to field 2, row by row from index 0. The
    ''' list therefore stays packed from the start, which tablRU expects.
    ''' </summary>
    Private Sub BtnSru_Click(sender As Object, e As EventArgs) Handles BtnSru.Click
        With DataGridView1
            For i = 0 To .RowCount - 1
                TdistRu(1, i) = .Item(0, i).Value
                TdistRu(2, i) = .Item(1, i).Value
            Next
            ' Slots past the rows left are emptied, so deleted rows are not saved again.
            For i = .RowCount To 50
                TdistRu(1, i) = ""
                TdistRu(2, i) = ""
            Next
        End With
        ' The working copy must be complete before this point, because save_DistRu copies all 51
        ' slots and all three fields.
        save_DistRu()
        Mod_File.Write_DISTo()
    End Sub

    Private Sub BtnSra_Click(sender As Object, e As EventArgs) Handles BtnSra.Click
        With DataGridView2
            For i = 0 To .RowCount - 1
                TdistRa(1, i) = .Item(0, i).Value
                TdistRa(2, i) = .Item(1, i).Value
            Next
            For i = .RowCount To 50
                TdistRa(1, i) = ""
                TdistRa(2, i) = ""
            Next
        End With
        save_DistRa()
        Mod_File.Write_DISTo()
    End Sub

    ''' <summary>
    ''' This list has a single column, so only field 1 is read and cleared.
    ''' </summary>
    Private Sub BtnSrr_Click(sender As Object, e As EventArgs) Handles BtnSrr.Click
        With DataGridView3
            For i = 0 To .RowCount - 1
                TdistRr(1, i) = .Item(0, i).Value
            Next
            For i = .RowCount To 50
                TdistRr(1, i) = ""
            Next
        End With
        save_DistRr()
        Mod_File.Write_DISTo()
    End Sub

    Private Sub BtnSrk_Click(sender As Object, e As EventArgs) Handles BtnSrk.Click
        With DataGridView4
            For i = 0 To .RowCount - 1
                TdistRk(1, i) = .Item(0, i).Value
            Next
            For i = .RowCount To 50
                TdistRk(1, i) = ""
            Next
        End With
        save_DistRk()
        Mod_File.Write_DISTo()
    End Sub

    Private Sub BtnSsklz_Click(sender As Object, e As EventArgs) Handles BtnSsklz.Click
        With DataGridView5
            For i = 1 To 12
                For j = 1 To 4
                    ' Grid row j-1 maps to the third index j. Example: the cell at column 5, row 2
                    ' lands in TdistSKLZ(kn, 5, 3).
                    TdistSKLZ(ComboBox1.SelectedIndex, i, j) = .Item(i, j - 1).Value
                Next
            Next
        End With
        ' Only the slice on screen is read from the grid. Other slices keep their loaded or
        ' earlier values, and all slices are copied out.
        save_DistSKLZ()
        Mod_File.Write_DISTo()
    End Sub

    Private Sub D_Sprav_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' load_Dist must run first, because every tabl* routine fills its grid from the working
        ' copies.
        load_Dist()
        tablRU()
        tablRA()
        tablRR()
        tablRK()
        tablSKLZ()
    End Sub

    ''' <summary>
    ''' Copies every slot of each list, including field 0, so a later save writes back exactly what
    ''' was loaded, apart from edited cells.
    ''' </summary>
    Private Sub load_Dist()
        For j = 0 To 2
            For i = 0 To 50
                TdistRu(j, i) = distRu(j, i)
                TdistRa(j, i) = distRa(j, i)
                TdistRr(j, i) = distRr(j, i)
                TdistRk(j, i) = distRk(j, i)
            Next
        Next
        For k = 0 To 10
            For j = 0 To 12
                For i = 0 To 4
                    TdistSKLZ(k, j, i) = SKLZ(k, j, i)
                Next
            Next
        Next
    End Sub
    ''' <summary>
    ''' Overwrites the whole outer list with the working copy, so slots cleared by the button
    ''' handler become empty strings there too.
    ''' </summary>
    Private Sub save_DistRu()
        For j = 0 To 2
            For i = 0 To 50
                distRu(j, i) = TdistRu(j, i)
            Next
        Next
    End Sub
    Private Sub save_DistRa()
        For j = 0 To 2
            For i = 0 To 50
                distRa(j, i) = TdistRa(j, i)
            Next
        Next
    End Sub
    Private Sub save_DistRr()
        For j = 0 To 2
            For i = 0 To 50
                distRr(j, i) = TdistRr(j, i)
            Next
        Next
    End Sub
    Private Sub save_DistRk()
        For j = 0 To 2
            For i = 0 To 50
                distRk(j, i) = TdistRk(j, i)
            Next
        Next
    End Sub
    Private Sub save_DistSKLZ()
        For k = 0 To 10
            For j = 0 To 12
                For i = 0 To 4
                    SKLZ(k, j, i) = TdistSKLZ(k, j, i)
                Next
            Next
        Next
    End Sub

    Private Sub tablRU()
        Dim kr As Integer = 0
        ' Filled slots are counted across all 51 slots, while the grid is filled from index 0. The
        ' lists are therefore expected to be packed from the start. Example: slots 0 to 2 filled
        ' gives kr = 3. Row kr is the grid's new-row line; an empty list has only that one.
        For i = 0 To 50
            If TdistRu(1, i) <> "" Then
                kr += 1
            End If
        Next
        With DataGridView1
            .Rows.Clear()
            ' Rows.Add with a count below 1 throws, so an empty list adds no rows and keeps only
            ' the new-row line.
            If kr > 0 Then .Rows.Add(kr)
            For i = 0 To kr
                .Item(0, i).Value = TdistRu(1, i)
                .Item(1, i).Value = TdistRu(2, i)
            Next
        End With
    End Sub
    ''' <summary>
    ''' Same procedure as tablRU, applied to TdistRa and DataGridView2.
    ''' </summary>
    Private Sub tablRA()
        Dim kr As Integer = 0
        For i = 0 To 50
            If TdistRa(1, i) <> "" Then
                kr += 1
            End If
        Next
        With DataGridView2
            .Rows.Clear()
            If kr > 0 Then .Rows.Add(kr)
            For i = 0 To kr
                .Item(0, i).Value = TdistRa(1, i)
                .Item(1, i).Value = TdistRa(2, i)
            Next
        End With
    End Sub
    ''' <summary>
    ''' Single-column variant: only field 1 of each slot is shown, in grid column 0.
    ''' </summary>
    Private Sub tablRR()
        Dim kr As Integer = 0
        For i = 0 To 50
            If TdistRr(1, i) <> "" Then
                kr += 1
            End If
        Next
        With DataGridView3
            .Rows.Clear()
            If kr > 0 Then .Rows.Add(kr)
            For i = 0 To kr
                .Item(0, i).Value = TdistRr(1, i)
            Next
        End With
    End Sub
    Private Sub tablRK()
        Dim kr As Integer = 0
        For i = 0 To 50
            If TdistRk(1, i) <> "" Then
                kr += 1
            End If
        Next
        With DataGridView4
            .Rows.Clear()
            If kr > 0 Then .Rows.Add(kr)
            For i = 0 To kr
                .Item(0, i).Value = TdistRk(1, i)
            Next
        End With
    End Sub

    Private Sub tablSKLZ()
        ' Picks the starting slice from today's date, and December counts as the next year.
        ' Example: December 2024 gives y = 2025 and index 6, while March 2024 gives index 5.
        Dim y = Year(Date.Today)
        Dim m = Month(Date.Today)
        If m = 12 Then
            y += 1
        End If
        ' Setting SelectedIndex in code does not raise SelectionChangeCommitted, so the grid is
        ' filled directly below.
        ComboBox1.SelectedIndex = y - 2019
        Dim kn = ComboBox1.SelectedIndex
        With DataGridView5
            .Rows.Clear()
            ' Rows.Add(3) plus the new-row line gives the four rows 0 to 3 that the labels and the
            ' loop address.
            .Rows.Add(3)
            .Item(0, 0).Value = "Смена I    СКЛЗ-1"
            .Item(0, 1).Value = "Смена II   СКЛЗ-2"
            .Item(0, 2).Value = "Смена III  СКЛЗ-3"
            .Item(0, 3).Value = "Смена IV   СКЛЗ-4"
            For i = 1 To 12
                For j = 1 To 4
                    .Item(i, j - 1).Value = TdistSKLZ(kn, i, j)
                Next
            Next
        End With
    End Sub

    ''' <summary>
    ''' Rows.Count includes the new-row line. Example: 50 data rows plus that line give 51, which
    ''' exceeds MaxRowCount, so adding is turned off and the line disappears. Any exception is
    ''' swallowed.
    ''' </summary>
    Private Sub DataGridView1_UserAddedRow(sender As Object, e As DataGridViewRowEventArgs) Handles DataGridView1.UserAddedRow
        Try
            If DataGridView1.Rows.Count > MaxRowCount Then
                DataGridView1.AllowUserToAddRows = False
            Else
                DataGridView1.AllowUserToAddRows = True
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' UserDeletingRow fires before the row is removed, so the count still includes it. Falling to
    ''' 50 or fewer turns adding back on.
    ''' </summary>
    Private Sub DataGridView1_UserDeletingRow(sender As Object, e As DataGridViewRowCancelEventArgs) Handles DataGridView1.UserDeletingRow
        Try
            If DataGridView1.Rows.Count > MaxRowCount Then
                DataGridView1.AllowUserToAddRows = False
            Else
                DataGridView1.AllowUserToAddRows = True
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub DataGridView1_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellClick
        riU = e.RowIndex
        ciU = e.ColumnIndex
    End Sub
    ''' <summary>
    ''' RowEnter also fires on keyboard navigation and programmatic focus, so the stored position
    ''' follows more than mouse clicks.
    ''' </summary>
    Private Sub DataGridView1_RowEnter(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.RowEnter
        riU = e.RowIndex
        ciU = e.ColumnIndex
    End Sub


    Private Sub DataGridView2_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView2.CellClick
        riA = e.RowIndex
        ciA = e.ColumnIndex
    End Sub
    Private Sub DataGridView2_RowEnter(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView2.RowEnter
        riA = e.RowIndex
        ciA = e.ColumnIndex
    End Sub
    Private Sub DataGridView2_UserAddedRow(sender As Object, e As DataGridViewRowEventArgs) Handles DataGridView2.UserAddedRow
        Try
            If DataGridView2.Rows.Count > MaxRowCount Then
                DataGridView2.AllowUserToAddRows = False
            Else
                DataGridView2.AllowUserToAddRows = True
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' UserDeletedRow fires after removal, so the count already excludes the deleted row.
    ''' </summary>
    Private Sub DataGridView2_UserDeletedRow(sender As Object, e As DataGridViewRowEventArgs) Handles DataGridView2.UserDeletedRow
        Try
            If DataGridView2.Rows.Count > MaxRowCount Then
                DataGridView2.AllowUserToAddRows = False
            Else
                DataGridView2.AllowUserToAddRows = True
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub DataGridView3_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView3.CellClick
        riR = e.RowIndex
        ciR = e.ColumnIndex
    End Sub
    Private Sub DataGridView3_UserAddedRow(sender As Object, e As DataGridViewRowEventArgs) Handles DataGridView3.UserAddedRow
        Try
            If DataGridView3.Rows.Count > MaxRowCount Then
                DataGridView3.AllowUserToAddRows = False
            Else
                DataGridView3.AllowUserToAddRows = True
            End If
        Catch ex As Exception
        End Try
    End Sub
    Private Sub DataGridView3_UserDeletedRow(sender As Object, e As DataGridViewRowEventArgs) Handles DataGridView3.UserDeletedRow
        Try
            If DataGridView3.Rows.Count > MaxRowCount Then
                DataGridView3.AllowUserToAddRows = False
            Else
                DataGridView3.AllowUserToAddRows = True
            End If
        Catch ex As Exception
        End Try
    End Sub
    Private Sub DataGridView3_RowEnter(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView3.RowEnter
        riR = e.RowIndex
        ciR = e.ColumnIndex
    End Sub

    Private Sub DataGridView4_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView4.CellClick
        riK = e.RowIndex
        ciK = e.ColumnIndex
    End Sub
    Private Sub DataGridView4_UserAddedRow(sender As Object, e As DataGridViewRowEventArgs) Handles DataGridView4.UserAddedRow
        Try
            If DataGridView4.Rows.Count > MaxRowCount Then
                DataGridView4.AllowUserToAddRows = False
            Else
                DataGridView4.AllowUserToAddRows = True
            End If
        Catch ex As Exception
        End Try
    End Sub
    Private Sub DataGridView4_UserDeletedRow(sender As Object, e As DataGridViewRowEventArgs) Handles DataGridView4.UserDeletedRow
        Try
            If DataGridView4.Rows.Count > MaxRowCount Then
                DataGridView4.AllowUserToAddRows = False
            Else
                DataGridView4.AllowUserToAddRows = True
            End If
        Catch ex As Exception
        End Try
    End Sub
    Private Sub DataGridView4_RowEnter(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView4.RowEnter
        riK = e.RowIndex
        ciK = e.ColumnIndex
    End Sub

    Private Sub TabPage5_Enter(sender As Object, e As EventArgs) Handles TabPage5.Enter

    End Sub
    ''' <summary>
    ''' Rebuilds the grid for the chosen slice from TdistSKLZ. Edits made to the previous slice
    ''' without pressing BtnSsklz are lost, because they were never copied back.
    ''' </summary>
    Private Sub ComboBox1_SelectionChangeCommitted(sender As Object, e As EventArgs) Handles ComboBox1.SelectionChangeCommitted
        Dim kn = ComboBox1.SelectedIndex
        With DataGridView5
            .Rows.Clear()
            .Rows.Add(3)
            .Item(0, 0).Value = "Смена I    СКЛЗ-1"
            .Item(0, 1).Value = "Смена II   СКЛЗ-2"
            .Item(0, 2).Value = "Смена III  СКЛЗ-3"
            .Item(0, 3).Value = "Смена IV   СКЛЗ-4"
            For i = 1 To 12
                For j = 1 To 4
                    .Item(i, j - 1).Value = TdistSKLZ(kn, i, j)
                Next
            Next
        End With
    End Sub

    ''' <summary>
    ''' Attaches CellEditing to the text box that the grid uses for editing, so every keystroke in a
    ''' DataGridView5 cell is filtered.
    ''' </summary>
    Private Sub editStart(ByVal sender As Object, ByVal e As DataGridViewEditingControlShowingEventArgs) _
    Handles DataGridView5.EditingControlShowing
        'Adding the event
        AddHandler DataGridView5.EditingControl.TextChanged, AddressOf CellEditing

    End Sub
    ''' <summary>
    ''' Removes each character outside the regex character set from the cell text, then moves the
    ''' cursor back one place. Example: typing "1x" leaves "1" with the cursor moved from 2 to 1.
    ''' </summary>
    Private Sub CellEditing(ByVal sender As Object, ByVal e As EventArgs)
        Dim vtb As DataGridViewTextBoxEditingControl = sender
        Dim strMatch As String = "[^12348вВ]"

        Dim strValue As String = vtb.Text

        If System.Text.RegularExpressions.Regex.IsMatch(strValue, strMatch) Then
            'Position of the cursor
            Dim selpoint As Integer = vtb.SelectionStart
            'Removing the characters that are not allowed
            vtb.Text = System.Text.RegularExpressions.Regex.Replace(strValue, strMatch, "")
            'Setting the cursor to its previous location
            vtb.SelectionStart = selpoint - 1

            ' Shows the warning for 3000 ms at the editing control's parent location.
            Tt.Show("Ввод данного символа запрещен. Разрешенные символы: 1,2,4,8,в,В", Me, vtb.Parent.Location, 3000)
        End If
    End Sub
End Class
