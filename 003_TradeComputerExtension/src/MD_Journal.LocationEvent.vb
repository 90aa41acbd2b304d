' Turns one Location journal entry into the program's current position and refreshes everything
' that depends on it. The entry comes either from the live stream or from JournalScanJSON during a
' re-scan. It is copied into the shared Current record: star, body, power, market type, planetary
' flags and ship state. Check_StarSystem then runs, and during startup before the final load the
' work stops there. Otherwise the system's factions are written to the faction tables with an
' influence trend, an unregistered station is added as a new market, and the loaded panels,
' logbook and ship are refreshed.
Imports System.Data.SQLite

Imports System.Text.RegularExpressions
Imports System.Environment

Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq

Partial Module MD_Journal

    ''' <summary>
    ''' Reads from module-level state (JEntry, Timestamp, Current, the Ar_/Az arrays) and writes its
    ''' results back there, so the later steps rely on the Current fields set near the top.
    ''' </summary>
    Public Sub Event_Location()

        'Logfile monitoring
        'Automatic EDDN synchronization

        'Position detection
        'Market detection

        Dim Ct As Integer = 0

        ' Interpret Location scan
        If JournalScan = False Then
            ' In the live path JEntry is not reassigned here, so it must already hold this entry;
            ' the processed timestamp only moves forward, never back.
            If Timestamp >= LastTimeStampProcessed Then LastTimeStampProcessed = Timestamp
        Else
            ' Deserializing to Object yields a late-bound JSON object, so every JEntry("...")
            ' lookup below is late-bound and a missing key gives Nothing rather than an error.
            JEntry = JsonConvert.DeserializeObject(Of Object)(JournalScanJSON)
        End If

        ' Compacted table of factions with positive influence, indexed by Ct; rows 0 to 50 exist
        ' and columns 1 and 3 to 9 are filled, while column 2 is left for the StarID added later
        ' in Ar_SystemFactions.
        Dim ArDockStation(50, 10)

        ' These parallel lists are indexed by the faction's position in the entry's Factions
        ' array, not by Ct, so they also hold zero-influence factions.
        Dim FactName As New List(Of String)
        Dim FactState As New List(Of String)
        Dim FactInfluence As New List(Of Decimal)
        Dim FactGovernment As New List(Of String)
        Dim FactAllegiance As New List(Of String)

        Dim CurrentSuperCruiseState As String = CL_SuperCruise

        Dim SystemDocked As Boolean = JEntry("Docked")
        Dim SystemStation As String = UCase(JEntry("StationName"))
        Dim SystemStationType As String = UCase(JEntry("StationType"))

        Dim SystemName As String = UCase(JEntry("StarSystem"))
        ' Going through CStr lets the late-bound token be parsed as a 64-bit integer.
        Dim SystemAddress As Int64 = Convert.ToInt64(CStr(JEntry("SystemAddress")))

        ' StarPos is read as a three-element array in X, Y, Z order; a value TryCDec cannot
        ' convert becomes 0.
        Dim StarX As Double = CDbl(TryCDec(JEntry("StarPos")(0), 0))
        Dim StarY As Double = CDbl(TryCDec(JEntry("StarPos")(1), 0))
        Dim StarZ As Double = CDbl(TryCDec(JEntry("StarPos")(2), 0))

        Dim SystemAllegiance As String = TranslateNames_EDtoVELRELIN(UCase(JEntry("SystemAllegiance")))
        ' The prefix and semicolon are stripped before translation, so "$economy_Industrial;" is
        ' passed on as "Industrial".
        Dim SystemEconomy As String = GetRealEconomy(Replace(Replace(JEntry("SystemEconomy"), "$economy_", ""), ";", ""))
        Dim SystemGovernment As String = GetRealGovernment(Replace(Replace(JEntry("SystemGovernment"), "$government_", ""), ";", ""))
        Dim SystemSecurity As String = GetRealSecurityState(JEntry("SystemSecurity"), False)

        Dim SystemPopulation As Decimal = JEntry("Population")

        Dim BodyName As String = UCase(JEntry("Body"))
        Dim BodyID As Integer = JEntry("BodyID")

        Dim Factionlist = JEntry("Factions")

        Dim SystemFaction As String = ""
        Dim SystemFactionState As String = "" 'UNKNOWN

        Dim LandingPads = JEntry("LandingPads")

        ' SystemFaction comes either as an object with Name and FactionState or as a plain string;
        ' indexing a plain value by "Name" throws, and the catch then treats the whole value as
        ' the name with no state.
        Try        'Retrieve system faction data
            Dim SystemFactionData = JEntry("SystemFaction")
            SystemFaction = UCase(SystemFactionData("Name"))
            SystemFactionState = GetRealFactionState(SystemFactionData("FactionState"), False)
        Catch ex As Exception
            SystemFaction = UCase(JEntry("SystemFaction"))
            SystemFactionState = ""
        End Try

        Dim LocationBody As String = UCase(JEntry("Body"))
        Dim LocationBodyType As String = UCase(JEntry("BodyType"))
        Dim BodyLatitude As Decimal = TryCDec(JEntry("Latitude"), 0)
        Dim BodyLongitude As Decimal = TryCDec(JEntry("Longitude"), 0)
        Dim BodyDistance As Decimal = TryCDec(JEntry("DistFromStarLS"), 0)

        Dim LocationControllingPower As String = UCase(JEntry("ControllingPower"))

        ' Kept so it can be stored in MarketData(38) if the station is registered below.
        MarketEID = Convert.ToInt64(JEntry("MarketID"))

        'Reset Power to avoid persistent powerdata
        Current.Power = ""
        ' Without this reset a system with no matching power would keep the previous system's
        ' power.
        Current.PowerID = 0

        'Lookup powerdata in internal Power-array using the name and capture the ID on success
        If Not IsNothing(LocationControllingPower) Then
            ' Ar_Powers rows start at 1; column 2 is compared in upper case against the entry's
            ' power name and column 1 supplies the ID of the first match.
            For ctr = 1 To AzPowers
                If UCase(Ar_Powers(ctr, 2)) = LocationControllingPower Then
                    Current.Power = LocationControllingPower
                    Current.PowerID = Ar_Powers(ctr, 1)
                    Exit For
                End If
            Next
        End If

        'Convert to game timestamp
        Dim GameDate As New DateTime
        ' The in-game date is the real timestamp plus 1286 years, so a 2020 timestamp gives year
        ' 3306; ExplD is that date's whole-day OLE number (Fix drops the time fraction) and ExplT
        ' is the unshifted time of day.
        GameDate = Timestamp.AddYears(1286)
        Dim GameTime As New DateTime
        GameTime = Timestamp
        Dim ExplT As String = GameTime.ToString("HH:mm:ss")
        Dim ExplD As Long = CLng(Fix(GameDate.ToOADate))
        JournalDate = CInt(ExplD)

        ' An active exploration run restarts from this event's date and time, with start system
        ' and speed reset to 0.
        If Player.ExplorationActive = True Then
            ExploreData(4) = 0 'StartSystemID
            ExploreData(5) = ExplD 'StartDate
            ExploreData(6) = ExplT 'StartTime   
            ExploreData(7) = 0 'ExploreSpeed
        End If

        If Not IsNothing(Factionlist) Then
            For ctr = 0 To CInt(Factionlist.count - 1)
                FactName.Add(UCase(Factionlist(ctr)("Name")))
                FactState.Add(GetRealFactionState(Factionlist(ctr)("FactionState"), False))
                FactGovernment.Add(GetRealGovernment(Factionlist(ctr)("Government")))
                FactInfluence.Add(TryCDec(Factionlist(ctr)("Influence"), 0))
                FactAllegiance.Add(UCase(Factionlist(ctr)("Allegiance")))

                ' Only positive influence gets a row, so influences 0.5, 0 and 0.5 fill rows 0 and
                ' 1 and leave Ct at 2.
                If CDec(FactInfluence(ctr)) > 0 Then
                    ArDockStation(Ct, 1) = FactName(ctr)
                    ArDockStation(Ct, 3) = SystemName
                    ArDockStation(Ct, 4) = FactState(ctr)
                    ArDockStation(Ct, 5) = FactGovernment(ctr)
                    ArDockStation(Ct, 6) = FactInfluence(ctr)
                    ArDockStation(Ct, 7) = FactAllegiance(ctr)
                    ArDockStation(Ct, 8) = ExplD
                    ArDockStation(Ct, 9) = ExplT
                    Ct += 1
                End If

                ' A matching faction supplies the state, which fills the empty state left by the
                ' plain-string form of SystemFaction.
                If FactName(ctr) = SystemFaction Then
                    SystemFactionState = FactState(ctr)
                End If
            Next
        End If

        Current.StarName = SystemName
        ' The StarID resolved here is what the faction rows and any new market record are keyed
        ' on.
        Current.StarID = Stars_FindID(Current.StarName, 0)

        Current.MarketName = SystemStation
        Current.BodyName = LocationBody
        Current.BodyType = LocationBodyType
        ' A missing or zero BodyID keeps the previous Current.BodyID.
        If BodyID <> 0 Then Current.BodyID = BodyID

        ' Docked locations are named after the station, others after the body; the planet branch
        ' and market registration below can rename it again.
        If SystemDocked = True Then
            ShipState.Docked = True
            Current.ShipState = CL_Docked
            Current.Locationname = Current.MarketName
        Else
            Current.Locationname = Current.BodyName
        End If

        Current.SystemEconomy = SystemEconomy
        If SystemAllegiance = "" Then SystemAllegiance = "NONE"
        Current.SystemAllegiance = SystemAllegiance
        Current.SystemFaction = SystemFaction
        Current.SystemFactionState = SystemFactionState
        Current.SystemGovernment = SystemGovernment
        Current.SystemSecurity = UCase(SystemSecurity) ' Gather it from session events later on.
        Current.SystemPopulation = SystemPopulation
        Current.StarPosX = StarX
        Current.StarPosY = StarY
        Current.StarPosZ = StarZ

        ' The BodyType checks further down assign Planetary in every branch and decide its final
        ' value.
        Current.Planetary = IsPlanetary()

        ' MarketID 0 and Registered False are what the registration test after Check_PositionByID
        ' reads, so each Location event starts them from zero.
        Current.StoredID = 0
        Current.MarketID = 0

        Current.PlanetRadius = 0

        If BodyLatitude <> 0 Or BodyLongitude <> 0 Then Current.Planetary = True
        Current.GForce = 0
        Current.MarketTypeID = 0
        Current.EconomyAID = 0
        Current.EconomyBID = 0
        Current.Registered = False

        ShipInSupercruise = False
        Current.SystemAddress = SystemAddress

        ' Get Market Type ID
        If Not IsNothing(SystemStationType) AndAlso SystemStationType <> "" Then
            For ctr = 1 To AzType
                If Replace(Ar_DBType(ctr, 2), " ", "").ToString.Contains(Replace(SystemStationType, " ", "")) Then
                    Current.MarketTypeID = Ar_DBType(ctr, 1)
                    Debug_Eventlog("Market type identified at ID " & ctr & " (" & Ar_DBType(ctr, 2) & ")")
                    Exit For
                End If
            Next

            ' These fixed IDs replace whatever the table match found for these station types.
            If SystemStationType = "BERNAL" Then Current.MarketTypeID = 19
            If SystemStationType = "SURFACESTATION" Then Current.MarketTypeID = 13
            If SystemStationType = "CRATERPORT" Then Current.MarketTypeID = 13
            If SystemStationType = "CRATEROUTPOST" Then Current.MarketTypeID = 14
            If SystemStationType = "FLEETCARRIER" Then Current.MarketTypeID = 20
            ' Settlements are typed by pad sizes: no large and some medium gives 22, no large or
            ' medium but some small gives 21, and anything else, including any large pad or no pad
            ' data, gives 23; Small=1, Medium=0, Large=0 gives 21.
            If SystemStationType = "ONFOOTSETTLEMENT" Then
                If Not IsNothing(LandingPads) Then
                    Dim St As Integer = 0
                    Dim Mt As Integer = 0
                    Dim Lg As Integer = 0

                    ' Key presence is checked in the JSON text before the indexed read, so an
                    ' absent size stays 0.
                    If LandingPads.ToString.Contains("Small") Then St = LandingPads("Small")
                    If LandingPads.ToString.Contains("Medium") Then Mt = LandingPads("Medium")
                    If LandingPads.ToString.Contains("Large") Then Lg = LandingPads("Large")
                    If Lg = 0 And Mt > 0 Then
                        Current.MarketTypeID = 22
                    ElseIf Lg = 0 And St > 0 Then
                        Current.MarketTypeID = 21
                    Else
                        Current.MarketTypeID = 23
                    End If
                Else
                    Current.MarketTypeID = 23
                End If
            End If
        End If

        ' A zero coordinate leaves the previous latitude or longitude in place, and those values
        ' are stored in MarketData(23) and (24) on registration.
        If BodyLatitude <> 0 Then Current.Latitude = CDbl(BodyLatitude)
        If BodyLongitude <> 0 Then Current.Longitude = CDbl(BodyLongitude)

        If Current.BodyType = "PLANETARYRING" Then
            Current.Planetary = False

        ElseIf Current.BodyType = "PLANET" Then
            Current.Planetary = True
            If Current.MarketName <> "" And SystemDocked = True Then Current.Locationname = Current.MarketName

            Current.PlanetRadius = GetPlanetRadius()

        Else
            ' For any body that is neither a planet nor a ring the body name is cleared, while the
            ' location name set earlier from it is kept.
            Current.Planetary = False
            Current.BodyName = ""
        End If

        If PanelState.Cartography_Loaded Then
            ' A hidden cartography panel loses its selected system view.
            If Panel_Cartography.Visible = False Then SystemViewID = 0
        End If

        ' A market counts as present at a station body with a known station type or whenever
        ' docked; otherwise the ship is set to normal flight.
        If (Current.BodyType = "STATION" And SystemStationType <> "") Or SystemDocked = True Then
            Current.MarketPresent = True
            If SystemDocked = True Then Current.ShipState = CL_Docked
        Else
            Current.MarketPresent = False
            Current.ShipState = CL_NormalFlight
        End If
        ' Stored so the previous ship state is available to later events.
        CL_LastShipState = Current.ShipState

        If PanelState.Minimap_Loaded Then Panel_Minimap.MiniMapTracker_ReadFile()

        ' If docking is not registered in-game, then hide the UI
        If SystemDocked = False Then
            ' While not docked the classic UI hides its three EDMC buttons, and the main UI hides
            ' its connect button and moves the trade view to the centre.
            If ClassicUI = True Then
                Panel_Classic.BTN_EDMC.Visible = False
                Panel_Classic.BTN_EDMC_TopLine.Visible = False
                Panel_Classic.BTN_EDMC_BotLine.Visible = False
            Else
                Panel_MainUI.BTN_Connect.Visible = False
                Move_Trade2Center()
            End If
        End If

        ' Check and retrieve Star system data
        Check_StarSystem()

        ' During startup before the final journal load only the position is taken; factions,
        ' registration, panels and logbook are skipped.
        If VELRELIN_start = True And FinalLoadJD = False Then
            Return
        End If

        If Not IsNothing(Factionlist) AndAlso Factionlist.count > 0 Then
            ' Factions preset - Insert data in any case, even if the player has left the tool open and skipped updates.
            Dim FactionModified As Boolean = False
            Dim TrackerModified As Boolean = False

            ' Sized to the Ct positive-influence factions; with Ct = 0 the array is empty and the
            ' loop below does not run.
            ReDim Ar_SystemFactions(Ct - 1, 10)
            AzSystemFactions = Ct

            For ctr = 0 To Ct - 1
                FactionModified = False

                Ar_SystemFactions(ctr, 1) = ArDockStation(ctr, 1)
                Ar_SystemFactions(ctr, 2) = Current.StarID
                Ar_SystemFactions(ctr, 3) = ArDockStation(ctr, 3)
                Ar_SystemFactions(ctr, 4) = ArDockStation(ctr, 4)
                Ar_SystemFactions(ctr, 5) = ArDockStation(ctr, 5)
                Ar_SystemFactions(ctr, 6) = ArDockStation(ctr, 6)
                Ar_SystemFactions(ctr, 7) = ArDockStation(ctr, 7)
                Ar_SystemFactions(ctr, 8) = ArDockStation(ctr, 8)
                Ar_SystemFactions(ctr, 9) = ArDockStation(ctr, 9)
                Ar_SystemFactions(ctr, 10) = 0

                ' An existing database row is found by StarID plus faction name; its column 10
                ' gets the trend, for example 0.30 stored and 0.35 now gives 1, and its state and
                ' influence are updated.
                For ctr2 = 1 To AzDBFactions
                    If Ar_DBFactions(ctr2, 2) = Current.StarID And
                    Ar_DBFactions(ctr2, 1) = Ar_SystemFactions(ctr, 1) Then
                        FactionModified = True  'If found, set modified to true to change instead of add an entry in the database.

                        If Ar_SystemFactions(ctr, 6) > Ar_DBFactions(ctr2, 6) Then Ar_DBFactions(ctr2, 10) = 1  ' Up - Influence increased
                        If Ar_SystemFactions(ctr, 6) = Ar_DBFactions(ctr2, 6) Then Ar_DBFactions(ctr2, 10) = 0  ' Equal - No changes in Influence
                        If Ar_SystemFactions(ctr, 6) < Ar_DBFactions(ctr2, 6) Then Ar_DBFactions(ctr2, 10) = -1 ' Down - Influence decreased

                        Ar_DBFactions(ctr2, 4) = Ar_SystemFactions(ctr, 4)
                        Ar_DBFactions(ctr2, 6) = Ar_SystemFactions(ctr, 6)
                        Ar_SystemFactions(ctr, 10) = Ar_DBFactions(ctr2, 10)
                        Exit For
                    End If
                Next
                ' FactionData carries the row to the database routines; an existing row is deleted
                ' and re-added, which acts as an update.
                For ctr2 = 1 To 10
                    FactionData(ctr2) = Ar_SystemFactions(ctr, ctr2)
                Next
                If FactionModified = True Then DB_Factions_DelEntry()
                DB_Factions_AddEntry()
                ' Once any faction in this system is tracked the flag stays True for the rest of
                ' the loop.
                If TrackerModified = False Then
                    For ctr2 = 1 To AzTrackFaction
                        If Ar_TrackFaction(ctr2) = Ar_SystemFactions(ctr, 1) Then
                            TrackerModified = True  'If found, set modified to true to add extra entry in factionhistory.
                        End If
                    Next
                End If
            Next

            ' Runs after every faction row has been written.
            IMP_Factions()

            ' Update Factionhistory database too
            If TrackerModified = True Then
                DB_FactionHistory_DelEntries()
                DB_FactionHistory_AddEntries()
            End If

            ' Rows are sorted on column 6, the influence, when there is more than one.
            If AzSystemFactions > 1 Then ArrSort(-6, Ar_SystemFactions, AzSystemFactions - 1)
        End If

        ' Check and retrieve Position data
        Check_PositionByID()

        'Automatic EDDN Synchronization - Add new Markets
        If Current.Registered = False And Current.MarketID = 0 Then

            'If at a station and not registered, add it to the database, retrieve the new marketID and continue processing
            If Current.MarketPresent Then
                Dim RegMarketModified As Boolean

                ' MarketData is the record passed to the market database routines; most slots
                ' start at 0 or empty and are filled below when pending data exists.
                MarketData(1) = GetNewMarketID()
                MarketData(2) = Current.MarketName
                MarketData(3) = Current.StarID
                MarketData(4) = Current.StarName
                MarketData(5) = Current.BodyID
                MarketData(6) = 0 'Latitude
                MarketData(7) = 0 'Longitude
                MarketData(8) = 0 'Radius
                MarketData(9) = 0 'Gravity
                ' Slot 9 takes the distance from the star when it is positive, but a pending
                ' registration entry below overwrites it.
                If BodyDistance > 0 Then MarketData(9) = BodyDistance 'Distance from star System
                MarketData(10) = 0 'Godmode
                MarketData(11) = "" 'DiscoveryState
                MarketData(12) = Current.MarketTypeID 'TypeID
                MarketData(13) = 0 'EconomyAID
                MarketData(14) = 0 'EconomyBID
                MarketData(15) = 0 'Allegiance
                MarketData(16) = 0 'Security
                MarketData(17) = 0 'Government
                MarketData(18) = 0 'Update entry
                MarketData(19) = 0 'No buy-threshold
                MarketData(20) = 0 'Changed
                MarketData(21) = 0 'Deleted
                MarketData(22) = "" 'ImportProcessed
                MarketData(23) = Current.Latitude
                MarketData(24) = Current.Longitude
                MarketData(25) = 0 'EM_Status
                MarketData(26) = "" 'EM_Updated
                MarketData(27) = "" 'EM_Registered
                MarketData(28) = "" 'EM_DT
                MarketData(29) = "" 'EM_CA
                MarketData(30) = "" 'Access 1
                MarketData(31) = 0 'Access 2
                MarketData(32) = 1 'Surface
                MarketData(33) = 0 'GX
                MarketData(34) = 0 'GY
                MarketData(35) = 0 'GZ
                MarketData(36) = 0 'GID64
                MarketData(37) = "" 'MapStatus
                MarketData(38) = MarketEID
                MarketData(39) = ""
                MarketData(40) = ""

                ' A pending registration entry with the same market name supplies the body and
                ' economy details; only the first match is used.
                For ctr As Integer = 1 To AzToReg
                    If Ar_ToReg(ctr, 2) = Current.MarketName Then
                        MarketData(9) = Ar_ToReg(ctr, 5) 'gravity
                        MarketData(6) = Ar_ToReg(ctr, 6) 'atmosphere
                        MarketData(7) = Ar_ToReg(ctr, 7) 'volcanism
                        MarketData(8) = Ar_ToReg(ctr, 8) 'terraform state
                        MarketData(12) = Ar_ToReg(ctr, 9) 'marketTypeID
                        MarketData(13) = Ar_ToReg(ctr, 10) 'Economy A ID
                        MarketData(14) = Ar_ToReg(ctr, 12) 'Economy B ID
                        MarketData(15) = Ar_ToReg(ctr, 11) 'Level of control
                        MarketData(16) = Ar_ToReg(ctr, 13) 'Level of WMD
                        MarketData(17) = Ar_ToReg(ctr, 14) 'Level of unrest
                        MarketData(18) = Ar_ToReg(ctr, 15) 'No orbital construction
                        MarketData(20) = Ar_ToReg(ctr, 16) 'Game updated

                        ' An unregistered-market row with the same star and name is removed from
                        ' the database and blanked in memory, and the list is reloaded on a
                        ' background thread through BeginInvoke.
                        For ctm As Long = 1 To AzDBURegMarkets
                            If Ar_DBURegMarkets(ctm, 3) = MarketData(3) And Ar_DBURegMarkets(ctm, 2) = MarketData(2) Then
                                ' Entry was found, set from to update an existing entry

                                MarketID_UR = Ar_DBURegMarkets(ctm, 1)
                                DB_URegMarkets_DelEntry()
                                Ar_DBURegMarkets(ctm, 2) = ""
                                Ar_DBURegMarkets(ctm, 3) = 0
                                Dim caller As New System.Action(AddressOf L1_GetURegMarkets)
                                caller.BeginInvoke(Nothing, Nothing)
                                Exit For
                            End If
                        Next

                        Exit For
                    End If
                Next

                ' Without a type ID from pending data the type is detected again with the same
                ' rules as above and stored in slot 12.
                If MarketData(12) = 0 Then

                    For ctr As Long = 1 To AzType
                        If Replace(Ar_DBType(ctr, 2), " ", "").ToString.Contains(Replace(SystemStationType, " ", "")) Then
                            Current.MarketTypeID = Ar_DBType(ctr, 1)
                            Exit For
                        End If
                    Next

                    If SystemStationType = "BERNAL" Then Current.MarketTypeID = 19
                    If SystemStationType = "SURFACESTATION" Then Current.MarketTypeID = 13
                    If SystemStationType = "CRATERPORT" Then Current.MarketTypeID = 13
                    If SystemStationType = "CRATEROUTPOST" Then Current.MarketTypeID = 14
                    If SystemStationType = "FLEETCARRIER" Then Current.MarketTypeID = 20
                    If SystemStationType = "ONFOOTSETTLEMENT" Then
                        If Not IsNothing(LandingPads) Then
                            Dim St As Integer = 0
                            Dim Mt As Integer = 0
                            Dim Lg As Integer = 0

                            If LandingPads.ToString.Contains("Small") Then St = LandingPads("Small")
                            If LandingPads.ToString.Contains("Medium") Then Mt = LandingPads("Medium")
                            If LandingPads.ToString.Contains("Large") Then Lg = LandingPads("Large")
                            If Lg = 0 And Mt > 0 Then
                                Current.MarketTypeID = 22
                            ElseIf Lg = 0 And St > 0 Then
                                Current.MarketTypeID = 21
                            Else
                                Current.MarketTypeID = 23
                            End If
                        Else
                            Current.MarketTypeID = 23
                        End If
                    End If
                    MarketData(12) = Current.MarketTypeID
                End If

                ' Check market existence and fill in db variables
                MarketData_Check()

                ' Check whether the data must be inserted or updated in both the database and runtime variables
                If MarketData(1) = 1 And AzDBRegMarkets = 0 Then
                    AzDBRegMarkets += 1
                    ReDim Ar_DBRegMarkets(MarketData(1), UBound(MarketData))
                ElseIf MarketData(1) > AzDBRegMarkets Then
                    AzDBRegMarkets += 1
                    ReDimEx(Ar_DBRegMarkets, MarketData(1), UBound(Ar_DBRegMarkets, 2))
                Else
                    RegMarketModified = True
                End If

                ' Insert the data in the application
                For ctr As Integer = 1 To UBound(Ar_DBRegMarkets, 2)
                    ' Every column of the target row is overwritten from MarketData.
                    Ar_DBRegMarkets(MarketData(1), ctr) = MarketData(ctr)
                Next

                CountContentInSystem(Current.StarID)

                ' Add in the database
                If RegMarketModified = False Then
                    L1_Add_MatrixData()
                    DB_RegMarkets_AddEntry()
                Else
                    L1_Reset_MatrixData(MarketData(1))
                    DB_RegMarkets_ModEntry()
                End If

                ' Marking the market registered and taking its ID and name prevents this branch
                ' from running for it again, before the trade calculations are redone and the
                ' position check repeats with the new market known.
                Current.Registered = True
                Current.MarketID = CInt(MarketData(1))
                Current.Locationname = CStr(MarketData(2))

                L1_Calc_TradeStation_Bubble()
                L1_Calc_TradeStation_Discounts()
                L1_Calc_TradeStation_Profits()

                If PanelState.Navigation_Loaded = True Then Panel_Navigation.Create_Nav_StarSystemTable()

                Check_PositionByID()
            End If
        Else
            Check_Market()
        End If

        If PanelState.Factions_Loaded = True Then
            If Panel_Factions.Visible = True Then
                ' Faction Panel is visible, update content
                If Panel_Factions.FactionID = 0 Then
                    Panel_Factions.Show_SystemDetails()
                    Panel_Factions.Sort_FactionsInSystem()
                    Panel_Factions.Show_FactionsInSystem()
                End If
                If Panel_Factions.FactionID > 0 Then
                    Panel_Factions.QRY_FactionSystems(Ar_TrackFaction(Panel_Factions.FactionID))
                    Panel_Factions.Sort_FactionSystems()
                    Panel_Factions.Show_FactionSystems()

                    For ctr As Integer = 0 To Panel_Factions.AzFactionSystems - 1
                        If Panel_Factions.Ar_FactionSystems(ctr, 3) = SystemName Then
                            Panel_Factions.FactionSubID(Panel_Factions.FactionID) = ctr + 1
                            Exit For
                        End If
                    Next

                    Panel_Factions.QRY_FactionsInSystem(Panel_Factions.Ar_FactionSystems(Panel_Factions.FactionSubID(Panel_Factions.FactionID) - 1, 3))
                    Panel_Factions.Sort_FactionsInSystem()
                    Panel_Factions.Show_FactionsInSystem()
                End If
            End If
        End If

        ' Get Planets and Markets count
        If Current.Planetary Then
            Current.PlanetMarkets = Count_PlanetMarkets(Current.StarID, Current.BodyName, Current.BodyID)
            Current.PlanetLocations = Count_PlanetLocations(Current.StarID, Current.BodyName, Current.BodyID)
        End If


        ' Only the summary panel matching NewSummaryPanel is updated.
        If PanelState.Summary_Loaded = True Then
            If NewSummaryPanel = False Then Panel_Summary.UpdateSummaryData()  'Update Summary data
        End If

        If PanelState.NewSummary_Loaded = True Then
            If NewSummaryPanel = True Then Panel_Sum2.UpdateSummaryData()  'Update Summary data
        End If

        ' Add Logbook?
        If AzLogbook = 0 Then
            If Current.StarID <> 0 Then
                ' Always create a new logbook entry when there is no data to refer to.
                Add_Logbook_Entry()
            End If
        Else
            If Current.Locationname <> Ar_DBLogbook(AzLogbook, 5) Then
                ' Just add a logbook entry when there is a deviation.
                Add_Logbook_Entry()
            End If
        End If

        ' The relay monitor is skipped during startup, while the player ship is updated in every
        ' case that reaches here.
        If VELRELIN_start = False Then Relay_Sphere_Monitor()
        UpdatePlayerShip(0)
    End Sub

End Module
