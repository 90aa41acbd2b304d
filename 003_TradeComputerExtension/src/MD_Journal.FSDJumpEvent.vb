' Processes an FSD jump journal entry: it reads the star system fields from the shared JEntry
' object, normalises them, and writes them into Current while clearing all station, body and
' market state. Factions with influence above zero are collected into Ar_SystemFactions. Each one
' gets an influence trend against Ar_DBFactions and is written back through the faction database
' routines. Order matters: Current is filled before Check_StarSystem runs, and startup loading
' exits before any UI or database work. After that, the faction rows are stored and sorted, open
' panels are refreshed, and the logbook entry comes last.
Imports System.Text.RegularExpressions
Imports System.Data.SQLite
Imports System.Drawing.Drawing2D
Imports System.Runtime.InteropServices.Marshal
Imports Newtonsoft

Partial Module MD_Journal

    ''' <summary>
    ''' Reads JEntry, Timestamp and JournalScan from module state. SetAsCurrentSystem stays False
    ''' during a journal scan, and also for live entries older than LastTimeStampProcessed, so
    ''' UpdatePlayerShip then runs only for the newest live jump.
    ''' </summary>
    Public Sub Event_FSDJump()
        Dim SetAsCurrentSystem As Boolean = False
        If JournalScan = False Then
            If Timestamp >= LastTimeStampProcessed Then
                LastTimeStampProcessed = Timestamp
                SetAsCurrentSystem = True
            End If
        Else
            ' In scan mode the entry is parsed again from JournalScanJSON, so every field below
            ' comes from that text rather than from the live JEntry.
            JEntry = Newtonsoft.Json.JsonConvert.DeserializeObject(Of Object)(JournalScanJSON)
        End If

        Dim TmpArray As Object = New Object(50, 10) {}
        Dim TmpTime As Date
        Dim TmpDate As Long
        Dim TmpDay As Date
        Dim TmpJTime As String
        Dim TmpShipState As String = CL_SuperCruise
        Dim TmpFactions As New List(Of String)
        Dim TmpFactionStates As New List(Of String)
        Dim TmpFactionGov As New List(Of String)
        Dim TmpFactionInf As New List(Of Decimal)
        Dim TmpFactionAlg As New List(Of String)

        ' The upper-cased star name is the key stored in faction rows, and it is compared against
        ' Ar_FactionSystems column 3 near the end.
        Dim TmpStarName As String = UCase(CStr(JEntry("StarSystem")))
        Dim TmpSystemAddress As Long = Convert.ToInt64(CStr(JEntry("SystemAddress")))
        Dim TmpStarPosX As Double = TryCDec(JEntry("StarPos")(0), 0)
        Dim TmpStarPosY As Double = TryCDec(JEntry("StarPos")(1), 0)
        Dim TmpStarPosZ As Double = TryCDec(JEntry("StarPos")(2), 0)
        Dim TmpSystemAllegiance As String = TranslateNames_EDtoVELRELIN(UCase(CStr(JEntry("SystemAllegiance"))))
        ' The raw economy and government values have their "$economy_" or "$government_" prefix
        ' and any ";" stripped before they are mapped.
        Dim TmpSystemEconomy As String = GetRealEconomy(Replace(Replace(JEntry("SystemEconomy"), "$economy_", ""), ";", ""))
        Dim TmpSystemGovernment As String = GetRealGovernment(Replace(Replace(JEntry("SystemGovernment"), "$government_", ""), ";", ""))
        Dim TmpSystemSecurity As String = GetRealSecurityState(JEntry("SystemSecurity"), False)
        Dim TmpSystemPopulation As Decimal = JEntry("Population")
        Dim TmpFriendlyDist As Decimal = TryCDec(JEntry("JumpDist"), 0)
        Dim TmpFuelUsed As Double = TryCDec(JEntry("FuelUsed"), 0)
        Dim TmpFuelLevel As Double = TryCDec(JEntry("FuelLevel"), 0)
        Dim TmpLocalFaction As String
        Dim FactionChcek As String
        Dim JFactions As Object = JEntry("Factions")
        Dim SystemPower As String = UCase(CStr(JEntry("ControllingPower")))
        Dim SystemFactionObj As Object
        ' SystemFaction may arrive as a plain name. If converting it to a string throws, it is
        ' read as an object with Name and FactionState, and that state seeds FactionChcek.
        Try
            TmpLocalFaction = UCase(CStr(JEntry("SystemFaction")))
            FactionChcek = ""
        Catch ex As Exception
            SystemFactionObj = JEntry("SystemFaction")
            TmpLocalFaction = UCase(CStr(SystemFactionObj("Name")))
            FactionChcek = GetRealFactionState(SystemFactionObj("FactionState"), False)
        End Try

        Current.Power = ""
        Current.PowerID = 0
        ' Ar_Powers is 1-based: column 2 holds the name, compared upper-cased, and column 1 holds
        ' the ID. With no match, Power stays "" and PowerID stays 0.
        If IsNothing(SystemPower) = False Then
            For k = 1 To AzPowers
                If UCase(Ar_Powers(k, 2)) = SystemPower Then
                    Current.Power = SystemPower
                    Current.PowerID = CInt(Ar_Powers(k, 1))
                    Exit For
                End If
            Next
        End If

        ' TmpDate is the whole-day OLE Automation date of the timestamp shifted by 1286 years.
        ' TmpJTime is the unshifted time of day, e.g. 14:05:09 gives "14:05:09".
        TmpTime = Timestamp.AddYears(1286)
        TmpDay = Timestamp
        TmpJTime = TmpDay.ToString("HH:mm:ss")
        TmpDate = CLng(Fix(TmpTime.ToOADate))
        JournalDate = CInt(TmpDate)

        ' While exploring, jump distance, date, time and fuel used go into ExploreData slots 4 to
        ' 7.
        If Player.ExplorationActive = True Then ExploreData(4) = TmpFriendlyDist : ExploreData(5) = TmpDate : ExploreData(6) = TmpJTime : ExploreData(7) = TmpFuelUsed

        ' Every faction is appended to the five lists, so list index x matches loop index x. Only
        ' factions with influence above zero are packed into TmpArray rows, and AzSystemFactions
        ' counts those rows. For example, influences 0.5, 0 and 0.3 give rows 0 and 1 and a count
        ' of 2. Column 2 is left empty here for the star ID.
        If Not IsNothing(JFactions) Then
            AzSystemFactions = 0
            ReDim TmpArray(1000, 10)
            For x As Integer = 0 To JFactions.count - 1
                TmpFactions.Add(UCase(CStr(JFactions(x)("Name"))))
                TmpFactionStates.Add(GetRealFactionState(JFactions(x)("FactionState"), False))
                TmpFactionGov.Add(GetRealGovernment(JFactions(x)("Government")))
                TmpFactionInf.Add(TryCDec(JFactions(x)("Influence"), 0))
                TmpFactionAlg.Add(UCase(CStr(JFactions(x)("Allegiance"))))
                If TmpFactionInf(x) > 0 Then
                    TmpArray(AzSystemFactions, 1) = TmpFactions(x)
                    TmpArray(AzSystemFactions, 3) = TmpStarName
                    TmpArray(AzSystemFactions, 4) = TmpFactionStates(x)
                    TmpArray(AzSystemFactions, 5) = TmpFactionGov(x)
                    TmpArray(AzSystemFactions, 6) = TmpFactionInf(x)
                    TmpArray(AzSystemFactions, 7) = TmpFactionAlg(x)
                    TmpArray(AzSystemFactions, 8) = TmpDate
                    TmpArray(AzSystemFactions, 9) = TmpJTime
                    AzSystemFactions = AzSystemFactions + 1
                End If
                ' A matching entry in the Factions list replaces the state taken from
                ' SystemFaction.
                If TmpFactions(x) = TmpLocalFaction Then FactionChcek = TmpFactionStates(x)
            Next
        End If
        LastObjectScanned = ""

        ' After a jump the ship is in supercruise at the star, so every body, station, market and
        ' service field is reset and only system-level data is kept.
        Current.StarName = TmpStarName
        Current.SystemEconomy = TmpSystemEconomy
        Current.SystemGovernment = TmpSystemGovernment
        Current.SystemSecurity = UCase(TmpSystemSecurity)
        Current.SystemFaction = TmpLocalFaction
        Current.SystemFactionState = FactionChcek
        Current.SystemPopulation = TmpSystemPopulation
        If TmpSystemAllegiance = "" Then TmpSystemAllegiance = "NONE"
        Current.SystemAllegiance = TmpSystemAllegiance
        Current.SystemLocation = 0

        Current.StarPosX = TmpStarPosX
        Current.StarPosY = TmpStarPosY
        Current.StarPosZ = TmpStarPosZ

        Current.BodyID = 0
        Current.BodyName = ""
        Current.BodyType = "STAR"
        Current.EconomyAID = 0
        Current.EconomyBID = 0
        Current.Latitude = 0
        Current.Longitude = 0
        Current.StoredID = 0
        Current.MarketID = 0
        Current.MarketName = ""
        Current.MarketPresent = False
        Current.StationGovernment = ""
        Current.StationAllegiance = ""
        Current.StationFaction = ""
        Current.MarketTypeID = 0
        Current.Planetary = False
        Current.PlanetRadius = 0
        Current.GForce = 0
        Current.Registered = False

        Current.RelPosX = 0
        Current.RelPosY = 0
        Current.RelPosZ = 0
        Current.StarID = 0
        Current.Storedname = ""
        Current.UnregisteredID = 0

        Current.Locationname = CL_SSE
        AzObjects = 0

        Current.ServiceBlackmarket = False
        Current.ServiceBroker = False
        Current.ServiceOutfitting = False
        Current.ServiceRearm = False
        Current.ServiceRefuel = False
        Current.ServiceRepair = False
        Current.ServiceShipyard = False
        Current.Services = False
        Current.SystemAddress = TmpSystemAddress

        POS_Loc_Mode = False
        ShipInSupercruise = True

        CurrentShip.CurrentFuelCapacity = TmpFuelLevel

        ' The previous ship state is saved before being overwritten with CL_SuperCruise.
        CL_LastShipState = Current.ShipState
        Current.ShipState = TmpShipState
        Ship_JDistance = CDbl(TmpFriendlyDist)
        Current.PlanetMarkets = 0
        Current.PlanetLocations = 0

        FSSSignals.Clear()
        If SetAsCurrentSystem = True Then UpdatePlayerShip(TmpFriendlyDist)
        If PanelState.Minimap_Loaded Then If Panel_Minimap.Visible Then Panel_Minimap.Hide()
        If PanelState.Map_Loaded Then If Panel_Map.Visible Then Panel_Map.Hide()

        ' Current.StarID was set to 0 above. The GameDES_StarID comparison and the faction rows
        ' below read it after this call.
        Check_StarSystem()
        If GameDES_StarID = Current.StarID Then GameDES_StarID = 0
        Dim UpdateFactionSummary As Boolean
        Dim UpdateFHstory As Boolean

        ' While the startup journal load is still running, processing stops here. Current system
        ' state is updated, but no panels, faction database writes or logbook entries are
        ' produced.
        If VELRELIN_start = True And FinalLoadJD = False Then Exit Sub

        If ClassicUI = True Then
            If Auto_Main_hide = True And Panel_Classic.Opacity = 0 And AutoHide_UI = True Then Show_MainUI()
        ElseIf Auto_Main_hide = True And Panel_MainUI.Opacity = 0 And AutoHide_UI = True Then
            Show_MainUI()
        End If
        If PanelState.Summary_Loaded = True Then If NewSummaryPanel = False Then Panel_Summary.UpdateSummaryData()
        If PanelState.NewSummary_Loaded = True Then If NewSummaryPanel = True Then Panel_Sum2.UpdateSummaryData()
        If IsNothing(JFactions) = False Then
            If JFactions.count > 0 Then
                ReDim Ar_SystemFactions(AzSystemFactions - 1, 10)
                ' Each packed row is copied with Current.StarID in column 2. Column 10 holds the
                ' influence trend and defaults to 0 for factions not yet in Ar_DBFactions.
                For x = 0 To AzSystemFactions - 1 Step 1 ' Loop to match names in list with faction DB
                    UpdateFactionSummary = False
                    Ar_SystemFactions(x, 1) = TmpArray(x, 1)
                    Ar_SystemFactions(x, 2) = Current.StarID
                    Ar_SystemFactions(x, 3) = TmpArray(x, 3)
                    Ar_SystemFactions(x, 4) = TmpArray(x, 4)
                    Ar_SystemFactions(x, 5) = TmpArray(x, 5)
                    Ar_SystemFactions(x, 6) = TmpArray(x, 6)
                    Ar_SystemFactions(x, 7) = TmpArray(x, 7)
                    Ar_SystemFactions(x, 8) = TmpArray(x, 8)
                    Ar_SystemFactions(x, 9) = TmpArray(x, 9)
                    Ar_SystemFactions(x, 10) = 0
                    ' A match needs both star ID and faction name. The trend is 1, 0 or -1 from
                    ' comparing new and stored influence; for example, stored 0.20 and new 0.25
                    ' give 1. The stored state and influence are then updated in memory.
                    For f = 1 To AzDBFactions
                        If ((Ar_DBFactions(f, 2) = Current.StarID) And (Ar_DBFactions(f, 1) = Ar_SystemFactions(x, 1))) Then
                            UpdateFactionSummary = True
                            If Ar_SystemFactions(x, 6) > Ar_DBFactions(f, 6) Then Ar_DBFactions(f, 10) = 1
                            If Ar_SystemFactions(x, 6) = Ar_DBFactions(f, 6) Then Ar_DBFactions(f, 10) = 0
                            If Ar_SystemFactions(x, 6) < Ar_DBFactions(f, 6) Then Ar_DBFactions(f, 10) = -1
                            Ar_SystemFactions(x, 10) = Ar_DBFactions(f, 10)
                            Ar_DBFactions(f, 4) = Ar_SystemFactions(x, 4)
                            Ar_DBFactions(f, 6) = Ar_SystemFactions(x, 6)
                            Exit For
                        End If
                    Next

                    ' FactionData receives columns 1 to 10 of the current row before the database
                    ' calls that follow.
                    For H = 1 To 10 Step 1
                        FactionData(H) = Ar_SystemFactions(x, H)
                    Next

                    ' A faction already present in Ar_DBFactions has DB_Factions_DelEntry run
                    ' before DB_Factions_AddEntry. Otherwise only the add runs.
                    If UpdateFactionSummary = True Then DB_Factions_DelEntry()
                    DB_Factions_AddEntry()

                    ' Once any row matches a tracked faction, the search is skipped for the
                    ' remaining rows. The flag starts False as an uninitialised Boolean.
                    If UpdateFHstory = False Then ' If false check if need to update
                        For t = 1 To AzTrackFaction 'Loop to find tracked factions in system
                            If x <= UBound(Ar_SystemFactions, 1) Then If Ar_TrackFaction(t) = Ar_SystemFactions(x, 1) Then UpdateFHstory = True
                        Next
                    End If
                Next
                ' IMP_Factions runs once after all rows are written. Faction history is deleted
                ' and re-added only when a tracked faction is present in this system.
                IMP_Factions()
                If UpdateFHstory = True Then
                    DB_FactionHistory_DelEntries()
                    DB_FactionHistory_AddEntries()
                End If
                ' ArrSort is given -6 and the last row index. It runs only when there are at least
                ' two rows.
                If AzSystemFactions > 1 And UBound(Ar_SystemFactions, 1) > 0 Then
                    ArrSort(-6, Ar_SystemFactions, AzSystemFactions - 1)
                End If
            End If
        End If

        ' The connection buttons are hidden in whichever UI is active. The main UI also recentres
        ' the trade panel.
        If ClassicUI = True Then
            Panel_Classic.BTN_EDMC.Visible = False
            Panel_Classic.BTN_EDMC_TopLine.Visible = False
            Panel_Classic.BTN_EDMC_BotLine.Visible = False
        Else
            Panel_MainUI.BTN_Connect.Visible = False
            Move_Trade2Center()
        End If

        ' When the cartography panel is loaded but hidden, SystemViewID is reset to 0.
        If PanelState.Cartography_Loaded Then If Panel_Cartography.Visible = False Then SystemViewID = 0

        Fuel_Monitor()
        Relay_Sphere_Monitor()

        ' FactionID 0 shows this system's factions. A positive FactionID re-queries the tracked
        ' faction's systems and stores this star's position as a 1-based FactionSubID. If the star
        ' is absent, the previous FactionSubID is kept and used by the query below.
        If PanelState.Factions_Loaded Then
            If Panel_Factions.Visible = True Then
                If Panel_Factions.FactionID = 0 Then
                    Panel_Factions.Show_SystemDetails()
                    Panel_Factions.Sort_FactionsInSystem()
                    Panel_Factions.Show_FactionsInSystem()
                End If
                If Panel_Factions.FactionID > 0 Then
                    Panel_Factions.QRY_FactionSystems(Ar_TrackFaction(Panel_Factions.FactionID))
                    Panel_Factions.Sort_FactionSystems()
                    Panel_Factions.Show_FactionSystems()
                    For F = 0 To Panel_Factions.AzFactionSystems - 1 Step 1
                        If Panel_Factions.Ar_FactionSystems(F, 3) = TmpStarName Then Panel_Factions.FactionSubID(Panel_Factions.FactionID) = F + 1 : Exit For
                    Next

                    Panel_Factions.QRY_FactionsInSystem(CStr(Panel_Factions.Ar_FactionSystems(Panel_Factions.FactionSubID(Panel_Factions.FactionID) - 1, 3)))
                    Panel_Factions.Sort_FactionsInSystem()
                    Panel_Factions.Show_FactionsInSystem()
                End If
            End If
        End If

        ' The shopping alert check and the logbook entry run last, after Current and the faction
        ' data are fully updated.
        ShoppingAlertCheck()
        Add_Logbook_Entry()
    End Sub

End Module
