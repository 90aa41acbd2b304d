' Prepares the route finder form when it loads and draws thin borders on some of its controls. The
' Load handler first picks the owner window for the active UI, runs the shared panel setup and
' colouring, and marks the panel as loaded. It then fills every caption through CheckLang and
' loads the route image. Next it builds the empty result table and the two commodity list views,
' and it attaches explanatory tooltips. The Paint handler draws a border around each control wired
' to it, in the same colour that Load gives the hide button and info panel.
Partial Public Class Panel_Route_Finder
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The owner depends on ClassicUI, so the finder is owned by whichever main window the active
    ''' UI uses. In WinForms an owned form stays above its owner and is minimized and closed along
    ''' with it.
    ''' </summary>
    Private Sub Panel_Route_Finder_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If ClassicUI Then
            Me.Owner = Panel_Classic
        Else
            Me.Owner = Panel_MainUI
        End If

        Call Setup_Panel(Me, 11, False, 0)

        Call ChangeColor(Me)

        ' The flag is set before the rest of the setup finishes. If a later step throws, such as
        ' the image load, code that reads the flag will still see True.
        PanelState.RFinder_Loaded = True

        CHK_Zoom = False
        CHK_Opa = False
        CHK_Font = False

        FSpace = True

        ' These CL_ captions are fetched once and cached. CL_Profit and CL_StartTradeRoute are
        ' reused further down for Sort_Profit and BTN_Start, so these assignments must come first.
        CL_Actual = CheckLang("ACTUAL")
        CL_Day = CheckLang("DAY")
        CL_Days = CheckLang("DAYS")
        CL_Units = CheckLang("UNITS")
        CL_Unlimited = CheckLang("UNLIMITED")
        CL_SelComs = CheckLang("SELECTED COMMODITIES")
        CL_ExComs = CheckLang("EXCLUDED COMMODITIES")
        CL_Profit = CheckLang("PROFIT")
        CL_StartTradeRoute = CheckLang("START TRADE ROUTE")

        TXT_Filter.Text = CheckLang("FILTER")
        TXT_Range.Text = CheckLang("SEARCH RANGE")
        TXT_S2S.Text = CheckLang("MARKET DISTANCE")
        TXT_S2Star.Text = CheckLang("STAR DISTANCE")
        ' CL_Allegiance, CL_Space, CL_Hide, CL_Control, CL_StarSystem, CL_Total and CL_Commodities
        ' are read here but not assigned in this handler. They must already hold their captions
        ' when Load runs.
        TXT_Filter_All.Text = CL_Allegiance
        TXT_Alliance.Text = CheckLang("ALLIANCE")
        TXT_Anarchy.Text = CheckLang("ANARCHY")
        TXT_Empire.Text = CheckLang("EMPIRE")
        TXT_Federation.Text = CheckLang("FEDERATION")
        TXT_Independent.Text = CheckLang("INDEPENDENT")
        TXT_Filter_Pad.Text = CheckLang("PAD SIZE")
        TXT_Large.Text = CheckLang("LARGE")
        TXT_Medium.Text = CheckLang("MEDIUM")
        TXT_Small.Text = CheckLang("SMALL")
        TXT_Type.Text = CheckLang("MARKET TYPE")
        TXT_Planetary.Text = CheckLang("PLANETARY")
        TXT_Space.Text = CL_Space
        TXT_Profit.Text = CheckLang("PROFIT/UNIT")
        TXT_Route.Text = CheckLang("PROFIT/ROUTE")
        TXT_Stock.Text = CheckLang("STOCK")
        TXT_Filter_Commodities.Text = CheckLang("COMMODITY FILTER")
        TXT_Contraband.Text = CheckLang("EXCLUDE CONTRABAND")
        TXT_MiningResources.Text = CheckLang("EXCLUDE MINING RESOURCES")
        TXT_Salvage.Text = CheckLang("EXCLUDE SALVAGE COMMODITIES")
        TXT_Age.Text = CheckLang("DATA AGE")

        ' The path is written with backslashes and then converted to the platform separator. For
        ' example, "\GFX\Gifs\Route.gif" becomes "/GFX/Gifs/Route.gif" where the separator is '/'.
        ' Image.FromFile throws if the file is missing, which stops the rest of Load.
        PictureRoute.Image = Image.FromFile((AppPath & "\GFX\Gifs\Route.gif").Replace("\"c, IO.Path.DirectorySeparatorChar))

        Panel_Info.Text = CheckLang("ROUTE FINDER")

        BTN_Hide.Text = CL_Hide
        BTN_Control.Text = CL_Control
        BTN_Filter.Text = CheckLang("FILTER SETTING")
        BTN_AutoExclude.Text = CheckLang("AUTOMATIC")
        BTN_IncludeAll.Text = CheckLang("INCLUDE ALL")
        BTN_IncludeNone.Text = CheckLang("INCLUDE NONE")
        BTN_ExcludeAll.Text = CheckLang("EXCLUDE ALL")
        BTN_ExcludeNone.Text = CheckLang("EXCLUDE NONE")
        TXT_Operation.Text = CheckLang("ROUTE OPERATION")
        TXT_Results.Text = CheckLang("TRADE ROUTE LISTING")
        BTN_Preview.Text = CheckLang("PREVIEW TRADE ROUTE")
        BTN_SearchRoute.Text = CheckLang("SEARCH TRADE ROUTES")
        BTN_Start.Text = CL_StartTradeRoute

        Sort_Dir_Icon.Text = "a"
        Sort_Station.Text = CheckLang("MARKET NAME")
        Sort_Star.Text = CL_StarSystem
        Sort_LS.Text = CheckLang("POSITION")
        Sort_Good.Text = CheckLang("COMMODITY")
        Sort_Stock.Text = CheckLang("STOCK")
        Sort_Profit.Text = CL_Profit
        Sort_Distance.Text = CheckLang("DISTANCE")
        Sort_Total.Text = CL_Total
        Sort_Age.Text = CheckLang("DATA AGE")

        ' These lines run after ChangeColor, so these two controls end up with VELRELIN_Color whatever
        ' ChangeColor gave them.
        BTN_Hide.BackColor = VELRELIN_Color
        Panel_Info.BackColor = VELRELIN_Color

        ' Each row pairs two markets, with fields prefixed F and T. Columns added without a type
        ' default to String. Money columns are Decimal, Distance is Double, and IDs, positions,
        ' stocks and ages are Int64.
        RF_ResultTable = New DataTable()

        RF_ResultTable.Columns.Add("FMarketID", GetType(Int64))
        RF_ResultTable.Columns.Add("FMarketName")
        RF_ResultTable.Columns.Add("FStarSystem")
        RF_ResultTable.Columns.Add("FPosition", GetType(Int64))
        RF_ResultTable.Columns.Add("FType")
        RF_ResultTable.Columns.Add("FGoodName")
        RF_ResultTable.Columns.Add("FGoodProfit", GetType(Decimal))
        RF_ResultTable.Columns.Add("TMarketID", GetType(Int64))
        RF_ResultTable.Columns.Add("TMarketName")
        RF_ResultTable.Columns.Add("TStarSystem")
        RF_ResultTable.Columns.Add("TPosition", GetType(Int64))
        RF_ResultTable.Columns.Add("TType")
        RF_ResultTable.Columns.Add("TGoodName")
        RF_ResultTable.Columns.Add("TGoodProfit", GetType(Decimal))
        RF_ResultTable.Columns.Add("Distance", GetType(Double))
        RF_ResultTable.Columns.Add("Total", GetType(Decimal))
        RF_ResultTable.Columns.Add("FStock", GetType(Int64))
        RF_ResultTable.Columns.Add("TStock", GetType(Int64))
        RF_ResultTable.Columns.Add("FAge", GetType(Int64))
        RF_ResultTable.Columns.Add("TAge", GetType(Int64))

        ' Clear removes only items, not columns. The two columns take 63% and 30% of the list's
        ' current width. For example, a width of 300 gives 189 and 90, leaving 21 pixels
        ' unassigned.
        LV_ExcludedCommodities.Items.Clear()

        With LV_ExcludedCommodities
            .Columns.Add(CL_Commodities, CInt(.Width * 0.63), HorizontalAlignment.Left)
            .Columns.Add(CL_Profit, CInt(.Width * 0.3), HorizontalAlignment.Right)
        End With

        LV_IncludedCommodities.Items.Clear()

        With LV_IncludedCommodities
            .Columns.Add(CL_Commodities, CInt(.Width * 0.63), HorizontalAlignment.Left)
            .Columns.Add(CL_Profit, CInt(.Width * 0.3), HorizontalAlignment.Right)
        End With

        ' Setting AutomaticDelay to 100 also sets AutoPopDelay to ten times that value, which is
        ' 1000 ms. Because AutoPopDelay is assigned after it in the initializer, the final value
        ' is 10000 ms, so a tip stays up for ten seconds.
        TT = New ToolTip() With {
            .AutomaticDelay = 100,
            .AutoPopDelay = 10000
        }
        ' Each tip is built as the localized heading, a colon, a carriage return, then the
        ' localized explanation. The English sentence itself serves as the CheckLang key, so
        ' changing its wording changes the lookup.
        TT.SetToolTip(Info_DataAge, CheckLang("DATA AGE") & ":" & vbCr & CheckLang("Determines how old the commoditiy prices are allowed to include them into the search of trade routes."))
        TT.SetToolTip(Info_MarketDistance, CheckLang("MARKET DISTANCE") & ":" & vbCr & CheckLang("Determines the maximum distance in lightyears between two trade markets."))
        TT.SetToolTip(Info_ProfitRoute, CheckLang("PROFIT/ROUTE") & ":" & vbCr & CheckLang("Determines the minimum profit per unit done when completing the route."))
        TT.SetToolTip(Info_ProfitUnit, CheckLang("PROFIT/UNIT") & ":" & vbCr & CheckLang("Determines the minimum proft per unit of all tradeable commodities."))
        TT.SetToolTip(Info_SearchRange, CheckLang("SEARCH RANGE") & ":" & vbCr & CheckLang("Determines the maximum distance of star systems in lightyears around your actual position.") & vbCr & CheckLang("The distance can not be greater than the current selected Trade Range at the Navigation panel."))
        TT.SetToolTip(Info_StarDistance, CheckLang("STAR DISTANCE") & ":" & vbCr & CheckLang("Determines the maximum distance in lightseconds between the main star of a star system and the trade market."))
        TT.SetToolTip(Info_Stock, CheckLang("STOCK") & ":" & vbCr & CheckLang("Determines the minimum number of units available at a trade market."))
        TT.SetToolTip(Info_MarketFilter, CheckLang("MARKET TYPE") & ":" & vbCr & CheckLang("Determines the trade market location, planetside or in space or both."))
        TT.SetToolTip(Info_AllegianceFilter, CL_Allegiance & ":" & vbCr & CheckLang("Determines the allegiance of trade markets allowed."))
        TT.SetToolTip(Info_Pad, CheckLang("PAD SIZE") & ":" & vbCr & CheckLang("Determines the minimum size of the landing pads available at a trade market."))
        TT.SetToolTip(Info_Commodity, CheckLang("COMMODITY") & ":" & vbCr & CheckLang("Determines the excluded commodity types in the search for trade routes."))
    End Sub

    ''' <summary>
    ''' This handler is shared by several controls. Each one gets a one-pixel solid VELRELIN_Color border
    ''' around its own edge.
    ''' </summary>
    Private Sub Options_Border_Paint(sender As Object, e As PaintEventArgs) Handles BTN_Preview.Paint, BTN_SearchRoute.Paint, BTN_Start.Paint, Finder_Border.Paint, BTN_Filter.Paint, PictureRoute.Paint
        ' The border follows the control's ClientRectangle, so it covers the outermost pixel ring
        ' of the client area. CType throws if a sender is not a Control, but every event wired to
        ' this handler comes from a control.
        ControlPaint.DrawBorder(e.Graphics, CType(sender, Control).ClientRectangle, VELRELIN_Color, ButtonBorderStyle.Solid)
    End Sub
End Class
