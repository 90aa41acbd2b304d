' Runs the commodity price list on the trading panel. The list is a 20-row grid of numbered label
' controls, mapped onto the market arrays through SB_Commodities, and shows either all categories
' or one category picked from a dropdown. Clicking a row toggles the selected good in GID, fills
' the info panel and draws a 50-bar price history scaled between a padded minimum and maximum.
' Hovering moves a row highlight, and clicking a bar puts that bar's price in a tooltip.
' Show_Cat_Only writes SetCatID, which Commodities_Click reads, so a category must be drawn before
' its rows are clicked. Every control is found by name plus row number, so every numbered control
' must exist.
Imports System.IO
Imports System.Math

Partial Public Class Panel_Commodities
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Every cell of a list row lands here. The good under that row becomes the selection, or the
    ''' selection is cleared, and then the info panel, the list and the market views are rebuilt in
    ''' that order.
    ''' </summary>
    Private Sub Commodities_Click(sender As Object, e As System.EventArgs) Handles _
        Name1.Click, Name2.Click, Name3.Click, Name4.Click, Name5.Click, Name6.Click, Name7.Click, _
        Name8.Click, Name9.Click, Name10.Click, Name11.Click, Name12.Click, Name13.Click, Name14.Click, _
        Name15.Click, Name16.Click, Name17.Click, Name18.Click, Name19.Click, Name20.Click, _
        Stock1.Click, Stock2.Click, Stock3.Click, Stock4.Click, Stock5.Click, Stock6.Click, _
        Stock7.Click, Stock8.Click, Stock9.Click, Stock10.Click, Stock11.Click, Stock12.Click, _
        Stock13.Click, Stock14.Click, Stock15.Click, Stock16.Click, Stock17.Click, Stock18.Click, _
        Stock19.Click, Stock20.Click, _
        Average1.Click, Average2.Click, Average3.Click, Average4.Click, Average5.Click, Average6.Click, _
        Average7.Click, Average8.Click, Average9.Click, Average10.Click, Average11.Click, _
        Average12.Click, Average13.Click, Average14.Click, Average15.Click, Average16.Click, _
        Average17.Click, Average18.Click, Average19.Click, Average20.Click, _
        Buy1.Click, Buy2.Click, Buy3.Click, Buy4.Click, Buy5.Click, Buy6.Click, Buy7.Click, _
        Buy8.Click, Buy9.Click, Buy10.Click, Buy11.Click, Buy12.Click, Buy13.Click, Buy14.Click, _
        Buy15.Click, Buy16.Click, _
        Buy17.Click, Buy18.Click, Buy19.Click, Buy20.Click, _
        Sell1.Click, Sell2.Click, Sell3.Click, Sell4.Click, Sell5.Click, Sell6.Click, Sell7.Click, _
        Sell8.Click, Sell9.Click, Sell10.Click, Sell11.Click, Sell12.Click, Sell13.Click, _
        Sell14.Click, Sell15.Click, Sell16.Click, _
        Sell17.Click, Sell18.Click, Sell19.Click, Sell20.Click, _
        Sell_Ind1.Click, Sell_Ind2.Click, Sell_Ind3.Click, Sell_Ind4.Click, Sell_Ind5.Click, Sell_Ind6.Click, _
        Sell_Ind7.Click, Sell_Ind8.Click, Sell_Ind9.Click, Sell_Ind10.Click, Sell_Ind11.Click, _
        Sell_Ind12.Click, Sell_Ind13.Click, Sell_Ind14.Click, Sell_Ind15.Click, Sell_Ind16.Click, _
        Sell_Ind17.Click, Sell_Ind18.Click, Sell_Ind19.Click, Sell_Ind20.Click, _
        Buy_Ind1.Click, Buy_Ind2.Click, Buy_Ind3.Click, Buy_Ind4.Click, Buy_Ind5.Click, Buy_Ind6.Click, _
        Buy_Ind7.Click, Buy_Ind8.Click, Buy_Ind9.Click, Buy_Ind10.Click, Buy_Ind11.Click, Buy_Ind12.Click, _
        Buy_Ind13.Click, Buy_Ind14.Click, Buy_Ind15.Click, Buy_Ind16.Click, Buy_Ind17.Click, Buy_Ind18.Click, _
        Buy_Ind19.Click, Buy_Ind20.Click, _
        Stock_Ind1.Click, Stock_Ind2.Click, Stock_Ind3.Click, Stock_Ind4.Click, Stock_Ind5.Click, _
        Stock_Ind6.Click, Stock_Ind7.Click, Stock_Ind8.Click, Stock_Ind9.Click, Stock_Ind10.Click, _
        Stock_Ind11.Click, Stock_Ind12.Click, Stock_Ind13.Click, Stock_Ind14.Click, Stock_Ind15.Click, _
        Stock_Ind16.Click, Stock_Ind17.Click, Stock_Ind18.Click, Stock_Ind19.Click, Stock_Ind20.Click

        Dim cont As Control = DirectCast(sender, Control)
        ' The row number is the digits at the end of the name. Two characters are read for rows 10
        ' to 20. For rows 1 to 9 a letter comes before the digit, so Val gives 0 and the single
        ' last character is read instead.
        Dim conID As Long = Val(Microsoft.VisualBasic.Right(cont.Name, 2))

        If conID = 0 Then
            conID = Val(Microsoft.VisualBasic.Right(cont.Name, 1))
        End If

        Call Play_Click()
        ' The row number plus the scroll offset is the index into the market arrays, counted from
        ' the category's start while a single category is shown. Row 3 with the bar at 5 selects
        ' entry 8.
        PR_SelectID = conID + SB_Commodities.Value
        ' SetCatID is the category's first array slot. With the category starting at slot 40, row
        ' 1 and the bar at 0 give 1 + 0 + 40 - 1 = 40.
        If Not BTN_SelectCategory.Text = CL_AllCategories Then
            PR_SelectID += SetCatID - 1
        End If

        ' The goods ID is read from whichever array matches the expanded state or category view.
        If DisplayAllGoods = True OrElse Not BTN_SelectCategory.Text = CL_AllCategories Then
            ' Clicking the good that is already selected sets GID to 0, so a second click
            ' deselects it and GoodInfo then clears the panel.
            If Ar_MarketGoods(PR_SelectID, 2) = GID Then
                GID = 0
            Else
                GID = Ar_MarketGoods(PR_SelectID, 2)
            End If
        Else
            ' Ar_MarketMinGoods is read only in the collapsed list that spans all categories.
            If Ar_MarketMinGoods(PR_SelectID, 2) = GID Then
                GID = 0
            Else
                GID = Ar_MarketMinGoods(PR_SelectID, 2)
            End If
        End If

        ' Any new click, select or deselect, resets VID to 0 and hides Station_Highlight.
        VID = 0
        Station_Highlight.Visible = False

        ' Every step after this one runs with the GID just set.
        GoodInfo()
        If BTN_SelectCategory.Text = CL_AllCategories Then
            Show_PriceList()
        Else
            Show_Cat_Only(DisplayCatID)
        End If

        Call Calc_Markets()
        Call Show_Markets()
    End Sub

    Private Sub Commodities_MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles _
        Name1.MouseMove, Name2.MouseMove, Name3.MouseMove, Name4.MouseMove, Name5.MouseMove, _
        Name6.MouseMove, Name7.MouseMove, Name8.MouseMove, Name9.MouseMove, Name10.MouseMove, _
        Name11.MouseMove, Name12.MouseMove, Name13.MouseMove, Name14.MouseMove, Name15.MouseMove, _
        Name16.MouseMove, Name17.MouseMove, Name18.MouseMove, Name19.MouseMove, Name20.MouseMove, _
        Stock1.MouseMove, Stock2.MouseMove, Stock3.MouseMove, Stock4.MouseMove, Stock5.MouseMove, _
        Stock6.MouseMove, Stock7.MouseMove, Stock8.MouseMove, Stock9.MouseMove, Stock10.MouseMove, _
        Stock11.MouseMove, Stock12.MouseMove, Stock13.MouseMove, Stock14.MouseMove, Stock15.MouseMove, _
        Stock16.MouseMove, Stock17.MouseMove, Stock18.MouseMove, Stock19.MouseMove, Stock20.MouseMove, _
        Average1.MouseMove, Average2.MouseMove, Average3.MouseMove, Average4.MouseMove, Average5.MouseMove, _
        Average6.MouseMove, Average7.MouseMove, Average8.MouseMove, Average9.MouseMove, Average10.MouseMove, _
        Average11.MouseMove, Average12.MouseMove, Average13.MouseMove, Average14.MouseMove, Average15.MouseMove, _
        Average16.MouseMove, Average17.MouseMove, Average18.MouseMove, Average19.MouseMove, Average20.MouseMove, _
        Buy1.MouseMove, Buy2.MouseMove, Buy3.MouseMove, Buy4.MouseMove, Buy5.MouseMove, _
        Buy6.MouseMove, Buy7.MouseMove, Buy8.MouseMove, Buy9.MouseMove, Buy10.MouseMove, _
        Buy11.MouseMove, Buy12.MouseMove, Buy13.MouseMove, Buy14.MouseMove, Buy15.MouseMove, _
        Buy16.MouseMove, Buy17.MouseMove, Buy18.MouseMove, Buy19.MouseMove, Buy20.MouseMove, _
        Sell1.MouseMove, Sell2.MouseMove, Sell3.MouseMove, Sell4.MouseMove, Sell5.MouseMove, _
        Sell6.MouseMove, Sell7.MouseMove, Sell8.MouseMove, Sell9.MouseMove, Sell10.MouseMove, _
        Sell11.MouseMove, Sell12.MouseMove, Sell13.MouseMove, Sell14.MouseMove, Sell15.MouseMove, _
        Sell16.MouseMove, Sell17.MouseMove, Sell18.MouseMove, Sell19.MouseMove, Sell20.MouseMove, _
        Sell_Ind1.MouseMove, Sell_Ind2.MouseMove, Sell_Ind3.MouseMove, Sell_Ind4.MouseMove, Sell_Ind5.MouseMove, _
        Sell_Ind6.MouseMove, Sell_Ind7.MouseMove, Sell_Ind8.MouseMove, Sell_Ind9.MouseMove, Sell_Ind10.MouseMove, _
        Sell_Ind11.MouseMove, Sell_Ind12.MouseMove, Sell_Ind13.MouseMove, Sell_Ind14.MouseMove, Sell_Ind15.MouseMove, _
        Sell_Ind16.MouseMove, Sell_Ind17.MouseMove, Sell_Ind18.MouseMove, Sell_Ind19.MouseMove, Sell_Ind20.MouseMove, _
        Buy_Ind1.MouseMove, Buy_Ind2.MouseMove, Buy_Ind3.MouseMove, Buy_Ind4.MouseMove, Buy_Ind5.MouseMove, _
        Buy_Ind6.MouseMove, Buy_Ind7.MouseMove, Buy_Ind8.MouseMove, Buy_Ind9.MouseMove, Buy_Ind10.MouseMove, _
        Buy_Ind11.MouseMove, Buy_Ind12.MouseMove, Buy_Ind13.MouseMove, Buy_Ind14.MouseMove, Buy_Ind15.MouseMove, _
        Buy_Ind16.MouseMove, Buy_Ind17.MouseMove, Buy_Ind18.MouseMove, Buy_Ind19.MouseMove, Buy_Ind20.MouseMove, _
        Stock_Ind1.MouseMove, Stock_Ind2.MouseMove, Stock_Ind3.MouseMove, Stock_Ind4.MouseMove, Stock_Ind5.MouseMove, _
        Stock_Ind6.MouseMove, Stock_Ind7.MouseMove, Stock_Ind8.MouseMove, Stock_Ind9.MouseMove, Stock_Ind10.MouseMove, _
        Stock_Ind11.MouseMove, Stock_Ind12.MouseMove, Stock_Ind13.MouseMove, Stock_Ind14.MouseMove, Stock_Ind15.MouseMove, _
        Stock_Ind16.MouseMove, Stock_Ind17.MouseMove, Stock_Ind18.MouseMove, Stock_Ind19.MouseMove, Stock_Ind20.MouseMove

        ' Parses the row number the same way as the click handler.
        Dim cont As Control = DirectCast(sender, Control)
        Dim conID As Long = Val(Microsoft.VisualBasic.Right(cont.Name, 2))

        If conID = 0 Then
            conID = Val(Microsoft.VisualBasic.Right(cont.Name, 1))
        End If

        ' The row's Name control is the position reference, so hovering any cell of a row places
        ' the highlight 2 pixels above that row's Name label.
        Dim ID As Control() = Me.Controls.Find("Name" & conID, True)

        ' Play_List and the move run only when the highlight is not already on this row, so moving
        ' inside a row repeats neither.
        If Not Com_Highlight.Top = ID(0).Top - 2 Then
            Call Play_List()

            Com_Highlight.Top = ID(0).Top - 2

            Com_Highlight.Visible = True
        End If

        ' Refresh runs on every mouse move, even when the highlight stayed put.
        Me.Refresh()
    End Sub

    ''' <summary>
    ''' Leaving a cell hides the highlight and parks it at Top 0 only when it is not on the row
    ''' being left. While it sits on that row, it stays visible.
    ''' </summary>
    Private Sub Commodities_Mouseleave(sender As Object, e As System.EventArgs) Handles _
        Name1.MouseLeave, Stock1.MouseLeave, Average1.MouseLeave, Buy1.MouseLeave, Sell1.MouseLeave, _
        Name2.MouseLeave, Stock2.MouseLeave, Average2.MouseLeave, Buy2.MouseLeave, Sell2.MouseLeave, _
        Name3.MouseLeave, Stock3.MouseLeave, Average3.MouseLeave, Buy3.MouseLeave, Sell3.MouseLeave, _
        Name4.MouseLeave, Stock4.MouseLeave, Average4.MouseLeave, Buy4.MouseLeave, Sell4.MouseLeave, _
        Name5.MouseLeave, Stock5.MouseLeave, Average5.MouseLeave, Buy5.MouseLeave, Sell5.MouseLeave, _
        Name6.MouseLeave, Stock6.MouseLeave, Average6.MouseLeave, Buy6.MouseLeave, Sell6.MouseLeave, _
        Name7.MouseLeave, Stock7.MouseLeave, Average7.MouseLeave, Buy7.MouseLeave, Sell7.MouseLeave, _
        Name8.MouseLeave, Stock8.MouseLeave, Average8.MouseLeave, Buy8.MouseLeave, Sell8.MouseLeave, _
        Name9.MouseLeave, Stock9.MouseLeave, Average9.MouseLeave, Buy9.MouseLeave, Sell9.MouseLeave, _
        Name10.MouseLeave, Stock10.MouseLeave, Average10.MouseLeave, Buy10.MouseLeave, Sell10.MouseLeave, _
        Name11.MouseLeave, Stock11.MouseLeave, Average11.MouseLeave, Buy11.MouseLeave, Sell11.MouseLeave, _
        Name12.MouseLeave, Stock12.MouseLeave, Average12.MouseLeave, Buy12.MouseLeave, Sell12.MouseLeave, _
        Name13.MouseLeave, Stock13.MouseLeave, Average13.MouseLeave, Buy13.MouseLeave, Sell13.MouseLeave, _
        Name14.MouseLeave, Stock14.MouseLeave, Average14.MouseLeave, Buy14.MouseLeave, Sell14.MouseLeave, _
        Name15.MouseLeave, Stock15.MouseLeave, Average15.MouseLeave, Buy15.MouseLeave, Sell15.MouseLeave, _
        Name16.MouseLeave, Stock16.MouseLeave, Average16.MouseLeave, Buy16.MouseLeave, Sell16.MouseLeave, _
        Name17.MouseLeave, Stock17.MouseLeave, Average17.MouseLeave, Buy17.MouseLeave, Sell17.MouseLeave, _
        Name18.MouseLeave, Stock18.MouseLeave, Average18.MouseLeave, Buy18.MouseLeave, Sell18.MouseLeave, _
        Name19.MouseLeave, Stock19.MouseLeave, Average19.MouseLeave, Buy19.MouseLeave, Sell19.MouseLeave, _
        Name20.MouseLeave, Stock20.MouseLeave, Average20.MouseLeave, Buy20.MouseLeave, Sell20.MouseLeave, _
        Sell_Ind16.MouseLeave, Sell_Ind17.MouseLeave, Sell_Ind18.MouseLeave, Sell_Ind19.MouseLeave, Sell_Ind20.MouseLeave, _
        Sell_Ind1.MouseLeave, Sell_Ind2.MouseLeave, Sell_Ind3.MouseLeave, Sell_Ind4.MouseLeave, Sell_Ind5.MouseLeave, _
        Sell_Ind6.MouseLeave, Sell_Ind7.MouseLeave, Sell_Ind8.MouseLeave, Sell_Ind9.MouseLeave, Sell_Ind10.MouseLeave, _
        Sell_Ind11.MouseLeave, Sell_Ind12.MouseLeave, Sell_Ind13.MouseLeave, Sell_Ind14.MouseLeave, Sell_Ind15.MouseLeave, _
        Buy_Ind16.MouseLeave, Buy_Ind17.MouseLeave, Buy_Ind18.MouseLeave, Buy_Ind19.MouseLeave, Buy_Ind20.MouseLeave, _
        Buy_Ind1.MouseLeave, Buy_Ind2.MouseLeave, Buy_Ind3.MouseLeave, Buy_Ind4.MouseLeave, Buy_Ind5.MouseLeave, _
        Buy_Ind6.MouseLeave, Buy_Ind7.MouseLeave, Buy_Ind8.MouseLeave, Buy_Ind9.MouseLeave, Buy_Ind10.MouseLeave, _
        Buy_Ind11.MouseLeave, Buy_Ind12.MouseLeave, Buy_Ind13.MouseLeave, Buy_Ind14.MouseLeave, Buy_Ind15.MouseLeave, _
        Stock_Ind16.MouseLeave, Stock_Ind17.MouseLeave, Stock_Ind18.MouseLeave, Stock_Ind19.MouseLeave, Stock_Ind20.MouseLeave, _
        Stock_Ind1.MouseLeave, Stock_Ind2.MouseLeave, Stock_Ind3.MouseLeave, Stock_Ind4.MouseLeave, Stock_Ind5.MouseLeave, _
        Stock_Ind6.MouseLeave, Stock_Ind7.MouseLeave, Stock_Ind8.MouseLeave, Stock_Ind9.MouseLeave, Stock_Ind10.MouseLeave, _
        Stock_Ind11.MouseLeave, Stock_Ind12.MouseLeave, Stock_Ind13.MouseLeave, Stock_Ind14.MouseLeave, Stock_Ind15.MouseLeave


        Dim cont As Control = DirectCast(sender, Control)
        Dim conID As Long = Val(Microsoft.VisualBasic.Right(cont.Name, 2))

        If conID = 0 Then
            conID = Val(Microsoft.VisualBasic.Right(cont.Name, 1))
        End If

        Dim ID As Control() = Me.Controls.Find("Name" & conID, True)

        If Not Com_Highlight.Top = ID(0).Top - 2 Then
            Com_Highlight.Visible = False
            Com_Highlight.Top = 0
        End If
    End Sub

    Private Sub FRM_Commodities_MouseWheel(sender As Object, e As System.Windows.Forms.MouseEventArgs) _
        Handles FRM_Commodities.MouseWheel

        ' One wheel notch is a Delta of 120. Move is the notch count with the sign flipped, so
        ' scrolling down, which has a negative Delta, gives a positive Move.
        Dim Move As Integer = -(e.Delta / 120)

        Dim oldvalue As Long = SB_Commodities.Value

        If e.Delta < 0 Then
            ' The bar moves one step per event, but the limit test also uses Move. A Delta of -240
            ' at Value = Maximum - 1 gives Move 2, so oldvalue + 2 exceeds Maximum and nothing
            ' moves.
            If oldvalue + Move <= SB_Commodities.Maximum AndAlso oldvalue + 1 <= SB_Commodities.Maximum Then
                SB_Commodities.Value += 1
            Else
                ' Stopping at a limit also skips the redraw below.
                Exit Sub
            End If
        End If

        If e.Delta > 0 Then
            If oldvalue + Move >= SB_Commodities.Minimum AndAlso oldvalue - 1 >= SB_Commodities.Minimum Then
                SB_Commodities.Value -= 1
            Else
                Exit Sub
            End If

        End If
        ' Redraws in whichever mode the category button shows.
        If BTN_SelectCategory.Text = CL_AllCategories Then
            Call Show_PriceList()
        Else

            Call Show_Cat_Only(DisplayCatID)
        End If

    End Sub

    Private Sub SB_Commodities_Scroll(sender As System.Object, e As System.Windows.Forms.ScrollEventArgs) _
        Handles SB_Commodities.Scroll

        ' Only redraws here, because Show_Cat_Only reads SB_Commodities.Value for its offset
        ' itself.
        If BTN_SelectCategory.Text = CL_AllCategories Then
            Show_PriceList()
        Else
            Show_Cat_Only(DisplayCatID)
        End If
    End Sub

    Private Sub BTN_ExpandList_Click(sender As System.Object, e As System.EventArgs) _
        Handles BTN_ExpandList.Click

        Call Play_Click()

        ' In Commodities_Click this flag also decides whether a row maps into Ar_MarketGoods or
        ' Ar_MarketMinGoods, so toggling it changes which array later clicks read.
        DisplayAllGoods = Not DisplayAllGoods

        If DisplayAllGoods Then

            BTN_ExpandList.Image = My.Resources.Resources.ICO_Minus

        Else

            BTN_ExpandList.Image = My.Resources.Resources.ICO_Plus

        End If

        ' Show_PriceList is called here even while a single category is shown.
        Show_PriceList()
    End Sub


    Sub Show_CategoryButton()
        ' A DisplayCatID of 0 means all categories. Any other value is used directly as the row
        ' index into Ar_DBCategory.
        If DisplayCatID = 0 Then
            BTN_SelectCategory.Text = CheckLang("ALL CATEGORIES")
        Else
            BTN_SelectCategory.Text = Ar_DBCategory(DisplayCatID, 2)
        End If


    End Sub


    Private Sub BTN_SelectCategory_Click(sender As Object, e As System.EventArgs) Handles BTN_SelectCategory.Click

        Call Play_Click()


        ' The button toggles the dropdown, and a second click only hides it without changing the
        ' choice.
        If LB_Categories.Visible = True Then
            LB_Categories.Visible = False
        Else

            ' The items are rebuilt on each opening. The first entry is the localized
            ' all-categories text and the rest follow Ar_DBCategory row order; Check_Cat_only
            ' later matches the choice by this text.
            LB_Categories.Items.Clear()

            LB_Categories.Items.Add(CheckLang("ALL CATEGORIES"))

            For CatID As Integer = 1 To AzCategory
                LB_Categories.Items.Add(Ar_DBCategory(CatID, 2))
            Next


            ' PreferredHeight fits all items. The list opens 6 pixels below the button and as wide
            ' as it.
            LB_Categories.Height = LB_Categories.PreferredHeight

            LB_Categories.Top = BTN_SelectCategory.Top + BTN_SelectCategory.Height + 6

            LB_Categories.Width = BTN_SelectCategory.Width

            ' Setting a ListBox's Text selects the item with that text, so the open list marks the
            ' category now shown.
            LB_Categories.Text = BTN_SelectCategory.Text

            LB_Categories.BringToFront()

            LB_Categories.Visible = True

        End If


        Me.Refresh()
    End Sub

    Private Sub BTN_SelectCategory_MouseLeave(sender As System.Object, e As System.EventArgs) Handles BTN_SelectCategory.MouseLeave

        ' The highlight is removed on leave only while all categories are shown, so a button
        ' naming one category stays highlighted.
        If BTN_SelectCategory.Text = CL_AllCategories Then
            Button_Dehighlight(sender)
        End If
    End Sub

    Private Sub BTN_SelectCategory_MouseMove(sender As System.Object, e As System.Windows.Forms.MouseEventArgs) _
        Handles BTN_SelectCategory.MouseMove

        Button_Highlight(sender)
    End Sub

    Private Sub LB_Categories_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles LB_Categories.SelectedIndexChanged

        Call Play_Click()

        Call Check_Cat_only()
    End Sub

    ''' <summary>
    ''' Applies the list's choice. While Saving is True the category, scroll and rows are left
    ''' alone, but the caption still takes the list text and the list still closes.
    ''' </summary>
    Sub Check_Cat_only()

        If Saving = False Then

            If LB_Categories.Text = CL_AllCategories Then

                DisplayCatID = 0
                Show_PriceList()
            Else

                Dim CountNum As Long


                ' The category is matched by its name, and DisplayCatID takes the id from column
                ' 1. With no match, DisplayCatID keeps its previous value.
                For CountNum = 1 To AzCategory

                    If LB_Categories.Text = Ar_DBCategory(CountNum, 2) Then
                        DisplayCatID = Ar_DBCategory(CountNum, 1)
                        Exit For
                    End If

                Next

                Dim Anz_CatGoods As Long
                Dim X As Long
                ' Goods are counted in Ar_DBGoods by their column 3 category. This count only
                ' sizes the scroll range, while Show_Cat_Only limits rows with Catgoods.
                For X = 1 To AzGoods
                    If Ar_DBGoods(X, 3) = DisplayCatID Then
                        Anz_CatGoods += 1
                    End If
                Next

                ' A new category always opens at its first row.
                SB_Commodities.Value = 0

                ' Twenty rows are on screen and the header takes one row, so the bar can scroll by
                ' the surplus. 27 goods give a maximum of 8, and the last position shows goods 8 to 27.
                If Anz_CatGoods >= 20 Then
                    SB_Commodities.Maximum = Anz_CatGoods - 19
                Else
                    SB_Commodities.Maximum = 0
                End If

                Call Show_Cat_Only(DisplayCatID)

            End If

        End If

        ' Runs for both branches and also while Saving.
        BTN_SelectCategory.Text = LB_Categories.Text

        LB_Categories.Visible = False

        Me.Refresh()
    End Sub

    ''' <summary>
    ''' Fills the 20 screen rows from one category's block in Ar_MarketGoods. The block starts at
    ''' its header slot, and the scroll offset is added to it.
    ''' </summary>
    Sub Show_Cat_Only(ID As Long)

        Dim i As Long

        Dim Goods As String = "Name"
        Dim SVal As String = "Sell"
        Dim BVal As String = "Buy"
        Dim StVal As String = "Stock"
        Dim AVal As String = "Average"

        Dim SldVal As String = "Sell_ind"
        Dim BuyVal As String = "Buy_ind"
        Dim StckVal As String = "Stock_ind"

        Dim CatStart As Long

        Dim CatScroll As Long

        ' The first slot whose column 1 equals ID marks the block start, and that slot is also
        ' kept in SetCatID for Commodities_Click. With no match, CatStart stays 0 and SetCatID
        ' keeps its old value.
        For X As Long = 1 To UBound(Ar_MarketGoods)


            If Ar_MarketGoods(X, 1) = ID Then
                CatStart = X
                SetCatID = X

                Exit For
            End If
        Next

        CatScroll = SB_Commodities.Value

        ' i counts array offsets, and i - CatScroll is the screen row from 1 to 20. With CatStart
        ' 40 and the bar at 3, screen row 1 has i = 4 and shows slot 43.
        For i = (1 + CatScroll) To (20 + CatScroll)

            ' Each lookup is indexed at 0, so all eight controls for every row number from 1 to 20
            ' must exist.
            Dim conG As Control() = Me.Controls.Find(Goods & (i - CatScroll), True)
            Dim conV2 As Control() = Me.Controls.Find(SVal & (i - CatScroll), True)
            Dim conV1 As Control() = Me.Controls.Find(BVal & (i - CatScroll), True)
            Dim conVS As Control() = Me.Controls.Find(StVal & (i - CatScroll), True)
            Dim conVA As Control() = Me.Controls.Find(AVal & (i - CatScroll), True)

            Dim conVS2 As Control() = Me.Controls.Find(SldVal & (i - CatScroll), True)
            Dim conV12 As Control() = Me.Controls.Find(BuyVal & (i - CatScroll), True)
            Dim conVSA As Control() = Me.Controls.Find(StckVal & (i - CatScroll), True)

            ' Rows are filled up to the category's goods count plus one, the extra one being the
            ' header slot. A category of 5 goods fills offsets 1 to 6 and hides the rest.
            If i <= (Catgoods(ID, 1) + 1) Then
                ' A slot with a nonzero column 1 is drawn as a header, showing column 3 and no
                ' values. Any other slot is a goods row.
                If Not Ar_MarketGoods(i + CatStart - 1, 1) = 0 Then


                    conG(0).Text = Ar_MarketGoods(i + CatStart - 1, 3)
                    conG(0).BackColor = Color.Black
                    conG(0).ForeColor = Color.White
                    conG(0).Visible = True


                    conV1(0).Visible = False
                    conV2(0).Visible = False
                    conVA(0).Visible = False
                    conVS(0).Visible = False
                    conVS2(0).Visible = False
                    conV12(0).Visible = False
                    conVSA(0).Visible = False
                Else


                    conG(0).BackColor = VELRELIN_Color_Dark
                    conG(0).ForeColor = VELRELIN_Color

                    conG(0).Text = Ar_MarketGoods(i + CatStart - 1, 4)
                    conG(0).Visible = True


                    ' Sell is column 6, buy column 7, stock column 8 and average column 9. Each
                    ' indicator compares the value with the same cell of Ar_MarketGoods_old: #
                    ' when it rose, $ when it fell, hidden when equal.
                    conV2(0).Text = Format((Ar_MarketGoods(i + CatStart - 1, 6)), "##,###,##0")
                    conV2(0).Visible = True

                    If Ar_MarketGoods(i + CatStart - 1, 6) > Ar_MarketGoods_old(i + CatStart - 1, 6) Then
                        conVS2(0).Text = "#"
                        conVS2(0).ForeColor = Color.Lime
                        conVS2(0).Visible = True
                    ElseIf Ar_MarketGoods(i + CatStart - 1, 6) < Ar_MarketGoods_old(i + CatStart - 1, 6) Then
                        conVS2(0).Text = "$"
                        conVS2(0).ForeColor = Color.Red
                        conVS2(0).Visible = True
                    Else
                        conVS2(0).Visible = False
                    End If

                    conV1(0).Text = Format((Ar_MarketGoods(i + CatStart - 1, 7)), "##,###,##0")
                    conV1(0).Visible = True

                    ' The buy colours are swapped: a rise shows red and a fall lime, while rises
                    ' in sell and stock show lime.
                    If Ar_MarketGoods(i + CatStart - 1, 7) > Ar_MarketGoods_old(i + CatStart - 1, 7) Then
                        conV12(0).Text = "#"
                        conV12(0).ForeColor = Color.Red
                        conV12(0).Visible = True
                    ElseIf Ar_MarketGoods(i + CatStart - 1, 7) < Ar_MarketGoods_old(i + CatStart - 1, 7) Then
                        conV12(0).Text = "$"
                        conV12(0).ForeColor = Color.Lime
                        conV12(0).Visible = True
                    Else
                        conV12(0).Visible = False
                    End If

                    conVS(0).Text = Format((Ar_MarketGoods(i + CatStart - 1, 8)), "##,###,##0")
                    conVS(0).Visible = True

                    If Ar_MarketGoods(i + CatStart - 1, 8) > Ar_MarketGoods_old(i + CatStart - 1, 8) Then
                        conVSA(0).Text = "#"
                        conVSA(0).ForeColor = Color.Lime
                        conVSA(0).Visible = True
                    ElseIf Ar_MarketGoods(i + CatStart - 1, 8) < Ar_MarketGoods_old(i + CatStart - 1, 8) Then
                        conVSA(0).Text = "$"
                        conVSA(0).ForeColor = Color.Red
                        conVSA(0).Visible = True
                    Else
                        conVSA(0).Visible = False
                    End If
                    conVA(0).Text = Format((Ar_MarketGoods(i + CatStart - 1, 9)), "##,###,##0")
                    conVA(0).Visible = True
                End If
            Else
                ' Offsets past the category's rows blank the whole row.
                conG(0).Visible = False
                conV1(0).Visible = False
                conV2(0).Visible = False
                conVA(0).Visible = False
                conVS(0).Visible = False
                conVS2(0).Visible = False
                conV12(0).Visible = False
                conVSA(0).Visible = False
            End If
        Next

    End Sub


    ''' <summary>
    ''' Fills the info panel for GID. A GID of 0 means nothing is selected and clears the panel
    ''' instead.
    ''' </summary>
    Sub GoodInfo()
        If GID = 0 Then
            Clear_Info()
            Exit Sub
        End If

        Value_Commodity.Text = UCase(Ar_DBGoods(GID, 2))
        TXT_Category.Text = Ar_DBCategory(Ar_DBGoods(GID, 3), 2)
        ' Buy, sell and stock come from the ArData arrays for the market in Prices_MarketID, while
        ' the average comes from the goods table.
        Value_Buy.Text = Format(ArData_Buy(GID, Prices_MarketID), "###,###,###,##0") & " CR."
        Value_Sell.Text = Format(ArData_Sell(GID, Prices_MarketID), "###,###,###,##0") & " CR."
        Value_Stock.Text = Format(ArData_Stock(GID, Prices_MarketID), "###,###,###,##0")
        '          Ar_DBGoods (x,4) = Durchschnitt
        Value_Average.Text = Format(Ar_DBGoods(GID, 4), "###,###,###,##0") & " CR."

        ' The image file is named after the good's category id, and a missing file leaves the
        ' image empty. The path that is loaded swaps backslashes for the platform's separator.
        If File.Exists(AppPath & "\GFX\Categories\Cat" & Ar_DBGoods(GID, 3) & ".jpg") Then

            IMG_Category.Image = Image.FromFile((AppPath & "\GFX\Categories\Cat" & Ar_DBGoods(GID, 3) & ".jpg").Replace("\"c, IO.Path.DirectorySeparatorChar))
        Else
            IMG_Category.Image = Nothing
        End If


        ' The history graph is redrawn on every selection.
        Call Show_Diagramm(GID)
    End Sub

    Sub Clear_Info()
        Dim Bar As String = "Bar"

        Value_Commodity.Text = CheckLang("COMMODITY") & " " & CL_Info
        TXT_Category.Text = CheckLang("SELECT") & " " & CheckLang("COMMODITY")
        IMG_Category.Image = Nothing
        Value_Buy.Text = ""
        Value_Sell.Text = ""
        Value_Average.Text = ""
        Value_Stock.Text = ""

        ' All 50 bar controls must exist, since each lookup is indexed at 0.
        For j As Integer = 1 To 50
            Dim conV3 As Control() = Me.Controls.Find(Bar & j, True)
            conV3(0).Visible = False
        Next

        Me.Refresh()

    End Sub

    ''' <summary>
    ''' Finds the lowest and highest stored price of one good, pads that range by 10 percent each
    ''' way, shows it in the axis labels and hands it to Show_Graph.
    ''' </summary>
    Sub Show_Diagramm(goodID As Long)
        ' -1 and 999999 are markers that remain only when no history value beats them.
        Dim MaxValue As Decimal = -1
        Dim MinValue As Decimal = 999999

        Dim Bar As String = "Bar"
        Dim MaxBar As Long

        For j As Long = 1 To 50
            Dim conV3 As Control() = Me.Controls.Find(Bar & j, True)
            conV3(0).Visible = False
        Next

        ' The tallest bar in pixels is the gap between YLine and XLine, less 10.
        MaxBar = XLine.Top - YLine.Top - 10

        ' Column 0 of Ar_GoodsHistory holds the number of stored prices, which sit in columns 1 up
        ' to that count. A count of 0 skips the loop.
        For i As Long = 1 To Ar_GoodsHistory(goodID, 0)
            If MaxValue < Ar_GoodsHistory(goodID, i) Then MaxValue = Ar_GoodsHistory(goodID, i)
            If MinValue > Ar_GoodsHistory(goodID, i) Then MinValue = Ar_GoodsHistory(goodID, i)
        Next

        ' With no history both markers remain, and the range becomes 0 to 1.
        If MinValue = 999999 And MaxValue = -1 Then
            MinValue = 0
            MaxValue = 1
        ElseIf MinValue = 999999 And Not MaxValue = -1 Then
            MinValue = 0
        ElseIf Not MinValue = 999999 And MaxValue = -1 Then
            MaxValue = MinValue
            MinValue = 0
        End If

        ' Prices from 100 to 200 give a shown range of 90 to 220.
        MinValue = Round(MinValue * 0.9, 0)
        MaxValue = Round(MaxValue * 1.1, 0)

        TXT_MaxValue.Text = Format(MaxValue, "###,###,###,##0") & " CR."
        TXT_MinValue.Text = Format(MinValue, "###,###,###,##0") & " CR."

        Show_Graph(goodID, MinValue, MaxValue, MaxBar)
    End Sub

    Sub Show_Graph(ID As Long, minvalue As Decimal, maxvalue As Decimal, maxbar As Long)

        Dim Bar As String = "Bar"
        Dim val1 As Double

        For z As Long = 1 To 50
            Dim conV3 As Control() = Me.Controls.Find(Bar & z, True)
            conV3(0).BackColor = SystemColors.Highlight

            ' Bars past the stored count are hidden, and a maxvalue of 0 hides every bar.
            If z <= Ar_GoodsHistory(ID, 0) And Not maxvalue = 0 Then
                ' The height is the price's share of the min-max range times maxbar. With a range
                ' of 90 to 220, a price of 155 and maxbar 100, val1 is 0.5 and the bar is 50
                ' pixels tall.
                val1 = CDec(Ar_GoodsHistory(ID, z) - minvalue) / (maxvalue - minvalue)
                conV3(0).Height = maxbar * val1
                ' Top is set from the new Height, so every bar stands on XLine and grows upward.
                conV3(0).Top = XLine.Top - conV3(0).Height
                conV3(0).Visible = True
            Else
                conV3(0).Height = 0
                conV3(0).Visible = False
            End If

            ' Each bar is repainted at once instead of waiting for the form's next paint.
            conV3(0).Refresh()
        Next

    End Sub

    ''' <summary>
    ''' A click on bar n sets that bar's tooltip to the price at history position n for the good in
    ''' GID.
    ''' </summary>
    Private Sub Bar50_Click(sender As Object, e As EventArgs) _
        Handles Bar1.Click, Bar2.Click, Bar3.Click, Bar4.Click, Bar5.Click, Bar6.Click, Bar7.Click, Bar8.Click, Bar9.Click, Bar10.Click, _
        Bar11.Click, Bar12.Click, Bar13.Click, Bar14.Click, Bar15.Click, Bar16.Click, Bar17.Click, Bar18.Click, Bar19.Click, Bar20.Click, _
        Bar21.Click, Bar22.Click, Bar23.Click, Bar24.Click, Bar25.Click, Bar26.Click, Bar27.Click, Bar28.Click, Bar29.Click, Bar30.Click, _
        Bar31.Click, Bar32.Click, Bar33.Click, Bar34.Click, Bar35.Click, Bar36.Click, Bar37.Click, Bar38.Click, Bar39.Click, Bar40.Click, _
        Bar41.Click, Bar42.Click, Bar43.Click, Bar44.Click, Bar45.Click, Bar46.Click, Bar47.Click, Bar48.Click, Bar49.Click, Bar50.Click

        Dim cont As Control = DirectCast(sender, Control)
        ' Parses the bar number the same way as the row handlers.
        Dim conID As Long = Val(Microsoft.VisualBasic.Right(cont.Name, 2))

        If conID = 0 Then
            conID = Val(Microsoft.VisualBasic.Right(cont.Name, 1))
        End If


        Dim Bar As String = "Bar"
        Dim conV3 As Control() = Me.Controls.Find(Bar & conID, True)
        Dim price As Decimal

        price = Ar_GoodsHistory(GID, conID)

        ' The tooltip is replaced only when its text differs from the new price text.
        If Not Panel_ToolTip.GetToolTip(conV3(0)) = Format(price, "###,###,###,##0") & " CR." Then
            Panel_ToolTip.SetToolTip(conV3(0), Format(price, "###,###,###,##0") & " CR.")
        End If
    End Sub
End Class
