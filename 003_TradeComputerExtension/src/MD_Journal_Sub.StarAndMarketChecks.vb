Partial Module MD_Journal_Sub

    Public Sub Update_Star(a As Integer)
        Call AddData_StarData(a)                                                                                                    ' Create / update Data in DB Star
        StarData(2) = Current.StarName                                                                                              ' make structure consistent to data array
        ' All-zero coordinates are taken as missing unless the system is SOL, which really sits at
        ' 0,0,0. In that case the coordinates already stored in Ar_DBStars are kept.
        If Current.StarPosX = 0 And Current.StarPosY = 0 And Current.StarPosZ = 0 And Current.StarName <> "SOL" Then
            StarData(3) = Ar_DBStars(a, 3)                                                                                          ' StarPosX
            StarData(4) = Ar_DBStars(a, 4)                                                                                          ' StarPosY
            StarData(5) = Ar_DBStars(a, 5)                                                                                          ' SarPosZ
        Else
            StarData(3) = Current.StarPosX                                                                                          ' StarPosX
            StarData(4) = Current.StarPosY                                                                                          ' StarPosY
            StarData(5) = Current.StarPosZ                                                                                          ' StarPosZ
        End If
        ' A missing sector ID defaults to 1.
        If StarData(6) = 0 Then StarData(6) = 1                                                                                     ' Set Sector ID (Galmap as standard)
        StarData(9) = Current.SystemFaction                                                                                         ' SystemFaction
        StarData(10) = Current.SystemFactionState                                                                                   ' SystemFactionState
        StarData(11) = Current.SystemGovernment                                                                                     ' SystemGovernment
        StarData(12) = Current.SystemSecurity                                                                                       ' System Security
        StarData(13) = Current.SystemEconomy                                                                                        ' System Economy
        StarData(14) = Current.SystemAllegiance                                                                                     ' System Allegiance
        StarData(15) = CStr(Current.SystemPopulation)                                                                               ' System Population
        ' OLE Automation date with Fix dropping the time of day, so every visit on the same UTC
        ' day stores the same whole-day number.
        StarData(16) = CStr(Fix(DateTime.UtcNow.ToOADate()))                                                                        ' System LastVisit
        StarData(17) = Current.PowerID
        StarData(18) = Current.SystemAddress
        ' The counter rises only when arriving from another known system, or when it is still 0,
        ' so the first visit always counts as 1. Example: stored 3 and LastStarID equal to StarID
        ' keeps 3; arriving from another system gives 4.
        If (Current.LastStarID <> Current.StarID And Current.LastStarID <> 0) Or CInt(Ar_DBStars(a, 19)) = 0 Then
            StarData(19) = CInt(Ar_DBStars(a, 19)) + 1                                                                              ' VisitID +1
        Else
            StarData(19) = CInt(Ar_DBStars(a, 19))
        End If
        ' write into DB Stars Array         
        Ar_DBStars(a, 2) = StarData(2)                                                                                              ' StarName / Star System
        Ar_DBStars(a, 3) = StarData(3)                                                                                              ' StarPosX
        Ar_DBStars(a, 4) = StarData(4)                                                                                              ' StarPosY
        Ar_DBStars(a, 5) = StarData(5)                                                                                              ' SarPosZ
        Ar_DBStars(a, 6) = StarData(6)                                                                                              ' Sector ID
        Ar_DBStars(a, 9) = StarData(9)                                                                                              ' SystemFaction
        Ar_DBStars(a, 10) = StarData(10)                                                                                            ' SystemFactionState
        Ar_DBStars(a, 11) = StarData(11)                                                                                            ' SystemGovernment
        Ar_DBStars(a, 12) = StarData(12)                                                                                            ' System Security
        Ar_DBStars(a, 13) = StarData(13)                                                                                            ' System Economy
        Ar_DBStars(a, 14) = StarData(14)                                                                                            ' System Allegiance
        Ar_DBStars(a, 15) = StarData(15)                                                                                            ' System Population
        Ar_DBStars(a, 16) = StarData(16)                                                                                            ' System LastVisit
        Ar_DBStars(a, 17) = StarData(17)
        Ar_DBStars(a, 18) = StarData(18)
        Ar_DBStars(a, 19) = StarData(19)                                                                                            ' Visit Counter
        Call DB_StarSystems_ModEntry()
        Call Stars_ModEntry(StarData(1))                                                                                            ' Update Navigation Table
    End Sub

    Public Sub Check_Market()                                                                               ' Station: Register if Unknown
        Dim MS As String
        ' Nothing is registered or flagged when no station name is present.
        If Current.MarketName <> "" Then
            If Current.MarketID = 0 Then
                MS = "Station not in database"
                Debug_Eventlog(MS)
                Current.MarketID = Markets_FindID(Current.MarketName, Current.StarName, Current.IsCarrier)
                ' Registered is cleared here so that Add_NewMarket passes its guard.
                If Current.MarketID = 0 Then
                    Current.Registered = False
                    MS = "Adding Station"
                    Debug_Eventlog(MS)
                    Call Add_NewMarket()
                    MS = "Station added"
                    Debug_Eventlog(MS)
                End If
            End If
            Current.Registered = True                                                                                           ' Set MarketID and Registered Flag
            Current.MarketPresent = True
            ' A stored type of 0 never clears a market type that is already known.
            If Ar_DBRegMarkets(Current.MarketID, 12) <> 0 Then Current.MarketTypeID = Ar_DBRegMarkets(Current.MarketID, 12)
        End If
    End Sub

    Sub Add_NewMarket()
        ' The method does nothing unless Registered is False and MarketPresent is already True.
        ' Callers must clear Registered first.
        If Current.Registered = False And Current.MarketPresent = True Then
            Dim NewMarket As Boolean = False
            ' The new ID is used directly as the row index in Ar_DBRegMarkets.
            MarketData(1) = GetNewMarketID()
            MarketData(2) = Current.MarketName
            MarketData(3) = Current.StarID
            MarketData(4) = Current.StarName
            MarketData(5) = Current.BodyID
            MarketData(6) = 0                                       ' Distance to StarPort
            MarketData(7) = 0
            MarketData(8) = 0
            MarketData(9) = 0
            MarketData(10) = 0
            MarketData(11) = ""
            MarketData(12) = 0
            ' Carriers start with type 20, but a matching pending registration overwrites column
            ' 12 in the loop below.
            If Current.IsCarrier = True Then MarketData(12) = 20
            MarketData(13) = 0
            MarketData(14) = 0
            MarketData(15) = 0
            MarketData(16) = 0
            MarketData(17) = 0
            MarketData(18) = 0                  ' Fleet Carrier Fuel Capacity
            MarketData(19) = 0                  ' additional Services Flag    Max Jump Range (cFCMaxJumpRange)
            MarketData(20) = 0                  ' Fleet Carrier Max Jump Range
            MarketData(21) = 0                  ' Last Update to Markets vs Shipyard vs Oufitting (if shipyard has been visited -> 1, if Outfitting is visited ->1, if both ->2
            MarketData(22) = ""
            '
            ' get LandingPadSize, Distance from Star
            If MarketEID = SettleID And Current.Planetary = True Then                             ' make sure planet is in the same body
                Try
                    If Current.PlanetRadius = 0 Then Current.PlanetRadius = Convert.ToDouble(GetPlanetRadius())                           ' get planet radius from Game.log when running from Saved Data. This happens when Planet Radius is 0!
                    MarketData(23) = SettleLat
                    MarketData(24) = SettleLon
                    MarketData(25) = 0                                                                                                  ' RefStars N/A at first settlement
                    ' The settlement values are cleared only on success, so they are not reused
                    ' for the next station. If an exception occurs they stay set.
                    SettleID = 0
                    SettleLat = 0
                    SettleLon = 0
                Catch ex As Exception
                    ' Any failure while reading the settlement data falls back to the current
                    ' latitude and longitude.
                    MarketData(23) = Current.Latitude
                    MarketData(24) = Current.Longitude
                    MarketData(25) = 0
                End Try
            Else
                MarketData(23) = Current.Latitude
                MarketData(24) = Current.Longitude
                MarketData(25) = 0
            End If
            ' 
            MarketData(26) = ""                 ' MarketControl     -> Profit Calculation
            MarketData(27) = ""                 ' ControlID        -> Profit Calculation
            MarketData(28) = ""                 ' MarketFeature
            MarketData(29) = ""
            MarketData(30) = ""
            MarketData(31) = 0
            MarketData(32) = 0
            MarketData(33) = 0
            MarketData(34) = 0
            MarketData(35) = 0
            MarketData(36) = 0
            MarketData(37) = ""
            MarketData(38) = Current.EDMarketID                                                                                 ' Market Journal EDSBDataNet Output
            MarketData(39) = ""         ' MarketRuntime
            MarketData(40) = ""         ' LastMarketVisit
            ' Pending registrations match on station name alone, and only the first match is used
            ' because of the Exit For below.
            For x As Integer = 1 To AzToReg ' Get info from TO_Registration and delete content!
                If Ar_ToReg(x, 2) = Current.MarketName Then                                                                         ' get infos for Market data array
                    MarketData(9) = Ar_ToReg(x, 5)                                                                                  ' SystemFaction (Maelstroms)
                    MarketData(6) = Ar_ToReg(x, 6)                                                                                  ' Distance StationToEntry in ls
                    MarketData(7) = Ar_ToReg(x, 7)                                                                                  ' Distance StarPort to Star
                    MarketData(8) = Ar_ToReg(x, 8)                                                                                  ' Distance StarPort to Planet (PriceCalculator)
                    MarketData(12) = Ar_ToReg(x, 9)                                                                                 ' IPP technology
                    MarketData(13) = Ar_ToReg(x, 10)                                                                                ' Distance StationToEntry (if different from 8)
                    MarketData(14) = Ar_ToReg(x, 12)                                                                                ' Landing Pad
                    MarketData(15) = Ar_ToReg(x, 11)                                                                                ' Distance from Star
                    MarketData(16) = Ar_ToReg(x, 13)                                                                                ' TaxRate Prom. to SystemFaction
                    MarketData(17) = Ar_ToReg(x, 14)                                                                                ' Broker Percentage
                    MarketData(18) = Ar_ToReg(x, 15)                                                                                ' Fleet Carrier Fuel Capacity
                    MarketData(20) = Ar_ToReg(x, 16)                                                                                ' State of MaxJumpRange (cFCMaxJumpRange) (fleetcarrier Max Jump Range) = only on Markets
                    For y As Long = 1 To AzDBURegMarkets                                                                            ' If market is in unreg market, delete it
                        If Ar_DBURegMarkets(y, 3) = MarketData(3) And Ar_DBURegMarkets(y, 2) = MarketData(2) Then
                            ' MarketID_UR is set first because DB_URegMarkets_DelEntry takes no
                            ' argument.
                            MarketID_UR = Ar_DBURegMarkets(y, 1)
                            Call DB_URegMarkets_DelEntry()
                            ' The row is blanked rather than removed, so AzDBURegMarkets and the
                            ' other row indexes stay unchanged.
                            Ar_DBURegMarkets(y, 2) = ""                                                                             ' delete in Ar also!
                            Ar_DBURegMarkets(y, 3) = 0
                            ' The reload runs on a thread-pool thread through BeginInvoke, so this
                            ' method carries on before the unregistered list is reread.
                            Call New Action(AddressOf L1_GetURegMarkets).BeginInvoke(Nothing, Nothing)
                            Exit For
                        End If
                    Next
                    Exit For
                End If
            Next
            '
            If MarketData(1) = 1 And AzDBRegMarkets = 0 Then                                                                        ' Add File if empty
                AzDBRegMarkets += 1
                ReDim Ar_DBRegMarkets(MarketData(1), UBound(MarketData))                                                            ' Generate Redim Array & Set Ar Counter Up
            ElseIf MarketData(1) > AzDBRegMarkets Then                                                                              ' increase size of file
                AzDBRegMarkets += 1
                ReDimEx(Ar_DBRegMarkets, MarketData(1), UBound(Ar_DBRegMarkets, 2))                  ' increase size of file
            Else                                                                                                                    ' do not increase size of file
                ' NewMarket True marks a reused row that already exists, which is reset and
                ' modified below rather than added.
                NewMarket = True
            End If
            '
            For x = 1 To UBound(Ar_DBRegMarkets, 2)
                Ar_DBRegMarkets(MarketData(1), x) = MarketData(x)                                                                   ' update RegMarkets Array
            Next
            Call CountContentInSystem(Current.StarID)                                                                               ' for all markets in this system: CsID: overwrite all markets in that system, recount
            '
            If NewMarket = False Then                                                                                               ' Generate new Markets Matrix
                L1_Add_MatrixData()                                                                                                 ' Generate Commodity Matrix for DB
                DB_RegMarkets_AddEntry()
            Else
                L1_Reset_MatrixData(MarketData(1))                                                                                  ' Reset market data
                DB_RegMarkets_ModEntry()
            End If
            '
            Current.Registered = True                                                                                               '  Set MarketID and Registered Flag
            Current.MarketID = MarketData(1)
            '
            L1_Calc_TradeStation_Bubble()                                                                                           ' calculate Trade Station Bubble
            L1_Calc_TradeStation_Discounts()
            L1_Calc_TradeStation_Profits()
            '
            If PanelState.Navigation_Loaded = True Then
                Panel_Navigation.Create_Nav_StarSystemTable()
            End If
            Exit Sub
        End If
    End Sub

End Module
