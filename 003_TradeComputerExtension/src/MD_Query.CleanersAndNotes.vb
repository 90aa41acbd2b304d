' Checks several SQLite databases under AppPath\DB for rows with missing or malformed fields and
' deletes them. It also reads notes into 1-based two-dimensional arrays and tests whether a market
' row exists. Each Verify function returns 2 when nothing matches and -1 otherwise. Each Repair
' function deletes the rows its Verify matches and then returns that Verify's result, so 2 means
' the delete worked. Each notes query first sets the shared QueryReady to False, runs a COUNT to
' size the array, reads exactly that many rows with the same WHERE clause, and sets QueryReady
' back to True.
Imports System.Data.SQLite

Partial Module MD_Query

#Region "Cleaners"

#Region "UMarkets"

    ''' <summary>
    ''' Runs one SELECT on public_Markets_UR for rows where any required column is NULL or StarID is
    ''' 0. Only HasRows is checked, so a single bad row is enough to return -1, and no row values
    ''' are read.
    ''' </summary>
    Public Function Verify_UMarkets_IllegalEntries() As Integer

        Dim DB_File = "Data Source=" & AppPath & "\DB\VELRELIN_UMarkets.db;"
        Dim SQLQuery As String

        'Define return value: 2 = No entries, -1 = Entries found
        Verify_UMarkets_IllegalEntries = 2

        'Check for bad data
        SQLQuery = "SELECT ID FROM public_Markets_UR WHERE MarketName IS NULL OR StarID = 0 OR StarID IS NULL OR StarName IS NULL OR DistanceStar IS NULL OR Allegiance IS NULL OR Eco1 IS NULL OR Eco2 IS NULL OR Type IS NULL OR Refuel IS NULL OR Rearm IS NULL OR Repair IS NULL OR Outfitting IS NULL OR Shipyard IS NULL OR Blackmarket IS NULL OR Rare IS NULL"
        Using SQLConnect As New SQLiteConnection(DB_File)
            SQLConnect.Open()
            Using SQLcommand As New SQLiteCommand(SQLQuery, SQLConnect)
                Using SQLreader = SQLcommand.ExecuteReader
                    If SQLreader.HasRows Then
                        Verify_UMarkets_IllegalEntries = -1
                    Else
                        ' Exit Function keeps the default of 2. The Using blocks still dispose the
                        ' reader, command and connection on the way out.
                        Exit Function
                    End If
                End Using
            End Using
        End Using

    End Function 'Find bad data in UMarkets database
    ''' <summary>
    ''' The DELETE's WHERE clause is the same as the Verify SELECT's. Keep the two identical, or the
    ''' re-check will not reflect what was removed.
    ''' </summary>
    Public Function Repair_UMarkets_IllegalEntries() As Integer

        Dim DB_File = "Data Source=" & AppPath & "\DB\VELRELIN_UMarkets.db;"
        Dim SQLQuery As String

        'Delete bad data from database
        SQLQuery = "DELETE FROM public_Markets_UR WHERE MarketName IS NULL OR StarID = 0 OR StarID IS NULL OR StarName IS NULL OR DistanceStar IS NULL OR Allegiance IS NULL OR Eco1 IS NULL OR Eco2 IS NULL OR Type IS NULL OR Refuel IS NULL OR Rearm IS NULL OR Repair IS NULL OR Outfitting IS NULL OR Shipyard IS NULL OR Blackmarket IS NULL OR Rare IS NULL"
        Using SQLConnect As New SQLiteConnection(DB_File)
            SQLConnect.Open()
            ' Assigns the module-level SQLcommand rather than a local Using variable, so it is
            ' disposed by hand after the delete.
            SQLcommand = New SQLiteCommand(SQLQuery, SQLConnect)
            SQLcommand.ExecuteNonQuery()
            SQLcommand.Dispose()
        End Using

        'Re-verify
        Repair_UMarkets_IllegalEntries = Verify_UMarkets_IllegalEntries()

    End Function 'Remove bad data from UMarkets database

#End Region

#Region "Factions"

    Public Function Verify_Factions_IllegalEntries() As Integer

        Dim DB_File = "Data Source=" & AppPath & "\DB\VELRELIN_Factions.db;"
        Dim SQLQuery As String

        'Define return value: 2 = No entries, -1 = Entries found
        Verify_Factions_IllegalEntries = 2

        'Check for bad data
        SQLQuery = "SELECT StarID FROM public_Factions WHERE FactionName LIKE '%"":""%'"
        ' The pattern matches any FactionName that contains the three characters ":" (quote,
        ' colon, quote), because "" inside a VB string literal is one quote character.
        Using SQLConnect As New SQLiteConnection(DB_File)
            SQLConnect.Open()
            Using SQLcommand As New SQLiteCommand(SQLQuery, SQLConnect)
                Using SQLreader = SQLcommand.ExecuteReader
                    If SQLreader.HasRows Then
                        Verify_Factions_IllegalEntries = -1
                    End If
                End Using
            End Using
        End Using

        ' A second check, on its own connection, looks for rows with no FactionName at all. It can
        ' only move the result to -1, never back to 2.
        SQLQuery = "SELECT FactionName FROM public_Factions WHERE FactionName IS NULL"
        Using SQLConnect As New SQLiteConnection(DB_File)
            SQLConnect.Open()
            Using SQLcommand As New SQLiteCommand(SQLQuery, SQLConnect)
                Using SQLreader = SQLcommand.ExecuteReader
                    If SQLreader.HasRows Then
                        Verify_Factions_IllegalEntries = -1
                    Else
                        ' Exit Function does not reset the result. If the first check found a
                        ' quoted colon and this one finds no NULL names, the function still
                        ' returns -1.
                        Exit Function
                    End If
                End Using
            End Using
        End Using

    End Function 'Find bad data in Factions database
    ''' <summary>
    ''' Runs two deletes, each on its own connection, that mirror the two
    ''' Verify_Factions_IllegalEntries checks. It then re-verifies, so the result is 2 only when
    ''' both kinds of row are gone.
    ''' </summary>
    Public Function Repair_Factions_IllegalEntries() As Integer

        Dim DB_File = "Data Source=" & AppPath & "\DB\VELRELIN_Factions.db;"
        Dim SQLQuery As String

        'Delete bad data from database
        SQLQuery = "DELETE FROM public_Factions WHERE FactionName LIKE '%"":""%'"
        Using SQLConnect As New SQLiteConnection(DB_File)
            SQLConnect.Open()
            SQLcommand = New SQLiteCommand(SQLQuery, SQLConnect)
            SQLcommand.ExecuteNonQuery()
            SQLcommand.Dispose()
        End Using

        SQLQuery = "DELETE FROM public_Factions WHERE FactionName IS NULL"
        Using SQLConnect As New SQLiteConnection(DB_File)
            SQLConnect.Open()
            SQLcommand = New SQLiteCommand(SQLQuery, SQLConnect)
            SQLcommand.ExecuteNonQuery()
            SQLcommand.Dispose()
        End Using

        'Re-verify
        Repair_Factions_IllegalEntries = Verify_Factions_IllegalEntries()

    End Function 'Remove bad data from Factions database

    ''' <summary>
    ''' Runs the same quoted-colon test as the Factions check, but on public_FactionsHistory in the
    ''' same Factions database file. NULL names are not checked here.
    ''' </summary>
    Public Function Verify_FactionHistory_IllegalEntries() As Integer

        Dim DB_File = "Data Source=" & AppPath & "\DB\VELRELIN_Factions.db;"
        Dim SQLQuery As String

        'Define return value: 2 = No entries, -1 = Entries found
        Verify_FactionHistory_IllegalEntries = 2

        'Check for bad data
        SQLQuery = "SELECT StarID FROM public_FactionsHistory WHERE FactionName LIKE '%"":""%'"
        Using SQLConnect As New SQLiteConnection(DB_File)
            SQLConnect.Open()
            Using SQLcommand As New SQLiteCommand(SQLQuery, SQLConnect)
                Using SQLreader = SQLcommand.ExecuteReader
                    If SQLreader.HasRows Then
                        Verify_FactionHistory_IllegalEntries = -1
                    Else
                        Exit Function
                    End If
                End Using
            End Using
        End Using

    End Function 'Find bad data in FactionsHistory database
    ''' <summary>
    ''' Deletes only the quoted-colon rows from public_FactionsHistory, then returns
    ''' Verify_FactionHistory_IllegalEntries.
    ''' </summary>
    Public Function Repair_FactionHistory_IllegalEntries() As Integer

        Dim DB_File = "Data Source=" & AppPath & "\DB\VELRELIN_Factions.db;"
        Dim SQLQuery As String

        'Delete bad data from database
        SQLQuery = "DELETE FROM public_FactionsHistory WHERE FactionName LIKE '%"":""%'"
        Using SQLConnect As New SQLiteConnection(DB_File)
            SQLConnect.Open()
            SQLcommand = New SQLiteCommand(SQLQuery, SQLConnect)
            SQLcommand.ExecuteNonQuery()
            SQLcommand.Dispose()
        End Using

        'Re-verify
        Repair_FactionHistory_IllegalEntries = Verify_FactionHistory_IllegalEntries()

    End Function 'Remove bad data from FactionsHistory database

