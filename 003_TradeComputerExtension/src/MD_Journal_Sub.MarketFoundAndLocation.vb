' Handles two journal events, a market being found and a location being reported, by refreshing
' the panels that depend on the star system and then steering the ship destination. Both routines
' share a guarded block that runs only when Current.StarID differs from Current.LastStarID and
' VELRELIN_start is off. That block recalculates bubbles, summaries, waypoints and the navigation
' tables, then clears a destination already reached. Each routine then copies StarID and BodyID
' into the Last fields, so a later event in the same system skips the block. The market routine
' goes on to advance a trade route held in Ar_TradeReg, while the location routine updates visit
' counts, the logbook and the stored location record.
Imports Newtonsoft.Json
Imports System.Windows.Forms.DataVisualization.Charting
Imports System.Data.SQLite

Partial Module MD_Journal_Sub


#Region "MarketFound"

    ''' <summary>
    ''' Recomputes trade discounts and profits on every call, then picks one of three branches by
    ''' RouteFinderManager state. An active route advances to the next stop. Guidance with a
    ''' matching stop switches the route on. With neither, a trade destination is set only when none
    ''' exists.
    ''' </summary>
    Sub SubEvent_Marketfound()
        Dim A As Long

        ' The full refresh runs only when the star system has changed since the last event, and
        ' never while VELRELIN_start is set. Docking again in the same system skips straight to the
        ' trade-route handling below.
        If (Current.LastStarID <> Current.StarID) And VELRELIN_start = False Then
            Debug_Eventlog("Full position update required")

#Region "Star system bubbles update"
            L0_Calc_StarSystem_Bubble()
            L0_Calc_Region_Bubble()
            Debug_Eventlog("Star system bubbles updated")
#End Region

#Region "Summaries updated"
            If PanelState.Waypoints_Loaded = True Then
                Panel_Waypoints.Filter_Bookmarks()
                Panel_Waypoints.Show_Bookmarks()
                Debug_Eventlog("Bookmarks updated")
            End If

            If NewSummaryPanel = True Then
                Panel_Sum2.UpdateSummaryData()
            Else
                Panel_Summary.UpdateSummaryData()
            End If
            Debug_Eventlog("Summaries updated")
#End Region

#Region "Waypoints update"
            Panel_Waypoints.Show_Waypoints()
            Debug_Eventlog("Waypoints updated")
#End Region

#Region "Summary fade-in"
            ' The SummaryOpenDelay timer restarts only when the summary panel is visible, while
            ' ChkEliteProcess and ED_Activate run whenever the three outer conditions hold.
            If Fade_Summary = True And VELRELIN_start = False And Main_Hide = False Then
                If Panel_Summary.Visible = True Then
                    Close_Summary_cancel = False
                    SummaryOpenDelay.Start()
                End If

                ChkEliteProcess()
                ED_Activate()
            End If
#End Region

            ' The selection is reset before the table is rebuilt so a row from the previous system
            ' is not kept; it is set again only if the current star appears in the filtered list.
            SS_RowID = 0
            SS_StarID = 0
            Panel_Navigation.Create_Nav_StarSystemTable()
            Debug_Eventlog("Navigation panel updated")

#Region "Navigation Update"
            If Panel_Navigation.Visible = True Then

                If Nav_StarSystems = True Then
                    Panel_Navigation.StarSystemFilterchanged = True
                    Panel_Navigation.Filter_StarSystems()
                    ' Ar_FTRStarSystems is scanned from index 0, but SS_RowID is stored one-based:
                    ' a match at index 4 gives SS_RowID 5. If the star is not in the filtered
                    ' list, both values stay 0.
                    For A = 0 To AzFTRStarSystems - 1
                        If Current.StarID = Ar_FTRStarSystems(A, 1) Then
                            SS_RowID = A + 1
                            SS_StarID = Current.StarID
                            Exit For
                        End If
                    Next
                    Panel_Navigation.Show_StarSystems()
                End If

                If Nav_Markets = True Then
                    MD_RowID = 0
                    MDD_Market_ID = 0
                    Panel_Navigation.Filter_Markets()
                    Panel_Navigation.Show_Markets()
                End If

                If Nav_Locations = True Then
                    SL_RowID = 0
                    Panel_Navigation.Filter_Locations()
                    Panel_Navigation.Show_Locations()
                End If
            End If
