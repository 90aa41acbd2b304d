' Handles a DockingRequested journal entry by working out which registered market the ship is
' approaching and making it the current location. When no registered entry matches, it creates
' one. The station name, type, landing pads and the game's market ID are read from JEntry. The
' station is looked up with Markets_FindID, and a hit copies that row's fields into Current. A
' miss first tries a fleet-carrier name match and then builds a new MarketData row, seeded from
' Ar_ToReg. That row is stored in Ar_DBRegMarkets, persisted, and followed by recalculation of
' trade bubbles, locations and the navigation table. The shared globals Current, MarketData and
' the Ar_DB* arrays carry the state between these steps.
Imports Newtonsoft.Json.Linq

Partial Module MD_Journal


    ''' <summary>
    ''' Runs on every DockingRequested entry. While ProcessJournals is True, only
    ''' LastTimeStampProcessed advances, so replaying old journals never touches Current or the
    ''' market tables.
    ''' </summary>
    Public Sub Event_DockingRequested()

        ' DockingRequested Structure

        '{ "timestamp":"2023-06-24T14:31:14Z", "event":"DockingRequested",
        '"StationName":"Gilbert Terminal", "StationType":"CraterPort",
        '"LandingPads":{ "Small":2, "Medium":8, "Large":0 },
        '"MarketID":128666762 }

        If Timestamp >= LastTimeStampProcessed Then LastTimeStampProcessed = Timestamp
        If ProcessJournals = True Then Exit Sub

        ' Name and type are upper-cased, so every later comparison uses upper-case literals such
        ' as "FLEETCARRIER" or "CRATERPORT".
        Dim Station_Name As String = UCase(JEntry("StationName"))
        Dim StationType As String = UCase(JEntry("StationType"))
        Dim LandingPads As Object = Nothing
        ' If reading LandingPads throws, the exception is swallowed and LandingPads stays Nothing.
        ' An on-foot settlement then falls through to type 23 below.
        Try
            LandingPads = JEntry("LandingPads")
        Catch ex As Exception

        End Try

        ' The game's own market ID is kept in MarketEID and copied to Current.EDMarketID. A newly
        ' created row stores it in column 38.
        MarketEID = Convert.ToInt64(JEntry("MarketID"))

        ' In relay crossover mode, three status messages are shown when warnings are enabled. The
        ' handler then spins on Application.DoEvents until Relay_Crossover_End becomes True, so
        ' nothing below runs until that flag is set elsewhere.
        If Relay_Crossover_Mode Then
            Dim MsgTime As String
            If EveRep.Warning = True Then
                MsgTime = CheckLang("DATABASE UPDATE")
                Panel_EventReporter.EventBar(MsgTime, 1, 0, 1000)
                MsgTime = CheckLang("PROCESSING")
                Panel_EventReporter.EventBar(MsgTime, 1, 0, 1000)
                MsgTime = CheckLang("PLEASE WAIT")
                Panel_EventReporter.EventBar(MsgTime, 1, 0, 1000)
            End If
            Do Until Relay_Crossover_End = True
                Application.DoEvents()
            Loop
        End If


        ' Current is re-pointed at the new station with Registered False. IsCarrier is only ever
        ' set to True here, so for any other station type it keeps its previous value.
        ' Markets_FindID then returns a row index greater than 0 on a hit.
        With Current
            .Registered = False
            .MarketName = Station_Name
            .Locationname = .MarketName
            .MarketPresent = True
            .ShipState = CL_Approach
            .EDMarketID = MarketEID

            If StationType = "FLEETCARRIER" Then .IsCarrier = True
            .MarketID = Markets_FindID(.MarketName, .StarName, .IsCarrier)
        End With

        EventProtocol = "Station Name: " & Station_Name & vbNewLine
        EventProtocol &= "Station Type: " & StationType & vbNewLine
        Debug_Eventlog(EventProtocol)

        If Current.MarketID > 0 Then
            Current.MarketPresent = True
            Current.Registered = True
            ' Column 1 replaces the found index and is then used as the row index for the
            ' following reads. This relies on a row's column 1 equalling its position, which is
            ' how new rows are written further down.
            Current.MarketID = Ar_DBRegMarkets(Current.MarketID, 1)
            Current.MarketName = Ar_DBRegMarkets(Current.MarketID, 2)
            Current.EconomyAID = Ar_DBRegMarkets(Current.MarketID, 7)
            Current.EconomyBID = Ar_DBRegMarkets(Current.MarketID, 8)
            Current.Locationname = Current.MarketName
            Current.MarketTypeID = Ar_DBRegMarkets(Current.MarketID, 12)

            ' Type 0 means unknown. First, Ar_DBType names are matched with spaces removed on both
            ' sides: a type name whose space-free text contains "CRATERPORT" would match. Whatever
            ' that loop finds, the Select Case afterwards overrides it for the station types it
            ' lists.
            If Current.MarketTypeID = 0 Then

                Debug_Eventlog("Market type unknown")

                If (IsNothing(StationType) = False) AndAlso (StationType <> "") Then
                    For a = 1 To AzType
                        If Replace(Ar_DBType(a, 2), " ", "").ToString.Contains(Replace(StationType, " ", "")) = True Then
                            Current.MarketTypeID = Ar_DBType(a, 1)
                            Debug_Eventlog("Market type identified at ID " & a & " (" & Ar_DBType(a, 2) & ")")
                            Exit For
                        End If
                    Next a

                    Select Case StationType
                        Case "BERNAL" : Current.MarketTypeID = 19
                        Case "SURFACESTATION" : Current.MarketTypeID = 13
                        Case "CRATERPORT" : Current.MarketTypeID = 13
                        Case "CRATEROUTPOST" : Current.MarketTypeID = 14
                        Case "FLEETCARRIER" : Current.MarketTypeID = 20
                        ' Settlement size comes from the pad counts. Small 2, Medium 8, Large 0
                        ' gives 22. Small 1, Medium 0, Large 0 gives 21. Any large pad, or no pads
                        ' at all, gives 23.
                        Case "ONFOOTSETTLEMENT"
                            If IsNothing(LandingPads) = False Then
                                Dim Lp_S As Integer = 0
                                Dim Lp_M As Integer = 0
                                Dim Lp_L As Integer = 0
                                ' Key presence is tested on the token's text form, and LandingPads
                                ' is an Object, so the indexing here is late-bound.
                                If LandingPads.ToString.Contains("Small") Then Lp_S = LandingPads("Small")
                                If LandingPads.ToString.Contains("Medium") Then Lp_M = LandingPads("Medium")
                                If LandingPads.ToString.Contains("Large") Then Lp_L = LandingPads("Large")
                                If Lp_L = 0 And Lp_M > 0 Then
                                    Current.MarketTypeID = 22
                                ElseIf Lp_L = 0 And Lp_S > 0 Then
                                    Current.MarketTypeID = 21
                                Else
                                    Current.MarketTypeID = 23
                                End If
                            Else
                                Current.MarketTypeID = 23
                            End If
                    End Select
                End If
            End If
            ' Column 27 holds the faction state. Column 6 is a row index into Ar_DBAllegiance,
            ' whose column 2 supplies the allegiance.
            Current.StationFactionState = Ar_DBRegMarkets(Current.MarketID, 27)
            Current.StationAllegiance = Ar_DBAllegiance(Ar_DBRegMarkets(Current.MarketID, 6), 2)
            Debug_Eventlog("Market found at ID " & Current.MarketID)

            ' For a carrier, columns 3 to 5 of MarketData are overwritten with the current star
            ' and body, so the stored position follows where the carrier is docked now. The full
            ' row is then copied back using MarketData(1) as the row index and saved with
            ' DB_RegMarkets_ModEntry.
            If Current.IsCarrier = True Then
                AddData_MarketData(Current.MarketID)
                MarketData(3) = Current.StarID
                MarketData(4) = Current.StarName
                MarketData(5) = Current.BodyID
                For a As Integer = 1 To UBound(Ar_DBRegMarkets, 2)
                    Ar_DBRegMarkets(MarketData(1), a) = MarketData(a)
                Next a
                DB_RegMarkets_ModEntry()
            End If


            ' SubEvent_Marketfound is skipped while VELRELIN_start is True.
            If VELRELIN_start = False Then SubEvent_Marketfound()
        End If

        If Current.Registered = False Then

            Debug_Eventlog("Market not found")

            If Current.MarketPresent Then

                Debug_Eventlog("Creating new market entry")

                ' in case the items above didn't work
                If StationType = "FLEETCARRIER" Then
                    ' Fallback for carriers that Markets_FindID did not match. The first row with
                    ' the same name and a type of 20 or 0 is adopted, retyped as 20, moved to the
                    ' current star and body, persisted, and the loop exits.
                    For a = 1 To AzDBRegMarkets
                        If (Ar_DBRegMarkets(a, 2) = Current.MarketName) And ((Ar_DBRegMarkets(a, 12) = 20) Or (Ar_DBRegMarkets(a, 12) = 0)) Then
                            Current.MarketPresent = True
                            Current.Registered = True
                            Current.MarketID = Ar_DBRegMarkets(a, 1)
                            Current.MarketName = Ar_DBRegMarkets(a, 2)
                            Current.EconomyAID = Ar_DBRegMarkets(a, 7)
                            Current.EconomyBID = Ar_DBRegMarkets(a, 8)
                            Current.Locationname = Current.MarketName
                            Current.MarketTypeID = 20
                            Current.StationFactionState = Ar_DBRegMarkets(a, 27)
                            Current.StationAllegiance = Ar_DBAllegiance(Ar_DBRegMarkets(a, 6), 2)
                            Debug_Eventlog("Market found at ID " & Current.MarketID)
                            AddData_MarketData(a) : MarketData(3) = Current.StarID : MarketData(4) = Current.StarName : MarketData(5) = Current.BodyID
                            For b As Integer = 1 To UBound(Ar_DBRegMarkets, 2)
                                Ar_DBRegMarkets(a, b) = MarketData(b)
                            Next b
                            DB_RegMarkets_ModEntry()
                            If VELRELIN_start = False Then SubEvent_Marketfound()
                            Exit For
                        End If
                    Next a
                End If

                If Current.Registered = False Then
                    ' PerformReDim becomes True when the new ID falls inside the existing rows.
                    ' That row is then overwritten and the database entry modified, instead of
                    ' appending and adding.
                    Dim PerformReDim As Boolean = False

                    ' A fresh row is built with a new ID, the current position and neutral
                    ' defaults. Index 0 is never filled, matching the loops that copy columns from
                    ' 1.
                    MarketData(1) = GetNewMarketID()
                    MarketData(2) = Current.MarketName
                    MarketData(3) = Current.StarID
                    MarketData(4) = Current.StarName
                    MarketData(5) = Current.BodyID

                    MarketData(6) = 0
                    MarketData(7) = 0
                    MarketData(8) = 0
                    MarketData(9) = 0
                    MarketData(9) = 0
                    MarketData(10) = 0
                    MarketData(11) = ""
                    MarketData(12) = 0
                    MarketData(13) = 0
                    MarketData(14) = 0
                    MarketData(15) = 0
                    MarketData(16) = 0
                    MarketData(17) = 0
                    MarketData(18) = 0
                    MarketData(19) = 0
                    MarketData(20) = 0
                    MarketData(21) = 0
                    MarketData(22) = ""
                    MarketData(23) = 0
                    MarketData(24) = 0
                    MarketData(25) = 0
                    MarketData(26) = ""
                    MarketData(27) = ""
                    MarketData(28) = ""
                    MarketData(29) = ""
                    MarketData(30) = ""
                    MarketData(31) = 0
                    MarketData(32) = 0
                    MarketData(33) = 0
                    MarketData(34) = 0
                    MarketData(35) = 0
                    MarketData(36) = 0
                    MarketData(37) = ""
                    MarketData(38) = Current.EDMarketID
                    MarketData(39) = ""
                    MarketData(40) = ""

                    ' Only the first Ar_ToReg entry with the same name is used, and its columns
                    ' map out of order (for example 12 goes to 14 and 11 goes to 15). Any
                    ' unregistered-market row with the same star ID and name is then deleted
                    ' through the global MarketID_UR and blanked in memory.
                    For a As Integer = 1 To AzToReg
                        If Ar_ToReg(a, 2) = Current.MarketName Then
                            MarketData(9) = Ar_ToReg(a, 5)
                            MarketData(6) = Ar_ToReg(a, 6)
                            MarketData(7) = Ar_ToReg(a, 7)
                            MarketData(8) = Ar_ToReg(a, 8)
                            MarketData(12) = Ar_ToReg(a, 9)
                            MarketData(13) = Ar_ToReg(a, 10)
                            MarketData(14) = Ar_ToReg(a, 12)
                            MarketData(15) = Ar_ToReg(a, 11)
                            MarketData(16) = Ar_ToReg(a, 13)
                            MarketData(17) = Ar_ToReg(a, 14)
                            MarketData(18) = Ar_ToReg(a, 15)
                            MarketData(20) = Ar_ToReg(a, 16)
                            For y = 1 To AzDBURegMarkets
                                If (Ar_DBURegMarkets(y, 3) = MarketData(3)) And (Ar_DBURegMarkets(y, 2) = MarketData(2)) Then
                                    MarketID_UR = Ar_DBURegMarkets(y, 1)
                                    DB_URegMarkets_DelEntry()
                                    Ar_DBURegMarkets(y, 2) = ""
                                    Ar_DBURegMarkets(y, 3) = 0
                                    ' L1_GetURegMarkets is started with BeginInvoke and not
                                    ' awaited, so it runs concurrently with the rest of this
                                    ' handler.
                                    Dim p As Action = AddressOf L1_GetURegMarkets
                                    p.BeginInvoke(Nothing, Nothing)
                                    Exit For
                                End If
                            Next y
                            Exit For
                        End If
                    Next a

                    ' in case the items above didn't work
                    If MarketData(12) = 0 Then
                        ' Repeats the station-type inference from above for a new row that got no
                        ' type from Ar_ToReg, and stores the result in column 12.
                        Current.MarketTypeID = 0
                        For a = 1 To AzType
                            If Replace(Ar_DBType(a, 2), " ", "").ToString.Contains(Replace(StationType, " ", "")) = True Then
                                Current.MarketTypeID = Ar_DBType(a, 1)
                                Exit For
                            End If
                        Next a

                        Select Case StationType
                            Case "BERNAL" : Current.MarketTypeID = 19
                            Case "SURFACESTATION" : Current.MarketTypeID = 13
                            Case "CRATERPORT" : Current.MarketTypeID = 13
                            Case "CRATEROUTPOST" : Current.MarketTypeID = 14
                            Case "FLEETCARRIER" : Current.MarketTypeID = 20
                            Case "ONFOOTSETTLEMENT"
                                If IsNothing(LandingPads) = False Then
                                    Dim Lp_S As Integer = 0
                                    Dim Lp_M As Integer = 0
                                    Dim Lp_L As Integer = 0
                                    If LandingPads.ToString.Contains("Small") Then Lp_S = LandingPads("Small")
                                    If LandingPads.ToString.Contains("Medium") Then Lp_M = LandingPads("Medium")
                                    If LandingPads.ToString.Contains("Large") Then Lp_L = LandingPads("Large")
                                    If Lp_L = 0 And Lp_M > 0 Then
                                        Current.MarketTypeID = 22
                                    ElseIf Lp_L = 0 And Lp_S > 0 Then
                                        Current.MarketTypeID = 21
                                    Else
                                        Current.MarketTypeID = 23
                                    End If
                                Else
                                    Current.MarketTypeID = 23
                                End If
                        End Select
                        MarketData(12) = Current.MarketTypeID
                    End If


                    MarketData_Check()

                    ' The first market ever (ID 1 with an empty table) creates the array. An ID
                    ' beyond the row count grows it by one row, keeping the column count: with 50
                    ' rows and new ID 51, the count becomes 51. An ID of 12 instead reuses row 12
                    ' and takes the modify path.
                    If MarketData(1) = 1 And AzDBRegMarkets = 0 Then
                        AzDBRegMarkets = AzDBRegMarkets + 1
                        ReDim Ar_DBRegMarkets(MarketData(1), UBound(MarketData))
                    ElseIf MarketData(1) > AzDBRegMarkets Then
                        AzDBRegMarkets = AzDBRegMarkets + 1
                        ReDimEx(Ar_DBRegMarkets, MarketData(1), UBound(Ar_DBRegMarkets, 2))
                    Else
                        PerformReDim = True
                    End If

                    ' Columns 1 to the array width are copied into the row whose index is the new
                    ' ID, which keeps the row index and column 1 equal.
                    For a As Integer = 1 To UBound(Ar_DBRegMarkets, 2)
                        Ar_DBRegMarkets(MarketData(1), a) = MarketData(a)
                    Next a

                    CountContentInSystem(Current.StarID)

                    ' An appended row is added to the matrix data and inserted into the database.
                    ' A reused row resets its matrix data by ID and modifies the existing database
                    ' entry.
                    If PerformReDim = False Then
                        L1_Add_MatrixData()
                        DB_RegMarkets_AddEntry()
                    Else
                        L1_Reset_MatrixData(MarketData(1))
                        DB_RegMarkets_ModEntry()
                    End If

                    ' Current is marked registered only after the row is stored. The trade-station
                    ' bubble, discount and profit calculations and Create_LocationObjects run
                    ' after that point.
                    Current.Registered = True
                    Current.MarketID = MarketData(1)
                    Current.Locationname = MarketData(2)

                    L1_Calc_TradeStation_Bubble()
                    L1_Calc_TradeStation_Discounts()
                    L1_Calc_TradeStation_Profits()

                    Debug_Eventlog("Trade station bubbles updated")

                    Create_LocationObjects()
                    Debug_Eventlog("Locations updated")

                    ' Planet market and location counts are refreshed only for planetary
                    ' locations, using the current star and body.
                    If Current.Planetary = True Then
                        Current.PlanetMarkets = Count_PlanetMarkets(Current.StarID, Current.BodyName, Current.BodyID)
                        Current.PlanetLocations = Count_PlanetLocations(Current.StarID, Current.BodyName, Current.BodyID)
                    End If

                    ' The star-system table is rebuilt only when the navigation panel has been
                    ' loaded.
                    If PanelState.Navigation_Loaded Then
                        Panel_Navigation.Create_Nav_StarSystemTable()
                        Debug_Eventlog("Navigation panel updated")
                    End If
                End If
            End If
        End If
        ' PositionDisplayMode is logged and cleared on every call that gets past the
        ' ProcessJournals check.
        Debug_Eventlog("Position Display Mode: " & PositionDisplayMode)
        PositionDisplayMode = ""
    End Sub


End Module
