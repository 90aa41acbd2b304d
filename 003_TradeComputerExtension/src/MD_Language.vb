''' <summary>
''' Puts the selected language's display names into the shared lookup tables and translates the
''' interface captions. Set_Language copies names from each Ar_LANG_ table into the matching working
''' table. Some tables are upper-cased on the way, and the player's stored rank titles are then
''' refreshed from the new rows. CL_Preprocess passes English caption keys through CheckLang into
''' module-level CL_ variables, calling LoadUpdate between groups. It finishes by building the
''' LocationTypes array from those captions. Both routines only write globals, so anything that has
''' already read the old texts keeps them.
''' </summary>
Module MD_Language
    Public Sub Set_Language()
        ' Language ID 0 returns at once and leaves every table and rank title as it is. For any
        ' other ID, the single-name language tables hold the translation in column 2 + ID; for
        ' example, ID 1 reads column 3.
        If VELRELIN_LanguageID = 0 Then Return

        ' All counters are Long. Most tables are walked from row 1 to their Az count, so row 0 is
        ' left alone except in the economy table.
        Dim I_Goods, I_Category, I_Economy, I_Allegiance, I_Rank, I_Type, I_Elements, I_Factions, I_Rares, I_FactionStates, I_SecurityStates, I_StarTypes, I_Atmosphere, I_Volcanism, I_PlanetClass As Long
        ' Goods and category names are upper-cased, so they keep the same casing as other
        ' upper-case texts in the tables.
        For I_Goods = 1 To AzGoods
            Ar_DBGoods(I_Goods, 2) = UCase(Ar_LANG_Goods(I_Goods, 2 + VELRELIN_LanguageID))
        Next

        For I_Category = 1 To AzCategory
            Ar_DBCategory(I_Category, 2) = UCase(Ar_LANG_Category(I_Category, 2 + VELRELIN_LanguageID))
        Next

        ' The economy table is zero-based: rows 0 to AzEconomy - 1 are translated, unlike the
        ' 1-based tables around it.
        For I_Economy = 0 To AzEconomy - 1
            Ar_DBEconomy(I_Economy, 2) = UCase(Ar_LANG_Economy(I_Economy, 2 + VELRELIN_LanguageID))
        Next

        ' The faction table has a fixed 15 rows, and column 1 is rewritten with the row number.
        ' The language table keeps three rank names per language side by side at column 1 + 3 * ID
        ' + rank. For example, ID 1 and rank 2 read column 6 and land in Ar_DBFactionRank column
        ' 3.
        For I_Factions = 1 To 15
            Ar_DBFactionRank(I_Factions, 1) = I_Factions
            For I_Rank = 1 To 3
                Ar_DBFactionRank(I_Factions, I_Rank + 1) = Ar_LANG_Faction(I_Factions, 1 + 3 * VELRELIN_LanguageID + I_Rank)
            Next
        Next

        ' Rare goods are overwritten only when a translation exists, so a DBNull or empty cell
        ' keeps the name that was already there. The checks are nested, so the string comparison
        ' only runs on values that are not DBNull. These names are not upper-cased.
        For I_Rares = 1 To AzRares
            If Not IsDBNull(Ar_LANG_Rares(I_Rares, 2 + VELRELIN_LanguageID)) Then
                If Ar_LANG_Rares(I_Rares, 2 + VELRELIN_LanguageID) <> "" Then
                    Ar_DBRares(I_Rares, 2) = Ar_LANG_Rares(I_Rares, 2 + VELRELIN_LanguageID)
                End If
            End If
        Next

        ' Nine role ranks are stored with three types each, using the same 1 + 3 * ID + type
        ' layout as the faction ranks. Columns 2, 3 and 4 of Ar_DBRanks are later read as combat,
        ' trade and exploration titles.
        For I_Rank = 1 To 9
            For I_Type = 1 To 3
                Ar_DBRanks(I_Rank, I_Type + 1) = Ar_LANG_Role(I_Rank, 1 + 3 * VELRELIN_LanguageID + I_Type)
            Next
        Next

        ' Allegiance and station type names are copied in their original casing.
        For I_Allegiance = 1 To AzAllegiance
            Ar_DBAllegiance(I_Allegiance, 2) = Ar_LANG_Allegiance(I_Allegiance, 2 + VELRELIN_LanguageID)
        Next

        For I_Type = 1 To AzType
            Ar_DBType(I_Type, 2) = Ar_LANG_Stations(I_Type, 2 + VELRELIN_LanguageID)
        Next

        For I_Elements = 1 To AzElements
            Ar_Elements(I_Elements, 2) = UCase(Ar_LANG_Elements(I_Elements, 2 + VELRELIN_LanguageID))
        Next

        ' Star type translations go into column 4 of Ar_DBStarTypes, not column 2 as in the other
        ' tables.
        For I_StarTypes = 1 To AzStarTypes
            Ar_DBStarTypes(I_StarTypes, 4) = Ar_LANG_StarTypes(I_StarTypes, 2 + VELRELIN_LanguageID)
        Next

        For I_Atmosphere = 1 To AzAtmosphere
            Ar_Atmosphere(I_Atmosphere, 2) = Ar_LANG_Atmosphere(I_Atmosphere, 2 + VELRELIN_LanguageID)
        Next

        For I_Volcanism = 1 To AzVolcanism
            Ar_Volcanism(I_Volcanism, 2) = Ar_LANG_Volcanism(I_Volcanism, 2 + VELRELIN_LanguageID)
        Next

        For I_PlanetClass = 1 To AzPlanetClass
            Ar_PlanetClass(I_PlanetClass, 2) = Ar_LANG_PlanetClass(I_PlanetClass, 2 + VELRELIN_LanguageID)
        Next

        ' The faction state and security state tables may never have been filled, so the Nothing
        ' check skips them. Their row count comes from UBound of the working table, so the
        ' language table must have at least as many rows or the index goes out of range. Both
        ' write to column 3.
        If Not IsNothing(Ar_DBFactionStates) Then
            For I_FactionStates = 1 To UBound(Ar_DBFactionStates)
                Ar_DBFactionStates(I_FactionStates, 3) = UCase(Ar_LANG_FactionStates(I_FactionStates, 2 + VELRELIN_LanguageID))
            Next
        End If

        If Not IsNothing(Ar_DBSecurityStates) Then
            For I_SecurityStates = 1 To UBound(Ar_DBSecurityStates)
                Ar_DBSecurityStates(I_SecurityStates, 3) = UCase(Ar_LANG_SecurityStates(I_SecurityStates, 2 + VELRELIN_LanguageID))
            Next
        End If

        ' A title is replaced only if the player already has one, so an empty rank stays empty.
        ' Faction rows are found by level + 1; for example, EmpireRankLevel 0 reads row 1, column
        ' 3, and federation uses column 4. Combat, trade and exploration use the level directly as
        ' the row.
        If Player.EmpireRank <> "" Then Player.EmpireRank = Ar_DBFactionRank(Player.EmpireRankLevel + 1, 3)
        If Player.FederationRank <> "" Then Player.FederationRank = Ar_DBFactionRank(Player.FederationRankLevel + 1, 4)
        If Player.CombatRank <> "" Then Player.CombatRank = Ar_DBRanks(Player.CombatRankLevel, 2)
        If Player.TradeRank <> "" Then Player.TradeRank = Ar_DBRanks(Player.TradeRankLevel, 3)
        If Player.ExploreRank <> "" Then Player.ExploreRank = Ar_DBRanks(Player.ExploreRankLevel, 4)

    End Sub
    ''' <summary>
    ''' Each caption is looked up by its English upper-case key through CheckLang, and the result is
    ''' stored in the CL_ variable the rest of the program displays. LoadUpdate is called with
    ''' rising values 43 to 48 between blocks of lookups.
    ''' </summary>
    Public Sub CL_Preprocess()

        Dim I1 As Integer

        ' Exactly twelve command buttons, indexes 0 to 11, are translated. Both CommandButtons and
        ' LANG_CommandButtons need at least that many slots.
        For I1 = 0 To 11
            LANG_CommandButtons(I1) = CheckLang(CommandButtons(I1))
        Next

        CL_AutoDES = CheckLang("AUTO DESTINATION")
        CL_AutoExplore = CheckLang("AUTO EXPLORATION")
        CL_Actual = CheckLang("ACTUAL")
        CL_AU = CheckLang("AU")
        CL_Available = CheckLang("AVAILABLE")
        CL_AsteroidBelt = CheckLang("ASTEROID BELT")
        CL_Allegiance = CheckLang("ALLEGIANCE")
        CL_Anarchy = CheckLang("ANARCHY")
        CL_Approach = CheckLang("APPROACHING")
        CL_Atmosphere = CheckLang("ATMOSPHERE")
        CL_Basic = CheckLang("BASIC")
        CL_BMarket = CheckLang("BLACKMARKET")
        CL_BodyClass = CheckLang("PLANET CLASS")
        CL_Broker = CheckLang("BROKER NETWORK")
        ' The short keys "B:" and "S:" are looked up like any other caption, so a language table
        ' can give its own buy and sell abbreviations.
        CL_BuyShort = CheckLang("B:")
        CL_Cache = CheckLang("CACHE")
        CL_Cartography = CheckLang("CARTOGRAPHY")
        CL_CZ = CheckLang("CONFLICT ZONE")
        CL_Class = CheckLang("CLASS")
        CL_Composition = CheckLang("COMPOSITION")
        CL_Completed = CheckLang("COMPLETED")
        CL_Connect = CheckLang("CONNECT")
        CL_Control = CheckLang("CONTROL")
        CL_Commodities = CheckLang("COMMODITIES")
        CL_Course = CheckLang("COURSE")
        CL_Cur_Market = CheckLang("CURRENT MARKET")
        CL_CrashSite = CheckLang("CRASH SITE")
        CL_cStatus = CheckLang("CURRENT STATUS")
        CL_ClipboardUpdated = CheckLang("CLIPBOARD UPDATED")
        CL_Database = CheckLang("DATABASE")
        CL_Delete = CheckLang("DELETE")
        CL_Destination = CheckLang("DESTINATION")
        CL_Duration = CheckLang("DURATION")
        CL_Discount = CheckLang("DISCOUNT")
        CL_Distance = CheckLang("DISTANCE")
        CL_Docked = CheckLang("DOCKED")
        CL_Eco = CheckLang("ECONOMY")
        LoadUpdate(43)
        CL_EntryPoint = CheckLang("FROM ENTRY POINT")
        CL_Explored = CheckLang("EXPLORED")
        CL_Expenses = CheckLang("EXPENSES")
        CL_Faction = CheckLang("FACTION")
        CL_Factions = CheckLang("FACTIONS")
        CL_FactionState = CheckLang("FACTION STATE")
        CL_FSDJump = CheckLang("FSD ACTIVATION")
        CL_FuelAt = CheckLang("FUEL TANK AT")
        CL_FungalLife = CheckLang("FUNGAL LIFE")
        CL_Geological = CheckLang("GEOLOGICAL PHENOMENA")
        CL_Government = CheckLang("GOVERNMENT")
        CL_GOV_Colony = CheckLang("COLONY")
        CL_GOV_Communism = CheckLang("COMMUNISM")
        CL_GOV_Confederacy = CheckLang("CONFEDERACY")
        CL_GOV_Cooperation = CheckLang("COOPERATION")
        CL_GOV_Corporate = CheckLang("CORPORATE")
        CL_GOV_Democracy = CheckLang("DEMOCRACY")
        CL_GOV_Dictatorship = CheckLang("DICTATORSHIP")
        CL_GOV_Feudal = CheckLang("FEUDAL")
        CL_GOV_Imperial = CheckLang("IMPERIAL")
        CL_GOV_PrisonColony = CheckLang("PRISON COLONY")
        CL_GOV_Theocracy = CheckLang("THEOCRACY")
        CL_GOV_DetentionCenter = CheckLang("DETENTION CENTER")
        CL_Gravity = CheckLang("GRAVITY")
        CL_GRuins = CheckLang("GUARDIAN RUINS")
        CL_High = CheckLang("HIGH")
        CL_Hide = CheckLang("HIDE")
        CL_History = CheckLang("HISTORY")
        CL_HGW = CheckLang("HIGH GRAVITY WARNING")
        CL_Info = CheckLang("INFO")
        CL_Init = CheckLang("INITIALISATION")
        CL_INRABase = CheckLang("INRA BASE")
        CL_Installations = CheckLang("INSTALLATIONS")
        CL_Installation = CheckLang("INSTALLATION")
        CL_InnerRadius = CheckLang("INNER RADIUS")
        CL_Landed = CheckLang("LANDED")
        CL_Landable = CheckLang("LANDABLE")
        CL_LastUpdate = CheckLang("LAST UPDATE AT")
        CL_LastVisit = CheckLang("LAST VISIT")
        CL_Landmark = CheckLang("LANDMARK")
        CL_LawLess = CheckLang("LAWLESS")
        CL_Leaving = CheckLang("DEPARTING")
        CL_Level = CheckLang("LEVEL")
        CL_Liftoff = CheckLang("LIFT OFF")
        CL_Low = CheckLang("LOW")
        CL_Locations = CheckLang("LOCATIONS")
        CL_ls = CheckLang("LS")
        CL_ly = CheckLang("LY")
        CL_Left = CheckLang("LEFT")
        CL_ManualDES = CheckLang("MANUAL DESTINATION")
        CL_Mapped = CheckLang("MAPPED")
        CL_Markets = CheckLang("MARKETS")
        CL_MatBroker = CheckLang("MATERIAL TRADER")
        CL_Mass = CheckLang("MASS")
        CL_Med = CheckLang("MEDIUM")
        CL_Minimap = CheckLang("MINIMAP")
        CL_Mission = CheckLang("MISSION")
        CL_Minutes = CheckLang("MINUTES")
        ' The keys for the million and billion abbreviations include the trailing period, so the
        ' lookup must match that exact text.
        CL_Millions = CheckLang("MILL.")
        CL_Billions = CheckLang("BILL.")
        LoadUpdate(44)
        CL_Name = CheckLang("NAME")
        CL_Navigation = CheckLang("NAVIGATION")
        CL_Normal = CheckLang("NORMAL")
        CL_No = CheckLang("NO")
        CL_NoData = CheckLang("NO DATA")
        CL_NoDES = CheckLang("NO DESTINATION FOUND")
        CL_NoDESSelected = CheckLang("NO DESTINATION SELECTED")
        CL_None = CheckLang("NONE")
        CL_Notes = CheckLang("NOTES")
        CL_NotScanned = CheckLang("NOT SCANNED")
        CL_NormalFlight = CheckLang("NORMAL FLIGHT")
        CL_NPS = CheckLang("NEAR PRIMARY STAR")
        CL_Outfit = CheckLang("OUTFITTING")
        CL_OuterRadius = CheckLang("OUTER RADIUS")
        CL_Profit = CheckLang("PROFIT")
        CL_Personal = CheckLang("PERSONAL")
        CL_ProcessNewData = CheckLang("PROCESSING NEW DATA")
        CL_PlanetBased = CheckLang("PLANETARY-BASED")
        CL_PleaseWait = CheckLang("PLEASE WAIT")
        CL_Planet = CheckLang("PLANET")
        CL_POI = CheckLang("POINT OF INTEREST")
        CL_Recorded = CheckLang("RECORDED")
        CL_ReserveLevel = CheckLang("RESERVE LEVEL")
        CL_Refuel = CheckLang("REFUEL")
        CL_Repair = CheckLang("REPAIR")
        CL_RES = CheckLang("RESOURCE EXTRACTION SITE")
        LoadUpdate(45)
        CL_Rearm = CheckLang("RESTOCK")
        CL_Routes = CheckLang("ROUTES")
        CL_SC = CheckLang("SAVE CHANGES")
        CL_Scanned = CheckLang("SCANNED")
        CL_Scoopable = CheckLang("SCOOPABLE")
        CL_Sector = CheckLang("SECTOR")
        CL_SellShort = CheckLang("S:")
        CL_Security = CheckLang("SECURITY")
        CheckLang("SETTLEMENT")
        CL_Services = CheckLang("SERVICES")
        CL_Shipyard = CheckLang("SHIPYARD")
        CL_Space = CheckLang("SPACE")
        CL_SpaceBased = CheckLang("SPACE-BASED")
        CL_SRV = CheckLang("SRV OPERATION")
        CL_Stage = CheckLang("STAGE")
        CL_Station = CheckLang("STATION")
        CL_StarClass = CheckLang("STAR CLASS")
        CL_StartED = CheckLang("PLEASE ENTER THE GAME OR RESTART")
        LoadUpdate(46)
        CL_SSE = CheckLang("STAR SYSTEM ENTRY")
        CL_StarSystem = CheckLang("STAR SYSTEM")
        CL_State = CheckLang("STATE")
        CL_StopRoute = CheckLang("STOP TRADE ROUTE")
        CL_StoredLocs = CheckLang("STORED LOCATIONS")
        CL_SuperCruise = CheckLang("SUPERCRUISE")
        CL_Terraformable = CheckLang("TERRAFORMABLE")
        CL_Temperature = CheckLang("TEMPERATURE")
        CL_ThargoidStructure = CheckLang("THARGOID STRUCTURE")
        CL_Type = CheckLang("TYPE")
        CL_TradeOverview = CheckLang("TRADE OVERVIEW")
        CL_TechBroker = CheckLang("TECHNOLOGY BROKER")
        CL_Total = CheckLang("TOTAL")
        CL_TouristBeacon = CheckLang("Tourist Beacon")
        CL_UnDocked = CheckLang("UNDOCKED")
        CL_UpdateReq = CheckLang("UPDATE REQUIRED")
        CL_Unknown = CheckLang("UNKNOWN")
        CL_USS = CheckLang("UNKNOWN STAR SYSTEM")
        CL_UR = CheckLang("UNREGISTERED")
        CL_Value = CheckLang("VALUE")
        CL_Visited = CheckLang("VISITED")
        LoadUpdate(47)
        CL_Visits = CheckLang("VISITS")
        CL_Waypoint = CheckLang("WAYPOINT")
        CL_WPReady = CheckLang("WAYPOINTS CALCULATED")
        CL_WaitingED = CheckLang("WAITING FOR ELITE DANGEROUS")
        CL_Yes = CheckLang("YES")
        CL_NewEntry = CheckLang("NEW ENTRY")
        CL_ModEntry = CheckLang("MODIFY ENTRY")
        CL_DelEntry = CheckLang("DELETE ENTRY")
        CL_Missions = CheckLang("MISSIONS")
        CL_Shopping = CheckLang("SHOPPING")
        LoadUpdate(48)
        ' ReDim makes a fresh 13-slot array, indexes 0 to 12, and throws away any earlier
        ' contents. Each index serves as a location type code, so the order below must not change.
        ' A new type needs this bound raised as well as a new assignment.
        ReDim LocationTypes(12)    ' BE CAREFUL HERE!!!
        ' The slots get the caption values as they are at this moment. Changing a CL_ variable
        ' later does not update LocationTypes unless this routine runs again.
        LocationTypes(0) = CL_Unknown
        LocationTypes(1) = CL_GRuins
        LocationTypes(2) = CL_Cache
        LocationTypes(3) = CL_INRABase
        LocationTypes(4) = CL_Geological
        LocationTypes(5) = CL_FungalLife
        LocationTypes(6) = CL_ThargoidStructure
        LocationTypes(7) = CL_RES
        LocationTypes(8) = CL_CZ
        LocationTypes(9) = CL_CrashSite
        LocationTypes(10) = CL_Landmark
        LocationTypes(11) = CL_Waypoint
        LocationTypes(12) = CL_TouristBeacon

    End Sub
End Module
