' Copies registered-market rows from in-memory two-dimensional arrays into the public_Markets
' table of a SQLite file, either updating rows by ID or inserting new ones. Each routine copies
' one array row at a time into the shared MarketData buffer and calls MarketData_Check. It then
' binds MarketData indices 1 to 40 to named parameters and runs one statement per row, with the
' whole batch in a single transaction that is committed after the last row. The two routines that
' write VELRELIN_RMarkets.db serialise through DatabaseOpen.RMarkets and report progress on
' EDDB_Progressbar; the relay routine writes VELRELIN_RMarkets.relay from the EXT_NorriVan arrays.
Imports System.Data.SQLite
Imports Newtonsoft.Json

Partial Module MD_SQLite_Database_Access


#Region "RegMarkets_DB"


#Region "RegMarkets_DB_Update"

    '*************************************************************
    '*** Sub DB_RegMarkets_EDDBUpdate()                        ***
    '***********************************************************************************
    '*** ruft aktuell registrierte Märkte aus EDDB in schreibt sie in die lokale DB ***
    '***********************************************************************************
    Public Sub DB_RegMarkets_EDDBUpdate()

        ' Holds the UPDATE text, built once per call and reused for every row's command.
        Dim LocalInsertCMD As String
        Dim RegMarketUpdateCMD As SQLiteCommand

        ' Busy-wait until no other routine holds the registered-markets database. DoEvents keeps
        ' the window responsive while waiting. The flag is claimed on the next line, and every
        ' other routine that opens VELRELIN_RMarkets.db must honour the same flag.
        While DatabaseOpen.RMarkets = True : Application.DoEvents() : End While
        ' Nothing between the end of the wait and this assignment yields to the message loop, so
        ' no other handler on the UI thread can claim the flag in between.
        DatabaseOpen.RMarkets = True

        'DB-Verbindung
        Using RegMarketUpdateConn As New SQLiteConnection With {.ConnectionString = "Data Source=" & AppPath & "\DB\" & "VELRELIN_RMarkets.db;"}

            ' The connection opens the file under AppPath\DB. It must be open before
            ' BeginTransaction, and every per-row command is created on this same connection so it
            ' joins the transaction.
            RegMarketUpdateConn.Open()
            ' One transaction spans every row, so SQLite commits once for the batch rather than
            ' once per statement. If anything throws before Commit, disposing the uncommitted
            ' transaction rolls back every row written so far.
            Using RegMarketUpdateTrans As SQLiteTransaction = RegMarketUpdateConn.BeginTransaction()
                ' The statement sets 39 columns and matches on ID. A row whose ID is not already
                ' in public_Markets changes nothing and raises no error, because the affected-row
                ' count from ExecuteNonQuery is ignored. Each placeholder here must have an
                ' identically named AddWithValue below, for example @colPriEcoID, which the insert
                ' routine spells @colPriEconomy.
                LocalInsertCMD = "UPDATE public_Markets SET " &
                "`MarketName`=@colMarketName, `StarID`=@colStarID, `StarName`=@colStarName, `SectorID`=@colSectorID, `AllegianceID`=@colAllegianceID, " &
                "`PriEconomy`=@colPriEcoID, `SecEconomy`=@colSecEcoID, `DistanceStar`=@colDistanceStar, `LastDate`=@colLastDate, `LastTime`=@colLastTime, `MarketType`=@colMarketType, " &
                "`Refuel`=@colRefuel, `Repair`=@colRepair, `Rearm`=@colRearm, `Outfitting`=@colOutfitting, `Shipyard`=@colShipyard, `BlackMarket`=@colBlackMarket, " &
                "`Hangar`=@colHangar, `RareID`=@colRareID, `ShipyardID`=@colShipyardID, `Notes`=@colNotes, `PosX`=@colPosX, `PosY`=@colPosY, `PosZ`=@colPosZ, " &
                "`Faction`=@colFaction, `FactionState`=@colFactionState, `Government`=@colGovernment, `Security`=@colSecurity, `BodyName`=@colBodyName, " &
                "`Broker`=@colBroker, `Visits`=@colVisits, `EDDB_ID`=@colEDDB_ID, `LastUpdate`=@colLastUpdate, `TechBroker`=@colTBroker, `MatBroker`=@colMBroker, " &
                "`IllegalGoods`=@colIllegalGoods, `MarketAddress`=@colAddress, `OutfitItems`=@colOutfit, `TradeItems`=@colTrade " &
                "WHERE ID=@colID"

                ' Rows of Ar_DBRegMarkets are read from index 1 up to AzDBRegMarkets inclusive,
                ' and row 0 is never read. If the count is 0 the loop body never runs, so the
                ' division on the next line is never reached with a zero divisor.
                For count As Integer = 1 To AzDBRegMarkets

                    ' The percentage stays between 0 and 100. With 3 rows, row 1 gives 33.33,
                    ' which becomes 33; row 2 gives 66.67, which becomes 67; row 3 gives 100. With
                    ' 1000 rows, row 1 gives 0.1, which becomes 0.
                    VELRELIN_Launcher_UI.EDDB_Progressbar.Value = CInt(count / AzDBRegMarkets * 100)
                    ' Repaints only the progress bar during the long loop. No messages are pumped
                    ' while the flag is held: a click that started another registered-markets
                    ' routine here would wait on the flag for ever, as this loop resumes only after it.
                    VELRELIN_Launcher_UI.EDDB_Progressbar.Update()

                    ' This copies every column from 1 to the upper bound of MarketData, skipping
                    ' index 0, into the shared buffer. The binds below read indices 1 to 40, so
                    ' MarketData must reach at least 40, and Ar_DBRegMarkets needs at least as
                    ' many columns as MarketData or the copy goes out of range.
                    For MData = 1 To UBound(MarketData)
                        MarketData(MData) = Ar_DBRegMarkets(count, MData)
                    Next

                    ' The order matters here: the row is copied first, then MarketData_Check runs,
                    ' and only afterwards are the values bound. The parameters therefore take
                    ' whatever MarketData holds once the call returns.
                    MarketData_Check()

                    ' A fresh command is made for each row, so the 40 parameters are added to an
                    ' empty collection each time instead of piling up on one command.
                    RegMarketUpdateCMD = New SQLiteCommand(LocalInsertCMD, RegMarketUpdateConn)
                    '= MarketData(1), = MarketData(2), = MarketData(3) usw...
                    RegMarketUpdateCMD.Parameters.AddWithValue("@colID", MarketData(1))
                    ' MarketData(1) is bound to @colID above and is the key of the WHERE clause.
                    ' Indices 2 to 40 follow the column order of the SET list.
                    RegMarketUpdateCMD.Parameters.AddWithValue("@colMarketName", MarketData(2))
                    RegMarketUpdateCMD.Parameters.AddWithValue("@colStarID", MarketData(3))
                    RegMarketUpdateCMD.Parameters.AddWithValue("@colStarName", MarketData(4))
                    RegMarketUpdateCMD.Parameters.AddWithValue("@colSectorID", MarketData(5))
                    RegMarketUpdateCMD.Parameters.AddWithValue("@colAllegianceID", MarketData(6))
                    RegMarketUpdateCMD.Parameters.AddWithValue("@colPriEcoID", MarketData(7))
                    RegMarketUpdateCMD.Parameters.AddWithValue("@colSecEcoID", MarketData(8))
                    RegMarketUpdateCMD.Parameters.AddWithValue("@colDistanceStar", MarketData(9))
                    RegMarketUpdateCMD.Parameters.AddWithValue("@colLastDate", MarketData(10))
                    RegMarketUpdateCMD.Parameters.AddWithValue("@colLastTime", MarketData(11))
                    RegMarketUpdateCMD.Parameters.AddWithValue("@colMarketType", MarketData(12))
                    RegMarketUpdateCMD.Parameters.AddWithValue("@colRefuel", MarketData(13))
                    RegMarketUpdateCMD.Parameters.AddWithValue("@colRepair", MarketData(14))
                    RegMarketUpdateCMD.Parameters.AddWithValue("@colRearm", MarketData(15))
                    RegMarketUpdateCMD.Parameters.AddWithValue("@colOutfitting", MarketData(16))
                    RegMarketUpdateCMD.Parameters.AddWithValue("@colShipyard", MarketData(17))
                    RegMarketUpdateCMD.Parameters.AddWithValue("@colBlackMarket", MarketData(18))
                    RegMarketUpdateCMD.Parameters.AddWithValue("@colHangar", MarketData(19))
                    RegMarketUpdateCMD.Parameters.AddWithValue("@colRareID", MarketData(20))
                    RegMarketUpdateCMD.Parameters.AddWithValue("@colShipyardID", MarketData(21))
                    RegMarketUpdateCMD.Parameters.AddWithValue("@colNotes", MarketData(22))
                    RegMarketUpdateCMD.Parameters.AddWithValue("@colPosX", MarketData(23))
                    RegMarketUpdateCMD.Parameters.AddWithValue("@colPosY", MarketData(24))
                    RegMarketUpdateCMD.Parameters.AddWithValue("@colPosZ", MarketData(25))
                    RegMarketUpdateCMD.Parameters.AddWithValue("@colFaction", MarketData(26))
                    RegMarketUpdateCMD.Parameters.AddWithValue("@colFactionState", MarketData(27))
                    RegMarketUpdateCMD.Parameters.AddWithValue("@colGovernment", MarketData(28))
                    RegMarketUpdateCMD.Parameters.AddWithValue("@colSecurity", MarketData(29))
                    RegMarketUpdateCMD.Parameters.AddWithValue("@colBodyName", MarketData(30))
                    RegMarketUpdateCMD.Parameters.AddWithValue("@colBroker", MarketData(31))
                    RegMarketUpdateCMD.Parameters.AddWithValue("@colVisits", MarketData(32))
                    RegMarketUpdateCMD.Parameters.AddWithValue("@colEDDB_ID", MarketData(33))
                    RegMarketUpdateCMD.Parameters.AddWithValue("@colLastUpdate", MarketData(34))
                    RegMarketUpdateCMD.Parameters.AddWithValue("@colTBroker", MarketData(35))
                    RegMarketUpdateCMD.Parameters.AddWithValue("@colMBroker", MarketData(36))
                    RegMarketUpdateCMD.Parameters.AddWithValue("@colIllegalGoods", MarketData(37))
                    RegMarketUpdateCMD.Parameters.AddWithValue("@colAddress", MarketData(38))
                    RegMarketUpdateCMD.Parameters.AddWithValue("@colOutfit", MarketData(39))
                    ' Index 40 is the last one bound. Any columns of MarketData beyond 40 are
                    ' copied but never written.
                    RegMarketUpdateCMD.Parameters.AddWithValue("@colTrade", MarketData(40))
                    ' Each row's UPDATE runs on the connection that owns the open transaction, so
                    ' nothing becomes permanent until the Commit below.
                    RegMarketUpdateCMD.ExecuteNonQuery()
                Next

                ' Commit is reached only after every row has run without an exception. Leaving the
                ' Using blocks afterwards closes the transaction and the connection.
                RegMarketUpdateTrans.Commit()

            End Using
        End Using

        ' The flag is released only after the Using blocks have closed the connection, so a
        ' routine waiting on it opens the file after this one has let go.
        DatabaseOpen.RMarkets = False

    End Sub

#End Region


#Region "RegMarkets_DB_New"

    '*************************************************************
    '*** Sub DB_RegMarkets_EDDBNew()                           ***
    '*************************************************************************************
    '*** aktuell registrierte Märkte aus EDDB in lokale Datenbank schreiben          ***
    '*************************************************************************************
    Public Sub DB_RegMarkets_EDDBNew()

        ' Holds the INSERT text, built once and reused for every row.
        Dim LocalInsertCMD As String
        ' Used for the plain SQL "begin" that opens the batch. This routine manages its
        ' transaction with SQL text rather than an SQLiteTransaction object.
        Dim databeginTrans As SQLiteCommand
        Dim dataCommitTrans As SQLiteCommand
        Dim RegMarketNewCMD As SQLiteCommand

        ' Same busy-wait and claim on DatabaseOpen.RMarkets as the update routine, so inserting
        ' and updating never write VELRELIN_RMarkets.db at the same time.
        While DatabaseOpen.RMarkets = True : Application.DoEvents() : End While
        ' The flag is claimed before the connection opens and released only after it is disposed
        ' at the end of the routine.
        DatabaseOpen.RMarkets = True

        'DB-Verbindung
        Dim RegMarketNewConn As New SQLiteConnection With {.ConnectionString = "Data Source=" & AppPath & "\DB\" & "VELRELIN_RMarkets.db;"}

        ' Without a Using block, the connection is closed and disposed explicitly at the end of
        ' the routine.
        RegMarketNewConn.Open()
        ' "begin" starts a transaction that holds every INSERT until the "end" below. Without it,
        ' SQLite would commit each row on its own.
        databeginTrans = New SQLiteCommand("begin", RegMarketNewConn)
        databeginTrans.ExecuteNonQuery()

        ' The insert supplies ID from MarketData(1) rather than leaving the database to choose it.
        ' Its 40 columns line up in order with the 40 placeholders of the VALUES list, and the
        ' bindings below use these same placeholder names.
        LocalInsertCMD = "INSERT INTO public_Markets (" _
                       & "ID, `MarketName`,`StarID`,`StarName`,`SectorID`,`AllegianceID`,`PriEconomy`,`SecEconomy`,`DistanceStar`,`LastDate`,`LastTime`," _
                       & "`MarketType`,`Refuel`,`Repair`,`Rearm`,`Outfitting`,`Shipyard`,`Blackmarket`,`Hangar`,`RareID`,`ShipyardID`,`Notes`," _
                       & "`PosX`,`PosY`,`PosZ`,`Faction`,`FactionState`,`Government`,`Security`,`BodyName`,`Broker`,`Visits`,`EDDB_ID`,`LastUpdate`," _
                       & "`TechBroker`,`MatBroker`,`IllegalGoods`,`MarketAddress`,'OutfitItems','TradeItems'" _
                       & ") VALUES (" _
                       & "@colID,@colMarketName,@colStarID,@colStarName,@colSectorID,@colAllegianceID,@colPriEconomy,@colSecEconomy,@colDistanceStar,@colLastDate," _
                       & "@colLastTime,@colMarketType,@colRefuel,@colRepair,@colRearm,@colOutfitting,@colShipyard,@colBlackmarket,@colHangar,@colRareID,@colShipyardID," _
                       & "@colNotes,@colPosX,@colPosY,@colPosZ,@colFaction,@colFactionState,@colGovernment,@colSecurity,@colBodyName,@colBroker,@colVisits," _
                       & "@colEDDB_ID,@colLastUpdate,@colTBroker,@colMBroker,@colIllegalGoods,@colAddress,@colOutfit,@colTrade)"

        ' This follows the same row range as the update routine, rows 1 to AzDBRegMarkets, and the
        ' same progress formula.
        For count = 1 To AzDBRegMarkets

            ' The bar repaints at the Update after the insert.
            VELRELIN_Launcher_UI.EDDB_Progressbar.Value = CInt(count / AzDBRegMarkets * 100)

            ' Each row is copied into the shared MarketData buffer, over index 0 to its upper
            ' bound excluding index 0, exactly as in the update routine.
            For MData = 1 To UBound(MarketData)
                MarketData(MData) = Ar_DBRegMarkets(count, MData)
            Next
            ' MarketData_Check runs after the copy and before binding, so the inserted values are
            ' MarketData as it stands once the call returns.
            MarketData_Check()

            ' Inside this block, .GetValue(n) reads MarketData(n), the same element that the
            ' update routine reads by index.
            With MarketData

                ' A new command is built for each row on the open connection, which puts it inside
                ' the transaction started by "begin".
                RegMarketNewCMD = New SQLiteCommand(LocalInsertCMD, RegMarketNewConn)
                '= MarketData(1), = MarketData(2), = MarketData(3) usw...
                RegMarketNewCMD.Parameters.AddWithValue("@colID", .GetValue(1))
                ' Indices 2 to 40 are bound in the column order of the INSERT list. Index 1, bound
                ' to @colID above, supplies the row's ID.
                RegMarketNewCMD.Parameters.AddWithValue("@colMarketName", .GetValue(2))
                RegMarketNewCMD.Parameters.AddWithValue("@colStarID", .GetValue(3))
                RegMarketNewCMD.Parameters.AddWithValue("@colStarName", .GetValue(4))
                RegMarketNewCMD.Parameters.AddWithValue("@colSectorID", .GetValue(5))
                RegMarketNewCMD.Parameters.AddWithValue("@colAllegianceID", .GetValue(6))
                RegMarketNewCMD.Parameters.AddWithValue("@colPriEconomy", .GetValue(7))
                RegMarketNewCMD.Parameters.AddWithValue("@colSecEconomy", .GetValue(8))
                RegMarketNewCMD.Parameters.AddWithValue("@colDistanceStar", .GetValue(9))
                RegMarketNewCMD.Parameters.AddWithValue("@colLastDate", .GetValue(10))
                RegMarketNewCMD.Parameters.AddWithValue("@colLastTime", .GetValue(11))
                RegMarketNewCMD.Parameters.AddWithValue("@colMarketType", .GetValue(12))
                RegMarketNewCMD.Parameters.AddWithValue("@colRefuel", .GetValue(13))
                RegMarketNewCMD.Parameters.AddWithValue("@colRepair", .GetValue(14))
                RegMarketNewCMD.Parameters.AddWithValue("@colRearm", .GetValue(15))
                RegMarketNewCMD.Parameters.AddWithValue("@colOutfitting", .GetValue(16))
                RegMarketNewCMD.Parameters.AddWithValue("@colShipyard", .GetValue(17))
                RegMarketNewCMD.Parameters.AddWithValue("@colBlackmarket", .GetValue(18))
                RegMarketNewCMD.Parameters.AddWithValue("@colHangar", .GetValue(19))
                RegMarketNewCMD.Parameters.AddWithValue("@colRareID", .GetValue(20))
                RegMarketNewCMD.Parameters.AddWithValue("@colShipyardID", .GetValue(21))
                RegMarketNewCMD.Parameters.AddWithValue("@colNotes", .GetValue(22))
                RegMarketNewCMD.Parameters.AddWithValue("@colPosX", .GetValue(23))
                RegMarketNewCMD.Parameters.AddWithValue("@colPosY", .GetValue(24))
                RegMarketNewCMD.Parameters.AddWithValue("@colPosZ", .GetValue(25))
                RegMarketNewCMD.Parameters.AddWithValue("@colFaction", .GetValue(26))
                RegMarketNewCMD.Parameters.AddWithValue("@colFactionState", .GetValue(27))
                RegMarketNewCMD.Parameters.AddWithValue("@colGovernment", .GetValue(28))
                RegMarketNewCMD.Parameters.AddWithValue("@colSecurity", .GetValue(29))
                RegMarketNewCMD.Parameters.AddWithValue("@colBodyName", .GetValue(30))
                RegMarketNewCMD.Parameters.AddWithValue("@colBroker", .GetValue(31))
                RegMarketNewCMD.Parameters.AddWithValue("@colVisits", .GetValue(32))
                RegMarketNewCMD.Parameters.AddWithValue("@colEDDB_ID", .GetValue(33))
                RegMarketNewCMD.Parameters.AddWithValue("@colLastUpdate", .GetValue(34))
                RegMarketNewCMD.Parameters.AddWithValue("@colTBroker", .GetValue(35))
                RegMarketNewCMD.Parameters.AddWithValue("@colMBroker", .GetValue(36))
                RegMarketNewCMD.Parameters.AddWithValue("@colIllegalGoods", .GetValue(37))
                RegMarketNewCMD.Parameters.AddWithValue("@colAddress", .GetValue(38))
                RegMarketNewCMD.Parameters.AddWithValue("@colOutfit", .GetValue(39))
                ' This is the last value bound; columns of MarketData beyond index 40 are not
                ' inserted.
                RegMarketNewCMD.Parameters.AddWithValue("@colTrade", .GetValue(40))
                ' The row is written inside the open transaction and becomes permanent only at
                ' "end".
                RegMarketNewCMD.ExecuteNonQuery()

            End With

            ' Repaints the progress bar once per inserted row. As in the update routine, no messages
            ' are pumped while the flag is held.
            VELRELIN_Launcher_UI.EDDB_Progressbar.Update()

        Next

        'Transaction beenden / Datenbank Commit
        dataCommitTrans = New SQLiteCommand("end", RegMarketNewConn)
        ' "end" is SQLite's synonym for COMMIT, so every row inserted since "begin" is saved here
        ' in one step.
        dataCommitTrans.ExecuteNonQuery()
        dataCommitTrans.Dispose()

        'DB-Verbindung beenden
        RegMarketNewConn.Close()
        ' The connection is closed and disposed before the flag is cleared below.
        RegMarketNewConn.Dispose()

        ' Releasing the flag ends the wait loop in either routine that is waiting for
        ' VELRELIN_RMarkets.db.
        DatabaseOpen.RMarkets = False

    End Sub
#End Region

#Region "RegMarkets_Relay_Update"
    ''' <summary>
    ''' Applies the same field-by-field UPDATE to the relay file VELRELIN_RMarkets.relay, which is
    ''' separate from VELRELIN_RMarkets.db. It neither waits for nor sets DatabaseOpen.RMarkets and shows
    ''' no progress.
    ''' </summary>
    Public Sub DB_RegMarkets_RelayUpdate()

        ' Holds the UPDATE text, which is identical to the one used for VELRELIN_RMarkets.db.
        Dim LocalInsertCMD As String
        Dim RegMarketUpdateCMD As SQLiteCommand

        'DB-Verbindung
        Using RegMarketUpdateConn As New SQLiteConnection With {.ConnectionString = "Data Source=" & AppPath & "\DB\" & "VELRELIN_RMarkets.relay;"}

            ' The connection points at the .relay file in the same DB folder and is opened before
            ' the transaction starts.
            RegMarketUpdateConn.Open()
            ' As in the other update, one transaction covers every relay row, and an exception
            ' before Commit rolls all of them back when the transaction is disposed.
            Using RegMarketUpdateTrans As SQLiteTransaction = RegMarketUpdateConn.BeginTransaction()
                ' The placeholder names and the SET list must stay the same as the bindings below.
                ' An ID that is missing from the relay table's public_Markets matches no row and
                ' is silently skipped.
                LocalInsertCMD = "UPDATE public_Markets SET " &
                "`MarketName`=@colMarketName, `StarID`=@colStarID, `StarName`=@colStarName, `SectorID`=@colSectorID, `AllegianceID`=@colAllegianceID, " &
                "`PriEconomy`=@colPriEcoID, `SecEconomy`=@colSecEcoID, `DistanceStar`=@colDistanceStar, `LastDate`=@colLastDate, `LastTime`=@colLastTime, `MarketType`=@colMarketType, " &
                "`Refuel`=@colRefuel, `Repair`=@colRepair, `Rearm`=@colRearm, `Outfitting`=@colOutfitting, `Shipyard`=@colShipyard, `BlackMarket`=@colBlackMarket, " &
                "`Hangar`=@colHangar, `RareID`=@colRareID, `ShipyardID`=@colShipyardID, `Notes`=@colNotes, `PosX`=@colPosX, `PosY`=@colPosY, `PosZ`=@colPosZ, " &
                "`Faction`=@colFaction, `FactionState`=@colFactionState, `Government`=@colGovernment, `Security`=@colSecurity, `BodyName`=@colBodyName, " &
                "`Broker`=@colBroker, `Visits`=@colVisits, `EDDB_ID`=@colEDDB_ID, `LastUpdate`=@colLastUpdate, `TechBroker`=@colTBroker, `MatBroker`=@colMBroker, " &
                "`IllegalGoods`=@colIllegalGoods, `MarketAddress`=@colAddress, `OutfitItems`=@colOutfit, `TradeItems`=@colTrade " &
                "WHERE ID=@colID"

                ' Rows 1 to EXT_NorriVan.AzRelayRegMarkets are read from
                ' EXT_NorriVan.Ar_RelayRegMarkets. A count of 0 leaves the loop empty, so only an
                ' empty commit happens.
                For count = 1 To EXT_NorriVan.AzRelayRegMarkets

                    ' The same MarketData buffer used by the two .db routines is filled here, over
                    ' index 0 to its upper bound excluding index 0. Ar_RelayRegMarkets therefore
                    ' needs at least that many columns.
                    For MData = 1 To UBound(MarketData)
                        MarketData(MData) = EXT_NorriVan.Ar_RelayRegMarkets(count, MData)
                    Next

                    ' The check runs between the copy and the binding, as in the other two
                    ' routines.
                    MarketData_Check()

                    ' A new command is created per row on the relay connection, so it joins the
                    ' open transaction.
                    RegMarketUpdateCMD = New SQLiteCommand(LocalInsertCMD, RegMarketUpdateConn)
                    '= MarketData(1), = MarketData(2), = MarketData(3) usw...
                    RegMarketUpdateCMD.Parameters.AddWithValue("@colID", MarketData(1))
                    ' Indices 2 to 40 are bound in SET-list order, and MarketData(1) on @colID
                    ' selects the row to change.
                    RegMarketUpdateCMD.Parameters.AddWithValue("@colMarketName", MarketData(2))
                    RegMarketUpdateCMD.Parameters.AddWithValue("@colStarID", MarketData(3))
                    RegMarketUpdateCMD.Parameters.AddWithValue("@colStarName", MarketData(4))
                    RegMarketUpdateCMD.Parameters.AddWithValue("@colSectorID", MarketData(5))
                    RegMarketUpdateCMD.Parameters.AddWithValue("@colAllegianceID", MarketData(6))
                    RegMarketUpdateCMD.Parameters.AddWithValue("@colPriEcoID", MarketData(7))
                    RegMarketUpdateCMD.Parameters.AddWithValue("@colSecEcoID", MarketData(8))
                    RegMarketUpdateCMD.Parameters.AddWithValue("@colDistanceStar", MarketData(9))
                    RegMarketUpdateCMD.Parameters.AddWithValue("@colLastDate", MarketData(10))
                    RegMarketUpdateCMD.Parameters.AddWithValue("@colLastTime", MarketData(11))
                    RegMarketUpdateCMD.Parameters.AddWithValue("@colMarketType", MarketData(12))
                    RegMarketUpdateCMD.Parameters.AddWithValue("@colRefuel", MarketData(13))
                    RegMarketUpdateCMD.Parameters.AddWithValue("@colRepair", MarketData(14))
                    RegMarketUpdateCMD.Parameters.AddWithValue("@colRearm", MarketData(15))
                    RegMarketUpdateCMD.Parameters.AddWithValue("@colOutfitting", MarketData(16))
                    RegMarketUpdateCMD.Parameters.AddWithValue("@colShipyard", MarketData(17))
                    RegMarketUpdateCMD.Parameters.AddWithValue("@colBlackMarket", MarketData(18))
                    RegMarketUpdateCMD.Parameters.AddWithValue("@colHangar", MarketData(19))
                    RegMarketUpdateCMD.Parameters.AddWithValue("@colRareID", MarketData(20))
                    RegMarketUpdateCMD.Parameters.AddWithValue("@colShipyardID", MarketData(21))
                    RegMarketUpdateCMD.Parameters.AddWithValue("@colNotes", MarketData(22))
                    RegMarketUpdateCMD.Parameters.AddWithValue("@colPosX", MarketData(23))
                    RegMarketUpdateCMD.Parameters.AddWithValue("@colPosY", MarketData(24))
                    RegMarketUpdateCMD.Parameters.AddWithValue("@colPosZ", MarketData(25))
                    RegMarketUpdateCMD.Parameters.AddWithValue("@colFaction", MarketData(26))
                    RegMarketUpdateCMD.Parameters.AddWithValue("@colFactionState", MarketData(27))
                    RegMarketUpdateCMD.Parameters.AddWithValue("@colGovernment", MarketData(28))
                    RegMarketUpdateCMD.Parameters.AddWithValue("@colSecurity", MarketData(29))
                    RegMarketUpdateCMD.Parameters.AddWithValue("@colBodyName", MarketData(30))
                    RegMarketUpdateCMD.Parameters.AddWithValue("@colBroker", MarketData(31))
                    RegMarketUpdateCMD.Parameters.AddWithValue("@colVisits", MarketData(32))
                    RegMarketUpdateCMD.Parameters.AddWithValue("@colEDDB_ID", MarketData(33))
                    RegMarketUpdateCMD.Parameters.AddWithValue("@colLastUpdate", MarketData(34))
                    RegMarketUpdateCMD.Parameters.AddWithValue("@colTBroker", MarketData(35))
                    RegMarketUpdateCMD.Parameters.AddWithValue("@colMBroker", MarketData(36))
                    RegMarketUpdateCMD.Parameters.AddWithValue("@colIllegalGoods", MarketData(37))
                    RegMarketUpdateCMD.Parameters.AddWithValue("@colAddress", MarketData(38))
                    RegMarketUpdateCMD.Parameters.AddWithValue("@colOutfit", MarketData(39))
                    RegMarketUpdateCMD.Parameters.AddWithValue("@colTrade", MarketData(40))
                    ' Each UPDATE waits on the transaction; the relay file changes only at the
                    ' Commit after the loop.
                    RegMarketUpdateCMD.ExecuteNonQuery()

                Next

                ' The commit happens once, after the last relay row, and the Using blocks then
                ' dispose the transaction and close the connection.
                RegMarketUpdateTrans.Commit()

            End Using
        End Using

    End Sub

#End Region

#End Region


End Module
