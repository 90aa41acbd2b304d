' Writes location records to a shared SQLite file under AppPath and logbook entries to a
' per-player SQLite file under a player folder. Each database routine opens its own connection,
' wraps its statements in a "begin"/"end" transaction, then closes the connection. Location
' routines take turns through DatabaseOpen.Locations and logbook routines through
' DatabaseOpen.Logbook: each waits while its flag is set, sets it, and clears it before returning.
' Single-row writes bind the shared LocationData or LogData array, while batch writes copy rows
' from relay arrays or Ar_DBLogbook. DB_Locations_AddColumn brings older location tables up to the
' fifteen columns that the insert and update statements name.
Imports System.Data.SQLite

Partial Module MD_SQLite_Database_Access

    Public Sub DB_Locations_AddEntry()

        ' Waits until no other location routine holds the flag, then claims it. DoEvents keeps the
        ' UI responsive, so event handlers that run during the wait and call these routines queue
        ' up here instead of opening a second connection.
        While DatabaseOpen.Locations = True : Application.DoEvents() : End While : DatabaseOpen.Locations = True

        ' The check runs before the ID test, so both the test and the bound parameters see the
        ' checked record.
        LocationData_Check()

        ' A zero ID means there is nothing to store. The flag must be released on this early exit,
        ' or every later location call would spin forever in the wait loop.
        If LocationData(1) = 0 Then DatabaseOpen.Locations = False : Exit Sub

        Dim WK_Values() As Object
        Dim WK_SQLstring As String

        Dim WK_SQLconnection As New SQLiteConnection
        Dim WK_SQLCommand As SQLiteCommand

        ' Array assignment copies only the reference, so WK_Values is the live LocationData. Slots
        ' 1 to 15 map in order to the fifteen columns below, and slot 0 is not used.
        WK_Values = LocationData

        WK_SQLconnection.ConnectionString = "Data Source=" & AppPath & "\DB\VELRELIN_Locations.db;"
        WK_SQLconnection.Open()

        ' SQLite treats "begin" ... "end" as one transaction, and "end" commits it. In the batch
        ' routines this means a single commit covers every row instead of one commit per row.
        WK_SQLCommand = New SQLiteCommand("begin", WK_SQLconnection)
        WK_SQLCommand.ExecuteNonQuery()

        ' The column list order must match the parameter bindings below. The Latitude through
        ' Visits columns must already exist, which DB_Locations_AddColumn ensures for older files.
        WK_SQLstring = "INSERT INTO public_Store (ID, `LogID`,`CategoryID`,`StarID`,`SectorID`,`StarName`,`Distance`,`LocName`,`LocNote`,`StoreDate`,`Latitude`,`Longitude`,`EDDB_ID`,`BodyName`,`Visits`) VALUES (@colID,@colLogID,@colCategoryID,@colStarID,@colSectorID,@colStarName,@colDistance,@colLocName,@colLocNote,@colStoreDate,@colLat,@colLng,@colEDDB,@colBodyName,@colVisits)"

        WK_SQLCommand = New SQLiteCommand(WK_SQLstring, WK_SQLconnection)
        WK_SQLCommand.Parameters.AddWithValue("@colID", WK_Values(1))
        WK_SQLCommand.Parameters.AddWithValue("@colLogID", WK_Values(2))
        WK_SQLCommand.Parameters.AddWithValue("@colCategoryID", WK_Values(3))
        WK_SQLCommand.Parameters.AddWithValue("@colStarID", WK_Values(4))
        WK_SQLCommand.Parameters.AddWithValue("@colSectorID", WK_Values(5))
        WK_SQLCommand.Parameters.AddWithValue("@colStarName", WK_Values(6))
        WK_SQLCommand.Parameters.AddWithValue("@colDistance", WK_Values(7))
        WK_SQLCommand.Parameters.AddWithValue("@colLocName", WK_Values(8))
        WK_SQLCommand.Parameters.AddWithValue("@colLocNote", WK_Values(9))
        WK_SQLCommand.Parameters.AddWithValue("@colStoreDate", WK_Values(10))
        WK_SQLCommand.Parameters.AddWithValue("@colLat", WK_Values(11))
        WK_SQLCommand.Parameters.AddWithValue("@colLng", WK_Values(12))
        WK_SQLCommand.Parameters.AddWithValue("@colEDDB", WK_Values(13))
        WK_SQLCommand.Parameters.AddWithValue("@colBodyName", WK_Values(14))
        WK_SQLCommand.Parameters.AddWithValue("@colVisits", WK_Values(15))

        WK_SQLCommand.ExecuteNonQuery()

        ' Commits the transaction. If this is skipped, the insert is discarded when the connection
        ' closes.
        WK_SQLCommand = New SQLiteCommand("end", WK_SQLconnection)
        WK_SQLCommand.ExecuteNonQuery() : WK_SQLCommand.Dispose()

        WK_SQLconnection.Close()
        WK_SQLconnection.Dispose()

        DatabaseOpen.Locations = False

    End Sub

    ''' <summary>
    ''' Overwrites the row whose ID equals LocationData(1) with slots 2 to 15. It uses the same flag
    ''' and zero-ID guard as DB_Locations_AddEntry. If no row has that ID, the UPDATE changes
    ''' nothing and raises no error.
    ''' </summary>
    Public Sub DB_Locations_ModEntry()

        While DatabaseOpen.Locations = True : Application.DoEvents() : End While : DatabaseOpen.Locations = True

        LocationData_Check()

        If LocationData(1) = 0 Then DatabaseOpen.Locations = False : Exit Sub

        Dim WK_Values() As Object
        Dim WK_SQLstring As String

        Dim WK_SQLconnection As New SQLiteConnection
        Dim WK_SQLCommand As SQLiteCommand

        WK_Values = LocationData

        WK_SQLconnection.ConnectionString = "Data Source=" & AppPath & "\DB\VELRELIN_Locations.db;"
        WK_SQLconnection.Open()

        WK_SQLCommand = New SQLiteCommand("begin", WK_SQLconnection)
        WK_SQLCommand.ExecuteNonQuery()

        ' ID appears only in the WHERE clause, so an update can never change a row's key.
        WK_SQLstring = "UPDATE public_Store SET `LogID`=@colLogID, `CategoryID`=@colCategoryID, `StarID`=@colStarID, `SectorID`=@colSectorID, `StarName`=@colStarName, `Distance`=@colDistance, `LocName`=@colLocName, `LocNote`=@colLocNote, `StoreDate`=@colStoreDate, `Latitude`=@colLat, `Longitude`=@colLng, `EDDB_ID`=@colEDDB, `BodyName`=@colBodyName, `Visits`=@colVisits WHERE ID=@colID"

        WK_SQLCommand = New SQLiteCommand(WK_SQLstring, WK_SQLconnection)
        WK_SQLCommand.Parameters.AddWithValue("@colID", WK_Values(1))
        WK_SQLCommand.Parameters.AddWithValue("@colLogID", WK_Values(2))
        WK_SQLCommand.Parameters.AddWithValue("@colCategoryID", WK_Values(3))
        WK_SQLCommand.Parameters.AddWithValue("@colStarID", WK_Values(4))
        WK_SQLCommand.Parameters.AddWithValue("@colSectorID", WK_Values(5))
        WK_SQLCommand.Parameters.AddWithValue("@colStarName", WK_Values(6))
        WK_SQLCommand.Parameters.AddWithValue("@colDistance", WK_Values(7))
        WK_SQLCommand.Parameters.AddWithValue("@colLocName", WK_Values(8))
        WK_SQLCommand.Parameters.AddWithValue("@colLocNote", WK_Values(9))
        WK_SQLCommand.Parameters.AddWithValue("@colStoreDate", WK_Values(10))
        WK_SQLCommand.Parameters.AddWithValue("@colLat", WK_Values(11))
        WK_SQLCommand.Parameters.AddWithValue("@colLng", WK_Values(12))
        WK_SQLCommand.Parameters.AddWithValue("@colEDDB", WK_Values(13))
        WK_SQLCommand.Parameters.AddWithValue("@colBodyName", WK_Values(14))
        WK_SQLCommand.Parameters.AddWithValue("@colVisits", WK_Values(15))

        WK_SQLCommand.ExecuteNonQuery()

        WK_SQLCommand = New SQLiteCommand("end", WK_SQLconnection)
        WK_SQLCommand.ExecuteNonQuery() : WK_SQLCommand.Dispose()

        WK_SQLconnection.Close()
        WK_SQLconnection.Dispose()

        DatabaseOpen.Locations = False

    End Sub

    ''' <summary>
    ''' Empties public_Store in one transaction, keeping the table and its columns. Unlike the
    ''' single-row writes, this routine has no ID guard and does not read LocationData.
    ''' </summary>
    Public Sub DB_Locations_DelEntries()

        While DatabaseOpen.Locations = True : Application.DoEvents() : End While : DatabaseOpen.Locations = True

        Dim WK_SQLstring As String

        Dim WK_SQLconnection As New SQLiteConnection
        Dim WK_SQLCommand As SQLiteCommand

        WK_SQLconnection.ConnectionString = "Data Source=" & AppPath & "\DB\VELRELIN_Locations.db;"
        WK_SQLconnection.Open()

        WK_SQLCommand = New SQLiteCommand("begin", WK_SQLconnection)
        WK_SQLCommand.ExecuteNonQuery()

        WK_SQLstring = "DELETE FROM public_Store"

        WK_SQLCommand = New SQLiteCommand(WK_SQLstring, WK_SQLconnection)
        WK_SQLCommand.ExecuteNonQuery()

        WK_SQLCommand = New SQLiteCommand("end", WK_SQLconnection)
        WK_SQLCommand.ExecuteNonQuery() : WK_SQLCommand.Dispose()

        WK_SQLconnection.Close()
        WK_SQLconnection.Dispose()

        DatabaseOpen.Locations = False

    End Sub

    ''' <summary>
    ''' Upgrades the table schema according to DataCount, the module's record of how many columns
    ''' the table has. The value is not read from the file here, so callers must set it first. Each
    ''' step adds columns and advances DataCount, so one call cascades 10→13→14→15. For example,
    ''' DataCount = 13 adds only BodyName and Visits. Any other value, such as 15, adds nothing and
    ''' commits an empty transaction.
    ''' </summary>
    Public Sub DB_Locations_AddColumn()

        While DatabaseOpen.Locations = True : Application.DoEvents() : End While : DatabaseOpen.Locations = True

        Dim WK_SQLstring As String

        Dim WK_SQLconnection As New SQLiteConnection
        Dim WK_SQLCommand As SQLiteCommand

        WK_SQLconnection.ConnectionString = "Data Source=" & AppPath & "\DB\VELRELIN_Locations.db;"
        WK_SQLconnection.Open()

        WK_SQLCommand = New SQLiteCommand("begin", WK_SQLconnection)
        WK_SQLCommand.ExecuteNonQuery()

        ' These are separate Ifs rather than ElseIf so that later steps run after earlier ones
        ' raise DataCount.
        If DataCount = 10 Then
            ' DEFAULT 0 fills this column with 0 in every existing row.
            WK_SQLstring = "ALTER TABLE public_Store ADD COLUMN `Latitude` Double DEFAULT 0"
            WK_SQLCommand = New SQLiteCommand(WK_SQLstring, WK_SQLconnection)
            WK_SQLCommand.ExecuteNonQuery()

            WK_SQLstring = "ALTER TABLE public_Store ADD COLUMN `Longitude` Double DEFAULT 0"
            WK_SQLCommand = New SQLiteCommand(WK_SQLstring, WK_SQLconnection)
            WK_SQLCommand.ExecuteNonQuery()

            WK_SQLstring = "ALTER TABLE public_Store ADD COLUMN `EDDB_ID` Double DEFAULT 0"
            WK_SQLCommand = New SQLiteCommand(WK_SQLstring, WK_SQLconnection)
            WK_SQLCommand.ExecuteNonQuery()

            DataCount = 13
        End If

        If DataCount = 13 Then
            ' BodyName has no default, so rows that existed before the upgrade hold NULL in this
            ' column, unlike the numeric columns.
            WK_SQLstring = "ALTER TABLE public_Store ADD COLUMN `BodyName` Text"
            WK_SQLCommand = New SQLiteCommand(WK_SQLstring, WK_SQLconnection)
            WK_SQLCommand.ExecuteNonQuery()
            DataCount = 14
        End If

        If DataCount = 14 Then
            ' Last upgrade step. A new column here also needs a matching column, parameter and
            ' LocationData slot in every insert and update statement.
            WK_SQLstring = "ALTER TABLE public_Store ADD COLUMN `Visits` Integer DEFAULT 0"
            WK_SQLCommand = New SQLiteCommand(WK_SQLstring, WK_SQLconnection)
            WK_SQLCommand.ExecuteNonQuery()
            DataCount = 15
        End If

        WK_SQLCommand = New SQLiteCommand("end", WK_SQLconnection)
        WK_SQLCommand.ExecuteNonQuery() : WK_SQLCommand.Dispose()

        WK_SQLconnection.Close()
        WK_SQLconnection.Dispose()

        DatabaseOpen.Locations = False

    End Sub

    ''' <summary>
    ''' Bulk-inserts rows collected in Ar_RelayNewLocations(worker, row, field) for workers 1 to
    ''' UsedCPUCores. Element (worker, 0, 0) holds that worker's row count, and rows run from 0 to
    ''' count−1. New IDs continue after AzStore in visiting order. For example, with AzStore = 100,
    ''' worker 1 holding two rows and worker 2 holding one, the IDs are 101, 102 and 103. Batch rows
    ''' get no zero-ID guard.
    ''' </summary>
    Public Sub DB_Locations_EDDBAddEntry()

        While DatabaseOpen.Locations = True : Application.DoEvents() : End While : DatabaseOpen.Locations = True

        Dim WK_Values() As Object
        Dim WK_SQLstring As String
        ' Number counts rows written across all workers, and drives both the new IDs and the
        ' progress bar.
        Dim Number As Integer = 0

        Dim WK_SQLconnection As New SQLiteConnection
        Dim WK_SQLCommand As SQLiteCommand

        WK_SQLconnection.ConnectionString = "Data Source=" & AppPath & "\DB\VELRELIN_Locations.db;"
        WK_SQLconnection.Open()

        WK_SQLCommand = New SQLiteCommand("begin", WK_SQLconnection)
        WK_SQLCommand.ExecuteNonQuery()

        ' The SQL text is built once, and each row gets a fresh command with its own parameter
        ' set.
        WK_SQLstring = "INSERT INTO public_Store (ID, `LogID`,`CategoryID`,`StarID`,`SectorID`,`StarName`,`Distance`,`LocName`,`LocNote`,`StoreDate`,`Latitude`,`Longitude`,`EDDB_ID`,`BodyName`,`Visits`) VALUES (@colID,@colLogID,@colCategoryID,@colStarID,@colSectorID,@colStarName,@colDistance,@colLocName,@colLocNote,@colStoreDate,@colLat,@colLng,@colEDDB,@colBodyName,@colVisits)"

        For CycleA As Integer = 1 To UsedCPUCores
            For CycleB As Integer = 0 To CInt(Ar_RelayNewLocations(CycleA, 0, 0)) - 1
                Number += 1
                ' Progress is the running row count over the expected total. For example, after
                ' row 2 of AzRelayNewLocations = 3, CInt(66.67) sets the bar to 67.
                If VELRELIN_Launcher_UI.Visible = True Then VELRELIN_Launcher_UI.EDDB_Progressbar.Value = CInt(Number / AzRelayNewLocations * 100.0)
                ' Overwrites the shared LocationData field by field. After the loop it holds the
                ' last relay row, replacing any record prepared there before this call.
                For CycleC As Integer = 1 To UBound(LocationData)
                    LocationData(CycleC) = Ar_RelayNewLocations(CycleA, CycleB, CycleC)
                Next
                ' The sequential ID replaces whatever field 1 of the relay row contained.
                LocationData(1) = AzStore + Number
                ' The check runs after the ID is set, so it sees the final record.
                LocationData_Check()
                WK_Values = LocationData
                WK_SQLCommand = New SQLiteCommand(WK_SQLstring, WK_SQLconnection)
                WK_SQLCommand.Parameters.AddWithValue("@colID", WK_Values(1))
                WK_SQLCommand.Parameters.AddWithValue("@colLogID", WK_Values(2))
                WK_SQLCommand.Parameters.AddWithValue("@colCategoryID", WK_Values(3))
                WK_SQLCommand.Parameters.AddWithValue("@colStarID", WK_Values(4))
                WK_SQLCommand.Parameters.AddWithValue("@colSectorID", WK_Values(5))
                WK_SQLCommand.Parameters.AddWithValue("@colStarName", WK_Values(6))
                WK_SQLCommand.Parameters.AddWithValue("@colDistance", WK_Values(7))
                WK_SQLCommand.Parameters.AddWithValue("@colLocName", WK_Values(8))
                WK_SQLCommand.Parameters.AddWithValue("@colLocNote", WK_Values(9))
                WK_SQLCommand.Parameters.AddWithValue("@colStoreDate", WK_Values(10))
                WK_SQLCommand.Parameters.AddWithValue("@colLat", WK_Values(11))
                WK_SQLCommand.Parameters.AddWithValue("@colLng", WK_Values(12))
                WK_SQLCommand.Parameters.AddWithValue("@colEDDB", WK_Values(13))
                WK_SQLCommand.Parameters.AddWithValue("@colBodyName", WK_Values(14))
                WK_SQLCommand.Parameters.AddWithValue("@colVisits", WK_Values(15))
                WK_SQLCommand.ExecuteNonQuery()
            Next
        Next

        WK_SQLCommand = New SQLiteCommand("end", WK_SQLconnection)
        WK_SQLCommand.ExecuteNonQuery() : WK_SQLCommand.Dispose()

        WK_SQLconnection.Close()
        WK_SQLconnection.Dispose()

        DatabaseOpen.Locations = False

    End Sub

    ''' <summary>
    ''' Applies the rows in Ar_RelayModLocations as updates, using the same worker/row layout and
    ''' progress logic as DB_Locations_EDDBAddEntry. AzRelayModLocations is the expected total.
    ''' </summary>
    Public Sub DB_Locations_EDDBModEntry()

        While DatabaseOpen.Locations = True : Application.DoEvents() : End While : DatabaseOpen.Locations = True

        Dim WK_Values() As Object
        Dim WK_SQLstring As String
        Dim Number As Integer = 0

        Dim WK_SQLconnection As New SQLiteConnection
        Dim WK_SQLCommand As SQLiteCommand

        WK_SQLconnection.ConnectionString = "Data Source=" & AppPath & "\DB\VELRELIN_Locations.db;"
        WK_SQLconnection.Open()

        WK_SQLCommand = New SQLiteCommand("begin", WK_SQLconnection)
        WK_SQLCommand.ExecuteNonQuery()

        WK_SQLstring = "UPDATE public_Store SET `LogID`=@colLogID, `CategoryID`=@colCategoryID, `StarID`=@colStarID, `SectorID`=@colSectorID, `StarName`=@colStarName, `Distance`=@colDistance, `LocName`=@colLocName, `LocNote`=@colLocNote, `StoreDate`=@colStoreDate, `Latitude`=@colLat, `Longitude`=@colLng, `EDDB_ID`=@colEDDB, `BodyName`=@colBodyName, `Visits`=@colVisits WHERE ID=@colID"

        For CycleA As Integer = 1 To UsedCPUCores
            For CycleB As Integer = 0 To CInt(Ar_RelayModLocations(CycleA, 0, 0)) - 1
                Number += 1
                If VELRELIN_Launcher_UI.Visible = True Then VELRELIN_Launcher_UI.EDDB_Progressbar.Value = CInt(Number / AzRelayModLocations * 100.0)
                For CycleC As Integer = 1 To UBound(LocationData)
                    LocationData(CycleC) = Ar_RelayModLocations(CycleA, CycleB, CycleC)
                Next
                ' The row's own field 1 is kept as the key to update. Rows whose ID is not in the
                ' table change nothing.
                LocationData_Check()
                WK_Values = LocationData
                WK_SQLCommand = New SQLiteCommand(WK_SQLstring, WK_SQLconnection)
                WK_SQLCommand.Parameters.AddWithValue("@colID", WK_Values(1))
                WK_SQLCommand.Parameters.AddWithValue("@colLogID", WK_Values(2))
                WK_SQLCommand.Parameters.AddWithValue("@colCategoryID", WK_Values(3))
                WK_SQLCommand.Parameters.AddWithValue("@colStarID", WK_Values(4))
                WK_SQLCommand.Parameters.AddWithValue("@colSectorID", WK_Values(5))
                WK_SQLCommand.Parameters.AddWithValue("@colStarName", WK_Values(6))
                WK_SQLCommand.Parameters.AddWithValue("@colDistance", WK_Values(7))
                WK_SQLCommand.Parameters.AddWithValue("@colLocName", WK_Values(8))
                WK_SQLCommand.Parameters.AddWithValue("@colLocNote", WK_Values(9))
                WK_SQLCommand.Parameters.AddWithValue("@colStoreDate", WK_Values(10))
                WK_SQLCommand.Parameters.AddWithValue("@colLat", WK_Values(11))
                WK_SQLCommand.Parameters.AddWithValue("@colLng", WK_Values(12))
                WK_SQLCommand.Parameters.AddWithValue("@colEDDB", WK_Values(13))
                WK_SQLCommand.Parameters.AddWithValue("@colBodyName", WK_Values(14))
                WK_SQLCommand.Parameters.AddWithValue("@colVisits", WK_Values(15))
                WK_SQLCommand.ExecuteNonQuery()
            Next
        Next

        WK_SQLCommand = New SQLiteCommand("end", WK_SQLconnection)
        WK_SQLCommand.ExecuteNonQuery() : WK_SQLCommand.Dispose()

        WK_SQLconnection.Close()
        WK_SQLconnection.Dispose()

        DatabaseOpen.Locations = False

    End Sub

    ''' <summary>
    ''' Copies row id of Ar_DBLogbook into LogData for every column up to the array's second bound,
    ''' then fills nulls. This leaves LogData ready for DB_Logbook_AddEntry, which reads it.
    ''' </summary>
    Public Sub AddData_LogbookData(id As Integer)

        For CycleC As Integer = 1 To UBound(Ar_DBLogbook, 2)
            LogData(CycleC) = Ar_DBLogbook(id, CycleC)
        Next

        LogData_Check()

    End Sub

    ''' <summary>
    ''' Replaces DBNull, as read from a database, and Nothing, as in unset slots, in slots 2 to 7
    ''' with defaults. Date and jump distance become 0, time becomes "00:00:00", and the text fields
    ''' become "". Slot 1 is left as it is, so the callers' zero test sees the raw value.
    ''' </summary>
    Public Sub LogData_Check()

        If IsDBNull(LogData(2)) = True Then LogData(2) = 0
        If IsDBNull(LogData(3)) = True Then LogData(3) = "00:00:00"
        If IsDBNull(LogData(4)) = True Then LogData(4) = ""
        If IsDBNull(LogData(5)) = True Then LogData(5) = ""
        If IsDBNull(LogData(6)) = True Then LogData(6) = 0
        If IsDBNull(LogData(7)) = True Then LogData(7) = ""
        If IsNothing(LogData(2)) = True Then LogData(2) = 0
        If IsNothing(LogData(3)) = True Then LogData(3) = "00:00:00"
        If IsNothing(LogData(4)) = True Then LogData(4) = ""
        If IsNothing(LogData(5)) = True Then LogData(5) = ""
        If IsNothing(LogData(6)) = True Then LogData(6) = 0
        If IsNothing(LogData(7)) = True Then LogData(7) = ""

    End Sub

    ''' <summary>
    ''' Appends LogData slots 2 to 7 as one public_Log row. Slot 1 only gates the write and is not
    ''' stored. It uses the Logbook flag, so it never waits on location work.
    ''' </summary>
    Public Sub DB_Logbook_AddEntry()

        While DatabaseOpen.Logbook = True : Application.DoEvents() : End While : DatabaseOpen.Logbook = True

        LogData_Check()

        If LogData(1) = 0 Then DatabaseOpen.Logbook = False : Exit Sub

        Dim WK_Values() As Object
        Dim WK_SQLstring As String

        Dim WK_SQLconnection As New SQLiteConnection
        Dim WK_SQLCommand As SQLiteCommand

        WK_Values = LogData

        ' The logbook file lives under the current player's folder, unlike the shared location
        ' file under AppPath.
        WK_SQLconnection.ConnectionString = "Data Source=" & Player.Folder & "\DB\VELRELIN_Logbook.db;"
        WK_SQLconnection.Open()

        WK_SQLCommand = New SQLiteCommand("begin", WK_SQLconnection)
        WK_SQLCommand.ExecuteNonQuery()

        WK_SQLstring = "INSERT INTO public_Log (`Date`,`Time`,`StarName`,`Location`,`JumpDistance`,`Note`) VALUES (@ColDate,@colTime,@colStarName,@colLocation,@colJumpDistance,@colNote)"

        WK_SQLCommand = New SQLiteCommand(WK_SQLstring, WK_SQLconnection)
        WK_SQLCommand.Parameters.AddWithValue("@ColDate", WK_Values(2))
        WK_SQLCommand.Parameters.AddWithValue("@colTime", WK_Values(3))
        WK_SQLCommand.Parameters.AddWithValue("@colStarName", WK_Values(4))
        WK_SQLCommand.Parameters.AddWithValue("@colLocation", WK_Values(5))
        WK_SQLCommand.Parameters.AddWithValue("@colJumpDistance", WK_Values(6))
        WK_SQLCommand.Parameters.AddWithValue("@colNote", WK_Values(7))
        WK_SQLCommand.ExecuteNonQuery()

        WK_SQLCommand = New SQLiteCommand("end", WK_SQLconnection)
        WK_SQLCommand.ExecuteNonQuery() : WK_SQLCommand.Dispose()

        WK_SQLconnection.Close()
        WK_SQLconnection.Dispose()

        DatabaseOpen.Logbook = False

    End Sub

    ''' <summary>
    ''' Rewrites rows 1 to AzLogbook of Ar_DBLogbook, columns 2 to 7, into the logbook file under
    ''' the given folder, all in one transaction. The zero test reads the current LogData(1), not
    ''' the batch rows. The array values are bound without LogData_Check, so DBNull values are
    ''' written as NULL.
    ''' </summary>
    Public Sub DB_Logbook_AddEntries_Repair(Folder As String)

        While DatabaseOpen.Logbook = True : Application.DoEvents() : End While : DatabaseOpen.Logbook = True

        LogData_Check()

        If LogData(1) = 0 Then DatabaseOpen.Logbook = False : Exit Sub

        Dim WK_SQLstring As String

        Dim WK_SQLconnection As New SQLiteConnection
        Dim WK_SQLCommand As SQLiteCommand

        WK_SQLconnection.ConnectionString = "Data Source=" & Folder & "\DB\VELRELIN_Logbook.db;"
        WK_SQLconnection.Open()

        WK_SQLCommand = New SQLiteCommand("begin", WK_SQLconnection)
        WK_SQLCommand.ExecuteNonQuery()

        ' When AzLogbook is 0 the loop body never runs, and an empty transaction is committed.
        For CycleA As Long = 1 To AzLogbook
            WK_SQLstring = "INSERT INTO public_Log (`Date`,`Time`,`StarName`,`Location`,`JumpDistance`,`Note`) VALUES (@ColDate,@colTime,@colStarName,@colLocation,@colJumpDistance,@colNote)"
            WK_SQLCommand = New SQLiteCommand(WK_SQLstring, WK_SQLconnection)
            WK_SQLCommand.Parameters.AddWithValue("@ColDate", Ar_DBLogbook(CycleA, 2))
            WK_SQLCommand.Parameters.AddWithValue("@colTime", Ar_DBLogbook(CycleA, 3))
            WK_SQLCommand.Parameters.AddWithValue("@colStarName", Ar_DBLogbook(CycleA, 4))
            WK_SQLCommand.Parameters.AddWithValue("@colLocation", Ar_DBLogbook(CycleA, 5))
            WK_SQLCommand.Parameters.AddWithValue("@colJumpDistance", Ar_DBLogbook(CycleA, 6))
            WK_SQLCommand.Parameters.AddWithValue("@colNote", Ar_DBLogbook(CycleA, 7))
            WK_SQLCommand.ExecuteNonQuery()
        Next

        ' Commits all repaired rows at once. If any insert throws before this point, no row from
        ' the batch is kept.
        WK_SQLCommand = New SQLiteCommand("end", WK_SQLconnection)
        WK_SQLCommand.ExecuteNonQuery() : WK_SQLCommand.Dispose()

        WK_SQLconnection.Close()
        WK_SQLconnection.Dispose()

        DatabaseOpen.Logbook = False

    End Sub

End Module
