' Handles a Docked journal entry held in JEntry. It parses the station, system, faction, economy
' and service fields, copies them into the shared Current state and marks the ship as docked.
' Unless VELRELIN_start is True while FinalLoadJD is False, it then resolves the station through
' Check_Market and derives the market type and the primary and secondary economy IDs. It also
' refreshes market data, connector buttons, logbook, missions, waypoints, panels and ship data.
' Order matters: Check_Market and Create_LocationObjects run before Current.Registered is read,
' and Counter is reused as an array index during market correction.
Partial Module MD_Journal

    Public Sub Event_Docked()


        '================================================================================================
        'Loading station and system information
        '================================================================================================
        If Timestamp >= LastTimeStampProcessed Then
            ' Keeps LastTimeStampProcessed at the newest timestamp seen, so an older entry that is
            ' processed again never moves it backwards.
            LastTimeStampProcessed = Timestamp
        End If

        ' Marketfound is True when no commodities market is detected; if it is still True after
        ' the economy checks, both economy IDs are reset to 0.
        Dim Marketfound As Boolean = False
        ' Set only when an unregistered station's name matches an entry in Ar_Objects, which
        ' triggers the market correction further down.
        Dim MarketCorrection As Boolean = False
        Dim Counter As Integer
        ' Names and types are upper-cased so that later comparisons, such as StationType =
        ' "BERNAL" or matching against Ar_Objects, do not depend on the journal's casing.
        Dim StarSystem As String = UCase(JEntry("StarSystem"))
        Dim SystemAddress As Long = Convert.ToInt64(CStr(JEntry("SystemAddress")))
        Dim StationName As String = UCase(JEntry("StationName"))
        Dim EDMarketID As Long = Convert.ToInt64(CStr(JEntry("MarketID")))
        Dim StationType As String = UCase(JEntry("StationType"))
        Dim jStationEconomies As Object = JEntry("StationEconomies")
        ' Removes the "$economy_" prefix and the trailing ";" from the journal token before
        ' GetRealEconomy translates what remains; the government value below is cleaned the same
        ' way.
        Dim StationEconomy As String = GetRealEconomy(Replace(Replace(JEntry("StationEconomy"), "$economy_", ""), ";", ""))
        Dim StationGovernment As String = GetRealGovernment(Replace(Replace(JEntry("StationGovernment"), "$government_", ""), ";", ""))
        Dim StationAllegiance As String
        Dim StationFaction As String = ""
        Dim FactionState As String = ""
        Dim jLandingPads As Object = JEntry("LandingPads")

        ' Unlike EDMarketID above, this goes through TryCDec with a default of 0, so a missing or
        ' non-numeric MarketID gives 0 here rather than an exception.
        MarketEID = CLng(TryCDec(JEntry("MarketID"), 0))

        Debug_Eventlog("Station type: " & StationType)

        ' StationFaction is first read as an object with Name and FactionState members. If
        ' indexing it throws, the catch reads StationFaction and FactionState as plain top-level
        ' values instead.
        Try
            Dim jStationFaction As Object = JEntry("StationFaction")
            StationFaction = UCase(jStationFaction("Name"))
            FactionState = jStationFaction("FactionState")
        Catch ex As Exception
            StationFaction = UCase(JEntry("StationFaction"))
            FactionState = JEntry("FactionState")
        End Try

        StationAllegiance = UCase(JEntry("StationAllegiance"))

        ' A missing or unparsable distance falls back to 0 light seconds.
        Dim DistToStar As Double = CDbl(TryCDec(JEntry("DistFromStarLS"), CDec(0)))

        Dim jStationServices As Object = JEntry("StationServices")

        Dim ServicesOut As Boolean = False
        Dim ServicesIn As Boolean = False
        Dim ServicesRef As Boolean = False
        Dim ServicesRep As Boolean = False
        Dim ServicesSip As Boolean = False
        Dim ServicesFact As Boolean = False
        Dim ServicesBlma As Boolean = False
        Dim ServicesTech As Boolean = False
        Dim ServicesMats As Boolean = False
        ' Services are detected by substring search on the text of the services object, so each
        ' flag turns on if its keyword appears anywhere in that text.
        If Not IsNothing(jStationServices) Then

            Dim StationServices As String = jStationServices.ToString

            ' Starts as "no market" and flips to False only when "commodities" is listed among the
            ' services.
            Marketfound = True

            If StationServices.Contains("commodities") Then
                Marketfound = False
            End If

            If StationServices.Contains("outfitting") Then
                ServicesOut = True
            End If

            If StationServices.Contains("rearm") Then
                ' The rearm service sets ServicesIn, which is later stored as ServiceRearm.
                ServicesIn = True
            End If

            If StationServices.Contains("refuel") Then
                ServicesRef = True
            End If

            If StationServices.Contains("repair") Then
                ServicesRep = True
            End If

            If StationServices.Contains("shipyard") Then
                ServicesSip = True
            End If

            If StationServices.Contains("facilitator") Then
                ' The facilitator service sets ServicesFact, which is later stored as
                ' ServiceBroker.
                ServicesFact = True
            End If

            If StationServices.Contains("blackmarket") Then
                ServicesBlma = True
            End If

            If StationServices.Contains("techbroker") Then
                ServicesTech = True
            End If

            If StationServices.Contains("materialtrader") Then
                ServicesMats = True
            End If

            Current.Services = True

        Else

            ' With no services object at all, the station is treated as having no commodities
            ' market and Current.Services is False.
            Marketfound = True
            Current.Services = False

        End If

        '================================================================================================
        'Updating Ship and GUI states
        '================================================================================================

        CL_LastShipState = Current.ShipState
        ' The previous ship state is saved before it is overwritten with the docked state.
        Current.ShipState = CL_Docked

        ShipInSupercruise = False
        ' These three update flags are cleared on every dock, so each starts as False for the new
        ' station.
        Commodities_Updated = False
        Outfitting_Updated = False
        Shipyard_Updated = False

        '================================================================================================
        'Server variables transfer
        '================================================================================================

        Current.Locationname = StationName '(Serverpush)
        Current.MarketName = StationName

        Current.StarName = StarSystem '(Serverpush)

        If StationAllegiance = "" Then
            ' An empty station allegiance is replaced by the allegiance already stored for the
            ' current system.
            StationAllegiance = Current.SystemAllegiance
        End If

        Current.StationAllegiance = StationAllegiance
        Current.StationFaction = StationFaction
        Current.StationFactionState = GetRealFactionState(FactionState, False)
        Current.StationGovernment = StationGovernment

        ' Rounded to whole light seconds, for example 512.6 becomes 513. Math.Round's default
        ' rounds halves to even, so 512.5 becomes 512.
        Current.DistanceLS = Math.Round(DistToStar, 0)

        Current.ServiceBlackmarket = ServicesBlma
        Current.ServiceBroker = ServicesFact
        Current.ServiceOutfitting = ServicesOut
        Current.ServiceRearm = ServicesIn
        Current.ServiceRefuel = ServicesRef
        Current.ServiceRepair = ServicesRep
        Current.ServiceShipyard = ServicesSip
        Current.ServiceTechBroker = ServicesTech
        Current.ServiceMatBroker = ServicesMats

        Current.SystemAddress = SystemAddress
        Current.EDMarketID = EDMarketID

        ' The fields above are always stored. The database, UI, logbook and waypoint steps below
        ' are skipped only while VELRELIN_start is True and FinalLoadJD is False.
        If Not (VELRELIN_start = True And FinalLoadJD = False) Then

            '------------------------------------------------------------------------------------------------
            'NOT unidentified station or station not in database
            '------------------------------------------------------------------------------------------------
            Debug_Eventlog("Checking Station")

            ' Check_Market runs first; the MarketTypeID test and the Current.Registered branch
            ' below read state that is set after this call.
            Check_Market()

            '------------------------------------------------------------------------------------------------
            'Market type ID of no marketID exists
            '------------------------------------------------------------------------------------------------
            Debug_Eventlog("Checking station type")

            If Not IsNothing(StationType) Then
                ' The type is looked up only when no MarketTypeID is set yet. The first Ar_DBType
                ' row (counted from 1) whose name, with spaces removed, contains the station type
                ' wins.
                If Current.MarketTypeID = 0 Then
                    For Counter = 1 To AzType
                        Dim checkA As String = Replace(Ar_DBType(Counter, 2), " ", "").ToString
                        Dim checkB As String = Replace(StationType, " ", "")
                        If checkA.Contains(checkB) Then
                            Current.MarketTypeID = Ar_DBType(Counter, 1)

                            Debug_Eventlog("Station type found at ID " & Counter)

                            Exit For
                        End If
                    Next

                    'Manual correction other stations
                    If StationType = "BERNAL" Then Current.MarketTypeID = 19 'Asteroid base
                    ' These exact-name overrides run after the table loop, so they replace any ID
                    ' the loop found. Each type string has its own line, and the last matching
                    ' line decides the value.
                    If StationType = "SURFACESTATION" Then Current.MarketTypeID = 13 'Crater port
                    If StationType = "CRATERPORT" Then Current.MarketTypeID = 13 'Crater port - DO NOT COMBINE WITH ABOVE
                    If StationType = "CRATEROUTPOST" Then Current.MarketTypeID = 14 'Crateroutpost - DO NOT COMBINE WITH ABOVE
                    If StationType = "FLEETCARRIER" Then Current.MarketTypeID = 20 'Fleetcarriers
                    If StationType = "ONFOOTSETTLEMENT" Then
                        If Not IsNothing(jLandingPads) Then
                            Dim Small As Integer = 0
                            Dim Medium As Integer = 0
                            Dim Large As Integer = 0
                            ' Each pad size is read only if its name appears in the pads text; a
                            ' missing size stays 0.
                            If jLandingPads.ToString.Contains("Small") Then Small = jLandingPads("Small")
                            If jLandingPads.ToString.Contains("Medium") Then Medium = jLandingPads("Medium")
                            If jLandingPads.ToString.Contains("Large") Then Large = jLandingPads("Large")

                            ' For example Small 2, Medium 0, Large 0 gives 21, and Small 0, Medium
                            ' 4, Large 0 gives 22. Any Large count above 0, or all three at 0,
                            ' gives 23.
                            If Large = 0 And Medium > 0 Then
                                Current.MarketTypeID = 22 '>= Medium Pads (No large pads)
                            ElseIf Large = 0 And Small > 0 Then
                                Current.MarketTypeID = 21 '>= Small Pads (No large or Medium pads)
                            Else
                                Current.MarketTypeID = 23 'Onfoot location with large pads
                            End If
                        Else
                            Current.MarketTypeID = 23 'Onfoot location without pads
                        End If
                    End If
                End If
            End If

            '------------------------------------------------------------------------------------------------
            'Update location data
            '------------------------------------------------------------------------------------------------
            Debug_Eventlog("Updating locations")

            ' Location objects are rebuilt before Current.Registered decides whether the economy
            ' and market update or the name-based correction runs.
            Create_LocationObjects()

            If Current.Registered Then
                '------------------------------------------------------------------------------------------------
                'Check economies
                '------------------------------------------------------------------------------------------------
                Debug_Eventlog("Checking economies")

                If Not IsNothing(jStationEconomies) Then

                    ' Each reported economy becomes one row with its database ID, its translated
                    ' name and its proportion, so the rows can be ranked by proportion.
                    Dim dtEconomy As New DataTable
                    dtEconomy.Columns.Add("ID", GetType(Integer))
                    dtEconomy.Columns.Add("Name")
                    dtEconomy.Columns.Add("Portion", GetType(Decimal))


                    For EconomyA As Integer = 0 To jStationEconomies.count - 1

                        'Read economy name
                        Dim EconomyName As String = GetRealEconomy(Replace(Replace(jStationEconomies(EconomyA)("Name"), "$economy_", ""), ";", ""))
                        Dim EconomyPortion As Decimal = TryCDec(jStationEconomies(EconomyA)("Proportion"), CDec(0))

                        Dim EconomyID As Integer = 0

                        ' The ID comes from Ar_DBEconomy at the index whose Ar_LANG_Economy name
                        ' matches, so both arrays must share the same row order. A name with no
                        ' match keeps ID 0.
                        For c = 0 To AzEconomy - 1
                            If Ar_LANG_Economy(c, 2) = EconomyName Then
                                EconomyID = Ar_DBEconomy(c, 1)
                                Debug_Eventlog("Identified: " & Ar_DBEconomy(c, 2))
                                Exit For
                            End If
                        Next

                        dtEconomy.Rows.Add(EconomyID, EconomyName, EconomyPortion)
                    Next

                    Dim dv As DataView = dtEconomy.DefaultView
                    ' Sorting by Portion in descending order puts the dominant economy first. For
                    ' example, Industrial 0.7 and Extraction 0.3 give Industrial as EconomyA and
                    ' Extraction as EconomyB.
                    dv.Sort = "Portion DESC"
                    Dim dt As DataTable = dv.ToTable

                    ' With a single economy the secondary ID is 0. Otherwise only the two largest
                    ' portions are kept and any further rows are ignored.
                    If dt.Rows.Count = 1 Then
                        'Single report
                        Current.EconomyAID = dt.Rows(0)(0)
                        Current.EconomyBID = 0
                    Else
                        'Double report
                        Current.EconomyAID = dt.Rows(0)(0)
                        Current.EconomyBID = dt.Rows(1)(0)
                    End If

                    ' The same ID in both slots, for example two unmatched names that both gave 0,
                    ' leaves only the primary economy.
                    If Current.EconomyAID = Current.EconomyBID Then Current.EconomyBID = 0

                    'Correct outpost sizes
                    If StationType = "OUTPOST" Then
                        If Current.EconomyAID = 5 Then 'Raw
                            Current.MarketTypeID = 5
                        End If
                        If Current.EconomyAID = 2 Or Current.EconomyAID = 6 Then 'Agri, Indus
                            Current.MarketTypeID = 6
                        End If
                        If Current.EconomyAID = 7 Or Current.EconomyAID = 9 Then 'Engin, Tourist
                            Current.MarketTypeID = 7
                        End If
                        If Current.EconomyAID = 3 Or Current.EconomyAID = 4 Then 'HiTech, Extract
                            Current.MarketTypeID = 8
                        End If
                    End If

                Else

                    ' Without StationEconomies, AskA counts how many database economy names occur
                    ' inside the single StationEconomy string.
                    Dim AskA As Integer = 0
                    For Counter = 0 To AzEconomy - 1
                        If StationEconomy.Contains(Ar_DBEconomy(Counter, 2)) Then AskA = AskA + 1
                    Next

                    ' With one hit, the first row whose name contains StationEconomy becomes the
                    ' primary economy. With two hits, the first such row whose ID differs from the
                    ' current EconomyAID becomes the secondary. Any other count assigns nothing,
                    ' and each assignment clears Marketfound.
                    For Counter = 1 To AskA

                        For b = 0 To AzEconomy - 1

                            If Ar_DBEconomy(b, 2).ToString.Contains(StationEconomy) Then

                                If AskA = 1 Then
                                    'Single report
                                    Debug_Eventlog("Identified: " & Ar_DBEconomy(b, 2))
                                    Current.EconomyAID = Ar_DBEconomy(b, 1)
                                    Current.EconomyBID = 0
                                    Marketfound = False
                                    Exit For
                                End If

                                If AskA = 2 And Current.EconomyAID <> Ar_DBEconomy(b, 1) Then
                                    'Double report
                                    Debug_Eventlog("Identified: " & Ar_DBEconomy(b, 2))
                                    Current.EconomyBID = Ar_DBEconomy(b, 1)
                                    Marketfound = False
                                    Exit For
                                End If

                            End If

                        Next

                    Next

                    ' The same duplicate guard as in the StationEconomies branch.
                    If Current.EconomyAID = Current.EconomyBID Then Current.EconomyBID = 0

                End If

                ' Reached when no commodities service was seen and no economy assignment cleared
                ' the flag, so the station is stored with no economy.
                If Marketfound = True Then

                    Current.EconomyAID = 0
                    Current.EconomyBID = 0

                End If

                '------------------------------------------------------------------------------------------------
                'Update Market data
                '------------------------------------------------------------------------------------------------
                Debug_Eventlog("Updating market")

                ' Runs after the economy and market type IDs are settled, so the update sees the
                ' final values.
                Update_MarketData()

                '------------------------------------------------------------------------------------------------
                'Activate connector button if used BEFORE
                '------------------------------------------------------------------------------------------------
                If EDMC.ServiceActivated Then
                    ' The connector button is shown for the active UI, with text for the classic
                    ' panel and the off image for the main UI. EDMC_used is then reset.
                    Debug_Eventlog("Showing Connect button")

                    If ClassicUI Then
                        Panel_Classic.BTN_EDMC.Text = CL_Connect
                        Panel_Classic.BTN_EDMC.Visible = True
                        Panel_Classic.BTN_EDMC_TopLine.Visible = True
                        Panel_Classic.BTN_EDMC_BotLine.Visible = True
                    Else
                        Move_Trade2Side()
                        Panel_MainUI.BTN_Connect.Image = My.Resources.Resources.Connect_off
                        Panel_MainUI.BTN_Connect.Visible = True
                    End If

                    EDMC_used = False

                End If

            Else

                'UI CHANGES
                '------------------------------------------------------------------------------------------------
                'Market check for market correction
                '------------------------------------------------------------------------------------------------
                Debug_Eventlog("Market not registered")

                ' An unregistered station hides the connector button in both layouts; the main UI
                ' also moves the trade display back to the centre.
                If ClassicUI Then
                    Panel_Classic.BTN_EDMC.Visible = False
                    Panel_Classic.BTN_EDMC_TopLine.Visible = False
                    Panel_Classic.BTN_EDMC_BotLine.Visible = False
                Else
                    Panel_MainUI.BTN_Connect.Visible = False
                    Move_Trade2Center()
                End If

                ' Searches the saved objects for the current market name. Thanks to Exit For,
                ' Counter keeps the index of the first match, and the correction below reads that
                ' index.
                For Counter = 0 To AzObjects - 1
                    If Current.MarketName = Ar_Objects(Counter, 3) Then
                        MarketCorrection = True
                        Debug_Eventlog("Wrong coordinated identified")
                        Exit For
                    End If
                Next

                If MarketCorrection Then

                    '------------------------------------------------------------------------------------------------
                    'Market correction based on the save name
                    '------------------------------------------------------------------------------------------------
                    Debug_Eventlog("Correcting wrong coordinated")

                    ' Must run before Counter is overwritten at the assignment below, because it
                    ' reads the Ar_Objects row found by the search.
                    Current.MarketID = Ar_Objects(Counter, 2)
                    Current.Registered = True
                    ' The market ID is taken from the matched saved object and the station is
                    ' marked as registered before Update_MarketData runs with that ID.
                    Update_MarketData()

                    If EDMC.ServiceActivated Then

                        If ClassicUI Then
                            Panel_Classic.BTN_EDMC.Text = CL_Connect
                            Panel_Classic.BTN_EDMC.Visible = True
                            Panel_Classic.BTN_EDMC_TopLine.Visible = True
                            Panel_Classic.BTN_EDMC_BotLine.Visible = True
                        Else
                            Move_Trade2Side()
                            Panel_MainUI.BTN_Connect.Image = My.Resources.Resources.Connect_off
                            Panel_MainUI.BTN_Connect.Visible = True
                        End If

                        EDMC_used = False
                    End If

                    ' From here on Counter holds the market ID, which is used as the row index
                    ' into Ar_DBRegMarkets.
                    Counter = Ar_Objects(Counter, 2)

                    Current.MarketPresent = True
                    ' The economies, market type and visit count come from the registered market
                    ' row rather than from the journal.
                    Current.EconomyAID = Ar_DBRegMarkets(Counter, 7)
                    Current.EconomyBID = Ar_DBRegMarkets(Counter, 8)
                    Current.MarketTypeID = Ar_DBRegMarkets(Counter, 12)

                    Current.Visits = Ar_DBRegMarkets(Counter, 32)

                    ' A stored visit count of 0 is raised to 1, because the ship is docked there
                    ' now.
                    If Current.Visits = 0 Then Current.Visits = 1

                    SubEvent_Marketfound()

                End If

            End If

            '------------------------------------------------------------------------------------------------
            'Calculate discounts
            '------------------------------------------------------------------------------------------------

            L1_Calc_TradeStation_Discounts()
            ' Discounts and profits are recalculated after every dock, whether or not the station
            ' is registered.
            L1_Calc_TradeStation_Profits()

            Debug_Eventlog("Trade station profits and discounts updated")


            '------------------------------------------------------------------------------------------------
            'Activate connector IF button if used BEFORE
            '------------------------------------------------------------------------------------------------
            If VELRELIN_start = False And Current.Registered = True And ED_Build.Contains("BETA") = False Then
                If EDMC.ServiceActivated Then

                    If ClassicUI Then
                        ' The timer ticks once per second toward TargetDT, set AutoConnectDelay
                        ' from now. The classic panel also recolors its button.
                        Panel_Classic.EDMC_cooldowntimer.Interval = 1000
                        TargetDT = DateTime.Now.Add(AutoConnectDelay)
                        Panel_Classic.BTN_EDMC.BackColor = Color.Black
                        Panel_Classic.BTN_EDMC.ForeColor = Color.White
                        Panel_Classic.EDMC_cooldowntimer.Start()
                    Else
                        Panel_MainUI.EDMC_cooldowntimer.Interval = 1000
                        TargetDT = DateTime.Now.Add(AutoConnectDelay)
                        Panel_MainUI.EDMC_cooldowntimer.Start()
                    End If

                End If
            End If

            '------------------------------------------------------------------------------------------------
            'Add or modify logbook entry
            '------------------------------------------------------------------------------------------------

            If AzLogbook = 0 Then
                ' An empty logbook gets a new entry; otherwise the existing entry is modified.
                Add_Logbook_Entry()
            Else
                Mod_Logbook_Entry()
            End If

            Debug_Eventlog("Logbook entry added")

            '------------------------------------------------------------------------------------------------
            'Check mission status
            '------------------------------------------------------------------------------------------------
            Check_MissionExpired()

            Debug_Eventlog("Missions expired checked")

            '------------------------------------------------------------------------------------------------
            'Playerfunctions update and next region
            '------------------------------------------------------------------------------------------------
            If Player.ExplorationActive = False Then

                ' In mission mode with the mission filter on, the destination is set to mission 1
                ' when missions exist. Otherwise the mode falls back to Trade if destinations are
                ' enabled, or to Manual if not.
                If ShipDestination.Mode.Mission = True And ShipDestination.Filter.Missions = True Then
                    If AzMissions > 0 Then
                        ShipDestination.Set_Destination_Mission(1)
                        Debug_Eventlog("Next mission waypoint set")
                    Else
                        If ShipDestination.Enabled Then
                            ShipDestination.Mode.Trade = True
                        Else
                            ShipDestination.Mode.Manual = True
                        End If
                    End If
                End If

                ' Checked after the mission block, so a fallback to Trade made just above sets a
                ' trade destination in this same call.
                If ShipDestination.Mode.Trade = True Then
                    ShipDestination.Set_Destination_Trade()
                    Debug_Eventlog("Next trade destination waypoint set")
                End If

                If ShipDestination.Mode.Manual = True Then
                    ' A manual destination is cleared only when it is in the current star system,
                    ' has a station ID above 0, and matches the current market by ID or by name.
                    If ShipDestination.Destination.StarID = Current.StarID Then 'Same system
                        If ShipDestination.Destination.StationID > 0 Then 'Has station destination
                            If ShipDestination.Destination.StationID = Current.MarketID Or ShipDestination.Destination.StationName = Current.MarketName Then 'Reached destination
                                ShipDestination.Clear_Destination()
                            End If
                        End If
                    End If
                End If
            End If

            If ClassicUI Then
                ' The mission panel of whichever UI is active is refreshed.
                Panel_Classic.Check_Missions_ClassicUI()
            Else
                Panel_MainUI.Check_Missions_IconUI()
            End If

            Debug_Eventlog("Mission panel updated")

            '------------------------------------------------------------------------------------------------
            'Check fuel levels
            '------------------------------------------------------------------------------------------------
            Fuel_Monitor()

            '------------------------------------------------------------------------------------------------
            'Check Missions load
            '------------------------------------------------------------------------------------------------
            If Panel_Missions.Visible Then
                ' The missions are sorted before they are shown, and only while the missions panel
                ' is visible.
                Panel_Missions.Sort_Missions()
                Panel_Missions.Show_Missions()
            End If

            '------------------------------------------------------------------------------------------------
            'Check FSS load
            '------------------------------------------------------------------------------------------------
            If PanelState.Minimap_Loaded = True Then
                ' The minimap and map are hidden on docking, but only if they are loaded and
                ' currently visible.
                If Panel_Minimap.Visible Then Panel_Minimap.Hide()
            End If

            If PanelState.Map_Loaded = True Then
                If Panel_Map.Visible Then Panel_Map.Hide()
            End If


            '------------------------------------------------------------------------------------------------
            'Update ship data
            '------------------------------------------------------------------------------------------------
            Debug_Eventlog("Updating ship data")

            UpdatePlayerShip(0) 'From file load = At Actual Jump DT (Reverse)

            Debug_Eventlog("Position Display Mode: " & PositionDisplayMode)

            ' The mode is logged, then cleared, so it does not carry into the next event.
            PositionDisplayMode = ""

        End If

    End Sub

End Module
