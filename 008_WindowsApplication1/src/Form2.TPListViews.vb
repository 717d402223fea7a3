' Both routines fill DataGridView1 from form-wide arrays, clearing its rows before adding new
' ones. M_TP is indexed by row, by column col2, by slot 1 to 10 and by field. Field 1 holds a
' 1-based index into TP and tpTXT_, and fields 7 and 8 can point at other BD_RU rows.
' view_ListTP_individ shows the slots of one row2, colouring each row by its kind, by search match
' and by duplicate index. view_ListTP_all walks rows Nrow to Krow, skipping vacancy rows: a first
' pass fills clBr, then a second pass rebuilds the grid. Callers must set row2 or Nrow/Krow, col2,
' intMonth and the search state (sFind, nFind, TIi) before calling.
Imports System.Runtime.InteropServices
Imports System
Imports System.Drawing.Printing
Imports System.Text.RegularExpressions

Partial Public Class Form2
    Inherits System.Windows.Forms.Form

#Region "ВЫВОД в DataGridView1 данных по конкретному тп"
    ''' <summary>
    ''' Builds one grid row per filled slot of M_TP(row2, col2, ...) and stops at the first slot
    ''' whose field 1 gives an index below zero. Each pass of the loop adds exactly one row, because
    ''' the three field-7/field-8 cases below cover every combination. So the search highlight and
    ''' the duplicate colouring can address rows by position.
    ''' </summary>
    Sub view_ListTP_individ()
        vFind = 0 ' метка случая, когда поиск непосредственно на листе 
        chkTP = 1 ' метка для  ToolTip1 обнуляется чтобы не выскакивало постоянно, используется для всех листов где имеется DataGridView1
        ' ВЫВОД ТП предусмотрен только на листах с UserControl11 - часть БДТП и РЕЕСТР ЭКГ
        Dim i As Int32
        Dim g_txt_plus As New List(Of String)
        Dim my_arr() As String
        Dim my_tp As String
        Dim mylist As New List(Of String)
        DataGridView1.Rows.Clear() ' обнуляем таблицу при поступлении новых данных

        ' Column 10 receives faz, the two-character value taken below, so it is only shown when
        ' RUTPTmp(40, 1) is above 1.
        If Val(RUTPTmp(40, 1)) > 1 Then
            DataGridView1.Columns(10).Visible = True
        Else : DataGridView1.Columns(10).Visible = False
        End If
        For i = 1 To 10
            ' For example, a field-1 value of "4" gives n = 3, while an empty or "0" field gives
            ' -1 and ends the list.
            Dim n As Int32 = (Val(M_TP(row2, col2, i, 1)) - 1) ' индекс в массиве до вставки добавлено единица !!  
            If n >= 0 Then
                ' mylist keeps slot values in the same order as the grid rows. It is filled only
                ' when n >= 0, which is exactly when a row is added, so mylist(i) matches Rows(i)
                ' in the duplicate check below.
                g_txt_plus.Add(M_TP(row2, col2, i, 1))
                mylist.Add(M_TP(row2, col2, i, 1))
            End If
            If n < 0 Then Exit For
            Dim mas As String = M_TP(row2, col2, i, 2)
            Dim nir As String = M_TP(row2, col2, i, 5)
            Dim kkk As Integer = Val(M_TP(row2, col2, i, 6))
            Dim faz As String

            ' A field-6 value of 31 takes its two characters from BD_U(1, 12); any other value is
            ' used as a row index into RUTPTmp.
            If kkk = 31 Then
                faz = Microsoft.VisualBasic.Left(BD_U(1, 12), 2)
            Else
                faz = Microsoft.VisualBasic.Left(RUTPTmp(kkk, 2), 2)
            End If

            ' IndexScb0 is shared form state and is reset before every slot.
            IndexScb0 = 0
            Dim c_pl As Boolean
            If M_TP(row2, col2, i, 3) = "1" Then
                c_pl = True
            Else : c_pl = False
            End If


            If Val(M_TP(row2, col2, i, 7)) = 0 And Val(M_TP(row2, col2, i, 8)) = 0 Then ' ТП-Линий обслуживания не выполняется
                Dim var1 As String = BD_RU(row2, 1)
                Dim tp_ As String
                If tpTXT_(n, 0) <> "" Then
                    tp_ = tpTXT_(n, 0)
                Else : tp_ = TP(n, 3)
                End If

                ' The 12 cells are, in order: the field-3 flag (a Boolean stored as its string
                ' text), "day.month." built from col2 and intMonth (col2 = 7, intMonth = 3 gives
                ' "7.3."), four TP/tpTXT_ values, the person text var1, TP(n, 5), then fields 2
                ' and 5, faz and n.
                Dim vvv As String() = New String() {c_pl, Trim(Str(col2)) + "." + Trim(Str(intMonth)) + ".", TP(n, 8), TP(n, 2), tp_, TP(n, 4), var1, TP(n, 5), mas, nir, faz, n}
                DataGridView1.Rows.Add(vvv)

                DataGridView1.Rows(DataGridView1.Rows.Count - 1).DefaultCellStyle.BackColor = Color.White

            End If
            If Val(M_TP(row2, col2, i, 7)) <> 0 And Val(M_TP(row2, col2, i, 8)) = 0 Then ' ТП-Линия обслуживания выполняется
                ' Field 7 is used as a BD_RU row number, so the name shown is taken from that row
                ' instead of row2.
                Dim var1 As String = BD_RU(CInt(Val(M_TP(row2, col2, i, 7))), 1)
                Dim tp_ As String
                If tpTXT_(n, 0) <> "" Then
                    tp_ = tpTXT_(n, 0)
                Else : tp_ = TP(n, 3)
                End If
                Dim vvv As String() = New String() {c_pl, Trim(Str(col2)) + "." + Trim(Str(intMonth)) + ".", TP(n, 8), TP(n, 2), tp_, TP(n, 4), var1, TP(n, 5), mas, nir, faz, n}
                DataGridView1.Rows.Add(vvv)

                DataGridView1.Rows(DataGridView1.Rows.Count - 1).DefaultCellStyle.BackColor = Color.LightGoldenrodYellow

            End If
            If Val(M_TP(row2, col2, i, 8)) <> 0 Then ' Если имеется информация по ТП-Околосток"
                Dim var1 As String = BD_RU(row2, 1) ' ТП-Линий обслуживания не выполняется
                Dim tp_ As String
                If tpTXT_(n, 0) <> "" Then
                    tp_ = tpTXT_(n, 0)
                Else : tp_ = TP(n, 3)
                End If
                ' When field 8 is set, cell 7 holds text built from columns 39 and 40 of the BD_RU
                ' row that field 8 points to, instead of TP(n, 5).
                Dim vvv As String() = New String() {c_pl, Trim(Str(col2)) + "." + Trim(Str(intMonth)) + ".", TP(n, 8), TP(n, 2), tp_, TP(n, 4), _
                                                    var1 _
                                                    , " выполняется на околотке " + BD_RU(Val(M_TP(row2, col2, i, 8)), 39) + " - " + BD_RU(Val(M_TP(row2, col2, i, 8)), 40), _
                                                    mas, nir, faz, n}
                DataGridView1.Rows.Add(vvv)
                DataGridView1.Rows(DataGridView1.Rows.Count - 1).DefaultCellStyle.BackColor = Color.LightGoldenrodYellow
            End If
            Dim fd As Int16 = 0
            Dim fs_1 As String = ""
            Dim Value_Tp As String = sFind
            ' Only a TP(n, 3) of at least five characters is searched. The five characters
            ' starting where sFind occurs become the candidate. For example, with "abc 12.50 x"
            ' and sFind "12.5", InStr returns 5 and Mid gives "12.50".
            If Len(Trim(TP(n, 3))) >= 5 Then
                fd = InStr(1, Trim(TP(n, 3)), Value_Tp)
                If fd > 0 Then
                    fs_1 = Mid(Trim(TP(n, 3)), fd, 5)
                    fd = 0
                Else : fs_1 = ""
                End If
            End If
            Dim s_1 As String = fs_1
            Dim m As String = ""
            ' An empty candidate is replaced so that the regex always runs on non-empty text. m
            ' then stays empty unless sFind has that same numeric value.
            If s_1 = "" Then s_1 = "999999999"

            ' Every signed or dotted number in the candidate is extracted. m keeps the last one
            ' whose Val equals Val(sFind); "12.50" matches "12.5" numerically.
            Dim Matches As String() = Regex.Matches(s_1, "[-|\.]*[0-9]+(\.[0-9]+)?").Cast(Of Object)().[Select](Function(g) g.ToString()).ToArray()
            Dim joined As String = String.Join(vbNewLine, Matches)
            Dim splitted As String() = joined.Split(New [Char]() {vbCrLf})
            For c As Short = 0 To splitted.Length - 1
                If Val(splitted(c)) = Val(sFind) Then m = Trim(splitted(c))
            Next
            ' The row just added turns LightPink on a match. nFind 0 compares TP(n, 2) with sFind
            ' as exact text; nFind 1 compares the extracted number.
            If TIi = "все" Or TIi = "" Then
                If nFind = 0 And TP(n, 2) = sFind Or nFind = 1 And m <> "" And Val(m) = Val(sFind) Then
                    DataGridView1.Rows(DataGridView1.Rows.Count - 1).DefaultCellStyle.BackColor = Color.LightPink
                End If
            Else
                ' And binds tighter than Or, so the TIi filter on TP(n, 8) applies only to the
                ' nFind = 0 test, and a numeric match with nFind = 1 colours the row regardless of
                ' TIi.
                If TP(n, 8) = TIi And (nFind = 0 And TP(n, 2) = sFind) Or nFind = 1 And m <> "" And Val(m) = Val(sFind) Then
                    DataGridView1.Rows(DataGridView1.Rows.Count - 1).DefaultCellStyle.BackColor = Color.LightPink
                End If
            End If
        Next

        Dim listNoDups = New List(Of String)()
        For Each item In mylist
            If (Not listNoDups.Contains(item)) Then
                listNoDups.Add(item)
            End If
        Next
        Dim test() As String = listNoDups.ToArray()
        ' Duplicate slot values are coloured in pairs, and later pairs overwrite earlier colours.
        ' For values 3,3,3 the pairs (0,1), (0,2) and (1,2) leave row 0 Moccasin, row 1 Moccasin
        ' and row 2 LightSalmon. This overwrites any pink search highlight on those rows.
        If mylist.Count <> test.Length Then
            For i = 0 To mylist.Count - 2
                For ii = i + 1 To mylist.Count - 1
                    If mylist(i) = mylist(ii) Then
                        DataGridView1.Rows(i).DefaultCellStyle.BackColor = Color.Moccasin
                        DataGridView1.Rows(ii).DefaultCellStyle.BackColor = Color.LightSalmon
                    End If
                Next
            Next
        End If

        Dim CntRow As Integer = DataGridView1.Rows.Count
        Dim Offset As Integer = DataGridView1.VerticalScrollingOffset
        DataGridView1.Columns(0).DefaultCellStyle.BackColor = Color.White
        DataGridView1.ClearSelection()
    End Sub