#End Region

            ' Arrival is judged at system level here, so any market in the destination system
            ' clears it unless exploration is active.
            If ShipDestination.Destination.StarID = Current.StarID And Player.ExplorationActive = False Then

                Debug_Eventlog("Star system reached")
                ShipDestination.Clear_Destination()
                DES_Data_Update()
                SendDestinationToFile()
            End If
        End If

        ' Runs on every call, whether or not the system-change refresh above ran.
        L1_Calc_TradeStation_Discounts()
        L1_Calc_TradeStation_Profits()
        ' Recording the IDs after the refresh makes the next event in this system skip the block
        ' above.
        Current.LastStarID = Current.StarID
        Current.LastBodyID = Current.BodyID

#Region "Destination Set & HUD"
        If Current.MarketPresent = True And RouteFinderManager.Enabled = True Then
            POS_Loc_Mode = False
            Debug_Eventlog("Trade route active")

            ' Ar_TradeReg is read one-based, comparing column 3 with the star ID and column 2 with
            ' the market ID. Only rows whose column 11 is still 0 can match, and the preceding row
            ' then gets column 11 set to 1; for the first stop A is 1, so row 0 is the one marked.
            For A = 1 To AzTradeReg
                If Current.StarID = Ar_TradeReg(A, 3) And Current.MarketID = Ar_TradeReg(A, 2) And Ar_TradeReg(A, 11) = 0 Then
                    If A > 0 Then
                        Ar_TradeReg(A - 1, 11) = 1
                    End If

                    L1_Calc_TradeStation_Profits()
                    ' Without SetLoop, reaching the last stop ends the loop without setting a new
                    ' destination. A then equals AzTradeReg, so the no-match block below is
                    ' skipped.
                    If SetLoop = False And A = AzTradeReg Then
                        Exit For
                    End If
                    ShipDestination.Mode.Trade = True
                    ' The next destination is the following row, wrapping to row 1 after the last.
                    ' With 3 stops and SetLoop on, arriving at stop 2 targets stop 3 and arriving
                    ' at stop 3 targets stop 1.
                    If A + 1 > AzTradeReg Then
                        ShipDestination.Destination.StarID = Ar_TradeReg(1, 3)
                        ShipDestination.Destination.StationID = Ar_TradeReg(1, 2)
                    Else
                        ShipDestination.Destination.StarID = Ar_TradeReg(A + 1, 3)
                        ShipDestination.Destination.StationID = Ar_TradeReg(A + 1, 2)
                    End If
                    Debug_Eventlog("Trade route destination set")

                    If PanelState.TradeOverview_Loaded = True Then
                        If Panel_Trade_Overview.Visible = True Then
                            Panel_Trade_Overview.Update_Panel()
                        End If
                    End If

                    Count_Station_visits(Current.MarketID, "Market")
                    ' Copies column 2 of the Ar_DBStars row indexed by the new destination's star
                    ' ID to the clipboard.
                    Set_Clipboard(Ar_DBStars(ShipDestination.Destination.StarID, 2), "Market found/on route")
                    Exit For
                End If
            Next

            ' Runs whether or not a stop matched, so the destination display and file are
            ' rewritten after every market event while the route is on.
            DES_Data_Update()
            SendDestinationToFile()

            ' A exceeds AzTradeReg only when the loop finished without Exit For, meaning no stop
            ' matched; with 3 stops A ends at 4. An empty register (AzTradeReg 0) leaves A at 1,
            ' which also exceeds 0.
            If A > AzTradeReg Then
                L1_Calc_TradeStation_Profits()

                If PanelState.TradeOverview_Loaded = True Then
                    If Panel_Trade_Overview.Visible = True Then
                        Panel_Trade_Overview.Update_Panel()
                    End If
                End If

            End If

        Else
            ' Guidance waits for the ship to reach any market on the route. Column 11 is not
            ' checked here, so any listed stop starts the route, and AzTradeReg > 0 keeps an empty
            ' register out of this branch.
            If Current.MarketPresent = True And RouteFinderManager.Enabled = False And RouteFinderManager.Guidance = True And AzTradeReg > 0 Then

                POS_Loc_Mode = False
                Debug_Eventlog("Trade route destination not reached")

                For A = 1 To AzTradeReg
                    If Current.StarID = Ar_TradeReg(A, 3) And Current.MarketID = Ar_TradeReg(A, 2) Then
                        ' A match switches guidance to an active route, so the next market event
                        ' takes the first branch.
                        RouteFinderManager.Enabled = True
                        RouteFinderManager.Guidance = False
                        If ClassicUI = True Then
                            Panel_Classic.TXT_Route.Text = CheckLang("ROUTE ACTIVE")
                            Panel_Classic.TXT_Route.Visible = True
                        Else
                            Panel_MainUI.BTN_Locked.Text = CheckLang("ROUTE ACTIVE")
                            Panel_MainUI.BTN_Locked.Visible = True
                        End If
                        ShipDestination.Mode.Trade = True

                        ' Same wrap-around as the active branch: the row after the matched one, or
                        ' row 1 after the last.
                        If A + 1 > AzTradeReg Then
                            ShipDestination.Destination.StarID = Ar_TradeReg(1, 3)
                            ShipDestination.Destination.StationID = Ar_TradeReg(1, 2)
                        Else
                            ShipDestination.Destination.StarID = Ar_TradeReg(A + 1, 3)
                            ShipDestination.Destination.StationID = Ar_TradeReg(A + 1, 2)
                        End If
                        Debug_Eventlog("Trade route destination set")
                        L1_Calc_TradeStation_Profits()

                        If PanelState.TradeOverview_Loaded = True Then
                            If Panel_Trade_Overview.Visible = True Then
                                Panel_Trade_Overview.Update_Panel()
                            End If
                        End If

                        Count_Station_visits(Current.MarketID, "Market")
                        Set_Clipboard(Ar_DBStars(ShipDestination.Destination.StarID, 2), "Market found/pre-route")
                        Exit For
                    End If
                Next

                ' Runs even when no stop matched, rewriting the unchanged destination.
                DES_Data_Update()
                SendDestinationToFile()
            Else
                ' With no route and no guidance, a trade destination is chosen only when
                ' destination handling is on, exploration is off and no destination star is set
                ' (StarID 0), so an existing destination is kept. Visits are counted in either
                ' case.
                If Current.MarketPresent = True And RouteFinderManager.Guidance = False And RouteFinderManager.Enabled = False Then

                    POS_Loc_Mode = False

                    If ShipDestination.Enabled = True And Player.ExplorationActive = False And ShipDestination.Destination.StarID = 0 Then
                        Debug_Eventlog("No Trade route active")
                        ShipDestination.Mode.Trade = True
                        ShipDestination.Set_Destination_Trade()
                    End If

                    Count_Station_visits(Current.MarketID, "Market")
                End If
            End If
        End If
