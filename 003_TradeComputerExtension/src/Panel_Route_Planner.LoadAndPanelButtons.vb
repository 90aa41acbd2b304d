Partial Public Class Panel_Route_Planner
    Inherits System.Windows.Forms.Form

#Region "Panel"

    ''' <summary>
    ''' The owner follows the active UI, so the planner stays in front of that window. Row 12 of
    ''' Ar_DBPanel holds this panel.
    ''' </summary>
    Private Sub Panel_Route_Planner_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If ClassicUI Then
            Me.Owner = Panel_Classic
        Else
            Me.Owner = Panel_MainUI
        End If

        ' The 12 passed here is the panel's row number, the same value that Panel_info_MouseUp
        ' writes positions into and BTN_Control_Click hands to the control panel as CTRPN, so all
        ' three must change together.
        Setup_Panel(Me, 12, False, 0)

        ChangeColor(Me)

        ' The flag is raised while Load is still running, so the strings, tables and tooltips
        ' below are not yet set up at this point.
        PanelState.RPlanner_Loaded = True

        CHK_Zoom = False
        CHK_Opa = False
        CHK_Font = False

        ' Translated strings are cached once in the CL_ fields. Later code such as the
        ' VisibleChanged handler reads CL_StartTradeRoute from them, so it relies on Load having
        ' run first.
        CL_Medium = CheckLang("MEDIUM")
        CL_Efficiency = CheckLang("EFFICIENCY")
        CL_Units = CheckLang("UNITS")
        CL_Unlimited = CheckLang("UNLIMITED")
        CL_Days = CheckLang("DAYS")
        CL_Day = CheckLang("DAY")
        CL_Actual = CheckLang("ACTUAL")
        CL_SelComs = CheckLang("SELECTED COMMODITIES")
        CL_ExComs = CheckLang("EXCLUDED COMMODITIES")
        CL_Profit = CheckLang("PROFIT")
        CL_StartTradeRoute = CheckLang("START ROUTE")
        CL_StartStation = CheckLang("START STATION")
        CL_EndStation = CheckLang("END STATION")
        CL_Station = CheckLang("STATION")
        CL_SelCurStation = CheckLang("SELECT CURRENT STATION")
        CL_SelStartStation = CheckLang("SELECT START STATION")
        CL_SelNextStation = CheckLang("SELECT NEXT STATION")
        CL_SelEndStation = CheckLang("SELECT END STATION")
        CL_Or = CheckLang("OR")
        CL_FindRoute = CheckLang("FIND ROUTE")
        CL_AutoCompleteRoute = CheckLang("AUTO COMPLETE ROUTE")
        CL_RemoveStation = CheckLang("REMOVE STATION")
        CL_CancelSelection = CheckLang("CANCEL SELECTION")
        CL_EnterStationName = CheckLang("ENTER STATION NAME")
        CL_EnterStarSystemName = CheckLang("ENTER STAR SYSTEM NAME")
        CL_TotalProfit = CheckLang("TOTAL PROFIT")
        CL_TravelDistance = CheckLang("TRAVEL DISTANCE")
        CL_TravelTime = CheckLang("TRAVEL TIME")
        CL_MinJumps = CheckLang("MIN. JUMPS")
        CL_NumberOfStations = CheckLang("NUMBER OF STATIONS")
        CL_Unnamed = CheckLang("UNNAMED")
        CL_RouteSummary = CheckLang("ROUTE SUMMARY")
        CL_StopAutoRoute = CheckLang("STOP AUTO ROUTE")
        CL_CurrentDestination = CheckLang("CURRENT DESTINATION")

        ' Controls that share a caption copy the text of a control set just before, as SS_Label,
        ' Label_CSPrice, Sort_SDist and the second TXT_ columns do, so each pair always shows the
        ' same translation.
        Panel_Info.Text = CheckLang("ROUTE PLANNER")
        BTN_Hide.Text = CL_Hide
        BTN_Control.Text = CL_Control
        TXT_Operation.Text = CheckLang("ROUTE PLANNER OPERATIONS")
        BTN_Start.Text = CL_StartTradeRoute
        BTN_Preview.Text = CheckLang("PREVIEW ROUTE")
        BTN_Load.Text = CheckLang("LOAD ROUTE")
        BTN_Save.Text = CheckLang("SAVE ROUTE")
        BTN_Delete.Text = CheckLang("DELETE ROUTE")
        BTN_Clear.Text = CheckLang("CLEAR ROUTE")
        BTN_Filter.Text = CheckLang("STATION FILTER")
        BTN_NavPath.Text = CheckLang("ROUTE OVERVIEW")
        ' SS_Label starts with the overview title. FRM_NavPath_MouseMove later overwrites its text
        ' with the station and star under the pointer.
        SS_Label.Text = BTN_NavPath.Text
        BTN_AddStation.Text = CheckLang("SELECT")
        BTN_CancelStation.Text = CheckLang("CANCEL")

        Label_Order.Text = CheckLang("STATION ORDER")
        Label_StarName.Text = CheckLang("STAR SYSTEM NAME")
        Label_SystemSecurity.Text = CheckLang("SECURITY STATE")
        Label_StationName.Text = CheckLang("STATION NAME")
        Label_StationType.Text = CheckLang("STATION TYPE")
        Label_JumpDistance.Text = CheckLang("DISTANCE TO STAR SYSTEM")
        Label_DistEnd.Text = CheckLang("DISTANCE TO DESTINATION")
        Label_StationDistance.Text = CheckLang("DISTANCE TO STATION")
        Label_TravelTime.Text = CheckLang("EST. TRAVEL TIME")
        Label_StationAllegiance.Text = CL_Allegiance
        Label_StationFaction.Text = CheckLang("CONTROLLING FACTION")
        Label_StationEco.Text = CheckLang("ECONOMY")
        Label_DataAge.Text = CheckLang("COMMODITY DATA AGE")
        Label_CBuy.Text = CheckLang("COMMODITY TO BUY")
        Label_CBPrice.Text = CheckLang("PRICE")
        Label_CBDiscount.Text = CheckLang("DISCOUNT")
        Label_CSell.Text = CheckLang("COMMODITY TO SELL")
        Label_CSPrice.Text = Label_CBPrice.Text
        Label_CSProfit.Text = CL_Profit
        Label_ProfitTotal.Text = CL_TotalProfit
        Label_ListControl.Text = CL_Control

        TXT_Markets.Text = CheckLang("AVAILABLE TRADE MARKETS")
        TXT_MarketWares.Text = CheckLang("TRADE MARKET COMMODITIES")
        Sort_Star.Text = CheckLang("STAR SYSTEM NAME")
        Sort_Station.Text = CheckLang("TRADE STATION NAME")
        Sort_Type.Text = CheckLang("STATION TYPE")
        Sort_Alleg.Text = CL_Allegiance
        Sort_Security.Text = CL_Security
        Sort_Eco.Text = CheckLang("ECONOMY")
        Sort_SDistStar.Text = CheckLang("DISTANCE")
        Sort_SDist.Text = Sort_SDistStar.Text
        Sort_EDist.Text = CheckLang("LY LEFT")
        Sort_Profit.Text = CL_Profit
        Sort_Discount.Text = CheckLang("DISCOUNT")
        Sort_DataAge.Text = CheckLang("DATA AGE")
        TXT_Commodity1.Text = CheckLang("SELL COMMODITY")
        TXT_Commodity2.Text = CheckLang("BUY COMMODITY")
        TXT_Price1.Text = CheckLang("PRICE")
        TXT_Price2.Text = TXT_Price1.Text
        TXT_Avg1.Text = CheckLang("AVERAGE")
        TXT_Avg2.Text = TXT_Avg1.Text
        TXT_Balance1.Text = CheckLang("BALANCE")
        TXT_Balance2.Text = TXT_Balance1.Text
        TXT_Stock1.Text = CheckLang("STOCK")
        TXT_Stock2.Text = TXT_Stock1.Text
        TXT_FMarkets.Text = CheckLang("MARKETS")
        TXT_FProfit.Text = CL_Profit

        TXT_Filter.Text = CheckLang("ROUTE FILTER SETTINGS")
        TXT_Range.Text = CheckLang("SEARCH RANGE")
        TXT_Distance2Markets.Text = CheckLang("MARKET DISTANCE")
        TXT_StarDistance.Text = CheckLang("STAR DISTANCE")
        TXT_Filter_All.Text = CheckLang("ALLEGIANCE FILTER")
        TXT_Alliance.Text = CheckLang("ALLIANCE")
        TXT_Anarchy.Text = CheckLang("ANARCHY")
        TXT_Empire.Text = CheckLang("EMPIRE")
        TXT_Federation.Text = CheckLang("FEDERATION")
        TXT_Independent.Text = CheckLang("INDEPENDENT")
        TXT_Filter_Pad.Text = CheckLang("LANDING PAD FILTER")
        TXT_Large.Text = CheckLang("LARGE")
        TXT_Medium.Text = CL_Medium
        TXT_Small.Text = CheckLang("SMALL")
        TXT_Type.Text = CheckLang("MARKET TYPE")
        TXT_Planetary.Text = CheckLang("PLANETARY")
        TXT_Space.Text = CL_Space
        TXT_Filter_SystemSecurity.Text = CheckLang("STAR SYSTEM SECURITY")
        TXT_Security_Anarchy.Text = TXT_Anarchy.Text
        TXT_Security_Low.Text = CheckLang("LOW")
        TXT_Security_Medium.Text = CL_Medium
        TXT_Security_High.Text = CheckLang("HIGH")
        TXT_ProfitpU.Text = CheckLang("PROFIT/UNIT")
        TXT_BuyStock.Text = CheckLang("STOCK")
        TXT_Cargo.Text = CheckLang("CARGO")
        TXT_Age.Text = CheckLang("DATA AGE")
        TXT_Filter_Commodities.Text = CheckLang("COMMODITY FILTER")
        TXT_Contraband.Text = CheckLang("EXCLUDE CONTRABAND")
        TXT_MiningResources.Text = CheckLang("EXCLUDE MINING RESOURCES")
        TXT_Salvage.Text = CheckLang("EXCLUDE SALVAGE COMMODITIES")
        BTN_AutoExclude.Text = CheckLang("AUTOMATIC")
        BTN_IncludeAll.Text = CheckLang("INCLUDE ALL")
        BTN_IncludeNone.Text = CheckLang("INCLUDE NONE")
        BTN_ExcludeAll.Text = CheckLang("EXCLUDE ALL")
        BTN_ExcludeNone.Text = CheckLang("EXCLUDE NONE")

        ' These follow ChangeColor, so both keep VELRELIN_Color whatever ChangeColor gave them.
        BTN_Hide.BackColor = VELRELIN_Color
        Panel_Info.BackColor = VELRELIN_Color

        ' The station list and the route overview open only on demand.
        FRM_TS_Select.Visible = False
        FRM_NavPath.Visible = False

        ' The six station slots, in the order of their number. Values_MouseMove walks this array.
        SPanel(0) = Station_Panel1
        SPanel(1) = Station_Panel2
        SPanel(2) = Station_Panel3
        SPanel(3) = Station_Panel4
        SPanel(4) = Station_Panel5
        SPanel(5) = Station_Panel6

        ' The station table the DoWork routines fill, 13 values per row in this order. The column
        ' names are the sort keys of Sort_Stations.
        sTable = New DataTable
        ' Columns added with a type keep numeric values and sort numerically. Columns added by
        ' name only default to String and sort alphabetically.
        sTable.Columns.Add("ID", GetType(Integer))
        sTable.Columns.Add("StationName")
        sTable.Columns.Add("SystemName")
        sTable.Columns.Add("StationType")
        sTable.Columns.Add("Allegiance")
        sTable.Columns.Add("Security")
        sTable.Columns.Add("Economy")
        sTable.Columns.Add("SDistance", GetType(Double))
        sTable.Columns.Add("EDistance", GetType(Double))
        sTable.Columns.Add("Discount", GetType(Decimal))
        sTable.Columns.Add("Profit", GetType(Decimal))
        sTable.Columns.Add("DataAge", GetType(Integer))
        sTable.Columns.Add("StationDistance", GetType(Double))

        ' Market and star names for the name search of TB_Name: column 0 market, column 1 star.
        Database_Markets = New DataTable
        Database_Markets.Columns.Add("MarketName")
        Database_Markets.Columns.Add("StarName")
        ' Rows are added in register order starting at 1. Table row i-1 therefore holds market i
        ' of Ar_DBRegMarkets: market 1 lands in row 0, and index 0 of the array is never read.
        For i As Integer = 1 To AzDBRegMarkets
            Database_Markets.Rows.Add(Ar_DBRegMarkets(i, 2), Ar_DBRegMarkets(i, 4))
        Next

        With LV_ExcludedCommodities
            ' Widths are fractions of the list's width. A 400-pixel list gives 252 and 120 pixels,
            ' with CInt rounding, and leaves the remaining 28 pixels unassigned.
            .Columns.Add(CL_Commodities, CInt(.Width * 0.63), HorizontalAlignment.Left)
            .Columns.Add(CL_Profit, CInt(.Width * 0.3), HorizontalAlignment.Right)
        End With
        With LV_IncludedCommodities
            .Columns.Add(CL_Commodities, CInt(.Width * 0.63), HorizontalAlignment.Left)
            .Columns.Add(CL_Profit, CInt(.Width * 0.3), HorizontalAlignment.Right)
        End With

        ' AutomaticDelay is set first, because it also resets AutoPopDelay.
        TT.AutomaticDelay = 100
        ' AutomaticDelay 100 makes a tip appear after 100 ms but caps its display at 1000 ms. This
        ' line then lifts the display time to 10 seconds so the longer texts below can be read.
        TT.AutoPopDelay = 10000
        TT.SetToolTip(Panel_Info, CheckLang("CLICK AND HOLD TO MOVE PANEL"))
        ' Each tip is a translated heading, a colon, a carriage return and a separately translated
        ' sentence, giving a two-line tip. The search-range tip appends one more sentence after
        ' another carriage return.
        TT.SetToolTip(Info_DataAge, CheckLang("DATA AGE") & ":" & vbCr & CheckLang("Determines how old the commoditiy prices are allowed to include them into the search of trade routes."))
        TT.SetToolTip(Info_MarketDistance, CheckLang("MARKET DISTANCE") & ":" & vbCr & CheckLang("Determines the maximum distance in lightyears between two trade markets."))
        TT.SetToolTip(Info_ProfitUnit, CheckLang("PROFIT/UNIT") & ":" & vbCr & CheckLang("Determines the minimum proft per unit of all tradeable commodities."))
        TT.SetToolTip(Info_SearchRange, CheckLang("SEARCH RANGE") & ":" & vbCr & CheckLang("Determines the maximum distance of star systems in lightyears around your actual position.") & vbCr & CheckLang("The distance can not be greater than the current selected Trade Range at the Navigation panel."))
        TT.SetToolTip(Info_StarDistance, CheckLang("STAR DISTANCE") & ":" & vbCr & CheckLang("Determines the maximum distance in lightseconds between the main star of a star system and the trade market."))
        TT.SetToolTip(Info_Stock, CheckLang("STOCK") & ":" & vbCr & CheckLang("Determines the minimum number of units available at a trade market."))
        TT.SetToolTip(Info_Cargo, CheckLang("CARGO") & ":" & vbCr & CheckLang("Determines the number of units carried on each leg of the route."))
        TT.SetToolTip(Info_MarketFilter, CheckLang("MARKET TYPE") & ":" & vbCr & CheckLang("Determines the trade market location, planetside or in space or both."))
        TT.SetToolTip(Info_AllegianceFilter, CL_Allegiance & ":" & vbCr & CheckLang("Determines the allegiance of trade markets allowed."))
        TT.SetToolTip(Info_SystemSecurity, CheckLang("STAR SYSTEM SECURITY") & ":" & vbCr & CheckLang("Determines the security levels of star systems allowed."))
        TT.SetToolTip(Info_Pad, CheckLang("PAD SIZE") & ":" & vbCr & CheckLang("Determines the minimum size of the landing pads available at a trade market."))
        TT.SetToolTip(Info_Commodity, CheckLang("COMMODITY") & ":" & vbCr & CheckLang("Determines the excluded commodity types in the search for trade routes."))
    End Sub

    ''' <summary>
    ''' Showing rebuilds the register and the filter, hiding plays the close sound unless the hide is
    ''' for a preview.
    ''' </summary>
    Private Sub Panel_Route_Planner_VisibleChanged(sender As Object, e As EventArgs) Handles Me.VisibleChanged
        ' When the form becomes visible while VELRELIN_start is True, this condition fails and
        ' control falls to the ElseIf. Close_Click can then run on a show as well, unless
        ' TS_Preview is set.
        If Me.Visible And Not VELRELIN_start Then
            ' Pending window messages are processed before the rebuild starts.
            Application.DoEvents()

            ' PanelOpen stays False for the whole rebuild and is set to True only after
            ' Open_Click. BTN_Hide_Click clears it as well.
            PanelOpen = False

            ' Progress indicators and the name-search box left over from the previous session are
            ' hidden, so every show starts without them.
            WaitForStationCalc.Visible = False
            PB_Stations.Visible = False
            WaitForBuyGoodsCalc.Visible = False
            WaitForSellGoodsCalc.Visible = False
            TB_Name.Visible = False
            LV_Names.Visible = False
            TB_Data.Visible = False

            ' A register that was never filled starts with one empty row, as BTN_Clear leaves it.
            If IsNothing(Ar_TradeReg) Or AzTradeReg <= 0 Then
                ' ReDim (1, 11) gives rows 0 to 1 and columns 0 to 11. Row 0 is not used, and row
                ' 1 becomes the single empty stop with column 1 set to 0.
                AzTradeReg = 1
                ReDim Ar_TradeReg(AzTradeReg, 11)
                Ar_TradeReg(AzTradeReg, 1) = 0
            End If

            ' Six station slots are visible at once. With 9 register rows, Maximum becomes 3, so
            ' scroll values 0 to 3 show rows 1–6 up to rows 4–9. The clamp keeps an earlier
            ' position inside the new, smaller range.
            If AzTradeReg > 6 Then
                TR_Scrollbar.Maximum = AzTradeReg - 6
                If TR_Scrollbar.Value > TR_Scrollbar.Maximum Then TR_Scrollbar.Value = TR_Scrollbar.Maximum
                TR_Scrollbar.Visible = True
            Else
                ' Value is reset before Maximum, so Value is never larger than Maximum when the
                ' range collapses to zero.
                TR_Scrollbar.Value = 0
                TR_Scrollbar.Maximum = 0
                TR_Scrollbar.Visible = False
            End If

            ' The start button shows whether a route is running.
            If RouteFinderManager.Enabled Or RouteFinderManager.Guidance Then
                BTN_Start.Text = CheckLang("STOP ROUTE")
            Else
                BTN_Start.Text = CL_StartTradeRoute
            End If

            'Calculate Min/Max Prices if not existing
            If IsNothing(Ar_MinMaxPrices) Then L1_Calc_MinMaxPrices()
            ' The min/max prices are in place before both the filter and the register are shown.
            ShowFilter()

            Show_Register()

            ' Back from a market preview with the station list still open: the list is shown
            ' again with the market picked there.
            If FRM_TS_Select.Visible Then Show_StationSelection()

            ' Open_Click runs only after the register and the filter have been rebuilt.
            Open_Click()
            PanelOpen = True
        ElseIf Not TS_Preview Then
            Close_Click()
        End If
    End Sub

    ''' <summary>
    ''' One-pixel VELRELIN_Color frame around each painted control.
    ''' </summary>
    Private Sub Options_Border_Paint(sender As Object, e As PaintEventArgs) Handles BTN_AddStation.Paint, BTN_CancelStation.Paint, BTN_Clear.Paint, BTN_Delete.Paint, BTN_Filter.Paint, BTN_Load.Paint, BTN_NavPath.Paint, BTN_Preview.Paint,
        BTN_Save.Paint, BTN_Start.Paint, Options_Border.Paint, PictureRoute.Paint
        ' Casting sender to Control lets this single handler frame buttons, panels and the picture
        ' box alike. ClientRectangle places the frame inside each control's own area.
        ControlPaint.DrawBorder(e.Graphics, CType(sender, Control).ClientRectangle, VELRELIN_Color, ButtonBorderStyle.Solid)
    End Sub

#Region " Drag & Drop Window / Save Position / Close CONTROL + TC-TC+ "

    Private Sub Panel_info_MouseDown(sender As Object, e As MouseEventArgs) Handles Panel_Info.MouseDown
        drag = True
        ' The grab point is kept relative to the panel corner, so dragging does not jump.
        MouseX = System.Windows.Forms.Cursor.Position.X - Me.Left
        MouseY = System.Windows.Forms.Cursor.Position.Y - Me.Top
    End Sub

    Private Sub Panel_info_MouseMove(sender As Object, e As MouseEventArgs) Handles Panel_Info.MouseMove
        If drag Then
            ' Example: grabbing 30 pixels right of the left edge stores MouseX = 30. With the
            ' cursor at X = 500, the panel's Left becomes 470, keeping the grab point under the
            ' cursor.
            Me.Top = System.Windows.Forms.Cursor.Position.Y - MouseY
            Me.Left = System.Windows.Forms.Cursor.Position.X - MouseX
        End If
    End Sub

    Private Sub Panel_info_MouseUp(sender As Object, e As MouseEventArgs) Handles Panel_Info.MouseUp
        drag = False
        ' SetPanelBounds runs before Left and Top are read, so the stored X/Y are the values after
        ' any correction it makes.
        If FreePanelPos = False Then SetPanelBounds(MonitorID, False)
        ' Row 12 holds this panel; DB_Panels_ModEntry writes the new X/Y.
        Ar_DBPanel(12, 3) = Me.Left
        Ar_DBPanel(12, 4) = Me.Top
        DB_Panels_ModEntry()
        ' An open control panel receives the new coordinates so its fields match the stored row.
        If Panel_Cont.Visible Then
            Panel_Cont.ValueX.Text = Me.Left
            Panel_Cont.ValueY.Text = Me.Top
        End If
    End Sub

#End Region

#Region "Panel Buttons"

    Private Sub BTN_Hide_Click(sender As Object, e As EventArgs) Handles BTN_Hide.Click
        ' Saves only when the control panel is showing this panel's entry.
        If Panel_Cont.Visible AndAlso Panel_Cont.Panel_info.Text = Me.Panel_Info.Text & " " & CL_Control Then
            Panel_Cont.Save_Values()
        End If

        ' The routes button is un-highlighted in whichever interface is active.
        If ClassicUI Then
            Button_Dehighlight(Panel_Classic.BTN_Routes)
        Else
            Icon_DeHighlight(CL_Routes)
        End If

        PanelOpen = False
        ' The filter is hidden only here. The VisibleChanged rebuild hides TB_Name and LV_Names
        ' again, but it does not touch FRM_Filter.
        FRM_Filter.Visible = False
        TB_Name.Visible = False
        LV_Names.Visible = False

        ' Hide raises VisibleChanged, which runs Close_Click when TS_Preview is False.
        Me.Hide()

        ' Both calls run after Hide, so the planner is already off screen when they execute.
        ChkEliteProcess()
        ED_Activate()
    End Sub

    Private Sub BTN_Control_Click(sender As Object, e As EventArgs) Handles BTN_Control.Click
        ' Only one control panel can be open at a time. A click while one is showing is ignored
        ' without a sound.
        If Panel_Cont.Visible Then Exit Sub
        Play_Click()
        ' CTRPanel, CTRPN and CTRString tell Panel_Cont which form and panel row it edits. The 12
        ' here is the same row used by Load and MouseUp.
        CTRPanel = Me
        CTRPN = 12
        CTRString = Panel_Info.Text
        Panel_Cont.Show()
    End Sub

    ''' <summary>
    ''' Shows the route's markets one by one in the trade overview. TRP_Preview brings the planner
    ''' back when the overview is closed.
    ''' </summary>
    Private Sub BTN_Preview_Click(sender As Object, e As EventArgs) Handles BTN_Preview.Click
        ' The preview cannot start while the filter, the station list or the route overview covers
        ' the panel.
        If FRM_Filter.Visible Or FRM_TS_Select.Visible Or FRM_NavPath.Visible Then Exit Sub
        ' A route needs at least two register rows and RouteReady. A one-row register (the
        ' empty-start state) never previews.
        If AzTradeReg < 2 OrElse Not RouteReady Then Exit Sub
        Play_Click()
        ' TS_Preview is set before Hide, so VisibleChanged skips Close_Click for a preview hide.
        PreviewID = 1
        TMP_MarketID = 0
        TS_Preview = True
        TRP_Preview = True
        ' The preview button's highlight is cleared before the hide so it is not shown highlighted
        ' when the planner returns.
        Button_Dehighlight(sender)
        Me.Hide()

        ' The trade button takes over the highlight from the routes button. In the main interface
        ' this is done directly through the button's color and image.
        If ClassicUI Then
            Button_Highlight(Panel_Classic.BTN_Trade)
            Button_Dehighlight(Panel_Classic.BTN_Routes)
        Else
            Panel_MainUI.BTN_Trade.BackColor = VELRELIN_Color
            Panel_MainUI.BTN_Trade.Image = My.Resources.Trade_on
            Icon_DeHighlight(CL_Routes)
        End If
        ' The hide and the highlight changes are processed before the trade overview opens.
        Application.DoEvents()
        Panel_Trade_Overview.Show()
    End Sub

    ''' <summary>
    ''' Opens or closes the route overview, a map of the route's star systems.
    ''' </summary>
    Private Sub BTN_NavPath_Click(sender As Object, e As EventArgs) Handles BTN_NavPath.Click
        ' The route overview cannot open or close over the filter or the station list.
        If FRM_Filter.Visible Or FRM_TS_Select.Visible Then Exit Sub
        ' A route that is not ready blocks only opening. An overview that is already open can
        ' always be closed.
        If Not RouteReady And Not FRM_NavPath.Visible Then Exit Sub
        Play_Click()
        FRM_NavPath.BringToFront()
        FRM_NavPath.Visible = Not FRM_NavPath.Visible
        ' Each toggle hides SS_Label, so a hover label from the previous view does not remain.
        SS_Label.Visible = False
        If FRM_NavPath.Visible Then
            BTN_NavPath.BackColor = VELRELIN_Color
            BTN_NavPath.ForeColor = Color.Black
            ' The repaint recomputes every stop position from the current register.
            FRM_NavPath.Invalidate()
        Else
            BTN_NavPath.BackColor = Color.Black
            BTN_NavPath.ForeColor = Color.White
        End If
    End Sub

