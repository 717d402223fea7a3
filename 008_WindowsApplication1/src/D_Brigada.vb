''' <summary>
''' Lets the user edit the record stored in row 1 of the BD_U table through the working copy T_U, so
''' nothing is committed until OK is pressed. On load, the combo boxes are filled from distRu and
''' distRa, BD_U is copied into T_U, and T_U is shown in the controls. OK copies the controls back
''' into T_U, copies T_U over BD_U, and may call Write_MyFirstData depending on sog and sog1. It
''' then rebuilds the Form2 grid cell by cell. Cancel clears the T_ string fields and closes without
''' touching BD_U.
''' </summary>
Public Class D_Brigada

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        ProgressBar1.Value = 0
        ProgressBar1.Visible = True
        Paste_T()
        ProgressBar1.PerformStep()
        Save_Temp_Array()
        ProgressBar1.Value = 70
        ' Only sog = 0 writes without asking. sog = 1 with sog1 = 0 shows a warning and skips the
        ' write, and sog = 1 with sog1 = 1 writes only on OK; any other values skip the write.
        If sog = 0 Then Write_MyFirstData()
        If sog = 1 And sog1 = 0 Then
            MsgBox("Так как основные данные работников загружены из файла графика," & vbNewLine & _
                   "то сохранение в основную базу производиться не будет." & vbNewLine & _
                   "Данные введенные сейчас сохраняться в файле графика, при его сохранении.", MsgBoxStyle.Exclamation)
            ProgressBar1.Value = 100
        End If
        If sog = 1 And sog1 = 1 Then
            If MsgBox("Будте внимательны!" & vbLf & "Вы сохраняете данные загруженные из файла-графика!", MsgBoxStyle.OkCancel, "ПРЕДУПРЕЖДЕНИЕ!") = MsgBoxResult.Ok Then
                Write_MyFirstData()
            End If
        End If
        ProgressBar1.Value = 100
        Form2.DGV1_View()
        Dim i, j As Int16
        ' The rows run from 1 to the count in BD_U(1, 13), which Paste_T has kept within 1 to 30.
        ' The columns run from 1 to LearnMonth(intMonth). For example, a count of "5" in a 31-day
        ' month gives 155 calls to each of the two routines.
        For i = 1 To Int(BD_U(1, 13))
            For j = 1 To LearnMonth(intMonth)
                view_1(i, j)
                MET2(i, j)
            Next
        Next
        S = 1
        Form2.F_load()
        ProgressBar1.Value = 100
        ProgressBar1.Visible = False
    End Sub
    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        ' BD_U is left as it was, because only the OK handler copies T_U back into it.
        null_Temp_Array()
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub
    Private Sub Dialog_Brigada_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim tipLocal As New ToolTip()
        ' Any error in the loading steps below is skipped, and execution continues with the next
        ' statement.
        On Error Resume Next
        Dim i1, i2, i, j As Integer
        CBas1.Items.Clear()
        CBas2.Items.Clear()
        CBas3.Items.Clear()
        i2 = 0
        i1 = 0
        ' Counts the non-empty entries among slots 0 to 50; the loops below then add slots 0 to
        ' count−1, so filled entries are expected to start at 0 without gaps.
        For j = 0 To 50
            If distRu(1, j) <> "" Then
                i2 = i2 + 1
            End If
            If distRa(1, j) <> "" Then
                i1 = i1 + 1
            End If
        Next
        For i = 0 To i2 - 1
            CBas1.Items.Add(distRu(1, i))
            CBas2.Items.Add(distRu(1, i))
        Next

        For i = 0 To i1 - 1
            ' The count comes from row 1 of distRa, but the displayed text comes from row 2.
            CBas3.Items.Add((distRa(2, i)))
        Next
        T_Array()
        Paste_TBox()
    End Sub
    Private Sub T_Array()
        Dim i, p As Integer
        ' Copies every cell of 31 by 301, so edits and the clamping in Paste_TBox affect only the
        ' copy.
        For i = 0 To 30
            For p = 0 To 300
                T_U(i, p) = BD_U(i, p)
            Next
        Next
    End Sub
    Private Sub Paste_TBox()
        TBox_KP.Text = T_U(1, 14)
        TBox_SL.Text = T_U(1, 1)
        TBox_Di.Text = T_U(1, 2)
        TBox_LINE.Text = T_U(1, 15)
        TBox_NDi.Text = T_U(1, 3)
        CBas1.Text = T_U(1, 4)
        TBoxSD1.Text = T_U(1, 5)
        TBox_InB.Text = T_U(1, 6)
        CBas2.Text = T_U(1, 7)
        TBoxSD2.Text = T_U(1, 8)
        TBox_CK.Text = T_U(1, 9)
        TBoxNNT.Text = T_U(1, 10)
        CBas3.Text = T_U(1, 20)
        TBox_NoU.Text = T_U(1, 11)
        TBox_NaU.Text = T_U(1, 12)

        ' Clamps the count to the range 1 to 30: "45" becomes "30", and "0" or non-numeric text
        ' becomes "1", since Val returns 0 for it.
        If Val(T_U(1, 13)) > 30 Then
            T_U(1, 13) = "30"
        End If
        If Val(T_U(1, 13)) < 1 Then
            T_U(1, 13) = "1"
        End If
        TBox_KOL.Text = T_U(1, 13)
    End Sub
    Private Sub Paste_T()
        T_U(1, 15) = TBox_LINE.Text
        T_U(1, 14) = TBox_KP.Text
        T_U(1, 1) = TBox_SL.Text
        T_U(1, 2) = TBox_Di.Text
        T_U(1, 3) = TBox_NDi.Text
        T_U(1, 4) = CBas1.Text
        T_U(1, 5) = TBoxSD1.Text
        T_U(1, 6) = TBox_InB.Text
        T_U(1, 7) = CBas2.Text
        T_U(1, 8) = TBoxSD2.Text
        T_U(1, 9) = TBox_CK.Text
        T_U(1, 10) = TBoxNNT.Text
        T_U(1, 20) = CBas3.Text
        T_U(1, 11) = TBox_NoU.Text
        T_U(1, 12) = TBox_NaU.Text
        ' Applies the same 1 to 30 clamp before storing, which keeps the OK loop over rows within
        ' that range.
        If Val(TBox_KOL.Text) < 1 Then
            TBox_KOL.Text = "1"
        End If
        If Val(TBox_KOL.Text) > 30 Then
            TBox_KOL.Text = "30"
        End If
        T_U(1, 13) = TBox_KOL.Text
    End Sub
    Private Sub Save_Temp_Array()
        Dim i, p As Integer
        For i = 0 To 30
            For p = 0 To 300
                BD_U(i, p) = T_U(i, p)
            Next
        Next
    End Sub
    Private Sub null_Temp_Array()
        T_NaS = ""
        T_KC = ""
        T_KP = ""
        T_ND = ""
        T_Boss = ""
        T_As1 = ""
        T_As2 = ""
        T_TUL = ""
        T_Ing = ""
        T_IDoc = ""
        T_NBr = ""
        T_NaB = ""
        T_NoU = ""
        T_NaU = ""
        T_Kol = ""
    End Sub
    Private Sub CBas1_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles CBas1.SelectionChangeCommitted
        ' The item order matches distRu row 1 from index 0, so choosing item k shows distRu(2, k).
        TBoxSD1.Text = distRu(2, CBas1.SelectedIndex)
    End Sub
    Private Sub CBas2_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles CBas2.SelectionChangeCommitted
        TBoxSD2.Text = distRu(2, CBas2.SelectedIndex)
    End Sub
End Class