#End Region

#Region " ВЫВОД ТП по всем в конкретном Подразделении и Периоде  "
    ''' <summary>
    ''' Lists every slot of every non-vacancy row from Nrow to Krow for column col2. The search
    ''' colouring rules are the same as in view_ListTP_individ, but the search runs on all of TP(n,
    ''' 3) rather than a five-character window.
    ''' </summary>
    Sub view_ListTP_all()
        vFind = 1
        chkTP = 0

        ' ВЫВОД ТП предусмотрен только на листах с UserControl11 - часть БДТП и РЕЕСТР ЭКГ
        Dim i As Int32
        Dim SS As String
        Dim clri As Integer = 0

        If Val(RUTPTmp(40, 1)) > 1 Then
            DataGridView1.Columns(10).Visible = True
        Else : DataGridView1.Columns(10).Visible = False
        End If

        For x As Integer = Nrow To Krow
            ' Vacancy rows are recognised only in these three spellings of the word.
            If BD_RU(x, 1) <> "вакансия" And BD_RU(x, 1) <> "Вакансия" And BD_RU(x, 1) <> "ВАКАНСИЯ" Then
                For y = 1 To 10

                    Dim n As Int32 = (Val(M_TP(x, col2, y, 1)) - 1) ' индекс в массиве до вставки добавлено единица !! 
                    If n < 0 Then Exit For
                    Dim tp_ As String
                    If tpTXT_(n, 0) <> "" Then
                        tp_ = tpTXT_(n, 0)
                    Else : tp_ = TP(n, 3)
                    End If
                    Dim SS_2 As String = M_TP(x, col2, y, 2)
                    Dim nir As String = M_TP(x, col2, y, 5)
                    ' The first pass counts slots whose field 7 is zero or equals the row itself,
                    ' without checking field 8. It writes one clBr flag per counted slot, in
                    ' row-then-slot order, so clBr positions need not match grid rows added by the
                    ' second pass.
                    If Val(M_TP(x, col2, y, 7)) = 0 Or Val(M_TP(x, col2, y, 7)) = x Then ' ТП-Линий обслуживания не выполняется
                        If M_TP(x, col2, y, 3) = "1" Then
                            ' Field 3 decides both the leading "+ " or "- " of the text and the
                            ' clBr flag (1 or 0). SS is overwritten on each slot.
                            Dim Var = "+ " + Trim(Str(col2)) + "." + Trim(Str(intMonth)) + "." + vbTab + " - " & BD_RU(x, 1) + " -(тп:" + TP(n, 2) + ")-(тк:" + tp_ + ") " & "-/" + TP(n, 4) + "/ " & "-" + vbTab + TP(n, 5) + " -(" & TP(n, 6) & ") =" + SS_2
                            SS = Var
                            clBr(clri) = 1
                        Else
                            Dim Var = "- " + Trim(Str(col2)) + "." + Trim(Str(intMonth)) + "." + vbTab + " - " & BD_RU(x, 1) + " -(тп:" + TP(n, 2) + ")-(тк:" + tp_ + ") " & "-/" + TP(n, 4) + "/ " & "-" + vbTab + TP(n, 5) + " -(" & TP(n, 6) & ") =" + SS_2

                            SS = Var
                            clBr(clri) = 0
                        End If

                        clri = clri + 1
                    End If
                Next
            End If
        Next

        ' The grid is cleared only after the first pass, so clBr is complete before any row is
        ' added.
        DataGridView1.Rows.Clear()

        For x As Integer = Nrow To Krow
            If BD_RU(x, 1) <> "вакансия" And BD_RU(x, 1) <> "Вакансия" And BD_RU(x, 1) <> "ВАКАНСИЯ" Then
                For y = 1 To 10

                    Dim n As Int32 = (Val(M_TP(x, col2, y, 1)) - 1) ' индекс в массиве до вставки добавлено единица !!
                    If n < 0 Then Exit For

                    Dim SS_2 As String = M_TP(x, col2, y, 2)

                    Dim nir As String = M_TP(x, col2, y, 5)
                    Dim kkk As Integer = Val(M_TP(x, col2, y, 6))
                    Dim faz As String

                    If kkk = 31 Then
                        faz = Microsoft.VisualBasic.Left(BD_U(1, 12), 2)
                    Else
                        faz = Microsoft.VisualBasic.Left(RUTPTmp(kkk, 2), 2)
                    End If

                    IndexScb0 = 0
                    ' A slot with both fields 7 and 8 zero gets a row with no row colour, so
                    ' column 0 keeps the Coral set at the end.
                    If Val(M_TP(x, col2, y, 7)) = 0 And Val(M_TP(x, col2, y, 8)) = 0 Then ' ТП-Линий обслуживания не выполняется
                        Dim c_pl As Boolean
                        If M_TP(x, col2, y, 3) = "1" Then
                            c_pl = True
                        Else : c_pl = False
                        End If
                        Dim var1 As String = BD_RU(x, 1)
                        Dim tp_ As String
                        If tpTXT_(n, 0) <> "" Then
                            tp_ = tpTXT_(n, 0)
                        Else : tp_ = TP(n, 3)
                        End If
                        Dim vvv As String() = New String() {c_pl, Trim(Str(col2)) + "." + Trim(Str(intMonth)) + ".", TP(n, 8), TP(n, 2), tp_, TP(n, 4), var1, TP(n, 5), SS_2, nir, faz, n}
                        DataGridView1.Rows.Add(vvv)

                    End If
                    If Val(M_TP(x, col2, y, 7)) <> 0 And Val(M_TP(x, col2, y, 8)) = 0 Then ' ТП-Линия обслуживания выполняется
                        Dim c_pl As Boolean
                        If M_TP(x, col2, y, 3) = "1" Then
                            c_pl = True
                        Else : c_pl = False
                        End If
                        ' The name comes from the BD_RU row given by field 7, while the text in
                        ' column 7 uses columns 39 and 40 of the current row x.
                        Dim var1 As String = BD_RU(CInt(Val(M_TP(x, col2, y, 7))), 1)
                        Dim tp_ As String
                        If tpTXT_(n, 0) <> "" Then
                            tp_ = tpTXT_(n, 0)
                        Else : tp_ = TP(n, 3)
                        End If
                        Dim vvv As String() = New String() {c_pl, Trim(Str(col2)) + "." + Trim(Str(intMonth)) + ".", TP(n, 8), TP(n, 2), tp_, TP(n, 4), _
                                                            var1, _
                                                            "На околотке:" + BD_RU(x, 39) + " - " + BD_RU(x, 40) + "  " + TP(n, 5), _
                                                            SS_2, nir, faz, n}
                        DataGridView1.Rows.Add(vvv)
                        ' Only cells 1 to 7 get Moccasin, leaving cell 0 and the later cells on
                        ' their default style.
                        DataGridView1.Rows(DataGridView1.Rows.Count - 1).Cells(1).Style.BackColor = Color.Moccasin
                        DataGridView1.Rows(DataGridView1.Rows.Count - 1).Cells(2).Style.BackColor = Color.Moccasin
                        DataGridView1.Rows(DataGridView1.Rows.Count - 1).Cells(3).Style.BackColor = Color.Moccasin
                        DataGridView1.Rows(DataGridView1.Rows.Count - 1).Cells(4).Style.BackColor = Color.Moccasin
                        DataGridView1.Rows(DataGridView1.Rows.Count - 1).Cells(5).Style.BackColor = Color.Moccasin
                        DataGridView1.Rows(DataGridView1.Rows.Count - 1).Cells(6).Style.BackColor = Color.Moccasin
                        DataGridView1.Rows(DataGridView1.Rows.Count - 1).Cells(7).Style.BackColor = Color.Moccasin
                    End If
                    ' A slot with field 8 set adds no row and skips the search colouring. Without
                    ' this skip, the highlight would land on the previous slot's row.
                    If Val(M_TP(x, col2, y, 8)) <> 0 Then Continue For
                    Dim s_1 As String = TP(n, 3)

                    Dim m As String = ""

                    ' As in view_ListTP_individ, an empty TP(n, 3) is replaced before the regex
                    ' runs, and the pieces are compared to sFind by their numeric value.
                    If s_1 = "" Then s_1 = "999999999"
                    Dim Matches As String() = Regex.Matches(s_1, "[-|\.]*[0-9]+(\.[0-9]+)?").Cast(Of Object)().[Select](Function(g) g.ToString()).ToArray()
                    Dim joined As String = String.Join(vbNewLine, Matches)
                    Dim splitted As String() = joined.Split(New [Char]() {vbCrLf})
                    For c As Short = 0 To splitted.Length - 1
                        If Val(splitted(c)) = Val(sFind) Then m = Trim(splitted(c))
                    Next
                    If TIi = "все" Or TIi = "" Then
                        If nFind = 0 And TP(n, 2) = sFind Or nFind = 1 And m <> "" And Val(m) = Val(sFind) Then
                            DataGridView1.Rows(DataGridView1.Rows.Count - 1).DefaultCellStyle.BackColor = Color.LightPink
                        End If
                    Else

                        If TP(n, 8) = TIi And (nFind = 0 And TP(n, 2) = sFind) Or nFind = 1 And m <> "" And Val(m) = Val(sFind) Then
                            DataGridView1.Rows(DataGridView1.Rows.Count - 1).DefaultCellStyle.BackColor = Color.LightPink
                        End If
                    End If
                Next
            End If
        Next

        Dim CntRow As Integer = DataGridView1.Rows.Count
        Dim Offset As Integer = DataGridView1.VerticalScrollingOffset

        ' Column 0 becomes read-only here, and Coral is its default background. In DataGridView
        ' style inheritance a row's DefaultCellStyle takes precedence over the column's, so
        ' LightPink rows show pink in column 0.
        DataGridView1.Columns(0).ReadOnly = True
        DataGridView1.Columns(0).DefaultCellStyle.BackColor = Color.Coral
        DataGridView1.ClearSelection()
    End Sub

#End Region

End Class
