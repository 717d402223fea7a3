' Handles the form's mode-selection controls. Each radio button and each drop-down or context-menu
' item writes a fixed set of codes into the fields SM0 through SM5, which are declared elsewhere
' in the class, and then rewrites the status label SBLabelSM to show the choice. The menu handlers
' find the clicked item by its index in its parent's item list, so every Select Case table depends
' on the order of the items in the menu. Reordering or inserting an item shifts every code after
' it. The radio handlers show a fixed caption and move the check to rbtnNm, while the menu
' handlers build the caption from SM1 and SM2.
Partial Public Class Form2
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Declared WithEvents so that the Handles clauses on the tsmi8_16_ and tsmi8_17_ handlers
    ''' below can attach to their DropDownItemClicked events.
    ''' </summary>
    Friend WithEvents tsmi8_16_ As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmi8_17_ As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' Every radio handler below sets this button checked as its last step, after storing its mode
    ''' codes.
    ''' </summary>
    Friend WithEvents rbtnNm As System.Windows.Forms.RadioButton

    ''' <summary>
    ''' Sets SM0 to 5, sets SM1 to SM3 to 55 and clears SM4 and SM5. The one-line radio handlers
    ''' that follow use the same pattern with their own codes. Handlers bound to MouseClick run only
    ''' for mouse clicks, not for keyboard selection.
    ''' </summary>
    Private Sub rbtnOTU_MouseClick(ByVal sender As Object, ByVal e As MouseEventArgs) Handles rbtnOTU.MouseClick
        SM0 = 5
        SM1 = 55
        SM2 = 55
        SM3 = 55
        SM4 = 0
        SM5 = 0
        SBLabelSM.Text = "СМЕНА: OTY"
        rbtnNm.Checked = True

    End Sub
    Private Sub rbtnOTK_MouseClick(ByVal sender As Object, ByVal e As MouseEventArgs) Handles rbtnOTK.MouseClick
        SM0 = 3 : SM1 = 50 : SM2 = 50 : SM3 = 50 : SM4 = 0 : SM5 = 0 : SBLabelSM.Text = "СМЕНА: OTK" : rbtnNm.Checked = True : End Sub
    Private Sub rbtnOTR_MouseClick(ByVal sender As Object, ByVal e As MouseEventArgs) Handles rbtnOTR.MouseClick
        SM0 = 4 : SM1 = 51 : SM2 = 51 : SM3 = 51 : SM4 = 0 : SM5 = 0 : SBLabelSM.Text = "СМЕНА: OTP" : rbtnNm.Checked = True : End Sub
    Private Sub rbtnMO_MouseClick(ByVal sender As Object, ByVal e As MouseEventArgs) Handles rbtnMO.MouseClick
        SM0 = 35 : SM1 = 54 : SM2 = 54 : SM3 = 54 : SM4 = 0 : SM5 = 0 : SBLabelSM.Text = "СМЕНА: MК" : rbtnNm.Checked = True : End Sub
    ''' <summary>
    ''' Bound to Click rather than MouseClick, so this one also reacts when the button is chosen
    ''' from the keyboard. It shares SM0 = 5 with rbtnOTU but stores 52 instead of 55 in SM1 to SM3.
    ''' </summary>
    Private Sub rbtnOTUPK_Click(ByVal sender As Object, ByVal e As EventArgs) Handles rbtnOTUPK.Click
        SM0 = 5 : SM1 = 52 : SM2 = 52 : SM3 = 52 : SM4 = 0 : SM5 = 0 : SBLabelSM.Text = "СМЕНА: ПК" : rbtnNm.Checked = True : End Sub
    ''' <summary>
    ''' Unlike the other radio handlers, this writes only SM0 and SM4. It leaves SM1, SM2, SM3 and
    ''' SM5 holding whatever the previous selection stored, and it also sets colorMet to 9.
    ''' </summary>
    Private Sub rbtnB_MouseClick(ByVal sender As Object, ByVal e As MouseEventArgs) Handles rbtnB.MouseClick
        SM0 = 2 : SM4 = 53 : SBLabelSM.Text = "СМЕНА: Б" : rbtnNm.Checked = True : colorMet = 9 : End Sub
    ''' <summary>
    ''' Zeroes all six codes, unlike rbtnB, which writes only two of them.
    ''' </summary>
    Private Sub rbtnDel_MouseClick(ByVal sender As Object, ByVal e As MouseEventArgs) Handles rbtnDel.MouseClick
        SM0 = 0 : SM1 = 0 : SM2 = 0 : SM3 = 0 : SM4 = 0 : SM5 = 0 : SBLabelSM.Text = "СМЕНА: Удал" : rbtnNm.Checked = True : End Sub

    Private Sub tsmi7__DropDownItemClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles tsmi7_.DropDownItemClicked
        ' IndexOf gives the clicked item's zero-based position in the drop-down. An index with no
        ' matching Case leaves SM0 to SM5 unchanged.
        Dim ua As Int16 = tsmi7_.DropDownItems.IndexOf(e.ClickedItem)

        Select Case ua

            ' Item i stores SM0 = 301 + i, SM1 = 7 and SM2 = 11 + i. For example, item 3 gives
            ' 304, 7 and 14.
            Case Is = 0 : SM0 = 301 : SM1 = 7 : SM2 = 11 : SM3 = 0 : SM4 = 0 : SM5 = 0
            Case Is = 1 : SM0 = 302 : SM1 = 7 : SM2 = 12 : SM3 = 0 : SM4 = 0 : SM5 = 0
            Case Is = 2 : SM0 = 303 : SM1 = 7 : SM2 = 13 : SM3 = 0 : SM4 = 0 : SM5 = 0
            Case Is = 3 : SM0 = 304 : SM1 = 7 : SM2 = 14 : SM3 = 0 : SM4 = 0 : SM5 = 0
            Case Is = 4 : SM0 = 305 : SM1 = 7 : SM2 = 15 : SM3 = 0 : SM4 = 0 : SM5 = 0

            Case Is = 5 : SM0 = 306 : SM1 = 7 : SM2 = 16 : SM3 = 0 : SM4 = 0 : SM5 = 0
            Case Is = 6 : SM0 = 307 : SM1 = 7 : SM2 = 17 : SM3 = 0 : SM4 = 0 : SM5 = 0
            Case Is = 7 : SM0 = 308 : SM1 = 7 : SM2 = 18 : SM3 = 0 : SM4 = 0 : SM5 = 0
            Case Is = 8 : SM0 = 309 : SM1 = 7 : SM2 = 19 : SM3 = 0 : SM4 = 0 : SM5 = 0

        End Select

        ' Str puts a leading space before non-negative numbers, and Trim removes it, so item 3
        ' shows 'СМЕНА: 7-14'. On an unmatched index the label shows whatever SM1 and SM2 held
        ' from the previous selection.
        SBLabelSM.Text = "СМЕНА: " & Trim(Str(SM1)) & "-" & Trim(Str(SM2))
    End Sub

    Private Sub tsmi8__DropDownItemClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles tsmi8_.DropDownItemClicked
        ' Only four items are mapped, so indices 4 and up fall through with the old codes.
        Dim ua As Int16 = tsmi8_.DropDownItems.IndexOf(e.ClickedItem)

        Select Case ua

            ' Item i stores SM0 = 6 + i, SM1 = 8 and SM2 = 11 + i.
            Case Is = 0 : SM0 = 6 : SM1 = 8 : SM2 = 11 : SM3 = 0 : SM4 = 0 : SM5 = 0
            Case Is = 1 : SM0 = 7 : SM1 = 8 : SM2 = 12 : SM3 = 0 : SM4 = 0 : SM5 = 0
            Case Is = 2 : SM0 = 8 : SM1 = 8 : SM2 = 13 : SM3 = 0 : SM4 = 0 : SM5 = 0
            Case Is = 3 : SM0 = 9 : SM1 = 8 : SM2 = 14 : SM3 = 0 : SM4 = 0 : SM5 = 0

        End Select

        SBLabelSM.Text = "СМЕНА: " & Trim(Str(SM1)) & "-" & Trim(Str(SM2))
    End Sub

    Private Sub tsmi9__DropDownItemClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles tsmi9_.DropDownItemClicked
        Dim ua As Int16 = tsmi9_.DropDownItems.IndexOf(e.ClickedItem)

        Select Case ua

            ' SM0 skips 704. Items 0 to 2 give 701 to 703, then item 3 gives 705 while SM2
            ' continues at 15, so any item i from 3 to 9 maps to SM0 = 702 + i.
            Case Is = 0 : SM0 = 701 : SM1 = 9 : SM2 = 12 : SM3 = 0 : SM4 = 0 : SM5 = 0
            Case Is = 1 : SM0 = 702 : SM1 = 9 : SM2 = 13 : SM3 = 0 : SM4 = 0 : SM5 = 0
            Case Is = 2 : SM0 = 703 : SM1 = 9 : SM2 = 14 : SM3 = 0 : SM4 = 0 : SM5 = 0
            Case Is = 3 : SM0 = 705 : SM1 = 9 : SM2 = 15 : SM3 = 0 : SM4 = 0 : SM5 = 0
            Case Is = 4 : SM0 = 706 : SM1 = 9 : SM2 = 16 : SM3 = 0 : SM4 = 0 : SM5 = 0
            Case Is = 5 : SM0 = 707 : SM1 = 9 : SM2 = 17 : SM3 = 0 : SM4 = 0 : SM5 = 0
            Case Is = 6 : SM0 = 708 : SM1 = 9 : SM2 = 18 : SM3 = 0 : SM4 = 0 : SM5 = 0
            Case Is = 7 : SM0 = 709 : SM1 = 9 : SM2 = 19 : SM3 = 0 : SM4 = 0 : SM5 = 0
            Case Is = 8 : SM0 = 710 : SM1 = 9 : SM2 = 20 : SM3 = 0 : SM4 = 0 : SM5 = 0
            Case Is = 9 : SM0 = 711 : SM1 = 9 : SM2 = 21 : SM3 = 0 : SM4 = 0 : SM5 = 0

        End Select

        SBLabelSM.Text = "СМЕНА: " & Trim(Str(SM1)) & "-" & Trim(Str(SM2))
    End Sub


    Private Sub ContextMenuBtnDN_ItemClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles ContextMenuBtnDN.ItemClicked

        Dim ua As Int16
        ' Position among all items of the context menu, counting every item from the top.
        ua = ContextMenuBtnDN.Items.IndexOf(e.ClickedItem)

        ' Subtracting 1 makes menu item 1 land on Case 0. Item 0 (Case -1), items 8 and 11 (Cases
        ' 7 and 10) and any item beyond 16 match nothing and keep the previous codes.
        Select Case ua - 1

            ' Cases 0 to 6 share SM1 = 24, with SM2 running from -6 down to -12. SM0 runs from 22
            ' to 27, then jumps to 127 for Case 6.
            Case Is = 0 : SM0 = 22 : SM1 = 24 : SM2 = -6 : SM3 = 0 : SM4 = 0 : SM5 = 0
            Case Is = 1 : SM0 = 23 : SM1 = 24 : SM2 = -7 : SM3 = 0 : SM4 = 0 : SM5 = 0
            Case Is = 2 : SM0 = 24 : SM1 = 24 : SM2 = -8 : SM3 = 0 : SM4 = 0 : SM5 = 0
            Case Is = 3 : SM0 = 25 : SM1 = 24 : SM2 = -9 : SM3 = 0 : SM4 = 0 : SM5 = 0

            Case Is = 4 : SM0 = 26 : SM1 = 24 : SM2 = -10 : SM3 = 0 : SM4 = 0 : SM5 = 0
            Case Is = 5 : SM0 = 27 : SM1 = 24 : SM2 = -11 : SM3 = 0 : SM4 = 0 : SM5 = 0
            Case Is = 6 : SM0 = 127 : SM1 = 24 : SM2 = -12 : SM3 = 0 : SM4 = 0 : SM5 = 0

            ' Second group: SM1 = 20, SM2 is -6 or -7, and SM0 continues at 28 and 29.
            Case Is = 8 : SM0 = 28 : SM1 = 20 : SM2 = -6 : SM3 = 0 : SM4 = 0 : SM5 = 0
            Case Is = 9 : SM0 = 29 : SM1 = 20 : SM2 = -7 : SM3 = 0 : SM4 = 0 : SM5 = 0

            ' Third group: SM1 = 22, SM2 runs from -6 to -10, and SM0 runs from 30 to 34.
            Case Is = 11 : SM0 = 30 : SM1 = 22 : SM2 = -6 : SM3 = 0 : SM4 = 0 : SM5 = 0
            Case Is = 12 : SM0 = 31 : SM1 = 22 : SM2 = -7 : SM3 = 0 : SM4 = 0 : SM5 = 0
            Case Is = 13 : SM0 = 32 : SM1 = 22 : SM2 = -8 : SM3 = 0 : SM4 = 0 : SM5 = 0
            Case Is = 14 : SM0 = 33 : SM1 = 22 : SM2 = -9 : SM3 = 0 : SM4 = 0 : SM5 = 0
            Case Is = 15 : SM0 = 34 : SM1 = 22 : SM2 = -10 : SM3 = 0 : SM4 = 0 : SM5 = 0

        End Select

        ' No '-' is inserted here because SM2 is negative in every mapped case. Str(-6) already
        ' begins with the minus sign, so Case 0 shows 'СМЕНА: 24-6'.
        SBLabelSM.Text = "СМЕНА: " & Trim(Str(SM1)) & Trim(Str(SM2))
    End Sub

    Private Sub tsmi8_13__DropDownItemClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles tsmi8_13_.DropDownItemClicked
        Dim ua As Int16 = tsmi8_13_.DropDownItems.IndexOf(e.ClickedItem)

        Select Case ua

            ' Item i stores SM0 = 330 + i, SM1 = 8 and SM2 = 13.7 + 0.1 × i.
            Case Is = 0 : SM0 = 330 : SM1 = 8 : SM2 = 13.7 : SM3 = 0 : SM4 = 0 : SM5 = 0
            Case Is = 1 : SM0 = 331 : SM1 = 8 : SM2 = 13.8 : SM3 = 0 : SM4 = 0 : SM5 = 0
            Case Is = 2 : SM0 = 332 : SM1 = 8 : SM2 = 13.9 : SM3 = 0 : SM4 = 0 : SM5 = 0

        End Select

        ' Str writes a period as the decimal separator whatever the current culture, so any
        ' fraction held in SM2 displays the same way on every system.
        SBLabelSM.Text = "СМЕНА: " & Trim(Str(SM1)) & "-" & Trim(Str(SM2))
    End Sub


    Private Sub tsmi8_14_5_DropDownItemClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles tsmi8_14_5.DropDownItemClicked
        Dim ua As Int16 = tsmi8_14_5.DropDownItems.IndexOf(e.ClickedItem)

        Select Case ua

            ' Item i stores SM0 = 401 + i and SM2 = 14.1 + 0.1 × i, so items 0 to 8 cover 14.1 to
            ' 14.9.
            Case Is = 0 : SM0 = 401 : SM1 = 8 : SM2 = 14.1 : SM3 = 0 : SM4 = 0 : SM5 = 0
            Case Is = 1 : SM0 = 402 : SM1 = 8 : SM2 = 14.2 : SM3 = 0 : SM4 = 0 : SM5 = 0
            Case Is = 2 : SM0 = 403 : SM1 = 8 : SM2 = 14.3 : SM3 = 0 : SM4 = 0 : SM5 = 0
            Case Is = 3 : SM0 = 404 : SM1 = 8 : SM2 = 14.4 : SM3 = 0 : SM4 = 0 : SM5 = 0
            Case Is = 4 : SM0 = 405 : SM1 = 8 : SM2 = 14.5 : SM3 = 0 : SM4 = 0 : SM5 = 0
            Case Is = 5 : SM0 = 406 : SM1 = 8 : SM2 = 14.6 : SM3 = 0 : SM4 = 0 : SM5 = 0
            Case Is = 6 : SM0 = 407 : SM1 = 8 : SM2 = 14.7 : SM3 = 0 : SM4 = 0 : SM5 = 0
            Case Is = 7 : SM0 = 408 : SM1 = 8 : SM2 = 14.8 : SM3 = 0 : SM4 = 0 : SM5 = 0
            Case Is = 8 : SM0 = 409 : SM1 = 8 : SM2 = 14.9 : SM3 = 0 : SM4 = 0 : SM5 = 0

        End Select

        SBLabelSM.Text = "СМЕНА: " & Trim(Str(SM1)) & "-" & Trim(Str(SM2))
    End Sub


    Private Sub tsmi8_15__DropDownItemClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles tsmi8_15_.DropDownItemClicked
        Dim ua As Int16 = tsmi8_15_.DropDownItems.IndexOf(e.ClickedItem)

        Select Case ua

            ' SM0 numbering continues across the 15, 16 and 17 submenus: 43 to 51 here, then 52 to
            ' 60 and 61 to 69 below. Here item i gives SM2 = 15.1 + 0.1 × i.
            Case Is = 0 : SM0 = 43 : SM1 = 8 : SM2 = 15.1 : SM3 = 0 : SM4 = 0 : SM5 = 0
            Case Is = 1 : SM0 = 44 : SM1 = 8 : SM2 = 15.2 : SM3 = 0 : SM4 = 0 : SM5 = 0
            Case Is = 2 : SM0 = 45 : SM1 = 8 : SM2 = 15.3 : SM3 = 0 : SM4 = 0 : SM5 = 0
            Case Is = 3 : SM0 = 46 : SM1 = 8 : SM2 = 15.4 : SM3 = 0 : SM4 = 0 : SM5 = 0
            Case Is = 4 : SM0 = 47 : SM1 = 8 : SM2 = 15.5 : SM3 = 0 : SM4 = 0 : SM5 = 0
            Case Is = 5 : SM0 = 48 : SM1 = 8 : SM2 = 15.6 : SM3 = 0 : SM4 = 0 : SM5 = 0
            Case Is = 6 : SM0 = 49 : SM1 = 8 : SM2 = 15.7 : SM3 = 0 : SM4 = 0 : SM5 = 0
            Case Is = 7 : SM0 = 50 : SM1 = 8 : SM2 = 15.8 : SM3 = 0 : SM4 = 0 : SM5 = 0
            Case Is = 8 : SM0 = 51 : SM1 = 8 : SM2 = 15.9 : SM3 = 0 : SM4 = 0 : SM5 = 0

        End Select

        SBLabelSM.Text = "СМЕНА: " & Trim(Str(SM1)) & "-" & Trim(Str(SM2))
    End Sub

    Private Sub tsmi8_16__DropDownItemClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles tsmi8_16_.DropDownItemClicked
        Dim ua As Int16 = tsmi8_16_.DropDownItems.IndexOf(e.ClickedItem)

        Select Case ua

            ' Item i stores SM0 = 52 + i and SM2 = 16.1 + 0.1 × i.
            Case Is = 0 : SM0 = 52 : SM1 = 8 : SM2 = 16.1 : SM3 = 0 : SM4 = 0 : SM5 = 0
            Case Is = 1 : SM0 = 53 : SM1 = 8 : SM2 = 16.2 : SM3 = 0 : SM4 = 0 : SM5 = 0
            Case Is = 2 : SM0 = 54 : SM1 = 8 : SM2 = 16.3 : SM3 = 0 : SM4 = 0 : SM5 = 0
            Case Is = 3 : SM0 = 55 : SM1 = 8 : SM2 = 16.4 : SM3 = 0 : SM4 = 0 : SM5 = 0
            Case Is = 4 : SM0 = 56 : SM1 = 8 : SM2 = 16.5 : SM3 = 0 : SM4 = 0 : SM5 = 0
            Case Is = 5 : SM0 = 57 : SM1 = 8 : SM2 = 16.6 : SM3 = 0 : SM4 = 0 : SM5 = 0
            Case Is = 6 : SM0 = 58 : SM1 = 8 : SM2 = 16.7 : SM3 = 0 : SM4 = 0 : SM5 = 0
            Case Is = 7 : SM0 = 59 : SM1 = 8 : SM2 = 16.8 : SM3 = 0 : SM4 = 0 : SM5 = 0
            Case Is = 8 : SM0 = 60 : SM1 = 8 : SM2 = 16.9 : SM3 = 0 : SM4 = 0 : SM5 = 0

        End Select

        SBLabelSM.Text = "СМЕНА: " & Trim(Str(SM1)) & "-" & Trim(Str(SM2))
    End Sub

    Private Sub tsmi8_17__DropDownItemClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles tsmi8_17_.DropDownItemClicked
        Dim ua As Int16 = tsmi8_17_.DropDownItems.IndexOf(e.ClickedItem)

        Select Case ua

            ' Item i stores SM0 = 61 + i and SM2 = 17.1 + 0.1 × i. For example, item 4 gives 65
            ' and 17.5.
            Case Is = 0 : SM0 = 61 : SM1 = 8 : SM2 = 17.1 : SM3 = 0 : SM4 = 0 : SM5 = 0
            Case Is = 1 : SM0 = 62 : SM1 = 8 : SM2 = 17.2 : SM3 = 0 : SM4 = 0 : SM5 = 0
            Case Is = 2 : SM0 = 63 : SM1 = 8 : SM2 = 17.3 : SM3 = 0 : SM4 = 0 : SM5 = 0
            Case Is = 3 : SM0 = 64 : SM1 = 8 : SM2 = 17.4 : SM3 = 0 : SM4 = 0 : SM5 = 0
            Case Is = 4 : SM0 = 65 : SM1 = 8 : SM2 = 17.5 : SM3 = 0 : SM4 = 0 : SM5 = 0
            Case Is = 5 : SM0 = 66 : SM1 = 8 : SM2 = 17.6 : SM3 = 0 : SM4 = 0 : SM5 = 0
            Case Is = 6 : SM0 = 67 : SM1 = 8 : SM2 = 17.7 : SM3 = 0 : SM4 = 0 : SM5 = 0
            Case Is = 7 : SM0 = 68 : SM1 = 8 : SM2 = 17.8 : SM3 = 0 : SM4 = 0 : SM5 = 0
            Case Is = 8 : SM0 = 69 : SM1 = 8 : SM2 = 17.9 : SM3 = 0 : SM4 = 0 : SM5 = 0

        End Select

        SBLabelSM.Text = "СМЕНА: " & Trim(Str(SM1)) & "-" & Trim(Str(SM2))
    End Sub

End Class
