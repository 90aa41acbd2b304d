' Moves the program's data between SQLite database files and its shared arrays. SQLite_IMP_Import
' reads a whole public_ table into a zero-based scratch array, then copies it into a one-based
' shared array and count chosen by table name. SQLite_IMP_Import_Count puts a table's row or
' column count into the shared DataCount, which several transfer routines use to offset their
' progress labels. Each SQLite_Transfer_ routine opens a connection, starts a transaction with
' begin, runs one parameterized INSERT or UPDATE per row, and commits with end. Each transfer loop
' stops after the current row once the shared Transfer_Halted flag is True.
Imports Trade_Computer_Extension.MD_VELRELIN_Vars
Imports System.Data.SQLite

Module MD_Transfer
    'IMPORT SQLITE Version.
    Public Sub SQLite_IMP_Import(DBFullName As String, TableName As String)
        ' The three reads below each open their own connection from this string: one for the
        ' column count, one for the row count and one for the data.
        Dim SQLCon As String = "server=(local);Data Source=" & DBFullName & ";"
        ' Both counts start at 0, so a failed column read leaves AzColumns at 0 and every later
        ' column loop runs zero times instead of throwing.
        Dim AzDatabase As Integer = 0
        Dim AzColumns As Integer = 0

        ' Any exception in this routine ends in the Catch at the end, which stops the transfer as
        ' a halt does, so the partial or earlier arrays never reach the live databases.
        Try
            'SQLite Version
            Dim Z, X As Long
            ' Declared without a type, so it is an Object that ReDim turns into a two-dimensional
            ' array able to hold any cell value the reader returns, DBNull included.
            Dim Ar_Database
            Dim SQLQry As String

            'Read Fields and Count AzColumns
            Using SQLCr As New SQLiteConnection(SQLCon)
                SQLCr.Open()
                ' LIMIT 0 returns no rows but still gives the reader the table's column list.
                ' Doubling any ] keeps the name inside the bracket quoting, so a TableName of a]b
                ' becomes [public_a]]b].
                SQLQry = "SELECT * FROM [public_" & Replace(TableName, "]", "]]") & "] LIMIT 0"
                Using SQLCm As New SQLiteCommand(SQLQry, SQLCr)
                    Using SQLdr As SQLiteDataReader = SQLCm.ExecuteReader
                        ' With LIMIT 0 this Read finds no row and returns False, but FieldCount
                        ' still reports the number of columns. If FieldCount throws, the empty
                        ' Catch leaves AzColumns at 0.
                        SQLdr.Read()
                        Try
                            Application.DoEvents()
                            AzColumns = SQLdr.FieldCount
                        Catch ex As Exception
                        End Try
                    End Using
                End Using

                SQLCr.Close()
                SQLCr.Dispose()
            End Using
            'Read Fields -ends

            'Read Records and Count AzDatabase
            Using SQLCr As New SQLiteConnection(SQLCon)
                SQLCr.Open()
                ' COUNT(*) returns a single value that Convert.ToInt32 narrows; a table of 250
                ' rows gives AzDatabase = 250, which sizes both the scratch array and the copy
                ' loops. A count too large for Int32 throws and ends in the outer Catch.
                SQLQry = "SELECT COUNT(*) FROM [public_" & Replace(TableName, "]", "]]") & "]"
                Using SQLCm As New SQLiteCommand(SQLQry, SQLCr)
                    AzDatabase = Convert.ToInt32(SQLCm.ExecuteScalar())
                End Using
            End Using

            'Read all records into database array
            If TableName <> "History_Commodity" And TableName <> "CartoStars" And TableName <> "CartoBodies" And TableName <> "Factions" And TableName <> "FactionsHistory" And TableName <> "Explorations" And TableName <> "Routes" Then
                ' Every table except the seven excluded above is read in ID order, so row Z of
                ' Ar_Database holds the row with the Z-th smallest ID.
                SQLQry = "SELECT * FROM [public_" & Replace(TableName, "]", "]]") & "] ORDER BY ID"
            Else
                ' History_Commodity, CartoStars, CartoBodies, Factions, FactionsHistory,
                ' Explorations and Routes are read with no ORDER BY, so their rows arrive in
                ' whatever order SQLite returns.
                SQLQry = "SELECT * FROM [public_" & Replace(TableName, "]", "]]") & "]"
            End If
            ' Zero-based in both dimensions: with AzDatabase = 3 and AzColumns = 5 the bounds are
            ' (0 To 2, 0 To 4). For an empty table the first upper bound is -1, giving an empty
            ' array and a row loop that never runs.
            ReDim Ar_Database(AzDatabase - 1, AzColumns - 1)
            Using SQLCr As New SQLiteConnection(SQLCon)
                SQLCr.Open()
                Using SQLCm As New SQLiteCommand(SQLQry, SQLCr)
                    Using SQLdr As SQLiteDataReader = SQLCm.ExecuteReader

                        'Read and Insert Records
                        For Z = 0 To AzDatabase - 1
                            ' Called once per row, this lets the window process pending messages
                            ' so it keeps repainting while long tables are read.
                            Application.DoEvents()

                            ' Only Stars and Log get per-column type handling; every other table
                            ' takes the plain GetValue branch further down.
                            If TableName = "Stars" Then
                                If SQLdr.HasRows Then
                                    SQLdr.Read()
                                    For X = 0 To AzColumns - 1
                                        ' Zero-based columns 2 to 4 are read as Double when the
                                        ' stored value converts; otherwise GetDouble throws, and
                                        ' the raw value, DBNull or text included, is stored
                                        ' instead.
                                        If X >= 2 And X <= 4 Then
                                            Try
                                                Ar_Database(Z, X) = SQLdr.GetDouble(X)
                                            Catch ex As Exception
                                                Ar_Database(Z, X) = SQLdr.GetValue(X)
                                            End Try
                                        Else
                                            Ar_Database(Z, X) = SQLdr.GetValue(X)
                                        End If
                                    Next X
                                End If
                            ElseIf TableName = "Log" Then
                                If SQLdr.HasRows Then
                                    SQLdr.Read()
                                    For X = 0 To AzColumns - 1
                                        ' Only zero-based column 5 of Log gets the Double-first
                                        ' read, with the same GetValue fallback as the Stars
                                        ' columns.
                                        If X = 5 Then
                                            Try
                                                Ar_Database(Z, X) = SQLdr.GetDouble(X)
                                            Catch ex As Exception
                                                Ar_Database(Z, X) = SQLdr.GetValue(X)
                                            End Try
                                        Else
                                            Ar_Database(Z, X) = SQLdr.GetValue(X)
                                        End If
                                    Next X
                                End If
                            Else
                                ' This branch reads without checking HasRows. If the reader runs
                                ' out of rows before AzDatabase is reached, GetValue throws and
                                ' the outer Catch sets Transfer_Halted.
                                SQLdr.Read()
                                For X = 0 To AzColumns - 1
                                    Ar_Database(Z, X) = SQLdr.GetValue(X)
                                Next X
                            End If
                        Next Z
                    End Using
                End Using
            End Using
            Application.DoEvents()

            ' Each branch below copies cell (Z, X) of the scratch array to (Z + 1, X + 1) of a
            ' shared array, so row 0 and column 0 of the target stay empty. Example: reader column
            ' 0 of the first star lands in Ar_IMPStars(1, 1), and its column 4 in Ar_IMPStars(1,
            ' 5).
            If TableName = "Stars" Then
                AzIMPStars = AzDatabase
                ReDim Ar_IMPStars(AzIMPStars, AzColumns)

                ' The shared array is resized before this check, so an empty Stars table leaves
                ' AzIMPStars at 0 and Ar_IMPStars holding only the unused row 0, clearing earlier
                ' contents.
                If AzIMPStars = 0 Then Exit Sub
                For Z = 0 To AzDatabase - 1
                    For X = 0 To AzColumns - 1
                        Application.DoEvents()
                        Ar_IMPStars(Z + 1, X + 1) = Ar_Database(Z, X)
                    Next X
                    ' On a halt, rows after the one just copied stay Nothing although AzIMPStars
                    ' still holds the full count read from the table.
                    If Transfer_Halted = True Then Exit For
                Next

            ElseIf TableName = "Duplicates" Then
                AzIMPDuplicates = AzDatabase
                ReDim Ar_IMPDuplicates(AzIMPDuplicates, AzColumns)

                ' As with Stars, the count and the array are reset before the empty check, so an
                ' empty Duplicates table clears anything an earlier import left.
                If AzIMPDuplicates = 0 Then Exit Sub
                For Z = 0 To AzDatabase - 1
                    For X = 0 To AzColumns - 1
                        Application.DoEvents()
                        Ar_IMPDuplicates(Z + 1, X + 1) = Ar_Database(Z, X)
                    Next X
                    If Transfer_Halted = True Then Exit For
                Next

            ElseIf TableName = "CartoStars" Then
                ' AzIMPCartoStars is also read by SQLite_Transfer_DBCartoBodies, which adds it to
                ' its own row number on the shared cartography label.
                AzIMPCartoStars = AzDatabase
                ReDim Ar_IMPCartoStars(AzIMPCartoStars, AzColumns)

                If AzIMPCartoStars = 0 Then Exit Sub
                For Z = 0 To AzDatabase - 1
                    For X = 0 To AzColumns - 1
                        Application.DoEvents()
                        Ar_IMPCartoStars(Z + 1, X + 1) = Ar_Database(Z, X)
                    Next X
                    If Transfer_Halted = True Then Exit For
                Next

            ElseIf TableName = "CartoBodies" Then
                AzIMPCartoBodies = AzDatabase
                ReDim Ar_IMPCartoBodies(AzIMPCartoBodies, AzColumns)

                If AzIMPCartoBodies = 0 Then Exit Sub
                For Z = 0 To AzDatabase - 1
                    For X = 0 To AzColumns - 1
                        Application.DoEvents()
                        Ar_IMPCartoBodies(Z + 1, X + 1) = Ar_Database(Z, X)
                    Next X
                    If Transfer_Halted = True Then Exit For
                Next

            ElseIf TableName = "Explorations" Then
                ' Explorations returns before the ReDim and keeps no count variable, so an empty
                ' table leaves Ar_Exploration exactly as an earlier import left it. This loop has
                ' no halt test.
                If AzDatabase = 0 Then Exit Sub
                ReDim Ar_Exploration(AzDatabase, AzColumns)
                For Z = 0 To AzDatabase - 1
                    For X = 0 To AzColumns - 1
                        Application.DoEvents()
                        Ar_Exploration(Z + 1, X + 1) = Ar_Database(Z, X)
                    Next X
                Next

            ElseIf TableName = "Markets" Then
                ' The count is set before the empty check but the ReDim comes after it, so an
                ' empty Markets table sets AzIMPMarkets to 0 while Ar_IMPMarkets keeps its earlier
                ' contents.
                AzIMPMarkets = AzDatabase
                If AzIMPMarkets = 0 Then Exit Sub
                ReDim Ar_IMPMarkets(AzDatabase, AzColumns)
                For Z = 0 To AzDatabase - 1
                    For X = 0 To AzColumns - 1
                        Application.DoEvents()
                        Ar_IMPMarkets(Z + 1, X + 1) = Ar_Database(Z, X)
                    Next X
                Next

            ElseIf TableName = "Markets_UR" Then
                AzIMPMarketsUR = AzDatabase
                If AzIMPMarketsUR = 0 Then Exit Sub
                ' The column bound is fixed at 15 while the copy runs over AzColumns, so a source
                ' with more than 15 columns raises an out-of-range exception that ends in the
                ' outer Catch.
                ReDim Ar_IMPMarketsUR(AzDatabase, 15)
                For Z = 0 To AzDatabase - 1
                    For X = 0 To AzColumns - 1
                        Application.DoEvents()
                        Ar_IMPMarketsUR(Z + 1, X + 1) = Ar_Database(Z, X)
                    Next X
                    If Transfer_Halted = True Then Exit For
                Next

            ElseIf TableName = "Store" Then
                AzIMPStore = AzDatabase
                If AzDatabase = 0 Then Exit Sub
                ReDim Ar_IMPStore(AzDatabase, AzColumns)
                For Z = 0 To AzDatabase - 1
                    For X = 0 To AzColumns - 1
                        Application.DoEvents()
                        ' Any failure copying a single cell stores 0 in that cell, and the copy
                        ' carries on with the next column.
                        Try
                            Ar_IMPStore(Z + 1, X + 1) = Ar_Database(Z, X)
                        Catch ex As Exception
                            Ar_IMPStore(Z + 1, X + 1) = 0
                        End Try
                    Next X
                    If Transfer_Halted = True Then Exit For
                Next

            ElseIf TableName = "OutfitTypes" Then
                AzIMPOutfitTypes = AzDatabase
                If AzDatabase = 0 Then Exit Sub
                ' Only the first eight reader columns are copied, to positions 1 to 8, whatever
                ' AzColumns is; a source with fewer than eight columns throws and ends in the
                ' outer Catch.
                ReDim Ar_IMPOutfitTypes(AzDatabase, 8)
                For Z = 0 To AzDatabase - 1
                    Application.DoEvents()
                    For X = 0 To 7
                        Ar_IMPOutfitTypes(Z + 1, X + 1) = Ar_Database(Z, X)
                    Next
                    If Transfer_Halted = True Then Exit For
                Next

            ElseIf TableName = "Personal" Then
                ' Here the empty check comes before the count, so an empty Personal table leaves
                ' both AzIMPPersonal and Ar_IMPPersonal at their earlier values. The column bound
                ' is fixed at 26.
                If AzDatabase = 0 Then Exit Sub
                AzIMPPersonal = AzDatabase
                ReDim Ar_IMPPersonal(AzDatabase, 26)
                For Z = 0 To AzDatabase - 1
                    Application.DoEvents()
                    For X = 0 To AzColumns - 1
                        Ar_IMPPersonal(Z + 1, X + 1) = Ar_Database(Z, X)
                    Next X
                Next

            ElseIf TableName = "MarketPrices" Then
                AzIMPPrices = AzDatabase
                If AzIMPPrices = 0 Then Exit Sub
                ' Six reader columns go to positions 1 to 6 of a six-wide array; any extra source
                ' columns are dropped.
                ReDim Ar_IMPPrices(AzDatabase, 6)
                For Z = 0 To AzDatabase - 1
                    For X = 0 To 5
                        Application.DoEvents()
                        Ar_IMPPrices(Z + 1, X + 1) = Ar_Database(Z, X)
                    Next
                    If Transfer_Halted = True Then Exit For
                Next

            ElseIf TableName = "Goods" Then
                AzIMPGoods = AzDatabase
                If AzIMPGoods = 0 Then Exit Sub
                ' Four reader columns go to positions 1 to 4; any extra source columns are
                ' dropped. This loop has no halt test.
                ReDim Ar_IMPGoods(AzDatabase, 4)
                For Z = 0 To AzDatabase - 1
                    For X = 0 To 3
                        Application.DoEvents()
                        Ar_IMPGoods(Z + 1, X + 1) = Ar_Database(Z, X)
                    Next
                Next

            ElseIf TableName = "Rares" Then
                AzIMPRares = AzDatabase
                If AzDatabase = 0 Then Exit Sub
                ReDim Ar_IMPRares(AzDatabase, 4)
                ' If the source has only three columns, reading Ar_Database(Z, 3) throws on the
                ' first row, and the Catch copies three columns per row instead. Example: a
                ' 3-column table fills positions 1 to 3 of each row and leaves position 4 Nothing;
                ' the cells written before the throw are simply written again.
                Try
                    For Z = 0 To AzDatabase - 1
                        Application.DoEvents()
                        For X = 0 To 3
                            Ar_IMPRares(Z + 1, X + 1) = Ar_Database(Z, X)
                        Next
                    Next
                Catch ex As Exception
                    For Z = 0 To AzDatabase - 1
                        Application.DoEvents()
                        For X = 0 To 2
                            Ar_IMPRares(Z + 1, X + 1) = Ar_Database(Z, X)
                        Next
                    Next
                End Try

            ElseIf TableName = "LOC_Goods" Then
                ' LOC_Goods and LOC_Rares both store their row count in AzIMPLANG, so it holds the
                ' count of whichever of the two was imported last.
                AzIMPLANG = AzDatabase
                If AzDatabase = 0 Then Exit Sub
                ReDim Ar_IMPLANG_Goods(AzDatabase, 6)
                For Z = 0 To AzDatabase - 1
                    Application.DoEvents()
                    For X = 0 To 5
                        Ar_IMPLANG_Goods(Z + 1, X + 1) = Ar_Database(Z, X)
                    Next X
                Next

            ElseIf TableName = "LOC_Rares" Then
                AzIMPLANG = AzDatabase
                If AzDatabase = 0 Then Exit Sub
                ReDim Ar_IMPLANG_Rares(AzDatabase, 6)
                For Z = 0 To AzDatabase - 1
                    Application.DoEvents()
                    For X = 0 To 5
                        Ar_IMPLANG_Rares(Z + 1, X + 1) = Ar_Database(Z, X)
                    Next X
                Next

            ElseIf TableName = "Factions" Then
                AzIMPFactions = AzDatabase
                ' Factions has no empty check, so an empty table leaves AzIMPFactions at 0 and
                ' Ar_IMPFactions with only row 0. Ten columns are copied regardless of AzColumns.
                ReDim Ar_IMPFactions(AzDatabase, 10)
                For Z = 0 To AzDatabase - 1
                    Application.DoEvents()
                    For X = 0 To 9
                        Ar_IMPFactions(Z + 1, X + 1) = Ar_Database(Z, X)
                    Next
                    If Transfer_Halted = True Then Exit For
                Next

            ElseIf TableName = "FactionsHistory" Then
                AzIMPFactionsHistory = AzDatabase
                ' Five columns go to positions 1 to 5; as with Factions, an empty table still
                ' resets the array and the count.
                ReDim Ar_IMPFactionsHistory(AzDatabase, 5)
                For Z = 0 To AzDatabase - 1
                    Application.DoEvents()
                    For X = 0 To 4
                        Ar_IMPFactionsHistory(Z + 1, X + 1) = Ar_Database(Z, X)
                    Next
                    If Transfer_Halted = True Then Exit For
                Next

            ElseIf TableName = "Log" Then
                AzIMPLogbook = AzDatabase
                If AzDatabase = 0 Then Exit Sub
                ReDim Ar_IMPLogbook(AzDatabase, AzColumns)
                For Z = 0 To AzDatabase - 1
                    For X = 0 To AzColumns - 1
                        Application.DoEvents()
                        Ar_IMPLogbook(Z + 1, X + 1) = Ar_Database(Z, X)
                    Next X
                    ' Only for an 11-column Log are DBNull values in positions 9 and 11 (reader
                    ' columns 8 and 10) turned into empty strings; logs of other widths keep their
                    ' DBNull values.
                    If AzColumns = 11 Then
                        If IsDBNull(Ar_IMPLogbook(Z + 1, 9)) Then
                            Ar_IMPLogbook(Z + 1, 9) = ""
                        End If
                        If IsDBNull(Ar_IMPLogbook(Z + 1, 11)) Then
                            Ar_IMPLogbook(Z + 1, 11) = ""
                        End If
                    End If
                    If Transfer_Halted = True Then Exit For
                Next

            ElseIf TableName = "Routes" Then
                If AzDatabase = 0 Then Exit Sub
                ' The row width follows the upper bound of the shared RouteData array rather than
                ' AzColumns, and an empty table returns before the ReDim, leaving Ar_Routes
                ' unchanged. No count variable is set.
                ReDim Ar_Routes(AzDatabase, UBound(RouteData))
                For Z = 0 To AzDatabase - 1
                    For X = 0 To AzColumns - 1
                        Application.DoEvents()
                        Ar_Routes(Z + 1, X + 1) = Ar_Database(Z, X)
                        ' A two-column source gets empty strings in positions 3 to 8, so each row
                        ' has the wider layout. Because this sits inside the column loop, it runs
                        ' once per column with the same result.
                        If AzColumns = 2 Then
                            Ar_Routes(Z + 1, 3) = ""
                            Ar_Routes(Z + 1, 4) = ""
                            Ar_Routes(Z + 1, 5) = ""
                            Ar_Routes(Z + 1, 6) = ""
                            Ar_Routes(Z + 1, 7) = ""
                            Ar_Routes(Z + 1, 8) = ""
                        End If
                    Next X
                Next

            ElseIf TableName = "Economy" Then
                AzIMPEconomy = AzDatabase
                If AzIMPEconomy = 0 Then Exit Sub
                ' Economy is the one table kept zero-based by row: bounds are (0 To AzDatabase -
                ' 1, 0 To 2). Example: three rows fill rows 0 to 2 in columns 1 and 2, and column
                ' 0 stays empty.
                ReDim Ar_IMPEconomy(AzDatabase - 1, 2)
                For Z = 0 To AzDatabase - 1
                    For X = 0 To 1
                        Ar_IMPEconomy(Z, X + 1) = Ar_Database(Z, X)
                    Next
                Next

            ElseIf TableName = "Cargo" Then
                AzCargo = AzDatabase
                ' Seven columns go to positions 1 to 7. There is no empty check, so an empty Cargo
                ' table resets Ar_Cargo to row 0 and AzCargo to 0.
                ReDim Ar_Cargo(AzDatabase, 7)
                For Z = 0 To AzDatabase - 1
                    For X = 0 To 6
                        Ar_Cargo(Z + 1, X + 1) = Ar_Database(Z, X)
                    Next
                Next

            ElseIf TableName = "Bookmarks" Then
                AzIMPBookmarks = AzDatabase
                ' Bookmarks copies every column and has no empty check and no halt test inside the
                ' loop.
                ReDim Ar_IMPBookmarks(AzDatabase, AzColumns)
                For Z = 0 To AzDatabase - 1
                    For X = 0 To AzColumns - 1
                        Ar_IMPBookmarks(Z + 1, X + 1) = Ar_Database(Z, X)
                    Next
                Next
            End If

        Catch ex As Exception
            ' No message is shown here. Any shared array already resized above keeps whatever rows
            ' were copied before the exception.
            Transfer_Halted = True
        End Try
    End Sub

    'IMPORT SQLITE Version.
    Public Sub SQLite_IMP_Import_Count(DBFullName As String, TableName As String, countColumns As Boolean)
        ' Counts either the columns or the rows of one public_ table and leaves the answer in the
        ' shared DataCount; nothing is returned. The Logbook, Missions and history transfer
        ' routines subtract their batch sizes from DataCount to place their progress labels.
        Dim SQLCon As String = "Data Source=" & DBFullName & ";"
        Dim AzDatabase As Integer = 0
        Dim AzColumns As Integer = 0
        ' Reset first, so if a query fails DataCount stays 0 and the message box below is the only
        ' sign of the error.
        DataCount = 0

        Try
            Dim SQLQry As String
            ' True counts columns with the same LIMIT 0 query that SQLite_IMP_Import uses; False
            ' runs COUNT(*). Each call makes only one of the two counts.
            If countColumns = True Then
                'SQLite Version
                'Read Fields and Count AzColumns
                Using SQLCr As New SQLiteConnection(SQLCon)
                    SQLCr.Open()
                    SQLQry = "SELECT * FROM [public_" & Replace(TableName, "]", "]]") & "] LIMIT 0"
                    Using SQLCm As New SQLiteCommand(SQLQry, SQLCr)
                        Using SQLdr As SQLiteDataReader = SQLCm.ExecuteReader
                            SQLdr.Read()
                            Try
                                Application.DoEvents()
                                AzColumns = SQLdr.FieldCount
                            Catch ex As Exception
                            End Try
                        End Using
                    End Using

                    SQLCr.Close()
                    SQLCr.Dispose()
                End Using
                ' If FieldCount failed, the inner Catch has already swallowed the exception, so
                ' this stores 0 and no message appears.
                DataCount = AzColumns
            Else

                'SQLite Version
                'Read Records and Count AzDatabase
                Using SQLCr As New SQLiteConnection(SQLCon)
                    SQLCr.Open()
                    SQLQry = "SELECT COUNT(*) FROM [public_" & Replace(TableName, "]", "]]") & "]"
                    Using SQLCm As New SQLiteCommand(SQLQry, SQLCr)
                        AzDatabase = Convert.ToInt32(SQLCm.ExecuteScalar())
                    End Using
                End Using
                DataCount = AzDatabase
            End If
        Catch ex As Exception
            ' Unlike SQLite_IMP_Import, a failure here shows a message and does not touch
            ' Transfer_Halted.
            MessageBox.Show("Error while counting records on table " & TableName & ": " & ex.Message, "Counting Records")
        End Try
    End Sub

    'TRANSFER SQLITE. 
    Public Sub SQLite_Transfer_DBStars(DBFullName As String, Ar_Changes As Object)
        'Open Transfer DB
        Dim SQLCr As SQLiteConnection
        Dim SQLCm As SQLiteCommand
        Dim SQLQry As String
        SQLCr = New SQLiteConnection
        SQLCr.ConnectionString = "Data Source=" & DBFullName & ";"
        ' Writes star rows from Ar_Changes back to public_Stars, choosing UPDATE or INSERT for
        ' each row by comparing its ID with AzDBStars. Every statement runs on this one
        ' connection.
        SQLCr.Open()
        ' begin opens one transaction for the whole loop, and the end command below commits it,
        ' since SQLite treats END as COMMIT. A halt still reaches end, so rows written before it
        ' are kept. This routine has no handler, so an exception propagates to the caller before
        ' end runs.
        SQLCm = New SQLiteCommand("begin", SQLCr)
        SQLCm.ExecuteNonQuery()

        'Start Transfer.
        SQLCm.CommandText = ""
        ' Ar_Changes is read one-based: rows 1 to its first upper bound, columns 1 to its second.
        ' Row 0 is never read.
        For iCount = 1 To UBound(Ar_Changes)
            ' Rows whose ID cell is Nothing write nothing, but the label below still advances past
            ' them.
            If Not IsNothing(Ar_Changes(iCount, 1)) Then
                ' IDs up to AzDBStars count as existing rows. Example: with AzDBStars = 1000, ID
                ' 998 is updated and ID 1001 is inserted.
                If Ar_Changes(iCount, 1) <= AzDBStars Then
                    'Data already exist, update data in database.
                    For iCallDatabase = 1 To UBound(Ar_Changes, 2)
                        ' The row is copied into the shared StarData buffer, which must be at
                        ' least as wide as Ar_Changes; any StarData slot beyond that width keeps
                        ' the value from the previous row.
                        StarData(iCallDatabase) = Ar_Changes(iCount, iCallDatabase)
                    Next

                    'Check imported data for empty fields and replace empty fields.
                    If IsDBNull(StarData(6)) Then StarData(6) = 0
                    If IsDBNull(StarData(7)) Then StarData(7) = ""
                    If IsDBNull(StarData(8)) Then StarData(8) = 0
                    If IsDBNull(StarData(9)) Then StarData(9) = ""
                    If IsDBNull(StarData(10)) Then StarData(10) = ""
                    If IsDBNull(StarData(11)) Then StarData(11) = ""
                    If IsDBNull(StarData(12)) Then StarData(12) = ""
                    If IsDBNull(StarData(13)) Then StarData(13) = ""
                    If IsDBNull(StarData(14)) Then StarData(14) = ""
                    If IsDBNull(StarData(15)) Then StarData(15) = ""
                    If IsDBNull(StarData(16)) Then StarData(16) = 0
                    If IsDBNull(StarData(17)) Then StarData(17) = 0

                    ' Together with the DBNull checks above, this makes columns 6 to 17 always
                    ' bind a value: 0 for columns 6, 8, 16 and 17, and an empty string for the
                    ' rest. Columns 1 to 5 pass through unchanged, so ID, name and coordinates can
                    ' still be DBNull.
                    If IsNothing(StarData(6)) Then StarData(6) = 0
                    If IsNothing(StarData(7)) Then StarData(7) = ""
                    If IsNothing(StarData(8)) Then StarData(8) = 0
                    If IsNothing(StarData(9)) Then StarData(9) = ""
                    If IsNothing(StarData(10)) Then StarData(10) = ""
                    If IsNothing(StarData(11)) Then StarData(11) = ""
                    If IsNothing(StarData(12)) Then StarData(12) = ""
                    If IsNothing(StarData(13)) Then StarData(13) = ""
                    If IsNothing(StarData(14)) Then StarData(14) = ""
                    If IsNothing(StarData(15)) Then StarData(15) = ""
                    If IsNothing(StarData(16)) Then StarData(16) = 0
                    If IsNothing(StarData(17)) Then StarData(17) = 0

                    ' Sixteen columns are overwritten on the row whose ID matches StarData(1). If
                    ' no row has that ID, the UPDATE changes nothing and raises no error.
                    SQLQry = "UPDATE public_Stars SET `StarName`=@colName, `X`=@colX, `Y`=@colY, `Z`=@colZ, `State`=@colState, `Note`=@colNote, `Class`=@colClass, `Faction`=@colFaction, `FactionState`=@colFactionState, `Government`=@colGov, `Security`=@colSec, `Economy`=@colEco, `Allegiance`=@colAll, `Population`=@colPop, `LastUpdate`=@colLastUpdate, `PowerID`=@colPID WHERE ID=@colID"
                    ' A new command is built for every row, so parameters added for one row never
                    ' carry into the next.
                    SQLCm = New SQLiteCommand(SQLQry, SQLCr)

                    SQLCm.Parameters.AddWithValue("@colID", StarData(1))
                    SQLCm.Parameters.AddWithValue("@colName", StarData(2))
                    SQLCm.Parameters.AddWithValue("@colX", StarData(3))
                    SQLCm.Parameters.AddWithValue("@colY", StarData(4))
                    SQLCm.Parameters.AddWithValue("@colZ", StarData(5))
                    SQLCm.Parameters.AddWithValue("@colState", StarData(6))
                    SQLCm.Parameters.AddWithValue("@colNote", StarData(7))
                    SQLCm.Parameters.AddWithValue("@colClass", StarData(8))
                    SQLCm.Parameters.AddWithValue("@colFaction", StarData(9))
                    SQLCm.Parameters.AddWithValue("@colFactionState", StarData(10))
                    SQLCm.Parameters.AddWithValue("@colGov", StarData(11))
                    SQLCm.Parameters.AddWithValue("@colSec", StarData(12))
                    SQLCm.Parameters.AddWithValue("@colEco", StarData(13))
                    SQLCm.Parameters.AddWithValue("@colAll", StarData(14))
                    SQLCm.Parameters.AddWithValue("@colPop", StarData(15))
                    SQLCm.Parameters.AddWithValue("@colLastUpdate", StarData(16))
                    SQLCm.Parameters.AddWithValue("@colPID", StarData(17))
                    SQLCm.ExecuteNonQuery()
                Else
                    'Data is new. Import into database.
                    For iCallDatabase = 1 To UBound(Ar_Changes, 2)
                        StarData(iCallDatabase) = Ar_Changes(iCount, iCallDatabase)
                    Next

                    'Check imported data for empty fields and replace empty fields.
                    If IsDBNull(StarData(6)) Then StarData(6) = 0
                    If IsDBNull(StarData(7)) Then StarData(7) = ""
                    If IsDBNull(StarData(8)) Then StarData(8) = 0
                    If IsDBNull(StarData(9)) Then StarData(9) = ""
                    If IsDBNull(StarData(10)) Then StarData(10) = ""
                    If IsDBNull(StarData(11)) Then StarData(11) = ""
                    If IsDBNull(StarData(12)) Then StarData(12) = ""
                    If IsDBNull(StarData(13)) Then StarData(13) = ""
                    If IsDBNull(StarData(14)) Then StarData(14) = ""
                    If IsDBNull(StarData(15)) Then StarData(15) = ""
                    If IsDBNull(StarData(16)) Then StarData(16) = 0
                    If IsDBNull(StarData(17)) Then StarData(17) = 0

                    If IsNothing(StarData(6)) Then StarData(6) = 0
                    If IsNothing(StarData(7)) Then StarData(7) = ""
                    If IsNothing(StarData(8)) Then StarData(8) = 0
                    If IsNothing(StarData(9)) Then StarData(9) = ""
                    If IsNothing(StarData(10)) Then StarData(10) = ""
                    If IsNothing(StarData(11)) Then StarData(11) = ""
                    If IsNothing(StarData(12)) Then StarData(12) = ""
                    If IsNothing(StarData(13)) Then StarData(13) = ""
                    If IsNothing(StarData(14)) Then StarData(14) = ""
                    If IsNothing(StarData(15)) Then StarData(15) = ""
                    If IsNothing(StarData(16)) Then StarData(16) = 0
                    If IsNothing(StarData(17)) Then StarData(17) = 0

                    ' The ID is inserted explicitly, so the new row keeps the ID the array already
                    ' gave it.
                    SQLQry = "INSERT INTO public_Stars (ID, `StarName`,`X`,`Y`,`Z`,`State`,`Note`,`Class`,`Faction`,`FactionState`,`Government`,`Security`,`Economy`,`Allegiance`,`Population`,`LastUpdate`,`PowerID`) VALUES (@colID,@colName,@colX,@colY,@colZ,@colState,@colNote,@colClass,@colFaction,@colFactionState,@colGov,@colSec,@colEco,@colAll,@colPop,@colLastUpdate,@colPID)"
                    SQLCm = New SQLiteCommand(SQLQry, SQLCr)

                    SQLCm.Parameters.AddWithValue("@colID", StarData(1))
                    SQLCm.Parameters.AddWithValue("@colName", StarData(2))
                    SQLCm.Parameters.AddWithValue("@colX", StarData(3))
                    SQLCm.Parameters.AddWithValue("@colY", StarData(4))
                    SQLCm.Parameters.AddWithValue("@colZ", StarData(5))
                    SQLCm.Parameters.AddWithValue("@colState", StarData(6))
                    SQLCm.Parameters.AddWithValue("@colNote", StarData(7))
                    SQLCm.Parameters.AddWithValue("@colClass", StarData(8))
                    SQLCm.Parameters.AddWithValue("@colFaction", StarData(9))
                    SQLCm.Parameters.AddWithValue("@colFactionState", StarData(10))
                    SQLCm.Parameters.AddWithValue("@colGov", StarData(11))
                    SQLCm.Parameters.AddWithValue("@colSec", StarData(12))
                    SQLCm.Parameters.AddWithValue("@colEco", StarData(13))
                    SQLCm.Parameters.AddWithValue("@colAll", StarData(14))
                    SQLCm.Parameters.AddWithValue("@colPop", StarData(15))
                    SQLCm.Parameters.AddWithValue("@colLastUpdate", StarData(16))
                    SQLCm.Parameters.AddWithValue("@colPID", StarData(17))
                    SQLCm.ExecuteNonQuery()
                End If
            End If

            ' The label shows the row number reached, not the number written. The format groups
            ' thousands, so 12345 shows as 12,345 with the current culture's separator, and 0
            ' still shows as 0.
            VELRELIN_Launcher_UI.ENT_Stars.Text = Format(iCount, "###,###,###,##0")
            Application.DoEvents()
            ' A halt stops after the current row; the end command below still runs and commits.
            If Transfer_Halted = True Then Exit For
        Next

        'End Transfer
        SQLCm = New SQLiteCommand("end", SQLCr)
        SQLCm.ExecuteNonQuery()
        SQLCm.Dispose()
        SQLCr.Close()
        SQLCr.Dispose()
    End Sub
    'TRANSFER SQLITE. 
    Public Sub SQLite_Transfer_DBStars_Duplicates(DBFullName As String, Ar_Changes As Object)
        'Open Transfer DB
        Dim SQLCr As SQLiteConnection
        Dim SQLCm As SQLiteCommand
        Dim SQLQry As String
        SQLCr = New SQLiteConnection
        SQLCr.ConnectionString = "Data Source=" & DBFullName & ";"
        ' Sets StarID in public_Duplicates for each imported duplicate. It loops over the shared
        ' Ar_IMPDuplicates but reads the values written from Ar_Changes, so Ar_Changes needs at
        ' least as many rows.
        SQLCr.Open()
        SQLCm = New SQLiteCommand("begin", SQLCr)
        SQLCm.ExecuteNonQuery()

        'Start Transfer.
        SQLCm.CommandText = ""
        For iCount = 1 To UBound(Ar_IMPDuplicates)
            ' The Nothing test is on column 2 of Ar_IMPDuplicates, while the ID and StarID written
            ' come from columns 1 and 2 of the same row of Ar_Changes.
            If Not IsNothing(Ar_IMPDuplicates(iCount, 2)) Then
                For iCallDatabase = 1 To UBound(Ar_Changes, 2)
                    StarData(iCallDatabase) = Ar_Changes(iCount, iCallDatabase)
                Next

                ' Only StarID changes; ID selects the row. This loop updates no progress label.
                SQLQry = "UPDATE public_Duplicates SET `StarID`=@colStarID WHERE ID=@colID"
                SQLCm = New SQLiteCommand(SQLQry, SQLCr)

                SQLCm.Parameters.AddWithValue("@colID", StarData(1))
                SQLCm.Parameters.AddWithValue("@colStarID", StarData(2))
                SQLCm.ExecuteNonQuery()
            End If
            If Transfer_Halted = True Then Exit For
        Next

        'End Transfer
        SQLCm = New SQLiteCommand("end", SQLCr)
        SQLCm.ExecuteNonQuery()
        SQLCm.Dispose()
        SQLCr.Close()
        SQLCr.Dispose()
    End Sub

    'TRANSFER SQLITE. CARTO STARS
    Public Sub SQLite_Transfer_DBCartoStars(DBFullName As String, Ar_Database As Object, AzDatabase As Integer)
        'Open Transfer DB
        Dim SQLCr As SQLiteConnection
        Dim SQLCm As SQLiteCommand
        Dim SQLQry As String
        SQLCr = New SQLiteConnection
        SQLCr.ConnectionString = "Data Source=" & DBFullName & ";"
        ' Inserts rows 1 to AzDatabase of Ar_Database into public_CartoStars in one transaction.
        ' The caller passes the row count, so rows past it are ignored even if the array is
        ' larger.
        SQLCr.Open()
        SQLCm = New SQLiteCommand("begin", SQLCr)
        SQLCm.ExecuteNonQuery()

        'Start Transfer.
        SQLCm.CommandText = ""
        For iCount = 1 To AzDatabase
            For iCallDatabase = 1 To UBound(Ar_Database, 2)
                ' The width comes from the array's second upper bound, so CartoStarData must be at
                ' least that wide.
                CartoStarData(iCallDatabase) = Ar_Database(iCount, iCallDatabase)
            Next
            ' CartoStarData_Check is called after the row is copied and before any parameter is
            ' bound, so it works on the current row in the shared buffer.
            CartoStarData_Check()

            ' No ID column is supplied, so the database decides each row's ID; the 24 values map
            ' to CartoStarData(1) to CartoStarData(24) in order.
            SQLQry = "INSERT INTO public_CartoStars (`StarID`, `StarName`,`Distance`,`Class`,`Mass`,`Radius`,`Magnitude`,`Orbit`,`Rotation`,`Rings`,`Bodies`,`Ringdata`,`Recorded`,`StarAge`,`StarTemp`,`BodyID`,`BaryCenter`,`Luminosity`,`SemiMajorAxis`,`Eccentricity`,`OrbitalInclination`,`Periapsis`,`AxialTilt`,`SubClass`) VALUES (@colStarID,@colStarName,@colDistance,@colClass,@colMass,@colRadius,@colMagnitude,@colOrbit,@colRotation,@colRings,@colBodies,@colRingdata,@colRecorded,@colStarAge,@colStarTemp,@colBodyID,@colBaryCenter,@colLuminosity,@colAxis,@colEccent,@colInclination,@colPeriapsis,@colTilt,@colSubClass)"
            SQLCm = New SQLiteCommand(SQLQry, SQLCr)

            SQLCm.Parameters.AddWithValue("@colStarID", CartoStarData(1))
            SQLCm.Parameters.AddWithValue("@colStarName", CartoStarData(2))
            SQLCm.Parameters.AddWithValue("@colDistance", CartoStarData(3))
            SQLCm.Parameters.AddWithValue("@colClass", CartoStarData(4))
            SQLCm.Parameters.AddWithValue("@colMass", CartoStarData(5))
            SQLCm.Parameters.AddWithValue("@colRadius", CartoStarData(6))
            SQLCm.Parameters.AddWithValue("@colMagnitude", CartoStarData(7))
            SQLCm.Parameters.AddWithValue("@colOrbit", CartoStarData(8))
            SQLCm.Parameters.AddWithValue("@colRotation", CartoStarData(9))
            SQLCm.Parameters.AddWithValue("@colRings", CartoStarData(10))
            SQLCm.Parameters.AddWithValue("@colBodies", CartoStarData(11))
            SQLCm.Parameters.AddWithValue("@colRingdata", CartoStarData(12))
            SQLCm.Parameters.AddWithValue("@colRecorded", CartoStarData(13))
            SQLCm.Parameters.AddWithValue("@colStarAge", CartoStarData(14))
            SQLCm.Parameters.AddWithValue("@colStarTemp", CartoStarData(15))
            SQLCm.Parameters.AddWithValue("@colBodyID", CartoStarData(16))
            SQLCm.Parameters.AddWithValue("@colBaryCenter", CartoStarData(17))
            SQLCm.Parameters.AddWithValue("@colLuminosity", CartoStarData(18))
            SQLCm.Parameters.AddWithValue("@colAxis", CartoStarData(19))
            SQLCm.Parameters.AddWithValue("@colEccent", CartoStarData(20))
            SQLCm.Parameters.AddWithValue("@colInclination", CartoStarData(21))
            SQLCm.Parameters.AddWithValue("@colPeriapsis", CartoStarData(22))
            SQLCm.Parameters.AddWithValue("@colTilt", CartoStarData(23))
            SQLCm.Parameters.AddWithValue("@colSubClass", CartoStarData(24))
            SQLCm.ExecuteNonQuery()

            VELRELIN_Launcher_UI.ENT_Cartography.Text = Format(iCount, "###,###,###,##0")
            Application.DoEvents()
            If Transfer_Halted = True Then Exit For
        Next

        'End Transfer
        SQLCm = New SQLiteCommand("end", SQLCr)
        SQLCm.ExecuteNonQuery()
        SQLCm.Dispose()
        SQLCr.Close()
        SQLCr.Dispose()
    End Sub

    'TRANSFER SQLITE. CARTO BODIES
    Public Sub SQLite_Transfer_DBCartoBodies(DBFullName As String, Ar_Database As Object, AzDatabase As Integer)
        'Open Transfer DB
        Dim SQLCr As SQLiteConnection
        Dim SQLCm As SQLiteCommand
        Dim SQLQry As String
        SQLCr = New SQLiteConnection
        SQLCr.ConnectionString = "Data Source=" & DBFullName & ";"
        ' Inserts rows 1 to AzDatabase of Ar_Database into public_CartoBodies, in one transaction
        ' like the CartoStars routine.
        SQLCr.Open()
        SQLCm = New SQLiteCommand("begin", SQLCr)
        SQLCm.ExecuteNonQuery()

        'Start Transfer.
        SQLCm.CommandText = ""
        For iCount = 1 To AzDatabase
            For iCallDatabase = 1 To UBound(Ar_Database, 2)
                CartoBodyData(iCallDatabase) = Ar_Database(iCount, iCallDatabase)
            Next
            ' As with stars, CartoBodyData_Check runs on the copied row before its 33 values are
            ' bound.
            CartoBodyData_Check()

            SQLQry = "INSERT INTO public_CartoBodies (`StarID`, `StarName`,`BodyName`,`Distance`,`TidalLock`,`TerrafomState`,`BodyClass`,`Atmosphere`,`Volcanism`,`Temp`,`MassEM`,`Radius`,`Gravity`,`Pressure`,`Landable`,`Orbit`,`Rotation`,`Rings`,`Material`,`RingData`,`Recorded`,`AtmosData`,`BodyID`,`BaryCenter`,`StarBID`,`PlanetBID`,`RingBID`,`SemiMajorAxis`,`Eccentricity`,`OrbitalInclination`,`Periapsis`,`AxialTilt`,`Signals`) VALUES (@colStarID,@colStarName,@colBodyName,@colDistance,@colTidalLock,@colTerrafomState,@colBodyClass,@colAtmosphere,@colVolcanism,@colTemp,@colMassEM,@colRadius,@colGravity,@colPressure,@colLandable,@colOrbit,@colRotation,@colRings,@colMaterial,@colRingData,@colRecorded,@colAtmosData,@colBodyID,@colBaryCenter,@colStarBID,@colPlanetBID,@colRingBID,@colAxis,@colEccent,@colInclination,@colPeriapsis,@colTilt,@colSignals)"
            SQLCm = New SQLiteCommand(SQLQry, SQLCr)

            SQLCm.Parameters.AddWithValue("@colStarID", CartoBodyData(1))
            SQLCm.Parameters.AddWithValue("@colStarName", CartoBodyData(2))
            SQLCm.Parameters.AddWithValue("@colBodyName", CartoBodyData(3))
            SQLCm.Parameters.AddWithValue("@colDistance", CartoBodyData(4))
            SQLCm.Parameters.AddWithValue("@colTidalLock", CartoBodyData(5))
            SQLCm.Parameters.AddWithValue("@colTerrafomState", CartoBodyData(6))
            SQLCm.Parameters.AddWithValue("@colBodyClass", CartoBodyData(7))
            SQLCm.Parameters.AddWithValue("@colAtmosphere", CartoBodyData(8))
            SQLCm.Parameters.AddWithValue("@colVolcanism", CartoBodyData(9))
            SQLCm.Parameters.AddWithValue("@colTemp", CartoBodyData(10))
            SQLCm.Parameters.AddWithValue("@colMassEM", CartoBodyData(11))
            SQLCm.Parameters.AddWithValue("@colRadius", CartoBodyData(12))
            SQLCm.Parameters.AddWithValue("@colGravity", CartoBodyData(13))
            SQLCm.Parameters.AddWithValue("@colPressure", CartoBodyData(14))
            SQLCm.Parameters.AddWithValue("@colLandable", CartoBodyData(15))
            SQLCm.Parameters.AddWithValue("@colOrbit", CartoBodyData(16))
            SQLCm.Parameters.AddWithValue("@colRotation", CartoBodyData(17))
            SQLCm.Parameters.AddWithValue("@colRings", CartoBodyData(18))
            SQLCm.Parameters.AddWithValue("@colMaterial", CartoBodyData(19))
            SQLCm.Parameters.AddWithValue("@colRingData", CartoBodyData(20))
            SQLCm.Parameters.AddWithValue("@colRecorded", CartoBodyData(21))
            SQLCm.Parameters.AddWithValue("@colAtmosData", CartoBodyData(22))
            SQLCm.Parameters.AddWithValue("@colBodyID", CartoBodyData(23))
            SQLCm.Parameters.AddWithValue("@colBaryCenter", CartoBodyData(24))
            SQLCm.Parameters.AddWithValue("@colStarBID", CartoBodyData(25))
            SQLCm.Parameters.AddWithValue("@colPlanetBID", CartoBodyData(26))
            SQLCm.Parameters.AddWithValue("@colRingBID", CartoBodyData(27))
            SQLCm.Parameters.AddWithValue("@colAxis", CartoBodyData(28))
            SQLCm.Parameters.AddWithValue("@colEccent", CartoBodyData(29))
            SQLCm.Parameters.AddWithValue("@colInclination", CartoBodyData(30))
            SQLCm.Parameters.AddWithValue("@colPeriapsis", CartoBodyData(31))
            SQLCm.Parameters.AddWithValue("@colTilt", CartoBodyData(32))
            SQLCm.Parameters.AddWithValue("@colSignals", CartoBodyData(33))
            SQLCm.ExecuteNonQuery()

            ' The count continues from the star total on the shared cartography label: with
            ' AzIMPCartoStars = 300, the fifth body shows 305.
            VELRELIN_Launcher_UI.ENT_Cartography.Text = Format(AzIMPCartoStars + iCount, "###,###,###,##0")
            Application.DoEvents()
            If Transfer_Halted = True Then Exit For
        Next

        'End Transfer
        SQLCm = New SQLiteCommand("end", SQLCr)
        SQLCm.ExecuteNonQuery()
        SQLCm.Dispose()
        SQLCr.Close()
        SQLCr.Dispose()
    End Sub

    'TRANSFER SQLITE. MARKETS DATA
    Public Sub SQLite_Transfer_DBRMarkets(DBFullName As String, Ar_Database As Object, AzDatabase As Integer)
        'Open Transfer DB
        Dim SQLCr As SQLiteConnection
        Dim SQLCm As SQLiteCommand
        Dim SQLQry As String
        SQLCr = New SQLiteConnection
        SQLCr.ConnectionString = "Data Source=" & DBFullName & ";"
        ' Inserts market rows from Ar_Database into public_Markets in one transaction.
        SQLCr.Open()
        SQLCm = New SQLiteCommand("begin", SQLCr)
        SQLCm.ExecuteNonQuery()

        'Start Transfer.
        SQLCm.CommandText = ""
        For iCount = 1 To AzDatabase
            ' The copy width is the upper bound of MarketData, and the 40 parameters read
            ' positions 1 to 40, so MarketData needs at least 40 slots and Ar_Database at least
            ' that many columns.
            For iCallDatabase = 1 To UBound(MarketData)
                MarketData(iCallDatabase) = Ar_Database(iCount, iCallDatabase)
            Next
            ' The ID is written explicitly, so markets keep the IDs they had in the array.
            SQLQry = "INSERT INTO public_Markets (ID, `MarketName`,`StarID`,`StarName`,`SectorID`,`AllegianceID`,`PriEconomy`,`SecEconomy`,`DistanceStar`,`LastDate`,`LastTime`,`MarketType`,`Refuel`,`Repair`,`Rearm`,`Outfitting`,`Shipyard`,`Blackmarket`,`Hangar`,`RareID`,`ShipyardID`,`Notes`,`PosX`,`PosY`,`PosZ`,`Faction`,`FactionState`,`Government`,`Security`,`BodyName`,`Broker`,`Visits`,`EDDB_ID`,`LastUpdate`,`TechBroker`,`MatBroker`,`IllegalGoods`,`MarketAddress`,`OutfitItems`,`TradeItems`) VALUES (@colID,@colMarketName,@colStarID,@colStarName,@colSectorID,@colAllegianceID,@colPriEconomy,@colSecEconomy,@colDistanceStar,@colLastDate,@colLastTime,@colMarketType,@colRefuel,@colRepair,@colRearm,@colOutfitting,@colShipyard,@colBlackmarket,@colHangar,@colRareID,@colShipyardID,@colNotes,@colPosX,@colPosY,@colPosZ,@ColFaction,@colFactionState,@colGovernment,@colSecurity,@colBodyName,@colBroker,@colVisits,@colEDDB_ID,@colLastUpdate,@colTBroker,@colMBroker,@colIllegalGoods,@colAddress,@colOutfit,@colTrade)"
            SQLCm = New SQLiteCommand(SQLQry, SQLCr)

            SQLCm.Parameters.AddWithValue("@colID", MarketData(1))
            SQLCm.Parameters.AddWithValue("@colMarketName", MarketData(2))
            SQLCm.Parameters.AddWithValue("@colStarID", MarketData(3))
            SQLCm.Parameters.AddWithValue("@colStarName", MarketData(4))
            SQLCm.Parameters.AddWithValue("@colSectorID", MarketData(5))
            SQLCm.Parameters.AddWithValue("@colAllegianceID", MarketData(6))
            SQLCm.Parameters.AddWithValue("@colPriEconomy", MarketData(7))
            SQLCm.Parameters.AddWithValue("@colSecEconomy", MarketData(8))
            SQLCm.Parameters.AddWithValue("@colDistanceStar", MarketData(9))
            SQLCm.Parameters.AddWithValue("@colLastDate", MarketData(10))
            SQLCm.Parameters.AddWithValue("@colLastTime", MarketData(11))
            SQLCm.Parameters.AddWithValue("@colMarketType", MarketData(12))
            SQLCm.Parameters.AddWithValue("@colRefuel", MarketData(13))
            SQLCm.Parameters.AddWithValue("@colRepair", MarketData(14))
            SQLCm.Parameters.AddWithValue("@colRearm", MarketData(15))
            SQLCm.Parameters.AddWithValue("@colOutfitting", MarketData(16))
            SQLCm.Parameters.AddWithValue("@colShipyard", MarketData(17))
            SQLCm.Parameters.AddWithValue("@colBlackmarket", MarketData(18))
            SQLCm.Parameters.AddWithValue("@colHangar", MarketData(19))
            SQLCm.Parameters.AddWithValue("@colRareID", MarketData(20))
            SQLCm.Parameters.AddWithValue("@colShipyardID", MarketData(21))
            SQLCm.Parameters.AddWithValue("@colNotes", MarketData(22))
            SQLCm.Parameters.AddWithValue("@colPosX", MarketData(23))
            SQLCm.Parameters.AddWithValue("@colPosY", MarketData(24))
            SQLCm.Parameters.AddWithValue("@colPosZ", MarketData(25))
            SQLCm.Parameters.AddWithValue("@ColFaction", MarketData(26))
            SQLCm.Parameters.AddWithValue("@colFactionState", MarketData(27))
            SQLCm.Parameters.AddWithValue("@colGovernment", MarketData(28))
            SQLCm.Parameters.AddWithValue("@colSecurity", MarketData(29))
            SQLCm.Parameters.AddWithValue("@colBodyName", MarketData(30))
            SQLCm.Parameters.AddWithValue("@colBroker", MarketData(31))
            SQLCm.Parameters.AddWithValue("@colVisits", MarketData(32))
            SQLCm.Parameters.AddWithValue("@colEDDB_ID", MarketData(33))
            SQLCm.Parameters.AddWithValue("@colLastUpdate", MarketData(34))
            SQLCm.Parameters.AddWithValue("@colTBroker", MarketData(35))
            SQLCm.Parameters.AddWithValue("@colMBroker", MarketData(36))
            SQLCm.Parameters.AddWithValue("@colIllegalGoods", MarketData(37))
            SQLCm.Parameters.AddWithValue("@colAddress", MarketData(38))
            SQLCm.Parameters.AddWithValue("@colOutfit", MarketData(39))
            SQLCm.Parameters.AddWithValue("@colTrade", MarketData(40))
            SQLCm.ExecuteNonQuery()

            VELRELIN_Launcher_UI.ENT_Markets.Text = Format(iCount, "###,###,###,##0")
            Application.DoEvents()
            If Transfer_Halted = True Then Exit For
        Next

        'End Transfer
        SQLCm = New SQLiteCommand("end", SQLCr)
        SQLCm.ExecuteNonQuery()
        SQLCm.Dispose()
        SQLCr.Close()
        SQLCr.Dispose()
    End Sub
    'TRANSFER SQLITE. LOCATION DATA
    Public Sub SQLite_Transfer_DBLocations(DBFullName As String, Ar_Database As Object, AzDatabase As Integer)
        'Open Transfer DB
        Dim SQLCr As SQLiteConnection
        Dim SQLCm As SQLiteCommand
        Dim SQLQry As String
        SQLCr = New SQLiteConnection
        SQLCr.ConnectionString = "Data Source=" & DBFullName & ";"
        ' Inserts location rows from Ar_Database into public_Store after replacing some empty
        ' values.
        SQLCr.Open()
        SQLCm = New SQLiteCommand("begin", SQLCr)
        SQLCm.ExecuteNonQuery()

        'Start Transfer.
        SQLCm.CommandText = ""
        For iCount = 1 To AzDatabase
            For iCallDatabase = 1 To UBound(LocationData)
                LocationData(iCallDatabase) = Ar_Database(iCount, iCallDatabase)
            Next
            'Handle rogue data.
            If Type.GetTypeCode(LocationData(11).GetType) = TypeCode.Double Or LocationData(11) > 90 Or LocationData(11) < -90 Then LocationData(11) = 0
            If Type.GetTypeCode(LocationData(12).GetType) = TypeCode.Double Or LocationData(12) > 180 Or LocationData(12) < -180 Then LocationData(12) = 0
            If Type.GetTypeCode(LocationData(13).GetType) = TypeCode.Double Then LocationData(13) = 0
            ' DBNull in positions 6, 8, 9 and 14 becomes an empty string and in position 15
            ' becomes 0 before binding; other positions keep DBNull.
            If IsDBNull(LocationData(6)) Then LocationData(6) = ""
            If IsDBNull(LocationData(8)) Then LocationData(8) = ""
            If IsDBNull(LocationData(9)) Then LocationData(9) = ""
            If IsDBNull(LocationData(14)) Then LocationData(14) = ""
            If IsDBNull(LocationData(15)) Then LocationData(15) = 0

            SQLQry = "INSERT INTO public_Store (ID, `LogID`,`CategoryID`,`StarID`,`SectorID`,`StarName`,`Distance`,`LocName`,`LocNote`,`StoreDate`,`Latitude`,`Longitude`,`EDDB_ID`,`BodyName`,`Visits`) VALUES (@colID,@colLogID,@colCategoryID,@colStarID,@colSectorID,@colStarName,@colDistance,@colLocName,@colLocNote,@colStoreDate,@colLat,@colLng,@colEDDB,@colBodyName,@colVisits)"
            SQLCm = New SQLiteCommand(SQLQry, SQLCr)

            SQLCm.Parameters.AddWithValue("@colID", LocationData(1))
            SQLCm.Parameters.AddWithValue("@colLogID", LocationData(2))
            SQLCm.Parameters.AddWithValue("@colCategoryID", LocationData(3))
            SQLCm.Parameters.AddWithValue("@colStarID", LocationData(4))
            SQLCm.Parameters.AddWithValue("@colSectorID", LocationData(5))
            SQLCm.Parameters.AddWithValue("@colStarName", LocationData(6))
            SQLCm.Parameters.AddWithValue("@colDistance", LocationData(7))
            SQLCm.Parameters.AddWithValue("@colLocName", LocationData(8))
            SQLCm.Parameters.AddWithValue("@colLocNote", LocationData(9))
            SQLCm.Parameters.AddWithValue("@colStoreDate", LocationData(10))
            SQLCm.Parameters.AddWithValue("@colLat", LocationData(11))
            SQLCm.Parameters.AddWithValue("@colLng", LocationData(12))
            SQLCm.Parameters.AddWithValue("@colEDDB", LocationData(13))
            SQLCm.Parameters.AddWithValue("@colBodyName", LocationData(14))
            SQLCm.Parameters.AddWithValue("@colVisits", LocationData(15))
            SQLCm.ExecuteNonQuery()

            VELRELIN_Launcher_UI.ENT_Locations.Text = Format(iCount, "###,###,###,##0")
            Application.DoEvents()
            If Transfer_Halted = True Then Exit For
        Next

        'End Transfer
        SQLCm = New SQLiteCommand("end", SQLCr)
        SQLCm.ExecuteNonQuery()
        SQLCm.Dispose()
        SQLCr.Close()
        SQLCr.Dispose()
    End Sub

    'TRANSFER SQLITE. OUTFITTYPES DATA
    Public Sub SQLite_Transfer_DBOutfitTypes(DBFullName As String)
        'Open Transfer DB
        Dim SQLCr As SQLiteConnection
        Dim SQLCm As SQLiteCommand
        Dim SQLQry As String
        SQLCr = New SQLiteConnection
        SQLCr.ConnectionString = "Data Source=" & DBFullName & ";"
        ' Inserts exactly one row, taken from the shared OutfitData buffer, which the caller must
        ' fill first. Each call opens its own connection and transaction.
        SQLCr.Open()
        SQLCm = New SQLiteCommand("begin", SQLCr)
        SQLCm.ExecuteNonQuery()

        'Start Transfer.
        SQLCm.CommandText = ""
        SQLQry = "INSERT INTO public_OutfitTypes (`Category`,`Name`,`Mount`,`Guidance`,`Ship`,`Class`,`Rating`) VALUES (@colCategory,@colName,@colMount,@colGuidance,@colShip,@colClass,@colRating)"
        SQLCm = New SQLiteCommand(SQLQry, SQLCr)

        ' Positions 2 to 8 are bound; OutfitData(1) is not written, so the database decides the
        ' ID.
        SQLCm.Parameters.AddWithValue("@colCategory", OutfitData(2))
        SQLCm.Parameters.AddWithValue("@colName", OutfitData(3))
        SQLCm.Parameters.AddWithValue("@colMount", OutfitData(4))
        SQLCm.Parameters.AddWithValue("@colGuidance", OutfitData(5))
        SQLCm.Parameters.AddWithValue("@colShip", OutfitData(6))
        SQLCm.Parameters.AddWithValue("@colClass", OutfitData(7))
        SQLCm.Parameters.AddWithValue("@colRating", OutfitData(8))
        SQLCm.ExecuteNonQuery()

        'End Transfer
        SQLCm = New SQLiteCommand("end", SQLCr)
        SQLCm.ExecuteNonQuery()
        SQLCm.Dispose()
        SQLCr.Close()
        SQLCr.Dispose()
    End Sub

    'TRANSFER SQLITE. PERSONAL.
    Public Sub SQLite_Transfer_DBPersonal(DBFullName As String, Ar_Database As Object, AzDatabase As Integer)
        'Open Transfer DB
        Dim SQLCr As SQLiteConnection
        Dim SQLCm As SQLiteCommand
        Dim SQLCch As String
        SQLCr = New SQLiteConnection
        SQLCr.ConnectionString = "Data Source=" & DBFullName & ";"
        ' Inserts commander rows from Ar_Database into public_Personal, in one transaction.
        SQLCr.Open()
        SQLCm = New SQLiteCommand("begin", SQLCr)
        SQLCm.ExecuteNonQuery()

        'Start Transfer.
        SQLCm.CommandText = ""
        For iCount = 1 To AzDatabase
            'Check all DBNull to 0 or "" to avoid error.
            If IsDBNull(Ar_Database(iCount, 9)) Then Ar_Database(iCount, 9) = 0
            ' These writes change the caller's array itself, since an array is passed as a
            ' reference.
            If IsDBNull(Ar_Database(iCount, 21)) Then Ar_Database(iCount, 21) = 0
            'Individually mark donated commanders. Not editable.
            If Player.Donated = True Then Ar_Database(Player.ID, 21) = 1

            ' Column 1 is not inserted; columns 2 to 26 map in order to the 25 named fields. The
            ' donated line above writes row Player.ID directly, so Player.ID must be a valid row
            ' index. Because it runs from the first pass, that row gets Ctrl = 1 before it is
            ' inserted. Example: Player.ID = 3 sets Ar_Database(3, 21) during row 1's pass, and
            ' row 3 is then inserted with Ctrl 1.
            SQLCch = "INSERT INTO public_Personal (`Commander`,`Picture`,`ShipID`,`Credits`,`CombatRankID`,`TradeRankID`,`ExplorerRankID`,`AllianceRankID`,`EmpireRankID`,`FederationRankID`,`VELRELIN_Time`,`Parts`,`Ships`,`Fines`,`Fuel`,`Ammo`,`Repairs`,`Misc`,`Acts`,`Ctrl`,`Notes`,`Notes2`,`Notes3`,`Notes4`,`Notes5`) VALUES (@colCommander,@colPicture,@colShipID,@colCredits,@colCombatRankID,@colTradeRankID,@colExplorerRankID,@colAllianceRankID,@colEmpireRankID,@colFederationRankID,@colVELRELIN_Time,@colParts,@colShips,@colFines,@colFuel,@colAmmo,@colRepairs,@colMisc,@colActs,@colCtrl,@colNotes,@colNotes2,@colNotes3,@colNotes4,@colNotes5)"
            SQLCm = New SQLiteCommand(SQLCch, SQLCr)
            SQLCm.Parameters.AddWithValue("@colCommander", Ar_Database(iCount, 2))
            SQLCm.Parameters.AddWithValue("@colPicture", Ar_Database(iCount, 3))
            SQLCm.Parameters.AddWithValue("@colShipID", Ar_Database(iCount, 4))
            SQLCm.Parameters.AddWithValue("@colCredits", Ar_Database(iCount, 5))
            SQLCm.Parameters.AddWithValue("@colCombatRankID", Ar_Database(iCount, 6))
            SQLCm.Parameters.AddWithValue("@colTradeRankID", Ar_Database(iCount, 7))
            SQLCm.Parameters.AddWithValue("@colExplorerRankID", Ar_Database(iCount, 8))
            SQLCm.Parameters.AddWithValue("@colAllianceRankID", Ar_Database(iCount, 9))
            SQLCm.Parameters.AddWithValue("@colEmpireRankID", Ar_Database(iCount, 10))
            SQLCm.Parameters.AddWithValue("@colFederationRankID", Ar_Database(iCount, 11))
            SQLCm.Parameters.AddWithValue("@colVELRELIN_Time", Ar_Database(iCount, 12))
            SQLCm.Parameters.AddWithValue("@colParts", Ar_Database(iCount, 13))
            SQLCm.Parameters.AddWithValue("@colShips", Ar_Database(iCount, 14))
            SQLCm.Parameters.AddWithValue("@colFines", Ar_Database(iCount, 15))
            SQLCm.Parameters.AddWithValue("@colFuel", Ar_Database(iCount, 16))
            SQLCm.Parameters.AddWithValue("@colAmmo", Ar_Database(iCount, 17))
            SQLCm.Parameters.AddWithValue("@colRepairs", Ar_Database(iCount, 18))
            SQLCm.Parameters.AddWithValue("@colMisc", Ar_Database(iCount, 19))
            SQLCm.Parameters.AddWithValue("@colActs", Ar_Database(iCount, 20))
            SQLCm.Parameters.AddWithValue("@colCtrl", Ar_Database(iCount, 21))
            SQLCm.Parameters.AddWithValue("@colNotes", Ar_Database(iCount, 22))
            SQLCm.Parameters.AddWithValue("@colNotes2", Ar_Database(iCount, 23))
            SQLCm.Parameters.AddWithValue("@colNotes3", Ar_Database(iCount, 24))
            SQLCm.Parameters.AddWithValue("@colNotes4", Ar_Database(iCount, 25))
            SQLCm.Parameters.AddWithValue("@colNotes5", Ar_Database(iCount, 26))
            SQLCm.ExecuteNonQuery()

            VELRELIN_Launcher_UI.ENT_Cmdrs.Text = Format(iCount, "###,###,###,##0")
            Application.DoEvents()
            If Transfer_Halted = True Then Exit For
        Next

        'End Transfer
        SQLCm = New SQLiteCommand("end", SQLCr)
        SQLCm.ExecuteNonQuery()
        SQLCm.Dispose()
        SQLCr.Close()
        SQLCr.Dispose()
    End Sub

    'TRANSFER SQLITE. BOOKMARKS DATA
    Public Sub SQLite_Transfer_DBBookmarks(DBFullName As String, Ar_Database As Object, AzDatabase As Integer)
        'Open Transfer DB
        Dim SQLCr As SQLiteConnection
        Dim SQLCm As SQLiteCommand
        Dim SQLQry As String
        SQLCr = New SQLiteConnection
        SQLCr.ConnectionString = "Data Source=" & DBFullName & ";"
        ' Inserts bookmark rows from Ar_Database into public_Bookmarks, in one transaction.
        SQLCr.Open()
        SQLCm = New SQLiteCommand("begin", SQLCr)
        SQLCm.ExecuteNonQuery()

        'Start Transfer.
        SQLCm.CommandText = ""
        For iCount = 1 To AzDatabase
            For iCallDatabase = 1 To UBound(BookmarkData)
                BookmarkData(iCallDatabase) = Ar_Database(iCount, iCallDatabase)
            Next

            ' Six positions are bound, ID included; the width of BookmarkData sets how many
            ' columns the copy above reads.
            SQLQry = "INSERT INTO public_Bookmarks (ID,`Name`,`Type`,`StarName`,`LocationName`,`Fav`) VALUES (@colID,@colName,@colType,@colStarName,@colLocName,@colFav)"
            SQLCm = New SQLiteCommand(SQLQry, SQLCr)

            SQLCm.Parameters.AddWithValue("@colID", BookmarkData(1))
            SQLCm.Parameters.AddWithValue("@colName", BookmarkData(2))
            SQLCm.Parameters.AddWithValue("@colType", BookmarkData(3))
            SQLCm.Parameters.AddWithValue("@colStarName", BookmarkData(4))
            SQLCm.Parameters.AddWithValue("@colLocName", BookmarkData(5))
            SQLCm.Parameters.AddWithValue("@colFav", BookmarkData(6))

            SQLCm.ExecuteNonQuery()

            VELRELIN_Launcher_UI.ENT_Bookmarks.Text = Format(iCount, "###,###,###,##0")
            Application.DoEvents()
            If Transfer_Halted = True Then Exit For
        Next

        'End Transfer
        SQLCm = New SQLiteCommand("end", SQLCr)
        SQLCm.ExecuteNonQuery()
        SQLCm.Dispose()
        SQLCr.Close()
        SQLCr.Dispose()
    End Sub

    'TRANSFER SQLITE. PANEL_POSITION DATA
    Public Sub SQLite_Transfer_DBPanel(DBFullName As String, Ar_Database As Object, AzDatabase As Integer)
        'Open Transfer DB
        Dim SQLCr As SQLiteConnection
        Dim SQLCm As SQLiteCommand
        Dim SQLCch As String
        SQLCr = New SQLiteConnection
        SQLCr.ConnectionString = "Data Source=" & DBFullName & ";"
        ' Updates existing rows of public_PanelPosition and inserts nothing, so an ID with no
        ' matching row changes nothing.
        SQLCr.Open()
        SQLCm = New SQLiteCommand("begin", SQLCr)
        SQLCm.ExecuteNonQuery()

        'Start Transfer.
        SQLCm.CommandText = ""
        For iCount = 1 To AzDatabase
            SQLCch = "UPDATE public_PanelPosition SET `X-Coord`=@colX, `Y-Coord`=@colY, `Z-Coord`=@colZ, `Opacity`=@colOpacity, `Font`=@colFont WHERE ID=@colID"
            SQLCm = New SQLiteCommand(SQLCch, SQLCr)
            ' Column 2 of each row is skipped; only columns 3 to 7 are written back.
            SQLCm.Parameters.AddWithValue("@colID", Ar_Database(iCount, 1))
            SQLCm.Parameters.AddWithValue("@colX", Ar_Database(iCount, 3))
            SQLCm.Parameters.AddWithValue("@colY", Ar_Database(iCount, 4))
            SQLCm.Parameters.AddWithValue("@colZ", Ar_Database(iCount, 5))
            SQLCm.Parameters.AddWithValue("@colOpacity", Ar_Database(iCount, 6))
            SQLCm.Parameters.AddWithValue("@colFont", Ar_Database(iCount, 7))
            SQLCm.ExecuteNonQuery()

            VELRELIN_Launcher_UI.ENT_Panel.Text = Format(iCount, "###,###,###,##0")
            Application.DoEvents()
            If Transfer_Halted = True Then Exit For
        Next

        'End Transfer
        SQLCm = New SQLiteCommand("end", SQLCr)
        SQLCm.ExecuteNonQuery()
        SQLCm.Dispose()
        SQLCr.Close()
        SQLCr.Dispose()
    End Sub

    'TRANSFER SQLITE. FACTIONS DATA
    Public Sub SQLite_Transfer_DBFactions(DBFullName As String, Ar_Database As Object, AzDatabase As Integer)
        'Open Transfer DB
        Dim SQLCr As SQLiteConnection
        Dim SQLCm As SQLiteCommand
        Dim SQLQry As String
        SQLCr = New SQLiteConnection
        SQLCr.ConnectionString = "Data Source=" & DBFullName & ";"
        ' Inserts faction rows from Ar_Database into public_Factions, in one transaction.
        SQLCr.Open()
        SQLCm = New SQLiteCommand("begin", SQLCr)
        SQLCm.ExecuteNonQuery()

        'Start Transfer.
        SQLCm.CommandText = ""
        For iCount = 1 To AzDatabase
            ' Exactly ten columns are copied, whatever the width of Ar_Database or FactionData.
            For iCallDatabase = 1 To 10
                FactionData(iCallDatabase) = Ar_Database(iCount, iCallDatabase)
            Next

            ' No ID column is supplied, so the database decides each faction row's ID.
            SQLQry = "INSERT INTO public_Factions (`FactionName`, `StarID`,`StarName`,`FactionState`,`Government`,`Influence`,`Allegiance`,`LastDate`,`LastTime`,`Progress`) VALUES (@colFactionName,@colStarID,@colStarName,@colFactionState,@colGovernment,@colInfluence,@colAllegiance,@colLDate,@colLTime,@colProgress)"
            SQLCm = New SQLiteCommand(SQLQry, SQLCr)

            SQLCm.Parameters.AddWithValue("@colFactionName", FactionData(1))
            SQLCm.Parameters.AddWithValue("@colStarID", FactionData(2))
            SQLCm.Parameters.AddWithValue("@colStarName", FactionData(3))
            SQLCm.Parameters.AddWithValue("@colFactionState", FactionData(4))
            SQLCm.Parameters.AddWithValue("@colGovernment", FactionData(5))
            SQLCm.Parameters.AddWithValue("@colInfluence", FactionData(6))
            SQLCm.Parameters.AddWithValue("@colAllegiance", FactionData(7))
            SQLCm.Parameters.AddWithValue("@colLDate", FactionData(8))
            SQLCm.Parameters.AddWithValue("@colLTime", FactionData(9))
            SQLCm.Parameters.AddWithValue("@colProgress", FactionData(10))
            SQLCm.ExecuteNonQuery()

            VELRELIN_Launcher_UI.ENT_Factions.Text = Format(iCount, "###,###,###,##0")
            Application.DoEvents()
            If Transfer_Halted = True Then Exit For
        Next

        'End Transfer
        SQLCm = New SQLiteCommand("end", SQLCr)
        SQLCm.ExecuteNonQuery()
        SQLCm.Dispose()
        SQLCr.Close()
        SQLCr.Dispose()
    End Sub

    'TRANSFER SQLITE. FACTIONS HISTORY DATA
    Public Sub SQLite_Transfer_DBFactionsHistory(DBFullName As String, Ar_Database As Object, AzDatabase As Integer)
        'Open Transfer DB
        Dim SQLCr As SQLiteConnection
        Dim SQLCm As SQLiteCommand
        Dim SQLQry As String
        SQLCr = New SQLiteConnection
        SQLCr.ConnectionString = "Data Source=" & DBFullName & ";"
        SQLCr.Open()
        SQLCm = New SQLiteCommand("begin", SQLCr)
        SQLCm.ExecuteNonQuery()

        'Start Transfer.
        SQLCm.CommandText = ""
        For iCount = 1 To AzDatabase
            For iCallDatabase = 1 To 5
                ' Reuses FactionData for five columns; slots 6 to 10 keep whatever the last
                ' factions row left there, but only slots 1 to 5 are bound.
                FactionData(iCallDatabase) = Ar_Database(iCount, iCallDatabase)
            Next

            SQLQry = "INSERT INTO public_FactionsHistory (`FactionName`, `StarID`,`StarName`,`Influence`,`LastDate`) VALUES (@colFactionName,@colStarID,@colStarName,@colInfluence,@colLDate)"
            SQLCm = New SQLiteCommand(SQLQry, SQLCr)

            SQLCm.Parameters.AddWithValue("@colFactionName", FactionData(1))
            SQLCm.Parameters.AddWithValue("@colStarID", FactionData(2))
            SQLCm.Parameters.AddWithValue("@colStarName", FactionData(3))
            SQLCm.Parameters.AddWithValue("@colInfluence", FactionData(4))
            SQLCm.Parameters.AddWithValue("@colLDate", FactionData(5))
            SQLCm.ExecuteNonQuery()

            ' Continues after the faction count on the same label: with AzIMPFactions = 40,
            ' history row 1 shows 41.
            VELRELIN_Launcher_UI.ENT_Factions.Text = Format(AzIMPFactions + iCount, "###,###,###,##0")
            Application.DoEvents()
            If Transfer_Halted = True Then Exit For
        Next

        'End Transfer
        SQLCm = New SQLiteCommand("end", SQLCr)
        SQLCm.ExecuteNonQuery()
        SQLCm.Dispose()
        SQLCr.Close()
        SQLCr.Dispose()
    End Sub

    'TRANSFER SQLITE. LOGBOOK DATA
    Public Sub SQLite_Transfer_DBLogbook(DBFullName As String, Ar_Database As Object, AzDatabase As Integer)
        'Open Transfer DB
        Dim SQLCr As SQLiteConnection
        Dim SQLCm As SQLiteCommand
        Dim SQLQry As String
        SQLCr = New SQLiteConnection
        SQLCr.ConnectionString = "Data Source=" & DBFullName & ";"
        SQLCr.Open()
        SQLCm = New SQLiteCommand("begin", SQLCr)
        SQLCm.ExecuteNonQuery()

        'Start Transfer.
        SQLCm.CommandText = ""
        For iCount = 1 To AzDatabase
            ' The copy width is the upper bound of the shared LogData, so Ar_Database needs at
            ' least that many columns.
            For iCallDatabase = 1 To UBound(LogData)
                LogData(iCallDatabase) = Ar_Database(iCount, iCallDatabase)
            Next

            ' LogData(1) is copied but not inserted, so log entries get new IDs from the database.
            SQLQry = "INSERT INTO public_Log (`Date`,`Time`,`StarName`,`Location`,`JumpDistance`,`Note`) VALUES (@ColDate,@colTime,@colStarName,@colLocation,@colJumpDistance,@colNote)"
            SQLCm = New SQLiteCommand(SQLQry, SQLCr)

            SQLCm.Parameters.AddWithValue("@ColDate", LogData(2))
            SQLCm.Parameters.AddWithValue("@colTime", LogData(3))
            SQLCm.Parameters.AddWithValue("@colStarName", LogData(4))
            SQLCm.Parameters.AddWithValue("@colLocation", LogData(5))
            SQLCm.Parameters.AddWithValue("@colJumpDistance", LogData(6))
            SQLCm.Parameters.AddWithValue("@colNote", LogData(7))
            SQLCm.ExecuteNonQuery()

            ' The label ends at DataCount: with DataCount = 500 and AzDatabase = 200, it runs from
            ' 301 to 500.
            VELRELIN_Launcher_UI.ENT_Logbook.Text = Format(DataCount - AzDatabase + iCount, "###,###,###,##0")
            Application.DoEvents()
            If Transfer_Halted = True Then Exit For
        Next

        'End Transfer
        SQLCm = New SQLiteCommand("end", SQLCr)
        SQLCm.ExecuteNonQuery()
        SQLCm.Dispose()
        SQLCr.Close()
        SQLCr.Dispose()
    End Sub

    'TRANSFER SQLITE. EXPLORATION DATA
    Public Sub SQLite_Transfer_DBExplorations(DBFullName As String, Ar_Database As Object, AzDatabase As Integer)
        'Open Transfer DB
        Dim SQLCr As SQLiteConnection
        Dim SQLCm As SQLiteCommand
        Dim SQLQry As String
        SQLCr = New SQLiteConnection
        SQLCr.ConnectionString = "Data Source=" & DBFullName & ";"
        SQLCr.Open()
        SQLCm = New SQLiteCommand("begin", SQLCr)
        SQLCm.ExecuteNonQuery()

        'Start Transfer.
        SQLCm.CommandText = ""
        For iCount = 1 To AzDatabase
            ' The copy width comes from the array's second upper bound, so ExploreData must be at
            ' least that wide; 18 positions are then bound.
            For iCallDatabase = 1 To UBound(Ar_Database, 2)
                ExploreData(iCallDatabase) = Ar_Database(iCount, iCallDatabase)
            Next

            SQLQry = "INSERT INTO public_Explorations (`ExplorationName`,`StarID`,`SystemName`,`Distance`,`VisitDate`,`VisitTime`,`Fuel`,`ScanBasic`,`ScanDetail`,`NavScanBasic`,`NavScanDetail`,`Profit`,`ScannedStarsID`,`ScannedPlanetsID`,`ShipID`,`FlightPlan`,`Waypoint`,`Notes`) VALUES (@colName,@ColStarID,@colSystemName,@colDistance,@colDate,@colTime,@colFuel,@colSBasic,@colSDetail,@colNSBasic,@colNSDetail,@colProfit,@colSSID,@colSPID,@colShipID,@colFlightPlan,@colWaypoint,@colNotes)"
            SQLCm = New SQLiteCommand(SQLQry, SQLCr)

            SQLCm.Parameters.AddWithValue("@colName", ExploreData(1))
            SQLCm.Parameters.AddWithValue("@ColStarID", ExploreData(2))
            SQLCm.Parameters.AddWithValue("@colSystemName", ExploreData(3))
            SQLCm.Parameters.AddWithValue("@colDistance", ExploreData(4))
            SQLCm.Parameters.AddWithValue("@colDate", ExploreData(5))
            SQLCm.Parameters.AddWithValue("@colTime", ExploreData(6))
            SQLCm.Parameters.AddWithValue("@colFuel", ExploreData(7))
            SQLCm.Parameters.AddWithValue("@colSBasic", ExploreData(8))
            SQLCm.Parameters.AddWithValue("@colSDetail", ExploreData(9))
            SQLCm.Parameters.AddWithValue("@colNSBasic", ExploreData(10))
            SQLCm.Parameters.AddWithValue("@colNSDetail", ExploreData(11))
            SQLCm.Parameters.AddWithValue("@colProfit", ExploreData(12))
            SQLCm.Parameters.AddWithValue("@colSSID", ExploreData(13))
            SQLCm.Parameters.AddWithValue("@colSPID", ExploreData(14))
            SQLCm.Parameters.AddWithValue("@colShipID", ExploreData(15))
            SQLCm.Parameters.AddWithValue("@colFlightPlan", ExploreData(16))
            SQLCm.Parameters.AddWithValue("@colWaypoint", ExploreData(17))
            SQLCm.Parameters.AddWithValue("@colNotes", ExploreData(18))
            SQLCm.ExecuteNonQuery()

            ' This loop updates no progress label; only the halt flag is checked.
            If Transfer_Halted = True Then Exit For
        Next

        'End Transfer
        SQLCm = New SQLiteCommand("end", SQLCr)
        SQLCm.ExecuteNonQuery()
        SQLCm.Dispose()
        SQLCr.Close()
        SQLCr.Dispose()
    End Sub

    'TRANSFER SQLITE. ROUTES DATA
    Public Sub SQLite_Transfer_DBRoutes(DBFullName As String, Ar_Database As Object, AzDatabase As Integer)
        'Open Transfer DB
        Dim SQLCr As SQLiteConnection
        Dim SQLCm As SQLiteCommand
        Dim SQLQry As String
        SQLCr = New SQLiteConnection
        SQLCr.ConnectionString = "Data Source=" & DBFullName & ";"
        ' Inserts route rows into public_Routes, reusing the shared ExploreData buffer for each
        ' row.
        SQLCr.Open()
        SQLCm = New SQLiteCommand("begin", SQLCr)
        SQLCm.ExecuteNonQuery()

        'Start Transfer.
        SQLCm.CommandText = ""
        For iCount = 295 To AzDatabase
            For iCallDatabase = 1 To UBound(Ar_Database, 2)
                ExploreData(iCallDatabase) = Ar_Database(iCount, iCallDatabase)
            Next

            ' Eight positions are bound, and no ID column is supplied.
            SQLQry = "INSERT INTO public_Routes (`ExplorationName`,`StarSystem`,`BodiesToScan`,`BodyType`,`Terraformable`,`DistanceLS`,`ScanValue`,`MapValue`) VALUES (@colName,@colSystemName,@colBodies,@colType,@colTerra,@colDist,@colScan,@colMap)"
            SQLCm = New SQLiteCommand(SQLQry, SQLCr)

            SQLCm.Parameters.AddWithValue("@colName", ExploreData(1))
            SQLCm.Parameters.AddWithValue("@colSystemName", ExploreData(2))
            SQLCm.Parameters.AddWithValue("@colBodies", ExploreData(3))
            SQLCm.Parameters.AddWithValue("@colType", ExploreData(4))
            SQLCm.Parameters.AddWithValue("@colTerra", ExploreData(5))
            SQLCm.Parameters.AddWithValue("@colDist", ExploreData(6))
            SQLCm.Parameters.AddWithValue("@colScan", ExploreData(7))
            SQLCm.Parameters.AddWithValue("@colMap", ExploreData(8))
            SQLCm.ExecuteNonQuery()

            If Transfer_Halted = True Then Exit For
        Next

        'End Transfer
        SQLCm = New SQLiteCommand("end", SQLCr)
        SQLCm.ExecuteNonQuery()
        SQLCm.Dispose()
        SQLCr.Close()
        SQLCr.Dispose()
    End Sub

    'TRANSFER SQLITE. MISSIONS DATA
    Public Sub SQLite_Transfer_DBMissions(DBFullName As String, Ar_Database As Object, AzDatabase As Integer, AzDatabase2 As Integer)
        'Open Transfer DB
        Dim SQLCr As SQLiteConnection
        Dim SQLCm As SQLiteCommand
        Dim SQLQry As String
        SQLCr = New SQLiteConnection
        SQLCr.ConnectionString = "Data Source=" & DBFullName & ";"
        SQLCr.Open()
        SQLCm = New SQLiteCommand("begin", SQLCr)
        SQLCm.ExecuteNonQuery()

        'Start Transfer.
        SQLCm.CommandText = ""
        For iCount = 1 To AzDatabase
            ' Exactly 27 columns are copied into the shared MissionData buffer, ID included.
            For iCallDatabase = 1 To 27
                MissionData(iCallDatabase) = Ar_Database(iCount, iCallDatabase)
            Next

            SQLQry = "INSERT INTO public_Missions (ID, `MissionName`,`IconID`,`StarName`,`StarID`,`StationName`,`StationID`,`Faction`,`Influence`,`Reputation`,`Commodity`,`Count`,`TargetName`,`TargetType`,`TargetFaction`,`KillCount`,`PassengerCount`,`PassengerVIP`,`PassengerWanted`,`PassengerType`,`Notes`,`Expire`,`Started`,`StartStarName`,`StartStarID`,`Note`,`Reward`) VALUES (@colID,@colMissionName,@colIconID,@colStarName,@colStarID,@colStationName,@colStationID,@colFaction,@colInfluence,@colReputation,@colCommodity,@colCount,@colTargetName,@colTargetType,@colTargetFaction,@colKillCount,@colPassengerCount,@colPassengerVIP,@colPassengerWanted,@colPassengerType,@colNotes,@colExpire,@colStarted,@colStartStarName,@colStartStarID,@colNote,@colReward)"
            SQLCm = New SQLiteCommand(SQLQry, SQLCr)

            SQLCm.Parameters.AddWithValue("@colID", MissionData(1))
            SQLCm.Parameters.AddWithValue("@colMissionName", MissionData(2))
            SQLCm.Parameters.AddWithValue("@colIconID", MissionData(3))
            SQLCm.Parameters.AddWithValue("@colStarName", MissionData(4))
            SQLCm.Parameters.AddWithValue("@colStarID", MissionData(5))
            SQLCm.Parameters.AddWithValue("@colStationName", MissionData(6))
            SQLCm.Parameters.AddWithValue("@colStationID", MissionData(7))
            SQLCm.Parameters.AddWithValue("@colFaction", MissionData(8))
            SQLCm.Parameters.AddWithValue("@colInfluence", MissionData(9))
            SQLCm.Parameters.AddWithValue("@colReputation", MissionData(10))
            SQLCm.Parameters.AddWithValue("@colCommodity", MissionData(11))
            SQLCm.Parameters.AddWithValue("@colCount", MissionData(12))
            SQLCm.Parameters.AddWithValue("@colTargetName", MissionData(13))
            SQLCm.Parameters.AddWithValue("@colTargetType", MissionData(14))
            SQLCm.Parameters.AddWithValue("@colTargetFaction", MissionData(15))
            SQLCm.Parameters.AddWithValue("@colKillCount", MissionData(16))
            SQLCm.Parameters.AddWithValue("@colPassengerCount", MissionData(17))
            SQLCm.Parameters.AddWithValue("@colPassengerVIP", MissionData(18))
            SQLCm.Parameters.AddWithValue("@colPassengerWanted", MissionData(19))
            SQLCm.Parameters.AddWithValue("@colPassengerType", MissionData(20))
            SQLCm.Parameters.AddWithValue("@colNotes", MissionData(21))
            SQLCm.Parameters.AddWithValue("@colExpire", MissionData(22))
            SQLCm.Parameters.AddWithValue("@colStarted", MissionData(23))
            SQLCm.Parameters.AddWithValue("@colStartStarName", MissionData(24))
            SQLCm.Parameters.AddWithValue("@colStartStarID", MissionData(25))
            SQLCm.Parameters.AddWithValue("@colNote", MissionData(26))
            SQLCm.Parameters.AddWithValue("@colReward", MissionData(27))
            SQLCm.ExecuteNonQuery()

            ' With DataCount = 100, AzDatabase = 30 and AzDatabase2 = 20, the label runs from 51
            ' to 80; SQLite_Transfer_DBMissionHistory called with 20 rows then runs it from 81 to
            ' 100.
            VELRELIN_Launcher_UI.ENT_Missions.Text = Format(DataCount - AzDatabase - AzDatabase2 + iCount, "###,###,###,##0")
            Application.DoEvents()
            If Transfer_Halted = True Then Exit For
        Next

        'End Transfer
        SQLCm = New SQLiteCommand("end", SQLCr)
        SQLCm.ExecuteNonQuery()
        SQLCm.Dispose()
        SQLCr.Close()
        SQLCr.Dispose()
    End Sub

    'TRANSFER SQLITE. MISSION HISTORY DATA
    Public Sub SQLite_Transfer_DBMissionHistory(DBFullName As String, Ar_Database As Object, AzDatabase As Integer)
        'Open Transfer DB
        Dim SQLCr As SQLiteConnection
        Dim SQLCm As SQLiteCommand
        Dim SQLQry As String
        SQLCr = New SQLiteConnection
        SQLCr.ConnectionString = "Data Source=" & DBFullName & ";"
        SQLCr.Open()
        SQLCm = New SQLiteCommand("begin", SQLCr)
        SQLCm.ExecuteNonQuery()

        'Start Transfer.
        SQLCm.CommandText = ""
        For iCount = 1 To AzDatabase
            ' Exactly 28 columns are copied into MissionHistoryData, and all 28 are bound, ID
            ' included.
            For iCallDatabase = 1 To 28
                MissionHistoryData(iCallDatabase) = Ar_Database(iCount, iCallDatabase)
            Next

            SQLQry = "INSERT INTO public_MissionHistory (ID, `MissionName`,`IconID`,`StarName`,`StarID`,`StationName`,`StationID`,`Faction`,`Influence`,`Reputation`,`Commodity`,`Count`,`TargetName`,`TargetType`,`TargetFaction`,`KillCount`,`PassengerCount`,`PassengerVIP`,`PassengerWanted`,`PassengerType`,`Notes`,`Expired`,`Started`,`Success`,`Aborted`,`Rewards`,`StartStarName`,`StartStarID`) VALUES (@colID,@colMissionName,@colIconID,@colStarName,@colStarID,@colStationName,@colStationID,@colFaction,@colInfluence,@colReputation,@colCommodity,@colCount,@colTargetName,@colTargetType,@colTargetFaction,@colKillCount,@colPassengerCount,@colPassengerVIP,@colPassengerWanted,@colPassengerType,@colNotes,@colExpired,@colStarted,@colSuccess,@colAborted,@colRewards,@colStartStarName,@colStartStarID)"
            SQLCm = New SQLiteCommand(SQLQry, SQLCr)

            SQLCm.Parameters.AddWithValue("@colID", MissionHistoryData(1))
            SQLCm.Parameters.AddWithValue("@colMissionName", MissionHistoryData(2))
            SQLCm.Parameters.AddWithValue("@colIconID", MissionHistoryData(3))
            SQLCm.Parameters.AddWithValue("@colStarName", MissionHistoryData(4))
            SQLCm.Parameters.AddWithValue("@colStarID", MissionHistoryData(5))
            SQLCm.Parameters.AddWithValue("@colStationName", MissionHistoryData(6))
            SQLCm.Parameters.AddWithValue("@colStationID", MissionHistoryData(7))
            SQLCm.Parameters.AddWithValue("@colFaction", MissionHistoryData(8))
            SQLCm.Parameters.AddWithValue("@colInfluence", MissionHistoryData(9))
            SQLCm.Parameters.AddWithValue("@colReputation", MissionHistoryData(10))
            SQLCm.Parameters.AddWithValue("@colCommodity", MissionHistoryData(11))
            SQLCm.Parameters.AddWithValue("@colCount", MissionHistoryData(12))
            SQLCm.Parameters.AddWithValue("@colTargetName", MissionHistoryData(13))
            SQLCm.Parameters.AddWithValue("@colTargetType", MissionHistoryData(14))
            SQLCm.Parameters.AddWithValue("@colTargetFaction", MissionHistoryData(15))
            SQLCm.Parameters.AddWithValue("@colKillCount", MissionHistoryData(16))
            SQLCm.Parameters.AddWithValue("@colPassengerCount", MissionHistoryData(17))
            SQLCm.Parameters.AddWithValue("@colPassengerVIP", MissionHistoryData(18))
            SQLCm.Parameters.AddWithValue("@colPassengerWanted", MissionHistoryData(19))
            SQLCm.Parameters.AddWithValue("@colPassengerType", MissionHistoryData(20))
            SQLCm.Parameters.AddWithValue("@colNotes", MissionHistoryData(21))
            SQLCm.Parameters.AddWithValue("@colExpired", MissionHistoryData(22))
            SQLCm.Parameters.AddWithValue("@colStarted", MissionHistoryData(23))
            SQLCm.Parameters.AddWithValue("@colSuccess", MissionHistoryData(24))
            SQLCm.Parameters.AddWithValue("@colAborted", MissionHistoryData(25))
            SQLCm.Parameters.AddWithValue("@colRewards", MissionHistoryData(26))
            SQLCm.Parameters.AddWithValue("@colStartStarName", MissionHistoryData(27))
            SQLCm.Parameters.AddWithValue("@colStartStarID", MissionHistoryData(28))
            SQLCm.ExecuteNonQuery()

            ' Ends at DataCount on the same label the missions routine uses, following on from its
            ' last value.
            VELRELIN_Launcher_UI.ENT_Missions.Text = Format(DataCount - AzDatabase + iCount, "###,###,###,##0")
            Application.DoEvents()
            If Transfer_Halted = True Then Exit For
        Next

        'End Transfer
        SQLCm = New SQLiteCommand("end", SQLCr)
        SQLCm.ExecuteNonQuery()
        SQLCm.Dispose()
        SQLCr.Close()
        SQLCr.Dispose()
    End Sub

    'TRANSFER SQLITE. BOUNTY DATA
    Public Sub SQLite_Transfer_DBBounty(DBFullName As String, Ar_Database As Object, AzDatabase As Integer, AzDatabase2 As Integer, AzDatabase3 As Integer, AzDatabase4 As Integer)
        'Open Transfer DB
        Dim SQLCr As SQLiteConnection
        Dim SQLCm As SQLiteCommand
        Dim SQLQry As String
        SQLCr = New SQLiteConnection
        SQLCr.ConnectionString = "Data Source=" & DBFullName & ";"
        SQLCr.Open()
        SQLCm = New SQLiteCommand("begin", SQLCr)
        SQLCm.ExecuteNonQuery()

        'Start Transfer.
        SQLCm.CommandText = ""
        For iCount = 1 To AzDatabase
            ' Dim with a bound inside the loop creates a new array each pass, indexes 0 to 6, so
            ' no value leaks from the previous row.
            Dim Ar_Bounty(6)
            For iCallDatabase = 1 To 6
                Ar_Bounty(iCallDatabase) = Ar_Database(iCount, iCallDatabase)
            Next
            ' Only position 6 gets a default for Nothing; position 1 is copied but not inserted.
            If IsNothing(Ar_Bounty(6)) Then Ar_Bounty(6) = 0

            SQLQry = "INSERT INTO public_Bounty (`Faction`,`Victim`,`Target`,`Reward`,`StarID`) VALUES (@colFaction,@colVictim,@colTarget,@colReward,@colStarID)"
            SQLCm = New SQLiteCommand(SQLQry, SQLCr)

            SQLCm.Parameters.AddWithValue("@colFaction", Ar_Bounty(2))
            SQLCm.Parameters.AddWithValue("@colVictim", Ar_Bounty(3))
            SQLCm.Parameters.AddWithValue("@colTarget", Ar_Bounty(4))
            SQLCm.Parameters.AddWithValue("@colReward", Ar_Bounty(5))
            SQLCm.Parameters.AddWithValue("@colStarID", Ar_Bounty(6))
            SQLCm.ExecuteNonQuery()

            ' Four earlier batch sizes are taken off DataCount: with DataCount = 1000, AzDatabase
            ' = 50 and the other three 100, 200 and 300, the label runs from 351 to 400.
            VELRELIN_Launcher_UI.ENT_History.Text = Format(DataCount - AzDatabase - AzDatabase2 - AzDatabase3 - AzDatabase4 + iCount, "###,###,###,##0")
            Application.DoEvents()
            If Transfer_Halted = True Then Exit For
        Next

        'End Transfer
        SQLCm = New SQLiteCommand("end", SQLCr)
        SQLCm.ExecuteNonQuery()
        SQLCm.Dispose()
        SQLCr.Close()
        SQLCr.Dispose()
    End Sub

    'TRANSFER SQLITE. HISTORY BOUNTY DATA
    Public Sub SQLite_Transfer_DBHistoryBounty(DBFullName As String, Ar_Database As Object, AzDatabase As Integer, AzDatabase2 As Integer, AzDatabase3 As Integer)
        'Open Transfer DB
        Dim SQLCr As SQLiteConnection
        Dim SQLCm As SQLiteCommand
        Dim SQLQry As String
        SQLCr = New SQLiteConnection
        SQLCr.ConnectionString = "Data Source=" & DBFullName & ";"
        SQLCr.Open()
        SQLCm = New SQLiteCommand("begin", SQLCr)
        SQLCm.ExecuteNonQuery()

        'Start Transfer.
        SQLCm.CommandText = ""
        For iCount = 1 To AzDatabase
            Dim Ar_Bounty(7)
            For iCallDatabase = 1 To 7
                Ar_Bounty(iCallDatabase) = Ar_Database(iCount, iCallDatabase)
            Next
            ' Positions 6 and 7 default to 0 when Nothing; position 1 is copied but not inserted.
            If IsNothing(Ar_Bounty(6)) Then Ar_Bounty(6) = 0
            If IsNothing(Ar_Bounty(7)) Then Ar_Bounty(7) = 0

            SQLQry = "INSERT INTO public_History_Bounty (`Faction`,`Victim`,`Target`,`Reward`,`StarID`,`Redeem`) VALUES (@colFaction,@colVictim,@colTarget,@colReward,@colStarID,@colRedeem)"
            SQLCm = New SQLiteCommand(SQLQry, SQLCr)

            SQLCm.Parameters.AddWithValue("@colFaction", Ar_Bounty(2))
            SQLCm.Parameters.AddWithValue("@colVictim", Ar_Bounty(3))
            SQLCm.Parameters.AddWithValue("@colTarget", Ar_Bounty(4))
            SQLCm.Parameters.AddWithValue("@colReward", Ar_Bounty(5))
            SQLCm.Parameters.AddWithValue("@colStarID", Ar_Bounty(6))
            SQLCm.Parameters.AddWithValue("@colRedeem", Ar_Bounty(7))
            SQLCm.ExecuteNonQuery()

            ' Three batch sizes are taken off DataCount, so this batch fills the span of the
            ' shared history label just before the last AzDatabase2 and AzDatabase3 rows.
            VELRELIN_Launcher_UI.ENT_History.Text = Format(DataCount - AzDatabase - AzDatabase2 - AzDatabase3 + iCount, "###,###,###,##0")
            Application.DoEvents()
            If Transfer_Halted = True Then Exit For
        Next

        'End Transfer
        SQLCm = New SQLiteCommand("end", SQLCr)
        SQLCm.ExecuteNonQuery()
        SQLCm.Dispose()
        SQLCr.Close()
        SQLCr.Dispose()
    End Sub

    'TRANSFER SQLITE. HISTORY CASH DATA
    Public Sub SQLite_Transfer_DBHistory(DBFullName As String, Ar_Database As Object, AzDatabase As Integer, AzDatabase2 As Integer)
        'Open Transfer DB
        Dim SQLCr As SQLiteConnection
        Dim SQLCm As SQLiteCommand
        Dim SQLQry As String
        SQLCr = New SQLiteConnection
        SQLCr.ConnectionString = "Data Source=" & DBFullName & ";"
        SQLCr.Open()
        SQLCm = New SQLiteCommand("begin", SQLCr)
        SQLCm.ExecuteNonQuery()

        'Start Transfer.
        SQLCm.CommandText = ""
        For iCount = 1 To AzDatabase
            ' The width of HistoryData sets the copy; position 1 is not inserted and positions 2
            ' to 20 are.
            For iCallDatabase = 1 To UBound(HistoryData)
                HistoryData(iCallDatabase) = Ar_Database(iCount, iCallDatabase)
            Next

            SQLQry = "INSERT INTO public_History_Cash (`Cash`,`Bounty`,`Mission`,`Exploration`,`Trade`,`Combat`,`Smuggling`,`Powerplay`,`Shipyard`,`Module`,`Restock`,`Repair`,`Refuel`,`Fine`,`Loan`,`Crew`,`Donation`,`Gear`,`Travel`) VALUES (@ColCash,@colBounty,@colMission,@colExploration,@colTrade,@colCombat,@colSmuggling,@colPowerplay,@colShipyard,@colModule,@colRestock,@colRepair,@colRefuel,@colFine,@colLoan,@colCrew,@colDonation,@colGear,@colTravel)"
            SQLCm = New SQLiteCommand(SQLQry, SQLCr)

            SQLCm.Parameters.AddWithValue("@ColCash", HistoryData(2))
            SQLCm.Parameters.AddWithValue("@colBounty", HistoryData(3))
            SQLCm.Parameters.AddWithValue("@colMission", HistoryData(4))
            SQLCm.Parameters.AddWithValue("@colExploration", HistoryData(5))
            SQLCm.Parameters.AddWithValue("@colTrade", HistoryData(6))
            SQLCm.Parameters.AddWithValue("@colCombat", HistoryData(7))
            SQLCm.Parameters.AddWithValue("@colSmuggling", HistoryData(8))
            SQLCm.Parameters.AddWithValue("@colPowerplay", HistoryData(9))
            SQLCm.Parameters.AddWithValue("@colShipyard", HistoryData(10))
            SQLCm.Parameters.AddWithValue("@colModule", HistoryData(11))
            SQLCm.Parameters.AddWithValue("@colRestock", HistoryData(12))
            SQLCm.Parameters.AddWithValue("@colRepair", HistoryData(13))
            SQLCm.Parameters.AddWithValue("@colRefuel", HistoryData(14))
            SQLCm.Parameters.AddWithValue("@colFine", HistoryData(15))
            SQLCm.Parameters.AddWithValue("@colLoan", HistoryData(16))
            SQLCm.Parameters.AddWithValue("@colCrew", HistoryData(17))
            SQLCm.Parameters.AddWithValue("@colDonation", HistoryData(18))
            SQLCm.Parameters.AddWithValue("@colGear", HistoryData(19))
            SQLCm.Parameters.AddWithValue("@colTravel", HistoryData(20))
            SQLCm.ExecuteNonQuery()

            ' With DataCount = 600, AzDatabase = 100 and AzDatabase2 = 50, the label runs from 451
            ' to 550.
            VELRELIN_Launcher_UI.ENT_History.Text = Format(DataCount - AzDatabase - AzDatabase2 + iCount, "###,###,###,##0")
            Application.DoEvents()
            If Transfer_Halted = True Then Exit For
        Next

        'End Transfer
        SQLCm = New SQLiteCommand("end", SQLCr)
        SQLCm.ExecuteNonQuery()
        SQLCm.Dispose()
        SQLCr.Close()
        SQLCr.Dispose()
    End Sub

    'TRANSFER SQLITE. HISTORY COMMODITY DATA
    Public Sub SQLite_Transfer_DBHistoryCom(DBFullName As String, Ar_Database As Object, AzDatabase As Integer)
        'Open Transfer DB
        Dim SQLCr As SQLiteConnection
        Dim SQLCm As SQLiteCommand
        Dim SQLQry As String
        SQLCr = New SQLiteConnection
        SQLCr.ConnectionString = "Data Source=" & DBFullName & ";"
        SQLCr.Open()
        SQLCm = New SQLiteCommand("begin", SQLCr)
        SQLCm.ExecuteNonQuery()

        'Start Transfer.
        SQLCm.CommandText = ""
        For iCount = 1 To AzDatabase
            ' Only two slots of HistoryData are overwritten; later slots keep values from any
            ' earlier cash transfer, but only slots 1 and 2 are bound.
            For iCallDatabase = 1 To 2
                HistoryData(iCallDatabase) = Ar_Database(iCount, iCallDatabase)
            Next

            SQLQry = "INSERT INTO public_History_Commodity (`GoodID`,`Average`) VALUES (@ColGoodID,@colAverage)"
            SQLCm = New SQLiteCommand(SQLQry, SQLCr)

            SQLCm.Parameters.AddWithValue("@ColGoodID", HistoryData(1))
            SQLCm.Parameters.AddWithValue("@colAverage", HistoryData(2))
            SQLCm.ExecuteNonQuery()

            ' The label ends at DataCount, as in the other history routines that share it.
            VELRELIN_Launcher_UI.ENT_History.Text = Format(DataCount - AzDatabase + iCount, "###,###,###,##0")
            Application.DoEvents()
            If Transfer_Halted = True Then Exit For
        Next

        'End Transfer
        SQLCm = New SQLiteCommand("end", SQLCr)
        SQLCm.ExecuteNonQuery()
        SQLCm.Dispose()
        SQLCr.Close()
        SQLCr.Dispose()
    End Sub

    'SQLITE. Export new updates.
    Public Sub SQLite_COV_Export_Add(DBFullName As String, TableName As String)
        ' Adds one row to one of four tables from the shared WareData or LangData buffers, which
        ' the caller fills before the call. Errors are caught and shown in a message box.
        Dim SQLCr As New SQLiteConnection
        Try
            'SQLite Version
            Dim SQLCm As SQLiteCommand
            Dim SQLQry As String
            SQLCr.ConnectionString = "Data Source=" & DBFullName & ";"
            SQLCr.Open()
            SQLCm = New SQLiteCommand("begin", SQLCr)
            SQLCm.ExecuteNonQuery()

            SQLCm.CommandText = ""
            ' Goods and Rares both read WareData, while LOC_Goods and LOC_Rares both read
            ' LangData. A TableName that matches none still runs begin and end with nothing
            ' between.
            If TableName = "Goods" Then
                SQLQry = "INSERT INTO public_Goods (ID, `Tradegood`,`Category`,`AvgPrice`,`EDDB_ID`) VALUES (@colID,@colTradegood,@colCategory,@colAvgPrice,@colEDDB_ID)"
                SQLCm = New SQLiteCommand(SQLQry, SQLCr)

                SQLCm.Parameters.AddWithValue("@colID", WareData(1))
                SQLCm.Parameters.AddWithValue("@colTradegood", WareData(2))
                SQLCm.Parameters.AddWithValue("@colCategory", WareData(3))
                SQLCm.Parameters.AddWithValue("@colAvgPrice", WareData(4))
                SQLCm.Parameters.AddWithValue("@colEDDB_ID", WareData(5))
                SQLCm.ExecuteNonQuery()
            End If
            If TableName = "LOC_Goods" Then
                SQLQry = "INSERT INTO public_LOC_Goods (ID, `English`,`German`,`French`,`Russian`,`Spanish`) VALUES (@colID,@colEnglish,@colGerman,@colFrench,@colRussian,@colSpanish)"
                SQLCm = New SQLiteCommand(SQLQry, SQLCr)

                SQLCm.Parameters.AddWithValue("@colID", LangData(1))
                SQLCm.Parameters.AddWithValue("@colEnglish", LangData(2))
                SQLCm.Parameters.AddWithValue("@colGerman", LangData(3))
                SQLCm.Parameters.AddWithValue("@colFrench", LangData(4))
                SQLCm.Parameters.AddWithValue("@colRussian", LangData(5))
                SQLCm.Parameters.AddWithValue("@colSpanish", LangData(6))
                SQLCm.ExecuteNonQuery()
            End If

            If TableName = "Rares" Then
                SQLQry = "INSERT INTO public_Rares (ID, `RareName`,`Category`,`Price`,`StarSystem`,`Station`) VALUES (@colID,@colRareName,@colCategory,@colPrice,@colStar,@colStation)"
                SQLCm = New SQLiteCommand(SQLQry, SQLCr)

                SQLCm.Parameters.AddWithValue("@colID", WareData(1))
                SQLCm.Parameters.AddWithValue("@colRareName", WareData(2))
                SQLCm.Parameters.AddWithValue("@colCategory", WareData(3))
                SQLCm.Parameters.AddWithValue("@colPrice", WareData(4))
                SQLCm.Parameters.AddWithValue("@colStar", WareData(5))
                SQLCm.Parameters.AddWithValue("@colStation", WareData(6))
                SQLCm.ExecuteNonQuery()
            End If
            If TableName = "LOC_Rares" Then
                SQLQry = "INSERT INTO public_LOC_Rares (ID, `English`,`German`,`French`,`Russian`,`Spanish`) VALUES (@colID,@colEnglish,@colGerman,@colFrench,@colRussian,@colSpanish)"
                SQLCm = New SQLiteCommand(SQLQry, SQLCr)

                SQLCm.Parameters.AddWithValue("@colID", LangData(1))
                SQLCm.Parameters.AddWithValue("@colEnglish", LangData(2))
                SQLCm.Parameters.AddWithValue("@colGerman", LangData(3))
                SQLCm.Parameters.AddWithValue("@colFrench", LangData(4))
                SQLCm.Parameters.AddWithValue("@colRussian", LangData(5))
                SQLCm.Parameters.AddWithValue("@colSpanish", LangData(6))
                SQLCm.ExecuteNonQuery()
            End If

            ' end commits the single insert made above.
            SQLCm = New SQLiteCommand("end", SQLCr)
            SQLCm.ExecuteNonQuery()
            SQLCm.Dispose()
            SQLCr.Close()
            SQLCr.Dispose()
        Catch ex As Exception
            MsgBox("Error on SQL Export! Table: " & TableName & vbCrLf &
                   " Error Message: " & ex.Message)
        End Try
    End Sub

End Module
