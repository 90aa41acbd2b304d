' Lists either the markets for one chosen item or a commodity overview, pages the nine-row market
' grid, and adds the chosen item to the shopping panel. A pick in LB_Data runs one of two chains:
' clear, calculate, sort, recolour the sort buttons, then draw. The commodity chain calculates on
' a background delegate while the UI thread pumps messages until Calc_ready turns True. Grid row n
' shows Ar_FM entry FM_ScrollBar.Value + n - 1. A row click sets the ship destination, or in
' preview mode checks the station pool so BTN_Next can offer that market.
Partial Public Class Panel_Trade_Overview
    Inherits Form

    Private Sub LB_Data_SelectedIndexChanged(sender As Object, e As EventArgs) Handles LB_Data.SelectedIndexChanged
        ' Selection changes are ignored while Saving is True.
        If Saving Then Exit Sub
        LB_Data.Visible = False
        Dim Sel As String = LB_Data.Text

        ' A highlighted BTN_FindMarket (back colour VELRELIN_Color) means Sel names an item whose
        ' markets are listed; otherwise Sel goes to the commodity view through cCatName.
        If BTN_FindMarket.BackColor = VELRELIN_Color Then
            Clear_FMarket()
            Button_Highlight(BTN_SelectItem)
            BTN_SelectItem.Text = Sel
            ' The shopping button is offered only when FM_Sell is False; BTN_Shopping_Click hides
            ' it again after adding.
            If FM_Sell = False Then BTN_FM_Shopping.Visible = True

            ' The steps run in a fixed order: calculate for Sel, sort those results, recolour the
            ' sort buttons, then draw the rows.
            Calc_FMarket(Sel)

            Sort_FMarket()
            FM_Color_SRT_Buttons()
            Show_FMarket()
            FRM_FM.Visible = True
        Else
            Clear_FCommodity()
            Button_Highlight(BTN_SelectItem)
            BTN_SelectItem.Text = Sel
            WaitForCalc.Visible = True
            ' The wait loop below ends when Calc_ready is True, so resetting it first stops a True
            ' left from an earlier run from ending the wait at once.
            Calc_ready = False
            ' An Action takes no arguments, so the category reaches Calc_FCommodity through the
            ' shared cCatName and must be set before the delegate starts.
            cCatName = Sel
            Dim t1 As New System.Action(AddressOf Calc_FCommodity)
            ' BeginInvoke on the delegate runs Calc_FCommodity on a thread-pool thread; the
            ' returned IAsyncResult is not kept.
            t1.BeginInvoke(Nothing, Nothing)
            ' DoEvents keeps the message loop running during the wait, so the form repaints and
            ' WaitForCalc stays shown while other UI events can still be handled.
            While Calc_ready = False
                Application.DoEvents()
            End While

            Sort_FCommodity()
            FC_Color_SRT_Buttons()
            Show_FCommodity()
            FRM_FC.Visible = True
            WaitForCalc.Visible = False
        End If
    End Sub
    Private Sub FCS_Scrollbar_Scroll(ByVal sender As Object, ByVal e As ScrollEventArgs) Handles FM_ScrollBar.Scroll
        Show_FMarket()
    End Sub
    Private Sub FRM_Station_MouseWheel(ByVal sender As Object, ByVal e As MouseEventArgs) Handles FRM_FM.MouseWheel
        If FM_ScrollBar.Enabled = True Then
            ' One wheel notch up (Delta 120) gives -1 and one notch down (-120) gives +1, but the
            ' value moves by exactly one row per event.
            Dim Delta As Integer = CInt(e.Delta / (-120))
            Dim Abs As Long = FM_ScrollBar.Value
            If e.Delta < 0 Then
                ' Example: Maximum 20 and Value 20, wheel down: Abs + 1 = 21 exceeds Maximum, so
                ' nothing moves or redraws.
                If Abs + Delta > FM_ScrollBar.Maximum Or Abs + 1 > FM_ScrollBar.Maximum Then Exit Sub
                FM_ScrollBar.Value += 1
            End If
            If e.Delta > 0 Then
                If Abs + Delta < FM_ScrollBar.Minimum Or Abs - 1 < FM_ScrollBar.Minimum Then Exit Sub
                FM_ScrollBar.Value -= 1
            End If
            Show_FMarket()
        End If
    End Sub
    Private Sub FM_Name1_Click(sender As Object, e As EventArgs) Handles FM_Stock1.Click, FM_Stock2.Click, FM_Stock3.Click, FM_Stock4.Click, FM_Stock5.Click, FM_Stock6.Click, FM_Stock7.Click, FM_Stock8.Click, FM_Stock9.Click,
        FM_Price1.Click, FM_Price2.Click, FM_Price3.Click, FM_Price4.Click, FM_Price5.Click, FM_Price6.Click, FM_Price7.Click, FM_Price8.Click, FM_Price9.Click,
        FM_Distance1.Click, FM_Distance2.Click, FM_Distance3.Click, FM_Distance4.Click, FM_Distance5.Click, FM_Distance6.Click, FM_Distance7.Click, FM_Distance8.Click, FM_Distance9.Click,
        FM_Name1.Click, FM_Name2.Click, FM_Name3.Click, FM_Name4.Click, FM_Name5.Click, FM_Name6.Click, FM_Name7.Click, FM_Name8.Click, FM_Name9.Click, FM_Age1.Click, FM_Age2.Click, FM_Age3.Click, FM_Age4.Click, FM_Age5.Click, FM_Age6.Click, FM_Age7.Click, FM_Age8.Click, FM_Age9.Click
        ' All 45 cell labels share this handler; the row comes from the last character of the
        ' sender name, so FM_Price7 gives row 7.
        Dim Row As Long = CLng(Val(Strings.Right(CType(sender, Control).Name, 1)))
        Controls.Find("FM_Name" & Row, True)
        Play_Click()
        Dim Abs As Integer = FM_ScrollBar.Value
        ' Turns the visible row into an Ar_FM index: with scroll value 5, row 3 gives entry 7.
        Dim Abs2 As Integer = CInt(Row + Abs - 1)
        If TS_Preview = False Then
            If FM_Rares = True Then
                ' In rares mode, -1 in column 2 marks a registered market whose column 5 is a
                ' station ID; the star is then read from column 3 of Ar_DBRegMarkets.
                If Ar_FM(Abs2, 2) = -1 Then
                    ShipDestination.Destination.StationID = Ar_FM(Abs2, 5)
                    ShipDestination.Destination.StarID = Ar_DBRegMarkets(ShipDestination.Destination.StationID, 3)
                Else
                    ' In rares mode, a stock of -2 marks a row of the unregistered markets, whose
                    ' column 5 holds a star ID, so no station is set.
                    ShipDestination.Destination.StationID = 0
                    ShipDestination.Destination.StarID = Ar_FM(Abs2, 5)
                End If
            Else
                ShipDestination.Destination.StationID = Ar_FM(Abs2, 5)
                ShipDestination.Destination.StarID = Ar_DBRegMarkets(ShipDestination.Destination.StationID, 3)
            End If
        Else
            ' Preview mode sets no destination; BTN_Next starts as NOT AVAILABLE and turns to
            ' SELECT MARKET once the market ID is found in the zero-based Ar_StationPool.
            TMP_MarketID = Ar_FM(Abs2, 5)
            BTN_Next.Text = CheckLang("NOT AVAILABLE")
            BTN_Next.Visible = True
            Dim cMarkets As Long = Ar_StationPool.Count
            Row = 1
            Do Until Row > cMarkets
                If Ar_StationPool(CInt(Row - 1)) = TMP_MarketID Then
                    BTN_Next.Text = CheckLang("SELECT MARKET")
                    Exit Do
                End If
                Row += 1
            Loop

        End If
        Show_DES_Data()
        Trade_Advisor()
        Refresh()

        ' Manual mode and the destination file are set only when the route finder manager is
        ' disabled and no preview runs.
        If RouteFinderManager.Enabled = False And TS_Preview = False Then
            ShipDestination.Mode.Manual = True
            DES_Data_Update()
            SendDestinationToFile()
        End If
        ' Copies column 2 of the destination star's Ar_DBStars entry to the clipboard, tagged with
        ' where the copy came from.
        If TS_Preview = False Then Set_Clipboard(Ar_DBStars(ShipDestination.Destination.StarID, 2), "Trade Overview panel > Best trade station list")
    End Sub

    Private Sub FM_Name1_MouseLeave(sender As Object, e As EventArgs) Handles FM_Name1.MouseLeave, FM_Name2.MouseLeave, FM_Name3.MouseLeave, FM_Name4.MouseLeave, FM_Name5.MouseLeave, FM_Name6.MouseLeave, FM_Name7.MouseLeave, FM_Name8.MouseLeave, FM_Name9.MouseLeave,
        FM_Age1.MouseLeave, FM_Age2.MouseLeave, FM_Age3.MouseLeave, FM_Age4.MouseLeave, FM_Age5.MouseLeave, FM_Age6.MouseLeave, FM_Age7.MouseLeave, FM_Age8.MouseLeave, FM_Age9.MouseLeave,
        FM_Price1.MouseLeave, FM_Price2.MouseLeave, FM_Price3.MouseLeave, FM_Price4.MouseLeave, FM_Price5.MouseLeave, FM_Price6.MouseLeave, FM_Price7.MouseLeave, FM_Price8.MouseLeave, FM_Price9.MouseLeave,
        FM_Stock1.MouseLeave, FM_Stock2.MouseLeave, FM_Stock3.MouseLeave, FM_Stock4.MouseLeave, FM_Stock5.MouseLeave, FM_Stock6.MouseLeave, FM_Stock7.MouseLeave, FM_Stock8.MouseLeave, FM_Stock9.MouseLeave,
        FM_Distance1.MouseLeave, FM_Distance2.MouseLeave, FM_Distance3.MouseLeave, FM_Distance4.MouseLeave, FM_Distance5.MouseLeave, FM_Distance6.MouseLeave, FM_Distance7.MouseLeave, FM_Distance8.MouseLeave, FM_Distance9.MouseLeave
        ' The highlight sits 3 pixels above its name field, so a Top that differs means it belongs
        ' to another row and is hidden.
        Dim Row As Long = CLng(Val(Microsoft.VisualBasic.Right(CType(sender, Control).Name, 1)))
        Dim NameField() As Control = Controls.Find("FM_Name" & Row, True)
        If FM_Highlight.Top <> NameField(0).Top - 3 Then
            FM_Highlight.Visible = False
            ' Resetting Top to 0 makes the next MouseMove test differ, so the highlight reappears
            ' and the sound plays again.
            FM_Highlight.Top = 0
        End If
    End Sub
    Private Sub FM_Name1_MouseMove(sender As Object, e As MouseEventArgs) Handles FM_Name1.MouseMove, FM_Name2.MouseMove, FM_Name3.MouseMove, FM_Name4.MouseMove, FM_Name5.MouseMove, FM_Name6.MouseMove, FM_Name7.MouseMove, FM_Name8.MouseMove, FM_Name9.MouseMove,
        FM_Age1.MouseMove, FM_Age2.MouseMove, FM_Age3.MouseMove, FM_Age4.MouseMove, FM_Age5.MouseMove, FM_Age6.MouseMove, FM_Age7.MouseMove, FM_Age8.MouseMove, FM_Age9.MouseMove,
        FM_Price1.MouseMove, FM_Price2.MouseMove, FM_Price3.MouseMove, FM_Price4.MouseMove, FM_Price5.MouseMove, FM_Price6.MouseMove, FM_Price7.MouseMove, FM_Price8.MouseMove, FM_Price9.MouseMove,
        FM_Stock1.MouseMove, FM_Stock2.MouseMove, FM_Stock3.MouseMove, FM_Stock4.MouseMove, FM_Stock5.MouseMove, FM_Stock6.MouseMove, FM_Stock7.MouseMove, FM_Stock8.MouseMove, FM_Stock9.MouseMove,
        FM_Distance1.MouseMove, FM_Distance2.MouseMove, FM_Distance3.MouseMove, FM_Distance4.MouseMove, FM_Distance5.MouseMove, FM_Distance6.MouseMove, FM_Distance7.MouseMove, FM_Distance8.MouseMove, FM_Distance9.MouseMove
        Dim Row As Long = CLng(Val(Microsoft.VisualBasic.Right(CType(sender, Control).Name, 1)))
        Dim NameField() As Control = Controls.Find("FM_Name" & Row, True)
        ' Sound and repositioning happen only when the pointer enters a new row, not on every move
        ' within one.
        If FM_Highlight.Top <> NameField(0).Top - 3 Then
            Play_List()
            FM_Highlight.Top = NameField(0).Top - 3
            FM_Highlight.Left = NameField(0).Left - 3
            FM_Highlight.Visible = True
        End If
    End Sub
    ''' <summary>
    ''' Moving over the frame between the cells clears the row highlight.
    ''' </summary>
    Private Sub FRM_FM_MouseMove(sender As Object, e As EventArgs) Handles FRM_FM.MouseMove
        If FM_Highlight.Visible = True Then
            FM_Highlight.Visible = False
            FM_Highlight.Top = 0
        End If
    End Sub
    Private Sub BTN_Shopping_Click(sender As Object, e As EventArgs) Handles BTN_FM_Shopping.Click
        ' AddToShop blocks re-entry, because the DoEvents below can deliver a second click while
        ' the work indicator shows.
        If AddToShop = True Then Exit Sub
        AddToShop = True

        Dim Item As String = BTN_SelectItem.Text

        Dim Img1 As Bitmap
        Img1 = My.Resources.Work_indicator
        BTN_FM_Shopping.Image = New Bitmap(Img1)
        Application.DoEvents()
        ' Each table whose category button is highlighted is searched, and every row whose name
        ' matches is added, so duplicate names add more than once.
        If BTN_BestBuy.BackColor = VELRELIN_Color Or BTN_BestSell.BackColor = VELRELIN_Color Then
            Dim Az As Long = AzGoods
            Dim Row As Long = 1
            Do Until Row > Az
                If Ar_DBGoods(Row, 2) = Item Then
                    Panel_Shopping.AddCommodity(CInt(Ar_DBGoods(Row, 1)), 1)
                End If
                Row += 1
            Loop
        End If
        If BTN_Rares.BackColor = VELRELIN_Color Then
            Dim Az As Long = AzRares
            Dim Row As Long = 1
            Do Until Row > Az
                If Ar_DBRares(Row, 2) = Item Then
                    Panel_Shopping.AddCommodity(CInt(Ar_DBRares(Row, 1)), 1)
                End If
                Row += 1
            Loop
        End If
        If BTN_Outfit.BackColor = VELRELIN_Color Then
            Dim Az As Long = AzDBOutfitTypes
            Dim Row As Long = 1
            Do Until Row > Az
                ' An outfitting name is upper-cased column 2 joined to columns 3 to 8 by single
                ' spaces, and it must equal the button text; the row index is passed, not an ID
                ' column.
                If UCase(Ar_DBOutfitTypes(Row, 2)) & " " & Ar_DBOutfitTypes(Row, 3) & " " & Ar_DBOutfitTypes(Row, 4) & " " & Ar_DBOutfitTypes(Row, 5) & " " & Ar_DBOutfitTypes(Row, 6) & " " & Ar_DBOutfitTypes(Row, 7) & " " & Ar_DBOutfitTypes(Row, 8) = Item Then
                    Panel_Shopping.AddOutfitting(CInt(Row), Item)
                End If
                Row += 1
            Loop
        End If
        If BTN_SYard.BackColor = VELRELIN_Color Then
            Dim Az As Long = AzShips
            Dim Row As Long = 1
            Do Until Row > Az
                If Ar_DBShips(Row, 2) = Item Then
                    Panel_Shopping.AddShip(CInt(Ar_DBShips(Row, 1)))
                End If
                Row += 1
            Loop
        End If
        Img1 = My.Resources.shopping_off
        BTN_FM_Shopping.Image = New Bitmap(Img1)
        ' The button is hidden after adding and is shown again when a new item is picked in
        ' LB_Data.
        BTN_FM_Shopping.Visible = False
        AddToShop = False
    End Sub
    Private Sub BTN_Prev_Click(sender As Object, e As EventArgs) Handles BTN_Prev.Click
        Play_Click()
        ' PreviewID is one-based and wraps: going back from 1 gives AzTradeReg.
        If PreviewID - 1 = 0 Then PreviewID = AzTradeReg Else PreviewID -= 1
        Update_Panel()
        Refresh()
    End Sub
    Private Sub BTN_Next_Click(sender As Object, e As EventArgs) Handles BTN_Next.Click
        ' BTN_Next does two jobs chosen by its translated caption; NOT AVAILABLE matches neither
        ' test, so a click then does nothing.
        If BTN_Next.Text = CheckLang("SELECT MARKET") Then
            If ClassicUI = True Then
                Button_Dehighlight(Panel_Classic.BTN_Trade)
            Else
                Panel_MainUI.BTN_Trade.BackColor = Color.Black
                Panel_MainUI.BTN_Trade.Image = My.Resources.Trade_off
            End If
            Play_Click()
            Hide()
            Dim Az As Integer = Ar_StationPool.Count
            Dim Row As Integer = 1
            ' Finds the one-based pool position of the market; past 10 the planner scrollbar
            ' moves, so position 14 gives scroll value 4.
            Do Until Row > Az
                If Ar_StationPool(Row - 1) = TMP_MarketID Then
                    TS_SelectID = Row
                    If TS_SelectID > 10 Then Panel_Route_Planner.TS_Scrollbar.Value = CInt(TS_SelectID - 10)
                    Exit Do
                End If
                Row += 1
            Loop
            ' Preview mode ends before control returns to the planner or finder, whichever
            ' TRP_Preview says opened the preview.
            TS_Preview = False
            Hide()
            Button_Dehighlight(Panel_Route_Finder.BTN_Preview)
            If TRP_Preview = True Then Panel_Route_Planner.Show() Else Panel_Route_Finder.Show()
        End If
        If BTN_Next.Text = CheckLang("NEXT MARKET") Then
            Play_Click()
            ' Moving on from AzTradeReg wraps back to the first entry.
            If PreviewID + 1 > AzTradeReg Then PreviewID = 1 Else PreviewID += 1
            Update_Panel()
            Refresh()
        End If
    End Sub
End Class
