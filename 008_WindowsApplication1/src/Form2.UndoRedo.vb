' Provides undo and redo for the form's two working arrays, GR and M_TP, which are kept as
' whole-array snapshots in clipGR and clipM_TP indexed by the position cl. Before an undo, ClipDo
' copies the live arrays into slot cl + 1, then slot cl is copied back and cl drops by one. A redo
' raises cl and copies back slot cl + 1, so undo and redo use the same slot. clDo bounds redo, and
' clipStr gives each step's caption for tooltips and lists. ListBoxRe is kept in step by removing
' items from its top on undo and inserting at its top on redo, while ListBoxDo is rebuilt each
' time its panel opens.
Partial Public Class Form2
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Status-bar label that the undo and redo steps fill with the cl, clDo and clReDo counters,
    ''' and that ListBoxRe_MouseClick overwrites with the elapsed time.
    ''' </summary>
    Friend WithEvents TSSL_massiv As System.Windows.Forms.ToolStripStatusLabel

    Private Sub RBtnMENU_HELP_MouseDown(sender As Object, e As MouseEventArgs) Handles RBtnMENU_HELP.MouseDown
        RBtnMENU_HELP.ForeColor = colorALL
    End Sub

    Private Sub cbtnRe2_MouseClick(sender As Object, e As MouseEventArgs) Handles cbtnRe2.MouseClick, cbtnRe2d.MouseClick
        ' When Panel1 is shown, the list drops below cbtnRe2; otherwise it drops below cbtnRe2d,
        ' whose Top is relative to PanelBDostup, so that panel's Top is added.
        If Panel1.Visible = True Then
            PanelRe.Left = cbtnRe2.Location.X
            PanelRe.Top = Me.cbtnRe2.Top + Me.cbtnRe2.Height + 1
        Else
            PanelRe.Left = Me.cbtnRe2d.Location.X
            PanelRe.Top = Me.PanelBDostup.Top + Me.cbtnRe2d.Top + Me.cbtnRe2d.Height + 6
        End If

        ' A second click closes the panel. Opening it clears any selection left from the last
        ' hover, so no step starts highlighted.
        If PanelRe.Visible = True Then
            PanelRe.Visible = False

        Else
            PanelRe.Visible = True
            ListBoxRe.Focus()
            ListBoxRe.ClearSelected()
        End If
        ' ListBoxRe is not rebuilt here because the undo and redo steps keep its items, so only
        ' the caption and the size are refreshed.
        Labelre.Text = "Отмена  действий"
        SetListBoxAutoSize(ListBoxRe)
    End Sub

    Private Sub ListBoxRe_MouseLeave(sender As Object, e As EventArgs) Handles ListBoxRe.MouseLeave
        ' Leaving the list closes it without undoing anything.
        PanelRe.Visible = False
    End Sub

    Private Sub ListBoxRe_MouseMove(sender As Object, e As MouseEventArgs) Handles ListBoxRe.MouseMove
        Dim i, zi As Int16
        ' Selects the hovered item and every item above it, since undoing one step also undoes all
        ' newer ones above it. sender is Object, so these are late-bound calls.
        ListBoxRe.ClearSelected()
        sender.SelectedIndex = sender.IndexFromPoint(e.Location)
        zi = ListBoxRe.SelectedIndex

        For i = 0 To zi
            ListBoxRe.SetSelected(i, True)
        Next
        ' After the loop, i is zi + 1, the number of selected steps, so hovering the third item
        ' gives 3. Below the last item the index is -1, the loop is skipped and i stays 0. Str
        ' puts a space before the number.
        Labelre.Text = "Отмена " & Str(i) & " действий"
    End Sub
    ''' <summary>
    ''' Sizes ListBoxRe and PanelRe to fit the items. On an empty list it returns at once, and the
    ''' panel keeps its previous size.
    ''' </summary>
    Public Sub SetListBoxAutoSize(listBoxre As ListBox)
        If listBoxre.Items.Count = 0 Then
            Return
        End If

        Dim Longest As String = String.Empty
        Dim LongLength As Integer = -1

        ' The longest item is chosen by character count, not by drawn width.
        For Each Str As String In listBoxre.Items
            If Str.Length > LongLength Then
                Longest = Str
                LongLength = Str.Length
            End If
        Next

        Dim longestSize As Size = TextRenderer.MeasureText(Longest, listBoxre.Font)

        ' The height allows one row more than there are items. For example, three items measuring
        ' 120 by 15 give 124 by 60, which becomes 126 wide after the next line.
        listBoxre.Size = New Size(longestSize.Width + 4, longestSize.Height * (listBoxre.Items.Count + 1))

        listBoxre.Width += 2
        ' The panel and its caption label follow the list's width. The panel's height stacks the
        ' list, the label and a 5-pixel margin.
        PanelRe.Width = listBoxre.Width
        Labelre.Width = PanelRe.Width
        PanelRe.Height = listBoxre.Height + Labelre.Height + 5
        If listBoxre.Items.Count = 1 Then
            listBoxre.Width = PanelRe.Width
        End If
    End Sub

    Private Sub ListBoxRe_DrawItem(sender As Object, e As DrawItemEventArgs) Handles ListBoxRe.DrawItem
        ' Index is -1 when the owner-drawn list has no item to paint.
        If e.Index < 0 Then Return
        e.DrawBackground()

        ' A background equal to the list's own colour marks an unselected item; any other
        ' background colour is replaced by Silver.
        Dim SelectBackColor As Color = If((Object.Equals(e.BackColor, ListBoxRe.BackColor)), ListBoxRe.BackColor, Color.Silver)

        Using selBrush As New SolidBrush(SelectBackColor)
            e.Graphics.FillRectangle(selBrush, e.Bounds)
        End Using

        Using sf As New StringFormat With {
            .Alignment = StringAlignment.Near,
            .LineAlignment = StringAlignment.Center,
            .Trimming = StringTrimming.None,
            .FormatFlags = StringFormatFlags.NoWrap
        }
            e.Graphics.DrawString(ListBoxRe.Items(e.Index).ToString(), ListBoxRe.Font, Brushes.Black, e.Bounds, sf)
        End Using
    End Sub

    Private Sub ListBoxRe_MouseClick(sender As Object, e As MouseEventArgs) Handles ListBoxRe.MouseClick
        ' c is the clicked step's index, and reZ undoes c + 1 steps.
        Dim c As Short = Me.ListBoxRe.SelectedIndex
        Dim timer As Stopwatch = New Stopwatch()
        timer.Start()
        reZ(c)
        PanelRe.Visible = False
        Dim i As Int16

        ' Once the arrays are restored, Rasthet and F_Load3 run for each index from 1 to
        ' Int(BD_U(1, 13)), the bound the snapshot loops also use, though those loops start at 0.
        For i = 1 To Int(BD_U(1, 13))
            Rasthet(i)
            F_Load3(i)
        Next
        timer.Stop()
        ' Replaces the counter text that reZ just wrote with the time taken by the undo plus the
        ' recalculation.
        If TSSL_massiv.Visible Then TSSL_massiv.Text = timer.Elapsed.ToString()
    End Sub

    ''' <summary>
    ''' Both toolbar variants of the undo button share one handler.
    ''' </summary>
    Private Sub cbtnre_MouseClick(sender As Object, e As MouseEventArgs) Handles cbtnRe.MouseClick, cbtnRed.MouseClick
        cbtnreClick()
    End Sub

    Private Sub cbtnDO_MouseClick(sender As Object, e As MouseEventArgs) Handles cbtnDO.MouseClick, cbtnDOd.MouseClick
        cbtnDOClick()
    End Sub

    ''' <summary>
    ''' The redo list, as cbtnRe2 opens the undo list: the steps from the next one (cl + 1) down to
    ''' the last one recorded (clDo). Clicking a step redoes it and every step above it.
    ''' </summary>
    Private Sub cbtnDO2_MouseClick(sender As Object, e As MouseEventArgs) Handles cbtnDO2.MouseClick, cbtnDO2d.MouseClick
        ' Positions the panel the same way as the undo list, below whichever button set is
        ' showing.
        If Panel1.Visible = True Then
            PanelDo.Left = cbtnDO2.Location.X
            PanelDo.Top = Me.cbtnDO2.Top + Me.cbtnDO2.Height + 1
        Else
            PanelDo.Left = Me.cbtnDO2d.Location.X
            PanelDo.Top = Me.PanelBDostup.Top + Me.cbtnDO2d.Top + Me.cbtnDO2d.Height + 6
        End If

        If PanelDo.Visible = True Then
            PanelDo.Visible = False
        Else
            ' Rebuilds the list on each open from the captions of steps cl + 1 through clDo. With
            ' cl = 2 and clDo = 5, it shows clipStr(3), clipStr(4) and clipStr(5).
            ListBoxDo.Items.Clear()
            For i As Integer = cl + 1 To clDo
                ListBoxDo.Items.Add("вернуть " & clipStr(i))
            Next
            PanelDo.Visible = True
            ListBoxDo.Focus()
            ListBoxDo.ClearSelected()
        End If
        Labeldo.Text = "Вернуть  действий"
        ' Returning here keeps Max from running on an empty sequence, which would throw.
        If ListBoxDo.Items.Count = 0 Then Return
        Dim w As Integer = ListBoxDo.Items.Cast(Of String)().Max(Function(t) TextRenderer.MeasureText(t, ListBoxDo.Font).Width)
        ' The width is the widest caption in pixels plus 8. The height gives one spare row, then
        ' the label and a 5-pixel margin.
        PanelDo.Size = New Size(w + 8, ListBoxDo.ItemHeight * (ListBoxDo.Items.Count + 1) + Labeldo.Height + 5)
    End Sub

    Private Sub ListBoxDo_MouseLeave(sender As Object, e As EventArgs) Handles ListBoxDo.MouseLeave
        PanelDo.Visible = False
    End Sub

    Private Sub ListBoxDo_MouseMove(sender As Object, e As MouseEventArgs) Handles ListBoxDo.MouseMove
        Dim i, zi As Int16
        ListBoxDo.ClearSelected()
        ' Selects a prefix of the list as ListBoxRe_MouseMove does, but reads IndexFromPoint
        ' directly. i ends as the number of steps to redo.
        zi = ListBoxDo.IndexFromPoint(e.Location)
        For i = 0 To zi
            ListBoxDo.SetSelected(i, True)
        Next
        Labeldo.Text = "Вернуть " & Str(i) & " действий"
    End Sub

    Private Sub ListBoxDo_MouseClick(sender As Object, e As MouseEventArgs) Handles ListBoxDo.MouseClick
        ' With no item selected, c is -1 and the loop below redoes nothing.
        Dim c As Short = Me.ListBoxDo.SelectedIndex
        PanelDo.Visible = False
        Dim i As Int16
        ' One redo step per list item down to the clicked one; each step redraws and recounts.
        For i = 0 To c
            cbtnDOClick()
        Next
    End Sub


    ''' <summary>
    ''' Undoes z + 1 steps at once. For example, with cl = 5 and z = 2, ClipDo saves the live arrays
    ''' to slot 6, three list items are removed, cl becomes 3, slot 3 is copied back and cl ends at
    ''' 2.
    ''' </summary>
    Private Sub reZ(ByVal z As Int16)
        Dim i As Int16
        Dim j As Int16
        Dim v As Int16
        Dim n As Integer
        ' ClipDo must run before cl changes, because it writes slot cl + 1 of the current
        ' position.
        ClipDo()
        '*************************************************
        For i = 0 To z
            ' Removes the top z + 1 captions, one for each undone step. The list needs at least
            ' that many items, or RemoveAt throws.
            ListBoxRe.Items.RemoveAt(0)
        Next
        '*************************************************
        cl = cl - z

        ' When cl has fallen to 0 or below, no slot is restored and the live arrays stay as they
        ' are.
        If cl >= 1 Then
            For i = 0 To Int(BD_U(1, 13))
                For j = 0 To 50
                    For v = 0 To 10
                        GR(i, j, v) = clipGR(cl, i, j, v)
                    Next v
                Next j
            Next i

            For i = 0 To Int(BD_U(1, 13))
                For j = 0 To 32
                    For v = 0 To 10
                        For n = 0 To 32
                            M_TP(i, j, v, n) = clipM_TP(cl, i, j, v, n)
                        Next
                    Next
                Next
            Next
        End If
        '*************************************************
        If cl > 0 Then
            cl = cl - 1
        Else
        End If

        clReDo = clReDo + z + 1      '+1=с учетом последнего удаленного
        ' The tooltips name the steps that an undo (cl) and a redo (cl + 1) would now act on.
        ' cbtnDOClick later reads the redo tooltip back.
        ToolTip1.SetToolTip(cbtnRe, "отмена Ctrl+Z" & vbLf & clipStr(cl))
        ToolTip1.SetToolTip(cbtnDO, "вернуть Ctrl+Y" & vbLf & clipStr(cl + 1))
        ' At 0 or below, cl is clamped to 0 and the undo controls are disabled and given their
        ' grey images.
        If cl <= 0 Then
            cl = 0
            TSMIback2.Enabled = False
            cbtnRe.Enabled = False
            cbtnRed.Enabled = False
            cbtnRe.Image = My.Resources.o_re_02
            cbtnRed.Image = My.Resources.o_re_02

            cbtnRe2.Enabled = False
            cbtnRe2d.Enabled = False
            cbtnRe2.Image = My.Resources.q5_32_4
            cbtnRe2d.Image = My.Resources.q5_32_4

        End If
        If cl >= 0 Then

            cbtnDO.Image = My.Resources.o_do2
            cbtnDOd.Image = My.Resources.o_do_01
            cbtnDO.Enabled = True
            cbtnDOd.Enabled = True

            TSMIdo.Enabled = True
            cbtnDO2.Enabled = True
            cbtnDO2d.Enabled = True
            cbtnDO2.Image = My.Resources.q5_32_5
            cbtnDO2d.Image = My.Resources.q5_32_5
        Else
            TSMIdo.Enabled = False
            cbtnDO.Enabled = False
            cbtnDOd.Enabled = False
            cbtnDO.Image = My.Resources.o_do_01
            cbtnDOd.Image = My.Resources.o_do_01
            cbtnDO2.Enabled = False
            cbtnDO2d.Enabled = False
            cbtnDO2.Image = My.Resources.q5_32_4
            cbtnDO2d.Image = My.Resources.q5_32_4
        End If
        Me.TSSL_massiv.Text = "cl- " & Str(cl) & "    cldo- " & Str(clDo) & "    clredo- " & Str(clReDo)

        ViewClip()

    End Sub

    ''' <summary>
    ''' Undoes a single step. With cl = 5, ClipDo saves the live arrays to slot 6, slot 5 is copied
    ''' back and cl becomes 4; a redo that follows reads slot 6 again.
    ''' </summary>
    Private Sub cbtnreClick()
        Dim i As Int16
        Dim j As Int16
        Dim v As Int16
        Dim n As Integer
        ClipDo()

        If cl >= 1 Then
            For i = 0 To Int(BD_U(1, 13))
                For j = 0 To 50
                    For v = 0 To 10
                        GR(i, j, v) = clipGR(cl, i, j, v)
                    Next v
                Next j
            Next i

            For i = 0 To Int(BD_U(1, 13))
                For j = 0 To 32
                    For v = 0 To 10
                        For n = 0 To 32
                            M_TP(i, j, v, n) = clipM_TP(cl, i, j, v, n)
                        Next
                    Next
                Next
            Next
        End If
        '*************************************************
        If cl > 0 Then
            cl = cl - 1
        Else
        End If
        clReDo = clReDo + 1      '+1=с учетом последнего удаленного
        ' Drops the caption of the step just undone from the top of the undo list. The list must
        ' hold at least one item, or RemoveAt throws.
        ListBoxRe.Items.RemoveAt(0)
        ToolTip1.SetToolTip(cbtnRe, "отмена Ctrl+Z" & vbLf & clipStr(cl))
        ToolTip1.SetToolTip(cbtnDO, "вернуть Ctrl+Y" & vbLf & clipStr(cl + 1))

        If cl <= 0 Then
            cl = 0
            TSMIback2.Enabled = False
            cbtnRe.Enabled = False
            cbtnRed.Enabled = False
            cbtnRe.Image = My.Resources.o_re_02
            cbtnRed.Image = My.Resources.o_re_02

            cbtnRe2.Enabled = False
            cbtnRe2d.Enabled = False
            cbtnRe2.Image = My.Resources.q5_32_4
            cbtnRe2d.Image = My.Resources.q5_32_4
        End If

        If cl >= 0 Then

            cbtnDO.Image = My.Resources.o_do2
            cbtnDOd.Image = My.Resources.o_do_01
            cbtnDO.Enabled = True
            cbtnDOd.Enabled = True

            TSMIdo.Enabled = True
            cbtnDO2.Enabled = True
            cbtnDO2d.Enabled = True
            cbtnDO2.Image = My.Resources.q5_32_5
            cbtnDO2d.Image = My.Resources.q5_32_5
        Else
            TSMIdo.Enabled = False
            cbtnDO.Enabled = False
            cbtnDOd.Enabled = False
            cbtnDO.Image = My.Resources.o_do_01
            cbtnDOd.Image = My.Resources.o_do_01
            cbtnDO2.Enabled = False
            cbtnDO2d.Enabled = False
            cbtnDO2.Image = My.Resources.q5_32_4
            cbtnDO2d.Image = My.Resources.q5_32_4
        End If
        Me.TSSL_massiv.Text = "cl- " & Str(cl) & "    cldo- " & Str(clDo) & "    clredo- " & Str(clReDo)

        ViewClip()
    End Sub

    ''' <summary>
    ''' Redoes a single step. The guard keeps cl within 0 to 28 before the increment, so the slot
    ''' read afterwards, cl + 1, is at most 30.
    ''' </summary>
    Private Sub cbtnDOClick()
        Dim i As Int16
        Dim j As Int16
        Dim v As Int16
        Dim n As Integer

        '*************************************************
        If cl < 29 And cl > -1 Then
            ' For example, with cl = 4 after an undo, cl becomes 5 and slot 6, written by that
            ' undo's ClipDo, is copied back.
            cl = cl + 1
            For i = 0 To Int(BD_U(1, 13))
                For j = 0 To 50
                    For v = 0 To 10
                        GR(i, j, v) = clipGR(cl + 1, i, j, v)
                    Next v
                Next j
            Next i

            For i = 0 To Int(BD_U(1, 13))
                For j = 0 To 32
                    For v = 0 To 10
                        For n = 0 To 32
                            M_TP(i, j, v, n) = clipM_TP(cl + 1, i, j, v, n)
                        Next
                    Next
                Next
            Next
        End If
        '*************************************************
        clReDo = clReDo - 1

        ' Reads the caption from cbtnDO's tooltip before the next lines replace it. The tooltip
        ' begins with a 14-character prefix and a line feed, so dropping the first 15 characters
        ' leaves clipStr of the step just redone.
        ListBoxRe.Items.Insert(0, "отмена " & Microsoft.VisualBasic.Right(ToolTip1.GetToolTip(cbtnDO).ToString, Microsoft.VisualBasic.Len(ToolTip1.GetToolTip(cbtnDO).ToString) - 15))
        ToolTip1.SetToolTip(cbtnRe, "отмена Ctrl+Z" & vbLf & clipStr(cl))
        ToolTip1.SetToolTip(cbtnDO, "вернуть Ctrl+Y" & vbLf & clipStr(cl + 1))
        ' Undo is switched back on only once cl is above 0.
        If cl > 0 Then
            TSMIback2.Enabled = True
            cbtnRe.Enabled = True
            cbtnRed.Enabled = True

            cbtnRe.Image = My.Resources.o_re3
            cbtnRed.Image = My.Resources.o_re_02

            cbtnRe2.Enabled = True
            cbtnRe2d.Enabled = True
            cbtnRe2.Image = My.Resources.q5_32_5
            cbtnRe2d.Image = My.Resources.q5_32_4
        End If
        ' Redo is switched off once cl reaches clDo, the last step offered in the redo list.
        If cl >= clDo Then
            TSMIdo.Enabled = False
            cbtnDO.Enabled = False
            cbtnDOd.Enabled = False
            cbtnDO.Image = My.Resources.o_do_01
            cbtnDOd.Image = My.Resources.o_do_01
            cbtnDO2.Enabled = False
            cbtnDO2d.Enabled = False
            cbtnDO2.Image = My.Resources.q5_32_4
            cbtnDO2d.Image = My.Resources.q5_32_4
        Else
            TSMIdo.Enabled = True
            cbtnDO.Enabled = True
            cbtnDOd.Enabled = True

            cbtnDO.Image = My.Resources.o_do2
            cbtnDOd.Image = My.Resources.o_do_01
            cbtnDO2.Enabled = True
            cbtnDO2d.Enabled = True
            cbtnDO2.Image = My.Resources.q5_32_5
            cbtnDO2d.Image = My.Resources.q5_32_5

        End If
        Me.TSSL_massiv.Text = "cl- " & Str(cl) & "    cldo- " & Str(clDo) & "    clredo- " & Str(clReDo)


        ViewClip()

    End Sub


    ''' <summary>
    ''' Saves the live GR and M_TP into slot cl + 1 over the same index ranges the restore loops
    ''' copy back. It overwrites whatever that slot held and leaves cl unchanged.
    ''' </summary>
    Private Sub ClipDo()
        Dim i As Int16
        Dim j As Int16
        Dim v As Int16
        Dim n As Integer

        For i = 0 To Int(BD_U(1, 13))
            For j = 0 To 50
                For v = 0 To 10
                    clipGR(cl + 1, i, j, v) = GR(i, j, v)
                Next v
            Next j
        Next i

        For i = 0 To Int(BD_U(1, 13))
            For j = 0 To 32
                For v = 0 To 10
                    For n = 0 To 32
                        clipM_TP(cl + 1, i, j, v, n) = M_TP(i, j, v, n)
                    Next
                Next
            Next
        Next
    End Sub

End Class
