''' <summary>
''' Loads whole tables of the SQLite file into the shared arrays of MD_VELRELIN_Vars, one table per call,
''' and reports row or column counts.
''' </summary>
Module MD_SQLite_Import

    ''' <summary>
    ''' Reads every row of TableName from the file at DBFullName and copies it into that table's
    ''' MD_VELRELIN_Vars array. Most target arrays are 1-based in both dimensions, leaving row 0 and
    ''' column 0 empty. Economy, LOC_Economy, Missions and MissionHistory keep 0-based rows with
    ''' 1-based columns.
    ''' </summary>
    Public Sub SQLite_Import(DBFullName As String, TableName As String)

        ' Connection string for all three connections this method opens; each connection reads the
        ' same file.
        Dim SQLite_DBFile As String
        Dim SQLiteMDB As String

        ' RetCode starts at 0 for each call. Only the outer Catch at the end changes it, to -1, so
        ' a caller can test it after the import returns.
        MD_VELRELIN_Vars.RetCode = 0

        ' Builds the connection string around the path. For example, a DBFullName of trade.db
        ' gives "Data Source=trade.db;".
        SQLite_DBFile = "Data Source=" & DBFullName & ";"
        ' IDC holds the row count and IDF the column count. Both start at 0. The inner Try around
        ' FieldCount leaves IDF at 0 if reading the column count fails, and the run goes on with
        ' no columns.
        Dim IDC As Integer = 0
        Dim IDF As Integer = 0

        Try
            ' The first connection only learns how many columns the table has. It is opened and
            ' closed before the row count and the data read start.
            Using con As New SQLite.SQLiteConnection(SQLite_DBFile)
                con.Open()
                ' LIMIT 0 makes the query return no rows, but the reader still knows the result's
                ' columns, so FieldCount gives the column count without reading any data.
                SQLiteMDB = "SELECT * FROM " & PublicTableName(TableName) & " LIMIT 0"
                Using cmd As New SQLite.SQLiteCommand(SQLiteMDB, con)
                    Using rdr As SQLite.SQLiteDataReader = cmd.ExecuteReader
                        ' With LIMIT 0, Read returns False and moves to no row. FieldCount, read
                        ' next, does not depend on a current row.
                        rdr.Read()
                        Try
                            ' The empty Catch below swallows any failure here and keeps IDF at 0.
                            IDF = rdr.FieldCount
                        Catch ex As Exception
                        End Try
                    End Using
                End Using
                con.Close()
                con.Dispose()
            End Using

            ' The second connection runs COUNT(*) to size the staging array. The read loop further
            ' down runs exactly this many times.
            Using con As New SQLite.SQLiteConnection(SQLite_DBFile)
                con.Open()
                SQLiteMDB = "SELECT COUNT(*) FROM " & PublicTableName(TableName)
                Using cmd As New SQLite.SQLiteCommand(SQLiteMDB, con)
                    ' COUNT(*) comes back from ExecuteScalar as a 64-bit integer and is narrowed
                    ' to Integer. IDC is the row count that every later loop and array size for
                    ' this table is built on.
                    IDC = Convert.ToInt32(cmd.ExecuteScalar())
                End Using
            End Using

            ' All tables except the six named here are read ordered by their ID column. The six
            ' named tables are read without ORDER BY, in whatever order SQLite returns them.
            If TableName <> "History_Commodity" And TableName <> "CartoStars" And TableName <> "CartoBodies" _
                And TableName <> "Factions" And TableName <> "FactionsHistory" And TableName <> "Explorations" Then
                SQLiteMDB = "SELECT * FROM " & PublicTableName(TableName) & " ORDER BY ID"     ' TableName
            Else
                SQLiteMDB = "SELECT * FROM " & PublicTableName(TableName)     ' TableName
            End If

            ' DataArray is a 0-based staging grid, rows by columns, filled straight from the
            ' reader. The per-table blocks after the read copy it into the shared arrays.
            Dim DataArray As Object
            ' With IDC = 3 and IDF = 4 this gives indices 0..2 by 0..3, which is 12 cells. When
            ' IDC is 0 the upper bound is -1, so the array has no rows and the read loop does not
            ' run.
            DataArray = New Object(IDC - 1, IDF - 1) {}

            Dim CurrentRecord As Long
            Dim SqliteData As Long

            ' The third connection does the actual read. It uses the query chosen above, with or
            ' without ORDER BY ID.
            Using conn As New SQLite.SQLiteConnection(SQLite_DBFile)
                conn.Open()
                Using comm As New SQLite.SQLiteCommand(SQLiteMDB, conn)
                    Using SQ_Red As SQLite.SQLiteDataReader = comm.ExecuteReader()
                        ' The loop runs IDC times, the count taken above. Each iteration makes
                        ' exactly one Read call, inside whichever branch below matches TableName.
                        For CurrentRecord = 0 To IDC - 1
                            ' DoEvents lets the window process messages between rows, so the
                            ' interface stays responsive while a large table loads.
                            Application.DoEvents()

                            ' For the Stars table, columns 2 to 4 are read as numbers. Every other
                            ' column is taken as the provider returns it.
                            If TableName = "Stars" AndAlso SQ_Red.HasRows Then
                                Dim DSData As String

                                SQ_Red.Read()
                                For SqliteData = 0 To IDF - 1
                                    ' Columns 2 to 4 are stored as Double. If the provider cannot
                                    ' return a value as Double, it is read as text, its commas are
                                    ' turned into points, and it is parsed with the invariant
                                    ' culture. For example, "12,5" becomes "12.5", so the result
                                    ' does not depend on the current culture.
                                    If SqliteData >= 2 And SqliteData <= 4 Then
                                        Try
                                            DataArray(CurrentRecord, SqliteData) = SQ_Red.GetDouble(SqliteData)
                                        Catch ex As Exception
                                            DSData = SQ_Red.GetString(SqliteData)
                                            DataArray(CurrentRecord, SqliteData) = Convert.ToDouble(DSData.Replace(",", "."), System.Globalization.CultureInfo.InvariantCulture)
                                        End Try
                                    Else
                                        ' Columns outside 2 to 4 are stored as returned. A NULL
                                        ' arrives as DBNull.Value.
                                        DataArray(CurrentRecord, SqliteData) = SQ_Red.GetValue(SqliteData)
                                    End If
                                Next SqliteData
                            End If

                            ' For the Log table, only column 5 goes through the Double conversion.
                            ' Every other column is stored as returned.
                            If TableName = "Log" AndAlso SQ_Red.HasRows Then
                                Dim DSData As String

                                SQ_Red.Read()
                                For SqliteData = 0 To IDF - 1
                                    ' Column 5 uses the same fallback as the Stars columns: try
                                    ' GetDouble first, then parse the text with commas changed to
                                    ' points and the invariant culture.
                                    If SqliteData = 5 Then
                                        Try
                                            DataArray(CurrentRecord, SqliteData) = SQ_Red.GetDouble(SqliteData)
                                        Catch ex As Exception
                                            DSData = SQ_Red.GetString(SqliteData)
                                            DataArray(CurrentRecord, SqliteData) = Convert.ToDouble(DSData.Replace(",", "."), System.Globalization.CultureInfo.InvariantCulture)
                                        End Try
                                    Else
                                        DataArray(CurrentRecord, SqliteData) = SQ_Red.GetValue(SqliteData)
                                    End If
                                Next SqliteData
                            End If

                            ' The Factions branch reads a column only when it is not NULL. A NULL
                            ' column leaves its DataArray cell as Nothing and sets a flag.
                            If TableName = "Factions" AndAlso SQ_Red.HasRows Then
                                Dim DSData As String

                                SQ_Red.Read()
                                For SqliteData = 0 To IDF - 1
                                    ' When any column of any row is NULL, Status_Factions becomes
                                    ' -1 and that DataArray cell stays Nothing. The flag is never
                                    ' reset to another value in this method.
                                    If Not IsDBNull(SQ_Red.GetValue(SqliteData)) Then
                                        ' Column 5 gets the same Double-or-parsed-text treatment
                                        ' as column 5 of Log.
                                        If SqliteData = 5 Then
                                            Try
                                                DataArray(CurrentRecord, SqliteData) = SQ_Red.GetDouble(SqliteData)
                                            Catch ex As Exception
                                                DSData = SQ_Red.GetString(SqliteData)
                                                DataArray(CurrentRecord, SqliteData) = Convert.ToDouble(DSData.Replace(",", "."), System.Globalization.CultureInfo.InvariantCulture)
                                            End Try
                                        Else
                                            DataArray(CurrentRecord, SqliteData) = SQ_Red.GetValue(SqliteData)
                                        End If
                                    Else
                                        MD_VELRELIN_Vars.Status_Factions = -1
                                    End If
                                Next SqliteData
                            End If

                            ' Every table other than Log, Stars and Factions takes this plain
                            ' path. NEW_Stars is among them, so it gets no Double conversion even
                            ' though it is later handed to the same star routine as Stars.
                            If TableName <> "Log" And TableName <> "Stars" And TableName <> "Factions" Then
                                SQ_Red.Read()
                                For SqliteData = 0 To IDF - 1
                                    ' GetValue returns the provider's own type for each column. A
                                    ' NULL arrives as DBNull.Value and is kept that way unless a
                                    ' table block below replaces it.
                                    DataArray(CurrentRecord, SqliteData) = SQ_Red.GetValue(SqliteData)
                                Next SqliteData
                            End If

                        Next CurrentRecord
                    End Using
                End Using
            End Using

            ' Each block from here on matches one TableName. It usually stores the row count in an
            ' Az field, copies DataArray into a shared array shifted one place in both dimensions,
            ' and sets that table's Ready flag.
            If TableName = "Allegiance" Then
                MD_VELRELIN_Vars.AzAllegiance = IDC
                If MD_VELRELIN_Vars.AzAllegiance <> 0 Then
                    ' The array is sized IDC by 2, so rows 0..IDC and columns 0..2 exist. With IDC
                    ' = 5, the data fills rows 1..5 and columns 1..2, and row 0 and column 0 stay
                    ' empty. Only the first two table columns are copied.
                    MD_VELRELIN_Vars.Ar_DBAllegiance = New Object(IDC, 2) {}
                    For CurrentRecord = 0 To IDC - 1
                        For SqliteData = 0 To 1
                            MD_VELRELIN_Vars.Ar_DBAllegiance(CurrentRecord + 1, SqliteData + 1) = DataArray(CurrentRecord, SqliteData)
                        Next SqliteData
                    Next CurrentRecord
                End If
                ' The Ready flag is set even when the table is empty. In that case the array is
                ' not reallocated and keeps whatever it held before.
                MD_VELRELIN_Vars.Ready_DBAllegiance = True
            End If

            If TableName = "Atmospheres" Then
                MD_VELRELIN_Vars.AzAtmosphere = IDC
                If IDC <> 0 Then
                    MD_VELRELIN_Vars.Ar_Atmosphere = New Object(MD_VELRELIN_Vars.AzAtmosphere, 2) {}
                    For CurrentRecord = 0 To IDC - 1
                        For SqliteData = 0 To 1
                            MD_VELRELIN_Vars.Ar_Atmosphere(CurrentRecord + 1, SqliteData + 1) = DataArray(CurrentRecord, SqliteData)
                        Next SqliteData
                    Next CurrentRecord
                End If
                MD_VELRELIN_Vars.Ready_DBAtmospheres = True
            End If

            If TableName = "Bookmarks" Then
                MD_VELRELIN_Vars.AzDBBookmarks = IDC
                ' Bookmarks is reallocated even when IDC is 0. The array then has only row 0,
                ' which stays empty, and AzDBBookmarks is 0.
                MD_VELRELIN_Vars.Ar_DBBookmarks = New Object(IDC, IDF) {}
                For CurrentRecord = 0 To IDC - 1
                    For SqliteData = 0 To IDF - 1
                        MD_VELRELIN_Vars.Ar_DBBookmarks(CurrentRecord + 1, SqliteData + 1) = DataArray(CurrentRecord, SqliteData)
                    Next SqliteData
                Next CurrentRecord
                MD_VELRELIN_Vars.Ready_DBBookmarks = True
            End If

            If TableName = "Bounty" Then
                MD_VELRELIN_Vars.AzBounty = IDC
                If IDC <> 0 Then
                    MD_VELRELIN_Vars.Ar_Bounty = New Object(IDC, 6) {}
                    For CurrentRecord = 0 To IDC - 1
                        For SqliteData = 0 To 5
                            MD_VELRELIN_Vars.Ar_Bounty(CurrentRecord + 1, SqliteData + 1) = DataArray(CurrentRecord, SqliteData)
                        Next SqliteData
                    Next CurrentRecord
                End If
                MD_VELRELIN_Vars.Ready_DBBounties = True
            End If

            If TableName = "Cargo" Then
                MD_VELRELIN_Vars.AzCargo = IDC
                ' Cargo always copies seven columns, so the table needs at least seven. The
                ' allocation also happens when the table is empty.
                MD_VELRELIN_Vars.Ar_Cargo = New Object(IDC, 7) {}
                For CurrentRecord = 0 To IDC - 1
                    For SqliteData = 0 To 6
                        MD_VELRELIN_Vars.Ar_Cargo(CurrentRecord + 1, SqliteData + 1) = DataArray(CurrentRecord, SqliteData)
                    Next SqliteData
                Next CurrentRecord
                MD_VELRELIN_Vars.Ready_DBCommodities = True
            End If

            If TableName = "CartoBodies" Then
                MD_VELRELIN_Vars.AzCartoBodies = IDC
                ' The array gets 10000 more rows than were loaded. Rows from AzCartoBodies + 1
                ' upward stay empty.
                MD_VELRELIN_Vars.Ar_CartoBodies = New Object(IDC + 10000, IDF) {}
                For CurrentRecord = 0 To IDC - 1
                    For SqliteData = 0 To IDF - 1
                        MD_VELRELIN_Vars.Ar_CartoBodies(CurrentRecord + 1, SqliteData + 1) = DataArray(CurrentRecord, SqliteData)
                    Next SqliteData
                Next CurrentRecord
                MD_VELRELIN_Vars.Ready_DBCartoBodies = True
            End If

            If TableName = "CartoStars" Then
                MD_VELRELIN_Vars.AzCartoStars = IDC
                ' CartoStars gets 1000 spare rows above the AzCartoStars loaded rows. Those rows
                ' stay empty.
                MD_VELRELIN_Vars.Ar_CartoStars = New Object(IDC + 1000, IDF) {}
                For CurrentRecord = 0 To IDC - 1
                    For SqliteData = 0 To IDF - 1
                        MD_VELRELIN_Vars.Ar_CartoStars(CurrentRecord + 1, SqliteData + 1) = DataArray(CurrentRecord, SqliteData)
                    Next SqliteData
                Next CurrentRecord
                MD_VELRELIN_Vars.Ready_DBCartoStars = True
            End If

            If TableName = "Category" Then
                MD_VELRELIN_Vars.AzCategory = IDC
                If MD_VELRELIN_Vars.AzCategory <> 0 Then
                    MD_VELRELIN_Vars.Ar_DBCategory = New Object(IDC, 2) {}
                    For CurrentRecord = 0 To IDC - 1
                        For SqliteData = 0 To 1
                            MD_VELRELIN_Vars.Ar_DBCategory(CurrentRecord + 1, SqliteData + 1) = DataArray(CurrentRecord, SqliteData)
                        Next SqliteData
                    Next CurrentRecord
                End If
                MD_VELRELIN_Vars.Ready_DBCategory = True
            End If

            If TableName = "Duplicates" Then
                MD_VELRELIN_Vars.AzDuplicates = IDC
                If MD_VELRELIN_Vars.AzDuplicates <> 0 Then
                    MD_VELRELIN_Vars.Ar_Duplicates = New Object(MD_VELRELIN_Vars.AzDuplicates, 6) {}
                    For CurrentRecord = 0 To IDC - 1
                        For SqliteData = 0 To 5
                            MD_VELRELIN_Vars.Ar_Duplicates(CurrentRecord + 1, SqliteData + 1) = DataArray(CurrentRecord, SqliteData)
                        Next SqliteData
                    Next CurrentRecord
                End If
                MD_VELRELIN_Vars.Ready_DBDuplicates = True
            End If

            If TableName = "Economy" Then
                MD_VELRELIN_Vars.AzEconomy = IDC
                If MD_VELRELIN_Vars.AzEconomy <> 0 Then
                    ' Economy keeps 0-based rows: the first record sits in row 0. With IDC = 3,
                    ' rows 0..2 hold data, column 0 is empty, and columns 1..2 hold the first two
                    ' table columns.
                    MD_VELRELIN_Vars.Ar_DBEconomy = New Object(IDC - 1, 2) {}
                    For CurrentRecord = 0 To IDC - 1
                        For SqliteData = 0 To 1
                            MD_VELRELIN_Vars.Ar_DBEconomy(CurrentRecord, SqliteData + 1) = DataArray(CurrentRecord, SqliteData)
                        Next SqliteData
                    Next CurrentRecord
                End If
                MD_VELRELIN_Vars.Ready_DBEconomy = True
            End If

            If TableName = "EDSM" Then
                MD_VELRELIN_Vars.AzEDDB = IDC
                If MD_VELRELIN_Vars.AzEDDB <> 0 Then
                    ' EDSM data goes into Ar_EDDB with all IDF columns. Its count goes into
                    ' AzEDDB.
                    MD_VELRELIN_Vars.Ar_EDDB = New Object(IDC, IDF) {}
                    For CurrentRecord = 0 To IDC - 1
                        Application.DoEvents()
                        For SqliteData = 0 To IDF - 1
                            MD_VELRELIN_Vars.Ar_EDDB(CurrentRecord + 1, SqliteData + 1) = DataArray(CurrentRecord, SqliteData)
                        Next SqliteData
                    Next CurrentRecord
                End If
                MD_VELRELIN_Vars.Ready_DBEDDB = True
            End If

            If TableName = "Elements" Then
                MD_VELRELIN_Vars.AzElements = IDC
                If IDC <> 0 Then
                    MD_VELRELIN_Vars.Ar_Elements = New Object(IDC, IDF) {}
                    For CurrentRecord = 0 To IDC - 1
                        For SqliteData = 0 To IDF - 1
                            MD_VELRELIN_Vars.Ar_Elements(CurrentRecord + 1, SqliteData + 1) = DataArray(CurrentRecord, SqliteData)
                        Next SqliteData
                    Next CurrentRecord
                End If
                MD_VELRELIN_Vars.Ready_DBElements = True
            End If

            If TableName = "Explorations" Then
                ' Explorations gets no count field and no Ready flag in this method. The array is
                ' reallocated even when the table is empty.
                MD_VELRELIN_Vars.Ar_Exploration = New Object(IDC, IDF) {}
                For CurrentRecord = 0 To IDC - 1
                    For SqliteData = 0 To IDF - 1
                        Application.DoEvents()
                        MD_VELRELIN_Vars.Ar_Exploration(CurrentRecord + 1, SqliteData + 1) = DataArray(CurrentRecord, SqliteData)
                    Next SqliteData
                Next CurrentRecord
            End If

            If TableName = "Factions" Then
                MD_VELRELIN_Vars.AzDBFactions = IDC
                ' Factions copies ten columns into an IDC by 10 array. The table therefore needs
                ' at least ten columns.
                MD_VELRELIN_Vars.Ar_DBFactions = New Object(IDC, 10) {}
                For CurrentRecord = 0 To IDC - 1
                    For SqliteData = 0 To 9
                        ' In the Factions read branch, NULL columns already stayed Nothing, so
                        ' this test is False for them. Those cells end up Nothing in
                        ' Ar_DBFactions.
                        If Not IsDBNull(DataArray(CurrentRecord, SqliteData)) Then
                            MD_VELRELIN_Vars.Ar_DBFactions(CurrentRecord + 1, SqliteData + 1) = DataArray(CurrentRecord, SqliteData)
                        End If
                    Next SqliteData
                Next CurrentRecord
                MD_VELRELIN_Vars.Ready_DBFactions = True
            End If

            If TableName = "FactionsHistory" Then
                For CurrentRecord = 0 To IDC - 1
                    ' Only rows whose first column, turned to text, contains two single quotes in
                    ' a row are taken. Every other row of FactionsHistory is skipped.
                    If DataArray(CurrentRecord, 0).ToString.Contains("''") Then
                        For SqliteData = 0 To 4
                            ' The first five columns of the matching row are placed in
                            ' FactionData(1) to FactionData(5). The call on the next line reads
                            ' the row from there.
                            MD_VELRELIN_Vars.FactionData(SqliteData + 1) = DataArray(CurrentRecord, SqliteData)
                        Next SqliteData
                        ' DB_FactionHistory_ModEntry runs once per matching row. It is called
                        ' right after FactionData is filled, so each call sees that row's values.
                        DB_FactionHistory_ModEntry()
                    End If
                Next CurrentRecord
                MD_VELRELIN_Vars.Ready_DBFactionHistory = True
            End If

            If TableName = "FactionRanks" Then
                ' FactionRanks copies four columns and gets no count field.
                MD_VELRELIN_Vars.Ar_DBFactionRank = New Object(IDC, 4) {}
                For CurrentRecord = 0 To IDC - 1
                    For SqliteData = 0 To 3
                        MD_VELRELIN_Vars.Ar_DBFactionRank(CurrentRecord + 1, SqliteData + 1) = DataArray(CurrentRecord, SqliteData)
                    Next SqliteData
                Next CurrentRecord
                MD_VELRELIN_Vars.Ready_DBFactionRanks = True
            End If

            If TableName = "FactionStates" Then
                ' FactionStates copies three columns. No count field and no Ready flag are set for
                ' it here.
                MD_VELRELIN_Vars.Ar_DBFactionStates = New Object(IDC, 3) {}
                For CurrentRecord = 0 To IDC - 1
                    For SqliteData = 0 To 2
                        MD_VELRELIN_Vars.Ar_DBFactionStates(CurrentRecord + 1, SqliteData + 1) = DataArray(CurrentRecord, SqliteData)
                    Next SqliteData
                Next CurrentRecord
            End If

            If TableName = "Goods" Then
                MD_VELRELIN_Vars.AzGoods = IDC
                If MD_VELRELIN_Vars.AzGoods <> 0 Then
                    ' Goods takes every column the table has. Like most blocks, it leaves the old
                    ' array in place when the table is empty.
                    MD_VELRELIN_Vars.Ar_DBGoods = New Object(IDC, IDF) {}
                    For CurrentRecord = 0 To IDC - 1
                        For SqliteData = 0 To IDF - 1
                            MD_VELRELIN_Vars.Ar_DBGoods(CurrentRecord + 1, SqliteData + 1) = DataArray(CurrentRecord, SqliteData)
                        Next SqliteData
                    Next CurrentRecord
                End If
                MD_VELRELIN_Vars.Ready_DBGoods = True
            End If

            If TableName = "History_Bounty" Then
                MD_VELRELIN_Vars.AzHistoryBounty = IDC
                ' History_Bounty is reallocated even when empty. It gets a count but no Ready flag
                ' in this method.
                MD_VELRELIN_Vars.Ar_HistoryBounty = New Object(IDC, IDF) {}
                For CurrentRecord = 0 To IDC - 1
                    For SqliteData = 0 To IDF - 1
                        MD_VELRELIN_Vars.Ar_HistoryBounty(CurrentRecord + 1, SqliteData + 1) = DataArray(CurrentRecord, SqliteData)
                    Next SqliteData
                Next CurrentRecord
            End If

            If TableName = "History_Cash" Then
                MD_VELRELIN_Vars.AzHistory = IDC
                ' History_Cash goes into Ar_History, and its count into AzHistory.
                MD_VELRELIN_Vars.Ar_History = New Object(IDC, IDF) {}
                For CurrentRecord = 0 To IDC - 1
                    For SqliteData = 0 To IDF - 1
                        MD_VELRELIN_Vars.Ar_History(CurrentRecord + 1, SqliteData + 1) = DataArray(CurrentRecord, SqliteData)
                    Next SqliteData
                Next CurrentRecord
                MD_VELRELIN_Vars.Ready_DBHistoryCash = True
            End If

            If TableName = "History_Commodity" Then
                MD_VELRELIN_Vars.AzHistoryCom = IDC
                ' History_Commodity was read without ORDER BY. Its rows keep the order SQLite
                ' returned them in.
                MD_VELRELIN_Vars.Ar_HistoryCom = New Object(IDC, IDF) {}
                For CurrentRecord = 0 To IDC - 1
                    For SqliteData = 0 To IDF - 1
                        MD_VELRELIN_Vars.Ar_HistoryCom(CurrentRecord + 1, SqliteData + 1) = DataArray(CurrentRecord, SqliteData)
                    Next SqliteData
                Next CurrentRecord
                MD_VELRELIN_Vars.Ready_DBHistoryCommodity = True
            End If

            ' The LOC_ tables that follow store their first six columns in an IDC by 6 array, with
            ' rows and columns starting at 1. LOC_Economy, LOC_FactionRanks, LOC_RoleRanks,
            ' LOC_PlanetClass and LOC_Volcanism differ as noted at their blocks.
            If TableName = "LOC_Allegiance" Then         '  LOC_Tables
                If IDC <> 0 Then
                    MD_VELRELIN_Vars.Ar_LANG_Allegiance = New Object(IDC, 6) {}
                    For CurrentRecord = 0 To IDC - 1
                        For SqliteData = 0 To 5
                            MD_VELRELIN_Vars.Ar_LANG_Allegiance(CurrentRecord + 1, SqliteData + 1) = DataArray(CurrentRecord, SqliteData)
                        Next SqliteData
                    Next CurrentRecord
                End If
                MD_VELRELIN_Vars.Ready_DBLOCAllegiance = True
            End If

            If TableName = "LOC_Atmospheres" Then
                If IDC <> 0 Then
                    MD_VELRELIN_Vars.Ar_LANG_Atmosphere = New Object(IDC, 6) {}
                    For CurrentRecord = 0 To IDC - 1
                        For SqliteData = 0 To 5
                            MD_VELRELIN_Vars.Ar_LANG_Atmosphere(CurrentRecord + 1, SqliteData + 1) = DataArray(CurrentRecord, SqliteData)
                        Next SqliteData
                    Next CurrentRecord
                End If
                MD_VELRELIN_Vars.Ready_DBLOCAtmospheres = True
            End If

            If TableName = "LOC_Category" Then
                If IDC <> 0 Then
                    MD_VELRELIN_Vars.Ar_LANG_Category = New Object(IDC, 6) {}
                    For CurrentRecord = 0 To IDC - 1
                        For SqliteData = 0 To 5
                            MD_VELRELIN_Vars.Ar_LANG_Category(CurrentRecord + 1, SqliteData + 1) = DataArray(CurrentRecord, SqliteData)
                        Next SqliteData
                    Next CurrentRecord
                End If
                MD_VELRELIN_Vars.Ready_DBLOCCategory = True
            End If

            If TableName = "LOC_Economy" Then
                If IDC <> 0 Then
                    ' Like Economy, LOC_Economy keeps 0-based rows, so record n sits in row n - 1,
                    ' while columns start at 1.
                    MD_VELRELIN_Vars.Ar_LANG_Economy = New Object(IDC - 1, 6) {}
                    For CurrentRecord = 0 To IDC - 1
                        For SqliteData = 0 To 5
                            MD_VELRELIN_Vars.Ar_LANG_Economy(CurrentRecord, SqliteData + 1) = DataArray(CurrentRecord, SqliteData)
                        Next SqliteData
                    Next CurrentRecord
                End If
                MD_VELRELIN_Vars.Ready_DBLOCEconomy = True
            End If

            If TableName = "LOC_Elements" Then
                If IDC <> 0 Then
                    MD_VELRELIN_Vars.Ar_LANG_Elements = New Object(IDC, 6) {}
                    For CurrentRecord = 0 To IDC - 1
                        For SqliteData = 0 To 5
                            MD_VELRELIN_Vars.Ar_LANG_Elements(CurrentRecord + 1, SqliteData + 1) = DataArray(CurrentRecord, SqliteData)
                        Next SqliteData
                    Next CurrentRecord
                End If
                MD_VELRELIN_Vars.Ready_DBLOCElements = True
            End If

            If TableName = "LOC_FactionRanks" Then
                If IDC <> 0 Then
                    ' LOC_FactionRanks takes sixteen columns, so the table needs at least sixteen.
                    MD_VELRELIN_Vars.Ar_LANG_Faction = New Object(IDC, 16) {}
                    For CurrentRecord = 0 To IDC - 1
                        For SqliteData = 0 To 15
                            MD_VELRELIN_Vars.Ar_LANG_Faction(CurrentRecord + 1, SqliteData + 1) = DataArray(CurrentRecord, SqliteData)
                        Next SqliteData
                    Next CurrentRecord
                End If
                MD_VELRELIN_Vars.Ready_DBLOCFactionRanks = True
            End If

            If TableName = "LOC_FactionStates" Then
                If IDC <> 0 Then
                    MD_VELRELIN_Vars.Ar_LANG_FactionStates = New Object(IDC, 6) {}
                    For CurrentRecord = 0 To IDC - 1
                        For SqliteData = 0 To 5
                            MD_VELRELIN_Vars.Ar_LANG_FactionStates(CurrentRecord + 1, SqliteData + 1) = DataArray(CurrentRecord, SqliteData)
                        Next SqliteData
                    Next CurrentRecord
                End If
                ' This block sets the same Ready flag as the LOC_FactionRanks block.
                MD_VELRELIN_Vars.Ready_DBLOCFactionRanks = True
            End If

            If TableName = "LOC_Interface" Then
                MD_VELRELIN_Vars.AzLangUI = IDC
                If IDC <> 0 Then
                    MD_VELRELIN_Vars.Ar_LangUI = New Object(IDC, 6) {}
                    For CurrentRecord = 0 To IDC - 1
                        For SqliteData = 0 To 5
                            MD_VELRELIN_Vars.Ar_LangUI(CurrentRecord + 1, SqliteData + 1) = DataArray(CurrentRecord, SqliteData)
                        Next SqliteData
                    Next CurrentRecord
                End If
                MD_VELRELIN_Vars.Ready_DBLOCInterface = True
            End If

            If TableName = "LOC_Goods" Then
                MD_VELRELIN_Vars.AzTranslations_Goods = IDC
                If IDC <> 0 Then
                    MD_VELRELIN_Vars.Ar_LANG_Goods = New Object(IDC, 6) {}
                    For CurrentRecord = 0 To IDC - 1
                        For SqliteData = 0 To 5
                            MD_VELRELIN_Vars.Ar_LANG_Goods(CurrentRecord + 1, SqliteData + 1) = DataArray(CurrentRecord, SqliteData)
                        Next SqliteData
                    Next CurrentRecord
                End If
                MD_VELRELIN_Vars.Ready_DBLOCGoods = True
            End If

            If TableName = "LOC_Materials" Then
                MD_VELRELIN_Vars.AzTranslations_Mats = IDC
                If IDC <> 0 Then
                    MD_VELRELIN_Vars.Ar_LANG_Mats = New Object(IDC, 6) {}
                    For CurrentRecord = 0 To IDC - 1
                        For SqliteData = 0 To 5
                            ' Each cell is copied first and then checked. A NULL becomes an empty
                            ' string, so later text use of Ar_LANG_Mats never meets DBNull.
                            MD_VELRELIN_Vars.Ar_LANG_Mats(CurrentRecord + 1, SqliteData + 1) = DataArray(CurrentRecord, SqliteData)
                            If IsDBNull(MD_VELRELIN_Vars.Ar_LANG_Mats(CurrentRecord + 1, SqliteData + 1)) Then
                                MD_VELRELIN_Vars.Ar_LANG_Mats(CurrentRecord + 1, SqliteData + 1) = ""
                            End If
                        Next SqliteData
                    Next CurrentRecord
                End If
                MD_VELRELIN_Vars.Ready_DBLOCMats = True
            End If

            If TableName = "LOC_Rares" Then
                MD_VELRELIN_Vars.AzTranslations_Rares = IDC
                If IDC <> 0 Then
                    MD_VELRELIN_Vars.Ar_LANG_Rares = New Object(IDC, 6) {}
                    For CurrentRecord = 0 To IDC - 1
                        For SqliteData = 0 To 5
                            ' The same NULL-to-empty-string rule applies to the translations of
                            ' rares.
                            MD_VELRELIN_Vars.Ar_LANG_Rares(CurrentRecord + 1, SqliteData + 1) = DataArray(CurrentRecord, SqliteData)
                            If IsDBNull(MD_VELRELIN_Vars.Ar_LANG_Rares(CurrentRecord + 1, SqliteData + 1)) Then
                                MD_VELRELIN_Vars.Ar_LANG_Rares(CurrentRecord + 1, SqliteData + 1) = ""
                            End If
                        Next SqliteData
                    Next CurrentRecord
                End If
                MD_VELRELIN_Vars.Ready_DBLOCRares = True
            End If

            If TableName = "LOC_PlanetClass" Then
                If IDC <> 0 Then
                    ' LOC_PlanetClass uses a fixed size of 19 rows instead of IDC, so it holds at
                    ' most 19 records. A larger table raises an index error that ends in the outer
                    ' Catch.
                    MD_VELRELIN_Vars.Ar_LANG_PlanetClass = New Object(19, 6) {}
                    For CurrentRecord = 0 To IDC - 1
                        For SqliteData = 0 To 5
                            MD_VELRELIN_Vars.Ar_LANG_PlanetClass(CurrentRecord + 1, SqliteData + 1) = DataArray(CurrentRecord, SqliteData)
                        Next SqliteData
                    Next CurrentRecord
                End If
                MD_VELRELIN_Vars.Ready_DBLOCPlanetClass = True
            End If

            If TableName = "LOC_RoleRanks" Then
                If IDC <> 0 Then
                    ' LOC_RoleRanks takes sixteen columns, like LOC_FactionRanks.
                    MD_VELRELIN_Vars.Ar_LANG_Role = New Object(IDC, 16) {}
                    For CurrentRecord = 0 To IDC - 1
                        For SqliteData = 0 To 15
                            MD_VELRELIN_Vars.Ar_LANG_Role(CurrentRecord + 1, SqliteData + 1) = DataArray(CurrentRecord, SqliteData)
                        Next SqliteData
                    Next CurrentRecord
                End If
                MD_VELRELIN_Vars.Ready_DBLOCRoleRanks = True
            End If

            If TableName = "LOC_SecurityStates" Then
                If IDC <> 0 Then
                    ' LOC_SecurityStates gets no Ready flag in this method.
                    MD_VELRELIN_Vars.Ar_LANG_SecurityStates = New Object(IDC, 6) {}
                    For CurrentRecord = 0 To IDC - 1
                        For SqliteData = 0 To 5
                            MD_VELRELIN_Vars.Ar_LANG_SecurityStates(CurrentRecord + 1, SqliteData + 1) = DataArray(CurrentRecord, SqliteData)
                        Next SqliteData
                    Next CurrentRecord
                End If
            End If

            If TableName = "LOC_Stations" Then
                If IDC <> 0 Then
                    MD_VELRELIN_Vars.Ar_LANG_Stations = New Object(IDC, 6) {}
                    For CurrentRecord = 0 To IDC - 1
                        For SqliteData = 0 To 5
                            MD_VELRELIN_Vars.Ar_LANG_Stations(CurrentRecord + 1, SqliteData + 1) = DataArray(CurrentRecord, SqliteData)
                        Next SqliteData
                    Next CurrentRecord
                End If
                MD_VELRELIN_Vars.Ready_DBLOCStations = True
            End If

            If TableName = "LOC_StarTypes" Then
                If IDC <> 0 Then
                    MD_VELRELIN_Vars.Ar_LANG_StarTypes = New Object(IDC, 6) {}
                    For CurrentRecord = 0 To IDC - 1
                        For SqliteData = 0 To 5
                            MD_VELRELIN_Vars.Ar_LANG_StarTypes(CurrentRecord + 1, SqliteData + 1) = DataArray(CurrentRecord, SqliteData)
                        Next SqliteData
                    Next CurrentRecord
                End If
                MD_VELRELIN_Vars.Ready_DBLOCStarTypes = True
            End If

            If TableName = "LOC_Volcanism" Then
                If IDC <> 0 Then
                    ' LOC_Volcanism has a fixed 15 rows, which limits it to 15 records in the same
                    ' way as LOC_PlanetClass.
                    MD_VELRELIN_Vars.Ar_LANG_Volcanism = New Object(15, 6) {}
                    For CurrentRecord = 0 To IDC - 1
                        Application.DoEvents()
                        For SqliteData = 0 To 5
                            MD_VELRELIN_Vars.Ar_LANG_Volcanism(CurrentRecord + 1, SqliteData + 1) = DataArray(CurrentRecord, SqliteData)
                        Next SqliteData
                    Next CurrentRecord
                End If
                MD_VELRELIN_Vars.Ready_DBLOCVolcanism = True
            End If

            If TableName = "Log" Then
                MD_VELRELIN_Vars.AzLogbook = IDC
                If IDC <> 0 Then
                    ' The width of the Log array comes from the first dimension of LogData, not
                    ' from the table's column count.
                    MD_VELRELIN_Vars.Ar_DBLogbook = New Object(IDC, UBound(MD_VELRELIN_Vars.LogData, 1)) {}
                    For CurrentRecord = 0 To IDC - 1
                        Application.DoEvents()
                        ' The loop copies UBound(LogData, 1) columns. For example, an upper bound
                        ' of 12 copies table columns 0..11 into array columns 1..12, so the table
                        ' needs at least that many columns.
                        For SqliteData = 0 To UBound(MD_VELRELIN_Vars.LogData, 1) - 1
                            MD_VELRELIN_Vars.Ar_DBLogbook(CurrentRecord + 1, SqliteData + 1) = DataArray(CurrentRecord, SqliteData)
                        Next SqliteData
                    Next CurrentRecord
                End If
                MD_VELRELIN_Vars.Ready_DBLogbook = True
            End If

            If TableName = "MarketPrices" Then
                MD_VELRELIN_Vars.AzPrices = IDC
                If MD_VELRELIN_Vars.AzPrices <> 0 Then
                    ' MarketPrices copies six columns. Its Ready flag is Ready_DBLOCTrade.
                    MD_VELRELIN_Vars.Ar_DBPrices = New Object(IDC, 6) {}
                    For CurrentRecord = 0 To IDC - 1

                        Application.DoEvents()
                        For SqliteData = 0 To 5
                            MD_VELRELIN_Vars.Ar_DBPrices(CurrentRecord + 1, SqliteData + 1) = DataArray(CurrentRecord, SqliteData)
                        Next SqliteData
                    Next CurrentRecord
                End If
                MD_VELRELIN_Vars.Ready_DBLOCTrade = True
            End If

            If TableName = "MarketTypes" Then
                MD_VELRELIN_Vars.AzType = IDC
                If MD_VELRELIN_Vars.AzType <> 0 Then
                    MD_VELRELIN_Vars.Ar_DBType = New Object(IDC, 4) {}
                    For CurrentRecord = 0 To IDC - 1
                        Application.DoEvents()
                        For SqliteData = 0 To 3
                            MD_VELRELIN_Vars.Ar_DBType(CurrentRecord + 1, SqliteData + 1) = DataArray(CurrentRecord, SqliteData)
                        Next SqliteData
                    Next CurrentRecord
                End If
                MD_VELRELIN_Vars.Ready_DBMarketTypes = True
            End If

            If TableName = "Markets_UR" Then
                MD_VELRELIN_Vars.AzDBURegMarkets = IDC
                If MD_VELRELIN_Vars.AzDBURegMarkets <> 0 Then
                    ' Markets_UR copies sixteen columns into Ar_DBURegMarkets.
                    MD_VELRELIN_Vars.Ar_DBURegMarkets = New Object(IDC, 16) {}
                    For CurrentRecord = 0 To IDC - 1
                        Application.DoEvents()
                        For SqliteData = 0 To 15
                            MD_VELRELIN_Vars.Ar_DBURegMarkets(CurrentRecord + 1, SqliteData + 1) = DataArray(CurrentRecord, SqliteData)
                        Next SqliteData
                    Next CurrentRecord
                End If
                MD_VELRELIN_Vars.Ready_DBUMarkets = True
            End If

            If TableName = "Materials" Then
                MD_VELRELIN_Vars.AzMaterials = IDC
                If MD_VELRELIN_Vars.AzMaterials <> 0 Then
                    ' The Materials array is five columns wide, but IDF columns are copied, so the
                    ' table must have no more than five columns.
                    MD_VELRELIN_Vars.Ar_Materials = New Object(IDC, 5) {}
                    For CurrentRecord = 0 To IDC - 1
                        Application.DoEvents()
                        For SqliteData = 0 To IDF - 1
                            MD_VELRELIN_Vars.Ar_Materials(CurrentRecord + 1, SqliteData + 1) = DataArray(CurrentRecord, SqliteData)
                        Next SqliteData
                    Next CurrentRecord
                End If
                MD_VELRELIN_Vars.Ready_DBMaterials = True
            End If

            If TableName = "Missions" Then
                MD_VELRELIN_Vars.AzMissions = IDC
                If MD_VELRELIN_Vars.AzMissions <> 0 Then
                    ' Missions keeps 0-based rows, like Economy, and has IDF columns starting at
                    ' 1.
                    MD_VELRELIN_Vars.Ar_Missions = New Object(IDC - 1, IDF) {}
                    For CurrentRecord = 0 To IDC - 1
                        Application.DoEvents()
                        For SqliteData = 0 To IDF - 1
                            ' A NULL in a mission row becomes 0 in DataArray before the copy, so
                            ' Ar_Missions holds no DBNull.
                            If IsDBNull(DataArray(CurrentRecord, SqliteData)) Then
                                DataArray(CurrentRecord, SqliteData) = 0
                            End If
                            MD_VELRELIN_Vars.Ar_Missions(CurrentRecord, SqliteData + 1) = DataArray(CurrentRecord, SqliteData)
                        Next SqliteData
                    Next CurrentRecord
                End If
                MD_VELRELIN_Vars.Ready_DBMissions = True
            End If

            If TableName = "MissionHistory" Then
                MD_VELRELIN_Vars.AzMissionHistory = IDC
                If MD_VELRELIN_Vars.AzMissionHistory <> 0 Then
                    ' MissionHistory uses 0-based rows too but keeps NULLs as DBNull.
                    MD_VELRELIN_Vars.Ar_MissionHistory = New Object(IDC - 1, IDF) {}
                    For CurrentRecord = 0 To IDC - 1
                        Application.DoEvents()
                        For SqliteData = 0 To IDF - 1
                            MD_VELRELIN_Vars.Ar_MissionHistory(CurrentRecord, SqliteData + 1) = DataArray(CurrentRecord, SqliteData)
                        Next SqliteData
                    Next CurrentRecord
                End If
                MD_VELRELIN_Vars.Ready_DBMissionHistory = True
            End If

            If TableName = "OutfitTypes" Then
                MD_VELRELIN_Vars.AzDBOutfitTypes = IDC
                If IDC <> 0 Then
                    ' OutfitTypes copies nine columns.
                    MD_VELRELIN_Vars.Ar_DBOutfitTypes = New Object(IDC, 9) {}
                    For CurrentRecord = 0 To IDC - 1
                        Application.DoEvents()
                        For SqliteData = 0 To 8
                            MD_VELRELIN_Vars.Ar_DBOutfitTypes(CurrentRecord + 1, SqliteData + 1) = DataArray(CurrentRecord, SqliteData)
                        Next SqliteData
                    Next CurrentRecord
                End If
                MD_VELRELIN_Vars.Ready_DBOutfittingTypes = True
            End If

            If TableName = "PanelPosition" Then
                MD_VELRELIN_Vars.AzPanel = IDC
                If IDC <> 0 Then
                    ' PanelPosition has a fixed 26 rows and 7 columns, so at most 26 records fit.
                    MD_VELRELIN_Vars.Ar_DBPanel = New Object(26, 7) {}
                    For CurrentRecord = 0 To IDC - 1
                        For SqliteData = 0 To 6
                            MD_VELRELIN_Vars.Ar_DBPanel(CurrentRecord + 1, SqliteData + 1) = DataArray(CurrentRecord, SqliteData)
                        Next SqliteData
                    Next CurrentRecord
                End If
                MD_VELRELIN_Vars.Ready_DBPanel = True
            End If

            If TableName = "Personal" Then
                MD_VELRELIN_Vars.AzPersonal = IDC
                If IDC <> 0 Then
                    MD_VELRELIN_Vars.Ar_DBPersonal = New Object(IDC, 26) {}
                    For CurrentRecord = 0 To IDC - 1
                        ' Personal tries to copy 26 columns. If the table has fewer, indexing
                        ' DataArray throws, and the Catch fills the row with the shorter layout
                        ' instead.
                        Try
                            For SqliteData = 0 To 25
                                MD_VELRELIN_Vars.Ar_DBPersonal(CurrentRecord + 1, SqliteData + 1) = DataArray(CurrentRecord, SqliteData)
                            Next SqliteData
                        Catch ex As Exception
                            ' The fallback copies the first 22 columns again into array columns
                            ' 1..22, overwriting the part already written before the exception.
                            For SqliteData = 0 To 21
                                MD_VELRELIN_Vars.Ar_DBPersonal(CurrentRecord + 1, SqliteData + 1) = DataArray(CurrentRecord, SqliteData)
                            Next SqliteData
                            ' Columns 23 to 26 get empty strings, so a row from a table with fewer
                            ' columns has the same width as a full one.
                            MD_VELRELIN_Vars.Ar_DBPersonal(CurrentRecord + 1, 23) = ""
                            MD_VELRELIN_Vars.Ar_DBPersonal(CurrentRecord + 1, 24) = ""
                            MD_VELRELIN_Vars.Ar_DBPersonal(CurrentRecord + 1, 25) = ""
                            MD_VELRELIN_Vars.Ar_DBPersonal(CurrentRecord + 1, 26) = ""
                        End Try
                    Next CurrentRecord
                End If
                MD_VELRELIN_Vars.Ready_DBPersonal = True
            End If

            If TableName = "PlanetClass" Then
                MD_VELRELIN_Vars.AzPlanetClass = IDC
                If IDC <> 0 Then
                    MD_VELRELIN_Vars.Ar_PlanetClass = New Object(MD_VELRELIN_Vars.AzPlanetClass, IDF) {}
                    For CurrentRecord = 0 To IDC - 1
                        For SqliteData = 0 To IDF - 1
                            MD_VELRELIN_Vars.Ar_PlanetClass(CurrentRecord + 1, SqliteData + 1) = DataArray(CurrentRecord, SqliteData)
                        Next SqliteData
                    Next CurrentRecord
                End If
                MD_VELRELIN_Vars.Ready_DBPlanetClass = True
            End If

            If TableName = "Powers" Then
                MD_VELRELIN_Vars.AzPowers = IDC
                If IDC <> 0 Then
                    MD_VELRELIN_Vars.Ar_Powers = New Object(MD_VELRELIN_Vars.AzPowers, IDF) {}
                    For CurrentRecord = 0 To IDC - 1
                        For SqliteData = 0 To IDF - 1
                            MD_VELRELIN_Vars.Ar_Powers(CurrentRecord + 1, SqliteData + 1) = DataArray(CurrentRecord, SqliteData)
                        Next SqliteData
                    Next CurrentRecord
                End If
                MD_VELRELIN_Vars.Ready_DBPowers = True
            End If

            If TableName = "Rares" Then
                MD_VELRELIN_Vars.AzRares = IDC
                If IDC <> 0 Then
                    MD_VELRELIN_Vars.Ar_DBRares = New Object(IDC, IDF) {}
                    ' Rares tries seven columns per row. The first row that needs a missing column
                    ' throws and sends the whole table to the Catch.
                    Try
                        For CurrentRecord = 0 To IDC - 1
                            For SqliteData = 0 To 6
                                MD_VELRELIN_Vars.Ar_DBRares(CurrentRecord + 1, SqliteData + 1) = DataArray(CurrentRecord, SqliteData)
                            Next SqliteData
                        Next CurrentRecord
                    Catch ex As Exception
                        ' The fallback starts again from the first row. It copies four columns and
                        ' puts empty strings in columns 5 and 6, so the table needs at least six
                        ' columns for this path.
                        For CurrentRecord = 0 To IDC - 1
                            For SqliteData = 0 To 3
                                MD_VELRELIN_Vars.Ar_DBRares(CurrentRecord + 1, SqliteData + 1) = DataArray(CurrentRecord, SqliteData)
                            Next SqliteData
                            MD_VELRELIN_Vars.Ar_DBRares(CurrentRecord + 1, 5) = ""
                            MD_VELRELIN_Vars.Ar_DBRares(CurrentRecord + 1, 6) = ""
                        Next CurrentRecord
                    End Try
                End If
                MD_VELRELIN_Vars.Ready_DBRares = True
            End If

            If TableName = "RoleRanks" Then
                If IDC <> 0 Then
                    ' RoleRanks copies four columns and gets no count field.
                    MD_VELRELIN_Vars.Ar_DBRanks = New Object(IDC, 4) {}
                    For CurrentRecord = 0 To IDC - 1
                        For SqliteData = 0 To 3
                            MD_VELRELIN_Vars.Ar_DBRanks(CurrentRecord + 1, SqliteData + 1) = DataArray(CurrentRecord, SqliteData)
                        Next SqliteData
                    Next CurrentRecord
                End If
                MD_VELRELIN_Vars.Ready_DBRoleRanks = True
            End If

            If TableName = "RouteData" Then
                MD_VELRELIN_Vars.AzTradeReg = IDC
                If IDC <> 0 Then
                    ' RouteData allocates eleven columns but copies only ten, so column 11 stays
                    ' empty in every row.
                    MD_VELRELIN_Vars.Ar_TradeReg = New Object(MD_VELRELIN_Vars.AzTradeReg, 11) {}
                    For CurrentRecord = 0 To IDC - 1
                        For SqliteData = 0 To 9
                            ' A NULL in the first ten columns is replaced by 0 and sets ErrCont.
                            ' ErrCont is only ever set to True here, never cleared.
                            If IsDBNull(DataArray(CurrentRecord, SqliteData)) Then
                                DataArray(CurrentRecord, SqliteData) = 0
                                MD_VELRELIN_Vars.ErrCont = True
                            End If
                            MD_VELRELIN_Vars.Ar_TradeReg(CurrentRecord + 1, SqliteData + 1) = DataArray(CurrentRecord, SqliteData)
                        Next SqliteData
                    Next CurrentRecord
                End If
                MD_VELRELIN_Vars.Ready_DBRouteData = True
            End If

            If TableName = "SecurityStates" Then
                If IDC <> 0 Then
                    ' SecurityStates is three columns wide and copies IDF columns, so the table
                    ' must have no more than three.
                    MD_VELRELIN_Vars.Ar_DBSecurityStates = New Object(IDC, 3) {}
                    For CurrentRecord = 0 To IDC - 1
                        For SqliteData = 0 To IDF - 1
                            MD_VELRELIN_Vars.Ar_DBSecurityStates(CurrentRecord + 1, SqliteData + 1) = DataArray(CurrentRecord, SqliteData)
                        Next SqliteData
                    Next CurrentRecord
                End If
            End If

            ' Stars and NEW_Stars are not copied here. The 0-based DataArray goes straight to
            ' Initialize_StarTable.
            If TableName = "Stars" Or TableName = "NEW_Stars" Then
                Application.DoEvents()
                ' Initialize_StarTable gets the staging array as it stands, row 0 being the first
                ' record. For Stars, columns 2 to 4 are already Doubles.
                Initialize_StarTable(DataArray)
                MD_VELRELIN_Vars.Ready_DBStars = True
            End If

            If TableName = "ShipTypes" Then
                MD_VELRELIN_Vars.AzShips = IDC
                If IDC <> 0 Then
                    ' ShipTypes is seven columns wide and copies IDF columns, so the table must
                    ' have no more than seven.
                    MD_VELRELIN_Vars.Ar_DBShips = New Object(IDC, 7) {}
                    For CurrentRecord = 0 To IDC - 1
                        For SqliteData = 0 To IDF - 1
                            MD_VELRELIN_Vars.Ar_DBShips(CurrentRecord + 1, SqliteData + 1) = DataArray(CurrentRecord, SqliteData)
                        Next SqliteData
                    Next CurrentRecord
                End If
                MD_VELRELIN_Vars.Ready_DBShipTypes = True
            End If

            If TableName = "StarTypes" Then
                MD_VELRELIN_Vars.AzStarTypes = IDC
                If IDC <> 0 Then
                    ' StarTypes takes every column the table has.
                    MD_VELRELIN_Vars.Ar_DBStarTypes = New Object(IDC, IDF) {}
                    For CurrentRecord = 0 To IDC - 1
                        For SqliteData = 0 To IDF - 1
                            MD_VELRELIN_Vars.Ar_DBStarTypes(CurrentRecord + 1, SqliteData + 1) = DataArray(CurrentRecord, SqliteData)
                        Next SqliteData
                    Next CurrentRecord
                End If
                MD_VELRELIN_Vars.Ready_DBStarTypes = True
            End If

            If TableName = "Store" Then
                ' The file name decides the target. A path containing TDM fills Ar_Locations; any
                ' other path fills Ar_DBStore.
                If DBFullName.Contains("TDM") Then
                    MD_VELRELIN_Vars.AzLocations = IDC
                    If IDC <> 0 Then
                        ' The width of the Locations array comes from LocationData, as Log's does
                        ' from LogData. UBound(LocationData, 1) table columns are copied into
                        ' array columns 1 upward.
                        MD_VELRELIN_Vars.Ar_Locations = New Object(IDC, UBound(MD_VELRELIN_Vars.LocationData, 1)) {}
                        For CurrentRecord = 0 To IDC - 1
                            Application.DoEvents()
                            For SqliteData = 0 To UBound(MD_VELRELIN_Vars.LocationData, 1) - 1
                                MD_VELRELIN_Vars.Ar_Locations(CurrentRecord + 1, SqliteData + 1) = DataArray(CurrentRecord, SqliteData)
                            Next SqliteData
                        Next CurrentRecord
                    End If
                Else
                    ' Only this second path sets Ready_DBLocations. The TDM path sets no Ready
                    ' flag.
                    MD_VELRELIN_Vars.AzStore = IDC

                    If IDC <> 0 Then
                        MD_VELRELIN_Vars.Ar_DBStore = New Object(IDC, IDF) {}
                        For CurrentRecord = 0 To IDC - 1
                            For SqliteData = 0 To IDF - 1
                                MD_VELRELIN_Vars.Ar_DBStore(CurrentRecord + 1, SqliteData + 1) = DataArray(CurrentRecord, SqliteData)
                            Next SqliteData
                            ' When the table has at least 15 columns, a NULL in array column 15,
                            ' which is table column 14, is replaced by 0.
                            If IDF > 14 Then
                                If IsDBNull(MD_VELRELIN_Vars.Ar_DBStore(CurrentRecord + 1, 15)) Then
                                    MD_VELRELIN_Vars.Ar_DBStore(CurrentRecord + 1, 15) = 0
                                End If
                            End If
                        Next CurrentRecord
                    End If
                    MD_VELRELIN_Vars.Ready_DBLocations = True
                End If
            End If

            If TableName = "Volcanism" Then
                MD_VELRELIN_Vars.AzVolcanism = IDC
                If IDC <> 0 Then
                    ' Volcanism keeps its first two columns in an IDC by 2 array.
                    MD_VELRELIN_Vars.Ar_Volcanism = New Object(MD_VELRELIN_Vars.AzVolcanism, 2) {}
                    For CurrentRecord = 0 To IDC - 1
                        For SqliteData = 0 To 1
                            MD_VELRELIN_Vars.Ar_Volcanism(CurrentRecord + 1, SqliteData + 1) = DataArray(CurrentRecord, SqliteData)
                        Next SqliteData
                    Next CurrentRecord
                End If
                MD_VELRELIN_Vars.Ready_DBVolcanism = True
            End If

        Catch Ex As Exception
            ' Any failure in the open, count, read or copy steps ends up here. The message names
            ' the table, RetCode becomes -1, and abort is set. Arrays already filled by earlier
            ' calls are left as they were.
            MessageBox.Show("Error while reading records on table " & TableName & ":" & Ex.Message, "Reading Records")
            MD_VELRELIN_Vars.RetCode = -1
            MD_VELRELIN_Vars.abort = True
        End Try
        ' DBProcess is cleared on every return path, because the Catch above does not rethrow.
        MD_VELRELIN_Vars.DBProcess = False

    End Sub

    ''' <summary>
    ''' Counts either the rows or the columns of one table and puts the number in DataCount. It
    ''' returns no value.
    ''' </summary>
    Public Sub SQLite_Import_Count(DBFullName As String, TableName As String, Optional countColumns As Boolean = False)

        Dim SQLite_DBFile As String
        Dim SQLiteMDB As String
        Dim IDC As Integer = 0
        Dim IDF As Integer = 0

        ' DataCount is reset to 0 first. If any step fails, the empty Catch leaves it at 0, so a
        ' caller cannot tell an empty table from a failed read.
        MD_VELRELIN_Vars.DataCount = 0

        SQLite_DBFile = "Data Source=" & DBFullName & ";"

        Try
            ' countColumns = True gives the column count through the LIMIT 0 query. The default
            ' False gives the row count through COUNT(*).
            If countColumns = True Then
                Using con As New SQLite.SQLiteConnection(SQLite_DBFile)
                    con.Open()
                    SQLiteMDB = "SELECT * FROM " & PublicTableName(TableName) & " LIMIT 0"
                    Using cmd As New SQLite.SQLiteCommand(SQLiteMDB, con)
                        Using rdr As SQLite.SQLiteDataReader = cmd.ExecuteReader
                            rdr.Read()
                            Try
                                Application.DoEvents()
                                ' The inner Catch keeps IDF at 0 when the column count cannot be
                                ' read, so DataCount ends at 0.
                                IDF = rdr.FieldCount
                            Catch ex As Exception
                            End Try
                        End Using
                    End Using
                    con.Close()
                    con.Dispose()
                End Using
                ' DataCount gets the column count, with no extra column for a 1-based layout.
                MD_VELRELIN_Vars.DataCount = IDF
            Else
                Using con As New SQLite.SQLiteConnection(SQLite_DBFile)
                    con.Open()
                    SQLiteMDB = "SELECT COUNT(*) FROM " & PublicTableName(TableName)
                    Using cmd As New SQLite.SQLiteCommand(SQLiteMDB, con)
                        ' COUNT(*) comes back as a 64-bit value and is narrowed to Integer, as in
                        ' SQLite_Import.
                        IDC = Convert.ToInt32(cmd.ExecuteScalar())
                    End Using
                End Using
                MD_VELRELIN_Vars.DataCount = IDC
            End If
        Catch Ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Builds the quoted table name that every query in this module uses. It adds the prefix
    ''' public_ and doubles any double quote in the name. For example, Log gives "public_Log" and
    ''' a"b gives "public_a""b", so the name is always read as one identifier.
    ''' </summary>
    Private Function PublicTableName(TableName As String) As String
        Return """public_" & Replace(TableName, """", """""") & """"
    End Function

End Module
