' Keeps SQLite files for star systems and user-reported markets in step with module-level arrays
' and values filled elsewhere. One routine writes modified star rows back, and the others delete
' market rows by ID, by star ID and name, or by market and star name. Each routine opens its own
' connection to a file under AppPath\DB and wraps its statements in one begin/end transaction. The
' market deletions then run VACUUM after the commit. Callers are serialized through DatabaseOpen
' flags: a routine waits with DoEvents until its flag is clear, sets it, and clears it at the end,
' except the relay routine, which uses no flag.
Partial Module MD_SQLite_Database_Access

    Public Sub DB_StarSystems_NHRF_Mod()
        ' Waits while another routine has marked the Stars database busy, pumping window messages
        ' so the UI keeps responding during the wait.
        Do Until DatabaseOpen.Stars = False
            Application.DoEvents()
        Loop
        DatabaseOpen.Stars = True
        Dim SQL As String
        Dim DBDirectCon As New SQLite.SQLiteConnection
        Dim DBDirectCmd As SQLite.SQLiteCommand
        DBDirectCon.ConnectionString = "Data Source=" & AppPath & "\DB\VELRELIN_Stars.db;"
        DBDirectCon.Open()
        ' Opens one transaction so every UPDATE below is committed together at "end" rather than
        ' once per statement, which keeps bulk writes fast.
        DBDirectCmd = New SQLite.SQLiteCommand("begin", DBDirectCon)
        DBDirectCmd.ExecuteNonQuery()
        SQL = "UPDATE public_Stars SET `StarName`=@colName, `X`=@colX, `Y`=@colY, `Z`=@colZ, `State`=@colState, " &
            "`Note`=@colNote, `Class`=@colClass, `Faction`=@colFaction, `FactionState`=@colFactionState, `Government`=@colGov, " &
            "`Security`=@colSec, `Economy`=@colEco, `Allegiance`=@colAll, `Population`=@colPop, `LastUpdate`=@colLastUpdate, " &
            "`PowerID`=@colPID, `SystemAddress`=@colAddress, `Visits`=@colVisits WHERE ID=@colID"
        ' Ar_NHRF_Mod is read from row 1 to AzNHRF_Mod. Column 1 is the row ID, and columns 2 to
        ' 19 map in order to the SET columns. With a count of 0 the loop is skipped and an empty
        ' transaction is committed.
        For i As Integer = 1 To AzNHRF_Mod
            ' A fresh command per row means the parameter list starts empty each time, so the 19
            ' AddWithValue calls never pile up.
            DBDirectCmd = New SQLite.SQLiteCommand(SQL, DBDirectCon)
            DBDirectCmd.Parameters.AddWithValue("@colID", Ar_NHRF_Mod(i, 1))
            DBDirectCmd.Parameters.AddWithValue("@colName", Ar_NHRF_Mod(i, 2))
            DBDirectCmd.Parameters.AddWithValue("@colX", Ar_NHRF_Mod(i, 3))
            DBDirectCmd.Parameters.AddWithValue("@colY", Ar_NHRF_Mod(i, 4))
            DBDirectCmd.Parameters.AddWithValue("@colZ", Ar_NHRF_Mod(i, 5))
            DBDirectCmd.Parameters.AddWithValue("@colState", Ar_NHRF_Mod(i, 6))
            DBDirectCmd.Parameters.AddWithValue("@colNote", Ar_NHRF_Mod(i, 7))
            DBDirectCmd.Parameters.AddWithValue("@colClass", Ar_NHRF_Mod(i, 8))
            DBDirectCmd.Parameters.AddWithValue("@colFaction", Ar_NHRF_Mod(i, 9))
            DBDirectCmd.Parameters.AddWithValue("@colFactionState", Ar_NHRF_Mod(i, 10))
            DBDirectCmd.Parameters.AddWithValue("@colGov", Ar_NHRF_Mod(i, 11))
            DBDirectCmd.Parameters.AddWithValue("@colSec", Ar_NHRF_Mod(i, 12))
            DBDirectCmd.Parameters.AddWithValue("@colEco", Ar_NHRF_Mod(i, 13))
            DBDirectCmd.Parameters.AddWithValue("@colAll", Ar_NHRF_Mod(i, 14))
            DBDirectCmd.Parameters.AddWithValue("@colPop", Ar_NHRF_Mod(i, 15))
            DBDirectCmd.Parameters.AddWithValue("@colLastUpdate", Ar_NHRF_Mod(i, 16))
            DBDirectCmd.Parameters.AddWithValue("@colPID", Ar_NHRF_Mod(i, 17))
            DBDirectCmd.Parameters.AddWithValue("@colAddress", Ar_NHRF_Mod(i, 18))
            DBDirectCmd.Parameters.AddWithValue("@colVisits", Ar_NHRF_Mod(i, 19))
            DBDirectCmd.ExecuteNonQuery()
        Next i
        ' "end" is SQLite's synonym for COMMIT and closes the transaction opened by "begin".
        DBDirectCmd = New SQLite.SQLiteCommand("end", DBDirectCon)
        DBDirectCmd.ExecuteNonQuery()
        DBDirectCmd.Dispose()
        DBDirectCon.Close()
        DBDirectCon.Dispose()
        DatabaseOpen.Stars = False
    End Sub

    Public Sub DB_URegMarkets_EDDBDelEntries()
        'BearbeitungsHistory
        '08.11.2023 Neu
        '10.12.2023 optimiert
        '
        'Entfernt einen Markt aus VELRELIN_UMark
        'Zählung der Einträge ab 1
        Do While DatabaseOpen.UMarkets
            Application.DoEvents()
        Loop
        DatabaseOpen.UMarkets = True
        Dim SQL As String
        Dim Zeile As Integer = 0

        Dim DBDirectCon As New SQLite.SQLiteConnection
        Dim DBDirectCmd As SQLite.SQLiteCommand
        DBDirectCon.ConnectionString = "Data Source=" & AppPath & "\DB\VELRELIN_UMarkets.db;"
        DBDirectCon.Open()
        DBDirectCmd = New SQLite.SQLiteCommand("begin", DBDirectCon)
        DBDirectCmd.ExecuteNonQuery()
        Dim Bezeichnung As String

        ' Walks every slot from 1 to UsedCPUCores, and inside each slot walks entries 1 to the
        ' count stored in element (i, 0, 0).
        For i = 1 To UsedCPUCores
            ' Ar_REF_NewStations(i, 0, 0) holds the entry count for slot i; entries start at 1; a slot no block filled (Nothing) counts 0.
            For k = 1 To CInt(Ar_REF_NewStations(i, 0, 0))
                ' The percentage is rows processed so far over AzDBRegMarkets. For example, 50 of
                ' 200 gives CInt(0.25 * 100) = 25.
                VELRELIN_Launcher_UI.EDDB_Progressbar.Value = CInt((Zeile / AzDBRegMarkets) * 100)
                Application.DoEvents()
                ' Element (i, k, 1) is a row index into Ar_EDDB. Column 5 of that row supplies the
                ' market name and column 3 the star ID.
                Bezeichnung = UCase(Ar_EDDB(Ar_REF_NewStations(i, k, 1), 5))
                ' LIKE without wildcards compares the whole name, and SQLite's LIKE ignores ASCII
                ' case, so upper-casing the name does not narrow the match. Any % or _ inside a
                ' name still acts as a wildcard.
                SQL = "DELETE FROM public_Markets_UR WHERE StarID =@StarID AND MarketName LIKE @MarketName"
                DBDirectCmd.CommandText = SQL
                ' The same command object is reused for every entry, so old parameters must be
                ' cleared before the new ones are added.
                DBDirectCmd.Parameters.Clear()
                DBDirectCmd.Parameters.AddWithValue("@StarID", Ar_EDDB(Ar_REF_NewStations(i, k, 1), 3))
                DBDirectCmd.Parameters.AddWithValue("@MarketName", Bezeichnung)
                DBDirectCmd.ExecuteNonQuery()
                Zeile += 1
            Next
        Next
        ' A new command is created after the loop, and it is reused below for VACUUM.
        DBDirectCmd = New SQLite.SQLiteCommand("end", DBDirectCon)
        DBDirectCmd.ExecuteNonQuery()
        ' VACUUM must run after the commit because SQLite rejects it inside a transaction. It
        ' rebuilds the file to reclaim the pages freed by the deletes.
        SQL = "VACUUM"
        DBDirectCmd.CommandText = SQL
        DBDirectCmd.ExecuteNonQuery()
        DBDirectCmd.Dispose()
        DBDirectCon.Close()
        DBDirectCon.Dispose()
        DatabaseOpen.UMarkets = False
    End Sub

    Public Sub DB_URegMarkets_RelayDelEntries()
        'BearbeitungsHistory
        '12.12.2023 Neu
        '20.04.2024 Warteschleife entfernt
        'Entfernt einen Markt aus VELRELIN_UMark.relay
        'Zählung der Einträge ab 1
        Dim SQL As String
        Dim Zeile As Integer = 0

        Dim DBDirectCon As New SQLite.SQLiteConnection
        Dim DBDirectCmd As SQLite.SQLiteCommand
        DBDirectCon.ConnectionString = "Data Source=" & AppPath & "\DB\VELRELIN_UMarkets.relay;"
        DBDirectCon.Open()
        DBDirectCmd = New SQLite.SQLiteCommand("begin", DBDirectCon)
        DBDirectCmd.ExecuteNonQuery()
        For i = 1 To UsedCPUCores
            For k = 1 To Ar_REF_NewStations(i, 0, 0)
                ' Element (i, k, 2) holds a row ID in the relay file. A value of 0 means there is
                ' no relay row for that entry, so no DELETE is issued.
                If Ar_REF_NewStations(i, k, 2) <> 0 Then
                    ' The relay file is opened without checking or setting any DatabaseOpen flag,
                    ' so this routine does not wait for other database routines.
                    SQL = "DELETE FROM public_Markets_UR WHERE ID= @ID"
                    DBDirectCmd.CommandText = SQL
                    DBDirectCmd.Parameters.Clear()
                    DBDirectCmd.Parameters.AddWithValue("@ID", Ar_REF_NewStations(i, k, 2))
                    DBDirectCmd.ExecuteNonQuery()
                End If
                Zeile += 1
            Next
        Next
        DBDirectCmd = New SQLite.SQLiteCommand("end", DBDirectCon)
        DBDirectCmd.ExecuteNonQuery()
        SQL = "VACUUM"
        DBDirectCmd.CommandText = SQL
        DBDirectCmd.ExecuteNonQuery()
        DBDirectCmd.Dispose()
        DBDirectCon.Close()
        DBDirectCon.Dispose()
    End Sub

    Public Sub DB_URegMarkets_DelEntry()
        'BearbeitungsHistory
        '14.03.2022 Neu
        '
        'Löscht einen Markt aus VELRELIN_UMark
        Do While DatabaseOpen.UMarkets
            Application.DoEvents()
        Loop
        DatabaseOpen.UMarkets = True
        Dim SQL As String
        Dim DBDirectCon As New SQLite.SQLiteConnection
        Dim DBDirectCmd As SQLite.SQLiteCommand
        DBDirectCon.ConnectionString = "Data Source=" & AppPath & "\DB\VELRELIN_UMarkets.db;"
        DBDirectCon.Open()
        DBDirectCmd = New SQLite.SQLiteCommand("begin", DBDirectCon)
        DBDirectCmd.ExecuteNonQuery()
        ' Removes the row whose ID equals the module-level MarketID_UR, which must be set before
        ' this routine is called.
        SQL = "DELETE FROM public_Markets_UR WHERE ID= @ID"
        DBDirectCmd.CommandText = SQL
        DBDirectCmd.Parameters.AddWithValue("@ID", MarketID_UR)
        DBDirectCmd.ExecuteNonQuery()
        DBDirectCmd = New SQLite.SQLiteCommand("end", DBDirectCon)
        DBDirectCmd.ExecuteNonQuery()
        SQL = "VACUUM"
        DBDirectCmd.CommandText = SQL
        DBDirectCmd.ExecuteNonQuery()
        DBDirectCmd.Dispose()
        DBDirectCon.Close()
        DBDirectCon.Dispose()
        DatabaseOpen.UMarkets = False
    End Sub

    Public Sub DB_URegMarkets_DelEntry_Transfer()
        'BearbeitungsHistory
        '18.04.2022 Neu VELRELIN_UMark
        'Löscht einen Markt aus VELRELIN_UMark nachdem er in die EDDB eingetragen worden ist
        Do While DatabaseOpen.UMarkets
            Application.DoEvents()
        Loop
        DatabaseOpen.UMarkets = True
        Dim SQL As String
        Dim DBDirectCon As New SQLite.SQLiteConnection
        Dim DBDirectCmd As SQLite.SQLiteCommand
        DBDirectCon.ConnectionString = "Data Source=" & AppPath & "\DB\VELRELIN_UMarkets.db;"
        DBDirectCon.Open()
        DBDirectCmd = New SQLite.SQLiteCommand("begin", DBDirectCon)
        DBDirectCmd.ExecuteNonQuery()
        ' Uses '=' rather than LIKE, so matching is exact and case-sensitive under SQLite's
        ' default collation. MarketData(2) gives the market name and MarketData(4) the star name,
        ' and every row matching both is removed.
        SQL = "DELETE FROM public_Markets_UR WHERE MarketName= @MarketName AND StarName= @StarName"
        DBDirectCmd.CommandText = SQL
        DBDirectCmd.Parameters.AddWithValue("@MarketName", MarketData(2))
        DBDirectCmd.Parameters.AddWithValue("@StarName", MarketData(4))
        DBDirectCmd.ExecuteNonQuery()
        DBDirectCmd = New SQLite.SQLiteCommand("end", DBDirectCon)
        DBDirectCmd.ExecuteNonQuery()
        SQL = "VACUUM"
        DBDirectCmd.CommandText = SQL
        DBDirectCmd.ExecuteNonQuery()
        DBDirectCmd.Dispose()
        DBDirectCon.Close()
        DBDirectCon.Dispose()
        ' Clearing the flag lets routines waiting in their DoEvents loops proceed.
        DatabaseOpen.UMarkets = False
    End Sub


End Module
