' Keeps the shared market, mission and exploration arrays in step with the current journal state
' and writes them out through the database helpers. Update_MarketData lays fields of the Current
' snapshot over the MarketData row, copies that row into Ar_DBRegMarkets and Ar_Objects, then
' recomputes CurrentPosDistance. MC_Finialize_Mission moves one mission from Ar_Missions into the
' history and reloads the missions. The exploration routines share ExploreData, Ar_Exploration and
' Ar_FlightPlan: Start_Exploration resets progress to plan index 1, Update_Exploration advances
' that index when the current star matches the plan, and Stop_Exploration clears the player's
' exploration flags and the destination.
Partial Module MD_Journal_Sub

    Sub Update_MarketData()
        ' Runs before any column is written; later steps overwrite only some columns and read
        ' others, such as 1, 30 and 32, as they stand.
        MD_SQLite_Database_Access.AddData_MarketData(Current.MarketID)

        If Current.IsCarrier Then
            MarketData(3) = Current.StarID
            MarketData(4) = Current.StarName
            MarketData(5) = Current.BodyID
            ' Column 12 is forced to 20 for a carrier, but the docked branch below replaces it
            ' with Current.MarketTypeID.
            MarketData(12) = 20
        End If

        If Current.ShipState = CL_UnDocked Then
            'need to prevent reset of lat/lon when reloading game would show ship coming in at exit beacon???
            If Not FinalLoadJD Then

                ' Settlement coordinates apply only when the settlement ID matches and the body is
                ' planetary; the Settle values are then reset so they are used once.
                If MarketEID = SettleID And Current.Planetary Then
                    'calculate lat/lon for settlements on planets
                    Try
                        ' The radius is fetched only when none is set; if that fetch throws, the
                        ' Catch falls back to the ship's own position.
                        If Current.PlanetRadius = Nothing Then
                            Current.PlanetRadius = Convert.ToDouble(GetPlanetRadius())
                        End If

                        MarketData(23) = SettleLat
                        MarketData(24) = SettleLon
                        MarketData(25) = 0
                        SettleID = Nothing
                        SettleLat = Nothing
                        SettleLon = Nothing

                    Catch ex As Exception
                        ' Both coordinates must be nonzero, so a zero on either axis leaves the
                        ' stored position unchanged.
                        If Not Current.Latitude = 0 And Not Current.Longitude = 0 Then
                            MarketData(23) = Current.Latitude
                            MarketData(24) = Current.Longitude
                            MarketData(25) = 0
                        End If

                        'cannot calculate because this function is called from import station bookmark
                        'hast to be calculated manually than when entering as settlement
                    End Try

                ElseIf Not Current.Latitude = 0 And Not Current.Longitude = 0 Then
                    MarketData(23) = Current.Latitude
                    MarketData(24) = Current.Longitude
                    MarketData(25) = 0

                End If
            End If

        Else
            MarketData(5) = Current.BodyID
            ' Allegiance text is matched against column 2 of Ar_DBAllegiance, and column 1 of the
            ' matching row is stored; with no match, column 6 keeps its old value.
            For i As Integer = 1 To AzAllegiance
                If Current.StationAllegiance = Ar_DBAllegiance(i, 2) Then
                    MarketData(6) = Ar_DBAllegiance(i, 1)
                    Exit For
                End If
            Next
            MarketData(7) = Current.EconomyAID
            MarketData(8) = Current.EconomyBID
            MarketData(12) = Current.MarketTypeID
            ' DistanceLS is copied only when it is set, so a missing value does not overwrite a
            ' known distance.
            If Not Current.DistanceLS = Nothing Then
                MarketData(9) = Current.DistanceLS
            End If
            If Not Current.Latitude = 0 And Not Current.Longitude = 0 Then
                MarketData(23) = Current.Latitude
                MarketData(24) = Current.Longitude
                MarketData(25) = 0

            End If
            MarketData(26) = Current.StationFaction
            MarketData(27) = Current.StationFactionState
            MarketData(28) = Current.StationGovernment
            MarketData(29) = Current.SystemSecurity
            ' Stores the whole-day part of the UTC OLE Automation date; Fix cuts off the time of
            ' day.
            MarketData(34) = Fix(Date.UtcNow.ToOADate)

            If Not FinalLoadJD Then
                ' An empty count is seeded from Count_Station_visits, or 1 if that gives nothing.
                ' Otherwise the count grows only when the previous state was not Docked, so
                ' repeated calls while docked count once.
                If MarketData(32) = 0 Then
                    Count_Station_visits(Current.MarketID, "Market")
                    If Station_Visits = Nothing Then
                        Station_Visits = 1
                    End If

                    MarketData(32) = Station_Visits
                ElseIf CL_LastShipState <> CL_Docked Then
                    MarketData(32) += 1
                End If
            End If

            ' Ensures at least one visit during FinalLoadJD, when the counting above is skipped.
            If MarketData(32) = 0 Then
                MarketData(32) = 1

            End If

            Current.Visits = MarketData(32)


            ' Service flags change only when Current.Services is set. Having no shipyard also
            ' zeroes column 21.
            If Current.Services Then
                If Current.ServiceRefuel Then MarketData(13) = 1 Else MarketData(13) = 0
                If Current.ServiceRepair Then MarketData(14) = 1 Else MarketData(14) = 0
                If Current.ServiceRearm Then MarketData(15) = 1 Else MarketData(15) = 0
                If Current.ServiceOutfitting Then MarketData(16) = 1 Else MarketData(16) = 0
                If Current.ServiceShipyard Then
                    MarketData(17) = 1
                Else
                    MarketData(17) = 0
                    MarketData(21) = 0
                End If
                If Current.ServiceBlackmarket Then MarketData(18) = 1 Else MarketData(18) = 0
                If Current.ServiceBroker Then MarketData(31) = 1 Else MarketData(31) = 0

                If Current.ServiceTechBroker Then
                    ' The tech broker kind is 1 for economy A of 6, 4 or 3, or economy B of 6;
                    ' otherwise it is 2. For example, A=5 and B=6 gives 1.
                    If MarketData(7) = 6 Or MarketData(7) = 4 Or MarketData(8) = 6 Or MarketData(7) = 3 Then
                        MarketData(35) = 1
                    Else
                        MarketData(35) = 2
                    End If
                Else
                    MarketData(35) = 0
                End If

                If Current.ServiceMatBroker Then
                    ' Economy A is tested before economy B. For example, A=4 with B=6 gives 1, A=4
                    ' alone gives 2, and A=1 with B=3 gives 3. If no branch matches, column 36
                    ' keeps its old value.
                    If MarketData(7) = 2 Or MarketData(7) = 6 Then
                        MarketData(36) = 1

                    ElseIf MarketData(7) = 4 And MarketData(8) = 6 Then
                        MarketData(36) = 1

                    ElseIf MarketData(7) = 4 Then
                        MarketData(36) = 2

                    ElseIf MarketData(7) = 3 Or MarketData(7) = 5 Then
                        MarketData(36) = 3

                    ElseIf MarketData(8) = 2 Or MarketData(8) = 7 Then
                        MarketData(36) = 1

                    ElseIf MarketData(8) = 4 Then
                        MarketData(36) = 2

                    ElseIf MarketData(8) = 3 Or MarketData(8) = 5 Then
                        MarketData(36) = 3

                    End If
                Else
                    MarketData(36) = 0
                End If

            End If

            MarketData(38) = Current.EDMarketID

            ' The body name is replaced when the new name is nonempty or when no name is stored
            ' yet.
            If Not Current.BodyName = "" Or MarketData(30) = "" Then
                MarketData(30) = Current.BodyName
            End If
        End If

        ' An ID past the end of Ar_DBRegMarkets has no row. The ID is looked up by star and market
        ' name, the table is re-imported if the ID is still too large, and a new entry is added if
        ' no ID is found.
        If MarketData(1) > UBound(Ar_DBRegMarkets) Then
            Current.MarketID = Query_Get_MarketID(Current.StarName, Current.MarketName)
            If Current.MarketID > UBound(Ar_DBRegMarkets) Then
                DB_RegMarkets_IMPORT()
            End If

            If Current.MarketID = Nothing Then
                DB_RegMarkets_AddEntry()
                Current.MarketID = Query_Get_MarketID(Current.StarName, Current.MarketName)
            End If

            MarketData(1) = Current.MarketID

        End If

        ' Every column of row MarketData(1) is copied before DB_RegMarkets_ModEntry runs.
        For i = 1 To UBound(Ar_DBRegMarkets, 2)
            Ar_DBRegMarkets(MarketData(1), i) = MarketData(i)
        Next
        DB_RegMarkets_ModEntry()

        'find marketID in Ar_Objects and add scoops lat lon to it
        For i = 0 To AzObjects - 1
            ' Only the first Ar_Objects row with a matching ID receives the position.
            If MarketData(1) = Ar_Objects(i, 2) Then
                Ar_Objects(i, 4) = MarketData(23)
                Ar_Objects(i, 5) = MarketData(24)
                Ar_Objects(i, 6) = MarketData(25)
                Exit For
            End If

        Next

        ' Flat approximation: the degree offset sqrt(dLat²+dLon²) times 2πR/360, rounded to 3
        ' places. For example, a 1° offset with radius 1000 gives 17.453, and with no radius the
        ' result is 0.
        CurrentPosDistance = Math.Round(Math.Sqrt((CDbl(MarketData(23) - Current.Latitude) ^ 2) + CDbl(MarketData(24) - Current.Longitude) ^ 2) * 2 * Math.PI * Current.PlanetRadius / 360 + 0.000001, 3)


    End Sub

    ''' <summary>
    ''' The ID goes into MissionData(1) before either delete call. A history entry is added only
    ''' when that ID is not already in Ar_MissionHistory.
    ''' </summary>
    Sub MC_Finialize_Mission(MissID As String, MSuccess As Boolean, MAborted As Boolean)
        MissionData(1) = MissID
        Dim HistoryFound As Boolean
        Dim RewStr As String
        Dim MissionFound As Boolean
        For i = 0 To AzMissions - 1
            If Ar_Missions(i, 1) = MissID Then
                MissionFound = True
                ' Column 22 of this block is overwritten below with the current UTC time.
                For y = 1 To 23
                    MissionHistoryData(y) = Ar_Missions(i, y)
                Next

                RewStr = Ar_Missions(i, 27)
                ' A numeric reward such as 125000 becomes "125,000 CR." followed by a line break.
                ' Text that already holds "CR." or a permit, or that makes CDec throw, is kept
                ' unchanged.
                Try
                    If Not RewStr.Contains("CR.") And Not RewStr.Contains(CheckLang("PERMIT TO")) Then
                        RewStr = Format(CDec(Ar_Missions(i, 27)), "#,###,###") & " CR." & vbCrLf
                    End If

                Catch ex As Exception

                End Try

                MissionHistoryData(22) = Date.UtcNow().ToString
                MissionHistoryData(24) = MSuccess
                MissionHistoryData(25) = MAborted
                MissionHistoryData(26) = RewStr
                MissionHistoryData(27) = Ar_Missions(i, 24)
                MissionHistoryData(28) = Ar_Missions(i, 25)
                ' The delete runs before the duplicate check, so a mission already in the history
                ' still leaves the active list.
                DB_Missions_DelEntry()

                For x = 0 To AzMissionHistory - 1
                    If Ar_MissionHistory(x, 1) = MissionHistoryData(1) Then
                        HistoryFound = True
                        Exit For
                    End If
                Next

                If HistoryFound = True Then Exit For

                DB_MissionHistory_AddEntry()

                Exit For
            End If

        Next

        If Not MissionFound Then
            DB_Missions_DelEntry()
        End If

        ' Reloads the missions in every case, including when no mission matched.
        IMP_MissionData()

    End Sub

    Sub Update_Exploration()
        ' Columns 8 to 14 are reset, while column 17 carries the plan index over from the last
        ' Ar_Exploration row.
        ExploreData(1) = Ar_Exploration(1, 1)
        ExploreData(2) = Current.StarID
        ExploreData(3) = Current.StarName
        ExploreData(8) = 0
        ExploreData(9) = 0
        ExploreData(10) = 0
        ExploreData(11) = 0
        ExploreData(12) = 0
        ExploreData(13) = ""
        ExploreData(14) = ""
        ExploreData(15) = CurrentShip.ShipID
        ExploreData(16) = Ar_Exploration(1, 16)
        ExploreData(17) = Ar_Exploration(UBound(Ar_Exploration), 17)
        ExploreData(18) = ""

        ' Only plan positions at or after the stored index count; if the star is not found there,
        ' the index stays the same and a record is still added.
        For i = ExploreData(17) To Ar_FlightPlan.Count - 1
            If Current.StarID = Ar_FlightPlan(i) Then
                ' For example, with 5 stars and a match at i=2, the index becomes 3 and that
                ' star's name is copied to the clipboard. A match on the last entry ends the run
                ' with index -1.
                If i <> Ar_FlightPlan.Count - 1 And ExploreData(17) < Ar_FlightPlan.Count - 1 Then
                    ExploreData(17) = i + 1
                    ShipDestination.Mode.Exploration = True
                    ShipDestination.Destination.StarID = Ar_FlightPlan(ExploreData(17))
                    Set_Clipboard(Ar_DBStars(ShipDestination.Destination.StarID, 2), "Update Exploration")
                Else
                    ExploreData(17) = -1
                    If ShipDestination.Enabled Then
                        ShipDestination.Mode.Trade = True
                        ShipDestination.Set_Destination_Trade()
                    Else
                        ShipDestination.Mode.Manual = True
                        ShipDestination.Clear_Destination()
                    End If
                    Player.ExplorationActive = False
                    Player.ExplorationName = ""
                    Save_Player_Data()
                    If EveRep.Flight Then
                        Panel_EventReporter.EventBar(CheckLang("EXPLORATION COMPLETE"), 3, Nothing, 1000)
                    End If

                    Exit For
                End If


                Exit For
            End If
        Next
        DB_Exploration_AddEntry()
        ' After completion, Player.ExplorationName is already empty when this reload runs.
        Ar_Exploration = Get_ExplorationData(Player.ExplorationName)

    End Sub

    ''' <summary>
    ''' Resets progress to plan index 1, keeping the first row's columns 8 to 14, 16 and 18.
    ''' </summary>
    Sub Start_Exploration()
        ExploreData(1) = Ar_Exploration(1, 1)
        ExploreData(2) = Current.StarID
        ExploreData(3) = Current.StarName
        ExploreData(4) = 0
        ExploreData(7) = 0
        ExploreData(8) = Ar_Exploration(1, 8)
        ExploreData(9) = Ar_Exploration(1, 9)
        ExploreData(10) = Ar_Exploration(1, 10)
        ExploreData(11) = Ar_Exploration(1, 11)
        ExploreData(12) = Ar_Exploration(1, 12)
        ExploreData(13) = Ar_Exploration(1, 13)
        ExploreData(14) = Ar_Exploration(1, 14)
        ExploreData(15) = CurrentShip.ShipID
        ExploreData(16) = Ar_Exploration(1, 16)
        ExploreData(17) = 1
        ExploreData(18) = Ar_Exploration(1, 18)
        DB_Exploration_ModEntry()
        Ar_Exploration = Get_ExplorationData(Player.ExplorationName)
        ' The first target is Ar_FlightPlan(2). A shorter plan throws here, and the remaining
        ' display and file steps are skipped silently.
        Try
            ShipDestination.Mode.Exploration = True
            ShipDestination.Destination.StarID = Ar_FlightPlan(ExploreData(17) + 1)
            Set_Clipboard(Ar_DBStars(ShipDestination.Destination.StarID, 2), "Start Exploration")
            DES_Data_Update()
            SendDestinationToFile()
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Leaves ExploreData and Ar_Exploration untouched.
    ''' </summary>
    Sub Stop_Exploration()
        Player.ExplorationActive = False
        Player.ExplorationName = ""
        ShipDestination.Clear_Destination()
        Save_Player_Data()
    End Sub

End Module
