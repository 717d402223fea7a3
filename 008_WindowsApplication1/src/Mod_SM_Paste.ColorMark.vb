' Applies the selected mark number colorMet to one schedule cell. MET stores the mark and its text
' index in GR, puts the mark text in M_TP, then colours the cell in Form2.dgv1 and sets its
' tooltip. Data row r is grid row r - 1.
Imports System.Data.Common
Partial Module Mod_SM_Paste

    Sub MET(ByVal r As Integer, ByVal c As Integer)

        ' Columns outside 1 to LearnMonth(intMonth) are ignored.
        If c <= 0 Or c > LearnMonth(intMonth) Then
        Else
            If BD_RU(r, 1) = "Вакансия" Then Exit Sub
            If GR(r, c, 6) = 9 Then Exit Sub

            ' Values outside 1 to 9 reset colorMet and the stored mark to 0. A value of 9 leaves
            ' GR(r, c, 6) unchanged.
            If colorMet <= 0 Or colorMet > 9 Then
                colorMet = 0
                GR(r, c, 6) = 0
            End If
            If colorMet > 0 And colorMet < 9 Then
                GR(r, c, 6) = colorMet
            End If

            ' The placeholder entry is stored as empty text.
            If MET_Tb(MET_T1(colorMet)) = "< пустое значение >" Then
                M_TP(r, c, 0, 0) = ""
            Else
                M_TP(r, c, 0, 0) = MET_Tb(MET_T1(colorMet))
            End If

            GR(r, c, 7) = MET_T1(colorMet)

            ' The colour follows the stored mark, not colorMet. With colorMet 9 the cell keeps its
            ' earlier colour.
            Select Case GR(r, c, 6)
                Case 0 : Form2.dgv1.Rows(r - 1).Cells(c).Style.BackColor = Form2.dgv1.RowsDefaultCellStyle.BackColor
                Case 1 : Form2.dgv1.Rows(r - 1).Cells(c).Style.BackColor = Color.FromArgb(255, 253, 212, 199)
                Case 2 : Form2.dgv1.Rows(r - 1).Cells(c).Style.BackColor = Color.FromArgb(255, 255, 255, 170)
                Case 3 : Form2.dgv1.Rows(r - 1).Cells(c).Style.BackColor = Color.FromArgb(255, 181, 241, 185)
                Case 4 : Form2.dgv1.Rows(r - 1).Cells(c).Style.BackColor = Color.FromArgb(255, 195, 207, 233)
                Case 5 : Form2.dgv1.Rows(r - 1).Cells(c).Style.BackColor = Color.Fuchsia
                Case 6 : Form2.dgv1.Rows(r - 1).Cells(c).Style.BackColor = Color.Aqua
                Case 7 : Form2.dgv1.Rows(r - 1).Cells(c).Style.BackColor = Color.Violet
                Case 8 : Form2.dgv1.Rows(r - 1).Cells(c).Style.BackColor = Color.DarkViolet
            End Select

            ' When code 53 is in slot 4, its sick-leave text replaces either vacation label
            ' because it is set last. A negative index matches neither case, so the old tooltip
            ' stays.
            Select Case GR(r, c, 7)
                Case Is > 0
                    Form2.dgv1(c, r - 1).ToolTipText = M_TP(r, c, 0, 0)
                    If GR(r, c, 1) = 50 Then Form2.dgv1.Rows(r - 1).Cells(c).ToolTipText = M_TP(r, c, 0, 0) & " - ОТПУСК КАЛЕНДАРНЫЕ ДНИ"
                    If GR(r, c, 1) = 51 Then Form2.dgv1.Rows(r - 1).Cells(c).ToolTipText = M_TP(r, c, 0, 0) & " - ОТПУСК РАБОЧИЕ ДНИ"
                    If GR(r, c, 4) = 53 Then Form2.dgv1.Rows(r - 1).Cells(c).ToolTipText = M_TP(r, c, 0, 0) & " - БОЛЬНИЧНЫЙ"
                Case 0
                    Form2.dgv1(c, r - 1).ToolTipText = ""
                    If GR(r, c, 1) = 50 Then Form2.dgv1.Rows(r - 1).Cells(c).ToolTipText = "ОТПУСК КАЛЕНДАРНЫЕ ДНИ"
                    If GR(r, c, 1) = 51 Then Form2.dgv1.Rows(r - 1).Cells(c).ToolTipText = "ОТПУСК РАБОЧИЕ ДНИ"
                    If GR(r, c, 4) = 53 Then Form2.dgv1.Rows(r - 1).Cells(c).ToolTipText = "БОЛЬНИЧНЫЙ"
            End Select

        End If

    End Sub

End Module
