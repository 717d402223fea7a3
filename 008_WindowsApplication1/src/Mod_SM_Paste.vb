' Turns the file name in NFicon into a resource name and shows that image in Form2's grid. The
' name loses its extension, has "-" and "." changed to "_", and gets prefixes and suffixes from
' GR, PrtE and MS0.
Partial Module Mod_SM_Paste
    Public kState(255) As Byte
    Public rPP As Short
    Public cPP As Short
    Sub PICT_View()
        rowIm = row
        Dim L As Integer = Len(NFicon)
        ' Drops the last four characters, so "a-b.png" becomes "a-b".
        Dim SNFicon As String = Left(NFicon, L - 4)
        L = Len(SNFicon)
        SNFicon = Replace(SNFicon, "-", "_")
        SNFicon = Replace(SNFicon, ".", "_")

        ' Names not starting with these letters or with "NE" get a leading "_", so "a_b" becomes
        ' "_a_b".
        If (Left(SNFicon, 1) <> "_") And (Left(SNFicon, 1) <> "B") And (Left(SNFicon, 1) <> "Z") And (Left(SNFicon, 1) <> "M") And (Left(SNFicon, 1) <> "O") And (Left(SNFicon, 1) <> "Y") And (Left(SNFicon, 1) <> "E") And (Left(SNFicon, 2) <> "NE") Then SNFicon = "_" + SNFicon

        If GR(row1, col1, 5) = 1 And (GR(row1, col1, 3) = 20 Or GR(row1, col1, 2) = 20) Then SNFicon += "k"

        If PrtE = 4 And SNFicon = "E" Then SNFicon = "EE"
        If PrtE = 4 And SNFicon = "NE" Then SNFicon = "NEE"

        If (MS0 = 1) Then SNFicon = "Th" & SNFicon
        If (MS0 = 2) Then SNFicon = "sTh" & SNFicon

        If SNFicon = "Z" Then SNFicon = "hZZZ"
        Try

            ' Writes to the row above rowIm.
            Form2.dgv1.Item(colIm, rowIm - 1).Value = My.Resources.ResourceManager.GetObject(SNFicon)

        Catch ex As Exception
            MsgBox(" ОШИБКА: " + ex.Message, vbExclamation, "ВНИМАНИЕ!")
        Finally
        End Try
        ' Cleared even when the lookup fails.
        NFicon = ""
    End Sub

End Module
