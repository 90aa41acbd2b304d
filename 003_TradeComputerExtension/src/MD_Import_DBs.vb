''' <summary>
''' Loads the program's SQLite tables into memory, with one public Sub per data set that passes a
''' database file and a table name to SQLite_Import. Shared reference data comes from files under
''' AppPath. History, bounty, logbook and mission data come from the player's own folder, so
''' Player.Folder must be set before those Subs run. A few Subs do more than a plain import: they
''' keep default panel positions beside the saved ones, seed an empty commodity history, rewrite
''' some faction rows, sort missions, or resolve the logged-in player and close the application on
''' failure.
''' </summary>
Module MD_Import_DBs


    Public Sub IMP_Duplicates()
        SQLite_Import(AppPath & "\DB\VELRELIN_Stars.db", "Duplicates")
    End Sub

    Public Sub IMP_DBURegMarkets()
        SQLite_Import(AppPath & "\DB\VELRELIN_UMarkets.db", "Markets_UR")
    End Sub

    Public Sub IMP_DBAllegiance()
        SQLite_Import(AppPath & "\DB\Resources.db", "Allegiance")
    End Sub

    Public Sub IMP_Bounty()
        SQLite_Import(Player.Folder & "\DB\VELRELIN_History.db", "Bounty")
        SQLite_Import(Player.Folder & "\DB\VELRELIN_History.db", "History_Bounty")
    End Sub
    Public Sub IMP_DBEconomy()
        SQLite_Import(AppPath & "\DB\Resources.db", "Economy")
    End Sub

    Public Sub IMP_DBCategory()
        SQLite_Import(AppPath & "\DB\Resources.db", "Category")
    End Sub

    Public Sub IMP_DBGoods()
        SQLite_Import(AppPath & "\DB\Resources.db", "Goods")
    End Sub

    Public Sub IMP_Elements()
        SQLite_Import(AppPath & "\DB\Resources.db", "Elements")
    End Sub

    Public Sub IMP_DBMarketType()
        SQLite_Import(AppPath & "\DB\Resources.db", "MarketTypes")
    End Sub

    Public Sub IMP_Bookmarks()
        SQLite_Import(AppPath & "\DB\VELRELIN_Bookmarks.db", "Bookmarks")
    End Sub

    Public Sub IMP_PanelPos()
        ' The saved positions are imported first and parked in Ar_DBTemp, because the second
        ' import of the same table name, from the TDM file, overwrites Ar_DBPanel.
        SQLite_Import(AppPath & "\DB\Panel.db", "PanelPosition")
        ' Rows and columns are used from 1 upward, so index 0 of both dimensions is allocated but
        ' never filled by these loops.
        ReDim Ar_DBPanelDefault(AzPanel, 7)
        Dim Ar_DBTemp(AzPanel, 7) As Object
        For i As Integer = 1 To AzPanel Step 1
            For j As Integer = 1 To 7 Step 1
                Ar_DBTemp(i, j) = Ar_DBPanel(i, j)
            Next
        Next
        ' This imports the shipped defaults. Each cell is then copied into Ar_DBPanelDefault and
        ' Ar_DBPanel gets the saved values back, so both imports are expected to yield AzPanel
        ' rows of seven columns.
        SQLite_Import(AppPath & "\TDM\Panel.tdm", "PanelPosition")
        For i As Integer = 1 To AzPanel Step 1
            For j As Integer = 1 To 7 Step 1
                Ar_DBPanelDefault(i, j) = Ar_DBPanel(i, j)
                Ar_DBPanel(i, j) = Ar_DBTemp(i, j)
            Next
        Next
    End Sub

    Public Sub IMP_LANG_Goods()
        SQLite_Import(AppPath & "\DB\Languages.db", "LOC_Goods")
    End Sub

    Public Sub IMP_LANG_Rares()
        SQLite_Import(AppPath & "\DB\Languages.db", "LOC_Rares")
    End Sub

    Public Sub IMP_LANG_Category()
        SQLite_Import(AppPath & "\DB\Languages.db", "LOC_Category")
    End Sub

    Public Sub IMP_LANG_UI()
        SQLite_Import(AppPath & "\DB\Languages.db", "LOC_Interface")
    End Sub

    Public Sub IMP_LANG_Economy()
        SQLite_Import(AppPath & "\DB\Languages.db", "LOC_Economy")
    End Sub

    Public Sub IMP_LANG_FactionRanks()
        SQLite_Import(AppPath & "\DB\Languages.db", "LOC_FactionRanks")
    End Sub

    Public Sub IMP_LANG_Allegiance()
        SQLite_Import(AppPath & "\DB\Languages.db", "LOC_Allegiance")
    End Sub

    Public Sub IMP_LANG_RoleRanks()
        SQLite_Import(AppPath & "\DB\Languages.db", "LOC_RoleRanks")
    End Sub

    Public Sub IMP_LANG_Stations()
        SQLite_Import(AppPath & "\DB\Languages.db", "LOC_Stations")
    End Sub

    Public Sub IMP_LANG_Elements()
        SQLite_Import(AppPath & "\DB\Languages.db", "LOC_Elements")
    End Sub


    Public Sub IMP_LOG_Logbook()
        SQLite_Import(Player.Folder & "\DB\VELRELIN_Logbook.db", "Log")
    End Sub

    Public Sub IMP_LOG_Store()
        SQLite_Import(AppPath & "\DB\VELRELIN_Locations.db", "Store")
    End Sub

    Public Sub IMP_History()
        SQLite_Import(Player.Folder & "\DB\VELRELIN_History.db", "History_Cash")
        SQLite_Import(Player.Folder & "\DB\VELRELIN_History.db", "History_Commodity")
        ' When the commodity history is empty, DB_CommoditiesHistory_AddInitialEntries writes
        ' starting entries and the table is read again so the in-memory copy includes them.
        If AzHistoryCom = 0 Then
            DB_CommoditiesHistory_AddInitialEntries()
            SQLite_Import(Player.Folder & "\DB\VELRELIN_History.db", "History_Commodity")
        End If
    End Sub

    Public Sub IMP_Cartography_Stars()
        SQLite_Import(AppPath & "\DB\VELRELIN_Cartography.db", "CartoStars")
    End Sub

    Public Sub IMP_Cartography_Planets()
        SQLite_Import(AppPath & "\DB\VELRELIN_Cartography.db", "CartoBodies")
    End Sub

    Public Sub IMP_LOG_OutfitTypes()
        SQLite_Import(AppPath & "\DB\Resources.db", "OutfitTypes")
    End Sub

    Public Sub IMP_LOG_Rares()
        SQLite_Import(AppPath & "\DB\Resources.db", "Rares")
    End Sub
    Public Sub IMP_LOG_StarTypes()
        SQLite_Import(AppPath & "\DB\Resources.db", "StarTypes")
    End Sub

    Public Sub IMP_LANG_StarTypes()
        SQLite_Import(AppPath & "\DB\Languages.db", "LOC_StarTypes")
    End Sub

    Public Sub IMP_Atmosphere()
        SQLite_Import(AppPath & "\DB\Resources.db", "Atmospheres")
    End Sub

    Public Sub IMP_LANG_Atmosphere()
        SQLite_Import(AppPath & "\DB\Languages.db", "LOC_Atmospheres")
    End Sub

    Public Sub IMP_Volcanism()
        SQLite_Import(AppPath & "\DB\Resources.db", "Volcanism")
    End Sub

    Public Sub IMP_LANG_Volcanism()
        SQLite_Import(AppPath & "\DB\Languages.db", "LOC_Volcanism")
    End Sub

    Public Sub IMP_PlanetClass()
        SQLite_Import(AppPath & "\DB\Resources.db", "PlanetClass")
    End Sub

    Public Sub IMP_LANG_PlanetClass()
        SQLite_Import(AppPath & "\DB\Languages.db", "LOC_PlanetClass")
    End Sub

    Public Sub IMP_Factions()
        SQLite_Import(AppPath & "\DB\VELRELIN_Factions.db", "Factions")
        SQLite_Import(AppPath & "\DB\VELRELIN_Factions.db", "FactionsHistory")
        ' At start, every faction row whose column 1 contains two consecutive single quotes has
        ' its columns 1 to 10 copied into FactionData, and DB_Factions_ModEntry is then called for
        ' it. FactionData is filled immediately before each call.
        If VELRELIN_start = True Then
            For i As Integer = 1 To AzDBFactions Step 1
                If Ar_DBFactions(i, 1).ToString.Contains("''") Then
                    For j As Integer = 1 To 10
                        FactionData(j) = Ar_DBFactions(i, j)
                    Next
                    DB_Factions_ModEntry()
                End If
            Next
        End If
    End Sub

    Public Sub IMP_Personal()
        Try
            SQLite_Import(AppPath & "\DB\VELRELIN_Personal.db", "Personal")
            ' Every row is scanned for the one whose column 2 equals the login name, and column 1
            ' of that row becomes Player.ID. If several rows match, the last one wins; if none
            ' match, Player.ID is left unchanged.
            For i As Long = 1 To AzPersonal Step 1
                If Ar_DBPersonal(i, 2) = Player.LoginName Then
                    Player.ID = CInt(Ar_DBPersonal(i, 1))
                    Player.Note1 = Ar_DBPersonal(Player.ID, 22)
                    Player.Note2 = Ar_DBPersonal(Player.ID, 23)
                    Player.Note3 = Ar_DBPersonal(Player.ID, 24)
                    Player.Note4 = Ar_DBPersonal(Player.ID, 25)
                    Player.Note5 = Ar_DBPersonal(Player.ID, 26)
                End If
            Next
        Catch ex As Exception
            ' An exception whose text mentions the SQLite assembly is reported to the user as a
            ' missing runtime, and any other exception goes to the error log. In both cases abort
            ' is set and the application exits.
            If ex.ToString.Contains("System.Data.SQLite.dll") Then
                MsgBox("You have not installed the required runtime to use VELRELIN" & vbLf & vbLf & "Please check the prerequisites section of VELRELIN, install the required x64 runtime and start VELRELIN again." & vbLf & "Exiting now...", MsgBoxStyle.Critical, "ALERT")
            Else
                Debug_Errorlog(ex.ToString(), "")
            End If
            abort = True
            Application.Exit()
        End Try
    End Sub

    Public Sub IMP_ShipTypes()
        SQLite_Import(AppPath & "\DB\Resources.db", "ShipTypes")
    End Sub

    Public Sub IMP_FactionRank()
        SQLite_Import(AppPath & "\DB\Resources.db", "FactionRanks")
        SQLite_Import(AppPath & "\DB\Resources.db", "FactionStates")
        SQLite_Import(AppPath & "\DB\Languages.db", "LOC_FactionStates")
    End Sub

    Public Sub IMP_RoleRanks()
        SQLite_Import(AppPath & "\DB\Resources.db", "RoleRanks")
    End Sub

    Public Sub IMP_MissionData()
        SQLite_Import(Player.Folder & "\DB\VELRELIN_Missions.db", "Missions")
        SQLite_Import(Player.Folder & "\DB\VELRELIN_Missions.db", "MissionHistory")
        ' Each list is sorted on column 22 through ArrSort, which receives the count minus one.
        ' Lists with zero or one entry are skipped.
        If AzMissions > 1 Then ArrSort(22, Ar_Missions, AzMissions - 1)
        If AzMissionHistory > 1 Then ArrSort(22, Ar_MissionHistory, AzMissionHistory - 1)
    End Sub


    Public Sub IMP_Materials()
        SQLite_Import(AppPath & "\DB\Resources.db", "Materials")
    End Sub

    Public Sub IMP_EDSM_Referrence()
        ' The import is skipped once Ar_EDDB has been assigned, so later calls do not read the
        ' file again.
        If IsNothing(Ar_EDDB) = True Then
            SQLite_Import(AppPath & "\TDM\VELRELIN_EDSM_Stations.tdm", "EDSM")
        End If
    End Sub

    Public Sub IMP_Powers()
        SQLite_Import(AppPath & "\DB\Resources.db", "Powers")
        SQLite_Import(AppPath & "\DB\Resources.db", "SecurityStates")
        SQLite_Import(AppPath & "\DB\Languages.db", "LOC_SecurityStates")
    End Sub


End Module
