' Writes exploration visits, flight-plan route rows and faction records into two SQLite files:
' explorations and routes go to a file under the player's folder, and factions go to a file under
' AppPath. Every routine takes its input from the module-level arrays ExploreData or FactionData,
' or from its parameters. It waits on a per-database busy flag in DatabaseOpen, opens a fresh
' connection and brackets its statements in begin/end. It then closes the connection and clears
' the flag. Callers must fill those arrays, and OldExplName or DataCount where used, before
' calling. Array slots are read from index 1, so slot 0 is never bound to a column.
Imports System.Data.SQLite
Partial Module MD_SQLite_Database_Access

#Region "Explorations"
    Public Sub DB_Exploration_AddEntry()

        ' Loops until no other call holds the explorations database, pumping window messages with
        ' DoEvents so the UI keeps responding while it waits.
        While DatabaseOpen.Explorations = True
            Application.DoEvents()
        End While

        ' Claims the database. The flag is cleared only at the end of the normal path, so an
        ' exception thrown below leaves it set and later calls keep waiting.
        DatabaseOpen.Explorations = True

        Dim sqlQuery As String
        ' Slots by position: 1 name, 2 star ID, 3 system, 4 distance, 5 date, 6 time, 7 fuel, 8 to
        ' 11 the four scan columns, 12 profit, 13 and 14 scanned IDs, 15 ship, 16 flight plan, 17
        ' waypoint, 18 notes.
        Dim ExpArr As Object() = ExploreData

        'Add the entry to the DB
        Dim m_dbConn As SQLiteConnection
        Dim m_sqlCmd As SQLiteCommand
        ' The path is built from Player.Folder, so each player folder has its own explorations
        ' database.
        m_dbConn = New SQLiteConnection With {.ConnectionString = "Data Source=" & Player.Folder & "\DB\VELRELIN_Explorations.db;"}
        m_dbConn.Open()

        ' The begin/end pair makes the work one SQLite transaction; end is SQLite's alias for
        ' COMMIT, so nothing is committed until that statement runs.
        m_sqlCmd = New SQLiteCommand("begin", m_dbConn)
        m_sqlCmd.ExecuteNonQuery()
        sqlQuery = "INSERT INTO public_Explorations (`ExplorationName`,`StarID`,`SystemName`,`Distance`,`VisitDate`,`VisitTime`,`Fuel`,`ScanBasic`,`ScanDetail`,`NavScanBasic`,`NavScanDetail`,`Profit`,`ScannedStarsID`,`ScannedPlanetsID`,`ShipID`,`FlightPlan`,`Waypoint`,`Notes`) VALUES (@colName,@ColStarID,@colSystemName,@colDistance,@colDate,@colTime,@colFuel,@colSBasic,@colSDetail,@colNSBasic,@colNSDetail,@colProfit,@colSSID,@colSPID,@colShipID,@colFlightPlan,@colWaypoint,@colNotes)"
        ' Values are bound as parameters rather than concatenated into the SQL, so names
        ' containing apostrophes need no escaping.
        m_sqlCmd = New SQLiteCommand(sqlQuery, m_dbConn)

        With m_sqlCmd
            .Parameters.AddWithValue("@colName", ExpArr(1))
            .Parameters.AddWithValue("@ColStarID", ExpArr(2))
            .Parameters.AddWithValue("@colSystemName", ExpArr(3))
            .Parameters.AddWithValue("@colDistance", ExpArr(4))
            .Parameters.AddWithValue("@colDate", ExpArr(5))
            .Parameters.AddWithValue("@colTime", ExpArr(6))
            .Parameters.AddWithValue("@colFuel", ExpArr(7))
            .Parameters.AddWithValue("@colSBasic", ExpArr(8))
            .Parameters.AddWithValue("@colSDetail", ExpArr(9))
            .Parameters.AddWithValue("@colNSBasic", ExpArr(10))
            .Parameters.AddWithValue("@colNSDetail", ExpArr(11))
            .Parameters.AddWithValue("@colProfit", ExpArr(12))
            .Parameters.AddWithValue("@colSSID", ExpArr(13))
            .Parameters.AddWithValue("@colSPID", ExpArr(14))
            .Parameters.AddWithValue("@colShipID", ExpArr(15))
            .Parameters.AddWithValue("@colFlightPlan", ExpArr(16))
            .Parameters.AddWithValue("@colWaypoint", ExpArr(17))
            .Parameters.AddWithValue("@colNotes", ExpArr(18))
            .ExecuteNonQuery()
        End With

        m_sqlCmd = New SQLiteCommand("end", m_dbConn)
        m_sqlCmd.ExecuteNonQuery()
        m_sqlCmd.Dispose()
        m_dbConn.Close()
        m_dbConn.Dispose()

        DatabaseOpen.Explorations = False

    End Sub

    ''' <summary>
    ''' Updates one existing visit from ExploreData, reading the same slot layout as the insert.
    ''' </summary>
    Public Sub DB_Exploration_ModEntry()

        While DatabaseOpen.Explorations = True
            Application.DoEvents()
        End While

        DatabaseOpen.Explorations = True

        Dim sqlQuery As String
        Dim ExpArr As Object() = ExploreData

        'modify the entry in the DB
        Dim m_dbConn As SQLiteConnection
        Dim m_sqlCmd As SQLiteCommand
        m_dbConn = New SQLiteConnection With {.ConnectionString = "Data Source=" & Player.Folder & "\DB\VELRELIN_Explorations.db;"}
        m_dbConn.Open()

        m_sqlCmd = New SQLiteCommand("begin", m_dbConn)
        m_sqlCmd.ExecuteNonQuery()

        ' The WHERE clause reuses @colName, @colStarID, @colDate and @colTime from the SET list. A
        ' row is therefore found by its name, star ID, visit date and time, and only the other
        ' fourteen columns can change: a new Fuel or Notes value updates the visit, while a
        ' changed date matches no row.
        sqlQuery = "UPDATE public_Explorations SET `ExplorationName`=@colName, `StarID`=@colStarID, `SystemName`=@colSystemName, `Distance`=@colDistance, `VisitDate`=@colDate, `VisitTime`=@colTime, `Fuel`=@colFuel, `ScanBasic`=@colSBasic, `ScanDetail`=@colSDetail, `NavScanBasic`=@colNSBasic, `NavScanDetail`=@colNSDetail, `Profit`=@colProfit, `ScannedStarsID`=@colSSID, `ScannedPlanetsID`=@colSPID, `ShipID`=@colShipID, `FlightPlan`=@colFlightPlan, `Waypoint`=@colWaypoint, `Notes`=@colNotes WHERE ExplorationName=@colName AND StarID=@colStarID AND VisitDate=@colDate AND VisitTime=@colTime"

        m_sqlCmd = New SQLiteCommand(sqlQuery, m_dbConn)

        With m_sqlCmd
            .Parameters.AddWithValue("@colName", ExploreData(1))
            .Parameters.AddWithValue("@colStarID", ExpArr(2))
            .Parameters.AddWithValue("@colSystemName", ExpArr(3))
            .Parameters.AddWithValue("@colDistance", ExpArr(4))
            .Parameters.AddWithValue("@colDate", ExpArr(5))
            .Parameters.AddWithValue("@colTime", ExpArr(6))
            .Parameters.AddWithValue("@colFuel", ExpArr(7))
            .Parameters.AddWithValue("@colSBasic", ExpArr(8))
            .Parameters.AddWithValue("@colSDetail", ExpArr(9))
            .Parameters.AddWithValue("@colNSBasic", ExpArr(10))
            .Parameters.AddWithValue("@colNSDetail", ExpArr(11))
            .Parameters.AddWithValue("@colProfit", ExpArr(12))
            .Parameters.AddWithValue("@colSSID", ExpArr(13))
            .Parameters.AddWithValue("@colSPID", ExpArr(14))
            .Parameters.AddWithValue("@colShipID", ExpArr(15))
            .Parameters.AddWithValue("@colFlightPlan", ExpArr(16))
            .Parameters.AddWithValue("@colWaypoint", ExpArr(17))
            .Parameters.AddWithValue("@colNotes", ExpArr(18))
            .ExecuteNonQuery()
        End With

        m_sqlCmd = New SQLiteCommand("end", m_dbConn)
        m_sqlCmd.ExecuteNonQuery()
        m_sqlCmd.Dispose()
        m_dbConn.Close()
        m_dbConn.Dispose()

        DatabaseOpen.Explorations = False

    End Sub
    Public Sub DB_ExplorationUpdate_ModEntry()
        'used to correct a wrong "FlightPlan"-Entry

        While DatabaseOpen.Explorations = True
            Application.DoEvents()
        End While

        DatabaseOpen.Explorations = True

        Dim sqlQuery As String
        Dim ExpArr As Object() = ExploreData

        'modify the entry in the DB
        Dim m_dbConn As SQLiteConnection
        Dim m_sqlCmd As SQLiteCommand
        m_dbConn = New SQLiteConnection With {.ConnectionString = "Data Source=" & Player.Folder & "\DB\VELRELIN_Explorations.db;"}
        m_dbConn.Open()

        m_sqlCmd = New SQLiteCommand("begin", m_dbConn)
        m_sqlCmd.ExecuteNonQuery()

        ' Matches on the name alone, so every row whose name equals OldExplName is renamed to slot
        ' 1 and gets slot 16's flight plan, whatever its star or visit. OldExplName must be set by
        ' the caller first, and if it matches nothing no row changes.
        sqlQuery = "UPDATE public_Explorations SET `ExplorationName`=@colName, `FlightPlan`=@colFlightPlan WHERE ExplorationName=@colOldName"

        m_sqlCmd = New SQLiteCommand(sqlQuery, m_dbConn)

        With m_sqlCmd
            .Parameters.AddWithValue("@colName", ExploreData(1))
            .Parameters.AddWithValue("@colFlightPlan", ExpArr(16))
            .Parameters.AddWithValue("@colOldName", OldExplName)
            .ExecuteNonQuery()
        End With

        m_sqlCmd = New SQLiteCommand("end", m_dbConn)
        m_sqlCmd.ExecuteNonQuery()
        m_sqlCmd.Dispose()
        m_dbConn.Close()
        m_dbConn.Dispose()

        DatabaseOpen.Explorations = False

    End Sub

    ''' <summary>
    ''' Removes a single visit, found by the same four keys the modify routine matches on: slots 1,
    ''' 2, 5 and 6.
    ''' </summary>
    Public Sub DB_Exploration_DelEntry()

        While DatabaseOpen.Explorations = True
            Application.DoEvents()
        End While

        DatabaseOpen.Explorations = True

        Dim sqlQuery As String
        Dim ExpArr As Object() = ExploreData

        Dim m_dbConn As SQLiteConnection
        Dim m_sqlCmd As SQLiteCommand
        m_dbConn = New SQLiteConnection With {.ConnectionString = "Data Source=" & Player.Folder & "\DB\VELRELIN_Explorations.db;"}
        m_dbConn.Open()

        m_sqlCmd = New SQLiteCommand("begin", m_dbConn)
        m_sqlCmd.ExecuteNonQuery()

        sqlQuery = "DELETE FROM public_Explorations WHERE ExplorationName=@colName AND StarID=@colStarID AND VisitDate=@colDate AND VisitTime=@colTime"
        ' The command object created for begin is reused by replacing its text. It had no
        ' parameters, so only the four bindings below apply.
        m_sqlCmd.CommandText = sqlQuery
        m_sqlCmd.Parameters.AddWithValue("@colName", ExpArr(1))
        m_sqlCmd.Parameters.AddWithValue("@colStarID", ExpArr(2))
        m_sqlCmd.Parameters.AddWithValue("@colDate", ExpArr(5))
        m_sqlCmd.Parameters.AddWithValue("@colTime", ExpArr(6))
        m_sqlCmd.ExecuteNonQuery()

        m_sqlCmd = New SQLiteCommand("end", m_dbConn)
        m_sqlCmd.ExecuteNonQuery()
        m_sqlCmd.Dispose()
        m_dbConn.Close()
        m_dbConn.Dispose()

        DatabaseOpen.Explorations = False

    End Sub
    ''' <summary>
    ''' Deletes every exploration row carrying the name in slot 1, across all stars and visits. Rows
    ''' in public_Routes are untouched here and are deleted by name in
    ''' DB_ExplorationFlightPlan_DelEntries.
    ''' </summary>
    Public Sub DB_Exploration_DelRoute()

        While DatabaseOpen.Explorations = True
            Application.DoEvents()
        End While

        DatabaseOpen.Explorations = True

        Dim sqlQuery As String
        Dim ExpArr As Object() = ExploreData

        Dim m_dbConn As SQLiteConnection
        Dim m_sqlCmd As SQLiteCommand
        m_dbConn = New SQLiteConnection With {.ConnectionString = "Data Source=" & Player.Folder & "\DB\VELRELIN_Explorations.db;"}
        m_dbConn.Open()

        m_sqlCmd = New SQLiteCommand("begin", m_dbConn)
        m_sqlCmd.ExecuteNonQuery()

        sqlQuery = "DELETE FROM public_Explorations WHERE ExplorationName =@colName"
        m_sqlCmd.CommandText = sqlQuery
        m_sqlCmd.Parameters.AddWithValue("@colName", ExpArr(1))
        m_sqlCmd.ExecuteNonQuery()

        m_sqlCmd = New SQLiteCommand("end", m_dbConn)
        m_sqlCmd.ExecuteNonQuery()
        m_sqlCmd.Dispose()
        m_dbConn.Close()
        m_dbConn.Dispose()

        DatabaseOpen.Explorations = False

    End Sub

    ''' <summary>
    ''' Ar_Route is a late-bound Object indexed as a 2-D array, so the caller must pass an array
    ''' with at least cnt rows and columns up to 8.
    ''' </summary>
    Public Sub DB_ExplorationFlightPlan_AddEntries(ByVal Ar_Route As Object, ByVal cnt As Integer)

        While DatabaseOpen.Explorations = True
            Application.DoEvents()
        End While

        DatabaseOpen.Explorations = True

        Dim sqlQuery As String

        'Add the entry to the DB
        Dim m_dbConn As SQLiteConnection
        Dim m_sqlCmd As SQLiteCommand
        m_dbConn = New SQLiteConnection With {.ConnectionString = "Data Source=" & Player.Folder & "\DB\VELRELIN_Explorations.db;"}
        m_dbConn.Open()

        m_sqlCmd = New SQLiteCommand("begin", m_dbConn)
        m_sqlCmd.ExecuteNonQuery()
        ' BodiesToScan through MapValue are the six columns DB_ExplorationFlightPlan_AddColumn
        ' adds, so a table still lacking them makes this insert fail.
        sqlQuery = "INSERT INTO public_Routes (`ExplorationName`,`StarSystem`,`BodiesToScan`,`BodyType`,`Terraformable`,`DistanceLS`,`ScanValue`,`MapValue`) VALUES (@colName,@colSystemName,@colBodies,@colType,@colTerra,@colDist,@colScan,@colMap)"

        ' Rows 0 to cnt-1 are inserted. With cnt = 0 the body never runs and an empty transaction
        ' is committed.
        For i As Integer = 0 To cnt - 1

            ' A fresh command per row keeps each row's eight parameters separate. All rows share
            ' the one open transaction and are committed together at end, so 500 rows cost a
            ' single commit.
            m_sqlCmd = New SQLiteCommand(sqlQuery, m_dbConn)

            With m_sqlCmd
                ' Column 1 of each row is the exploration name, and columns 2 to 8 follow the
                ' order of the INSERT column list.
                .Parameters.AddWithValue("@colName", Ar_Route(i, 1))
                .Parameters.AddWithValue("@colSystemName", Ar_Route(i, 2))
                .Parameters.AddWithValue("@colBodies", Ar_Route(i, 3))
                .Parameters.AddWithValue("@colType", Ar_Route(i, 4))
                .Parameters.AddWithValue("@colTerra", Ar_Route(i, 5))
                .Parameters.AddWithValue("@colDist", Ar_Route(i, 6))
                .Parameters.AddWithValue("@colScan", Ar_Route(i, 7))
                .Parameters.AddWithValue("@colMap", Ar_Route(i, 8))
                .ExecuteNonQuery()
            End With

        Next

        m_sqlCmd = New SQLiteCommand("end", m_dbConn)
        m_sqlCmd.ExecuteNonQuery()
        m_sqlCmd.Dispose()
        m_dbConn.Close()
        m_dbConn.Dispose()

        DatabaseOpen.Explorations = False

    End Sub
    ''' <summary>
    ''' Deletes all public_Routes rows for the exploration named by the parameter rather than by
    ''' ExploreData.
    ''' </summary>
    Public Sub DB_ExplorationFlightPlan_DelEntries(ExploreName As String)

        While DatabaseOpen.Explorations = True
            Application.DoEvents()
        End While

        DatabaseOpen.Explorations = True

        Dim sqlQuery As String

        Dim m_dbConn As SQLiteConnection
        Dim m_sqlCmd As SQLiteCommand
        m_dbConn = New SQLiteConnection With {.ConnectionString = "Data Source=" & Player.Folder & "\DB\VELRELIN_Explorations.db;"}
        m_dbConn.Open()

        m_sqlCmd = New SQLiteCommand("begin", m_dbConn)
        m_sqlCmd.ExecuteNonQuery()

        sqlQuery = "DELETE FROM public_Routes WHERE ExplorationName =@colName"
        m_sqlCmd.CommandText = sqlQuery
        m_sqlCmd.Parameters.AddWithValue("@colName", ExploreName)
        m_sqlCmd.ExecuteNonQuery()

        m_sqlCmd = New SQLiteCommand("end", m_dbConn)
        m_sqlCmd.ExecuteNonQuery()
        m_sqlCmd.Dispose()
        m_dbConn.Close()
        m_dbConn.Dispose()

        DatabaseOpen.Explorations = False

    End Sub
    Public Sub DB_ExplorationFlightPlan_AddColumn()

        While DatabaseOpen.Explorations = True
            Application.DoEvents()
        End While

        DatabaseOpen.Explorations = True

        Dim sqlQuery As String

        Dim m_dbConn As SQLiteConnection
        Dim m_sqlCmd As SQLiteCommand
        m_dbConn = New SQLiteConnection With {.ConnectionString = "Data Source=" & Player.Folder & "\DB\VELRELIN_Explorations.db;"}
        m_dbConn.Open()

        m_sqlCmd = New SQLiteCommand("begin", m_dbConn)
        m_sqlCmd.ExecuteNonQuery()

        ' DataCount gates the upgrade. Only when it equals 2 are six Text columns added, and it is
        ' then set to 8, which is 2 plus the six new columns. Any other value, including 8 on a
        ' repeat call, leaves the table unchanged and commits an empty transaction.
        If DataCount = 2 Then

            ' Default '' gives rows already in the table an empty string in each new column
            ' instead of NULL.
            sqlQuery = "ALTER TABLE public_Routes ADD COLUMN `BodiesToScan` Text Default ''"
            m_sqlCmd = New SQLiteCommand(sqlQuery, m_dbConn)
            m_sqlCmd.ExecuteNonQuery()

            sqlQuery = "ALTER TABLE public_Routes ADD COLUMN `BodyType` Text Default ''"
            m_sqlCmd = New SQLiteCommand(sqlQuery, m_dbConn)
            m_sqlCmd.ExecuteNonQuery()

            sqlQuery = "ALTER TABLE public_Routes ADD COLUMN `Terraformable` Text Default ''"
            m_sqlCmd = New SQLiteCommand(sqlQuery, m_dbConn)
            m_sqlCmd.ExecuteNonQuery()

            sqlQuery = "ALTER TABLE public_Routes ADD COLUMN `DistanceLS` Text Default ''"
            m_sqlCmd = New SQLiteCommand(sqlQuery, m_dbConn)
            m_sqlCmd.ExecuteNonQuery()

            sqlQuery = "ALTER TABLE public_Routes ADD COLUMN `ScanValue` Text Default ''"
            m_sqlCmd = New SQLiteCommand(sqlQuery, m_dbConn)
            m_sqlCmd.ExecuteNonQuery()

            sqlQuery = "ALTER TABLE public_Routes ADD COLUMN `MapValue` Text Default ''"
            m_sqlCmd = New SQLiteCommand(sqlQuery, m_dbConn)
            m_sqlCmd.ExecuteNonQuery()

            ' Recorded after the six ALTER statements, so a later call sees 8 and skips them.
            DataCount = 8
        End If

        m_sqlCmd = New SQLiteCommand("end", m_dbConn)
        m_sqlCmd.ExecuteNonQuery()
        m_sqlCmd.Dispose()
        m_dbConn.Close()
        m_dbConn.Dispose()

        DatabaseOpen.Explorations = False

    End Sub

