''' <summary>
''' A dialog that edits two lists of names kept in one shared table of slots 0 to 1000. Slots 0 to
''' 899 feed ListBox1 and slots 900 to 1000 feed ListBox2. On load, BD_UU is copied into the working
''' table tBD_UU and both lists are filled from it. Adds, edits and deletes change a list box and
''' then rewrite that list's slot range through save or save2. Moves swap two slots directly and
''' reload both lists. OK copies tBD_UU back into BD_UU and calls Write_UU, while Cancel only
''' closes.
''' </summary>
Public Class D_BUstr
    '=========================================================================
    ' Базы данных
    '=========================================================================
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        ' The working table is copied into BD_UU before Write_UU is called.
        tempBasaSave()
        Write_UU()
        MessageBoxTimeOut(Me.Handle, "Cохранено", "Программа Grafik+", MsgBoxStyle.Information, 0, 1000)
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        ' Nothing is copied into BD_UU here, so edits made since the last OK never reach it.
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub D_BUstr_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim MyToolTip As New ToolTip()
        ' From here on, any error in setting the tooltips or in loading is skipped and the next
        ' statement runs.
        On Error Resume Next

        MyToolTip.SetToolTip(BtnDel, "Удалить выбранное устройство из основной базы")
        MyToolTip.SetToolTip(BtnAdd, "Добавить устройство в основную базу")
        MyToolTip.SetToolTip(BtnEd, "Редактировать название выбранного устройства")
        MyToolTip.SetToolTip(BtnUp, "Переместить выбранное устройство на позицию вверх")
        MyToolTip.SetToolTip(BtnDn, "Переместить выбранное устройство на позицию вниз")
        MyToolTip.SetToolTip(Text1, "Строка редактирования")

        ' This must run before F_load, which reads only tBD_UU.
        tempBasaLoad()
        F_load()
    End Sub

    ''' <summary>
    ''' Clears and refills both lists from tBD_UU, skipping empty slots, so a list's order is its
    ''' slot order. Clearing drops the selection, so callers set it again afterwards.
    ''' </summary>
    Private Sub F_load()
        Dim i As Integer
        ListBox1.Items.Clear()
        For i = 0 To 899
            If tBD_UU(i) <> "" Then ListBox1.Items.Add(tBD_UU(i))
        Next i
        ListBox2.Items.Clear()
        For i = 900 To 1000
            If tBD_UU(i) <> "" Then ListBox2.Items.Add(tBD_UU(i))
        Next i
    End Sub

    Private Sub tempBasaLoad()
        Dim i As Integer
        ' All 1001 slots are copied, covering both ranges.
        For i = 0 To 1000
            tBD_UU(i) = BD_UU(i)
        Next i
    End Sub

    Private Sub tempBasaSave()
        Dim i As Integer
        For i = 0 To 1000
            BD_UU(i) = tBD_UU(i)
        Next i
    End Sub

    '=========================================================================
    Private Sub BtnUp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnUp.Click
        Dim i As Integer
        Dim B As String
        i = ListBox1.SelectedIndex

        ' This rejects both no selection (-1) and the top item. For example, selection 3 swaps
        ' slots 3 and 2, and the selection then follows the item to 2.
        If i <= 0 Then Exit Sub
        B = tBD_UU(i)
        tBD_UU(i) = tBD_UU(i - 1)
        tBD_UU(i - 1) = B
        F_load()
        ListBox1.SelectedIndex = i - 1
    End Sub

    Private Sub BtnUp2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnUp2.Click
        Dim i As Integer
        Dim B As String
        ' The list position is offset by 900 to get the slot. With no selection this gives 899,
        ' which the next test rejects along with the top item at slot 900.
        i = ListBox2.SelectedIndex + 900

        If i <= 900 Then Exit Sub
        B = tBD_UU(i)
        tBD_UU(i) = tBD_UU(i - 1)
        tBD_UU(i - 1) = B
        F_load()
        ' For example, slot 905 swaps with 904, and list position 4 is selected.
        ListBox2.SelectedIndex = i - 1 - 900
    End Sub

    '=========================================================================
    Private Sub BtnDn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnDn.Click
        Dim i As Integer
        Dim B As String
        i = ListBox1.SelectedIndex
        ' This rejects no selection and the last item, so slot i + 1 always holds a listed entry.
        If i < 0 Or i = ListBox1.Items.Count - 1 Then Exit Sub
        B = tBD_UU(i)
        tBD_UU(i) = tBD_UU(i + 1)
        tBD_UU(i + 1) = B
        F_load()
        If i = ListBox1.Items.Count - 1 Then
            ListBox1.SelectedIndex = i
        Else
            ListBox1.SelectedIndex = i + 1
        End If
    End Sub

    Private Sub BtnDn2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnDn2.Click
        Dim i As Integer
        Dim B As String
        i = ListBox2.SelectedIndex + 900
        ' This uses the same test as ListBox1, measured from slot 900.
        If i < 900 Or i - 900 = ListBox2.Items.Count - 1 Then Exit Sub
        B = tBD_UU(i)
        tBD_UU(i) = tBD_UU(i + 1)
        tBD_UU(i + 1) = B
        F_load()
        If i - 900 = ListBox2.Items.Count - 1 Then
            ListBox2.SelectedIndex = i - 900
        Else
            ListBox2.SelectedIndex = i + 1 - 900
        End If
    End Sub

    '=========================================================================

    Private Sub BtnDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnDel.Click
        If ListBox1.SelectedIndex < 0 Then Exit Sub
        ' Removing the item and then calling save shifts every later entry up one slot.
        ListBox1.Items.RemoveAt(ListBox1.SelectedIndex)
        save()
    End Sub

    Private Sub BtnDel2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnDel2.Click
        If ListBox2.SelectedIndex < 0 Then Exit Sub
        ListBox2.Items.RemoveAt(ListBox2.SelectedIndex)
        save2()
    End Sub

    '=========================================================================

    Private Sub save()
        Dim i As Integer

        ' At 901 or more entries nothing is written back, and the list and the table differ until
        ' the next F_load.
        i = ListBox1.Items.Count
        If i > 900 Then
            MsgBox("База переполнена", MsgBoxStyle.OkCancel + MsgBoxStyle.Exclamation, "Предупреждение!")
            Exit Sub
        End If

        ' Entries are written in list order into consecutive slots starting at 0.
        For i = 0 To ListBox1.Items.Count - 1
            tBD_UU(i) = ListBox1.Items(i)
        Next i

        ' The slots past the new end are blanked up to 899. For example, after going from 5
        ' entries to 4, slot 4 is cleared so the removed entry is not left behind.
        For i = ListBox1.Items.Count To 899
            tBD_UU(i) = ""
        Next i
    End Sub

    Private Sub save2()
        Dim i As Integer

        ' For example, 102 stations give 1002, which is refused.
        i = ListBox2.Items.Count + 900
        ' A count of 101 gives exactly 1001 and is accepted, which fills slots 900 to 1000.
        If i > 1001 Then
            MsgBox("База переполнена", MsgBoxStyle.OkCancel + MsgBoxStyle.Exclamation, "Предупреждение!")
            Exit Sub
        End If

        ' The slot is the list position plus 900.
        For i = 900 To ListBox2.Items.Count + 900 - 1
            tBD_UU(i) = ListBox2.Items(i - 900)
        Next i

        ' When the list holds 101 entries, this loop starts at 1001 and runs zero times.
        For i = ListBox2.Items.Count + 900 To 1000
            tBD_UU(i) = ""
        Next i
    End Sub

    '=========================================================================
    'Добавление
    '=========================================================================

    Private Sub BtnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnAdd.Click
        Dim i As Integer

        i = ListBox1.Items.Count
        ' Empty text is ignored before any capacity check.
        If Text1.Text = "" Then Exit Sub
        ' This refuses an add once 899 entries exist, so adds stop one short of the 900 that save
        ' accepts. For example, with 898 entries an add makes 899.
        If i > 898 Then
            MsgBox("База переполнена", MsgBoxStyle.OkCancel + MsgBoxStyle.Exclamation, "Предупреждение!")
            Exit Sub
        End If

        ListBox1.Items.Add(Text1.Text)
        Text1.Text = ""
        Text1.Focus()
        save()
    End Sub

    Private Sub BtnAdd2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnAdd2.Click
        Dim i As Integer

        i = ListBox2.Items.Count + 900
        If Text2.Text = "" Then Exit Sub
        ' This refuses once 100 entries exist, so adds stop at 100, while save2 accepts 101.
        If i > 999 Then
            MsgBox("База переполнена", MsgBoxStyle.OkCancel + MsgBoxStyle.Exclamation, "Предупреждение!")
            Exit Sub
        End If

        ListBox2.Items.Add(Text2.Text)
        Text2.Text = ""
        Text2.Focus()
        save2()
    End Sub

    '=========================================================================
    'Изменение
    '=========================================================================

    Private Sub BtnEd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnEd.Click
        Dim i As Integer
        Dim s As String

        i = ListBox1.SelectedIndex
        ' s holds the typed text before the list changes, so the inserted value is what was typed
        ' even if the selection handler rewrites Text1.
        s = Text1.Text
        If s = "" Then Exit Sub

        ' With a selection, the entry is replaced at the same position. Without one, s is
        ' appended, and only save's limit of 900 then applies.
        If ListBox1.SelectedIndex > -1 Then
            ListBox1.Items.RemoveAt(i)
            ListBox1.Items.Insert(i, s)
        Else
            ListBox1.Items.Add(s)
        End If
        Text1.Focus()
        save()
    End Sub

    Private Sub BtnEd2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnEd2.Click
        Dim i As Integer
        Dim s As String

        i = ListBox2.SelectedIndex
        s = Text2.Text
        If s = "" Then Exit Sub

        ' This follows the same rule as BtnEd, with save2's limit of 101 applying to an append.
        If ListBox2.SelectedIndex > -1 Then
            ListBox2.Items.RemoveAt(i)
            ListBox2.Items.Insert(i, s)
        Else
            ListBox2.Items.Add(s)
        End If
        Text2.Focus()
        save2()
    End Sub

    '=========================================================================

    Private Sub ListBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBox1.SelectedIndexChanged
        ' Loading the selected entry into the edit line lets BtnEd replace it in place.
        Text1.Text = ListBox1.SelectedItem
    End Sub

    Private Sub ListBox2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBox2.SelectedIndexChanged
        Text2.Text = ListBox2.SelectedItem
    End Sub

    Private Sub Text1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Text1.KeyPress
        ' Typed commas become semicolons, so entries typed into the first list's edit line hold no
        ' comma.
        If e.KeyChar = "," Then e.KeyChar = ";"
    End Sub
    Private Sub Text2_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Text2.KeyPress
        ' This applies the same substitution for the second list's edit line.
        If e.KeyChar = "," Then e.KeyChar = ";"
    End Sub
End Class
