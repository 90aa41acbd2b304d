''' <summary>
''' Builds the content of two HUD panels, one for the ship's current position (POSData) and one for
''' its destination (DESData), from the shared Current, ShipDestination and player objects and the
''' Ar_DB* lookup arrays. Each update routine replaces its state object, writes placeholder text in
''' relay mode or when no game data is loaded, and otherwise fills fields for the current ship
''' state. It ends by calling SendPOSDataToHUD or SendDESDataToHUD, which pick Panel_Classic or
''' Panel_MainUI and a layout from HUD_Size. The helpers (security, distance, fuel and
''' Route_Price_check) write into the same shared objects or into Ar_TradeReg, so they must run
''' after the new state object is created and before the send. POS_Data_Update also moves
''' Current.ShipState from undocked to leaving to normal flight across successive calls.
''' </summary>
Module MD_HUD

    ''' <summary>
    ''' Rebuilds POSData on every call. The state blocks below are separate If tests rather than
    ''' ElseIf, but Current.ShipState only changes right before an Exit Sub, so one state block
    ''' fills the data for a pass. The blocks for Approach and for the other states fall through to
    ''' the single SendPOSDataToHUD at the end. Leaving, Undocked with gear up and Liftoff with gear
    ''' up send early and change the state for the next call.
    ''' </summary>
    Public Sub POS_Data_Update()
        ' While EDMC.IsProcessing is set, nothing is rebuilt or sent, so the panels keep whatever
        ' the previous call showed.
        If EDMC.IsProcessing Then Exit Sub
        Dim I As Integer = 0

        ' With no journal, security and body name are blanked. POS_Security then sees an empty
        ' string, matches neither HIGH nor MEDIUM, and shows red.
        If NoJournal Then
            Current.SystemSecurity = ""
            Current.BodyName = ""
        End If

        ' A fresh POSState on every pass means any field a branch does not set keeps the type's
        ' initial value and no text is left over from the previous state. Each branch only needs
        ' to assign what it shows.
        POSData = New POSState
        POSData.StarSystem.FontColor = VELRELIN_Color

        '[UTILITY MODE]
        If EXT_NorriVan.Relay_Crossover_Mode Then
            ' Relay crossover mode shows fixed wait text and returns before any game or database
            ' value is read.
            POSData.ShipState = "UPDATING VELRELIN"
            POSData.StarSystem.Content = "--- RECEIVING NEW DATA FROM VELRELIN-RELAY ---"
            POSData.StarSystem.FontColor = VELRELIN_Color
            POSData.StarSystem.FontSize = 14
            POSData.Economy.Content = ">>> PLEASE WAIT <<<"
            POSData.Economy.FontColor = Color.Gold
            SendPOSDataToHUD()
            Exit Sub
        End If

        '[OTHER INVALID VALUES]
        If Current.ShipState Is Nothing Or (Current.StarName = "") Or Not Log_Data_available Then
            ' Placeholder path for when no ship state, star name or log data is available yet. No
            ' database array is touched here.
            POSData.ShipState = CL_cStatus
            POSData.StarSystem.Content = CL_WaitingED
            ' Contains is case-sensitive and the odyssey test runs first, so a path that matches
            ' both substrings gets only the ODYSSEY suffix. A path that matches neither gets no
            ' suffix.
            If Game_Path.Contains("odyssey") Then
                POSData.StarSystem.Content += " ODYSSEY"
            ElseIf Game_Path.Contains("dangerous-64") Then
                POSData.StarSystem.Content += " HORIZONS"
            End If
            POSData.StarSystem.FontColor = VELRELIN_Color
            POSData.StarSystem.FontSize = 14
            POSData.Economy.Content = CL_StartED
            POSData.Economy.FontColor = Color.Gold
            SendPOSDataToHUD()
            Exit Sub
        End If

        '[WAIT FOR STARTUP CHECK]
        If Not VELRELIN_start Then

            '---------------------------------------------------------------------------------GET NEW STAR NAME FOR RESCUE SHIPS
            If Current.StarName = "" And Current.StarID Then Current.StarName = Ar_DBStars(Current.StarID, 2)

            '---------------------------------------------------------------------------------SHIP STATE
            POSData.ShipState = Current.ShipState
            ' The state label is written straight to the active panel here and again from
            ' POSData.ShipState inside SendPOSDataToHUD. Both must change together if the shown
            ' state text changes.
            If ClassicUI Then
                Panel_Classic.POS_State.Text = Current.ShipState
            Else
                Panel_MainUI.DISP_POS_State.Text = Current.ShipState
            End If
            ' The star and location lines use font size 14 and VELRELIN_Color by default. Later
            ' market branches can recolour the location gold.
            POSData.StarSystem.Content = Current.StarName
            POSData.StarSystem.FontColor = VELRELIN_Color
            POSData.StarSystem.FontSize = 14
            POSData.Location.FontColor = VELRELIN_Color
            POSData.Location.FontSize = 14

            ' When there is no location name outside supercruise, the sector label is built from
            ' the body id. For example, an empty name in normal flight with BodyID 5 gives
            ' CL_Sector followed by " 5".
            If Current.Locationname = "" And Not Current.ShipState = CL_SuperCruise Then
                POSData.Location.Content = CL_Sector & " " & Current.BodyID
            Else
                ' At a star whose location name equals the system name, CL_NPS is shown instead of
                ' repeating the star name.
                If Current.BodyType = "STAR" And Current.Locationname = Current.StarName Then
                    POSData.Location.Content = CL_NPS
                Else
                    ' Stored names keep ampersands doubled. Replace turns "A&&B" into "A&B" before
                    ' display.
                    POSData.Location.Content = Replace(Current.Locationname, "&&", "&")
                End If
            End If

            '---------------------------------------------------------------------------------FACTION
            If Current.ShipState = CL_SuperCruise Or Current.ShipState = CL_FSDJump Or Current.ShipState = CL_Landed Or Current.ShipState = CL_NormalFlight Or Current.ShipState = CL_SRV Then
                ' In the five flight-type states the system allegiance applies. In docked,
                ' approach and leaving states the station allegiance is used.
                POSData.Allegiance.Content = Current.SystemAllegiance
            Else
                POSData.Allegiance.Content = Current.StationAllegiance
            End If

            ' CL_None and empty both end up as an empty allegiance line. Any other value is passed
            ' through CheckLang before display.
            If POSData.Allegiance.Content = CL_None Or POSData.Allegiance.Content = "" Then
                POSData.Allegiance.Content = ""
            Else
                POSData.Allegiance.Content = CheckLang(POSData.Allegiance.Content)
            End If

            ' The faction state is computed only when RouteFinderManager is off and the ship is
            ' not in an FSD jump. Otherwise FactionState keeps its initial value. Station states
            ' read market column 27 and every other state reads star column 10.
            If Not RouteFinderManager.Enabled Then
                If Not Current.ShipState = CL_FSDJump Then
                    If Current.ShipState = CL_Docked Or Current.ShipState = CL_UnDocked Or Current.ShipState = CL_Approach Or Current.ShipState = CL_Leaving Then
                        ' An empty market column 27 gives CL_Normal directly without calling
                        ' GetRealFactionState.
                        If Ar_DBRegMarkets(Current.MarketID, 27) = "" Then
                            POSData.FactionState.Content = CL_Normal
                        Else
                            POSData.FactionState.Content = GetRealFactionState(Ar_DBRegMarkets(Current.MarketID, 27), True)
                        End If
                    Else
                        POSData.FactionState.Content = GetRealFactionState(Ar_DBStars(Current.StarID, 10), True)
                    End If
                    ' CL_None is turned into CL_Normal first. An empty result is then shown in
                    ' gray as CL_Unknown.
                    If POSData.FactionState.Content = CL_None Then POSData.FactionState.Content = CL_Normal
                    If POSData.FactionState.Content = "" Then
                        POSData.FactionState.FontColor = Color.Gray
                        POSData.FactionState.Content = CL_Unknown
                    End If
                End If
            End If

            '[DOCKED, APPROACH, UNDOCKED & LEAVING]
            If Current.ShipState = CL_Docked Or Current.ShipState = CL_UnDocked Then

                '[CHECK IF THERE IS A NOTE TO DISPLAY] 
                If Not Current.MarketID = 0 Then If Not Ar_DBRegMarkets(Current.MarketID, 22) = "" Then POSData.NoteAvailable = True

                '[COMPLETE SECURITY CHECK]
                POS_Security()

                '[DISABLE HGW WARNING BLINKING]
                If ClassicUI Then
                    ' Docked or undocked: the high-gravity warning blink timer is stopped. The
                    ' warning label is hidden only when BTN_DB_Option1 is not visible, which is
                    ' the same condition the warning code checks before it shows the label.
                    Panel_Classic.Blinking.Enabled = False
                    If Not Panel_Classic.BTN_DB_Option1.Visible Then Panel_Classic.POS_Warning.Visible = False
                Else
                    Panel_MainUI.Blinking.Enabled = False
                    If Not Panel_MainUI.BTN_DB_Option1.Visible Then Panel_MainUI.POS_Warning.Visible = False
                End If
                '[DISPLAY UNIVERSAL LOCATIONS]
                If Current.MarketID = 0 Then

                    '[COMPLETE SECURITY CHECK]
                    POS_Security()

                    '[SHOW LOCATION] If started via AUTOSTART
                    If POS_Loc_Mode Then
                        ' MarketID 0 means there is no market row, so the location comes from the
                        ' stored location data when POS_Loc_Mode is on: stored name, category in
                        ' gold and visit count. With a market id, the name comes from market
                        ' column 2, and a nonzero column 20 colours it gold.
                        POSData.Location.Content = Current.Storedname
                        POSData.LocationType.Content = POS_Loc_Cat
                        POSData.LocationType.FontColor = Color.Gold
                        POSData.Visits.Content = Current.Visits
                    End If

                Else

                    '[DISPLAY LOCATION]
                    POSData.Location.Content = Ar_DBRegMarkets(Current.MarketID, 2)

                    '[MAKE TEXT ORANGE]
                    If Not Ar_DBRegMarkets(Current.MarketID, 20) = 0 Then POSData.Location.FontColor = Color.Gold Else POSData.Location.FontColor = VELRELIN_Color

                    '[GET BELONGING FACTION]
                    POSData.Faction.Content = Replace(Ar_DBRegMarkets(Current.MarketID, 26), "&&", "&")

                    '[FLIGHT CHECK] Display Trade Values that are purchased from gamedata, stored in TradeReg
                    If Not RouteFinderManager.Enabled Then

                        '[DISPLAY ECONOMY AT MARKET]
                        If Not Ar_DBRegMarkets(Current.MarketID, 7) = 0 Then
                            ' Economy text is built from market column 7 and optional column 8,
                            ' both looked up in Ar_DBEconomy column 2. For example, 7=3 and 8=5
                            ' gives "name3/name5", 7=3 and 8=0 gives only "name3", and 7=0 gives
                            ' CL_No CL_Eco in red. The same pattern repeats in every market branch
                            ' below.
                            If Not Ar_DBRegMarkets(Current.MarketID, 8) = 0 Then POSData.Economy.Content = Ar_DBEconomy(Ar_DBRegMarkets(Current.MarketID, 7), 2) & "/" & Ar_DBEconomy(Ar_DBRegMarkets(Current.MarketID, 8), 2) Else POSData.Economy.Content = Ar_DBEconomy(Ar_DBRegMarkets(Current.MarketID, 7), 2)
                            POSData.Economy.FontColor = Color.Cyan
                        Else
                            POSData.Economy.Content = CL_No & " " & CL_Eco
                            POSData.Economy.FontColor = Color.Red
                        End If

                        '[DISPLAY VISITS]
                        POSData.Visits.Content = Ar_DBRegMarkets(Current.MarketID, 32)

                    Else

                        '[DISPLAY ECONOMY AT MARKET]
                        '[HUD MINIMAL -> DELAY ECO / LARGER -> ECO TRADE DISPLAY CAUSED WORKING SLOWDOWN when getting SELL/ BUY PRICE in TradeLogic]
                        If HUD_Size = 1 And Not ClassicUI Then

                            ' With the route finder active, the economy appears up front only in
                            ' the non-classic HUD_Size 1 layout. For other layouts it is filled
                            ' after the trade loop, and only when no trade row matched.
                            If Not Ar_DBRegMarkets(Current.MarketID, 7) = 0 Then
                                If Not Ar_DBRegMarkets(Current.MarketID, 8) = 0 Then POSData.Economy.Content = Ar_DBEconomy(Ar_DBRegMarkets(Current.MarketID, 7), 2) & "/" & Ar_DBEconomy(Ar_DBRegMarkets(Current.MarketID, 8), 2) Else POSData.Economy.Content = Ar_DBEconomy(Ar_DBRegMarkets(Current.MarketID, 7), 2)
                                POSData.Economy.FontColor = Color.Cyan
                            Else
                                POSData.Economy.Content = CL_No & " " & CL_Eco
                                POSData.Economy.FontColor = Color.Red
                            End If

                        End If

                        '[DISPLAY VISITS]
                        POSData.Visits.Content = Ar_DBRegMarkets(Current.MarketID, 32)

                        '[DISPLAY BUYING & SELLING PRICE]
                        For I = 1 To AzTradeReg

                            '[ENTRIES WITH ONE ITEM]
                            If Current.MarketID = Ar_TradeReg(I, 2) And Ar_TradeReg(I, 11) = 0 Then

                                '[GET PRICE]
                                Route_Price_check(I)

                                '[TRADE GOOD]
                                POSData.TradeGood.Content = Ar_DBGoods(Ar_TradeReg(I, 7), 2)
                                ' A row matches when its market (column 2) equals the current
                                ' market and its column 11 is zero. Route_Price_check(I) runs
                                ' before the prices are read so that columns 6 and 8 are up to
                                ' date. The good's name comes from column 7 via Ar_DBGoods.
                                POSData.TradeGood.FontColor = Color.Gold

                                '[BUY]
                                POSData.BuyPrice.Content = Ar_TradeReg(I, 8)

                                '[BUY COLOR]
                                DES_GoodProfit = Ar_TradeReg(I, 10)
                                ' The matched row's profit and goods id are kept in the shared
                                ' DES_GoodProfit and DES_GoodID variables for use outside this
                                ' method.
                                DES_GoodID = Ar_TradeReg(I, 7)
                                ' The buy colour compares profit (column 10) with the buy price
                                ' (column 8). For a price of 1000, a profit of 250 is above 200
                                ' and gives LimeGreen, 150 gives YellowGreen, 50 gives Yellow, and
                                ' 0 or less gives Red.
                                If Ar_TradeReg(I, 10) > (Ar_TradeReg(I, 8) * 0.2) Then
                                    POSData.BuyPrice.FontColor = Color.LimeGreen
                                ElseIf Ar_TradeReg(I, 10) > (Ar_TradeReg(I, 8) * 0.1) Then
                                    POSData.BuyPrice.FontColor = Color.YellowGreen
                                ElseIf Ar_TradeReg(I, 10) > 0 Then
                                    POSData.BuyPrice.FontColor = Color.Yellow
                                Else
                                    POSData.BuyPrice.FontColor = Color.Red
                                End If

                                '[SELL]
                                If I + 1 > AzTradeReg Then

                                    ' The sell side is read from the next row's column 6, which
                                    ' Route_Price_check fills with this good's sell price at that
                                    ' row's market. On the last row it wraps to row 1, so with 3
                                    ' rows I=3 reads row 1 and I=2 reads row 3.
                                    POSData.SellPrice.Content = Ar_TradeReg(1, 6)

                                    '[SELL COLOR]
                                    If Ar_TradeReg(1, 10) > (Ar_TradeReg(1, 6) * 0.2) Then POSData.SellPrice.FontColor = Color.LimeGreen : Exit For
                                    If Ar_TradeReg(1, 10) > (Ar_TradeReg(1, 6) * 0.1) Then POSData.SellPrice.FontColor = Color.YellowGreen : Exit For
                                    If Ar_TradeReg(1, 10) > 0 Then POSData.SellPrice.FontColor = Color.Yellow : Exit For
                                    POSData.SellPrice.FontColor = Color.Red : Exit For

                                Else

                                    ' Same thresholds as the buy colour, applied to the next row's
                                    ' sell price and profit.
                                    POSData.SellPrice.Content = Ar_TradeReg(I + 1, 6)

                                    '[SELL COLOR]
                                    If Ar_TradeReg(I + 1, 10) > (Ar_TradeReg(I + 1, 6) * 0.2) Then POSData.SellPrice.FontColor = Color.LimeGreen : Exit For
                                    If Ar_TradeReg(I + 1, 10) > (Ar_TradeReg(I + 1, 6) * 0.1) Then POSData.SellPrice.FontColor = Color.YellowGreen : Exit For
                                    If Ar_TradeReg(I + 1, 10) > 0 Then POSData.SellPrice.FontColor = Color.Yellow : Exit For
                                    POSData.SellPrice.FontColor = Color.Red : Exit For
                                End If
                            End If

                        Next

                        If I > AzTradeReg Then

                            '[DISPLAY ECONOMY AT MARKET]
                            If Not Ar_DBRegMarkets(Current.MarketID, 7) = 0 Then
                                If Not Ar_DBRegMarkets(Current.MarketID, 8) = 0 Then POSData.Economy.Content = Ar_DBEconomy(Ar_DBRegMarkets(Current.MarketID, 7), 2) & "/" & Ar_DBEconomy(Ar_DBRegMarkets(Current.MarketID, 8), 2) Else POSData.Economy.Content = Ar_DBEconomy(Ar_DBRegMarkets(Current.MarketID, 7), 2)
                                POSData.Economy.FontColor = Color.Cyan
                            Else
                                POSData.Economy.Content = CL_No & " " & CL_Eco
                                POSData.Economy.FontColor = Color.Red
                            End If

                        End If

                    End If

                    '[DISPLAY LASTUPDATE] - MINIMAL DISPLAY -> LastUpdate
                    If HUD_Size = 1 And Not ClassicUI Then

                        '[GET UTC TIME]
                        Dim UpdateDate As DateTime
                        ' The age is worked out in whole days. UtcNow is moved forward 1286 years,
                        ' turned into an OLE Automation day number and truncated, then market
                        ' column 10 is subtracted. The stored value must therefore be on the same
                        ' shifted day scale for the difference to come out in days.
                        UpdateDate = Date.UtcNow
                        UpdateDate = UpdateDate.AddYears(1286)
                        ' Fix drops the time-of-day fraction, so two timestamps on the same
                        ' shifted day give 0.
                        Dim iLastup As Integer = Fix(UpdateDate.ToOADate) - Ar_DBRegMarkets(Current.MarketID, 10)

                        '[DISPLAY DATE]
                        If Not POSData.Economy.Content = CL_No & " " & CL_Eco Then
                            ' Ages map as follows: 0 shows CL_Actual in lime, over 30 shows
                            ' CL_UpdateReq in red, 1 day light green, 2 to 6 days yellow, and 7 to
                            ' 30 days red with the day count. For example, 12 shows "12 d" in red.
                            If iLastup = 0 Then
                                POSData.LastUpdate.Content = CL_Actual
                                POSData.LastUpdate.FontColor = Color.LimeGreen
                            ElseIf iLastup > 30 Then
                                POSData.LastUpdate.Content = CL_UpdateReq
                                POSData.LastUpdate.FontColor = Color.Red
                            Else
                                POSData.LastUpdate.Content = iLastup & " d"
                                If iLastup = 1 Then
                                    POSData.LastUpdate.FontColor = Color.LightGreen
                                ElseIf iLastup < 7 Then
                                    POSData.LastUpdate.FontColor = Color.Yellow
                                Else
                                    POSData.LastUpdate.FontColor = Color.Red
                                End If
                            End If
                        Else
                            POSData.LastUpdate.Content = "---"
                            POSData.LastUpdate.FontColor = Color.White
                        End If

                    Else

                        ' Layouts other than the minimal one show a date. A zero column 10 means
                        ' none is stored, and CL_NoData is shown only when the market has an
                        ' economy. Otherwise nothing is written.
                        If Ar_DBRegMarkets(Current.MarketID, 10) = 0 Then
                            If Not Ar_DBRegMarkets(Current.MarketID, 7) = 0 Then
                                POSData.LastUpdate.Content = CL_NoData
                                POSData.LastUpdate.FontColor = Color.Yellow
                            End If
                        Else
                            ' Date.FromOADate converts the stored number as it is. No year offset
                            ' is applied on this path.
                            POSData.LastUpdate.Content = Date.FromOADate(Ar_DBRegMarkets(Current.MarketID, 10))
                            POSData.LastUpdate.FontColor = Color.LimeGreen
                        End If

                    End If

                End If

            End If

            '[CHECK IF LEAVING STATION]
            If Current.ShipState = CL_UnDocked And Not ShipState.LandingGear Then
                ' Undocked with the landing gear up: this pass is sent as undocked, then the
                ' previous state is remembered in CL_LastShipState and Current.ShipState becomes
                ' CL_Leaving, so the next call takes the leaving branch.
                SendPOSDataToHUD()
                'STATION LEAVING CONFIRMED?
                CL_LastShipState = Current.ShipState
                Current.ShipState = CL_Leaving
                Exit Sub
            End If

            '[LEAVING & APPROACHING]
            If Current.ShipState = CL_Leaving Or Current.ShipState = CL_Approach Then

                '[CHECK IF THERE IS A NOTE TO DISPLAY] 
                If Not Current.MarketID = 0 Then If Not Ar_DBRegMarkets(Current.MarketID, 22) = "" Then POSData.NoteAvailable = True

                '[COMPLETE SECURITY CHECK]
                POS_Security()

                '[WARN USER IF HGW HAS BEEN DETECTED]
                If Current.Planetary Then
                    ' High-gravity warning: on a planetary body with GForce of 3 or more, so 2.9
                    ' does nothing and 3.0 triggers. The warning text is set and the blink timer
                    ' started, but only while BTN_DB_Option1 is hidden so that button's use of the
                    ' label is not overwritten.
                    If Current.GForce >= 3 Then
                        If ClassicUI Then
                            '[ACTIVATE WARNING]
                            If Not Panel_Classic.BTN_DB_Option1.Visible Then
                                ' Setting Saving also blocks DES_Data_Update, which returns at its
                                ' first guard while Saving is true and skips its exploration
                                ' block.
                                Saving = True
                                Panel_Classic.POS_Warning.Text = CL_HGW
                                Panel_Classic.Blinking.Enabled = True
                            End If
                        Else
                            '[ACTIVATE WARNING]
                            If Not Panel_MainUI.BTN_DB_Option1.Visible Then
                                Saving = True
                                Panel_MainUI.POS_Warning.Text = CL_HGW
                                Panel_MainUI.Blinking.Enabled = True
                            End If
                        End If
                    End If
                End If

                '[DISPLAY LOCATION]
                If Not Current.MarketID = 0 Then

                    ' Approach or leaving with a market: the name comes from column 2,
                    ' POS_Distance writes the live distance, and a nonzero column 20 turns the
                    ' name gold after the economy is set.
                    POSData.Location.Content = Ar_DBRegMarkets(Current.MarketID, 2)
                    POS_Distance()

                    '[DISPLAY ECONOMY AT MARKET]
                    If Not Ar_DBRegMarkets(Current.MarketID, 7) = 0 Then
                        ' Same economy pattern as in the docked branch, shown regardless of the
                        ' route finder.
                        If Not Ar_DBRegMarkets(Current.MarketID, 8) = 0 Then POSData.Economy.Content = Ar_DBEconomy(Ar_DBRegMarkets(Current.MarketID, 7), 2) & "/" & Ar_DBEconomy(Ar_DBRegMarkets(Current.MarketID, 8), 2) Else POSData.Economy.Content = Ar_DBEconomy(Ar_DBRegMarkets(Current.MarketID, 7), 2)
                        POSData.Economy.FontColor = Color.Cyan
                    Else
                        POSData.Economy.Content = CL_No & " " & CL_Eco
                        POSData.Economy.FontColor = Color.Red
                    End If

                    '[MAKE TEXT ORANGE]
                    If Not Ar_DBRegMarkets(Current.MarketID, 20) = 0 Then POSData.Location.FontColor = Color.Gold Else POSData.Location.FontColor = VELRELIN_Color

                    '[DISPLAY LASTUPDATE] - MINIMAL DISPLAY -> LastUpdate
                    If HUD_Size = 1 And Not ClassicUI Then

                        ' Same shifted day count as in the docked branch. Here an age over 30 is
                        ' reached only after the 1-day and under-7 tests fail, so the result
                        ' matches. When the market has no economy, LastUpdate is left at its
                        ' initial value instead of "---".
                        Dim UpdateDate As DateTime
                        UpdateDate = Date.UtcNow
                        UpdateDate = UpdateDate.AddYears(1286)
                        Dim iLastup As Integer = Fix(UpdateDate.ToOADate) - Ar_DBRegMarkets(Current.MarketID, 10)

                        ' Again tied to the exact "no economy" text built just above.
                        If Not POSData.Economy.Content = CL_No & " " & CL_Eco Then
                            If iLastup = 0 Then
                                POSData.LastUpdate.Content = CL_Actual
                                POSData.LastUpdate.FontColor = Color.LimeGreen
                            Else
                                POSData.LastUpdate.Content = iLastup & " d"
                                If iLastup = 1 Then
                                    POSData.LastUpdate.FontColor = Color.LightGreen
                                ElseIf iLastup < 7 Then
                                    POSData.LastUpdate.FontColor = Color.Yellow
                                ElseIf iLastup > 30 Then
                                    POSData.LastUpdate.Content = CL_UpdateReq
                                    POSData.LastUpdate.FontColor = Color.Red
                                Else
                                    POSData.LastUpdate.FontColor = Color.Red
                                End If
                            End If
                        End If

                    End If

                End If

                '[APPROACHING]
                If Current.ShipState = CL_Leaving Then
                    ' Leaving: after this pass is sent, the state is moved on to CL_NormalFlight.
                    ' Approach does not return here and reaches the final send at the end of the
                    ' method.
                    SendPOSDataToHUD()
                    'STATION LEAVING CONFIRMED?
                    CL_LastShipState = Current.ShipState
                    Current.ShipState = CL_NormalFlight
                    Exit Sub
                End If

            End If

            '[CHECK IF IN SPACE]
            If Current.ShipState = CL_NormalFlight Then

                '[COMPLETE SECURITY CHECK]
                POS_Security()
                ' Normal flight: security and live distance are refreshed before the location
                ' branches below choose the remaining fields.
                POS_Distance()

                '[DISABLE HGW WARNING BLINKING]
                If ClassicUI Then
                    ' The warning is cleared only when not near a planet, so a high-gravity
                    ' warning raised on approach keeps blinking while the ship stays planetary.
                    If Not Current.Planetary Then
                        Panel_Classic.Blinking.Enabled = False
                        If Not Panel_Classic.BTN_DB_Option1.Visible Then Panel_Classic.POS_Warning.Visible = False
                    End If
                Else
                    If Not Current.Planetary Then
                        Panel_MainUI.Blinking.Enabled = False
                        If Not Panel_MainUI.BTN_DB_Option1.Visible Then Panel_MainUI.POS_Warning.Visible = False
                    End If
                End If

                '[CHECK IF STORED SYSTEM IS AVAILABLE]
                If Current.MarketID = 0 Then

                    ' Without a market, stored-location mode shows the stored name, category and
                    ' visits, with a note flag from Ar_DBStore column 9. Otherwise star-level data
                    ' is shown: note from star column 7, system economy and faction, visits from
                    ' star column 19, and exploration status from column 6.
                    If POS_Loc_Mode Then

                        '[CHECK IF THERE IS A NOTE TO DISPLAY AT NAV BEACON]
                        If Not Current.StoredID = 0 Then If Not Ar_DBStore(Current.StoredID, 9) = "" Then POSData.NoteAvailable = True

                        '[SHOW SYSTEM] If started via AUTOSTART
                        POSData.Location.Content = Current.Storedname

                        '[CATEGORY]
                        POSData.LocationType.Content = POS_Loc_Cat
                        POSData.LocationType.FontColor = Color.Gold

                        '[VISITS]
                        POSData.Visits.Content = Current.Visits

                    Else

                        '[CHECK IF THERE IS A NOTE TO DISPLAY THIS STAR]
                        If Not Current.StarID = 0 Then If Not Ar_DBStars(Current.StarID, 7) = "" Then POSData.NoteAvailable = True

                        '[CHECK IF HGW IS PRESENT]
                        If Current.Planetary Then
                            ' Same high-gravity check as on approach, applied when flying without
                            ' a stored location.
                            If Current.GForce >= 3 Then
                                If ClassicUI Then
                                    '[ACTIVATE WARNING]
                                    If Not Panel_Classic.BTN_DB_Option1.Visible Then
                                        Saving = True
                                        Panel_Classic.POS_Warning.Text = CL_HGW
                                        Panel_Classic.Blinking.Enabled = True
                                    End If
                                Else
                                    '[ACTIVATE WARNING]
                                    If Not Panel_MainUI.BTN_DB_Option1.Visible Then
                                        Saving = True
                                        Panel_MainUI.POS_Warning.Text = CL_HGW
                                        Panel_MainUI.Blinking.Enabled = True
                                    End If
                                End If
                            End If
                        End If

                        '[ECONOMY]
                        POSData.Economy.Content = Current.SystemEconomy
                        ' The system economy text is shown as it is in cyan. This path has no "no
                        ' economy" fallback, so an empty value shows as empty.
                        POSData.Economy.FontColor = Color.Cyan

                        '[FACTION]
                        POSData.Faction.Content = Current.SystemFaction

                        '[VISITS]
                        POSData.Visits.Content = Ar_DBStars(Current.StarID, 19)

                        '[SOPHISTICATED]
                        If Not IsNothing(Ar_DBStars(Current.StarID, 6)) Then
                            ' Column 6 is converted with CInt: 1 visited, 2 scanned, 3 explored, 4
                            ' mapped (mapped reuses the explored colour). Any other value,
                            ' including 0, leaves SOK at its initial value.
                            Select Case CInt(Ar_DBStars(Current.StarID, 6))
                                Case 1
                                    POSData.SOK.Content = CL_Visited
                                    POSData.SOK.FontColor = NavColorVisited
                                Case 2
                                    POSData.SOK.Content = CL_Scanned
                                    POSData.SOK.FontColor = NavColorScanned
                                Case 3
                                    POSData.SOK.Content = CL_Explored
                                    POSData.SOK.FontColor = NavColorExplored
                                Case 4
                                    POSData.SOK.Content = CL_Mapped
                                    POSData.SOK.FontColor = NavColorExplored
                            End Select
                        End If
                    End If

                Else

                    '[CHECK IF THERE IS A NOTE TO DISPLAY] 
                    If Not Ar_DBRegMarkets(Current.MarketID, 22) = "" Then POSData.NoteAvailable = True

                    '[DISABLE HGW WARNING BLINKING]
                    If ClassicUI Then
                        ' With a market in normal flight, the warning label is hidden without the
                        ' BTN_DB_Option1 check that the other branches use.
                        Panel_Classic.Blinking.Enabled = False
                        Panel_Classic.POS_Warning.Visible = False
                    Else
                        Panel_MainUI.Blinking.Stop()
                        Panel_MainUI.POS_Warning.Visible = False
                    End If

                    '[LOCATION]
                    POSData.Location.Content = Ar_DBRegMarkets(Current.MarketID, 2)

                    '[ECONOMY]
                    If Not Ar_DBRegMarkets(Current.MarketID, 7) = 0 Then
                        ' Same economy pattern as in the docked branch.
                        If Not Ar_DBRegMarkets(Current.MarketID, 8) = 0 Then POSData.Economy.Content = Ar_DBEconomy(Ar_DBRegMarkets(Current.MarketID, 7), 2) & "/" & Ar_DBEconomy(Ar_DBRegMarkets(Current.MarketID, 8), 2) Else POSData.Economy.Content = Ar_DBEconomy(Ar_DBRegMarkets(Current.MarketID, 7), 2)
                        POSData.Economy.FontColor = Color.Cyan
                    Else
                        POSData.Economy.Content = CL_No & " " & CL_Eco
                        POSData.Economy.FontColor = Color.Red
                    End If

                    '[MAKE TEXT ORANGE]
                    If Not Ar_DBRegMarkets(Current.MarketID, 20) = 0 Then POSData.Location.FontColor = Color.Gold Else POSData.Location.FontColor = VELRELIN_Color

                    '[DISPLAY LASTUPDATE] - MINIMAL DISPLAY -> LastUpdate
                    If HUD_Size = 1 And Not ClassicUI Then

                        ' This day count has no over-30 case, so any age of 7 days or more shows
                        ' as a day count in red. As on approach, there is no "---" fallback.
                        Dim UpdateDate As DateTime
                        UpdateDate = Date.UtcNow
                        UpdateDate = UpdateDate.AddYears(1286)
                        Dim iLastup As Integer = Fix(UpdateDate.ToOADate) - Ar_DBRegMarkets(Current.MarketID, 10)

                        If Not POSData.Economy.Content = CL_No & " " & CL_Eco Then
                            If iLastup = 0 Then
                                POSData.LastUpdate.Content = CL_Actual
                                POSData.LastUpdate.FontColor = Color.LimeGreen
                            Else
                                POSData.LastUpdate.Content = iLastup & " d"
                                If iLastup = 1 Then
                                    POSData.LastUpdate.FontColor = Color.LightGreen
                                ElseIf iLastup < 7 Then
                                    POSData.LastUpdate.FontColor = Color.Yellow
                                Else
                                    POSData.LastUpdate.FontColor = Color.Red
                                End If
                            End If
                        End If

                    End If

                End If

            End If

            '[CHECK IF LANDED / LIFTOFF]
            If Current.ShipState = CL_Landed Or Current.ShipState = CL_Liftoff Then

                ' Stopping SRV_Timer here means the SRV block resets its counters and start
                ' position the next time the SRV state is seen, because it only does so while the
                ' timer is off.
                If SRV_Timer.Enabled Then SRV_Timer.Enabled = False

                '[COMPLETE SECURITY CHECK]
                POS_Security()
                ' Landing or liftoff clears the warning, subject to the same BTN_DB_Option1 check
                ' as elsewhere.
                If ClassicUI Then
                    Panel_Classic.Blinking.Enabled = False
                    If Not Panel_Classic.BTN_DB_Option1.Visible Then Panel_Classic.POS_Warning.Visible = False
                Else
                    Panel_MainUI.Blinking.Enabled = False
                    If Not Panel_MainUI.BTN_DB_Option1.Visible Then Panel_MainUI.POS_Warning.Visible = False
                End If

                '[CHECK IF STORED SYSTEM IS AVAILABLE]
                If POS_Loc_Mode Then

                    '[CHECK IF THERE IS A NOTE TO DISPLAY AT NAV BEACON]
                    If Not Current.StoredID = 0 Then If Not Ar_DBStore(Current.StoredID, 9) = "" Then POSData.NoteAvailable = True

                    ' The live distance is written only in stored-location mode. Without it,
                    ' Distance keeps its initial value.
                    POS_Distance()

                    '[CATEGORY]
                    POSData.LocationType.Content = POS_Loc_Cat
                    POSData.LocationType.FontColor = Color.Gold

                    '[VISITS]
                    POSData.Visits.Content = Current.Visits

                End If

                ' Liftoff with the gear up: this pass is sent, then the state switches to
                ' CL_NormalFlight for the next call.
                If Current.ShipState = CL_Liftoff And Not ShipState.LandingGear Then
                    SendPOSDataToHUD()
                    'STATION LEAVING CONFIRMED?
                    CL_LastShipState = Current.ShipState
                    Current.ShipState = CL_NormalFlight
                    Exit Sub
                End If
            End If

            '[CHECK IF SUPERCRUISE JUMP]
            If Current.ShipState = CL_FSDJump Then

                '[DISABLE HGW WARNING BLINKING]
                If ClassicUI Then
                    ' During an FSD jump the warning is cleared and no security, distance or
                    ' economy is refreshed.
                    Panel_Classic.Blinking.Enabled = False
                    If Not Panel_Classic.BTN_DB_Option1.Visible Then Panel_Classic.POS_Warning.Visible = False
                Else
                    Panel_MainUI.Blinking.Enabled = False
                    If Not Panel_MainUI.BTN_DB_Option1.Visible Then Panel_MainUI.POS_Warning.Visible = False
                End If

                ' The location line shows the approach label while jumping, and the note flag
                ' follows the star's column 7.
                POSData.Location.Content = CL_Approach

                If Not Current.StarID = 0 Then If Not Ar_DBStars(Current.StarID, 7) = "" Then POSData.NoteAvailable = True

            End If

            '[CHECK IF SUPERCRUISE]
            If Current.ShipState = CL_SuperCruise Then

                '[COMPLETE SECURITY CHECK]
                POS_Security()
                ' Supercruise clears the warning only away from planets, as in normal flight.
                If ClassicUI Then
                    If Not Current.Planetary Then
                        Panel_Classic.Blinking.Enabled = False
                        If Not Panel_Classic.BTN_DB_Option1.Visible Then Panel_Classic.POS_Warning.Visible = False
                    End If
                Else
                    If Not Current.Planetary Then
                        Panel_MainUI.Blinking.Enabled = False
                        If Not Panel_MainUI.BTN_DB_Option1.Visible Then Panel_MainUI.POS_Warning.Visible = False
                    End If
                End If

                '[CHECK IF PLANETARY RECORD EXISTS]
                If Current.Planetary Then

                    '[CHECK IF STORED/ LOCATION SYSTEM IS AVAILABLE]
                    If POS_Loc_Mode Then

                        '[CHECK IF THERE IS A NOTE TO DISPLAY AT NAV BEACON]
                        If Not Current.StoredID = 0 Then If Not Ar_DBStore(Current.StoredID, 9) = "" Then POSData.NoteAvailable = True

                        '[SHOW SYSTEM] If started via AUTOSTART
                        POSData.Location.Content = Current.Storedname

                        '[CATEGORY]
                        POSData.LocationType.Content = POS_Loc_Cat
                        POSData.LocationType.FontColor = Color.Gold

                        'DISTANCE
                        POS_Distance()

                        '[VISITS]
                        POSData.Visits.Content = Current.Visits

                    Else

                        '[CHECK IF THERE IS A NOTE TO DISPLAY FOR THIS STAR]
                        If Not Current.StarID = 0 Then If Not Ar_DBStars(Current.StarID, 7) = "" Then POSData.NoteAvailable = True

                        '[CHECK IF HGW IS PRESENT]
                        If Current.Planetary Then
                            ' Same high-gravity warning logic as in normal flight without a stored
                            ' location.
                            If Current.GForce >= 3 Then
                                If ClassicUI Then
                                    '[ACTIVATE WARNING]
                                    If Not Panel_Classic.BTN_DB_Option1.Visible Then
                                        Saving = True
                                        Panel_Classic.POS_Warning.Text = CL_HGW
                                        Panel_Classic.Blinking.Enabled = True
                                    End If
                                Else
                                    '[ACTIVATE WARNING]
                                    If Not Panel_MainUI.BTN_DB_Option1.Visible Then
                                        Saving = True
                                        Panel_MainUI.POS_Warning.Text = CL_HGW
                                        Panel_MainUI.Blinking.Enabled = True
                                    End If
                                End If
                            End If
                        End If

                        '[ECONOMY]
                        POSData.Economy.Content = Current.SystemEconomy
                        POSData.Economy.FontColor = Color.Cyan

                        '[FACTION]
                        POSData.Faction.Content = Current.SystemFaction

                        '[VISITS]
                        POSData.Visits.Content = Ar_DBStars(Current.StarID, 19)

                        '[SOPHISTICATED]
                        If Not IsNothing(Ar_DBStars(Current.StarID, 6)) Then
                            Select Case CInt(Ar_DBStars(Current.StarID, 6))
                                Case 1
                                    POSData.SOK.Content = CL_Visited
                                    POSData.SOK.FontColor = NavColorVisited
                                Case 2
                                    POSData.SOK.Content = CL_Scanned
                                    POSData.SOK.FontColor = NavColorScanned
                                Case 3
                                    POSData.SOK.Content = CL_Explored
                                    POSData.SOK.FontColor = NavColorExplored
                                Case 4
                                    POSData.SOK.Content = CL_Mapped
                                    POSData.SOK.FontColor = NavColorExplored
                            End Select
                        End If

                    End If

                Else

                    '[CHECK IF THERE IS A NOTE TO DISPLAY FOR THIS STAR]
                    If Not Current.StarID = 0 Then If Not Ar_DBStars(Current.StarID, 7) = "" Then POSData.NoteAvailable = True

                    '[ECONOMY]
                    POSData.Economy.Content = Current.SystemEconomy
                    ' Supercruise away from planets shows star-level economy, faction, visits and
                    ' exploration status with no gravity check.
                    POSData.Economy.FontColor = Color.Cyan

                    '[FACTION]
                    POSData.Faction.Content = Current.SystemFaction

                    '[VISITS]
                    POSData.Visits.Content = Ar_DBStars(Current.StarID, 19)

                    '[SOPHISTICATED]
                    If Not IsNothing(Ar_DBStars(Current.StarID, 6)) Then
                        ' Same column 6 mapping as above. Values outside 1 to 4 leave SOK unset.
                        Select Case CInt(Ar_DBStars(Current.StarID, 6))
                            Case 1
                                POSData.SOK.Content = CL_Visited
                                POSData.SOK.FontColor = NavColorVisited
                            Case 2
                                POSData.SOK.Content = CL_Scanned
                                POSData.SOK.FontColor = NavColorScanned
                            Case 3
                                POSData.SOK.Content = CL_Explored
                                POSData.SOK.FontColor = NavColorExplored
                            Case 4
                                POSData.SOK.Content = CL_Mapped
                                POSData.SOK.FontColor = NavColorExplored
                        End Select
                    End If
                End If
            End If

            '[SRV]
            If Current.ShipState = CL_SRV Then
                ' On the first pass in the SRV state the timer is off, so distance and time are
                ' zeroed and the start and last positions are both set from the current latitude
                ' and longitude before the timer starts. Later SRV passes leave those values
                ' alone.
                If Not SRV_Timer.Enabled Then
                    '[RESET DISTANCE]
                    Current.SRV_Distance = 0
                    Current.SRV_Time = 0
                    '[SET START POSITION]
                    Current.SRV_StartLat = Current.Latitude
                    Current.SRV_StartLong = Current.Longitude
                    '[SET LAST POSITION]
                    Current.SRV_LastLat = Current.Latitude
                    Current.SRV_LastLong = Current.Longitude

                    '[START TIMER]
                    SRV_Timer.Enabled = True

                End If

                ' The SRV state clears the warning with the same BTN_DB_Option1 check.
                If ClassicUI Then
                    Panel_Classic.Blinking.Enabled = False
                    If Not Panel_Classic.BTN_DB_Option1.Visible Then Panel_Classic.POS_Warning.Visible = False
                Else
                    Panel_MainUI.Blinking.Enabled = False
                    If Not Panel_MainUI.BTN_DB_Option1.Visible Then Panel_MainUI.POS_Warning.Visible = False
                End If

                '[COMPLETE SECURITY CHECK]
                POS_Security()

                '[CHECK IF STORED SYSTEM IS AVAILABLE]
                If POS_Loc_Mode Then

                    '[CHECK IF THERE IS A NOTE TO DISPLAY AT NAV BEACON]
                    If Not Current.StoredID = 0 Then If Not Ar_DBStore(Current.StoredID, 9) = "" Then POSData.NoteAvailable = True

                    POS_Distance()

                    '[CATEGORY]
                    POSData.LocationType.Content = POS_Loc_Cat
                    POSData.LocationType.FontColor = Color.Gold

                    '[VISITS]
                    POSData.Visits.Content = Current.Visits

                End If
            End If

            '[DISPLAY INFO]
            SendPOSDataToHUD()

        End If
    End Sub
    ''' <summary>
    ''' Rebuilds DESData for the destination panel. A game-selected target star takes precedence
    ''' over the destination the program chose. Most station and beacon branches send and return
    ''' early, and the mission and star-only branches reach the final send.
    ''' </summary>
    Public Sub DES_Data_Update()
        ' Ids past the end of their arrays, or Saving being set by the gravity warning, stop the
        ' update before DESData is replaced, so the panel keeps its last content. For example, a
        ' StationID greater than AzDBRegMarkets returns at once.
        If ShipDestination.Destination.StationID > AzDBRegMarkets Or ShipDestination.Destination.StarID > AzDBStars Or GameDES_StarID > AzDBStars Or Saving Then Exit Sub

        ' A fresh DESState on every call, so any field a branch does not set shows the type's
        ' initial value.
        DESData = New DESState
        DESData.StarSystem.FontColor = VELRELIN_Color
        DESData.StarSystem.FontSize = 14
        DESData.Location.FontColor = VELRELIN_Color
        DESData.Location.FontSize = 14


        '[FOUND IFDES FROM CARGOSCRIPT]
        Dim irealDESID As Integer
        Dim iRealDES As Integer
        Dim iRealLID As Integer

        ' A nonzero GameDES_StarID is treated as true and overrides ShipDestination. Station and
        ' location ids are then zero, so only star-level branches can run. Otherwise all three ids
        ' come from ShipDestination.Destination.
        If GameDES_StarID Then
            irealDESID = GameDES_StarID
            iRealLID = 0
            iRealDES = 0

            '[CHECK IF GAMEDATA IS USED ELSE NEXTLOGICELSE]
        Else
            irealDESID = ShipDestination.Destination.StarID
            iRealDES = ShipDestination.Destination.StationID
            iRealLID = ShipDestination.Destination.LocationID
        End If

        '[UTILITY MODE]
        If EXT_NorriVan.Relay_Crossover_Mode Then
            ' Relay crossover mode writes fixed wait text and sends before any destination lookup
            ' is made.
            DESData.Mode = "UPDATING VELRELIN"
            DESData.StarSystem.Content = "--- RECEIVING NEW DATA FROM VELRELIN-RELAY ---"
            DESData.StarSystem.FontColor = VELRELIN_Color
            DESData.StarSystem.FontSize = 14
            DESData.Economy.Content = ">>> PLEASE WAIT <<<"
            DESData.Economy.FontColor = Color.Gold
            SendDESDataToHUD()
            Exit Sub
        End If

        '[OTHER INVALID VALUES]
        If Current.ShipState Is Nothing Or (Current.StarName = "") Or Not Log_Data_available Then
            ' Waiting placeholder for the destination panel. Unlike the position panel, no edition
            ' suffix is added.
            DESData.Mode = CL_cStatus
            DESData.StarSystem.Content = CL_WaitingED
            DESData.Economy.Content = CL_StartED
            DESData.Economy.FontColor = Color.Gold
            SendDESDataToHUD()
            Exit Sub
        End If

        '[WAIT FOR STARTUP CHECK]
        If Not VELRELIN_start Then

            '[COMPLETION NOTE AVAILABLE CHECK]
            If Not irealDESID = 0 Then If Not Ar_DBStars(irealDESID, 7) = "" Then DESData.NoteAvailable = True

            '---------------------------------------------------------------------------------STATION OR BEACON NOTE CHECK
            If iRealDES <> 0 Then
                ' The star note set above is reset when a station or beacon id exists, so only
                ' that target's own note counts. A station id takes precedence over a location id.
                DESData.NoteAvailable = False
                '[CHECK IF THERE IS A NOTE TO DISPLAY THIS STATION]
                If Not Ar_DBRegMarkets(iRealDES, 22) = "" Then DESData.NoteAvailable = True
            ElseIf iRealLID <> 0 Then
                ' Beacon notes are read from Ar_DBStore column 9.
                DESData.NoteAvailable = False
                'CHECK IF THERE IS A NOTE TO DISPLAY
                If Not Ar_DBStore(iRealLID, 9) = "" Then DESData.NoteAvailable = True
            End If

            '---------------------------------------------------------------------------------DES INFO SHEET
            DES_FuelAt()

            '[MODE]
            If ShipDestination.Mode.Exploration Then
                ' The first flag that is set picks the mode label, checked in the order
                ' exploration, manual and mission. After those, an enabled destination counts as
                ' automatic and anything else as manual.
                DESData.Mode = CL_AutoExplore
            ElseIf ShipDestination.Mode.Manual Then
                DESData.Mode = CL_ManualDES
            ElseIf ShipDestination.Mode.Mission Then
                DESData.Mode = CL_Mission & " " & CL_Destination
            ElseIf ShipDestination.Mode.Manual Then  'GAME TARGET
                DESData.Mode = CL_ManualDES
            ElseIf ShipDestination.Enabled Then
                DESData.Mode = CL_AutoDES
            Else
                DESData.Mode = CL_ManualDES
            End If

            '[WITH DESTINATION]
            If Not ShipDestination.Destination.StarID = 0 Or Not GameDES_StarID = 0 Then

                '[SECURITY LEVEL]
                DES_Security()

                '[FACTION]
                If iRealDES Then
                    ' Station faction state from market column 27: Nothing gives CL_Unknown,
                    ' CL_None gives CL_Unknown, empty gives CL_Normal, and any other value goes
                    ' through CheckLang. A translated result equal to CL_None is then replaced by
                    ' CL_Normal.
                    If IsNothing(Ar_DBRegMarkets(iRealDES, 27)) Then
                        '[IF OLDER VERSIONS OF DB]
                        DESData.FactionState.Content = CL_Unknown
                    Else
                        If Ar_DBRegMarkets(iRealDES, 27) <> CL_None And Ar_DBRegMarkets(iRealDES, 27) <> "" Then
                            DESData.FactionState.Content = CheckLang(Ar_DBRegMarkets(iRealDES, 27))
                        ElseIf Not Ar_DBRegMarkets(iRealDES, 27) = CL_None Then
                            DESData.FactionState.Content = CL_Normal
                        Else
                            DESData.FactionState.Content = CL_Unknown
                        End If
                        If DESData.FactionState.Content = CL_None Then DESData.FactionState.Content = CL_Normal
                    End If
                Else
                    ' Star-only targets read column 10 through CheckLang and also fill visits from
                    ' star column 19. On the station path, visits come from the market row further
                    ' down.
                    If IsNothing(Ar_DBStars(irealDESID, 10)) Then
                        DESData.FactionState.Content = CL_Unknown
                    Else
                        DESData.FactionState.Content = CheckLang(Ar_DBStars(irealDESID, 10))
                    End If
                    If DESData.FactionState.Content = CL_None Then DESData.FactionState.Content = CL_Normal
                    DESData.Visits.Content = Ar_DBStars(irealDESID, 19)
                End If

                '[SOPHISTICATED]
                If Not IsNothing(Ar_DBStars(irealDESID, 6)) Then
                    ' Same status mapping as on the position panel, plus 0 shown in gray as
                    ' CL_Basic.
                    Dim iSok As Integer = Ar_DBStars(irealDESID, 6)
                    If iSok = 0 Then
                        DESData.SOK.Content = CL_Basic
                        DESData.SOK.FontColor = Color.Gray
                    End If
                    If iSok = 1 Then
                        DESData.SOK.Content = CL_Visited
                        DESData.SOK.FontColor = NavColorVisited
                    End If
                    If iSok = 2 Then
                        DESData.SOK.Content = CL_Scanned
                        DESData.SOK.FontColor = NavColorScanned
                    End If
                    If iSok = 3 Then
                        DESData.SOK.Content = CL_Explored
                        DESData.SOK.FontColor = NavColorExplored
                    End If
                    If iSok = 4 Then
                        DESData.SOK.Content = CL_Mapped
                        DESData.SOK.FontColor = NavColorExplored
                    End If
                End If

                '[STAR SYSTEM]
                If ShipDestination.Mode.Manual And iRealLID > 0 Then

                    '[SYSTEM]
                    DESData.StarSystem.Content = Ar_DBStars(irealDESID, 2)

                    '[BEACON]
                    If UCase(Ar_DBStore(iRealLID, 8)) = "" Then
                        ' UCase of an empty string is still empty, so this tests for a missing
                        ' beacon name in column 8. A missing name falls back to the sector label
                        ' with the body id from column 5.
                        DESData.Location.Content = CL_Sector & " " & Ar_DBStore(iRealLID, 5)
                    Else
                        DESData.Location.Content = UCase(Ar_DBStore(iRealLID, 8))
                    End If

                    '[ALLEGIANCE]
                    If Ar_DBStars(irealDESID, 14) = "" Then
                        ' Allegiance comes from star column 14 and always ends with CL_Space. An
                        ' empty value shows CL_Unknown.
                        DESData.Allegiance.Content = CL_Unknown & " " & CL_Space
                    Else
                        DESData.Allegiance.Content = CheckLang(Ar_DBStars(irealDESID, 14)) & " " & CL_Space
                    End If

                    '[Bearing]
                    If Current.Planetary And Current.StarID = irealDESID Then
                        ' A bearing is shown only on a planet in the destination system. Arguments
                        ' go longitude first: the stored longitude is column 12, the latitude column
                        ' 11. Math.Round with 0 digits rounds halves to even: 12.5 gives 12.
                        DESData.Course.Content = CL_Course & ": " & Math.Round((Calc_FlightDirection(Current.Longitude, Current.Latitude, Ar_DBStore(iRealLID, 12), Ar_DBStore(iRealLID, 11))), 0) & "°"
                    End If

                    '[LOCATIONTYPE]
                    DESData.LocationType.Content = LocationTypes(Ar_DBStore(ShipDestination.Destination.LocationID, 3))
                    ' In this branch iRealLID was copied from
                    ' ShipDestination.Destination.LocationID, so both indices name the same store
                    ' row. Column 3 selects the entry in LocationTypes.
                    DESData.LocationType.FontColor = Color.Gold

                    '[DISTANCE]
                    If irealDESID = Current.StarID Then
                        ' In the same system on the same body (store column 5), the live
                        ' DES_Distance is used. On another body, the stored column 7 value is
                        ' shown in ls, for example 12345.6 shows as "12,346 ls". In another system
                        ' the star distance is shown in ly, and CL_Unknown when the current star
                        ' id is 0.
                        If Current.BodyID = Ar_DBStore(iRealLID, 5) Then
                            DES_Distance()
                        Else
                            DESData.Distance.Content = Format(Ar_DBStore(iRealLID, 7), "##,##0") & (" " & CL_ls)
                        End If
                    Else
                        If Not Current.StarID = 0 Then
                            DESData.Distance.Content = Ar_StarDistance(irealDESID) & " " & CL_ly
                        Else
                            DESData.Distance.Content = CL_Unknown
                        End If
                    End If

                    ' The beacon path sends and returns here, so nothing below runs for a manual
                    ' beacon destination.
                    SendDESDataToHUD()
                    Exit Sub

                Else

                    '[LOCATION]
                    If Not iRealDES = 0 Then

                        '[SYSTEM]
                        DESData.StarSystem.Content = Ar_DBStars(irealDESID, 2)

                        '[STATION]
                        DESData.Location.Content = Replace(Ar_DBRegMarkets(iRealDES, 2), "&&", "&")

                        '[FACTION]
                        DESData.Faction.Content = Replace(Ar_DBRegMarkets(iRealDES, 26), "&&", "&")

                        '[VISITS]
                        DESData.Visits.Content = Ar_DBRegMarkets(iRealDES, 32)

                        '[ALLEGIANCE]
                        If Ar_DBAllegiance(Ar_DBRegMarkets(iRealDES, 6), 2) = "NONE" Then
                            ' The allegiance name comes from market column 6 via Ar_DBAllegiance
                            ' column 2. The literal "NONE" shows as lawless, and an id of 0 or a
                            ' missing name shows as unknown. The "NONE" test reads the row before
                            ' the id-0 test, so row 0 of Ar_DBAllegiance is read for id 0.
                            DESData.Allegiance.Content = CL_LawLess & " " & CL_Space
                        Else
                            If Ar_DBRegMarkets(iRealDES, 6) = 0 Or IsNothing(Ar_DBAllegiance(Ar_DBRegMarkets(iRealDES, 6), 2)) Then
                                DESData.Allegiance.Content = CL_Unknown & " " & CL_Space
                            Else
                                DESData.Allegiance.Content = Ar_DBAllegiance(Ar_DBRegMarkets(iRealDES, 6), 2) & " " & CL_Space
                            End If
                        End If

                        '[Bearing]
                        If Current.Planetary And Current.StarID = irealDESID Then
                            ' The station position is converted from market columns 23, 25 and 24,
                            ' passed in that order. Element 1 of the result goes where the beacon
                            ' path passes longitude and element 0 where it passes latitude.
                            Dim XYZ As List(Of Double) = XYZtoLatLon(Ar_DBRegMarkets(iRealDES, 23), Ar_DBRegMarkets(iRealDES, 25), Ar_DBRegMarkets(iRealDES, 24))
                            DESData.Course.Content = CL_Course & ": " & Math.Round((Calc_FlightDirection(Current.Longitude, Current.Latitude, XYZ(1), XYZ(0))), 0) & "°"
                        End If

                        '[MAKE LOCATION TEXT ORANGE]
                        If Not Ar_DBRegMarkets(iRealDES, 20) = 0 Then DESData.Location.FontColor = Color.Gold

                        '[DISPLAY LASTUPDATE] - MINIMAL DISPLAY -> LastUpdate
                        If HUD_Size = 1 And Not ClassicUI Then

                            Dim UpdateDate As DateTime
                            UpdateDate = Date.UtcNow
                            UpdateDate = UpdateDate.AddYears(1286)
                            ' The destination age uses the same shifted day count. It is gated on
                            ' market column 7 being nonzero rather than on the economy text, and
                            ' shows "---" in white when there is no economy. Over 30 days shows
                            ' CL_UpdateReq. Otherwise 1 day is light green, under 7 yellow, and 7
                            ' to 30 red.
                            Dim iLastup As Integer = Fix(UpdateDate.ToOADate) - Ar_DBRegMarkets(iRealDES, 10)

                            '[DISPLAY DATE]
                            If Not Ar_DBRegMarkets(iRealDES, 7) = 0 Then
                                If iLastup = 0 Then
                                    DESData.LastUpdate.Content = CL_Actual
                                    DESData.LastUpdate.FontColor = Color.LimeGreen
                                Else
                                    DESData.LastUpdate.Content = iLastup & " d"
                                    If iLastup = 1 Then
                                        DESData.LastUpdate.FontColor = Color.LightGreen
                                    ElseIf iLastup < 7 Then
                                        DESData.LastUpdate.FontColor = Color.Yellow
                                    ElseIf iLastup > 30 Then
                                        DESData.LastUpdate.Content = CL_UpdateReq
                                        DESData.LastUpdate.FontColor = Color.Red
                                    Else
                                        DESData.LastUpdate.FontColor = Color.Red
                                    End If
                                End If
                            Else
                                DESData.LastUpdate.Content = "---"
                                DESData.LastUpdate.FontColor = Color.White
                            End If

                        ElseIf Ar_DBRegMarkets(iRealDES, 10) = 0 Then
                            If Not Ar_DBRegMarkets(iRealDES, 7) = 0 Then
                                ' Larger layouts: a zero column 10 shows CL_NoData only when the
                                ' market has an economy. A nonzero value is converted with
                                ' Date.FromOADate as stored.
                                DESData.LastUpdate.Content = CL_NoData
                                DESData.LastUpdate.FontColor = Color.Yellow
                            End If
                        Else
                            DESData.LastUpdate.Content = Date.FromOADate(Ar_DBRegMarkets(iRealDES, 10))
                            DESData.LastUpdate.FontColor = Color.LimeGreen
                        End If

                        '---------------------------------------------------------------------------------CHECK IF ROUTE OR EXPL CALCULATION IS ACTIVE (== Or SELLAREA IN WORKING SPACE)

                        If Not RouteFinderManager.Enabled Then

                            '[ECONOMY] - DISPLAY ECONOMY AT MARKET]
                            If Not Ar_DBRegMarkets(iRealDES, 7) = 0 Then
                                ' Same economy pattern as on the position panel, shown when the
                                ' route finder is off.
                                If Not Ar_DBRegMarkets(iRealDES, 8) = 0 Then
                                    DESData.Economy.Content = Ar_DBEconomy(Ar_DBRegMarkets(iRealDES, 7), 2) & "/" & Ar_DBEconomy(Ar_DBRegMarkets(iRealDES, 8), 2)
                                Else
                                    DESData.Economy.Content = Ar_DBEconomy(Ar_DBRegMarkets(iRealDES, 7), 2)
                                End If
                                DESData.Economy.FontColor = Color.Cyan
                            Else
                                DESData.Economy.Content = CL_No & " " & CL_Eco
                                DESData.Economy.FontColor = Color.Red
                            End If

                        Else

                            '[DISPLAY ECONOMY AT MARKET] 
                            '[SMALL HUD DELAY ECO / LARGER-> TRADE DISPLAY CAUSED WORKING SLOWDOWN when getting SELL/ BUY PRICE in TradeLogic]
                            If HUD_Size = 1 And Not ClassicUI Then
                                ' With the route finder active, the economy is filled only in the
                                ' minimal non-classic layout, and the trade prices below take the
                                ' other lines.
                                If Not Ar_DBRegMarkets(iRealDES, 7) = 0 Then
                                    If Not Ar_DBRegMarkets(iRealDES, 8) = 0 Then
                                        DESData.Economy.Content = Ar_DBEconomy(Ar_DBRegMarkets(iRealDES, 7), 2) & "/" & Ar_DBEconomy(Ar_DBRegMarkets(iRealDES, 8), 2)
                                    Else
                                        DESData.Economy.Content = Ar_DBEconomy(Ar_DBRegMarkets(iRealDES, 7), 2)
                                    End If
                                    DESData.Economy.FontColor = Color.Cyan
                                Else
                                    DESData.Economy.Content = CL_No & " " & CL_Eco
                                    DESData.Economy.FontColor = Color.Red
                                End If
                            End If

                            '[DISPLAY BUYING & SELLING PRICE]]
                            For I As Long = 1 To AzTradeReg
                                ' Every register row whose market matches the destination station
                                ' is priced by Route_Price_check before it is read. There is no
                                ' column 11 filter here, unlike on the position panel.
                                If iRealDES = Ar_TradeReg(I, 2) Then

                                    '[GET PRICE]
                                    Route_Price_check(I)

                                    ' With two rows, a goods id above 1000 refers to Ar_DBRares at
                                    ' id minus 1000, shown in upper case. For example, 1005 reads
                                    ' rares row 5.
                                    If AzTradeReg = 2 Then
                                        '[TRADE GOOD]
                                        DESData.TradeGood.FontColor = Color.Gold
                                        If Ar_TradeReg(I, 7) > 1000 Then DESData.TradeGood.Content = UCase(Ar_DBRares(Ar_TradeReg(I, 7) - 1000, 2)) Else DESData.TradeGood.Content = Ar_DBGoods(Ar_TradeReg(I, 7), 2)

                                        '[BUY]
                                        DESData.BuyPrice.Content = Ar_TradeReg(I, 8)
                                        '[BUY COLOR]
                                        If Ar_TradeReg(I, 10) > (Ar_TradeReg(I, 8) * 0.2) Then
                                            DESData.BuyPrice.FontColor = Color.LimeGreen
                                        ElseIf Ar_TradeReg(I, 10) > (Ar_TradeReg(I, 8) * 0.1) Then
                                            DESData.BuyPrice.FontColor = Color.YellowGreen
                                        ElseIf Ar_TradeReg(I, 10) > 0 Then
                                            DESData.BuyPrice.FontColor = Color.Yellow
                                        Else
                                            DESData.BuyPrice.FontColor = Color.Red
                                        End If

                                        'Sell
                                        If I + 1 > AzTradeReg Then
                                            ' With two rows, I=1 takes the sell price from row 2
                                            ' and I=2 wraps to row 1. The colour lines end the
                                            ' loop on the first match.
                                            DESData.SellPrice.Content = Ar_TradeReg(1, 6)
                                            '[SELL COLOR]
                                            If Ar_TradeReg(1, 10) > (Ar_TradeReg(1, 6) * 0.2) Then DESData.SellPrice.FontColor = Color.LimeGreen : Exit For
                                            If Ar_TradeReg(1, 10) > (Ar_TradeReg(1, 6) * 0.1) Then DESData.SellPrice.FontColor = Color.YellowGreen : Exit For
                                            If Ar_TradeReg(1, 10) > 0 Then DESData.SellPrice.FontColor = Color.Yellow : Exit For
                                            DESData.SellPrice.FontColor = Color.Red : Exit For
                                        Else
                                            DESData.SellPrice.Content = Ar_TradeReg(2, 6)
                                            '[SELL COLOR]
                                            If Ar_TradeReg(I + 1, 10) > (Ar_TradeReg(I + 1, 6) * 0.2) Then DESData.SellPrice.FontColor = Color.LimeGreen : Exit For
                                            If Ar_TradeReg(I + 1, 10) > (Ar_TradeReg(I + 1, 6) * 0.1) Then DESData.SellPrice.FontColor = Color.YellowGreen : Exit For
                                            If Ar_TradeReg(I + 1, 10) > 0 Then DESData.SellPrice.FontColor = Color.Yellow : Exit For
                                            DESData.SellPrice.FontColor = Color.Red : Exit For

                                        End If

                                    Else
                                        ' On longer routes the panel shows the leg that starts at
                                        ' the destination. When the destination is the last row,
                                        ' it shows the leg from row 1 to row 2.
                                        If I = AzTradeReg Then

                                            If Ar_TradeReg(1, 7) > 1000 Then DESData.TradeGood.Content = Ar_DBRares(Ar_TradeReg(1, 7) - 1000, 2) Else DESData.TradeGood.Content = Ar_DBGoods(Ar_TradeReg(1, 7), 2)

                                            DESData.BuyPrice.Content = Ar_TradeReg(1, 8)
                                            DESData.SellPrice.Content = Ar_TradeReg(2, 6)

                                        End If

                                        ' When the destination is the next-to-last row, the
                                        ' following leg runs from the last row back to row 1, but
                                        ' only when SetLoop is on. Otherwise the trade lines are
                                        ' blanked because the route ends there.
                                        If I + 1 = AzTradeReg Then
                                            If SetLoop Then
                                                DESData.TradeGood.Content = Ar_DBGoods(Ar_TradeReg(I + 1, 7), 2)
                                                DESData.BuyPrice.Content = Ar_TradeReg(I + 1, 8)
                                                DESData.SellPrice.Content = Ar_TradeReg(1, 6)
                                            Else
                                                DESData.TradeGood.Content = ""
                                                DESData.BuyPrice.Content = ""
                                                DESData.SellPrice.Content = ""
                                            End If

                                        End If

                                        ' Otherwise rows I+1 and I+2 give the next leg. For
                                        ' example, with 4 rows and the destination at row 2, it
                                        ' shows row 3's good and buy price and row 4's sell price.
                                        If I + 2 <= AzTradeReg Then
                                            DESData.TradeGood.Content = Ar_DBGoods(Ar_TradeReg(I + 1, 7), 2)
                                            DESData.BuyPrice.Content = Ar_TradeReg(I + 1, 8)
                                            DESData.SellPrice.Content = Ar_TradeReg(I + 2, 6)
                                        End If

                                        '[BUY COLOR]
                                        If Ar_TradeReg(I, 10) > (Ar_TradeReg(I, 8) * 0.2) Then
                                            ' The buy colour uses the same thresholds as the
                                            ' position panel (above 20%, above 10%, above 0,
                                            ' otherwise red), computed from row I.
                                            DESData.BuyPrice.FontColor = Color.LimeGreen
                                        ElseIf Ar_TradeReg(I, 10) > (Ar_TradeReg(I, 8) * 0.1) Then
                                            DESData.BuyPrice.FontColor = Color.YellowGreen
                                        ElseIf Ar_TradeReg(I, 10) > 0 Then
                                            DESData.BuyPrice.FontColor = Color.Yellow
                                        Else
                                            DESData.BuyPrice.FontColor = Color.Red
                                        End If

                                        '[SELL COLOR]
                                        If I + 1 > AzTradeReg Then
                                            ' The sell colour wraps to row 1 after the last row.
                                            ' Each colour line also ends the loop.
                                            If Ar_TradeReg(1, 10) > (Ar_TradeReg(1, 6) * 0.2) Then DESData.SellPrice.FontColor = Color.LimeGreen : Exit For
                                            If Ar_TradeReg(1, 10) > (Ar_TradeReg(1, 6) * 0.1) Then DESData.SellPrice.FontColor = Color.YellowGreen : Exit For
                                            If Ar_TradeReg(1, 10) > 0 Then DESData.SellPrice.FontColor = Color.Yellow : Exit For
                                            DESData.SellPrice.FontColor = Color.Red : Exit For
                                        Else
                                            If Ar_TradeReg(I + 1, 10) > (Ar_TradeReg(I + 1, 6) * 0.2) Then DESData.SellPrice.FontColor = Color.LimeGreen : Exit For
                                            If Ar_TradeReg(I + 1, 10) > (Ar_TradeReg(I + 1, 6) * 0.1) Then DESData.SellPrice.FontColor = Color.YellowGreen : Exit For
                                            If Ar_TradeReg(I + 1, 10) > 0 Then DESData.SellPrice.FontColor = Color.Yellow : Exit For
                                            DESData.SellPrice.FontColor = Color.Red : Exit For
                                        End If

                                    End If
                                End If
                            Next
                        End If

                        '[CHECK LATEST STAR DISTANCE]
                        If irealDESID = Current.StarID Then

                            '[BODY CHECK IS DES]
                            If Current.BodyID = Ar_DBRegMarkets(iRealDES, 5) And Not Current.BodyID = 0 Then
                                ' A body id of 0 never counts as a match, so the live distance is
                                ' used only when both sit on the same real body. Otherwise market
                                ' column 9 is shown in ls, or the ly distance to the market's star
                                ' from column 3.
                                DES_Distance()
                            Else
                                DESData.Distance.Content = Format(Ar_DBRegMarkets(iRealDES, 9), "#,###,##0") & (" " & CL_ls)
                            End If

                        ElseIf Not Current.StarID = 0 Then
                            DESData.Distance.Content = Ar_StarDistance(Ar_DBRegMarkets(iRealDES, 3)) & " " & CL_ly
                        Else
                            DESData.Distance.Content = CL_Unknown
                        End If

                        ' The station path sends and returns here, skipping the final send at the
                        ' end of the method.
                        SendDESDataToHUD()
                        Exit Sub

                    ElseIf ShipDestination.Mode.Mission Then

                        '[FLAG AS COLONIZATION RUN - dont display targetstar infos or trade]
                        If ShipDestination.Destination.MissionID > 0 AndAlso Ar_Missions(ShipDestination.Destination.MissionID - 1, 1) > 0 Then

                            ' MissionID is 1-based while Ar_Missions rows start at 0, hence the
                            ' minus one. The first row whose column 1 equals the selected
                            ' mission's column 1 supplies the star (column 5), the location
                            ' (column 6) and the ly distance, and the loop then stops.
                            For I As Integer = 0 To (AzMissions - 1)
                                If Ar_Missions(I, 1) = Ar_Missions(ShipDestination.Destination.MissionID - 1, 1) Then
                                    DESData.StarSystem.Content = Ar_DBStars(Ar_Missions(I, 5), 2)
                                    DESData.Distance.Content = Ar_StarDistance(Ar_Missions(I, 5)) & " " & CL_ly

                                    ' An empty location in column 6 adds CL_StarSystem after the
                                    ' star name. Otherwise the location line shows the name with
                                    ' ampersands undoubled.
                                    If Ar_Missions(I, 6) = "" Then DESData.StarSystem.Content += " " & CL_StarSystem Else DESData.Location.Content = Replace(Ar_Missions(I, 6), "&&", "&")

                                    If Ar_DBStars(Ar_Missions(I, 5), 14) = "" Then
                                        DESData.Allegiance.Content = CL_Unknown & " " & CL_Space
                                    Else
                                        DESData.Allegiance.Content = CheckLang(Ar_DBStars(Ar_Missions(I, 5), 14)) & " " & CL_Space
                                    End If

                                    ' A mission type containing SCAN clears the economy. Any other
                                    ' type shows the market economy only when a station id is set.
                                    If Ar_Missions(I, 2).ToString.Contains("SCAN") Then
                                        DESData.Economy.Content = ""
                                        Exit For

                                    Else
                                        If Not iRealDES = 0 Then

                                            '[DISPLAY ECONOMY AT MARKET]
                                            If Not Ar_DBRegMarkets(iRealDES, 7) = 0 Then
                                                If Not Ar_DBRegMarkets(iRealDES, 8) = 0 Then
                                                    DESData.Economy.Content = Ar_DBEconomy(Ar_DBRegMarkets(iRealDES, 7), 2) & "/" & Ar_DBEconomy(Ar_DBRegMarkets(iRealDES, 8), 2)
                                                Else
                                                    DESData.Economy.Content = Ar_DBEconomy(Ar_DBRegMarkets(iRealDES, 7), 2)
                                                End If
                                                DESData.Economy.FontColor = Color.Cyan
                                            Else
                                                DESData.Economy.Content = CL_No & " " & CL_Eco
                                                DESData.Economy.FontColor = Color.Red
                                            End If
                                        End If
                                        Exit For
                                    End If
                                End If
                            Next
                        End If

                    Else

                        '[SYSTEM]
                        DESData.StarSystem.Content = Ar_DBStars(irealDESID, 2) & " " & CL_StarSystem
                        ' Star-only destinations show name and distance with GetStarDistance, and
                        ' the faction from star column 9.
                        DESData.Distance.Content = GetStarDistance(Current.StarID, irealDESID) & " " & CL_ly
                        DESData.Faction.Content = Replace(Ar_DBStars(irealDESID, 9), "&&", "&")

                        '[ALLEGIANCE]
                        If Ar_DBStars(irealDESID, 14) = "" Then
                            DESData.Allegiance.Content = CL_Unknown & " " & CL_Space
                        Else
                            DESData.Allegiance.Content = CheckLang(Ar_DBStars(irealDESID, 14)) & " " & CL_Space
                        End If

                        '[EXPLORATION]
                        If ShipDestination.Mode.Exploration And Player.ExplorationActive And Not Saving Then
                            '[DATABASE CHECK]
                            If IsNothing(Ar_Exploration) Then Ar_Exploration = Get_ExplorationData(Player.ExplorationName)

                            '[FORCES DB UPDATE TO AVOID A MYSTERIOUS HALT OCCURING PROBABLY CAUSED BY CONCURRENT DB OPERATION]
                            If Not Ar_Exploration(1, 1).ToString = Player.ExplorationName Then Ar_Exploration = Get_ExplorationData(Player.ExplorationName)

                            ' The last row of Ar_Exploration holds in column 17 the index of the
                            ' current target in Ar_FlightPlan. A value of -1 or one beyond the end
                            ' is clamped to the last index.
                            Dim iDesID As Integer = Ar_Exploration(UBound(Ar_Exploration, 1), 17)
                            If iDesID = -1 Or iDesID > Ar_FlightPlan.Count - 1 Then iDesID = Ar_FlightPlan.Count - 1

                            Dim FirstDes As Double = Ar_FlightPlan(0)      'This is our starsystem
                            Dim LastDes As Double = Ar_FlightPlan(Ar_FlightPlan.Count - 1) 'This is our last dest

                            '[VARIABLES]
                            Dim RemainingDistance As Decimal = 0
                            Dim TotalDistance As Decimal = 0
                            Dim DirectDistance As Decimal = 0
                            Dim SystemDistance As Decimal
                            Dim ProgressDistance As Double = 0
                            Dim CurrentSystemDistance As Double = 0
                            Dim TraveledDistance As Double = 0

                            ' With iDesID 0 no distances are computed, so the panel shows "0/n",
                            ' "0%" and zero figures.
                            If iDesID > 0 Then

                                ' DirectDistance is from the current star to the target.
                                ' SystemDistance is the hop from the previous plan entry to the
                                ' target, and their difference is the part of the hop already
                                ' flown.
                                DirectDistance = GetStarDistance(Current.StarID, Ar_FlightPlan(iDesID))
                                SystemDistance = GetStarDistance(Ar_FlightPlan(iDesID - 1), Ar_FlightPlan(iDesID))

                                '[CALCULATE DISTANCES]
                                For I As Integer = 0 To (Ar_FlightPlan.Count - 1)
                                    '[TOTAL DISTANCE]
                                    TotalDistance += Ar_ExploreStages(I)
                                    '[TRAVELED DISTANCE]
                                    If I < iDesID Then TraveledDistance += Ar_ExploreStages(I)
                                    '[PARTIAL DISTANCE]
                                    If I = iDesID Then RemainingDistance += SystemDistance - DirectDistance
                                    '[REMAINING DISTANCE]
                                    If I > iDesID Then RemainingDistance += Ar_ExploreStages(I)
                                Next
                                '[PERCENT TOTAL DISTANCE]
                                If TotalDistance = 0 Then ProgressDistance = 100 Else ProgressDistance = Math.Round(TraveledDistance / TotalDistance * 100, 2)
                                '[PERCENT TO NEXT DISTANCE]
                                If SystemDistance = 0 Then CurrentSystemDistance = 100 Else CurrentSystemDistance = Math.Round((SystemDistance - DirectDistance) / SystemDistance * 100, 2)

                            End If

                            '[DISPLAY CURRENT STATUS IN DISTANCE]
                            DESData.BuyPrice.Content = iDesID & "/" & Ar_FlightPlan.Count - 1
                            ' Worked example: 4 plan entries, stages 0, 10, 20 and 30, iDesID 2,
                            ' hop 20, direct 5. Total is 60 and traveled is 10, so progress is
                            ' 16.67%, and the hop is 75% done. This shows "2/3", "75%" and "10 /
                            ' 60 ly [16.67%]". A zero total or hop shows 100%.
                            DESData.SellPrice.Content = CurrentSystemDistance & "%"
                            DESData.Faction.Content = Format(TraveledDistance, "#,##0") & " / " & Format(TotalDistance, "#,##0") & " " & CL_ly & " [" & ProgressDistance & "%]"

                        End If

                    End If

                End If

            ElseIf ShipDestination.Mode.Manual Then
                ' Without any destination star, manual mode says none is selected and the other
                ' modes say there is no destination.
                DESData.StarSystem.Content = CL_NoDESSelected
            Else
                DESData.StarSystem.Content = CL_NoDES
            End If

            '[DISPLAY INFO]
            SendDESDataToHUD()

        End If
    End Sub
    ''' <summary>
    ''' Red is the default. HIGH turns the colour lime and MEDIUM turns it yellow, tested in that
    ''' order, so text containing both ends yellow. The displayed text comes from
    ''' GetRealSecurityState.
    ''' </summary>
    Public Sub POS_Security()

        '[SET FONT COLOR]
        POSData.Security.FontColor = Color.Red
        ' Contains is case-sensitive, so only upper-case security text changes the colour.
        If Current.SystemSecurity.Contains("HIGH") Then POSData.Security.FontColor = Color.Lime
        If Current.SystemSecurity.Contains("MEDIUM") Then POSData.Security.FontColor = Color.Yellow
        POSData.Security.Content = GetRealSecurityState(Current.SystemSecurity, True)

    End Sub
    ''' <summary>
    ''' CurrentPosDistance is in kilometres, and the value 99999 is skipped so Distance keeps its
    ''' initial value. For example, 0.4567 shows "457 M", 3.14159 shows "3.14 KM", 42.37 shows "42.4
    ''' KM" and 1234.5 shows "1,235 KM".
    ''' </summary>
    Public Sub POS_Distance()
        '[DISPLAY LOCATION]
        '[DISPLAY UNIVERSAL LOCATIONS]
        If Not CurrentPosDistance = 99999 Then
            ' Under 1 km the value is scaled by 1000 and shown in metres with no decimals.
            If CurrentPosDistance < 1 Then
                POSData.Distance.Content = Format(CurrentPosDistance * 1000, "#,##0") & " M"
            ElseIf CurrentPosDistance < 10 Then
                POSData.Distance.Content = Format(CurrentPosDistance, "#,##0.00") & " KM"
            ElseIf CurrentPosDistance < 100 Then
                POSData.Distance.Content = Format(CurrentPosDistance, "#,##0.0") & " KM"
            Else
                POSData.Distance.Content = Format(CurrentPosDistance, "#,##0") & " KM"
            End If
        End If
    End Sub
    ''' <summary>
    ''' Security of the destination star from star column 12. The game target takes precedence, as
    ''' in DES_Data_Update. With neither id set the text stays empty and shows CL_Unknown in gray.
    ''' </summary>
    Public Sub DES_Security()
        Dim iDesSecure As String = ""

        '[SECURITY]
        If GameDES_StarID = 0 Then
            If ShipDestination.Destination.StarID > 0 Then
                iDesSecure = Ar_DBStars(ShipDestination.Destination.StarID, 12)
            End If
        Else
            iDesSecure = Ar_DBStars(GameDES_StarID, 12)
        End If
        ' Strips the suffix, so "HIGH SECURITY" becomes "HIGH" before mapping and colour tests.
        If iDesSecure.Contains(" SECURITY") Then iDesSecure = Replace(iDesSecure, " SECURITY", "")

        DESData.Security.Content = GetRealSecurityState(iDesSecure, True)

        '[CHECK IF DES IS VALID]
        If iDesSecure = "" Then DESData.Security.Content = CL_Unknown

        '[SET FONT COLOR]
        DESData.Security.FontColor = Color.Gray
        ' Gray is the fallback. HIGH gives lime, MEDIUM yellow and LOW red, checked in that order,
        ' so later matches win.
        If iDesSecure.Contains("HIGH") Then DESData.Security.FontColor = Color.Lime
        If iDesSecure.Contains("MEDIUM") Then DESData.Security.FontColor = Color.Yellow
        If iDesSecure.Contains("LOW") Then DESData.Security.FontColor = Color.Red
    End Sub
    ''' <summary>
    ''' Same kilometre-to-text rules as POS_Distance, applied to CurrentDesDistance. The value 99999
    ''' is skipped.
    ''' </summary>
    Public Sub DES_Distance()
        If Not CurrentDesDistance = 99999 Then
            ' Any exception while formatting leaves the distance as CL_Unknown instead of stopping
            ' the update.
            Try

                If CurrentDesDistance < 1 Then
                    DESData.Distance.Content = Format(CurrentDesDistance * 1000, "#,##0") & " M"
                ElseIf CurrentDesDistance < 10 Then
                    DESData.Distance.Content = Format(CurrentDesDistance, "#,##0.00") & " KM"
                ElseIf CurrentDesDistance < 100 Then
                    DESData.Distance.Content = Format(CurrentDesDistance, "#,##0.0") & " KM"
                Else
                    DESData.Distance.Content = Format(CurrentDesDistance, "#,##0") & " KM"
                End If

            Catch ex As Exception
                DESData.Distance.Content = CL_Unknown
            End Try
        End If
    End Sub
    ''' <summary>
    ''' Fuel is shown as a rounded percentage of the maximum. For example, 12.4 of 20 gives "62%".
    ''' </summary>
    Public Sub DES_FuelAt()
        DESData.FuelAt.Content = CL_FuelAt & " " & Format(CurrentShip.CurrentFuelCapacity / CurrentShip.MaxFuelCapacity * 100, "##0") & "%"

        '[SET COLOR]
        If CurrentShip.CurrentFuelCapacity / CurrentShip.MaxFuelCapacity > 0.3 Then
            ' Above 30% is lime and above 15% is orange-red. Exactly 15% or less is red, so 3 of
            ' 20 shows red.
            DESData.FuelAt.FontColor = Color.Lime
        ElseIf CurrentShip.CurrentFuelCapacity / CurrentShip.MaxFuelCapacity > 0.15 Then
            DESData.FuelAt.FontColor = Color.OrangeRed
        Else
            DESData.FuelAt.FontColor = Color.Red
        End If
    End Sub
    ''' <summary>
    ''' Refreshes Ar_TradeReg prices for the leg at RegIndex. Column 2 is the row's market and
    ''' column 7 its good. Column 8 gets the buy price of that good at that market, and column 6
    ''' gets the sell price of the previous row's good at this row's market. That is why the display
    ''' reads a leg's sell price from the next row.
    ''' </summary>
    Public Sub Route_Price_check(ByVal RegIndex As Long)

        '[IF ENTERING LOOP: SAVE SECOND ITEM DATA]
        Dim BuyPrice As Object
        Dim SellPrice As Object
        Dim BuyPrice2 As Object
        Dim SellPrice2 As Object

        ' With two rows both legs are refreshed whichever row asked. The two branches write the
        ' same four cells, only in a different order.
        If AzTradeReg = 2 Then

            '[GET PRICES]
            If RegIndex = 1 Then

                ' RegIndex 1: row 2's good is bought at row 2 and sold at row 1, and row 1's good
                ' is bought at row 1 and sold at row 2.
                BuyPrice = ArData_Buy(Ar_TradeReg(2, 7), Ar_TradeReg(2, 2))

                SellPrice = ArData_Sell(Ar_TradeReg(2, 7), Ar_TradeReg(1, 2))

                BuyPrice2 = ArData_Buy(Ar_TradeReg(1, 7), Ar_TradeReg(1, 2))

                SellPrice2 = ArData_Sell(Ar_TradeReg(1, 7), Ar_TradeReg(2, 2))

                '[SAVE PRICE IN TRADEREG]
                '[ITEM A]
                Ar_TradeReg(2, 8) = BuyPrice
                Ar_TradeReg(1, 6) = SellPrice

                '[ITEM B]
                Ar_TradeReg(2, 6) = SellPrice2
                Ar_TradeReg(1, 8) = BuyPrice2

            Else

                ' RegIndex 2: the same four cells are filled as in the other branch.
                BuyPrice = ArData_Buy(Ar_TradeReg(1, 7), Ar_TradeReg(1, 2))

                SellPrice = ArData_Sell(Ar_TradeReg(1, 7), Ar_TradeReg(2, 2))

                BuyPrice2 = ArData_Buy(Ar_TradeReg(2, 7), Ar_TradeReg(2, 2))

                SellPrice2 = ArData_Sell(Ar_TradeReg(2, 7), Ar_TradeReg(1, 2))

                '[SAVE PRICE IN TRADEREG]
                '[ITEM A]
                Ar_TradeReg(1, 8) = BuyPrice
                Ar_TradeReg(2, 6) = SellPrice

                '[ITEM B]
                Ar_TradeReg(1, 6) = SellPrice2
                Ar_TradeReg(2, 8) = BuyPrice2

            End If

            ' Column 11 of the other row is reset to 0, which makes that row match again in the
            ' position panel's loop.
            If RegIndex = 1 Then Ar_TradeReg(2, 11) = 0 Else Ar_TradeReg(1, 11) = 0
        Else
            ' Without SetLoop, registers of more than two rows are left unchanged. With it, the
            ' buy price of RegIndex is refreshed, then the following legs, and calling with
            ' RegIndex 1 also resets the last row's column 11.
            If SetLoop Then

                ' The buy price of the requested row is refreshed first, on every SetLoop call.
                BuyPrice = ArData_Buy(Ar_TradeReg(RegIndex, 7), Ar_TradeReg(RegIndex, 2))

                Ar_TradeReg(RegIndex, 8) = BuyPrice

                If RegIndex = AzTradeReg Then
                    ' On the last row the route wraps: this good's sell price goes to row 1, then
                    ' row 1 is re-priced for the leg to row 2, and column 11 is cleared for every
                    ' row except the last.
                    SellPrice = ArData_Sell(Ar_TradeReg(RegIndex, 7), Ar_TradeReg(1, 2))
                    BuyPrice2 = ArData_Buy(Ar_TradeReg(1, 7), Ar_TradeReg(1, 2))
                    SellPrice2 = ArData_Sell(Ar_TradeReg(1, 7), Ar_TradeReg(2, 2))

                    Ar_TradeReg(1, 6) = SellPrice
                    Ar_TradeReg(1, 8) = BuyPrice2
                    Ar_TradeReg(2, 6) = SellPrice2

                    ' Clears column 11 from row 1 to the row before the last.
                    For M As Long = 1 To AzTradeReg - 1
                        Ar_TradeReg(M, 11) = 0
                    Next
                End If

                If RegIndex + 1 = AzTradeReg Then

                    ' On the next-to-last row the last row is priced, and its good's sell price is
                    ' written to row 1 to close the loop.
                    SellPrice = ArData_Sell(Ar_TradeReg(RegIndex, 7), Ar_TradeReg(RegIndex + 1, 2))
                    BuyPrice2 = ArData_Buy(Ar_TradeReg(RegIndex + 1, 7), Ar_TradeReg(RegIndex + 1, 2))
                    SellPrice2 = ArData_Sell(Ar_TradeReg(RegIndex + 1, 7), Ar_TradeReg(1, 2))

                    Ar_TradeReg(RegIndex + 1, 6) = SellPrice
                    Ar_TradeReg(RegIndex + 1, 8) = BuyPrice2
                    Ar_TradeReg(1, 6) = SellPrice2

                End If

                If RegIndex + 2 <= AzTradeReg Then

                    ' With at least two rows ahead, the next row and the one after are priced. For
                    ' example, with 4 rows and RegIndex 2, this writes row 3 columns 6 and 8 and
                    ' row 4 column 6.
                    SellPrice = ArData_Sell(Ar_TradeReg(RegIndex, 7), Ar_TradeReg(RegIndex + 1, 2))
                    BuyPrice2 = ArData_Buy(Ar_TradeReg(RegIndex + 1, 7), Ar_TradeReg(RegIndex + 1, 2))
                    SellPrice2 = ArData_Sell(Ar_TradeReg(RegIndex + 1, 7), Ar_TradeReg(RegIndex + 2, 2))

                    Ar_TradeReg(RegIndex + 1, 6) = SellPrice
                    Ar_TradeReg(RegIndex + 1, 8) = BuyPrice2
                    Ar_TradeReg(RegIndex + 2, 6) = SellPrice2

                End If

                'RESET PRICE
                If RegIndex = 1 Then Ar_TradeReg(AzTradeReg, 11) = 0
            End If
        End If
    End Sub

    ''' <summary>
    ''' The state label and note icon are set before the layout refresh. HUD_Size 0 selects medium,
    ''' -1 small, and any other value, including 1, the large update.
    ''' </summary>
    Public Sub SendPOSDataToHUD()

        '[CHOOSE NEW HUD VERSION]
        If ClassicUI Then

            Panel_Classic.POS_State.Text = POSData.ShipState
            Panel_Classic.POS_Note.Visible = POSData.NoteAvailable

            ' The same size mapping is used for both panel types.
            If HUD_Size = 0 Then
                Panel_Classic.Update_POSDisplayMedium()
            ElseIf HUD_Size = -1 Then
                Panel_Classic.Update_POSDisplaySmall()
            Else
                Panel_Classic.Update_POSDisplayLarge()
            End If

        Else

            Panel_MainUI.DISP_POS_State.Text = POSData.ShipState
            Panel_MainUI.POS_Note.Visible = POSData.NoteAvailable

            If HUD_Size = 0 Then
                Panel_MainUI.Update_POSDisplayMedium()
            ElseIf HUD_Size = -1 Then
                Panel_MainUI.Update_POSDisplaySmall()
            Else
                Panel_MainUI.Update_POSDisplayLarge()
            End If

        End If

    End Sub
    ''' <summary>
    ''' Mirrors SendPOSDataToHUD for the destination panel. The mode text goes on the destination
    ''' mode button, and the same HUD_Size mapping picks the layout.
    ''' </summary>
    Public Sub SendDESDataToHUD()

        If ClassicUI Then

            Panel_Classic.BTN_ShipDestination_Mode.Text = DESData.Mode
            Panel_Classic.DES_Note.Visible = DESData.NoteAvailable

            If HUD_Size = 0 Then
                Panel_Classic.Update_DESDisplayMedium()
            ElseIf HUD_Size = -1 Then
                Panel_Classic.Update_DESDisplaySmall()
            Else
                Panel_Classic.Update_DESDisplayLarge()
            End If

        Else

            Panel_MainUI.BTN_ShipDestination_Mode.Text = DESData.Mode
            Panel_MainUI.DES_Note.Visible = DESData.NoteAvailable

            If HUD_Size = 0 Then
                Panel_MainUI.Update_DESDisplayMedium()
            ElseIf HUD_Size = -1 Then
                Panel_MainUI.Update_DESDisplaySmall()
            Else
                Panel_MainUI.Update_DESDisplayLarge()
            End If

        End If

    End Sub


End Module
