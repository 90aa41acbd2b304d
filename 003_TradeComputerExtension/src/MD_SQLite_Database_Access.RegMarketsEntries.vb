' Writes market records to the public_Markets table of the SQLite files under
' MD_VELRELIN_Vars.AppPath: inserting, overwriting and deleting rows, and adding columns step by
' step until the table reaches 40 columns. Every procedure first spins on the shared flag
' MD_VELRELIN_Vars.DatabaseOpen.RMarkets with Application.DoEvents, sets it, opens a fresh
' connection, runs its statements between "begin" and "end", then closes the connection and clears
' the flag on its normal path. Insert and update read the shared MD_VELRELIN_Vars.MarketData array
' after MarketData_Check has run, binding slots 1 to 40 to named parameters, while delete takes
' its ID from MD_VELRELIN_Vars.Current.MarketID. The two column upgrades read and advance the
' shared MD_VELRELIN_Vars.DataCount, so the count each one sees depends on which ran before it.
Partial Module MD_SQLite_Database_Access
    ''' <summary>
    ''' Inserts the record held in MD_VELRELIN_Vars.MarketData into public_Markets. Slots 1 to 40 feed
    ''' the columns in list order, with slot 1 as the ID and slot 0 unused.
    ''' </summary>
    Public Sub DB_RegMarkets_AddEntry()

        ' DoEvents lets queued window messages run while waiting, so code started from them can
        ' finish and clear the flag; without it the loop could never see the flag change.
        Do Until MD_VELRELIN_Vars.DatabaseOpen.RMarkets = False
            Application.DoEvents()
        Loop

        ' A second wait, on EXT_NorriVan.Relay_Crossover_Mode, which only this procedure makes
        ' before claiming the flag.
        Do Until EXT_NorriVan.Relay_Crossover_Mode = False
            Application.DoEvents()
        Loop

        ' From here the flag must be cleared on each way out, as at the early exit and after the
        ' Try block, or every later call spins in its wait loop forever.
        MD_VELRELIN_Vars.DatabaseOpen.RMarkets = True

        Dim Query As String
        ' This assigns the array reference, not a copy, so changing slot 1 here also changes
        ' MD_VELRELIN_Vars.MarketData(1), which is tested below.
        Dim objMarketData() As Object = MD_VELRELIN_Vars.MarketData

        ' A fresh ID is taken only when slot 1 is below the upper bound of dimension 1 of
        ' Ar_DBRegMarkets. Example: slot 1 = 0, bound 500, highest stored ID 812, so slot 1
        ' becomes 813; with slot 1 = 900 the value 900 is kept as the ID.
        If objMarketData(1) < UBound(MD_VELRELIN_Vars.Ar_DBRegMarkets, 1) Then
            objMarketData(1) = MD_Query.Query_FindMaxMarketIDEntry() + 1
        End If

        Try
            ' If slot 1 is 0 after MarketData_Check, nothing is inserted. The flag is cleared here
            ' because Exit Sub skips the release after the Try block.
            MarketData_Check()
            If MD_VELRELIN_Vars.MarketData(1) = 0 Then
                MD_VELRELIN_Vars.DatabaseOpen.RMarkets = False
                Exit Sub
            End If

            ' A new connection is opened on each call, on VELRELIN_RMarkets.db in the DB folder
            ' under AppPath.
            Dim cn As New SQLite.SQLiteConnection With {
                    .ConnectionString = "Data Source=" & MD_VELRELIN_Vars.AppPath & "\DB\VELRELIN_RMarkets.db;"}
            cn.Open()

            ' "begin" and "end" wrap the insert in an explicit SQLite transaction; END is SQLite's
            ' alias for COMMIT.
            Dim DBCmd As New SQLite.SQLiteCommand("begin", cn)
            DBCmd.ExecuteNonQuery()

            ' Add Entry to the table

            Query = "INSERT INTO public_Markets (ID, `MarketName`,`StarID`,`StarName`,`SectorID`,`AllegianceID`,`PriEconomy`,`SecEconomy`,`DistanceStar`,`LastDate`,`LastTime`,`MarketType`,`Refuel`,`Repair`,`Rearm`,`Outfitting`,`Shipyard`,`Blackmarket`,`Hangar`,`RareID`,`ShipyardID`,`Notes`,`PosX`,`PosY`,`PosZ`,`Faction`,`FactionState`,`Government`,`Security`,`BodyName`,`Broker`,`Visits`,`EDDB_ID`,`LastUpdate`,`TechBroker`,`MatBroker`,`IllegalGoods`,`MarketAddress`,'OutfitItems','TradeItems') VALUES (@colID,@colMarketName,@colStarID,@colStarName,@colSectorID,@colAllegianceID,@colPriEconomy,@colSecEconomy,@colDistanceStar,@colLastDate,@colLastTime,@colMarketType,@colRefuel,@colRepair,@colRearm,@colOutfitting,@colShipyard,@colBlackmarket,@colHangar,@colRareID,@colShipyardID,@colNotes,@colPosX,@colPosY,@colPosZ,@ColFaction,@colFactionState,@colGovernment,@colSecurity,@colBodyName,@colBroker,@colVisits,@colEDDB_ID,@colLastUpdate,@colTBroker,@colMBroker,@colIllegalGoods,@colAddress,@colOutfit,@colTrade)"
            ' Parameters are matched by name, not position, so the order of the AddWithValue calls
            ' below does not matter, but each name in the VALUES list needs a value bound to it.
            Dim cmd As New SQLite.SQLiteCommand(Query, cn)
            ' The ID is slot 1 as it stands now, including any ID assigned above.
            cmd.Parameters.AddWithValue("@colID", objMarketData(1))
            cmd.Parameters.AddWithValue("@colMarketName", objMarketData(2))
            cmd.Parameters.AddWithValue("@colStarID", objMarketData(3))
            cmd.Parameters.AddWithValue("@colStarName", objMarketData(4))
            cmd.Parameters.AddWithValue("@colSectorID", objMarketData(5))
            cmd.Parameters.AddWithValue("@colAllegianceID", objMarketData(6))
            cmd.Parameters.AddWithValue("@colPriEconomy", objMarketData(7))
            cmd.Parameters.AddWithValue("@colSecEconomy", objMarketData(8))
            cmd.Parameters.AddWithValue("@colDistanceStar", objMarketData(9))
            cmd.Parameters.AddWithValue("@colLastDate", objMarketData(10))
            cmd.Parameters.AddWithValue("@colLastTime", objMarketData(11))
            cmd.Parameters.AddWithValue("@colMarketType", objMarketData(12))
            cmd.Parameters.AddWithValue("@colRefuel", objMarketData(13))
            cmd.Parameters.AddWithValue("@colRepair", objMarketData(14))
            cmd.Parameters.AddWithValue("@colRearm", objMarketData(15))
            cmd.Parameters.AddWithValue("@colOutfitting", objMarketData(16))
            cmd.Parameters.AddWithValue("@colShipyard", objMarketData(17))
            cmd.Parameters.AddWithValue("@colBlackmarket", objMarketData(18))
            cmd.Parameters.AddWithValue("@colHangar", objMarketData(19))
            cmd.Parameters.AddWithValue("@colRareID", objMarketData(20))
            cmd.Parameters.AddWithValue("@colShipyardID", objMarketData(21))
            cmd.Parameters.AddWithValue("@colNotes", objMarketData(22))
            cmd.Parameters.AddWithValue("@colPosX", objMarketData(23))
            cmd.Parameters.AddWithValue("@colPosY", objMarketData(24))
            cmd.Parameters.AddWithValue("@colPosZ", objMarketData(25))
            cmd.Parameters.AddWithValue("@ColFaction", objMarketData(26))
            cmd.Parameters.AddWithValue("@colFactionState", objMarketData(27))
            cmd.Parameters.AddWithValue("@colGovernment", objMarketData(28))
            cmd.Parameters.AddWithValue("@colSecurity", objMarketData(29))
            cmd.Parameters.AddWithValue("@colBodyName", objMarketData(30))
            cmd.Parameters.AddWithValue("@colBroker", objMarketData(31))
            cmd.Parameters.AddWithValue("@colVisits", objMarketData(32))
            cmd.Parameters.AddWithValue("@colEDDB_ID", objMarketData(33))
            cmd.Parameters.AddWithValue("@colLastUpdate", objMarketData(34))
            cmd.Parameters.AddWithValue("@colTBroker", objMarketData(35))
            cmd.Parameters.AddWithValue("@colMBroker", objMarketData(36))
            cmd.Parameters.AddWithValue("@colIllegalGoods", objMarketData(37))
            cmd.Parameters.AddWithValue("@colAddress", objMarketData(38))
            cmd.Parameters.AddWithValue("@colOutfit", objMarketData(39))
            cmd.Parameters.AddWithValue("@colTrade", objMarketData(40))

            ' Any exception raised inside the Try, from the check, the open or this insert, goes
            ' straight to the Catch, skipping the commit and the close below.
            cmd.ExecuteNonQuery()
            Dim DBCmd2 As New SQLite.SQLiteCommand("end", cn)
            DBCmd2.ExecuteNonQuery()
            DBCmd2.Dispose()
            cn.Close()
            cn.Dispose()
        Catch ex As Exception
            ' The log entry carries the exception text, the ID in slot 1 and the value of
            ' Relay_Crossover_Start; the exception is not rethrown, so the caller sees a normal
            ' return.
            MD_DebugLog.Debug_Errorlog(ex.ToString, "ID=" & objMarketData(1) & vbNewLine & "RelayWorking: " & EXT_NorriVan.Relay_Crossover_Start)
        End Try

        ' Reached after success and after a logged exception alike, since the Catch does not leave
        ' the procedure.
        MD_VELRELIN_Vars.DatabaseOpen.RMarkets = False

    End Sub

    ''' <summary>
    ''' Overwrites all columns but ID of the public_Markets row whose ID equals MarketData(1), using
    ''' slots 2 to 40; an ID with no matching row changes nothing. Unlike DB_RegMarkets_AddEntry it
    ''' neither waits on Relay_Crossover_Mode nor assigns a new ID.
    ''' </summary>
    Public Sub DB_RegMarkets_ModEntry()

        Do Until MD_VELRELIN_Vars.DatabaseOpen.RMarkets = False
            Application.DoEvents()
        Loop

        MD_VELRELIN_Vars.DatabaseOpen.RMarkets = True

        ' The check runs before any connection is opened; if slot 1 is 0 afterwards the update is
        ' skipped and the flag released.
        MarketData_Check()
        If MD_VELRELIN_Vars.MarketData(1) = 0 Then
            MD_VELRELIN_Vars.DatabaseOpen.RMarkets = False
            Exit Sub
        End If

        Dim Query As String
        ' Read after the check, so it refers to whatever array MarketData holds once the check is
        ' done.
        Dim objMarketData() As Object = MD_VELRELIN_Vars.MarketData
        Dim cn As New SQLite.SQLiteConnection
        cn.ConnectionString = "Data Source=" & MD_VELRELIN_Vars.AppPath & "\DB\VELRELIN_RMarkets.db;"
        cn.Open()

        ' The update runs inside one explicit transaction, committed by the "end" command further
        ' down.
        Dim DBCmd As New SQLite.SQLiteCommand("begin", cn)
        DBCmd.ExecuteNonQuery()

        ' Update the entry in the table

        Query = "UPDATE public_Markets SET `MarketName`=@colMarketName, `StarID`=@colStarID, `StarName`=@colStarName, `SectorID`=@colSectorID, `AllegianceID`=@colAllegianceID, " &
            "`PriEconomy`=@colPriEcoID, `SecEconomy`=@colSecEcoID, `DistanceStar`=@colDistanceStar, `LastDate`=@colLastDate, `LastTime`=@colLastTime, `MarketType`=@colMarketType, " &
            "`Refuel`=@colRefuel, `Repair`=@colRepair, `Rearm`=@colRearm, `Outfitting`=@colOutfitting, `Shipyard`=@colShipyard, `BlackMarket`=@colBlackMarket, " &
             "`Hangar`=@colHangar, `RareID`=@colRareID, `ShipyardID`=@colShipyardID, `Notes`=@colNotes, `PosX`=@colPosX, `PosY`=@colPosY, `PosZ`=@colPosZ, `Faction`=@colFaction, `FactionState`=@colFactionState, " &
            "`Government`=@colGovernment, `Security`=@colSecurity, `BodyName`=@colBodyName, `Broker`=@colBroker, `Visits`=@colVisits, `EDDB_ID`=@colEDDB_ID, `LastUpdate`=@colLastUpdate, `TechBroker`=@colTBroker, `MatBroker`=@colMBroker, `IllegalGoods`=@colIllegalGoods, " &
            "`MarketAddress`=@colAddress, `OutfitItems`=@colOutfit, `TradeItems`=@colTrade WHERE ID=@colID"
        ' The economy parameters are named @colPriEcoID and @colSecEcoID here, unlike the insert;
        ' they only need to match within this query.
        Dim cmd As New SQLite.SQLiteCommand(Query, cn)
        ' @colID is used only in the WHERE clause, so slot 1 picks the row and is never written.
        cmd.Parameters.AddWithValue("@colID", objMarketData(1))
        cmd.Parameters.AddWithValue("@colMarketName", objMarketData(2))
        cmd.Parameters.AddWithValue("@colStarID", objMarketData(3))
        cmd.Parameters.AddWithValue("@colStarName", objMarketData(4))
        cmd.Parameters.AddWithValue("@colSectorID", objMarketData(5))
        cmd.Parameters.AddWithValue("@colAllegianceID", objMarketData(6))
        cmd.Parameters.AddWithValue("@colPriEcoID", objMarketData(7))
        cmd.Parameters.AddWithValue("@colSecEcoID", objMarketData(8))
        cmd.Parameters.AddWithValue("@colDistanceStar", objMarketData(9))
        cmd.Parameters.AddWithValue("@colLastDate", objMarketData(10))
        cmd.Parameters.AddWithValue("@colLastTime", objMarketData(11))
        cmd.Parameters.AddWithValue("@colMarketType", objMarketData(12))
        cmd.Parameters.AddWithValue("@colRefuel", objMarketData(13))
        cmd.Parameters.AddWithValue("@colRepair", objMarketData(14))
        cmd.Parameters.AddWithValue("@colRearm", objMarketData(15))
        cmd.Parameters.AddWithValue("@colOutfitting", objMarketData(16))
        cmd.Parameters.AddWithValue("@colShipyard", objMarketData(17))
        cmd.Parameters.AddWithValue("@colBlackMarket", objMarketData(18))
        cmd.Parameters.AddWithValue("@colHangar", objMarketData(19))
        cmd.Parameters.AddWithValue("@colRareID", objMarketData(20))
        cmd.Parameters.AddWithValue("@colShipyardID", objMarketData(21))
        cmd.Parameters.AddWithValue("@colNotes", objMarketData(22))
        cmd.Parameters.AddWithValue("@colPosX", objMarketData(23))
        cmd.Parameters.AddWithValue("@colPosY", objMarketData(24))
        cmd.Parameters.AddWithValue("@colPosZ", objMarketData(25))
        cmd.Parameters.AddWithValue("@colFaction", objMarketData(26))
        cmd.Parameters.AddWithValue("@colFactionState", objMarketData(27))
        cmd.Parameters.AddWithValue("@colGovernment", objMarketData(28))
        cmd.Parameters.AddWithValue("@colSecurity", objMarketData(29))
        cmd.Parameters.AddWithValue("@colBodyName", objMarketData(30))
        cmd.Parameters.AddWithValue("@colBroker", objMarketData(31))
        cmd.Parameters.AddWithValue("@colVisits", objMarketData(32))
        cmd.Parameters.AddWithValue("@colEDDB_ID", objMarketData(33))
        cmd.Parameters.AddWithValue("@colLastUpdate", objMarketData(34))
        cmd.Parameters.AddWithValue("@colTBroker", objMarketData(35))
        cmd.Parameters.AddWithValue("@colMBroker", objMarketData(36))
        cmd.Parameters.AddWithValue("@colIllegalGoods", objMarketData(37))
        cmd.Parameters.AddWithValue("@colAddress", objMarketData(38))
        cmd.Parameters.AddWithValue("@colOutfit", objMarketData(39))
        cmd.Parameters.AddWithValue("@colTrade", objMarketData(40))

        ' An UPDATE that matches no row affects zero rows without raising an error, and the row
        ' count returned here is not read.
        cmd.ExecuteNonQuery()
        Dim DBCmd2 As New SQLite.SQLiteCommand("end", cn)
        DBCmd2.ExecuteNonQuery()
        DBCmd2.Dispose()
        cn.Close()
        cn.Dispose()
        ' Releases the flag so a waiting insert, update, delete or upgrade can go ahead.
        MD_VELRELIN_Vars.DatabaseOpen.RMarkets = False

    End Sub

    ''' <summary>
    ''' Upgrades public_Markets in the DB file to 40 columns. MD_VELRELIN_Vars.DataCount says how many
    ''' columns the file has now.
    ''' </summary>
    Public Sub DB_RegMarkets_AddColumn()

        ' Same wait and claim of the shared flag as the row procedures, since an upgrade writes
        ' the same file.
        Do Until MD_VELRELIN_Vars.DatabaseOpen.RMarkets = False
            Application.DoEvents()
        Loop

        MD_VELRELIN_Vars.DatabaseOpen.RMarkets = True

        Dim Query As String
        Dim cn As New SQLite.SQLiteConnection
        cn.ConnectionString = "Data Source=" & MD_VELRELIN_Vars.AppPath & "\DB\VELRELIN_RMarkets.db;"
        cn.Open()

        ' All ALTER statements below run inside this one transaction and are committed together by
        ' "end".
        Dim DBCmd As New SQLite.SQLiteCommand("begin", cn)
        DBCmd.ExecuteNonQuery()

        ' The steps are chained: each block tests the count the block before it left, so starting
        ' from any listed count runs every later step in order. Example: DataCount = 33 adds
        ' LastUpdate (34), TechBroker and MatBroker (36), IllegalGoods (37), MarketAddress (38),
        ' OutfitItems (39) and TradeItems (40). A count no block tests, such as 35 or 40, adds
        ' nothing.
        If MD_VELRELIN_Vars.DataCount = 25 Then
            Query = "ALTER TABLE public_Markets ADD COLUMN `Faction` Char(255)"
            ' Each ALTER gets a new command object on the same connection, so it runs inside the
            ' open transaction.
            DBCmd = New SQLite.SQLiteCommand(Query, cn)
            DBCmd.ExecuteNonQuery()
            Query = "ALTER TABLE public_Markets ADD COLUMN `FactionState` Char(255)"
            DBCmd = New SQLite.SQLiteCommand(Query, cn)
            DBCmd.ExecuteNonQuery()
            Query = "ALTER TABLE public_Markets ADD COLUMN `Government` Char(255)"
            DBCmd = New SQLite.SQLiteCommand(Query, cn)
            DBCmd.ExecuteNonQuery()
            Query = "ALTER TABLE public_Markets ADD COLUMN `Security` Char(255)"
            DBCmd = New SQLite.SQLiteCommand(Query, cn)
            DBCmd.ExecuteNonQuery()
            Query = "ALTER TABLE public_Markets ADD COLUMN `BodyName` Char(255)"
            DBCmd = New SQLite.SQLiteCommand(Query, cn)
            DBCmd.ExecuteNonQuery()
            ' Five columns were added, so the count moves from 25 to 30.
            MD_VELRELIN_Vars.DataCount = 30
        End If
        If MD_VELRELIN_Vars.DataCount = 30 Then
            Query = "ALTER TABLE public_Markets ADD COLUMN `Broker` Integer DEFAULT 0"
            DBCmd = New SQLite.SQLiteCommand(Query, cn)
            DBCmd.ExecuteNonQuery()
            MD_VELRELIN_Vars.DataCount = 31
        End If
        If MD_VELRELIN_Vars.DataCount = 31 Then
            Query = "ALTER TABLE public_Markets ADD COLUMN `Visits` Integer DEFAULT 0"
            DBCmd = New SQLite.SQLiteCommand(Query, cn)
            DBCmd.ExecuteNonQuery()
            MD_VELRELIN_Vars.DataCount = 32
        End If
        If MD_VELRELIN_Vars.DataCount = 32 Then
            Query = "ALTER TABLE public_Markets ADD COLUMN `EDDB_ID` Integer DEFAULT 0"
            DBCmd = New SQLite.SQLiteCommand(Query, cn)
            DBCmd.ExecuteNonQuery()
            MD_VELRELIN_Vars.DataCount = 33
        End If
        If MD_VELRELIN_Vars.DataCount = 33 Then
            Query = "ALTER TABLE public_Markets ADD COLUMN `LastUpdate` Integer DEFAULT 0"
            DBCmd = New SQLite.SQLiteCommand(Query, cn)
            DBCmd.ExecuteNonQuery()
            MD_VELRELIN_Vars.DataCount = 34
        End If
        If MD_VELRELIN_Vars.DataCount = 34 Then
            Query = "ALTER TABLE public_Markets ADD COLUMN `TechBroker` Integer DEFAULT 0"
            DBCmd = New SQLite.SQLiteCommand(Query, cn)
            DBCmd.ExecuteNonQuery()
            Query = "ALTER TABLE public_Markets ADD COLUMN `MatBroker` Integer DEFAULT 0"
            DBCmd = New SQLite.SQLiteCommand(Query, cn)
            DBCmd.ExecuteNonQuery()
            ' Two columns in one step, so the count jumps from 34 to 36 and no step tests 35.
            MD_VELRELIN_Vars.DataCount = 36
        End If
        If MD_VELRELIN_Vars.DataCount = 36 Then
            ' SQLite accepts ADD COLUMN with NOT NULL only when a non-null default is given, which
            ' the empty string provides for existing rows.
            Query = "ALTER TABLE public_Markets ADD COLUMN `IllegalGoods` Text NOT NULL DEFAULT ''"
            DBCmd = New SQLite.SQLiteCommand(Query, cn)
            DBCmd.ExecuteNonQuery()
            MD_VELRELIN_Vars.DataCount = 37
        End If
        If MD_VELRELIN_Vars.DataCount = 37 Then
            Query = "ALTER TABLE public_Markets ADD COLUMN `MarketAddress` BIGINT DEFAULT 0"
            DBCmd = New SQLite.SQLiteCommand(Query, cn)
            DBCmd.ExecuteNonQuery()
            MD_VELRELIN_Vars.DataCount = 38
        End If
        If MD_VELRELIN_Vars.DataCount = 38 Then
            Query = "ALTER TABLE public_Markets ADD COLUMN `OutfitItems` Text NOT NULL DEFAULT ''"
            DBCmd = New SQLite.SQLiteCommand(Query, cn)
            DBCmd.ExecuteNonQuery()
            MD_VELRELIN_Vars.DataCount = 39
        End If
        If MD_VELRELIN_Vars.DataCount = 39 Then
            Query = "ALTER TABLE public_Markets ADD COLUMN `TradeItems` Text NOT NULL DEFAULT ''"
            DBCmd = New SQLite.SQLiteCommand(Query, cn)
            DBCmd.ExecuteNonQuery()
            ' 40 matches the forty slots bound by the insert and update procedures.
            MD_VELRELIN_Vars.DataCount = 40
        End If

        ' Commits all columns added above in one step.
        Dim DBCmd2 As New SQLite.SQLiteCommand("end", cn)
        DBCmd2.ExecuteNonQuery()
        DBCmd2.Dispose()

        cn.Close()
        cn.Dispose()
        ' Clears the flag once the connection is closed.
        MD_VELRELIN_Vars.DatabaseOpen.RMarkets = False

    End Sub

    ''' <summary>
    ''' Runs the same upgrade chain as DB_RegMarkets_AddColumn on VELRELIN_RMarkets.tdm in the TDM
    ''' folder. It reads and advances the same DataCount, so if the other upgrade ran first from 25
    ''' it left 40, and this call then adds nothing.
    ''' </summary>
    Public Sub DB_RegMarkets_AddColumn_TDM()

        Do Until MD_VELRELIN_Vars.DatabaseOpen.RMarkets = False
            Application.DoEvents()
        Loop

        MD_VELRELIN_Vars.DatabaseOpen.RMarkets = True

        Dim Query As String
        Dim cn As New SQLite.SQLiteConnection
        ' The only difference from the DB upgrade is this file path.
        cn.ConnectionString = "Data Source=" & MD_VELRELIN_Vars.AppPath & "\TDM\VELRELIN_RMarkets.tdm;"
        cn.Open()

        Dim DBCmd As New SQLite.SQLiteCommand("begin", cn)
        DBCmd.ExecuteNonQuery()

        ' Same chaining as the DB upgrade: a listed starting count runs that step and each later
        ' one, and an unlisted count runs none.
        If MD_VELRELIN_Vars.DataCount = 25 Then
            Query = "ALTER TABLE public_Markets ADD COLUMN `Faction` Char(255)"
            DBCmd = New SQLite.SQLiteCommand(Query, cn)
            DBCmd.ExecuteNonQuery()
            Query = "ALTER TABLE public_Markets ADD COLUMN `FactionState` Char(255)"
            DBCmd = New SQLite.SQLiteCommand(Query, cn)
            DBCmd.ExecuteNonQuery()
            Query = "ALTER TABLE public_Markets ADD COLUMN `Government` Char(255)"
            DBCmd = New SQLite.SQLiteCommand(Query, cn)
            DBCmd.ExecuteNonQuery()
            Query = "ALTER TABLE public_Markets ADD COLUMN `Security` Char(255)"
            DBCmd = New SQLite.SQLiteCommand(Query, cn)
            DBCmd.ExecuteNonQuery()
            Query = "ALTER TABLE public_Markets ADD COLUMN `BodyName` Char(255)"
            DBCmd = New SQLite.SQLiteCommand(Query, cn)
            DBCmd.ExecuteNonQuery()
            MD_VELRELIN_Vars.DataCount = 30
        End If
        If MD_VELRELIN_Vars.DataCount = 30 Then
            Query = "ALTER TABLE public_Markets ADD COLUMN `Broker` Integer DEFAULT 0"
            DBCmd = New SQLite.SQLiteCommand(Query, cn)
            DBCmd.ExecuteNonQuery()
            MD_VELRELIN_Vars.DataCount = 31
        End If
        If MD_VELRELIN_Vars.DataCount = 31 Then
            Query = "ALTER TABLE public_Markets ADD COLUMN `Visits` Integer DEFAULT 0"
            DBCmd = New SQLite.SQLiteCommand(Query, cn)
            DBCmd.ExecuteNonQuery()
            MD_VELRELIN_Vars.DataCount = 32
        End If
        If MD_VELRELIN_Vars.DataCount = 32 Then
            Query = "ALTER TABLE public_Markets ADD COLUMN `EDDB_ID` Integer DEFAULT 0"
            DBCmd = New SQLite.SQLiteCommand(Query, cn)
            DBCmd.ExecuteNonQuery()
            MD_VELRELIN_Vars.DataCount = 33
        End If
        If MD_VELRELIN_Vars.DataCount = 33 Then
            Query = "ALTER TABLE public_Markets ADD COLUMN `LastUpdate` Integer DEFAULT 0"
            DBCmd = New SQLite.SQLiteCommand(Query, cn)
            DBCmd.ExecuteNonQuery()
            MD_VELRELIN_Vars.DataCount = 34
        End If
        If MD_VELRELIN_Vars.DataCount = 34 Then
            Query = "ALTER TABLE public_Markets ADD COLUMN `TechBroker` Integer DEFAULT 0"
            DBCmd = New SQLite.SQLiteCommand(Query, cn)
            DBCmd.ExecuteNonQuery()
            Query = "ALTER TABLE public_Markets ADD COLUMN `MatBroker` Integer DEFAULT 0"
            DBCmd = New SQLite.SQLiteCommand(Query, cn)
            DBCmd.ExecuteNonQuery()
            ' Two columns in one step, 34 to 36, as in the DB upgrade.
            MD_VELRELIN_Vars.DataCount = 36
        End If
        If MD_VELRELIN_Vars.DataCount = 36 Then
            ' The empty-string default is needed because SQLite rejects adding a NOT NULL column
            ' without one.
            Query = "ALTER TABLE public_Markets ADD COLUMN `IllegalGoods` Text NOT NULL DEFAULT ''"
            DBCmd = New SQLite.SQLiteCommand(Query, cn)
            DBCmd.ExecuteNonQuery()
            MD_VELRELIN_Vars.DataCount = 37
        End If
        If MD_VELRELIN_Vars.DataCount = 37 Then
            Query = "ALTER TABLE public_Markets ADD COLUMN `MarketAddress` BIGINT DEFAULT 0"
            DBCmd = New SQLite.SQLiteCommand(Query, cn)
            DBCmd.ExecuteNonQuery()
            MD_VELRELIN_Vars.DataCount = 38
        End If
        If MD_VELRELIN_Vars.DataCount = 38 Then
            Query = "ALTER TABLE public_Markets ADD COLUMN `OutfitItems` Text NOT NULL DEFAULT ''"
            DBCmd = New SQLite.SQLiteCommand(Query, cn)
            DBCmd.ExecuteNonQuery()
            MD_VELRELIN_Vars.DataCount = 39
        End If
        If MD_VELRELIN_Vars.DataCount = 39 Then
            Query = "ALTER TABLE public_Markets ADD COLUMN `TradeItems` Text NOT NULL DEFAULT ''"
            DBCmd = New SQLite.SQLiteCommand(Query, cn)
            DBCmd.ExecuteNonQuery()
            ' The count ends at 40 for this file too, in the same shared variable.
            MD_VELRELIN_Vars.DataCount = 40
        End If

        ' Commits every column added to the TDM file.
        Dim DBCmd2 As New SQLite.SQLiteCommand("end", cn)
        DBCmd2.ExecuteNonQuery()
        DBCmd2.Dispose()

        cn.Close()
        cn.Dispose()
        ' Releases the shared flag after the TDM file is closed.
        MD_VELRELIN_Vars.DatabaseOpen.RMarkets = False

    End Sub

    ''' <summary>
    ''' Deletes the row whose ID equals MD_VELRELIN_Vars.Current.MarketID. An ID with no matching row
    ''' deletes nothing.
    ''' </summary>
    Public Sub DB_RegMarkets_DelEntry()

        ' Waits on the same flag as the other procedures, so a delete never runs while another one
        ' is writing.
        Do Until MD_VELRELIN_Vars.DatabaseOpen.RMarkets = False
            Application.DoEvents()
        Loop

        MD_VELRELIN_Vars.DatabaseOpen.RMarkets = True

        Dim Query As String
        Dim cn As New SQLite.SQLiteConnection
        cn.ConnectionString = "Data Source=" & MD_VELRELIN_Vars.AppPath & "\DB\VELRELIN_RMarkets.db;"
        cn.Open()

        ' This command runs "begin" first; its text is then replaced by the DELETE and a parameter
        ' added, so one command object runs both.
        Dim DBCmd As New SQLite.SQLiteCommand("begin", cn)
        DBCmd.ExecuteNonQuery()

        Query = "DELETE FROM public_Markets WHERE ID=@colID"
        DBCmd.CommandText = Query
        ' The row is chosen by Current.MarketID, not by MarketData(1) as in insert and update.
        DBCmd.Parameters.AddWithValue("@colID", MD_VELRELIN_Vars.Current.MarketID)
        DBCmd.ExecuteNonQuery()

        ' Commits the delete; a missing ID deletes no row and still commits without error.
        Dim DBCmd2 As New SQLite.SQLiteCommand("end", cn)
        DBCmd2.ExecuteNonQuery()
        DBCmd2.Dispose()

        cn.Close()
        cn.Dispose()
        ' Releases the flag for the next waiting procedure.
        MD_VELRELIN_Vars.DatabaseOpen.RMarkets = False

    End Sub

End Module
