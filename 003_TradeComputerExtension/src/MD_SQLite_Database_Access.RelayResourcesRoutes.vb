' Writes module-level arrays into SQLite files: the relay markets file and Resources.db under
' AppPath\DB, plus a route file whose path the caller passes in. Each writer opens its own
' connection and runs its statements between "begin" and "end", so they commit together. It then
' closes and disposes the connection. The Resources and Routes writers each guard their file with
' a flag on DatabaseOpen: they wait until it is False, set it while writing and clear it
' afterwards. The arrays they read (MarketData, WareData, Ar_DBGoods, OufitListData, Ar_TradeReg)
' must already be filled when a writer is called.
Imports System.Data.SQLite
Imports Newtonsoft.Json

Partial Module MD_SQLite_Database_Access

#Region "Relay"

    ''' <summary>
    ''' Copies every relayed market row into public_Markets of VELRELIN_RMarkets.relay. Unlike the
    ''' Resources and Routes writers, it does not wait on a DatabaseOpen flag before writing.
    ''' </summary>
    Public Sub DB_RegMarkets_RelayNew()

        Dim conn As SQLiteConnection
        ' The relay file is found relative to AppPath, so it must already exist with a
        ' public_Markets table before this runs.
        conn = New SQLiteConnection("Data Source=" & AppPath & "\DB\VELRELIN_RMarkets.relay;")
        conn.Open()

        Dim sql As String

        Dim myCommand As SQLiteCommand
        ' "begin" opens one explicit transaction, so every insert in the loop below is committed
        ' once by "end". Without it, each INSERT would be its own transaction and commit
        ' separately.
        myCommand = New SQLiteCommand("begin", conn)
        myCommand.ExecuteNonQuery()

        ' The statement text is built once and reused for every row. The nth placeholder takes
        ' MarketData(n), so the column order here and the index order of the bindings below must
        ' stay matched.
        sql = "INSERT INTO public_Markets (ID, `MarketName`,`StarID`,`StarName`,`SectorID`,`AllegianceID`,`PriEconomy`,`SecEconomy`,`DistanceStar`,`LastDate`,`LastTime`,`MarketType`,`Refuel`,`Repair`,`Rearm`,`Outfitting`,`Shipyard`,`Blackmarket`,`Hangar`,`RareID`,`ShipyardID`,`Notes`,`PosX`,`PosY`,`PosZ`,`Faction`,`FactionState`,`Government`,`Security`,`BodyName`,`Broker`,`Visits`,`EDDB_ID`,`LastUpdate`,`TechBroker`,`MatBroker`,`IllegalGoods`,`MarketAddress`,'OutfitItems','TradeItems') VALUES (@colID,@colMarketName,@colStarID,@colStarName,@colSectorID,@colAllegianceID,@colPriEconomy,@colSecEconomy,@colDistanceStar,@colLastDate,@colLastTime,@colMarketType,@colRefuel,@colRepair,@colRearm,@colOutfitting,@colShipyard,@colBlackmarket,@colHangar,@colRareID,@colShipyardID,@colNotes,@colPosX,@colPosY,@colPosZ,@ColFaction,@colFactionState,@colGovernment,@colSecurity,@colBodyName,@colBroker,@colVisits,@colEDDB_ID,@colLastUpdate,@colTBroker,@colMBroker,@colIllegalGoods,@colAddress,@colOutfit,@colTrade)"

        ' Rows and columns are read from 1, and index 0 of both dimensions is never read. With
        ' AzRelayRegMarkets at 0 the loop does not run and the transaction commits with nothing
        ' written.
        For Z = 1 To AzRelayRegMarkets
            ' Copies row Z of the two-dimensional relay array into the one-dimensional MarketData
            ' buffer, up to the buffer's upper bound. For example, for row 3 with a bound of 40,
            ' Ar_RelayRegMarkets(3, 1) lands in MarketData(1) and Ar_RelayRegMarkets(3, 40) in
            ' MarketData(40).
            For y = 1 To UBound(MarketData)
                MarketData(y) = Ar_RelayRegMarkets(Z, y)
            Next

            ' Runs on the buffer after the copy and before binding, so any change it makes to
            ' MarketData is what reaches the row written.
            MarketData_Check()
            With MarketData
                ' A new command per row starts with an empty parameter list, so no value from the
                ' previous row is carried over. AddWithValue takes each parameter's type from the
                ' object held in the buffer.
                myCommand = New SQLiteCommand(sql, conn)
                myCommand.Parameters.AddWithValue("@colID", MarketData(1))
                myCommand.Parameters.AddWithValue("@colMarketName", MarketData(2))
                myCommand.Parameters.AddWithValue("@colStarID", MarketData(3))
                myCommand.Parameters.AddWithValue("@colStarName", MarketData(4))
                myCommand.Parameters.AddWithValue("@colSectorID", MarketData(5))
                myCommand.Parameters.AddWithValue("@colAllegianceID", MarketData(6))
                myCommand.Parameters.AddWithValue("@colPriEconomy", MarketData(7))
                myCommand.Parameters.AddWithValue("@colSecEconomy", MarketData(8))
                myCommand.Parameters.AddWithValue("@colDistanceStar", MarketData(9))
                myCommand.Parameters.AddWithValue("@colLastDate", MarketData(10))
                myCommand.Parameters.AddWithValue("@colLastTime", MarketData(11))
                myCommand.Parameters.AddWithValue("@colMarketType", MarketData(12))
                myCommand.Parameters.AddWithValue("@colRefuel", MarketData(13))
                myCommand.Parameters.AddWithValue("@colRepair", MarketData(14))
                myCommand.Parameters.AddWithValue("@colRearm", MarketData(15))
                myCommand.Parameters.AddWithValue("@colOutfitting", MarketData(16))
                myCommand.Parameters.AddWithValue("@colShipyard", MarketData(17))
                myCommand.Parameters.AddWithValue("@colBlackmarket", MarketData(18))
                myCommand.Parameters.AddWithValue("@colHangar", MarketData(19))
                myCommand.Parameters.AddWithValue("@colRareID", MarketData(20))
                myCommand.Parameters.AddWithValue("@colShipyardID", MarketData(21))
                myCommand.Parameters.AddWithValue("@colNotes", MarketData(22))
                myCommand.Parameters.AddWithValue("@colPosX", MarketData(23))
                myCommand.Parameters.AddWithValue("@colPosY", MarketData(24))
                myCommand.Parameters.AddWithValue("@colPosZ", MarketData(25))
                myCommand.Parameters.AddWithValue("@ColFaction", MarketData(26))
                myCommand.Parameters.AddWithValue("@colFactionState", MarketData(27))
                myCommand.Parameters.AddWithValue("@colGovernment", MarketData(28))
                myCommand.Parameters.AddWithValue("@colSecurity", MarketData(29))
                myCommand.Parameters.AddWithValue("@colBodyName", MarketData(30))
                myCommand.Parameters.AddWithValue("@colBroker", MarketData(31))
                myCommand.Parameters.AddWithValue("@colVisits", MarketData(32))
                myCommand.Parameters.AddWithValue("@colEDDB_ID", MarketData(33))
                myCommand.Parameters.AddWithValue("@colLastUpdate", MarketData(34))
                myCommand.Parameters.AddWithValue("@colTBroker", MarketData(35))
                myCommand.Parameters.AddWithValue("@colMBroker", MarketData(36))
                myCommand.Parameters.AddWithValue("@colIllegalGoods", MarketData(37))
                myCommand.Parameters.AddWithValue("@colAddress", MarketData(38))
                myCommand.Parameters.AddWithValue("@colOutfit", MarketData(39))
                myCommand.Parameters.AddWithValue("@colTrade", MarketData(40))
                myCommand.ExecuteNonQuery()
            End With
        Next

        Dim myCommand2 As SQLiteCommand
        ' "end" is SQLite's alias for COMMIT and closes the transaction opened by "begin" above.
        myCommand2 = New SQLiteCommand("end", conn)
        myCommand2.ExecuteNonQuery()
        myCommand2.Dispose()

        conn.Close()
        conn.Dispose()

    End Sub

