Partial Module Mod_SM_Paste

    ''' <summary>
    ''' Toggles a sick-leave mark on the grid cell chosen by the shared row1 and col1. When slot 4
    ''' already holds 53, slots 4 and 6 are reset to 0 and the cell's tooltip and default back
    ''' colour return. Otherwise 53 and colorMet are stored, and the cell turns orange with a
    ''' sick-leave tooltip. view_1 then runs for that cell.
    ''' </summary>
    Public Sub SM_B()
        '***************************************
        '                БОЛЬНИЧНЫЙ
        '***************************************
        If GR(row1, col1, 4) = 53 Then
            GR(row1, col1, 4) = 0
            GR(row1, col1, 6) = 0
            ' GR row numbers run one higher than dgv1 rows, hence row1 - 1.
            Form2.dgv1.Rows(row1 - 1).Cells(col1).ToolTipText = ""
            Form2.dgv1.Rows(row1 - 1).Cells(col1).Style.BackColor = Form2.dgv1.RowsDefaultCellStyle.BackColor
        Else
            GR(row1, col1, 4) = 53
            GR(row1, col1, 6) = colorMet
            Form2.dgv1.Rows(row1 - 1).Cells(col1).ToolTipText = "БОЛЬНИЧНЫЙ"
            Form2.dgv1.Rows(row1 - 1).Cells(col1).Style.BackColor = Color.Orange
        End If
        Dim tbn As Integer = CInt(GR(row1, col1, 1))
        Dim obj As Integer = CInt(GR(row1, col1, 2))
        Dim brig As Integer = CInt(GR(row1, col1, 3))
        view_1(row1, col1)

    End Sub

End Module
