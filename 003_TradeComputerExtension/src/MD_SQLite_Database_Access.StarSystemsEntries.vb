' Writes the program's star-system data to its SQLite files. The routines update a single
' public_Stars row from StarData, point duplicate entries at a star's ID, clear the star table,
' update the rows flagged in SSUpdate, insert the rows held in Ar_NHRF_Add, and upgrade older
' schemas of both the DB file and the TDM copy. Every routine follows the same order: wait until
' DatabaseOpen.Stars is False, set it, open its own connection, run its statements between begin
' and end, then close the connection. The shared flag is the only coordination between them, and
' it is cleared in Finally so that a failure in one routine does not block the next. Input reaches
' the routines through module-level state rather than parameters.
Imports System.Data.SQLite

Partial Module MD_SQLite_Database_Access

    ''' <summary>
    ''' Writes the 19 values in StarData back to the public_Stars row whose ID is StarData(1),
    ''' overwriting every column of that row except ID. StarData_Check runs first, with the flag
    ''' already held, and a resulting ID of 0 means nothing is written.
    ''' </summary>
    Public Sub DB_StarSystems_ModEntry()

        ' Waits while another star-database routine holds the flag. DoEvents keeps the window
        ' processing messages during the wait.
        Do While DatabaseOpen.Stars
            Application.DoEvents()
        Loop

        ' Set before anything else, including the early return below, so no other star routine can
        ' start until this one clears it.
        DatabaseOpen.Stars = True

        StarData_Check()
        ' An ID of 0 is treated as no stored row to update, so the routine returns without opening
        ' the database.
        If StarData(1) = 0 Then
            ' This exit lies before the Try, so Finally does not run for it. The flag has to be
            ' cleared here by hand, or every later star routine would wait for ever.
            DatabaseOpen.Stars = False
            Return
        End If

        Dim sCommand As String
        Dim sqlConnection1 As New SQLiteConnection
        Dim sqlCmd1 As SQLiteCommand
        Try
            ' Each call opens its own connection to DB\VELRELIN_Stars.db under AppPath, and
            ' nothing stays open between calls.
            sqlConnection1.ConnectionString = "Data Source=" & AppPath & "\DB\" & "VELRELIN_Stars.db;"
            sqlConnection1.Open()

            ' begin opens an explicit transaction, so the UPDATE is committed only at end and the
            ' Catch can roll it back. In SQLite, end is a synonym for COMMIT.
            sqlCmd1 = New SQLiteCommand("begin", sqlConnection1)
            sqlCmd1.ExecuteNonQuery()

            ' The WHERE matches on ID alone, so if no row has that ID the statement changes
            ' nothing and raises no error.
            sCommand = "UPDATE public_Stars SET `StarName`=@colName, `X`=@colX, `Y`=@colY, `Z`=@colZ, `State`=@colState, `Note`=@colNote, `Class`=@colClass, `Faction`=@colFaction, `FactionState`=@colFactionState, `Government`=@colGov, `Security`=@colSec, `Economy`=@colEco, `Allegiance`=@colAll, `Population`=@colPop, `LastUpdate`=@colLastUpdate, `PowerID`=@colPID, `SystemAddress`=@colAddress, `Visits`=@colVisits WHERE ID=@colID"
            sqlCmd1 = New SQLiteCommand(sCommand, sqlConnection1)
            ' Parameters are matched by name, not by position, so the order of these calls does
            ' not matter. What must stay aligned is the StarData index for each column, from 1 for
            ' ID through 19 for Visits.
            sqlCmd1.Parameters.AddWithValue("@colID", StarData(1))
            sqlCmd1.Parameters.AddWithValue("@colName", StarData(2))
            sqlCmd1.Parameters.AddWithValue("@colX", StarData(3))
            sqlCmd1.Parameters.AddWithValue("@colY", StarData(4))
            sqlCmd1.Parameters.AddWithValue("@colZ", StarData(5))
            sqlCmd1.Parameters.AddWithValue("@colState", StarData(6))
            sqlCmd1.Parameters.AddWithValue("@colNote", StarData(7))
            sqlCmd1.Parameters.AddWithValue("@colClass", StarData(8))
            sqlCmd1.Parameters.AddWithValue("@colFaction", StarData(9))
            sqlCmd1.Parameters.AddWithValue("@colFactionState", StarData(10))
            sqlCmd1.Parameters.AddWithValue("@colGov", StarData(11))
            sqlCmd1.Parameters.AddWithValue("@colSec", StarData(12))
            sqlCmd1.Parameters.AddWithValue("@colEco", StarData(13))
            sqlCmd1.Parameters.AddWithValue("@colAll", StarData(14))
            sqlCmd1.Parameters.AddWithValue("@colPop", StarData(15))
            sqlCmd1.Parameters.AddWithValue("@colLastUpdate", StarData(16))
            sqlCmd1.Parameters.AddWithValue("@colPID", StarData(17))
            sqlCmd1.Parameters.AddWithValue("@colAddress", StarData(18))
            sqlCmd1.Parameters.AddWithValue("@colVisits", StarData(19))
            sqlCmd1.ExecuteNonQuery()

            ' Commits the update. The connection is then closed and disposed, releasing the file
            ' before Finally clears the flag.
            sqlCmd1 = New SQLiteCommand("end", sqlConnection1)
            sqlCmd1.ExecuteNonQuery()
            sqlCmd1.Dispose()
            sqlConnection1.Close()
            sqlConnection1.Dispose()
        Catch
            ' A statement that throws leaves its transaction open: it is rolled back and the
            ' connection closed, so the file is not left locked.
            If sqlConnection1.State = ConnectionState.Open AndAlso Not sqlConnection1.AutoCommit Then sqlCmd1 = New SQLiteCommand("rollback", sqlConnection1) : sqlCmd1.ExecuteNonQuery()
            ' Disposing also closes the connection, whether or not the rollback above ran. Throw
            ' then passes the original exception on to the caller with its stack trace.
            sqlConnection1.Dispose()
            Throw
        Finally
            ' The flag is cleared on every path out, an exception included, or later callers wait
            ' forever.
            DatabaseOpen.Stars = False
        End Try

    End Sub

    ''' <summary>
    ''' Sets StarID to Current.StarID on each public_Duplicates row whose StarX, StarY and StarZ
    ''' equal Current's position, tying those entries to that star. If no row matches, the table is
    ''' left unchanged.
    ''' </summary>
    Public Sub DB_StarSystems_DuplicatesModEntry()

        Do While DatabaseOpen.Stars
            Application.DoEvents()
        Loop

        DatabaseOpen.Stars = True

        Dim sCommand As String

        Dim sqlConnection1 As New SQLiteConnection
        Dim sqlCmd1 As SQLiteCommand
        Try
            sqlConnection1.ConnectionString = "Data Source=" & AppPath & "\DB\" & "VELRELIN_Stars.db;"
            sqlConnection1.Open()

            sqlCmd1 = New SQLiteCommand("begin", sqlConnection1)
            sqlCmd1.ExecuteNonQuery()

            sCommand = "UPDATE public_Duplicates SET `StarID`=@colStarID WHERE StarX=@colStarX AND StarY=@colStarY AND StarZ=@colStarZ"
            sqlCmd1 = New SQLiteCommand(sCommand, sqlConnection1)
            ' The three coordinates are compared for equality, so a stored position that differs
            ' from Current's in any component is not matched.
            sqlCmd1.Parameters.AddWithValue("@colStarX", Current.StarPosX)
            sqlCmd1.Parameters.AddWithValue("@colStarY", Current.StarPosY)
            sqlCmd1.Parameters.AddWithValue("@colStarZ", Current.StarPosZ)
            sqlCmd1.Parameters.AddWithValue("@colStarID", Current.StarID)
            sqlCmd1.ExecuteNonQuery()

            sqlCmd1 = New SQLiteCommand("end", sqlConnection1)
            sqlCmd1.ExecuteNonQuery()
            sqlCmd1.Dispose()
            sqlConnection1.Close()
            sqlConnection1.Dispose()
        Catch
            If sqlConnection1.State = ConnectionState.Open AndAlso Not sqlConnection1.AutoCommit Then sqlCmd1 = New SQLiteCommand("rollback", sqlConnection1) : sqlCmd1.ExecuteNonQuery()
            sqlConnection1.Dispose()
            Throw
        Finally
            DatabaseOpen.Stars = False
        End Try


    End Sub

    ''' <summary>
    ''' Deletes every row of public_Stars inside one transaction, leaving the table and its columns
    ''' in place. A failure before end rolls the whole delete back.
    ''' </summary>
    Public Sub DB_StarSystems_DelEntries()

        Do While DatabaseOpen.Stars
            Application.DoEvents()
        Loop

        DatabaseOpen.Stars = True

        Dim sCommand As String

        Dim sqlConnection1 As New SQLiteConnection
        Dim sqlCmd1 As SQLiteCommand
        Try
            sqlConnection1.ConnectionString = "Data Source=" & AppPath & "\DB\" & "VELRELIN_Stars.db;"
            sqlConnection1.Open()
            sqlCmd1 = New SQLiteCommand("begin", sqlConnection1)
            sqlCmd1.ExecuteNonQuery()


            sCommand = "DELETE FROM public_Stars"
            ' The begin command object is reused by changing its CommandText. It is still bound to
            ' the open connection, so the DELETE runs inside the transaction just started.
            sqlCmd1.CommandText = sCommand
            sqlCmd1.ExecuteNonQuery()


            sqlCmd1 = New SQLiteCommand("end", sqlConnection1)
            sqlCmd1.ExecuteNonQuery()
            sqlCmd1.Dispose()
            sqlConnection1.Close()
            sqlConnection1.Dispose()
        Catch
            If sqlConnection1.State = ConnectionState.Open AndAlso Not sqlConnection1.AutoCommit Then sqlCmd1 = New SQLiteCommand("rollback", sqlConnection1) : sqlCmd1.ExecuteNonQuery()
            sqlConnection1.Dispose()
            Throw
        Finally
            DatabaseOpen.Stars = False
        End Try

    End Sub

    ''' <summary>
    ''' Upgrades an older VELRELIN_Stars.db schema. DataCount holds the current column count of
    ''' public_Stars. The original table has 8 columns, and each step adds columns and advances the
    ''' count to match.
    ''' </summary>
    Public Sub DB_StarSystems_AddColumn()

        Do While DatabaseOpen.Stars
            Application.DoEvents()
        Loop

        DatabaseOpen.Stars = True

        Dim sCommand As String

        Dim sqlConnection1 As New SQLiteConnection
        Dim sqlCmd1 As SQLiteCommand
        Try
            sqlConnection1.ConnectionString = "Data Source=" & AppPath & "\DB\" & "VELRELIN_Stars.db;"
            sqlConnection1.Open()
            ' All ALTER statements of this call share one transaction, so at end either every
            ' added column is committed or, on failure, none is.
            sqlCmd1 = New SQLiteCommand("begin", sqlConnection1)
            sqlCmd1.ExecuteNonQuery()

            ' The steps are separate Ifs, not ElseIf, so each step that runs moves DataCount on to
            ' the next test and the chain cascades. For example, DataCount = 16 adds PowerID,
            ' SystemAddress and Visits in turn and ends at 19. A count of 19, or any count outside
            ' 8 to 18, adds nothing.
            If DataCount = 8 Then

                sCommand = "ALTER TABLE public_Stars ADD COLUMN `Faction` Char(255)"
                sqlCmd1 = New SQLiteCommand(sCommand, sqlConnection1)
                sqlCmd1.ExecuteNonQuery()

                sCommand = "ALTER TABLE public_Stars ADD COLUMN `FactionState` Char(255)"
                sqlCmd1 = New SQLiteCommand(sCommand, sqlConnection1)
                sqlCmd1.ExecuteNonQuery()

                sCommand = "ALTER TABLE public_Stars ADD COLUMN `Government` Char(255)"
                sqlCmd1 = New SQLiteCommand(sCommand, sqlConnection1)
                sqlCmd1.ExecuteNonQuery()

                sCommand = "ALTER TABLE public_Stars ADD COLUMN `Security` Char(255)"
                sqlCmd1 = New SQLiteCommand(sCommand, sqlConnection1)
                sqlCmd1.ExecuteNonQuery()

                sCommand = "ALTER TABLE public_Stars ADD COLUMN `Economy` Char(255)"
                sqlCmd1 = New SQLiteCommand(sCommand, sqlConnection1)
                sqlCmd1.ExecuteNonQuery()

                sCommand = "ALTER TABLE public_Stars ADD COLUMN `Allegiance` Char(255)"
                sqlCmd1 = New SQLiteCommand(sCommand, sqlConnection1)
                sqlCmd1.ExecuteNonQuery()

                ' Six columns were added, so the count advances from 8 to 14, which is the value
                ' the next step tests.
                DataCount = 14

            End If

            If DataCount = 14 Then

                sCommand = "ALTER TABLE public_Stars ADD COLUMN `Population` Char(255)"
                sqlCmd1 = New SQLiteCommand(sCommand, sqlConnection1)
                sqlCmd1.ExecuteNonQuery()

                DataCount = 15

            End If
            If DataCount = 15 Then

                ' With DEFAULT 0, rows already in the table read 0 in the new column. The
                ' Char(255) columns added above have no default, so existing rows hold NULL in
                ' them.
                sCommand = "ALTER TABLE public_Stars ADD COLUMN `LastUpdate` Integer DEFAULT 0"
                sqlCmd1 = New SQLiteCommand(sCommand, sqlConnection1)
                sqlCmd1.ExecuteNonQuery()

                DataCount = 16

            End If
            If DataCount = 16 Then

                sCommand = "ALTER TABLE public_Stars ADD COLUMN `PowerID` Integer DEFAULT 0"
                sqlCmd1 = New SQLiteCommand(sCommand, sqlConnection1)
                sqlCmd1.ExecuteNonQuery()

                DataCount = 17

            End If
            If DataCount = 17 Then

                sCommand = "ALTER TABLE public_Stars ADD COLUMN `SystemAddress` BIGINT DEFAULT 0"
                sqlCmd1 = New SQLiteCommand(sCommand, sqlConnection1)
                sqlCmd1.ExecuteNonQuery()

                DataCount = 18

            End If
            If DataCount = 18 Then

                sCommand = "ALTER TABLE public_Stars ADD COLUMN `Visits` Integer DEFAULT 0"
                sqlCmd1 = New SQLiteCommand(sCommand, sqlConnection1)
                sqlCmd1.ExecuteNonQuery()

                DataCount = 19

            End If

            ' Commits every column added in this call together. DataCount has already been
            ' advanced in memory as each step ran.
            sqlCmd1 = New SQLiteCommand("end", sqlConnection1)
            sqlCmd1.ExecuteNonQuery()
            sqlCmd1.Dispose()
            sqlConnection1.Close()
            sqlConnection1.Dispose()
        Catch
            If sqlConnection1.State = ConnectionState.Open AndAlso Not sqlConnection1.AutoCommit Then sqlCmd1 = New SQLiteCommand("rollback", sqlConnection1) : sqlCmd1.ExecuteNonQuery()
            sqlConnection1.Dispose()
            Throw
        Finally
            DatabaseOpen.Stars = False
        End Try

    End Sub

    ''' <summary>
    ''' Same upgrade chain as DB_StarSystems_AddColumn, applied to VELRELIN_Stars.tdm in the TDM folder.
    ''' It reads and advances the same DataCount, so the count must describe this file's columns
    ''' when this is called. A change to one chain belongs in the other as well.
    ''' </summary>
    Public Sub DB_StarSystems_AddColumn_TDM()

        Do While DatabaseOpen.Stars
            Application.DoEvents()
        Loop

        DatabaseOpen.Stars = True

        Dim sCommand As String

        Dim sqlConnection1 As New SQLiteConnection
        Dim sqlCmd1 As SQLiteCommand
        Try
            ' This path is the only difference from DB_StarSystems_AddColumn: the connection opens
            ' the .tdm file in the TDM folder.
            sqlConnection1.ConnectionString = "Data Source=" & AppPath & "\TDM\" & "VELRELIN_Stars.tdm;"
            sqlConnection1.Open()
            sqlCmd1 = New SQLiteCommand("begin", sqlConnection1)
            sqlCmd1.ExecuteNonQuery()

            ' Same cascade as in DB_StarSystems_AddColumn. For example, a count of 14 adds
            ' Population, LastUpdate, PowerID, SystemAddress and Visits, leaving DataCount at 19.
            If DataCount = 8 Then

                sCommand = "ALTER TABLE public_Stars ADD COLUMN `Faction` Char(255)"
                sqlCmd1 = New SQLiteCommand(sCommand, sqlConnection1)
                sqlCmd1.ExecuteNonQuery()

                sCommand = "ALTER TABLE public_Stars ADD COLUMN `FactionState` Char(255)"
                sqlCmd1 = New SQLiteCommand(sCommand, sqlConnection1)
                sqlCmd1.ExecuteNonQuery()

                sCommand = "ALTER TABLE public_Stars ADD COLUMN `Government` Char(255)"
                sqlCmd1 = New SQLiteCommand(sCommand, sqlConnection1)
                sqlCmd1.ExecuteNonQuery()

                sCommand = "ALTER TABLE public_Stars ADD COLUMN `Security` Char(255)"
                sqlCmd1 = New SQLiteCommand(sCommand, sqlConnection1)
                sqlCmd1.ExecuteNonQuery()

                sCommand = "ALTER TABLE public_Stars ADD COLUMN `Economy` Char(255)"
                sqlCmd1 = New SQLiteCommand(sCommand, sqlConnection1)
                sqlCmd1.ExecuteNonQuery()

                sCommand = "ALTER TABLE public_Stars ADD COLUMN `Allegiance` Char(255)"
                sqlCmd1 = New SQLiteCommand(sCommand, sqlConnection1)
                sqlCmd1.ExecuteNonQuery()

                DataCount = 14

            End If

            If DataCount = 14 Then

                sCommand = "ALTER TABLE public_Stars ADD COLUMN `Population` Char(255)"
                sqlCmd1 = New SQLiteCommand(sCommand, sqlConnection1)
                sqlCmd1.ExecuteNonQuery()

                DataCount = 15

            End If
            If DataCount = 15 Then

                sCommand = "ALTER TABLE public_Stars ADD COLUMN `LastUpdate` Integer DEFAULT 0"
                sqlCmd1 = New SQLiteCommand(sCommand, sqlConnection1)
                sqlCmd1.ExecuteNonQuery()

                DataCount = 16

            End If
            If DataCount = 16 Then

                sCommand = "ALTER TABLE public_Stars ADD COLUMN `PowerID` Integer DEFAULT 0"
                sqlCmd1 = New SQLiteCommand(sCommand, sqlConnection1)
                sqlCmd1.ExecuteNonQuery()

                DataCount = 17

            End If
            If DataCount = 17 Then

                sCommand = "ALTER TABLE public_Stars ADD COLUMN `SystemAddress` BIGINT DEFAULT 0"
                sqlCmd1 = New SQLiteCommand(sCommand, sqlConnection1)
                sqlCmd1.ExecuteNonQuery()

                DataCount = 18

            End If
            If DataCount = 18 Then

                sCommand = "ALTER TABLE public_Stars ADD COLUMN `Visits` Integer DEFAULT 0"
                sqlCmd1 = New SQLiteCommand(sCommand, sqlConnection1)
                sqlCmd1.ExecuteNonQuery()

                DataCount = 19

            End If

            sqlCmd1 = New SQLiteCommand("end", sqlConnection1)
            sqlCmd1.ExecuteNonQuery()
            sqlCmd1.Dispose()
            sqlConnection1.Close()
            sqlConnection1.Dispose()
        Catch
            If sqlConnection1.State = ConnectionState.Open AndAlso Not sqlConnection1.AutoCommit Then sqlCmd1 = New SQLiteCommand("rollback", sqlConnection1) : sqlCmd1.ExecuteNonQuery()
            sqlConnection1.Dispose()
            Throw
        Finally
            DatabaseOpen.Stars = False
        End Try

    End Sub

    ''' <summary>
    ''' Walks rows 1 to AzDBStars of Ar_DBStars. For each row flagged in SSUpdate, it calls
    ''' AddData_StarData and StarData_Check, copies StarData over the row, writes the row to
    ''' public_Stars by ID, then calls Stars_ModEntry for it. Unflagged rows are neither changed nor
    ''' written. All updates share one transaction, and the file is vacuumed afterwards.
    ''' </summary>
    Public Sub DB_StarSystems_EDDBUpdate()

        Do While DatabaseOpen.Stars
            Application.DoEvents()
        Loop

        DatabaseOpen.Stars = True

        Dim sCommand As String

        Dim sqlConnection1 As New SQLiteConnection
        Dim sqlCmd1 As SQLiteCommand
        Try
            sqlConnection1.ConnectionString = "Data Source=" & AppPath & "\DB\" & "VELRELIN_Stars.db;"
            sqlConnection1.Open()

            sqlCmd1 = New SQLiteCommand("begin", sqlConnection1)
            sqlCmd1.ExecuteNonQuery()

            ' The statement text is built once and reused for every row; only the parameters
            ' change.
            sCommand = "UPDATE public_Stars SET `StarName`=@colName, `X`=@colX, `Y`=@colY, `Z`=@colZ, `State`=@colState, `Note`=@colNote, `Class`=@colClass, `Faction`=@colFaction, `FactionState`=@colFactionState, `Government`=@colGov, `Security`=@colSec, `Economy`=@colEco, `Allegiance`=@colAll, `Population`=@colPop, `LastUpdate`=@colLastUpdate, `PowerID`=@colPID, `SystemAddress`=@colAddress, `Visits`=@colVisits WHERE ID=@colID"

            ' With AzDBStars = 0 the loop does not run: the empty transaction is committed and
            ' VACUUM still runs.
            For z As Integer = 1 To AzDBStars

                If VELRELIN_Launcher_UI.Visible Then
                    ' Percentage of rows visited, rounded. For example, z = 150 of 600 gives 25, and
                    ' the last row gives 100. The bar is only touched while the launcher window is
                    ' visible. Only the bar is repainted: no messages are pumped while the flag is
                    ' held, as a click that started another star-database routine here would wait on
                    ' the flag for ever, and this loop resumes only after it.
                    VELRELIN_Launcher_UI.EDDB_Progressbar.Value = CInt((z / AzDBStars) * 100)
                    VELRELIN_Launcher_UI.EDDB_Progressbar.Update()
                End If

                If SSUpdate(z) Then

                    AddData_StarData(z)
                    StarData_Check()

                    ' Copies StarData into row z across the whole second dimension of Ar_DBStars,
                    ' so the in-memory table matches the values written below.
                    For y As Integer = 1 To UBound(Ar_DBStars, 2)
                        Ar_DBStars(z, y) = StarData(y)
                    Next

                    ' Each row gets a new command carrying that row's parameters. The UPDATE
                    ' matches on Ar_DBStars(z, 1), the ID just copied from StarData(1).
                    sqlCmd1 = New SQLiteCommand(sCommand, sqlConnection1)
                    sqlCmd1.Parameters.AddWithValue("@colID", Ar_DBStars(z, 1))
                    sqlCmd1.Parameters.AddWithValue("@colName", Ar_DBStars(z, 2))
                    sqlCmd1.Parameters.AddWithValue("@colX", Ar_DBStars(z, 3))
                    sqlCmd1.Parameters.AddWithValue("@colY", Ar_DBStars(z, 4))
                    sqlCmd1.Parameters.AddWithValue("@colZ", Ar_DBStars(z, 5))
                    sqlCmd1.Parameters.AddWithValue("@colState", Ar_DBStars(z, 6))
                    sqlCmd1.Parameters.AddWithValue("@colNote", Ar_DBStars(z, 7))
                    sqlCmd1.Parameters.AddWithValue("@colClass", Ar_DBStars(z, 8))
                    sqlCmd1.Parameters.AddWithValue("@colFaction", Ar_DBStars(z, 9))
                    sqlCmd1.Parameters.AddWithValue("@colFactionState", Ar_DBStars(z, 10))
                    sqlCmd1.Parameters.AddWithValue("@colGov", Ar_DBStars(z, 11))
                    sqlCmd1.Parameters.AddWithValue("@colSec", Ar_DBStars(z, 12))
                    sqlCmd1.Parameters.AddWithValue("@colEco", Ar_DBStars(z, 13))
                    sqlCmd1.Parameters.AddWithValue("@colAll", Ar_DBStars(z, 14))
                    sqlCmd1.Parameters.AddWithValue("@colPop", Ar_DBStars(z, 15))
                    sqlCmd1.Parameters.AddWithValue("@colLastUpdate", Ar_DBStars(z, 16))
                    sqlCmd1.Parameters.AddWithValue("@colPID", Ar_DBStars(z, 17))
                    sqlCmd1.Parameters.AddWithValue("@colAddress", Ar_DBStars(z, 18))
                    sqlCmd1.Parameters.AddWithValue("@colVisits", Ar_DBStars(z, 19))
                    sqlCmd1.ExecuteNonQuery()

                    ' Called after the row is written, while the transaction is still open and the
                    ' flag is still held.
                    Stars_ModEntry(z)

                End If
            Next

            ' end commits every row update at once. It has to come before VACUUM, which SQLite
            ' refuses to run while a transaction is open.
            sqlCmd1 = New SQLiteCommand("end", sqlConnection1)
            sqlCmd1.ExecuteNonQuery()

            ' VACUUM rebuilds the database file to reclaim free space. If it fails, the Catch
            ' finds AutoCommit True and issues no rollback, so the row updates already committed
            ' stay in place.
            sCommand = "VACUUM"
            sqlCmd1.CommandText = sCommand
            sqlCmd1.ExecuteNonQuery()

            sqlCmd1.Dispose()
            sqlConnection1.Close()
            sqlConnection1.Dispose()
        Catch
            If sqlConnection1.State = ConnectionState.Open AndAlso Not sqlConnection1.AutoCommit Then sqlCmd1 = New SQLiteCommand("rollback", sqlConnection1) : sqlCmd1.ExecuteNonQuery()
            sqlConnection1.Dispose()
            Throw
        Finally
            DatabaseOpen.Stars = False
        End Try

    End Sub

    ''' <summary>
    ''' Inserts rows 1 to AzNHRF_Add of Ar_NHRF_Add into public_Stars, all in one transaction. Each
    ''' row's ID is taken from its column 1 rather than generated by the database. With AzNHRF_Add =
    ''' 0, an empty transaction is committed and nothing is inserted.
    ''' </summary>
    Public Sub DB_StarSystems_NHRF_Add()

        Do While DatabaseOpen.Stars
            Application.DoEvents()
        Loop

        DatabaseOpen.Stars = True

        Dim sCommand As String
        Dim sqlConnection1 As New SQLiteConnection
        Dim sqlCmd1 As SQLiteCommand
        Try
            sqlConnection1.ConnectionString = "Data Source=" & AppPath & "\DB\" & "VELRELIN_Stars.db;"
            sqlConnection1.Open()

            sqlCmd1 = New SQLiteCommand("begin", sqlConnection1)
            sqlCmd1.ExecuteNonQuery()

            ' Columns 1 to 19 of each Ar_NHRF_Add row feed the 19 placeholders in the order of the
            ' column list, from ID to Visits. @ColAddress and @ColVisits are spelled with the same
            ' capital C here and in the AddWithValue calls below.
            sCommand =
            "INSERT INTO public_Stars (ID, `StarName`,`X`,`Y`,`Z`,`State`,`Note`,`Class`,`Faction`,`FactionState`,`Government`,`Security`,`Economy`,`Allegiance`,`Population`,`LastUpdate`,`PowerID`,`SystemAddress`,'Visits') VALUES (@colID,@colName,@colX,@colY,@colZ,@colState,@colNote,@colClass,@colFaction,@colFactionState,@colGov,@colSec,@colEco,@colAll,@colPop,@colLastUpdate,@colPID,@ColAddress,@ColVisits)"

            For x As Integer = 1 To AzNHRF_Add

                ' Each row gets a fresh command. If any insert throws, the Catch rolls back every
                ' row inserted so far in this call.
                sqlCmd1 = New SQLiteCommand(sCommand, sqlConnection1)
                sqlCmd1.Parameters.AddWithValue("@colID", Ar_NHRF_Add(x, 1))
                sqlCmd1.Parameters.AddWithValue("@colName", Ar_NHRF_Add(x, 2))
                sqlCmd1.Parameters.AddWithValue("@colX", Ar_NHRF_Add(x, 3))
                sqlCmd1.Parameters.AddWithValue("@colY", Ar_NHRF_Add(x, 4))
                sqlCmd1.Parameters.AddWithValue("@colZ", Ar_NHRF_Add(x, 5))
                sqlCmd1.Parameters.AddWithValue("@colState", Ar_NHRF_Add(x, 6))
                sqlCmd1.Parameters.AddWithValue("@colNote", Ar_NHRF_Add(x, 7))
                sqlCmd1.Parameters.AddWithValue("@colClass", Ar_NHRF_Add(x, 8))
                sqlCmd1.Parameters.AddWithValue("@colFaction", Ar_NHRF_Add(x, 9))
                sqlCmd1.Parameters.AddWithValue("@colFactionState", Ar_NHRF_Add(x, 10))
                sqlCmd1.Parameters.AddWithValue("@colGov", Ar_NHRF_Add(x, 11))
                sqlCmd1.Parameters.AddWithValue("@colSec", Ar_NHRF_Add(x, 12))
                sqlCmd1.Parameters.AddWithValue("@colEco", Ar_NHRF_Add(x, 13))
                sqlCmd1.Parameters.AddWithValue("@colAll", Ar_NHRF_Add(x, 14))
                sqlCmd1.Parameters.AddWithValue("@colPop", Ar_NHRF_Add(x, 15))
                sqlCmd1.Parameters.AddWithValue("@colLastUpdate", Ar_NHRF_Add(x, 16))
                sqlCmd1.Parameters.AddWithValue("@colPID", Ar_NHRF_Add(x, 17))
                sqlCmd1.Parameters.AddWithValue("@ColAddress", Ar_NHRF_Add(x, 18))
                sqlCmd1.Parameters.AddWithValue("@ColVisits", Ar_NHRF_Add(x, 19))
                sqlCmd1.ExecuteNonQuery()

            Next

            ' Commits all inserted rows together, then the command and connection are released
            ' before Finally clears the flag.
            sqlCmd1 = New SQLiteCommand("end", sqlConnection1)
            sqlCmd1.ExecuteNonQuery()

            sqlCmd1.Dispose()
            sqlConnection1.Close()
            sqlConnection1.Dispose()
        Catch
            If sqlConnection1.State = ConnectionState.Open AndAlso Not sqlConnection1.AutoCommit Then sqlCmd1 = New SQLiteCommand("rollback", sqlConnection1) : sqlCmd1.ExecuteNonQuery()
            sqlConnection1.Dispose()
            Throw
        Finally
            DatabaseOpen.Stars = False
        End Try

    End Sub

End Module