#End Region

    Public Sub DB_Resources_Goods_AddEntry()

        ' Spins while another Resources writer holds the flag, calling Application.DoEvents so
        ' window messages keep being handled during the wait. Only after the flag reads False does
        ' this writer set it and open Resources.db.
        Do Until DatabaseOpen.Resources = False
            Application.DoEvents()
        Loop

        ' Claiming the flag before opening the connection means a second Resources writer started
        ' meanwhile waits in its own loop until the flag is cleared at the end of this method.
        DatabaseOpen.Resources = True

        With WareData

            Dim sql As String

            Dim conn = New SQLiteConnection("Data Source=" & AppPath & "\DB\Resources.db;")

            conn.Open()

            Dim myCommand = New SQLiteCommand("begin", conn)
            myCommand.ExecuteNonQuery()

            ' Inserts one goods row. WareData(1) to WareData(4) give ID, name, category and
            ' average price, and WareData(6) goes into ED_ID.
            sql = "INSERT INTO public_Goods (`ID`,`Tradegood`,`Category`,`AvgPrice`,`ED_ID`) VALUES (@colID,@colName,@colCat,@colPrice,@colED)"
            myCommand = New SQLiteCommand(sql, conn)
            myCommand.Parameters.AddWithValue("@colID", WareData(1))
            myCommand.Parameters.AddWithValue("@colName", WareData(2))
            myCommand.Parameters.AddWithValue("@colCat", WareData(3))
            myCommand.Parameters.AddWithValue("@colPrice", WareData(4))
            myCommand.Parameters.AddWithValue("@colED", WareData(6))
            myCommand.ExecuteNonQuery()

            Dim myCommand2 As SQLiteCommand
            myCommand2 = New SQLiteCommand("end", conn)
            myCommand2.ExecuteNonQuery()
            myCommand2.Dispose()

            conn.Close()
            conn.Dispose()

        End With

        ' Cleared last, after the connection is disposed, so the next waiting Resources writer
        ' opens the file only once this one has committed.
        DatabaseOpen.Resources = False

    End Sub

    Public Sub DB_Resources_Goods_ModEntries_Prices()

        ' Same wait-and-claim on the Resources flag as the other Resources writers, since every
        ' one of them writes Resources.db.
        Do Until DatabaseOpen.Resources = False
            Application.DoEvents()
        Loop

        DatabaseOpen.Resources = True

        Dim sql As String

        Dim conn = New SQLiteConnection("Data Source=" & AppPath & "\DB\Resources.db;")

        conn.Open()

        Dim myCommand = New SQLiteCommand("begin", conn)
        myCommand.ExecuteNonQuery()

        ' Only AvgPrice changes, matched by ID. An ID with no row in public_Goods updates nothing
        ' and raises no error.
        sql = "UPDATE public_Goods SET `AvgPrice`=@colPrice WHERE ID=@colID"

        ' Each row of Ar_DBGoods from 1 to AzGoods gives its ID in column 1 and its price in
        ' column 4. For example, with AzGoods = 2 two updates run inside the one transaction and
        ' are committed together by "end".
        For Z = 1 To AzGoods
            myCommand = New SQLiteCommand(sql, conn)
            myCommand.Parameters.AddWithValue("@colID", Ar_DBGoods(Z, 1))
            myCommand.Parameters.AddWithValue("@colPrice", Ar_DBGoods(Z, 4))
            myCommand.ExecuteNonQuery()
        Next

        ' The myCommand variable is reused for the commit, and only this last command is disposed.
        myCommand = New SQLiteCommand("end", conn)
        myCommand.ExecuteNonQuery()
        myCommand.Dispose()

        conn.Close() : conn.Dispose()

        DatabaseOpen.Resources = False

    End Sub

    Public Sub DB_Resources_Goods_ModEntry()

        Do Until DatabaseOpen.Resources = False
            Application.DoEvents()
        Loop

        DatabaseOpen.Resources = True

        With WareData

            Dim sql As String

            Dim conn As SQLiteConnection

            conn = New SQLiteConnection("Data Source=" & AppPath & "\DB\Resources.db;")
            conn.Open()

            Dim myCommand = New SQLiteCommand("begin", conn)
            myCommand.ExecuteNonQuery()
            ' Overwrites name, category, average price and ED_ID of the row whose ID is
            ' WareData(1). Here ED_ID takes WareData(5).
            sql = "UPDATE public_Goods SET `Tradegood`=@colName ,`Category`=@colCat ,`AvgPrice`=@colPrice ,`ED_ID`=@colED WHERE ID=@colID"
            myCommand = New SQLiteCommand(sql, conn)
            myCommand.Parameters.AddWithValue("@colID", WareData(1))
            myCommand.Parameters.AddWithValue("@colName", WareData(2))
            myCommand.Parameters.AddWithValue("@colCat", WareData(3))
            myCommand.Parameters.AddWithValue("@colPrice", WareData(4))
            myCommand.Parameters.AddWithValue("@colED", WareData(5))

            myCommand.ExecuteNonQuery()

            Dim myCommand2 As SQLiteCommand
            myCommand2 = New SQLiteCommand("end", conn)
            myCommand2.ExecuteNonQuery()
            myCommand2.Dispose()

            conn.Close()
            conn.Dispose()

        End With

        DatabaseOpen.Resources = False

    End Sub

    Public Sub DB_Resources_Rares_AddEntry()

        Do Until DatabaseOpen.Resources = False
            Application.DoEvents()
        Loop

        DatabaseOpen.Resources = True

        With WareData

            Dim sql As String

            Dim conn As SQLiteConnection

            conn = New SQLiteConnection("Data Source=" & AppPath & "\DB\Resources.db;")

            conn.Open()

            Dim myCommand = New SQLiteCommand("begin", conn)
            myCommand.ExecuteNonQuery()
            ' Inserts one rare row from WareData(1) to WareData(7) in column order, with the star
            ' system name in 5 and the station in 6.
            sql = "INSERT INTO public_Rares (`ID`,`RareName`,`Category`,`Price`,`StarSystem`,`Station`,`ED_ID`) VALUES (@colID,@colName,@colCat,@colPrice,@colSystem,@colStation,@colED)"
            myCommand = New SQLiteCommand(sql, conn)
            myCommand.Parameters.AddWithValue("@colID", WareData(1))
            myCommand.Parameters.AddWithValue("@colName", WareData(2))
            myCommand.Parameters.AddWithValue("@colCat", WareData(3))
            myCommand.Parameters.AddWithValue("@colPrice", WareData(4))
            myCommand.Parameters.AddWithValue("@colSystem", WareData(5))
            myCommand.Parameters.AddWithValue("@colStation", WareData(6))
            myCommand.Parameters.AddWithValue("@colED", WareData(7))

            myCommand.ExecuteNonQuery()

            Dim myCommand2 As SQLiteCommand
            myCommand2 = New SQLiteCommand("end", conn)
            myCommand2.ExecuteNonQuery()
            myCommand2.Dispose()

            conn.Close()
            conn.Dispose()

        End With

        DatabaseOpen.Resources = False

    End Sub

    Public Sub DB_Resources_Rares_ModEntry()

        Do Until DatabaseOpen.Resources = False
            Application.DoEvents()
        Loop

        DatabaseOpen.Resources = True


        With WareData

            Dim sql As String

            Dim conn As SQLiteConnection

            conn = New SQLiteConnection("Data Source=" & AppPath & "\DB\Resources.db;")

            conn.Open()

            Dim myCommand = New SQLiteCommand("begin", conn)
            myCommand.ExecuteNonQuery()

            ' Rewrites every column except ID for the row matching WareData(1). It uses the same
            ' index layout as the insert above, so one filled WareData serves both.
            sql = "UPDATE public_Rares SET `RareName`=@colName ,`Category`=@colCat ,`Price`=@colPrice ,`StarSystem`=@colSystem ,`Station`=@colStation ,`ED_ID`=@colED WHERE ID=@colID"

            myCommand = New SQLiteCommand(sql, conn)
            myCommand.Parameters.AddWithValue("@colID", WareData(1))
            myCommand.Parameters.AddWithValue("@colName", WareData(2))
            myCommand.Parameters.AddWithValue("@colCat", WareData(3))
            myCommand.Parameters.AddWithValue("@colPrice", WareData(4))
            myCommand.Parameters.AddWithValue("@colSystem", WareData(5))
            myCommand.Parameters.AddWithValue("@colStation", WareData(6))
            myCommand.Parameters.AddWithValue("@colED", WareData(7))

            myCommand.ExecuteNonQuery()

            Dim myCommand2 As SQLiteCommand
            myCommand2 = New SQLiteCommand("end", conn)
            myCommand2.ExecuteNonQuery()
            myCommand2.Dispose()

            conn.Close()
            conn.Dispose()

        End With

        DatabaseOpen.Resources = False

    End Sub

    Public Sub DB_OutfittingTypes_ModEntry()


        ' Shares the Resources flag because public_OutfitTypes lives in Resources.db alongside the
        ' goods and rares tables.
        Do Until DatabaseOpen.Resources = False
            Application.DoEvents()
        Loop

        DatabaseOpen.Resources = True

        With OufitListData

            Dim sql As String

            Dim conn As SQLiteConnection

            conn = New SQLiteConnection("Data Source=" & AppPath & "\DB\Resources.db;")

            conn.Open()

            Dim myCommand = New SQLiteCommand("begin", conn)
            myCommand.ExecuteNonQuery()

            ' Changes only the EDDB_ID column, taking it from OufitListData(2), for the row whose
            ' ID is OufitListData(1). A missing ID leaves the table unchanged.
            sql = "UPDATE public_OutfitTypes SET EDDB_ID=@colEDDBID WHERE ID=@colID"

            myCommand = New SQLiteCommand(sql, conn)
            myCommand.Parameters.AddWithValue("@colID", OufitListData(1))
            myCommand.Parameters.AddWithValue("@colEDDBID", OufitListData(2))

            myCommand.ExecuteNonQuery()

            Dim myCommand2 As SQLiteCommand
            myCommand2 = New SQLiteCommand("end", conn)
            myCommand2.ExecuteNonQuery()
            myCommand2.Dispose()

            conn.Close()
            conn.Dispose()

        End With

        DatabaseOpen.Resources = False

    End Sub

    Public Sub DB_Routes_AddEntry(RouteFolder As String)

        ' The Routes flag is separate from the Resources flag, so a route save and a Resources
        ' write can run at the same time.
        Do Until DatabaseOpen.Routes = False
            Application.DoEvents()
        Loop

        DatabaseOpen.Routes = True

        Dim sql As String

        Dim Routedb As SQLiteConnection
        ' RouteFolder is used as the whole data source, so it must name the database file itself
        ' rather than a directory.
        Routedb = New SQLiteConnection("Data Source=" & RouteFolder & ";")
        ' A failed insert still closes the file, which drops its open transaction, and frees the
        ' routes, so later saves do not wait on this one for ever.
        Try
            Routedb.Open()

            Dim myCommand = New SQLiteCommand("begin", Routedb)
            myCommand.ExecuteNonQuery()

            ' Writes every row of Ar_TradeReg from 1 to AzTradeReg in one transaction. With
            ' AzTradeReg at 0, only the empty begin/end pair runs.
            For L = 1 To AzTradeReg

                ' A missing distance is stored as 0 instead of null. The assignment writes back
                ' into Ar_TradeReg, so the array still holds 0 after the save.
                If IsNothing(Ar_TradeReg(L, 4)) Then Ar_TradeReg(L, 4) = 0

                ' Columns 1 to 10 of each array row map in order to the ten listed columns, with
                ' the distance in column 4 and the profit in column 10.
                sql = "INSERT INTO public_RouteData (ID, `StationID`,`StarID`,`Distance`, `SGoodID`,`SPrice`,`BGoodID`, `BPrice`,`Balance`,`Profit`) VALUES (@colID,@colStationID,@colStarID,@colDistance,@colSGoodID,@colSPrice,@colBGoodID,@colBPrice,@colBalance,@colProfit)"

                myCommand = New SQLiteCommand(sql, Routedb)
                myCommand.Parameters.AddWithValue("@colID", Ar_TradeReg(L, 1))
                myCommand.Parameters.AddWithValue("@colStationID", Ar_TradeReg(L, 2))
                myCommand.Parameters.AddWithValue("@colStarID", Ar_TradeReg(L, 3))
                myCommand.Parameters.AddWithValue("@colDistance", Ar_TradeReg(L, 4))
                myCommand.Parameters.AddWithValue("@colSGoodID", Ar_TradeReg(L, 5))
                myCommand.Parameters.AddWithValue("@colSPrice", Ar_TradeReg(L, 6))
                myCommand.Parameters.AddWithValue("@colBGoodID", Ar_TradeReg(L, 7))
                myCommand.Parameters.AddWithValue("@colBPrice", Ar_TradeReg(L, 8))
                myCommand.Parameters.AddWithValue("@colBalance", Ar_TradeReg(L, 9))
                myCommand.Parameters.AddWithValue("@colProfit", Ar_TradeReg(L, 10))


                myCommand.ExecuteNonQuery()

            Next

            ' Commits every route row at once; only after this does the Finally block close the
            ' file.
            myCommand = New SQLiteCommand("end", Routedb)
            myCommand.ExecuteNonQuery()
            myCommand.Dispose()
        Finally
            Routedb.Close()
            Routedb.Dispose()

            DatabaseOpen.Routes = False
        End Try

    End Sub

End Module