#End Region

#Region "Factions"
    ''' <summary>
    ''' Inserts one faction row built from FactionData slots 1 to 10, in the order of the column
    ''' list below.
    ''' </summary>
    Public Sub DB_Factions_AddEntry()

        ' Factions have their own flag, so a faction write never waits for an exploration write
        ' and the reverse.
        While DatabaseOpen.Factions = True
            Application.DoEvents()
        End While

        DatabaseOpen.Factions = True

        Dim sqlQuery As String
        Dim FacArr As Object() = FactionData

        ' A missing name (Nothing or DBNull in slot 1) skips the insert. The flag is released
        ' before the early exit so waiting calls are not blocked.
        If IsNothing(FacArr(1)) = True Or IsDBNull(FacArr(1)) = True Then
            DatabaseOpen.Factions = False
            Exit Sub
        End If

        Dim m_dbConn As SQLiteConnection
        Dim m_sqlCmd As SQLiteCommand

        'Add the entry to the DB
        m_dbConn = New SQLiteConnection With {.ConnectionString = "Data Source=" & AppPath & "\DB\VELRELIN_Factions.db;"}
        ' The factions file is opened from AppPath, not Player.Folder, so its location does not
        ' depend on the current player.
        m_dbConn.Open()
        m_sqlCmd = New SQLiteCommand("begin", m_dbConn)
        m_sqlCmd.ExecuteNonQuery()
        sqlQuery = "INSERT INTO public_Factions (`FactionName`, `StarID`,`StarName`,`FactionState`,`Government`,`Influence`,`Allegiance`,`LastDate`,`LastTime`,`Progress`) VALUES (@colFactionName,@colStarID,@colStarName,@colFactionState,@colGovernment,@colInfluence,@colAllegiance,@colLDate,@colLTime,@colProgress)"
        m_sqlCmd = New SQLiteCommand(sqlQuery, m_dbConn)

        With m_sqlCmd
            .Parameters.AddWithValue("@colFactionName", FacArr(1))
            .Parameters.AddWithValue("@colStarID", FacArr(2))
            .Parameters.AddWithValue("@colStarName", FacArr(3))
            .Parameters.AddWithValue("@colFactionState", FacArr(4))
            .Parameters.AddWithValue("@colGovernment", FacArr(5))
            .Parameters.AddWithValue("@colInfluence", FacArr(6))
            .Parameters.AddWithValue("@colAllegiance", FacArr(7))
            .Parameters.AddWithValue("@colLDate", FacArr(8))
            .Parameters.AddWithValue("@colLTime", FacArr(9))
            .Parameters.AddWithValue("@colProgress", FacArr(10))
            .ExecuteNonQuery()
        End With

        m_sqlCmd = New SQLiteCommand("end", m_dbConn)
        m_sqlCmd.ExecuteNonQuery()
        m_sqlCmd.Dispose()
        m_dbConn.Close()
        m_dbConn.Dispose()

        DatabaseOpen.Factions = False

    End Sub
    ''' <summary>
    ''' Renames a faction by collapsing doubled apostrophes in slot 1 to single ones, so a stored
    ''' A''B becomes A'B. A name without doubled quotes is written back unchanged and the update has
    ''' no visible effect.
    ''' </summary>
    Public Sub DB_Factions_ModEntry()

        While DatabaseOpen.Factions = True
            Application.DoEvents()
        End While

        DatabaseOpen.Factions = True

        Dim FacArr As Object() = FactionData
        Dim sqlQuery As String
        ' OldName keeps the unconverted text, so the WHERE clause still finds rows stored under
        ' the doubled-quote spelling after slot 1 is rewritten.
        Dim OldName As String = FacArr(1) 'Backup current Factionname

        ' Same early exit as the insert: nothing is written for a missing name, and the flag is
        ' cleared before leaving.
        If IsNothing(FacArr(1)) = True Or IsDBNull(FacArr(1)) = True Then
            DatabaseOpen.Factions = False
            Exit Sub
        End If

        FacArr(1) = Replace(OldName, "''", "'") 'Replace Name to DB

        Dim m_dbConn As SQLiteConnection
        Dim m_sqlCmd As SQLiteCommand

        m_dbConn = New SQLiteConnection With {.ConnectionString = "Data Source=" & AppPath & "\DB\VELRELIN_Factions.db;"}
        m_dbConn.Open()

        m_sqlCmd = New SQLiteCommand("begin", m_dbConn)
        m_sqlCmd.ExecuteNonQuery()

        ' Matches on the name alone, so the rename applies to that faction's rows in every star
        ' system.
        sqlQuery = "UPDATE public_Factions SET `FactionName`=@colName " &
            "WHERE `FactionName`=@ColName2"
        m_sqlCmd = New SQLiteCommand(sqlQuery, m_dbConn)

        With m_sqlCmd
            .Parameters.AddWithValue("@colName", FacArr(1))
            .Parameters.AddWithValue("@ColName2", OldName)
            .ExecuteNonQuery()
        End With

        m_sqlCmd = New SQLiteCommand("end", m_dbConn)
        m_sqlCmd.ExecuteNonQuery()
        m_sqlCmd.Dispose()
        m_dbConn.Close()
        m_dbConn.Dispose()

        DatabaseOpen.Factions = False

    End Sub
    ''' <summary>
    ''' Deletes the faction's row for one system only, matched on the name in slot 1 and the star ID
    ''' in slot 2. Rows for the same faction in other systems remain.
    ''' </summary>
    Public Sub DB_Factions_DelEntry()

        While DatabaseOpen.Factions = True
            Application.DoEvents()
        End While

        DatabaseOpen.Factions = True

        Dim FacArr As Object() = FactionData
        Dim FacName As String = FacArr(1) 'Backup current Faction
        Dim StarID As String = FacArr(2)
        Dim sqlQuery As String

        Dim m_dbConn As SQLiteConnection
        Dim m_sqlCmd As SQLiteCommand

        m_dbConn = New SQLiteConnection With {.ConnectionString = "Data Source=" & AppPath & "\DB\VELRELIN_Factions.db;"}
        m_dbConn.Open()

        m_sqlCmd = New SQLiteCommand("begin", m_dbConn)
        m_sqlCmd.ExecuteNonQuery()

        ' The begin command object is reused with new text, as in the exploration delete, and gets
        ' only these two parameters.
        sqlQuery = "DELETE FROM public_Factions WHERE FactionName = @colName AND StarID= @colStarID"
        m_sqlCmd.CommandText = sqlQuery
        m_sqlCmd.Parameters.AddWithValue("@colName", FacName)
        m_sqlCmd.Parameters.AddWithValue("@colStarID", StarID)
        m_sqlCmd.ExecuteNonQuery()

        m_sqlCmd = New SQLiteCommand("end", m_dbConn)
        m_sqlCmd.ExecuteNonQuery()
        m_sqlCmd.Dispose()
        m_dbConn.Close()
        m_dbConn.Dispose()

        DatabaseOpen.Factions = False

    End Sub
#End Region

End Module