#End Region

#End Region

#Region "Notes"

    ''' <summary>
    ''' Has no declared return type, so it returns Object holding a two-dimensional array. The mode
    ''' depends on the inputs: with both empty it lists notes, with a SystemName it matches star
    ''' names, and otherwise it matches note text.
    ''' </summary>
    Public Function Query_StarSystemNotes(SystemName As String, SearchText As String)

        Dim DB_File = "Data Source=" & AppPath & "\DB\VELRELIN_Stars.db;"
        Dim Rows As Integer
        Dim i, j As Long
        Dim SQLQuery As String

        QueryReady = False

        Dim SName = SystemName
        Dim CName = Current.StarName
        Dim SText = SearchText

        ' Doubling each apostrophe keeps the value inside its SQL literal. For example, a'b
        ' becomes a''b, which SQLite reads back as a'b.
        If SName.Contains("'") Then SName = Replace(SName, "'", "''")
        If CName.Contains("'") Then CName = Replace(CName, "'", "''")
        If SText.Contains("'") Then SText = Replace(SText, "'", "''")

        Using SQLConnect As New SQLiteConnection(DB_File)
            SQLConnect.Open()

            'Query total row #
            If SystemName = "" And SearchText = "" Then
                ' Lists every row with a real note. It also includes the current star's row when
                ' that row's note is ''. NULL and '#EMPTY' notes are excluded even for the current
                ' star.
                SQLQuery = "SELECT COUNT(*) FROM public_Stars WHERE Note IS NOT NULL AND Note <> '#EMPTY' AND (Note <> '' OR StarName = '" & CName & "')"
            ElseIf SystemName <> "" Then
                ' A non-empty SystemName takes precedence, and SearchText is then ignored. Both
                ' values sit between % wildcards, so any substring matches.
                SQLQuery = "SELECT COUNT(*) FROM public_Stars WHERE StarName LIKE '%" & SName & "%'"
            Else
                SQLQuery = "SELECT COUNT(*) FROM public_Stars WHERE Note LIKE '%" & SText & "%'"
            End If
            Using SQLcommand As New SQLiteCommand(SQLQuery, SQLConnect)
                ' The count sizes the array and fixes how many rows the loop reads. Each WHERE
                ' clause here must therefore match its counterpart in the row query below.
                Rows = CInt(SQLcommand.ExecuteScalar)
            End Using
        End Using

        If SystemName = "" And SearchText = "" Then
            SQLQuery = "SELECT ID, StarName, Note FROM public_Stars WHERE Note IS NOT NULL AND Note <> '#EMPTY' AND (Note <> '' OR StarName = '" & CName & "') ORDER BY StarName ASC"
        ElseIf SystemName <> "" Then
            SQLQuery = "SELECT ID, StarName, Note FROM public_Stars WHERE StarName LIKE '%" & SName & "%' ORDER BY StarName ASC"
        Else
            SQLQuery = "SELECT ID, StarName, Note FROM public_Stars WHERE Note LIKE '%" & SText & "%' ORDER BY StarName ASC"
        End If
        ' ReDim sets the bounds to 0..Rows and 0..3, and data goes only into 1-based positions.
        ' For example, 2 matches give a 3 by 4 array with ID at (1,1), StarName at (1,2) and Note
        ' at (1,3). With 0 matches, a 1 by 4 array with no data is returned.
        ReDim Query_StarSystemNotes(Rows, 3)

        Using SQLConnect2 As New SQLiteConnection(DB_File)
            SQLConnect2.Open()
            Using SQLcommand As New SQLiteCommand(SQLQuery, SQLConnect2)
                Using SQLreader = SQLcommand.ExecuteReader

                    ' Reads exactly Rows records and ignores Read's return value. Column j of the
                    ' reader goes to column j+1 of the array.
                    For i = 0 To Rows - 1
                        SQLreader.Read()
                        For j = 0 To 2
                            Query_StarSystemNotes.SetValue(SQLreader.GetValue(j), i + 1, j + 1)
                        Next
                    Next
                End Using
            End Using
        End Using

        ' Set only after the array is filled. If any step throws, QueryReady stays False.
        QueryReady = True

    End Function 'Query notes for star systems
    ''' <summary>
    ''' Follows the same count-then-read pattern on public_Markets in the RMarkets database. The
    ''' current-location exception is keyed on Current.MarketName, and results sort by StarName and
    ''' then MarketName.
    ''' </summary>
    Public Function Query_MarketNotes(MarketName As String, SearchText As String)

        Dim DB_File = "Data Source=" & AppPath & "\DB\VELRELIN_RMarkets.db;"
        Dim Rows As Integer
        Dim i, j As Long
        Dim SQLQuery As String

        QueryReady = False

        Dim MName = MarketName
        Dim CName = Current.MarketName
        Dim SText = SearchText

        If MName.Contains("'") Then MName = Replace(MName, "'", "''")
        If CName.Contains("'") Then CName = Replace(CName, "'", "''")
        If SText.Contains("'") Then SText = Replace(SText, "'", "''")

        Using SQLConnect As New SQLiteConnection(DB_File)
            SQLConnect.Open()

            'Query total row #
            If MarketName = "" And SearchText = "" Then
                ' With both inputs empty, a market whose note is '' still appears when it is the
                ' current market.
                SQLQuery = "SELECT COUNT(*) FROM public_Markets WHERE Notes IS NOT NULL AND Notes <> '#EMPTY' AND (Notes <> '' OR MarketName = '" & CName & "')"
            ElseIf MarketName <> "" Then
                SQLQuery = "SELECT COUNT(*) FROM public_Markets WHERE MarketName LIKE '%" & MName & "%'"
            Else
                SQLQuery = "SELECT COUNT(*) FROM public_Markets WHERE Notes LIKE '%" & SText & "%'"
            End If
            Using SQLcommand As New SQLiteCommand(SQLQuery, SQLConnect)
                Rows = CInt(SQLcommand.ExecuteScalar)
            End Using
        End Using

        If MarketName = "" And SearchText = "" Then
            SQLQuery = "SELECT ID, MarketName, Notes, StarName FROM public_Markets WHERE Notes IS NOT NULL AND Notes <> '#EMPTY' AND (Notes <> '' OR MarketName = '" & CName & "') ORDER BY StarName ASC, MarketName ASC"
        ElseIf MarketName <> "" Then
            SQLQuery = "SELECT ID, MarketName, Notes, StarName FROM public_Markets WHERE MarketName LIKE '%" & MName & "%' ORDER BY StarName ASC, MarketName ASC"
        Else
            SQLQuery = "SELECT ID, MarketName, Notes, StarName FROM public_Markets WHERE Notes LIKE '%" & SText & "%' ORDER BY StarName ASC, MarketName ASC"
        End If
        ' Bounds are 0..Rows by 0..4. Columns 1 to 4 hold ID, MarketName, Notes and StarName, in
        ' the order of the SELECT.
        ReDim Query_MarketNotes(Rows, 4)

        Using SQLConnect2 As New SQLiteConnection(DB_File)
            SQLConnect2.Open()
            Using SQLcommand As New SQLiteCommand(SQLQuery, SQLConnect2)
                Using SQLreader = SQLcommand.ExecuteReader

                    For i = 0 To Rows - 1
                        SQLreader.Read()
                        For j = 0 To 3
                            Query_MarketNotes.SetValue(SQLreader.GetValue(j), i + 1, j + 1)
                        Next
                    Next
                End Using
            End Using
        End Using

        QueryReady = True

    End Function 'Query notes for markets
    ''' <summary>
    ''' There is no current-location exception here. With both inputs empty, every row with a note
    ''' other than '' or '#EMPTY' is counted.
    ''' </summary>
    Public Function Query_LocationNotes(LocationName As String, SearchText As String)

        ' Reads public_Store in the Locations database. Only the location name and search text are
        ' escaped, because no current name is compared.
        Dim DB_File = "Data Source=" & AppPath & "\DB\VELRELIN_Locations.db;"
        Dim Rows As Integer
        Dim i, j As Long
        Dim SQLQuery As String

        QueryReady = False

        Dim LName = LocationName
        Dim SText = SearchText

        If LName.Contains("'") Then LName = Replace(LName, "'", "''")
        If SText.Contains("'") Then SText = Replace(SText, "'", "''")

        Using SQLConnect As New SQLiteConnection(DB_File)
            SQLConnect.Open()

            'Query total row #
            If LocationName = "" And SearchText = "" Then
                ' The <> leaves out rows whose note is NULL, as the row query below does. Keep these
                ' two WHERE clauses in step so the row counts agree.
                SQLQuery = "SELECT COUNT(*) FROM public_Store WHERE LocNote IS NOT '' AND LocNote <> '#EMPTY'"
            ElseIf LocationName <> "" Then
                ' A non-empty LocationName overrides SearchText, and both are matched as
                ' substrings.
                SQLQuery = "SELECT COUNT(*) FROM public_Store WHERE LocName LIKE '%" & LName & "%'"
            Else
                SQLQuery = "SELECT COUNT(*) FROM public_Store WHERE LocNote LIKE '%" & SText & "%'"
            End If
            Using SQLcommand As New SQLiteCommand(SQLQuery, SQLConnect)
                Rows = CInt(SQLcommand.ExecuteScalar)
            End Using
        End Using

        If LocationName = "" And SearchText = "" Then
            SQLQuery = "SELECT ID, LocName, LocNote, StarName FROM public_Store WHERE LocNote IS NOT '' AND LocNote <> '#EMPTY' ORDER BY StarName ASC, LocName ASC"
        ElseIf LocationName <> "" Then
            SQLQuery = "SELECT ID, LocName, LocNote, StarName FROM public_Store WHERE LocName LIKE '%" & LName & "%' ORDER BY StarName ASC, LocName ASC"
        Else
            SQLQuery = "SELECT ID, LocName, LocNote, StarName FROM public_Store WHERE LocNote LIKE '%" & SText & "%' ORDER BY StarName ASC, LocName ASC"
        End If
        ' Bounds are 0..Rows by 0..4. Columns 1 to 4 hold ID, LocName, LocNote and StarName,
        ' sorted by StarName and then LocName.
        ReDim Query_LocationNotes(Rows, 4)

        Using SQLConnect2 As New SQLiteConnection(DB_File)
            SQLConnect2.Open()
            Using SQLcommand As New SQLiteCommand(SQLQuery, SQLConnect2)
                Using SQLreader = SQLcommand.ExecuteReader

                    For i = 0 To Rows - 1
                        SQLreader.Read()
                        For j = 0 To 3
                            Query_LocationNotes.SetValue(SQLreader.GetValue(j), i + 1, j + 1)
                        Next
                    Next
                End Using
            End Using
        End Using

        QueryReady = True

    End Function 'Query notes for Locations
    ''' <summary>
    ''' Opens the Explorations database under Player.Folder rather than AppPath. The current-star
    ''' exception compares SystemName with Current.StarName, and results sort by ExplorationName.
    ''' </summary>
    Public Function Query_ExplorationNotes(ExplorationName As String, SearchText As String)

        Dim DB_File = "Data Source=" & Player.Folder & "\DB\VELRELIN_Explorations.db;"
        Dim Rows As Integer
        Dim i, j As Long
        Dim SQLQuery As String

        QueryReady = False

        Dim EName = ExplorationName
        Dim CName = Current.StarName
        Dim SText = SearchText

        If EName.Contains("'") Then EName = Replace(EName, "'", "''")
        If CName.Contains("'") Then CName = Replace(CName, "'", "''")
        If SText.Contains("'") Then SText = Replace(SText, "'", "''")

        Using SQLConnect As New SQLiteConnection(DB_File)
            SQLConnect.Open()

            'Query total row #
            If ExplorationName = "" And SearchText = "" Then
                SQLQuery = "SELECT COUNT(*) FROM public_Explorations WHERE Notes IS NOT NULL AND Notes <> '#EMPTY' AND (Notes <> '' OR SystemName = '" & CName & "')"
            ElseIf ExplorationName <> "" Then
                ' A name search matches ExplorationName, while the current-star exception above
                ' matches SystemName.
                SQLQuery = "SELECT COUNT(*) FROM public_Explorations WHERE ExplorationName LIKE '%" & EName & "%'"
            Else
                SQLQuery = "SELECT COUNT(*) FROM public_Explorations WHERE Notes LIKE '%" & SText & "%'"
            End If
            Using SQLcommand As New SQLiteCommand(SQLQuery, SQLConnect)
                Rows = CInt(SQLcommand.ExecuteScalar)
            End Using
        End Using

        If ExplorationName = "" And SearchText = "" Then
            SQLQuery = "SELECT VisitDate, ExplorationName, Notes, SystemName, VisitTime FROM public_Explorations WHERE Notes IS NOT NULL AND Notes <> '#EMPTY' AND (Notes <> '' OR SystemName = '" & CName & "') ORDER BY ExplorationName ASC"
        ElseIf ExplorationName <> "" Then
            SQLQuery = "SELECT VisitDate, ExplorationName, Notes, SystemName, VisitTime FROM public_Explorations WHERE ExplorationName LIKE '%" & EName & "%' ORDER BY ExplorationName ASC"
        Else
            SQLQuery = "SELECT VisitDate, ExplorationName, Notes, SystemName, VisitTime FROM public_Explorations WHERE Notes LIKE '%" & SText & "%' ORDER BY ExplorationName ASC"
        End If
        ' Bounds are 0..Rows by 0..5. Columns 1 to 5 hold VisitDate, ExplorationName, Notes,
        ' SystemName and VisitTime.
        ReDim Query_ExplorationNotes(Rows, 5)

        Using SQLConnect2 As New SQLiteConnection(DB_File)
            SQLConnect2.Open()
            Using SQLcommand As New SQLiteCommand(SQLQuery, SQLConnect2)
                Using SQLreader = SQLcommand.ExecuteReader

                    For i = 0 To Rows - 1
                        SQLreader.Read()
                        For j = 0 To 4
                            Query_ExplorationNotes.SetValue(SQLreader.GetValue(j), i + 1, j + 1)
                        Next
                    Next
                End Using
            End Using
        End Using

        QueryReady = True

    End Function 'Query notes for explorations

