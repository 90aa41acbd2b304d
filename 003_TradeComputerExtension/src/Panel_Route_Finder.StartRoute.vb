' Toggles a trade route on or off from the route finder panel, and the text on BTN_Start decides
' which way it goes. Starting builds the two-row Ar_TradeReg table from the StationStart and
' StationEnd held by RouteFinderManager. It orders the rows according to where the ship is and
' points ShipDestination at the right one. It then refreshes the HUD, writes the destination out,
' copies data for the destination star to the clipboard and hides the panel. Stopping replaces
' RouteFinderManager with a new instance, restores the buttons and the route list, and hands
' destination control back to trade or manual mode.
Imports System.Drawing.Drawing2D
Partial Public Class Panel_Route_Finder
    Inherits Form
#Region "Voids"
    ''' <summary>
    ''' The same call starts or stops a route, depending on BTN_Start's text, and each path sets
    ''' that text so the next call takes the other path.
    ''' </summary>
    Public Sub Start_Route()
        If BTN_Start.Text = CL_StartTradeRoute Then
            ' Starting is refused while Saving is set, while the panel is hidden, or when TR_RowID
            ' is outside 1 to UBound(Ar_FTRTS_Results); with an upper bound of 10, a row of 0 or
            ' 11 does nothing. Because And does not short-circuit, every test is evaluated, but
            ' the array is only indexed on the next line, after the range has passed.
            If Saving = False And Visible = True And TR_RowID > 0 And TR_RowID <= UBound(Ar_FTRTS_Results) Then
                ' Case one: the ship is at the route's start market, held in columns 3 and 5 of
                ' the selected row. Row 1 becomes the start station, and row 2, the end station,
                ' becomes the destination.
                If Current.MarketName = Ar_FTRTS_Results(TR_RowID, 3) And Current.StarName = Ar_FTRTS_Results(TR_RowID, 5) Then
                    ' Setting Enabled here keeps case two below from rebuilding the table once
                    ' this case has run.
                    RouteFinderManager.Enabled = True
                    RouteFinderManager.Guidance = False
                    AzTradeReg = 2
                    ' ReDim without Preserve discards any earlier table; rows 1 and 2 are filled
                    ' in columns 1 through 11, and index 0 is not used.
                    ReDim Ar_TradeReg(AzTradeReg, 11)

                    ' Each row holds the row number, station ID, star system ID and the distance
                    ' between the two systems. It also holds the other station's good ID and sell
                    ' price, this station's good ID and buy price, and column 9 of the station's
                    ' Ar_DBRegMarkets row. Column 10 holds the other station's sell price minus
                    ' its buy price (1200 and 900 give 300), and column 11 holds zero.
                    Ar_TradeReg(1, 1) = 1
                    Ar_TradeReg(1, 2) = RouteFinderManager.StationStart.StationID
                    Ar_TradeReg(1, 3) = RouteFinderManager.StationStart.StarSystemID
                    ' GetStarDistance is called once here, and row 2 copies the result because
                    ' both rows describe the same pair of systems.
                    Ar_TradeReg(1, 4) = GetStarDistance(RouteFinderManager.StationStart.StarSystemID, RouteFinderManager.StationEnd.StarSystemID)
                    Ar_TradeReg(1, 5) = RouteFinderManager.StationEnd.TradeGoodID
                    Ar_TradeReg(1, 6) = RouteFinderManager.StationEnd.TradeGoodSellPrice
                    Ar_TradeReg(1, 7) = RouteFinderManager.StationStart.TradeGoodID
                    Ar_TradeReg(1, 8) = RouteFinderManager.StationStart.TradeGoodBuyPrice
                    ' The station ID stored in column 2 is the row index into Ar_DBRegMarkets, so
                    ' column 2 must be filled before this line.
                    Ar_TradeReg(1, 9) = Ar_DBRegMarkets(Ar_TradeReg(1, 2), 9)
                    Ar_TradeReg(1, 10) = RouteFinderManager.StationEnd.TradeGoodSellPrice - RouteFinderManager.StationEnd.TradeGoodBuyPrice
                    Ar_TradeReg(1, 11) = 0

                    Ar_TradeReg(2, 1) = 2
                    Ar_TradeReg(2, 2) = RouteFinderManager.StationEnd.StationID
                    Ar_TradeReg(2, 3) = RouteFinderManager.StationEnd.StarSystemID
                    Ar_TradeReg(2, 4) = Ar_TradeReg(1, 4)
                    Ar_TradeReg(2, 5) = RouteFinderManager.StationStart.TradeGoodID
                    Ar_TradeReg(2, 6) = RouteFinderManager.StationStart.TradeGoodSellPrice
                    Ar_TradeReg(2, 7) = RouteFinderManager.StationEnd.TradeGoodID
                    Ar_TradeReg(2, 8) = RouteFinderManager.StationEnd.TradeGoodBuyPrice
                    Ar_TradeReg(2, 9) = Ar_DBRegMarkets(Ar_TradeReg(2, 2), 9)
                    Ar_TradeReg(2, 10) = RouteFinderManager.StationStart.TradeGoodSellPrice - RouteFinderManager.StationStart.TradeGoodBuyPrice
                    Ar_TradeReg(2, 11) = 0

                    ' ClassicUI decides whether the classic text box or the main UI lock button
                    ' carries the route label.
                    If ClassicUI = True Then
                        Panel_Classic.TXT_Route.Text = CheckLang("ROUTE ACTIVE")
                        Panel_Classic.TXT_Route.BringToFront()
                        Panel_Classic.TXT_Route.Visible = True
                    Else
                        Panel_MainUI.BTN_Locked.Text = CheckLang("ROUTE ACTIVE")
                        Panel_MainUI.BTN_Locked.BringToFront()
                        Panel_MainUI.BTN_Locked.Visible = True
                    End If

                    ' Row 2 is the destination because the ship is already at the row 1 station,
                    ' so it is sent to the other end of the route.
                    ShipDestination.Mode.Manual = True
                    ShipDestination.Destination.StarID = Ar_TradeReg(2, 3)
                    ShipDestination.Destination.StationID = Ar_TradeReg(2, 2)
                    ' The HUD and destination file are refreshed here and again after all three
                    ' cases.
                    MD_HUD.DES_Data_Update()
                    SendDestinationToFile()
                    BTN_Start.Text = CheckLang("STOP TRADE ROUTE")
                    ' DoEvents processes pending messages so the new button and label text can
                    ' paint before the remaining work runs.
                    Application.DoEvents()
                End If
                ' Case two: the ship is at the route's end market, held in columns 4 and 6. The
                ' Not Enabled test keeps this case from running after case one has already built
                ' the table. The rows are reversed here: row 1 is the end station and row 2, the
                ' destination, is the start station.
                If Current.MarketName = Ar_FTRTS_Results(TR_RowID, 4) And Current.StarName = Ar_FTRTS_Results(TR_RowID, 6) And Not RouteFinderManager.Enabled Then
                    RouteFinderManager.Enabled = True
                    RouteFinderManager.Guidance = False
                    AzTradeReg = 2
                    ReDim Ar_TradeReg(AzTradeReg, 11)

                    Ar_TradeReg(1, 1) = 1
                    Ar_TradeReg(1, 2) = RouteFinderManager.StationEnd.StationID
                    Ar_TradeReg(1, 3) = RouteFinderManager.StationEnd.StarSystemID
                    Ar_TradeReg(1, 4) = GetStarDistance(RouteFinderManager.StationStart.StarSystemID, RouteFinderManager.StationEnd.StarSystemID)
                    Ar_TradeReg(1, 5) = RouteFinderManager.StationStart.TradeGoodID
                    Ar_TradeReg(1, 6) = RouteFinderManager.StationStart.TradeGoodSellPrice
                    Ar_TradeReg(1, 7) = RouteFinderManager.StationEnd.TradeGoodID
                    Ar_TradeReg(1, 8) = RouteFinderManager.StationEnd.TradeGoodBuyPrice
                    Ar_TradeReg(1, 9) = Ar_DBRegMarkets(Ar_TradeReg(1, 2), 9)
                    Ar_TradeReg(1, 10) = RouteFinderManager.StationStart.TradeGoodSellPrice - RouteFinderManager.StationStart.TradeGoodBuyPrice
                    Ar_TradeReg(1, 11) = 0

                    Ar_TradeReg(2, 1) = 2
                    Ar_TradeReg(2, 2) = RouteFinderManager.StationStart.StationID
                    Ar_TradeReg(2, 3) = RouteFinderManager.StationStart.StarSystemID
                    ' Row 2's distance is computed again rather than copied, with the same
                    ' arguments as row 1.
                    Ar_TradeReg(2, 4) = GetStarDistance(RouteFinderManager.StationStart.StarSystemID, RouteFinderManager.StationEnd.StarSystemID)
                    Ar_TradeReg(2, 5) = RouteFinderManager.StationEnd.TradeGoodID
                    Ar_TradeReg(2, 6) = RouteFinderManager.StationEnd.TradeGoodSellPrice
                    Ar_TradeReg(2, 7) = RouteFinderManager.StationStart.TradeGoodID
                    Ar_TradeReg(2, 8) = RouteFinderManager.StationStart.TradeGoodBuyPrice
                    Ar_TradeReg(2, 9) = Ar_DBRegMarkets(Ar_TradeReg(2, 2), 9)
                    Ar_TradeReg(2, 10) = RouteFinderManager.StationEnd.TradeGoodSellPrice - RouteFinderManager.StationEnd.TradeGoodBuyPrice
                    Ar_TradeReg(2, 11) = 0

                    If ClassicUI = True Then
                        Panel_Classic.TXT_Route.Text = CheckLang("ROUTE ACTIVE")
                        Panel_Classic.TXT_Route.BringToFront()
                        Panel_Classic.TXT_Route.Visible = True
                    Else
                        Panel_MainUI.BTN_Locked.Text = CheckLang("ROUTE ACTIVE")
                        Panel_MainUI.BTN_Locked.BringToFront()
                        Panel_MainUI.BTN_Locked.Visible = True
                    End If

                    ShipDestination.Mode.Manual = True
                    ShipDestination.Destination.StarID = Ar_TradeReg(2, 3)
                    ShipDestination.Destination.StationID = Ar_TradeReg(2, 2)
                    MD_HUD.DES_Data_Update()
                    SendDestinationToFile()
                    BTN_Start.Text = CheckLang("STOP TRADE ROUTE")
                    Application.DoEvents()
                End If
                ' Case three runs while Enabled is still False, for example when the ship is at
                ' neither market. Guidance is switched on and the ship is sent to whichever route
                ' station is nearer. Enabled is not set on this path.
                If Not RouteFinderManager.Enabled Then
                    RouteFinderManager.Guidance = True
                    Dim StarID1 As Long = RouteFinderManager.StationStart.StarSystemID
                    Dim StarID2 As Long = RouteFinderManager.StationEnd.StarSystemID
                    ' Ar_StarDistance is indexed by star system ID, and the two values are
                    ' compared only to pick which station goes in row 1.
                    Dim StarDist1 As Double = Ar_StarDistance(StarID1)
                    Dim StarDist2 As Double = Ar_StarDistance(StarID2)

                    AzTradeReg = 2
                    ReDim Ar_TradeReg(AzTradeReg, 11)

                    ' Example: StarDist1 of 12.5 and StarDist2 of 40 put the start station in row
                    ' 1. Values of 40 and 12.5, or a tie, fall to the Else branch and put the end
                    ' station first.
                    If StarDist1 < StarDist2 Then
                        Ar_TradeReg(1, 1) = 1
                        Ar_TradeReg(1, 2) = RouteFinderManager.StationStart.StationID
                        Ar_TradeReg(1, 3) = RouteFinderManager.StationStart.StarSystemID
                        Ar_TradeReg(1, 4) = GetStarDistance(RouteFinderManager.StationStart.StarSystemID, RouteFinderManager.StationEnd.StarSystemID)
                        Ar_TradeReg(1, 5) = RouteFinderManager.StationEnd.TradeGoodID
                        Ar_TradeReg(1, 6) = RouteFinderManager.StationEnd.TradeGoodSellPrice
                        Ar_TradeReg(1, 7) = RouteFinderManager.StationStart.TradeGoodID
                        Ar_TradeReg(1, 8) = RouteFinderManager.StationStart.TradeGoodBuyPrice
                        Ar_TradeReg(1, 9) = Ar_DBRegMarkets(Ar_TradeReg(1, 2), 9)
                        Ar_TradeReg(1, 10) = RouteFinderManager.StationEnd.TradeGoodSellPrice - RouteFinderManager.StationEnd.TradeGoodBuyPrice
                        Ar_TradeReg(1, 11) = 0

                        Ar_TradeReg(2, 1) = 2
                        Ar_TradeReg(2, 2) = RouteFinderManager.StationEnd.StationID
                        Ar_TradeReg(2, 3) = RouteFinderManager.StationEnd.StarSystemID
                        Ar_TradeReg(2, 4) = Ar_TradeReg(1, 4)
                        Ar_TradeReg(2, 5) = RouteFinderManager.StationStart.TradeGoodID
                        Ar_TradeReg(2, 6) = RouteFinderManager.StationStart.TradeGoodSellPrice
                        Ar_TradeReg(2, 7) = RouteFinderManager.StationEnd.TradeGoodID
                        Ar_TradeReg(2, 8) = RouteFinderManager.StationEnd.TradeGoodBuyPrice
                        Ar_TradeReg(2, 9) = Ar_DBRegMarkets(Ar_TradeReg(2, 2), 9)
                        Ar_TradeReg(2, 10) = RouteFinderManager.StationStart.TradeGoodSellPrice - RouteFinderManager.StationStart.TradeGoodBuyPrice
                        Ar_TradeReg(2, 11) = 0
                    Else
                        Ar_TradeReg(1, 1) = 1
                        Ar_TradeReg(1, 2) = RouteFinderManager.StationEnd.StationID
                        Ar_TradeReg(1, 3) = RouteFinderManager.StationEnd.StarSystemID
                        Ar_TradeReg(1, 4) = GetStarDistance(RouteFinderManager.StationStart.StarSystemID, RouteFinderManager.StationEnd.StarSystemID)
                        Ar_TradeReg(1, 5) = RouteFinderManager.StationStart.TradeGoodID
                        Ar_TradeReg(1, 6) = RouteFinderManager.StationStart.TradeGoodSellPrice
                        Ar_TradeReg(1, 7) = RouteFinderManager.StationEnd.TradeGoodID
                        Ar_TradeReg(1, 8) = RouteFinderManager.StationEnd.TradeGoodBuyPrice
                        Ar_TradeReg(1, 9) = Ar_DBRegMarkets(Ar_TradeReg(1, 2), 9)
                        Ar_TradeReg(1, 10) = RouteFinderManager.StationStart.TradeGoodSellPrice - RouteFinderManager.StationStart.TradeGoodBuyPrice
                        Ar_TradeReg(1, 11) = 0

                        Ar_TradeReg(2, 1) = 2
                        Ar_TradeReg(2, 2) = RouteFinderManager.StationStart.StationID
                        Ar_TradeReg(2, 3) = RouteFinderManager.StationStart.StarSystemID
                        Ar_TradeReg(2, 4) = GetStarDistance(RouteFinderManager.StationStart.StarSystemID, RouteFinderManager.StationEnd.StarSystemID)
                        Ar_TradeReg(2, 5) = RouteFinderManager.StationEnd.TradeGoodID
                        Ar_TradeReg(2, 6) = RouteFinderManager.StationEnd.TradeGoodSellPrice
                        Ar_TradeReg(2, 7) = RouteFinderManager.StationStart.TradeGoodID
                        Ar_TradeReg(2, 8) = RouteFinderManager.StationStart.TradeGoodBuyPrice
                        Ar_TradeReg(2, 9) = Ar_DBRegMarkets(Ar_TradeReg(2, 2), 9)
                        Ar_TradeReg(2, 10) = RouteFinderManager.StationEnd.TradeGoodSellPrice - RouteFinderManager.StationEnd.TradeGoodBuyPrice
                        Ar_TradeReg(2, 11) = 0
                    End If

                    ' Unlike cases one and two, the destination is row 1, the nearer station.
                    ShipDestination.Mode.Manual = True
                    ShipDestination.Destination.StarID = Ar_TradeReg(1, 3)
                    ShipDestination.Destination.StationID = Ar_TradeReg(1, 2)
                    ' The search button is hidden while redirecting, and the stop path shows it
                    ' again.
                    BTN_SearchRoute.Visible = False
                    If ClassicUI = True Then
                        Panel_Classic.TXT_Route.Text = CheckLang("REDIRECTING")
                        Panel_Classic.TXT_Route.BringToFront()
                        Panel_Classic.TXT_Route.Visible = True
                    Else
                        Panel_MainUI.BTN_Locked.Text = CheckLang("REDIRECTING")
                        Panel_MainUI.BTN_Locked.BringToFront()
                        Panel_MainUI.BTN_Locked.Visible = True
                    End If
                    BTN_Start.Text = CheckLang("STOP TRADE ROUTE")
                    Application.DoEvents()
                End If

                ' These steps run after whichever case filled the table. SetLoop is cleared again
                ' on the stop path.
                SetLoop = True
                RouteReady = True
                MD_HUD.POS_Data_Update()
                MD_HUD.DES_Data_Update()
                SendDestinationToFile()
                ' The destination star ID chosen above indexes Ar_DBStars, and column 2 of that
                ' row is copied to the clipboard along with a fixed text naming this panel and
                ' button.
                Set_Clipboard(Ar_DBStars(ShipDestination.Destination.StarID, 2), "Route Finder panel > Start route BTN")

                ' AndAlso ensures Panel_Trade_Overview's visibility is only checked after
                ' PanelState reports the panel loaded.
                If PanelState.TradeOverview_Loaded = True AndAlso Panel_Trade_Overview.Visible = True Then Panel_Trade_Overview.Update_Panel()

                ' The routes button or icon loses its highlight because the panel is about to
                ' hide.
                If ClassicUI = True Then
                    Button_Dehighlight(Panel_Classic.BTN_Routes)
                Else
                    Icon_DeHighlight(CL_Routes)
                End If

                ' The selection for TR_RowID is reapplied before the panel hides.
                Selected_Row(TR_RowID)

                Application.DoEvents()
                ' Hide keeps the form and its fields, so a later call on the same instance takes
                ' the stop path.
                Hide()
            End If
        Else
            ' A new manager instance replaces the old one, dropping the stations, Enabled and
            ' Guidance from the finished route.
            RouteFinderManager = New RouteFinderManagerClass
            ' Trade mode takes over when ShipDestination is enabled; otherwise the destination
            ' stays manual.
            If ShipDestination.Enabled Then
                ShipDestination.Mode.Trade = True
            Else
                ShipDestination.Mode.Manual = True
            End If
            SetLoop = False
            ' Restoring this text makes the next call to Start_Route take the start path.
            BTN_Start.Text = CL_StartTradeRoute
            BTN_SearchRoute.Text = CheckLang("SEARCH TRADE ROUTES")
            BTN_SearchRoute.Visible = True

            ' Show_Routes refreshes the route list before the selection is reapplied.
            Show_Routes()
            Selected_Row(TR_RowID)
            If ClassicUI = True Then
                Panel_Classic.TXT_Route.Visible = False
            Else
                Panel_MainUI.BTN_Locked.Visible = False
            End If
            ' TR_Scrollbar is re-enabled here; the start path never changes it.
            TR_Scrollbar.Enabled = True

            ' Set_Destination_Trade runs after the mode is chosen and before the HUD refresh, so
            ' the HUD shows the destination it sets.
            ShipDestination.Set_Destination_Trade()
            MD_HUD.POS_Data_Update()
            MD_HUD.DES_Data_Update()

            If PanelState.TradeOverview_Loaded = True AndAlso Panel_Trade_Overview.Visible = True Then Panel_Trade_Overview.Update_Panel()

            ' The panel stays visible on this path, so it is repainted instead of hidden.
            Refresh()
        End If
    End Sub
#End Region
End Class
