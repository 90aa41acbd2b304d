' Reads star-system, market, location, logbook and exploration records from SQLite files under
' AppPath or Player.Folder, and turns them into structures, ID values, lists or object arrays for
' the rest of the module. Each function opens its own connection, runs one query and lets the
' Using blocks close reader, command and connection, so no database handle is kept between calls.
' Query_StarSystemData clears the shared QueryReady flag while it runs, sets it again before
' returning, and measures distance from the Current star position. Query_ED_ReferenceIDs builds
' Ar_REF_Stars from Ar_EDDB and copies the IDs into Ar_DBStars, so AzEDDB, AzDBStars and both
' arrays must be loaded before it is called. Most lookups return 0 or an empty list when nothing
' matches.
Imports System.Data.SQLite

Partial Module MD_Query

    ''' <summary>
    ''' Searches by SystemAddress when AddressID is nonzero and by name otherwise; if the address
    ''' search finds no row it repeats the search by name. Only the first returned row is used, and
    ''' any field whose column is NULL, or every field when no row is found, keeps its default
    ''' value.
    ''' </summary>
    Public Function Query_StarSystemData(Name As String, Optional AddressID As Int64 = 0) As StarSystem_Data

        'Returns StarSystem data as StarSystem_Data structure from VELRELIN_Stars.db, for System as Stringsearch

        Dim r As New StarSystem_Data
        Dim ConnectionString As String
        Dim SQLQuery As String
        Dim NoResult As Boolean = False
        Dim CleanName As String

        ' QueryReady stays False for the whole lookup and is set True only at the end, so if an
        ' exception leaves this function the flag stays False.
        QueryReady = False

        ConnectionString = "Data Source=" & AppPath & "\DB\VELRELIN_Stars.db;"
        ' The name is wrapped in % wildcards below, so "Sol" also matches longer names that
        ' contain it, and the first row SQLite returns is taken.
        CleanName = Name
        If AddressID = 0 Then
            SQLQuery = "SELECT * FROM public_Stars WHERE StarName LIKE @Name"
        Else
            ' The numeric AddressID is written straight into the SQL text, so only the name query
            ' needs a parameter.
            SQLQuery = "SELECT * FROM public_Stars WHERE SystemAddress =" & AddressID
        End If

        Using DB_Connection = New SQLiteConnection(ConnectionString)

            DB_Connection.Open()

            Using DB_Command = New SQLiteCommand(SQLQuery, DB_Connection)
                ' The parameter is added only in name mode because the address query text has no
                ' @Name placeholder.
                If AddressID = 0 Then DB_Command.Parameters.AddWithValue("@Name", "%" & CleanName & "%")

                Using DB_Reader = DB_Command.ExecuteReader

                    ' Read is called once, so at most the first matching row is mapped; HasRows
                    ' below tells whether the query produced any row at all.
                    DB_Reader.Read()
                    ' Only an empty address search sets NoResult and triggers the name fallback;
                    ' an empty name search simply returns the default structure.
                    If Not DB_Reader.HasRows And Not AddressID = 0 Then
                        NoResult = True
                    ElseIf DB_Reader.HasRows Then
                        r.ID = CType(DB_Reader("ID"), Int32)
                        r.Name = CType(DB_Reader("StarName"), String)
                        r.X_coordinate = CType(DB_Reader("X"), Double)
                        r.Y_coordinate = CType(DB_Reader("Y"), Double)
                        r.Z_coordinate = CType(DB_Reader("Z"), Double)
                        ' Straight-line distance from the current star position, rounded to two
                        ' places. Example: current (0,0,0), star (3,4,0) gives 5 + 0.000001 =
                        ' 5.000001, which rounds to 5. The tiny addition pushes exact midpoints
                        ' upward: 1.125 alone would round to even as 1.12, but 1.125001 becomes
                        ' 1.13.
                        r.Distance = Math.Round(Math.Sqrt((Math.Pow((Current.StarPosX - r.X_coordinate), 2) + Math.Pow((Current.StarPosY - r.Y_coordinate), 2) + Math.Pow((Current.StarPosZ - r.Z_coordinate), 2))) + 0.000001, 2)
                        If Not IsDBNull(DB_Reader("State")) Then
                            r.SOK_State = CType(DB_Reader("State"), Int32)
                        End If
                        If Not IsDBNull(DB_Reader("Note")) Then
                            ' The NULL check uses the column name but the value is read by ordinal
                            ' 6, so Note must stay the seventh column of public_Stars.
                            r.Note = CType(DB_Reader.GetString(6), String)
                        End If
                        If Not IsDBNull(DB_Reader("Class")) Then
                            r.StarClass = CType(DB_Reader("Class"), Int32)
                        End If
                        If Not IsDBNull(DB_Reader("Faction")) Then
                            r.Faction = CType(DB_Reader("Faction"), String)
                        End If
                        If Not IsDBNull(DB_Reader("FactionState")) Then
                            r.FactionState = CType(DB_Reader("FactionState"), String)
                        End If
                        If Not IsDBNull(DB_Reader("Government")) Then
                            r.Government = CType(DB_Reader("Government"), String)
                        End If
                        If Not IsDBNull(DB_Reader("Security")) Then
                            r.Security = CType(DB_Reader("Security"), String)
                        End If
                        If Not IsDBNull(DB_Reader("Economy")) Then
                            r.Economy = CType(DB_Reader("Economy"), String)
                        End If
                        If Not IsDBNull(DB_Reader("Allegiance")) Then
                            r.Allegiance = CType(DB_Reader("Allegiance"), String)
                        End If
                        If Not IsDBNull(DB_Reader("Population")) Then
                            ' Convert.ToInt64 accepts whatever numeric type SQLite hands back for
                            ' Population, where CType would need an exact match.
                            r.Population = Convert.ToInt64(DB_Reader("Population"))
                        End If
                        ' LastUpdate, PowerID and SystemAddress are read without NULL checks; a
                        ' NULL in any of them makes the cast throw InvalidCastException.
                        r.LastUpdate = CType(DB_Reader("LastUpdate"), Int32)
                        r.PowerID = CType(DB_Reader("PowerID"), Int32)
                        r.AddressID = CType(DB_Reader("SystemAddress"), Int64)
                    End If

                End Using
            End Using
        End Using

        ' Fallback after an empty address search: a new connection runs the same name LIKE search.
        ' The mapping below repeats the one above, so a change to one must be made in both.
        If NoResult Then
            SQLQuery = "SELECT * FROM public_Stars WHERE StarName LIKE @Name"
            Using DB_Connection = New SQLiteConnection(ConnectionString)

                DB_Connection.Open()

                Using DB_Command = New SQLiteCommand(SQLQuery, DB_Connection)
                    DB_Command.Parameters.AddWithValue("@Name", "%" & CleanName & "%")

                    Using DB_Reader = DB_Command.ExecuteReader
                        DB_Reader.Read()
                        If DB_Reader.HasRows Then
                            r.ID = CType(DB_Reader("ID"), Int32)
                            r.Name = CType(DB_Reader("StarName"), String)
                            r.X_coordinate = CType(DB_Reader("X"), Double)
                            r.Y_coordinate = CType(DB_Reader("Y"), Double)
                            r.Z_coordinate = CType(DB_Reader("Z"), Double)
                            r.Distance = Math.Round(Math.Sqrt((Math.Pow((Current.StarPosX - r.X_coordinate), 2) + Math.Pow((Current.StarPosY - r.Y_coordinate), 2) + Math.Pow((Current.StarPosZ - r.Z_coordinate), 2))) + 0.000001, 2)
                            If Not IsDBNull(DB_Reader("State")) Then
                                r.SOK_State = CType(DB_Reader("State"), Int32)
                            End If
                            If Not IsDBNull(DB_Reader("Note")) Then
                                r.Note = CType(DB_Reader.GetString(6), String)
                            End If
                            If Not IsDBNull(DB_Reader("Class")) Then
                                r.StarClass = CType(DB_Reader("Class"), Int32)
                            End If
                            If Not IsDBNull(DB_Reader("Faction")) Then
                                r.Faction = CType(DB_Reader("Faction"), String)
                            End If
                            If Not IsDBNull(DB_Reader("FactionState")) Then
                                r.FactionState = CType(DB_Reader("FactionState"), String)
                            End If
                            If Not IsDBNull(DB_Reader("Government")) Then
                                r.Government = CType(DB_Reader("Government"), String)
                            End If
                            If Not IsDBNull(DB_Reader("Security")) Then
                                r.Security = CType(DB_Reader("Security"), String)
                            End If
                            If Not IsDBNull(DB_Reader("Economy")) Then
                                r.Economy = CType(DB_Reader("Economy"), String)
                            End If
                            If Not IsDBNull(DB_Reader("Allegiance")) Then
                                r.Allegiance = CType(DB_Reader("Allegiance"), String)
                            End If
                            If Not IsDBNull(DB_Reader("Population")) Then
                                r.Population = Convert.ToInt64(DB_Reader("Population"))
                            End If
                            r.LastUpdate = CType(DB_Reader("LastUpdate"), Int32)
                            r.PowerID = CType(DB_Reader("PowerID"), Int32)
                            r.AddressID = CType(DB_Reader("SystemAddress"), Int64)
                        End If
                    End Using
                End Using
            End Using
        End If
        QueryReady = True
        Return r

    End Function

    ''' <summary>
    ''' Collects the IDs of placeholder rows whose StarName matches '#EMPTY'. With no wildcards the
    ''' LIKE works as an equality test that ignores ASCII case; rows come back in SQLite's order
    ''' because there is no ORDER BY, and the list is empty when none exist.
    ''' </summary>
    Public Function Query_FindEmptyEntries() As List(Of Integer)

        'Returns a list of int for all empty system entries in Stars DB

        Dim r As New List(Of Integer)
        Dim ConnectionString As String
        Dim SQLQuery As String
        ConnectionString = "Data Source=" & AppPath & "\DB\VELRELIN_Stars.db;"
        SQLQuery = "SELECT ID FROM public_Stars WHERE StarName LIKE '#EMPTY'"

        Using DB_Connection = New SQLiteConnection(ConnectionString)

            DB_Connection.Open()

            Using DB_Command = New SQLiteCommand(SQLQuery, DB_Connection)

                Using DB_Reader = DB_Command.ExecuteReader
                    If DB_Reader.HasRows Then
                        Do While (DB_Reader.Read())
                            r.Add(CType(DB_Reader("ID"), Int32))
                        Loop
                    End If
                End Using
            End Using
        End Using
        Return r

    End Function

    ''' <summary>
    ''' Returns the ID of the first placeholder market row, or 0 when none exists. CloseConnection
    ''' closes the connection together with the reader, and the outer Using then disposes it again.
    ''' </summary>
    Public Function Query_FindEmptyMarketIDEntries() As Integer

        'Returns the ID of an empty market entry in market DB

        Dim r As Integer = 0
        Dim ConnectionString As String
        Dim SQLQuery As String
        ConnectionString = "Data Source=" & AppPath & "\DB\VELRELIN_RMarkets.db;"
        SQLQuery = "SELECT ID FROM public_Markets WHERE MarketName LIKE '#EMPTY'"

        Using DB_Connection = New SQLiteConnection(ConnectionString)

            DB_Connection.Open()

            Using DB_Command = New SQLiteCommand(SQLQuery, DB_Connection)

                Using DB_Reader = DB_Command.ExecuteReader(CommandBehavior.CloseConnection)
                    DB_Reader.Read()
                    If DB_Reader.HasRows Then
                        r = CType(DB_Reader("ID"), Int32)
                    End If
                End Using
            End Using
        End Using
        Return r

    End Function

    ''' <summary>
    ''' MAX(ID) over an empty table gives NULL, which arrives as DBNull and is mapped to 0. The
    ''' Int64 result is then narrowed into an Integer, so IDs must fit in Int32.
    ''' </summary>
    Public Function Query_FindMaxMarketIDEntry() As Integer

        'Returns the highest market ID in market DB

        Dim r As Integer = 0
        Dim o As Object
        Dim ConnectionString As String
        Dim SQLQuery As String
        ConnectionString = "Data Source=" & AppPath & "\DB\VELRELIN_RMarkets.db;"
        SQLQuery = "SELECT MAX(ID) FROM public_Markets"

        Using DB_Connection = New SQLiteConnection(ConnectionString)

            DB_Connection.Open()

            Using DB_Command = New SQLiteCommand(SQLQuery, DB_Connection)
                o = DB_Command.ExecuteScalar()
                If IsDBNull(o) Then
                    r = 0
                Else
                    r = Convert.ToInt64(o)
                End If

            End Using
        End Using
        Return r

    End Function

    ''' <summary>
    ''' Runs only while Ar_REF_Stars is Nothing, so once built the reference is not rebuilt. Column
    ''' 2 of each Ar_EDDB row is taken as the EDSM ID and column 3 as the VELRELIN ID; rows run from
    ''' 1 to AzEDDB.
    ''' </summary>
    Public Sub Query_ED_ReferenceIDs()

        Dim t1 As DateTime
        Dim diff As TimeSpan

        If IsNothing(Ar_REF_Stars) Then

            t1 = Date.UtcNow
            Debug_EDDB_Log("Creating VELRELIN to EDSM Star System ID reference")
            ' The array is indexed by VELRELIN star ID and holds the EDSM ID, so every VELRELIN ID in column
            ' 3 of Ar_EDDB must be at most AzDBStars.
            ReDim Ar_REF_Stars(AzDBStars)

            For x As Integer = 1 To AzEDDB

                Dim EDSM_ID As Long = CType(Ar_EDDB(x, 2), Long)
                Dim VELRELIN_ID As Integer = CType(Ar_EDDB(x, 3), Integer)
                ' A VELRELIN ID of 0 means there is no local match and the row is skipped. When
                ' two rows share a VELRELIN ID, the later row overwrites the earlier one.
                If Not VELRELIN_ID = 0 Then
                    Ar_REF_Stars(VELRELIN_ID) = EDSM_ID
                End If

                ' Checked after every row. Erasing the array makes the next call start over from
                ' scratch, and exiting here leaves column 18 of Ar_DBStars untouched.
                If EDDB_Breaker Then
                    Erase Ar_REF_Stars
                    Exit Sub
                End If
                ' Lets queued UI events run between rows so the window stays responsive during a
                ' long pass.
                Application.DoEvents()

            Next

            ' Only entries whose column 18 is still 0 take the reference value, so IDs already
            ' present are kept.
            For y As Integer = 1 To AzDBStars
                If Ar_DBStars(y, 18) = 0 Then
                    If Not IsNothing(Ar_REF_Stars(y)) Then Ar_DBStars(y, 18) = Ar_REF_Stars(y)
                End If
            Next

            diff = Date.UtcNow - t1
            Debug_EDDB_Log("Created VELRELIN to EDSM Star System ID reference in " & diff.Seconds & " secs")

        End If

    End Sub
    ''' <summary>
    ''' Returns a 2-D Object array with one visited market per row, from row 1 up to AzDBRegMarkets.
    ''' Cell (0,0) holds the number of matching rows, which can be larger than the rows stored: for
    ''' example, with a capacity of 100 and 120 visited markets it holds 120 but only 100 rows are
    ''' filled. Column 0 of data rows and row 0 past column 0 stay empty.
    ''' </summary>
    Public Function Query_Get_VisitedMarkets() As Object

        Dim x As Object
        Dim ItemCount As Integer = 0
        Dim SQLQuery As String

        Dim ConnectionString As String = "Data Source=" & AppPath & "\DB\VELRELIN_RMarkets.db;"

        ReDim x(AzDBRegMarkets, UBound(MarketData))

        Using DB_Connection = New SQLiteConnection(ConnectionString)

            DB_Connection.Open()

            SQLQuery = "SELECT * FROM public_Markets WHERE Visits > 0"

            Using DB_Command = New SQLiteCommand(SQLQuery, DB_Connection)

                Using DB_Reader = DB_Command.ExecuteReader

                    If DB_Reader.HasRows Then

                        Do While (DB_Reader.Read())
                            ItemCount += 1
                            If ItemCount <= AzDBRegMarkets Then
                                ' Reader ordinals 0 to UBound-1 go into array columns 1 to UBound.
                                ' With UBound(MarketData) = 10, reader columns 0–9 fill columns
                                ' 1–10, so the table's column order must match MarketData's
                                ' layout.
                                For z As Integer = 0 To UBound(MarketData) - 1
                                    x(ItemCount, z + 1) = DB_Reader.GetValue(z)
                                Next
                            End If
                        Loop

                    End If
                End Using
            End Using
        End Using

        x(0, 0) = ItemCount
        Return x

    End Function

    ''' <summary>
    ''' The name is passed without added wildcards, so LIKE matches the whole name and ignores ASCII
    ''' case, although any % or _ inside the name still act as wildcards. When several rows match,
    ''' the loop keeps the last ID; with none it returns 0.
    ''' </summary>
    Public Function Query_StarID(name As String) As Integer

        'Finds StarID in VELRELIN_Stars.BD and returns ID

        Dim r As Integer = 0

        Dim ConnectionString As String = "Data Source=" & AppPath & "\DB\VELRELIN_Stars.db;"
        Dim SQLQuery As String = "SELECT ID FROM public_Stars WHERE StarName LIKE @Name"

        Using DB_Connection = New SQLiteConnection(ConnectionString)

            DB_Connection.Open()

            Using DB_Command = New SQLiteCommand(SQLQuery, DB_Connection)
                DB_Command.Parameters.AddWithValue("@Name", name)

                Using DB_Reader = DB_Command.ExecuteReader

                    If DB_Reader.HasRows Then

                        Do While (DB_Reader.Read())
                            r = CType(DB_Reader("ID"), Int32)
                        Loop

                    End If
                End Using
            End Using
        End Using

        Return r

    End Function

    ''' <summary>
    ''' Same pattern as Query_StarID, with both star and market names having to match: the last
    ''' matching ID wins and 0 means not found.
    ''' </summary>
    Public Function Query_Get_MarketID(sName As String, mName As String) As Integer

        Dim r As Integer = 0
        Dim ConnectionString As String = "Data Source=" & AppPath & "\DB\VELRELIN_RMarkets.db;"
        Dim SQLQuery As String


        Using DB_Connection = New SQLiteConnection(ConnectionString)

            DB_Connection.Open()

            SQLQuery = "SELECT ID FROM public_Markets WHERE StarName LIKE @StarName AND MarketName LIKE @MarketName"

            Using DB_Command = New SQLiteCommand(SQLQuery, DB_Connection)
                DB_Command.Parameters.AddWithValue("@StarName", sName)
                DB_Command.Parameters.AddWithValue("@MarketName", mName)

                Using DB_Reader = DB_Command.ExecuteReader

                    If DB_Reader.HasRows Then

                        Do While (DB_Reader.Read())
                            r = CType(DB_Reader("ID"), Int32)
                        Loop

                    End If
                End Using
            End Using
        End Using

        Return r

    End Function

    ''' <summary>
    ''' Same pattern as Query_Get_MarketID, run against the locations database and its public_Store
    ''' table.
    ''' </summary>
    Public Function Query_Get_LocationID(sName As String, lName As String) As Integer

        Dim ConnectionString As String
        Dim SQLQuery As String
        Dim r As Integer = 0

        ConnectionString = "Data Source=" & AppPath & "\DB\VELRELIN_Locations.db;"


        Using DB_Connection = New SQLiteConnection(ConnectionString)

            DB_Connection.Open()

            SQLQuery = "SELECT ID FROM public_Store WHERE StarName LIKE @StarName AND LocName LIKE @LocName"

            Using DB_Command = New SQLiteCommand(SQLQuery, DB_Connection)
                DB_Command.Parameters.AddWithValue("@StarName", sName)
                DB_Command.Parameters.AddWithValue("@LocName", lName)

                Using DB_Reader = DB_Command.ExecuteReader

                    If DB_Reader.HasRows Then

                        Do While (DB_Reader.Read())
                            r = CType(DB_Reader("ID"), Int32)
                        Loop

                    End If
                End Using
            End Using
        End Using

        Return r

    End Function

    ''' <summary>
    ''' sPath is the full path of a logbook database. The array counts system-entry log rows per
    ''' StarID, indexed 0 to AzDBStars, so a StarID above AzDBStars raises IndexOutOfRangeException.
    ''' It is returned boxed as Object.
    ''' </summary>
    Public Function Query_StarVisited(sPath As String) As Object

        'Get a list of all visited stars

        Dim z(AzDBStars) As Integer
        ' The entry label is looked up through CheckLang so that it matches the language the
        ' Location column was written in.
        Dim Entry As String = CheckLang("STAR SYSTEM ENTRY")

        Dim ConnectionString As String = "Data Source=" & sPath & ";"
        Dim SQLQuery As String = "SELECT StarID FROM public_log WHERE Location LIKE @Entry"

        Using DB_Connection = New SQLiteConnection(ConnectionString)

            DB_Connection.Open()
            Using DB_Command = New SQLiteCommand(SQLQuery, DB_Connection)
                DB_Command.Parameters.AddWithValue("@Entry", Entry)
                Using DB_Reader = DB_Command.ExecuteReader
                    If DB_Reader.HasRows Then
                        Do While (DB_Reader.Read())
                            Dim sID = DB_Reader("StarID")
                            ' sID is an Object and is converted late-bound to an index; a NULL
                            ' StarID would fail here.
                            z(sID) += 1
                            Application.DoEvents()
                        Loop
                    End If

                End Using
            End Using
        End Using

        Return z

    End Function


    ''' <summary>
    ''' Returns the largest Date value logged for the system. With no matching rows MAX gives NULL;
    ''' converting DBNull throws, the empty Catch swallows it, and r stays 0. Any other failure
    ''' during the query also ends in 0.
    ''' </summary>
    Public Function Query_StarLastVisit(sName As String) As Integer

        'Get last visit of a star system (latest timestamp entry in Log for this system)
        Dim r As Integer = 0
        Dim ConnectionString As String = "Data Source=" & Player.Folder & "\DB\VELRELIN_Logbook.db;"
        Dim SQLQuery As String = "SELECT MAX(Date) FROM public_log WHERE StarName LIKE @StarName"

        Using DB_Connection = New SQLiteConnection(ConnectionString)

            DB_Connection.Open()
            Using DB_Command = New SQLiteCommand(SQLQuery, DB_Connection)
                DB_Command.Parameters.AddWithValue("@StarName", sName)

                Try
                    r = Convert.ToInt32(DB_Command.ExecuteScalar())
                Catch ex As Exception
                End Try
            End Using

        End Using

        Return r

    End Function

    ''' <summary>
    ''' Returns each StarName in the log once, in no guaranteed order. A NULL StarName would make
    ''' the cast to String throw.
    ''' </summary>
    Public Function Query_VisitedList() As List(Of String)

        'Returns a List of distinct stars visited

        Dim r As New List(Of String)
        Dim ConnectionString As String = "Data Source=" & Player.Folder & "\DB\VELRELIN_Logbook.db;"
        Dim SQLQuery As String

        Using DB_Connection = New SQLiteConnection(ConnectionString)

            DB_Connection.Open()

            SQLQuery = "SELECT DISTINCT StarName FROM public_Log"

            Using DB_Command = New SQLiteCommand(SQLQuery, DB_Connection)

                Using DB_Reader = DB_Command.ExecuteReader

                    If DB_Reader.HasRows Then

                        Do While (DB_Reader.Read())
                            r.Add(CType(DB_Reader("StarName"), String))
                        Loop

                    End If
                End Using
            End Using
        End Using
        Return r

    End Function

    ''' <summary>
    ''' Finds route rows for the system that have BodiesToScan set. If several rows match, only the
    ''' last row's values survive the loop. The six columns are parallel semicolon-separated lists,
    ''' and they are zipped into one entry per body.
    ''' </summary>
    Public Function Get_ScanObjects(ByRef sName As String) As List(Of String)

        Dim r As New List(Of String)
        Dim ConnectionString As String
        Dim SQLQuery As String
        Dim Bodies As String = ""
        Dim BodiesTypes As String = ""
        Dim BodiesTF As String = ""
        Dim BodiesDist As String = ""
        Dim BodiesValue As String = ""
        Dim BodiesMValue As String = ""

        ConnectionString = "Data Source=" & Player.Folder & "\DB\VELRELIN_Explorations.db;"


        SQLQuery = "SELECT * FROM public_Routes WHERE StarSystem LIKE @StarSystem AND BodiesToScan NOT NULL"

        Using DB_Connection = New SQLiteConnection(ConnectionString)

            DB_Connection.Open()

            Using DB_Command = New SQLiteCommand(SQLQuery, DB_Connection)
                DB_Command.Parameters.AddWithValue("@StarSystem", sName)

                Using DB_Reader = DB_Command.ExecuteReader

                    If DB_Reader.HasRows Then

                        Do While (DB_Reader.Read())
                            ' All six columns are cast without NULL checks; only BodiesToScan is
                            ' guarded by the query, so a NULL in another column throws.
                            Bodies = CType(DB_Reader("BodiesToScan"), String)
                            BodiesTypes = CType(DB_Reader("BodyType"), String)
                            BodiesTF = CType(DB_Reader("Terraformable"), String)
                            BodiesDist = CType(DB_Reader("DistanceLS"), String)
                            BodiesValue = CType(DB_Reader("ScanValue"), String)
                            BodiesMValue = CType(DB_Reader("MapValue"), String)
                            Application.DoEvents()
                        Loop

                    End If
                End Using
            End Using
        End Using

        ' An empty string, from no matching row or an empty column, returns an empty list.
        If Not Bodies = "" Then

            Dim schk() As String = Bodies.Split(";")
            Dim Typechk() As String = BodiesTypes.Split(";")
            Dim TFchk() As String = BodiesTF.Split(";")
            Dim DistChk() As String = BodiesDist.Split(";")
            Dim svChk() As String = BodiesValue.Split(";")
            Dim mvChk() As String = BodiesMValue.Split(";")
            ' Entries are driven by the body count, so every other list needs at least as many
            ' items or the index throws. Example: bodies "A 1;A 2" with types "HMC;WW" and the
            ' other lists filled the same way give "A 1;HMC;…" and "A 2;WW;…", each holding six
            ' fields.
            For z As Integer = 0 To schk.Length - 1
                Dim sBodies As String = schk(z)
                sBodies &= ";" & Typechk(z)
                sBodies &= ";" & TFchk(z)
                sBodies &= ";" & DistChk(z)
                sBodies &= ";" & svChk(z)
                sBodies &= ";" & mvChk(z)
                r.Add(sBodies)
            Next

        End If
        Return r
    End Function

End Module