#End Region

#Region "Route overview"

    ''' <summary>
    ''' Draws the route's stops seen from above the galactic plane (star x and z), fitted into the
    ''' frame. PointArea keeps the spot of every register row for the hover in
    ''' FRM_NavPath_MouseMove.
    ''' </summary>
    Private Sub FRM_NavPath_Paint(sender As Object, e As PaintEventArgs) Handles FRM_NavPath.Paint
        ControlPaint.DrawBorder(e.Graphics, FRM_NavPath.ClientRectangle, VELRELIN_Color, ButtonBorderStyle.Solid)
        ' PointArea is rebuilt before the early exits, so hover rectangles of an older route are
        ' dropped. Rows without a stop keep an empty Rectangle, whose Contains always returns
        ' False, so they never react to the pointer.
        ReDim PointArea(CInt(AzTradeReg))
        If IsNothing(Ar_TradeReg) Or AzTradeReg < 1 Then Exit Sub

        Dim MinX As Double = Double.MaxValue, MaxX As Double = Double.MinValue
        Dim MinZ As Double = Double.MaxValue, MaxZ As Double = Double.MinValue
        Dim Stops As Integer = 0
        For r As Integer = 1 To CInt(AzTradeReg)
            ' Column 2 greater than 0 marks a row that holds a station. Column 3 selects the star
            ' row whose x and z are read.
            If Ar_TradeReg(r, 2) > 0 Then
                Dim sx As Double = Ar_DBStars(Ar_TradeReg(r, 3), 3)
                Dim sz As Double = Ar_DBStars(Ar_TradeReg(r, 3), 5)
                MinX = Math.Min(MinX, sx) : MaxX = Math.Max(MaxX, sx)
                MinZ = Math.Min(MinZ, sz) : MaxZ = Math.Max(MaxZ, sz)
                Stops += 1
            End If
        Next
        ' With no stops, only the border is drawn and every PointArea entry stays empty.
        If Stops = 0 Then Exit Sub

        ' One scale for both axes keeps the distances true; the route is centred in the frame.
        Dim Border As Integer = 80
        ' Spans below 1 are raised to 1, which avoids division by zero when every stop shares an x
        ' or z value, for example a route with a single stop.
        Dim SpanX As Double = Math.Max(MaxX - MinX, 1)
        Dim SpanZ As Double = Math.Max(MaxZ - MinZ, 1)
        ' Example: an 800×600 frame leaves 640×440 inside the 80-pixel border. Spans of 64 (x) and
        ' 22 (z) give min(10, 20) = 10. DeltaViewX = (800 − 640)/2 = 80 and DeltaViewY = (600 −
        ' 220)/2 = 190, which centres the 640×220 drawing.
        Dim Scale As Double = Math.Min((FRM_NavPath.ClientSize.Width - 2 * Border) / SpanX, (FRM_NavPath.ClientSize.Height - 2 * Border) / SpanZ)
        DeltaViewX = CInt((FRM_NavPath.ClientSize.Width - SpanX * Scale) / 2)
        DeltaViewY = CInt((FRM_NavPath.ClientSize.Height - SpanZ * Scale) / 2)

        Dim g As Graphics = e.Graphics
        g.SmoothingMode = System.Drawing.Drawing2D.SmoothingMode.AntiAlias
        Dim Spot(CInt(AzTradeReg)) As Point
        For r As Integer = 1 To CInt(AzTradeReg)
            If Ar_TradeReg(r, 2) > 0 Then
                ' Galactic z grows away from the viewer, so it runs upwards on screen.
                Dim px As Integer = DeltaViewX + CInt((Ar_DBStars(Ar_TradeReg(r, 3), 3) - MinX) * Scale)
                ' Continuing the example, MinZ lands at y = 600 − 190 = 410 and MaxZ at 410 − 220
                ' = 190, so the drawing occupies the middle 220 pixels.
                Dim py As Integer = FRM_NavPath.ClientSize.Height - DeltaViewY - CInt((Ar_DBStars(Ar_TradeReg(r, 3), 5) - MinZ) * Scale)
                Spot(r) = New Point(px, py)
                ' The same 20×20 square centred on the stop serves as the drawn dot and as the
                ' hover target.
                PointArea(r) = New Rectangle(px - 10, py - 10, 20, 20)
            End If
        Next

        ' Lines join consecutive filled rows. LastRow skips empty rows, so a gap in the register
        ' does not break the line.
        Using RoutePen As New Pen(VELRELIN_Color, 3)
            Dim LastRow As Integer = 0
            For r As Integer = 1 To CInt(AzTradeReg)
                If Ar_TradeReg(r, 2) > 0 Then
                    If LastRow > 0 Then g.DrawLine(RoutePen, Spot(LastRow), Spot(r))
                    LastRow = r
                End If
            Next
            ' A loop route returns to its first stop.
            If SetLoop And LastRow > 1 And Ar_TradeReg(1, 2) > 0 Then
                RoutePen.DashStyle = System.Drawing.Drawing2D.DashStyle.Dash
                g.DrawLine(RoutePen, Spot(LastRow), Spot(1))
            End If
        End Using

        ' If the Sintony family is not installed, the Font constructor falls back to a default
        ' family rather than failing.
        Using TextFont As New Font("Sintony", 10.0!, FontStyle.Bold)
            For r As Integer = 1 To CInt(AzTradeReg)
                If Ar_TradeReg(r, 2) > 0 Then
                    Dim Dot As Color = VELRELIN_Color
                    ' Only register rows 1 and AzTradeReg are gold. If the last register row is
                    ' empty, no gold end dot is drawn.
                    If r = 1 Or r = AzTradeReg Then Dot = Color.Gold
                    Using DotBrush As New SolidBrush(Dot)
                        g.FillEllipse(DotBrush, PointArea(r))
                    End Using
                    ' The label starts 14 pixels right of the centre and 8 pixels above it, clear
                    ' of the 10-pixel dot radius.
                    g.DrawString(r & ". " & Ar_DBStars(Ar_TradeReg(r, 3), 2), TextFont, Brushes.White, Spot(r).X + 14, Spot(r).Y - 8)
                End If
            Next
        End Using
    End Sub

    ''' <summary>
    ''' Over a stop, SS_Label shows its station and star next to the pointer.
    ''' </summary>
    Private Sub FRM_NavPath_MouseMove(sender As Object, e As MouseEventArgs) Handles FRM_NavPath.MouseMove
        ' PointArea is Nothing until the first paint.
        If IsNothing(PointArea) Then Exit Sub
        For r As Integer = 1 To UBound(PointArea)
            ' The AzTradeReg check skips rectangles left from a paint made before the register
            ' shrank. AndAlso stops the test before Ar_TradeReg is read.
            If r <= AzTradeReg AndAlso PointArea(r).Contains(e.Location) Then
                ' While the pointer stays on the stop already shown, nothing is moved and no sound
                ' replays.
                If PP_SID = Ar_TradeReg(r, 2) And SS_Label.Visible Then Exit Sub
                PP_SID = Ar_TradeReg(r, 2)
                Play_List()
                SS_Label.Text = Ar_DBRegMarkets(PP_SID, 2) & " / " & Ar_DBStars(Ar_TradeReg(r, 3), 2)
                ' The label is at least 350 pixels wide, otherwise the text width plus 20.
                SS_Label.Width = Math.Max(350, TextRenderer.MeasureText(SS_Label.Text, SS_Label.Font).Width + 20)
                ' The label is kept inside the frame. With a dot right edge of 790 in an 800-pixel
                ' frame and a 350-pixel label, Left = min(795, 450) = 450.
                SS_Label.Left = Math.Min(PointArea(r).Right + 5, FRM_NavPath.ClientSize.Width - SS_Label.Width)
                SS_Label.Top = Math.Min(PointArea(r).Bottom + 5, FRM_NavPath.ClientSize.Height - SS_Label.Height)
                SS_Label.BringToFront()
                SS_Label.Visible = True
                Exit Sub
            End If
        Next
        ' Clearing PP_SID lets re-entering the same stop show its label and play the sound again.
        PP_SID = 0
        SS_Label.Visible = False
    End Sub

#End Region

#End Region

End Class