#End Region

    End Sub

#End Region

#Region "Location"

    ''' <summary>
    ''' Shares the system-change refresh with SubEvent_Marketfound, then maintains the visit count,
    ''' logbook and stored location record, and may adopt a matching manual destination as the
    ''' current stored location.
    ''' </summary>
    Sub SubEvent_Location()
        Dim A As Long

        If (Current.LastStarID <> Current.StarID) And VELRELIN_start = False Then
            ' Distances from the current star are recomputed only in this routine; the market
            ' routine does not call it.
            L0_Calc_Distance_between_Stars(Current.StarID)

#Region "Star system bubbles update"
            L0_Calc_StarSystem_Bubble()
            L0_Calc_Region_Bubble()
#End Region

#Region "Summaries updated"
            If PanelState.Waypoints_Loaded = True Then
                Panel_Waypoints.Filter_Bookmarks()
                Panel_Waypoints.Show_Bookmarks()
            End If

            If NewSummaryPanel = True Then
                Panel_Sum2.UpdateSummaryData()
            Else
                Panel_Summary.UpdateSummaryData()
            End If
#End Region

#Region "Waypoints update"
            Panel_Waypoints.Show_Waypoints()
#End Region

#Region "Summary fade-in"
            If Fade_Summary = True And VELRELIN_start = False And Main_Hide = False Then
                If Panel_Summary.Visible = True Then
                    Close_Summary_cancel = False
                    SummaryOpenDelay.Start()
                End If

                ChkEliteProcess()
                ED_Activate()
            End If
#End Region

            SS_RowID = 0
            SS_StarID = 0
            Panel_Navigation.Create_Nav_StarSystemTable()

#Region "Navigation Update"
            If Panel_Navigation.Visible = True Then
                If Nav_StarSystems = True Then
                    Panel_Navigation.StarSystemFilterchanged = True
                    Panel_Navigation.Filter_StarSystems()
                    For A = 0 To AzFTRStarSystems - 1
                        If Current.StarID = Ar_FTRStarSystems(A, 1) Then
                            SS_RowID = A + 1
                            SS_StarID = Current.StarID
                            Exit For
                        End If
                    Next
                    Panel_Navigation.Show_StarSystems()
                End If

                If Nav_Markets = True Then
                    MD_RowID = 0
                    MDD_Market_ID = 0
                    Panel_Navigation.Filter_Markets()
                    Panel_Navigation.Show_Markets()
                End If

                If Nav_Locations = True Then
                    SL_RowID = 0
                    Panel_Navigation.Filter_Locations()
                    Panel_Navigation.Show_Locations()
                End If
            End If
#End Region

            ' Arrival here also needs the body: the star must match and either the location name
            ' equals Current.BodyName or the body IDs match. Only the clear happens here, and the
            ' destination display and file are refreshed at the end of the routine.
            If ShipDestination.Destination.StarID = Current.StarID And Player.ExplorationActive = False And (ShipDestination.Destination.LocationName = Current.BodyName Or ShipDestination.Destination.LocationBodyID = Current.BodyID) = True Then
                ShipDestination.Clear_Destination()
            End If
        End If

        Current.LastStarID = Current.StarID
        Current.LastBodyID = Current.BodyID

#Region "Location Storage"
        ' A zero Visits means no count has been taken for this location yet, so the count is read
        ' from Station_Visits after Count_Station_visits runs.
        If Current.Visits = 0 Then
            Count_Station_visits(Current.StoredID, "Location")
            Current.Visits = Station_Visits
        End If

        If AzLogbook > 0 Then
            ' A logbook entry is added only when the location name differs from column 5 of the
            ' last entry, so repeated reports at one location add nothing. Visits is then reloaded
            ' from column 15 of the stored record.
            If Current.Locationname <> Ar_DBLogbook(AzLogbook, 5) Then
                Current.Visits = Ar_DBStore(Current.StoredID, 15)
                Add_Logbook_Entry()
            End If
        End If

        ' Floors the count at 1 so the current visit is recorded even when no earlier count
        ' exists.
        If Current.Visits = 0 Then Current.Visits = 1

        ' LocationData is filled from the stored record, patched and written back by
        ' DB_Locations_ModEntry. The body ID is set only if unset and the visit count always, and
        ' both patches must happen between the fill and the write.
        AddData_LocationData(Current.StoredID)

        If LocationData(5) = 0 Then LocationData(5) = Current.BodyID
        LocationData(15) = Current.Visits
        DB_Locations_ModEntry()
#End Region

        If ShipDestination.Mode.Manual = True And ShipDestination.Destination.LocationID > 0 Then
            ' Star, body ID and location name must all match the manual destination. On a match
            ' the destination's location ID becomes Current.StoredID, and column 3 of its stored
            ' record supplies both the category ID and the index into LocationTypes. This runs
            ' after the record write above, so that write used the previous StoredID.
            If (Current.StarID = ShipDestination.Destination.StarID) = True And Current.BodyID = ShipDestination.Destination.LocationBodyID And (Current.Locationname = ShipDestination.Destination.LocationName) = True Then
                Current.StoredID = ShipDestination.Destination.LocationID
                POS_Loc_Mode = True
                Current.Storedname = UCase(Current.Locationname)
                POS_Loc_Cat = LocationTypes(Ar_DBStore(ShipDestination.Destination.LocationID, 3))
                POS_Loc_CatID = Ar_DBStore(ShipDestination.Destination.LocationID, 3)
                ShipDestination.Clear_Destination()
            End If
        End If

        ' Position, destination and the destination file are refreshed on every call, picking up
        ' any clear or switch made above.
        POS_Data_Update()
        DES_Data_Update()
        SendDestinationToFile()
    End Sub

#End Region

End Module
