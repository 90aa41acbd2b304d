' Works out where the ship is from the first entry of the object list that Create_LocationObjects
' builds, then copies that object's data into the shared Current state and the POS_Loc_* fields. A
' close object flagged 1 is read as a registered market from Ar_DBRegMarkets, and any other close
' object as a stored location from Ar_DBStore. Each match fires SubEvent_Marketfound or
' SubEvent_Location only after Current is filled, so those handlers see the new values.
Imports Newtonsoft.Json.Linq
Imports System.Data.SQLite
Imports System.Media
Imports Trade_Computer_Extension.MD_VELRELIN_Funktionen

Partial Module MD_Journal_Sub

    ''' <summary>
    ''' Create_LocationObjects must run first because it refills Ar_Objects and AzObjects;
    ''' afterwards only row 0 is read, with column 7 as the distance, column 1 as the kind flag and
    ''' column 2 as the row index into the matching table.
    ''' </summary>
    Sub Check_PositionByID()

        ' ************************************************************
        ' *    Stellt anhand der Objekte zu Mode & Parametern        *
        ' *                 die Position fest                        *
        ' *   unterscheidet zwischen Planetar und Orbital            *
        ' ************************************************************
        Call Create_LocationObjects()

        ' With no objects nothing is changed, so Current keeps the values from the previous call.
        If AzObjects > 0 Then
            CurrentPosDistance = Ar_Objects(0, 7)

            If Current.Planetary Then

                ' On a planet a market counts below distance 50, but a stored location only below
                ' 0.05; for example a stored object at 0.3 leaves Current untouched, while a
                ' market at 0.3 is taken.
                If CurrentPosDistance < 50 Then
                    ' Ω vor Ort
                    If Ar_Objects(0, 1) = 1 Then

                        '>>> Markt ist in der Nähe
                        Dim IDx As Long = Ar_Objects(0, 2)
                        Current.MarketPresent = True
                        Current.Registered = True
                        Current.MarketID = Ar_DBRegMarkets(IDx, 1)
                        Current.MarketName = Ar_DBRegMarkets(IDx, 2)
                        Current.Locationname = Current.MarketName
                        Current.EconomyAID = Ar_DBRegMarkets(IDx, 7)
                        Current.EconomyBID = Ar_DBRegMarkets(IDx, 8)
                        Current.MarketTypeID = Ar_DBRegMarkets(IDx, 12)
                        Current.Locationname = Current.MarketName
                        Current.SystemLocation = Ar_DBRegMarkets(IDx, 9)
                        Current.StationFactionState = Ar_DBRegMarkets(IDx, 27)

                        ' A null visit count is written back as 0 into the cached row itself, so
                        ' later reads of that row see 0 rather than DBNull.
                        If IsDBNull(Ar_DBRegMarkets(IDx, 32)) Then Ar_DBRegMarkets(IDx, 32) = 0
                        Current.Visits = Ar_DBRegMarkets(IDx, 32)
                        ' Only this planetary market event is held back while VELRELIN_start is set;
                        ' the orbital one always fires.
                        If VELRELIN_start = False Then SubEvent_Marketfound()

                    Else
                        ' Ω dicht am Ziel
                        If CurrentPosDistance < 0.05 Then
                            ' bei Stations Zielen <100 Meter, also keine Entfernung
                            Dim IDx As Long = Ar_Objects(0, 2)
                            Current.StoredID = Ar_DBStore(IDx, 1)
                            Current.Storedname = Ar_DBStore(IDx, 8)
                            Current.Locationname = Current.Storedname
                            Current.SystemLocation = Ar_DBStore(IDx, 7)
                            Current.Visits = Ar_DBStore(IDx, 15)

                            ' POS_Loc_Mode marks an active stored location; the planetary reset
                            ' branch below is the only place in this method that clears it.
                            POS_Loc_Mode = True
                            POS_Loc_ID = Ar_DBStore(IDx, 1)
                            POS_Loc_CatID = Ar_DBStore(IDx, 3)
                            ' LocationTypes needs an entry for each category ID found in column 3
                            ' of Ar_DBStore.
                            POS_Loc_Cat = LocationTypes(POS_Loc_CatID)
                            SubEvent_Location()

                        End If

                    End If

                Else
                    ' weit weg? oder Ω
                    If Current.ShipState = CL_NormalFlight Or Current.ShipState = CL_SRV Then
                        ' The reset runs only in normal flight or SRV, and in any other ship state
                        ' the old values stay; EconomyAID, EconomyBID, MarketTypeID and
                        ' SystemLocation are not cleared even here.
                        Current.Locationname = Current.BodyName
                        Current.StoredID = 0
                        Current.Storedname = ""
                        Current.MarketPresent = False
                        Current.Registered = False
                        Current.MarketID = 0
                        Current.MarketName = ""
                        Current.Visits = 0
                        POS_Loc_Mode = False

                    End If
                End If


            Else
                ' nicht Planetar
                If CurrentPosDistance < 50 Then
                    ' Ω vor Ort
                    If Ar_Objects(0, 1) = 1 Then

                        '>>> Markt ist in der Nähe
                        Dim IDx As Long = Ar_Objects(0, 2)
                        ' This is the same copy as in the planetary market branch, except that
                        ' StationFactionState is not set, so it keeps its previous value.
                        Current.MarketPresent = True
                        Current.Registered = True
                        Current.MarketID = Ar_DBRegMarkets(IDx, 1)
                        Current.MarketName = Ar_DBRegMarkets(IDx, 2)
                        Current.EconomyAID = Ar_DBRegMarkets(IDx, 7)
                        Current.EconomyBID = Ar_DBRegMarkets(IDx, 8)
                        Current.MarketTypeID = Ar_DBRegMarkets(IDx, 12)
                        Current.SystemLocation = Ar_DBRegMarkets(IDx, 9)
                        Current.Locationname = Current.MarketName

                        If IsDBNull(Ar_DBRegMarkets(IDx, 32)) Then Ar_DBRegMarkets(IDx, 32) = 0
                        Current.Visits = Ar_DBRegMarkets(IDx, 32)
                        SubEvent_Marketfound()

                    Else
                        ' nicht Planetar, alle obj <50 ls sind nicht planetar
                        Dim IDx As Long = Ar_Objects(0, 2)
                        ' Off the planet, any object below 50 that is not flagged as a market is
                        ' taken as a stored location, with no 0.05 threshold; at 50 or more there
                        ' is no reset, so Current stays as it was.
                        Current.StoredID = Ar_DBStore(IDx, 1)
                        Current.Storedname = Ar_DBStore(IDx, 8)
                        Current.Locationname = Current.Storedname
                        Current.SystemLocation = Ar_DBStore(IDx, 7)
                        Current.Visits = Ar_DBStore(IDx, 15)

                        POS_Loc_Mode = True
                        POS_Loc_ID = Ar_DBStore(IDx, 1)
                        POS_Loc_CatID = Ar_DBStore(IDx, 3)
                        POS_Loc_Cat = LocationTypes(POS_Loc_CatID)

                        SubEvent_Location()

                    End If
                End If



            End If

        End If

    End Sub


End Module
