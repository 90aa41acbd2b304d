' Runs the outfitting, ship-type and element category buttons, the four sub-filter buttons, the
' selection list, and the count and icon controls on each shopping row. A category click sets one
' of the IsCommodity/IsOutfitting/IsShipType/IsElement flags, relabels the sub buttons, selects
' sub 1, calls Prepare_List and shows FRM_Select. A double-click in ListBox reads that flag,
' matches the chosen text back to an ID, adds the item, then clears every flag and re-sorts and
' redraws the list. A click on a row count stores RowID for TB_ItemCount_KeyPress, which writes
' the new count. Every handler except the sub-button and list handlers does nothing while
' FRM_Locations is visible.
Option Explicit On
Option Infer Off

Imports System.Data.SQLite

Partial Public Class Panel_Shopping
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Clicking the active category a second time only clears its flag, hides FRM_Select and calls
    ''' SubLine_Action, so the button acts as a toggle. Otherwise the other category buttons are
    ''' reset to black with VELRELIN_Color, and this one keeps the highlight from its MouseMove.
    ''' </summary>
    Private Sub BTN_AddOutfitting_Click(sender As Object, e As EventArgs) Handles BTN_AddOutfitting.Click
        If Not FRM_Locations.Visible Then
            MD_SoundFX.Play_Click()
            TB_ItemCount.Visible = False
            IsCommodity = False
            IsShipType = False
            IsElement = False
            If IsOutfitting Then
                IsOutfitting = False
                FRM_Select.Visible = False
                Me.Refresh()
                SubLine_Action()
                Exit Sub
            End If
            IsOutfitting = True
            BTN_AddElement.BackColor = Color.Black
            BTN_AddElement.ForeColor = MD_VELRELIN_Vars.VELRELIN_Color
            BTN_AddCommodity.BackColor = Color.Black
            BTN_AddCommodity.ForeColor = MD_VELRELIN_Vars.VELRELIN_Color
            BTN_AddShipType.BackColor = Color.Black
            BTN_AddShipType.ForeColor = MD_VELRELIN_Vars.VELRELIN_Color
            BTN_Sub1.Text = CL_Hardpoint
            BTN_Sub2.Text = CL_Internal
            BTN_Sub3.Text = CL_Standard
            BTN_Sub4.Text = CL_Utility
            ' When SubLine is already visible, SubLine_Action is called twice in a row instead of
            ' once.
            If SubLine.Visible Then
                SubLine_Action()
            End If
            SubLine_Action()
            ' A fresh category always starts on sub 1, so IsSub1 must be set before Prepare_List
            ' builds the list.
            MD_VELRELIN_Subs.Button_Highlight(BTN_Sub1)
            IsSub1 = True
            Prepare_List()
            FRM_Select.Visible = True
            FRM_Select.BringToFront()
        End If
    End Sub

    ''' <summary>
    ''' The active category keeps its highlight when the pointer leaves; only inactive buttons go
    ''' back to black.
    ''' </summary>
    Private Sub BTN_AddOutfitting_MouseLeave(sender As Object, e As EventArgs) Handles BTN_AddOutfitting.MouseLeave
        If Not IsOutfitting Then
            BTN_AddOutfitting.BackColor = Color.Black
            BTN_AddOutfitting.ForeColor = MD_VELRELIN_Vars.VELRELIN_Color
        End If
    End Sub

    Private Sub BTN_AddOutfitting_MouseMove(sender As Object, e As MouseEventArgs) Handles BTN_AddOutfitting.MouseMove
        If Not FRM_Locations.Visible Then
            MD_VELRELIN_Subs.Button_Highlight(CType(sender, Control))
        End If
    End Sub

    ''' <summary>
    ''' Same toggle and reset order as the outfitting button, but the four sub buttons get the
    ''' all/small/medium/large labels.
    ''' </summary>
    Private Sub BTN_AddShipType_Click(sender As Object, e As EventArgs) Handles BTN_AddShipType.Click
        If Not FRM_Locations.Visible Then
            MD_SoundFX.Play_Click()
            TB_ItemCount.Visible = False
            IsOutfitting = False
            IsCommodity = False
            IsElement = False
            If IsShipType Then
                IsShipType = False
                FRM_Select.Visible = False
                Me.Refresh()
                SubLine_Action()
                Exit Sub
            End If
            IsShipType = True
            BTN_AddElement.BackColor = Color.Black
            BTN_AddElement.ForeColor = MD_VELRELIN_Vars.VELRELIN_Color
            BTN_AddOutfitting.BackColor = Color.Black
            BTN_AddOutfitting.ForeColor = MD_VELRELIN_Vars.VELRELIN_Color
            BTN_AddCommodity.BackColor = Color.Black
            BTN_AddCommodity.ForeColor = MD_VELRELIN_Vars.VELRELIN_Color
            BTN_Sub1.Text = CL_All
            BTN_Sub2.Text = CL_Small
            BTN_Sub3.Text = CL_Medium
            BTN_Sub4.Text = CL_Large
            If SubLine.Visible Then
                SubLine_Action()
            End If
            SubLine_Action()
            MD_VELRELIN_Subs.Button_Highlight(BTN_Sub1)
            IsSub1 = True
            Prepare_List()
            FRM_Select.Visible = True
            FRM_Select.BringToFront()
        End If
    End Sub

    Private Sub BTN_AddShipType_MouseLeave(sender As Object, e As EventArgs) Handles BTN_AddShipType.MouseLeave
        If Not IsShipType Then
            BTN_AddShipType.BackColor = Color.Black
            BTN_AddShipType.ForeColor = MD_VELRELIN_Vars.VELRELIN_Color
        End If
    End Sub

    Private Sub BTN_AddShipType_MouseMove(sender As Object, e As MouseEventArgs) Handles BTN_AddShipType.MouseMove
        If Not FRM_Locations.Visible Then
            MD_VELRELIN_Subs.Button_Highlight(CType(sender, Control))
        End If
    End Sub

    ''' <summary>
    ''' Elements have only one filter, so sub buttons 2 to 4 are given empty text.
    ''' </summary>
    Private Sub BTN_AddElement_Click(sender As Object, e As EventArgs) Handles BTN_AddElement.Click
        If Not FRM_Locations.Visible Then
            MD_SoundFX.Play_Click()
            TB_ItemCount.Visible = False
            IsOutfitting = False
            IsShipType = False
            IsCommodity = False
            If IsElement Then
                IsElement = False
                FRM_Select.Visible = False
                Me.Refresh()
                SubLine_Action()
                Exit Sub
            End If
            IsElement = True
            BTN_AddShipType.BackColor = Color.Black
            BTN_AddShipType.ForeColor = MD_VELRELIN_Vars.VELRELIN_Color
            BTN_AddOutfitting.BackColor = Color.Black
            BTN_AddOutfitting.ForeColor = MD_VELRELIN_Vars.VELRELIN_Color
            BTN_AddCommodity.BackColor = Color.Black
            BTN_AddCommodity.ForeColor = MD_VELRELIN_Vars.VELRELIN_Color
            BTN_Sub1.Text = CL_All
            BTN_Sub2.Text = ""
            BTN_Sub3.Text = ""
            BTN_Sub4.Text = ""
            If SubLine.Visible Then
                SubLine_Action()
            End If
            SubLine_Action()
            MD_VELRELIN_Subs.Button_Highlight(BTN_Sub1)
            IsSub1 = True
            Prepare_List()
            FRM_Select.Visible = True
            FRM_Select.BringToFront()
        End If
    End Sub

    Private Sub BTN_AddElement_MouseLeave(sender As Object, e As EventArgs) Handles BTN_AddElement.MouseLeave
        If Not IsElement Then
            BTN_AddElement.BackColor = Color.Black
            BTN_AddElement.ForeColor = MD_VELRELIN_Vars.VELRELIN_Color
        End If
    End Sub

    Private Sub BTN_AddElement_MouseMove(sender As Object, e As MouseEventArgs) Handles BTN_AddElement.MouseMove
        If Not FRM_Locations.Visible Then
            MD_VELRELIN_Subs.Button_Highlight(CType(sender, Control))
        End If
    End Sub

    ''' <summary>
    ''' The sub number is the last character of the control name: "BTN_Sub3" gives Val("3") = 3.
    ''' Clicking the sub that is already active does nothing, so the list is not rebuilt. The
    ''' clicked button is not highlighted here. It keeps the highlight from its MouseMove, because
    ''' MouseLeave skips the active sub.
    ''' </summary>
    Private Sub BTN_Sub1_Click(sender As Object, e As EventArgs) Handles BTN_Sub3.Click, BTN_Sub4.Click, BTN_Sub2.Click, BTN_Sub1.Click
        Dim SubID As Long = CLng(Val(Strings.Right(CType(sender, Control).Name, 1)))
        If Not (SubID = 1 And IsSub1) AndAlso Not (SubID = 2 And IsSub2) AndAlso Not (SubID = 3 And IsSub3) AndAlso Not (SubID = 4 And IsSub4) Then
            IsSub1 = False
            IsSub2 = False
            IsSub3 = False
            IsSub4 = False
            If SubID = 1 Then
                IsSub1 = True
            End If
            If SubID = 2 Then
                IsSub2 = True
            End If
            If SubID = 3 Then
                IsSub3 = True
            End If
            If SubID = 4 Then
                IsSub4 = True
            End If
            ' Only visible sub buttons other than the new one are dehighlighted.
            If BTN_Sub1.Visible And Not IsSub1 Then
                MD_VELRELIN_Subs.Button_Dehighlight(BTN_Sub1)
            End If
            If BTN_Sub2.Visible And Not IsSub2 Then
                MD_VELRELIN_Subs.Button_Dehighlight(BTN_Sub2)
            End If
            If BTN_Sub3.Visible And Not IsSub3 Then
                MD_VELRELIN_Subs.Button_Dehighlight(BTN_Sub3)
            End If
            If BTN_Sub4.Visible And Not IsSub4 Then
                MD_VELRELIN_Subs.Button_Dehighlight(BTN_Sub4)
            End If
            Prepare_List()
        End If
    End Sub

    ''' <summary>
    ''' Same name-to-number rule as the click handler. The active sub is never dehighlighted on
    ''' leave.
    ''' </summary>
    Private Sub BTN_Sub1_MouseLeave(sender As Object, e As EventArgs) Handles BTN_Sub3.MouseLeave, BTN_Sub4.MouseLeave, BTN_Sub2.MouseLeave, BTN_Sub1.MouseLeave
        Dim SubID As Long = CLng(Val(Strings.Right(CType(sender, Control).Name, 1)))
        If Not (SubID = 1 And IsSub1) AndAlso Not (SubID = 2 And IsSub2) AndAlso Not (SubID = 3 And IsSub3) AndAlso Not (SubID = 4 And IsSub4) Then
            MD_VELRELIN_Subs.Button_Dehighlight(CType(sender, Control))
        End If
    End Sub

    Private Sub BTN_Sub1_MouseMove(sender As Object, e As MouseEventArgs) Handles BTN_Sub3.MouseMove, BTN_Sub4.MouseMove, BTN_Sub2.MouseMove, BTN_Sub1.MouseMove
        Dim SubID As Long = CLng(Val(Strings.Right(CType(sender, Control).Name, 1)))
        If Not (SubID = 1 And IsSub1) AndAlso Not (SubID = 2 And IsSub2) AndAlso Not (SubID = 3 And IsSub3) AndAlso Not (SubID = 4 And IsSub4) Then
            MD_VELRELIN_Subs.Button_Highlight(CType(sender, Control))
        End If
    End Sub

    ''' <summary>
    ''' SearchFinished blocks a second double-click while an add is running. It is set to False here
    ''' and is not set back in this method.
    ''' </summary>
    Private Sub ListBox_DoubleClick(sender As Object, e As EventArgs) Handles ListBox.DoubleClick
        Dim SelItem As String
        Dim GoodsID As Integer
        Dim OutfitID As Integer
        Dim ShipID As Integer
        Dim ElementID As Integer
        If SearchFinished Then
            SelItem = ListBox.Text
            SearchFinished = False
            PIC_Wait.Top = FRM_Select.Top + 3
            ' Puts the wait picture in the top-right corner of FRM_Select. With Left 100, Width
            ' 400 and a picture 32 wide: 100 + 400 - 3 - 48 = 449.
            PIC_Wait.Left = CInt(FRM_Select.Left + FRM_Select.Width - 3 - 1.5 * PIC_Wait.Width)
            PIC_Wait.BringToFront()
            PIC_Wait.Visible = True
            ' Lets the wait picture paint before the lookup loops run.
            Application.DoEvents()
            If IsCommodity Then
                ' The match is on the displayed text. Column 2 + VELRELIN_LanguageID holds the name in
                ' the current language. Arrays start at 1.
                For i As Long = 1 To MD_VELRELIN_Vars.AzGoods
                    If SelItem = MD_VELRELIN_Vars.Ar_LANG_Goods(i, 2 + MD_VELRELIN_Vars.VELRELIN_LanguageID) Then
                        GoodsID = CInt(MD_VELRELIN_Vars.Ar_DBGoods(i, 1))
                        Exit For
                    End If
                Next
                ' When the name is not in the language table, it is looked up among the rares by
                ' the upper-cased rare name. If neither matches, GoodsID stays 0 and is still
                ' passed to AddWareItem.
                If GoodsID = 0 Then
                    For i As Long = 1 To MD_VELRELIN_Vars.AzRares
                        If SelItem = UCase(MD_VELRELIN_Vars.Ar_DBRares(i, 2)) Then
                            GoodsID = CInt(MD_VELRELIN_Vars.Ar_DBRares(i, 1))
                            Exit For
                        End If
                    Next
                End If
                AddWareItem(GoodsID, SelItem, 1)
            End If
            If IsOutfitting Then
                ' The list text depends on which columns are filled: column 6 gives "C3 [C6]",
                ' otherwise column 5 gives "C3 : C4 : C5 : C7C8", otherwise column 4 gives "C3 :
                ' C4 : C7C8", else "C3 : C7C8". Columns 7 and 8 are not upper-cased. For example,
                ' column 3 "beam", 7 "1" and 8 "C" give "BEAM : 1C". A change to this format must
                ' match how Prepare_List builds it.
                For i As Long = 1 To MD_VELRELIN_Vars.AzDBOutfitTypes
                    If MD_VELRELIN_Vars.Ar_DBOutfitTypes(i, 6) <> "" Then
                        If SelItem = UCase(MD_VELRELIN_Vars.Ar_DBOutfitTypes(i, 3)) & " [" & UCase(MD_VELRELIN_Vars.Ar_DBOutfitTypes(i, 6)) & "]" Then
                            ' Unlike the other lookups, the outfit ID is the array row index, not
                            ' a value read from column 1.
                            OutfitID = CInt(i)
                            Exit For
                        End If
                    ElseIf MD_VELRELIN_Vars.Ar_DBOutfitTypes(i, 5) <> "" Then
                        If SelItem = UCase(MD_VELRELIN_Vars.Ar_DBOutfitTypes(i, 3)) & " : " & UCase(MD_VELRELIN_Vars.Ar_DBOutfitTypes(i, 4)) & " : " & UCase(MD_VELRELIN_Vars.Ar_DBOutfitTypes(i, 5)) & " : " & MD_VELRELIN_Vars.Ar_DBOutfitTypes(i, 7) & MD_VELRELIN_Vars.Ar_DBOutfitTypes(i, 8) Then
                            OutfitID = CInt(i)
                            Exit For
                        End If
                    ElseIf MD_VELRELIN_Vars.Ar_DBOutfitTypes(i, 4) <> "" Then
                        If SelItem = UCase(MD_VELRELIN_Vars.Ar_DBOutfitTypes(i, 3)) & " : " & UCase(MD_VELRELIN_Vars.Ar_DBOutfitTypes(i, 4)) & " : " & MD_VELRELIN_Vars.Ar_DBOutfitTypes(i, 7) & MD_VELRELIN_Vars.Ar_DBOutfitTypes(i, 8) Then
                            OutfitID = CInt(i)
                            Exit For
                        End If
                    Else
                        If SelItem = UCase(MD_VELRELIN_Vars.Ar_DBOutfitTypes(i, 3)) & " : " & MD_VELRELIN_Vars.Ar_DBOutfitTypes(i, 7) & MD_VELRELIN_Vars.Ar_DBOutfitTypes(i, 8) Then
                            OutfitID = CInt(i)
                            Exit For
                        End If
                    End If
                Next
                ' OutfitID stays 0 when no row matches.
                AddOutfittingItem(OutfitID, SelItem)
            End If
            If IsShipType Then
                For i As Long = 1 To MD_VELRELIN_Vars.AzShips
                    ' Ship and element names are compared exactly as stored, with no upper-casing.
                    If SelItem = MD_VELRELIN_Vars.Ar_DBShips(i, 2) Then
                        ShipID = CInt(MD_VELRELIN_Vars.Ar_DBShips(i, 1))
                        Exit For
                    End If
                Next
                AddShipTypeItem(ShipID, SelItem)
            End If
            If IsElement Then
                For i As Integer = 1 To MD_VELRELIN_Vars.AzElements
                    If SelItem = MD_VELRELIN_Vars.Ar_Elements(i, 2) Then
                        ElementID = CInt(MD_VELRELIN_Vars.Ar_Elements(i, 1))
                        Exit For
                    End If
                Next
                AddElementItem(ElementID, SelItem, 1)
            End If
            ' After any add, all four category buttons and flags are reset, so the next
            ' double-click needs a category click first.
            SubLine_Action()
            BTN_AddShipType.BackColor = Color.Black
            BTN_AddShipType.ForeColor = MD_VELRELIN_Vars.VELRELIN_Color
            BTN_AddOutfitting.BackColor = Color.Black
            BTN_AddOutfitting.ForeColor = MD_VELRELIN_Vars.VELRELIN_Color
            BTN_AddCommodity.BackColor = Color.Black
            BTN_AddCommodity.ForeColor = MD_VELRELIN_Vars.VELRELIN_Color
            BTN_AddElement.BackColor = Color.Black
            BTN_AddElement.ForeColor = MD_VELRELIN_Vars.VELRELIN_Color
            IsCommodity = False
            IsOutfitting = False
            IsShipType = False
            IsElement = False
            ' The list is sorted before Show_ShoppingList draws it.
            Sort_ShoppingList()
            Show_ShoppingList()
            FRM_Select.Visible = False
            Me.Refresh()
        End If
    End Sub

    Private Sub SHOP_Count1_MouseClick(sender As Object, e As MouseEventArgs) Handles SHOP_Count9.MouseClick, SHOP_Count8.MouseClick, SHOP_Count7.MouseClick, SHOP_Count6.MouseClick, SHOP_Count5.MouseClick, SHOP_Count4.MouseClick, SHOP_Count3.MouseClick, SHOP_Count2.MouseClick, SHOP_Count1.MouseClick
        If Not FRM_Locations.Visible Then
            Dim Ctrl As Control = CType(sender, Control)
            Dim Offset As Integer = SB_Shopping.Value
            ' Val of the last two characters is 0 for "SHOP_Count1" to "SHOP_Count9", because "t1"
            ' starts with a letter. Those names fall back to the last character, while a two-digit
            ' name would be read directly.
            Dim Index As Long = CLng(Val(Strings.Right(Ctrl.Name, 2)))
            If Index = 0 Then
                Index = CLng(Val(Strings.Right(Ctrl.Name, 1)))
            End If
            ' RowID adds the scroll offset: SHOP_Count3 with SB_Shopping at 5 gives RowID 8, which
            ' is read as Ar_FTRShopping(7, ...). TB_ItemCount_KeyPress later uses this RowID.
            RowID = CInt(Index + Offset)
            ' The count can be edited only when column 1 of the row is not greater than 1.
            If Not Ar_FTRShopping(RowID - 1, 1) > 1 Then
                ' The text box is placed over the count label with the same colors, position and
                ' width, so the edit happens in place.
                TB_ItemCount.BackColor = Ctrl.BackColor
                TB_ItemCount.ForeColor = Ctrl.ForeColor
                TB_ItemCount.Top = Ctrl.Top
                TB_ItemCount.Left = Ctrl.Left
                TB_ItemCount.Width = Ctrl.Width
                TB_ItemCount.TextAlign = HorizontalAlignment.Right
                ' Brackets, commas and periods are removed so the text is a plain number:
                ' "[1,250]" becomes "1250".
                TB_ItemCount.Text = Replace(Replace(Replace(Replace(Ctrl.Text, "[", ""), "]", ""), ",", ""), ".", "")
                TB_ItemCount.BringToFront()
                TB_ItemCount.Visible = True
                TB_ItemCount.SelectAll()
                TB_ItemCount.Focus()
            End If
        End If
    End Sub

    Private Sub TB_ItemCount_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TB_ItemCount.KeyPress
        ' Only the digits 0-9 (48-57), backspace (8) and Enter (13) get through. Every other key
        ' is swallowed.
        If (Asc(e.KeyChar) < 48 Or Asc(e.KeyChar) > 57) And Not (Asc(e.KeyChar) = 8) And Not (Asc(e.KeyChar) = 13) Then
            e.Handled = True
        End If
        If Not e.Handled Then
            MD_SoundFX.Play_Click()
        End If
        ' Enter closes the editor. A value that Val reads as 0, including empty text, leaves every
        ' count unchanged, but the list is still re-sorted and redrawn.
        If Asc(e.KeyChar) = 13 Then
            e.Handled = True
            TB_ItemCount.Visible = False
            If Val(TB_ItemCount.Text) <> 0 Then
                ' Every entry of MD_VELRELIN_Vars.Ar_Shopping whose first three columns equal the
                ' edited row gets the new count, including duplicates.
                For i As Integer = 1 To MD_VELRELIN_Vars.AzShopping
                    If MD_VELRELIN_Vars.Ar_Shopping(i, 1) = Ar_FTRShopping(RowID - 1, 1) And MD_VELRELIN_Vars.Ar_Shopping(i, 2) = Ar_FTRShopping(RowID - 1, 2) And MD_VELRELIN_Vars.Ar_Shopping(i, 3) = Ar_FTRShopping(RowID - 1, 3) Then
                        ' Column 4 takes the new count, matched on the first three columns of the
                        ' row that RowID pointed to when the editor opened.
                        MD_VELRELIN_Vars.Ar_Shopping(i, 4) = Val(TB_ItemCount.Text)
                    End If
                Next
            End If
            Sort_ShoppingList()
            Show_ShoppingList()
        End If
    End Sub

    ''' <summary>
    ''' The icon number comes from the last name character only, so it covers icons 1 to 9. The
    ''' scroll offset is added, and unlike the count editor no 1 is subtracted before calling
    ''' RemoveItem.
    ''' </summary>
    Private Sub SHOP_Icon1_Click(sender As Object, e As EventArgs) Handles SHOP_Icon1.Click, SHOP_Icon9.Click, SHOP_Icon8.Click, SHOP_Icon7.Click, SHOP_Icon6.Click, SHOP_Icon5.Click, SHOP_Icon4.Click, SHOP_Icon3.Click, SHOP_Icon2.Click
        Dim Offset As Integer
        Dim Index As Long = CLng(Val(Strings.Right(CType(sender, Control).Name, 1)))
        If Not FRM_Locations.Visible Then
            Offset = SB_Shopping.Value
            Index = Index + Offset
            MD_SoundFX.Play_Click()
            RemoveItem(CInt(Index))
        End If
    End Sub

    ''' <summary>
    ''' Resets HovID to 0 and redraws the list whenever the pointer leaves a row icon.
    ''' </summary>
    Private Sub SHOP_Icon1_MouseLeave(sender As Object, e As EventArgs) Handles SHOP_Icon1.MouseLeave, SHOP_Icon9.MouseLeave, SHOP_Icon8.MouseLeave, SHOP_Icon7.MouseLeave, SHOP_Icon6.MouseLeave, SHOP_Icon5.MouseLeave, SHOP_Icon4.MouseLeave, SHOP_Icon3.MouseLeave, SHOP_Icon2.MouseLeave
        If Not FRM_Locations.Visible Then
            HovID = 0
            Show_ShoppingList()
        End If
    End Sub
End Class