#End Region

#Region "DB Existence"

    ''' <summary>
    ''' Returns True when public_Markets has at least one row whose MarketName and StarName both
    ''' match the given values.
    ''' </summary>
    Public Function IsInDB_Market(ProcID As Integer, StarName As String, MarketName As String) As Boolean

        Dim CountLoc(8) As Integer
        Dim DB_File As String = "Data Source=" & AppPath & "\DB\VELRELIN_RMarkets.db;"
        Dim SQLQuery As String
        Dim FleetName(8), LocSystem(8) As String
        ' Each array has nine slots, 0 to 8, and only slot ProcID is used. A ProcID outside 0..8
        ' throws IndexOutOfRangeException here.
        FleetName(ProcID) = MarketName
        LocSystem(ProcID) = StarName

        If FleetName(ProcID).Contains("'") Then FleetName(ProcID) = Replace(FleetName(ProcID), "'", "''")
        If LocSystem(ProcID).Contains("'") Then LocSystem(ProcID) = Replace(LocSystem(ProcID), "'", "''")

        ' Without % wildcards, LIKE compares the whole value, ignoring ASCII letter case. Both the
        ' market name and the star name must match.
        SQLQuery = "SELECT COUNT(*) FROM public_Markets WHERE MarketName LIKE '" & FleetName(ProcID) & "' AND StarName LIKE '" & LocSystem(ProcID) & "'"
        ' Runs on the module-level SQLConnect, which this function neither opens nor closes, so
        ' that connection must already be open.
        Using SQLcommand As New SQLiteCommand(SQLQuery, SQLConnect)
            Dim Result(8) As Object
            Result(ProcID) = SQLcommand.ExecuteScalar()
            ' Any count above zero gives True, so duplicate rows for the same market still return
            ' True.
            CountLoc(ProcID) = CInt(Result(ProcID))
        End Using

        If CountLoc(ProcID) = 0 Then
            Return False
        Else
            Return True
        End If

    End Function 'Verify if a base is listed in the DB

#End Region

End Module
