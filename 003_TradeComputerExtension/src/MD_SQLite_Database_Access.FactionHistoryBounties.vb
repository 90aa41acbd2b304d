' Writes faction records to a factions SQLite database under the application folder, and bounty
' records to a history database in the player's folder. Each routine busy-waits on a shared flag
' (DatabaseOpen.Factions or DatabaseOpen.History), sets it, opens its own connection and wraps its
' statements in a begin/end transaction. It then disposes the connection and clears the flag.
' Faction rows pass through the shared FactionData array, whose slots 1 to 10 hold name, star ID,
' star name, state, government, influence, allegiance, date, time and progress, and bulk routines
' fill those slots row by row from module-level tables. The history table keeps only name, star
' ID, star name, influence and date, and rows are removed by exact keys, by age or by star ID.
Imports System.Data.SQLite

Partial Module MD_SQLite_Database_Access

#Region "Factions"

#Region "Factions_EDDB"

    ''' <summary>
    ''' Bulk-inserts every row of Ar_EDDB_Factions into public_Factions with all ten columns,
    ''' updating the launcher progress bar as it goes. Nothing is written if slot 1 of FactionData
    ''' is Nothing or DBNull when the routine starts.
    ''' </summary>
    Public Sub DB_Factions_EDDB_AddEntries()
' Busy-wait on the factions flag: while another routine holds it, DoEvents lets queued UI messages
' run, which is how the holder can finish and clear the flag. The same pattern guards every
' routine below.
retry:
        Do
            If MD_VELRELIN_Vars.DatabaseOpen.Factions = True Then
                Application.DoEvents()
                GoTo retry
            Else
                Exit Do
            End If
        Loop
        ' Claims the flag before touching the array or the database, so no other faction routine
        ' starts while this one copies rows into FactionData.
        MD_VELRELIN_Vars.DatabaseOpen.Factions = True
        Dim Ar = MD_VELRELIN_Vars.FactionData
        Dim sql As String
        ' The check runs on the incoming slot 1, before any row is copied; the flag must be
        ' cleared here, or every later faction routine would spin forever.
        If IsNothing(Ar(1)) = True Or IsDBNull(Ar(1)) = True Then
            MD_VELRELIN_Vars.DatabaseOpen.Factions = False
            Exit Sub
        End If
        Dim SQData = New SQLiteConnection With {
            .ConnectionString = "Data Source=" & MD_VELRELIN_Vars.AppPath & "\DB\VELRELIN_Factions.db;"
        }
        SQData.Open()
        ' Opens an explicit transaction so the whole batch commits once at "end" instead of once
        ' per INSERT.
        Dim command = New SQLiteCommand("begin", SQData)
        command.ExecuteNonQuery()
        ' Ar_EDDB_Factions is read 0-based by row (0 to Az_EDDB_Factions - 1) but 1-based by
        ' column; when the count is 0 the loop body never runs and only the empty transaction is
        ' committed.
        For i = 0 To Az_EDDB_Factions - 1
            With VELRELIN_Launcher_UI
                ' Maps the row index to 0–100: with 5 rows, i = 0, 2, 4 gives 0, 50, 100. Math.Max
                ' keeps the divisor at 1 for a single row, so i = 0 gives 0 instead of dividing by
                ' zero.
                .EDDB_Progressbar.Value = (i / Math.Max(Az_EDDB_Factions - 1, 1) * 100)
            End With
            Application.DoEvents()
            ' Copies the ten columns of row i into FactionData slots 1 to 10; the parameters below
            ' read those slots through Ar.
            For ar_No = 1 To 10
                MD_VELRELIN_Vars.FactionData(ar_No) = Ar_EDDB_Factions(i, ar_No)
            Next
            sql = "INSERT INTO public_Factions (`FactionName`, `StarID`,`StarName`,`FactionState`,`Government`,`Influence`,`Allegiance`,`LastDate`,`LastTime`,`Progress`) VALUES (@colFactionName,@colStarID,@colStarName,@colFactionState,@colGovernment,@colInfluence,@colAllegiance,@colLDate,@colLTime,@colProgress)"
            ' A fresh command per row keeps parameters from piling up; each runs inside the open
            ' transaction on the same connection.
            command = New SQLiteCommand(sql, SQData)
            With command
                .Parameters.AddWithValue("@colFactionName", Ar(1))
                .Parameters.AddWithValue("@colStarID", Ar(2))
                .Parameters.AddWithValue("@colStarName", Ar(3))
                .Parameters.AddWithValue("@colFactionState", Ar(4))
                .Parameters.AddWithValue("@colGovernment", Ar(5))
                .Parameters.AddWithValue("@colInfluence", Ar(6))
                .Parameters.AddWithValue("@colAllegiance", Ar(7))
                .Parameters.AddWithValue("@colLDate", Ar(8))
                .Parameters.AddWithValue("@colLTime", Ar(9))
                .Parameters.AddWithValue("@colProgress", Ar(10))
                .ExecuteNonQuery()
            End With
        Next
        ' In SQLite "end" is the same as COMMIT, ending the transaction begun above.
        command = New SQLiteCommand("end", SQData)
        command.ExecuteNonQuery()
        command.Dispose()
        SQData.Close()
        SQData.Dispose()
        ' Releases the flag so waiting faction routines can proceed.
        MD_VELRELIN_Vars.DatabaseOpen.Factions = False
    End Sub

    ''' <summary>
    ''' Appends one history row per entry of EDDB_SystemFactions, storing only name, star ID, star
    ''' name, influence (slot 6) and date (slot 8) from each.
    ''' </summary>
    Public Sub DB_FactionHistory_AddEntries_EDDB()
retry:
        Do
            If MD_VELRELIN_Vars.DatabaseOpen.Factions = True Then
                Application.DoEvents()
                GoTo retry
            Else
                Exit Do
            End If
        Loop
        MD_VELRELIN_Vars.DatabaseOpen.Factions = True
        Dim Ar = MD_VELRELIN_Vars.FactionData
        Dim sql As String
        Dim SQData = New SQLiteConnection With {
            .ConnectionString = "Data Source=" & MD_VELRELIN_Vars.AppPath & "\DB\VELRELIN_Factions.db;"
        }
        SQData.Open()
        Dim command = New SQLiteCommand("begin", SQData)
        command.ExecuteNonQuery()
        ' Unlike the other tables, EDDB_SystemFactions is walked 1-based, from 1 to
        ' AzEDDBSystemFactions inclusive.
        For i = 1 To AzEDDBSystemFactions
            For ar_No = 1 To 10
                Ar(ar_No) = EDDB_SystemFactions(i, ar_No)
            Next
            sql = "INSERT INTO public_FactionsHistory (`FactionName`, `StarID`,`StarName`,`Influence`,`LastDate`) VALUES (@colFactionName,@colStarID,@colStarName,@colInfluence,@colLDate)"
            command = New SQLiteCommand(sql, SQData)
            With command
                .Parameters.AddWithValue("@colFactionName", Ar(1))
                .Parameters.AddWithValue("@colStarID", Ar(2))
                .Parameters.AddWithValue("@colStarName", Ar(3))
                .Parameters.AddWithValue("@colInfluence", Ar(6))
                .Parameters.AddWithValue("@colLDate", Ar(8))
                .ExecuteNonQuery()
            End With
            Application.DoEvents()
        Next
        command = New SQLiteCommand("end", SQData)
        command.ExecuteNonQuery()
        command.Dispose()
        SQData.Close()
        SQData.Dispose()
        MD_VELRELIN_Vars.DatabaseOpen.Factions = False
    End Sub

    ''' <summary>
    ''' Removes history rows whose faction name, star name and date match each entry of
    ''' EDDB_SystemFactions. These are the same keys DB_FactionHistory_AddEntries_EDDB writes from
    ''' that array, so running this first keeps a repeated import from duplicating rows.
    ''' </summary>
    Public Sub DB_FactionHistory_DelEntries_EDDB()
retry:
        Do
            If MD_VELRELIN_Vars.DatabaseOpen.Factions = True Then
                Application.DoEvents()
                GoTo retry
            Else
                Exit Do
            End If
        Loop
        MD_VELRELIN_Vars.DatabaseOpen.Factions = True
        Dim sql As String
        Dim SQData = New SQLiteConnection With {
            .ConnectionString = "Data Source=" & MD_VELRELIN_Vars.AppPath & "\DB\VELRELIN_Factions.db;"
        }
        SQData.Open()
        Dim command = New SQLiteCommand("begin", SQData)
        command.ExecuteNonQuery()
        For i = 1 To AzEDDBSystemFactions
            Dim FName As String = EDDB_SystemFactions(i, 1)
            Dim starName As String = EDDB_SystemFactions(i, 3)
            sql = "DELETE FROM public_FactionsHistory WHERE FactionName = @colFactionName AND LastDate = @colLDate AND StarName = @colStarName"
            ' The "begin" command object is reused for every DELETE, so its parameters must be
            ' cleared each pass; without Clear, the second row would add duplicate parameter
            ' names.
            command.CommandText = sql
            command.Parameters.Clear()
            command.Parameters.AddWithValue("@colFactionName", FName)
            ' The date comes from column 8 of the same row, not from FactionData.
            command.Parameters.AddWithValue("@colLDate", EDDB_SystemFactions(i, 8))
            command.Parameters.AddWithValue("@colStarName", starName)
            command.ExecuteNonQuery()
            Application.DoEvents()
        Next
        command = New SQLiteCommand("end", SQData)
        command.ExecuteNonQuery()
        command.Dispose()
        SQData.Close()
        SQData.Dispose()
        MD_VELRELIN_Vars.DatabaseOpen.Factions = False
    End Sub

#End Region

    ''' <summary>
    ''' Inserts one history row from the current FactionData slots 1, 2, 3, 6 and 8, inside its own
    ''' transaction.
    ''' </summary>
    Public Sub DB_FactionHistory_AddEntry_Edit()
retry:
        Do
            If MD_VELRELIN_Vars.DatabaseOpen.Factions = True Then
                Application.DoEvents()
                GoTo retry
            Else
                Exit Do
            End If
        Loop
        MD_VELRELIN_Vars.DatabaseOpen.Factions = True
        Dim Ar = MD_VELRELIN_Vars.FactionData
        Dim sql As String
        Dim SQData = New SQLiteConnection With {
            .ConnectionString = "Data Source=" & MD_VELRELIN_Vars.AppPath & "\DB\VELRELIN_Factions.db;"
        }
        SQData.Open()
        Dim command = New SQLiteCommand("begin", SQData)
        command.ExecuteNonQuery()
        sql = "INSERT INTO public_FactionsHistory (`FactionName`, `StarID`,`StarName`,`Influence`,`LastDate`) VALUES (@colFactionName,@colStarID,@colStarName,@colInfluence,@colLDate)"
        command = New SQLiteCommand(sql, SQData)
        With command
            .Parameters.AddWithValue("@colFactionName", Ar(1))
            .Parameters.AddWithValue("@colStarID", Ar(2))
            .Parameters.AddWithValue("@colStarName", Ar(3))
            .Parameters.AddWithValue("@colInfluence", Ar(6))
            .Parameters.AddWithValue("@colLDate", Ar(8))
            .ExecuteNonQuery()
        End With
        command = New SQLiteCommand("end", SQData)
        command.ExecuteNonQuery()
        command.Dispose()
        SQData.Close()
        SQData.Dispose()
        MD_VELRELIN_Vars.DatabaseOpen.Factions = False
    End Sub

    ''' <summary>
    ''' Deletes the history row for the faction in slot 1 and star name in slot 3, dated today by
    ''' the day count computed below rather than by slot 8.
    ''' </summary>
    Public Sub DB_FactionHistory_DelEntry_Edit()
retry:
        Do
            If MD_VELRELIN_Vars.DatabaseOpen.Factions = True Then
                Application.DoEvents()
                GoTo retry
            Else
                Exit Do
            End If
        Loop
        MD_VELRELIN_Vars.DatabaseOpen.Factions = True
        Dim Ar = MD_VELRELIN_Vars.FactionData
        Dim sql As String
        Dim ldate As Long
        ' The day key is the current UTC time moved 1286 years ahead, converted to an OLE
        ' Automation date and truncated with Fix to a whole day number, so time of day never
        ' affects the match.
        Dim d = DateTime.UtcNow.AddYears(1286)
        ldate = CLng(Fix(d.ToOADate))
        Dim SQData = New SQLiteConnection With {
            .ConnectionString = "Data Source=" & MD_VELRELIN_Vars.AppPath & "\DB\VELRELIN_Factions.db;"
        }
        SQData.Open()
        Dim command = New SQLiteCommand("begin", SQData)
        command.ExecuteNonQuery()
        Dim FName As String = Ar(1)
        Dim sName As String = Ar(3)
        sql = "DELETE FROM public_FactionsHistory WHERE FactionName = @colFactionName AND LastDate = @colLDate AND StarName = @colStarName"
        command.CommandText = sql
        ' No Clear is needed here because the reused "begin" command has no parameters yet and
        ' runs only one DELETE.
        command.Parameters.AddWithValue("@colFactionName", FName)
        command.Parameters.AddWithValue("@colLDate", ldate)
        command.Parameters.AddWithValue("@colStarName", sName)
        command.ExecuteNonQuery()
        command = New SQLiteCommand("end", SQData)
        command.ExecuteNonQuery()
        command.Dispose()
        SQData.Close()
        SQData.Dispose()
        MD_VELRELIN_Vars.DatabaseOpen.Factions = False
    End Sub

    ''' <summary>
    ''' Bulk-appends history rows from Ar_SystemFactions, read 0-based from 0 to AzSystemFactions -
    ''' 1, storing five of the ten columns per row; there is no progress update or DoEvents inside
    ''' this loop.
    ''' </summary>
    Public Sub DB_FactionHistory_AddEntries()
retry:
        Do
            If MD_VELRELIN_Vars.DatabaseOpen.Factions = True Then
                Application.DoEvents()
                GoTo retry
            Else
                Exit Do
            End If
        Loop
        MD_VELRELIN_Vars.DatabaseOpen.Factions = True
        Dim Ar = MD_VELRELIN_Vars.FactionData
        Dim sql As String
        Dim SQData = New SQLiteConnection With {
            .ConnectionString = "Data Source=" & MD_VELRELIN_Vars.AppPath & "\DB\VELRELIN_Factions.db;"
        }
        SQData.Open()
        Dim command = New SQLiteCommand("begin", SQData)
        command.ExecuteNonQuery()
        ' Each row overwrites FactionData slots 1 to 10, so after the loop they hold the last row
        ' copied.
        For i = 0 To AzSystemFactions - 1
            For ar_No = 1 To 10
                Ar(ar_No) = Ar_SystemFactions(i, ar_No)
            Next
            sql = "INSERT INTO public_FactionsHistory (`FactionName`, `StarID`,`StarName`,`Influence`,`LastDate`) VALUES (@colFactionName,@colStarID,@colStarName,@colInfluence,@colLDate)"
            command = New SQLiteCommand(sql, SQData)
            With command
                .Parameters.AddWithValue("@colFactionName", Ar(1))
                .Parameters.AddWithValue("@colStarID", Ar(2))
                .Parameters.AddWithValue("@colStarName", Ar(3))
                .Parameters.AddWithValue("@colInfluence", Ar(6))
                .Parameters.AddWithValue("@colLDate", Ar(8))
                .ExecuteNonQuery()
            End With
        Next
        command = New SQLiteCommand("end", SQData)
        command.ExecuteNonQuery()
        command.Dispose()
        SQData.Close()
        SQData.Dispose()
        MD_VELRELIN_Vars.DatabaseOpen.Factions = False
    End Sub

    ''' <summary>
    ''' Deletes history rows for each faction and star name in Ar_SystemFactions that carry the
    ''' current journal date, so this pairs with DB_FactionHistory_AddEntries in the same way the
    ''' EDDB pair does.
    ''' </summary>
    Public Sub DB_FactionHistory_DelEntries()
retry:
        Do
            If MD_VELRELIN_Vars.DatabaseOpen.Factions = True Then
                Application.DoEvents()
                GoTo retry
            Else
                Exit Do
            End If
        Loop
        MD_VELRELIN_Vars.DatabaseOpen.Factions = True
        Dim sql As String
        Dim SQData = New SQLiteConnection With {
            .ConnectionString = "Data Source=" & MD_VELRELIN_Vars.AppPath & "\DB\VELRELIN_Factions.db;"
        }
        SQData.Open()
        Dim command = New SQLiteCommand("begin", SQData)
        command.ExecuteNonQuery()
        For i = 0 To AzSystemFactions - 1
            Dim FName As String = Ar_SystemFactions(i, 1)
            Dim starName As String = Ar_SystemFactions(i, 3)
            sql = "DELETE FROM public_FactionsHistory WHERE FactionName = @colFactionName AND LastDate = @colLDate AND StarName = @colStarName"
            command.CommandText = sql
            command.Parameters.Clear()
            command.Parameters.AddWithValue("@colFactionName", FName)
            ' Every row is matched against the single date in MD_Journal.JournalDate, not a
            ' per-row date.
            command.Parameters.AddWithValue("@colLDate", MD_Journal.JournalDate)
            command.Parameters.AddWithValue("@colStarName", starName)
            command.ExecuteNonQuery()
        Next
        command = New SQLiteCommand("end", SQData)
        command.ExecuteNonQuery()
        command.Dispose()
        SQData.Close()
        SQData.Dispose()
        MD_VELRELIN_Vars.DatabaseOpen.Factions = False
    End Sub

    ''' <summary>
    ''' Prunes the whole history table by age, using the same shifted whole-day number as
    ''' DB_FactionHistory_DelEntry_Edit.
    ''' </summary>
    Public Sub DB_FactionHistory_DelEntries_Outdated()
retry:
        Do
            If MD_VELRELIN_Vars.DatabaseOpen.Factions = True Then
                Application.DoEvents()
                GoTo retry
            Else
                Exit Do
            End If
        Loop
        MD_VELRELIN_Vars.DatabaseOpen.Factions = True
        Dim sql As String
        Dim ldate As Long
        Dim d = DateTime.UtcNow.AddYears(1286)
        ldate = CLng(Fix(d.ToOADate))
        Dim SQData = New SQLiteConnection With {
            .ConnectionString = "Data Source=" & MD_VELRELIN_Vars.AppPath & "\DB\VELRELIN_Factions.db;"
        }
        SQData.Open()
        Dim command = New SQLiteCommand("begin", SQData)
        command.ExecuteNonQuery()
        ' The cutoff is built into the SQL text as a number: if ldate is 100000, rows with
        ' LastDate up to 99971 are deleted and those from 99972 onward are kept, about the last 29
        ' days.
        sql = "DELETE FROM public_FactionsHistory WHERE LastDate <= " & ldate - 29
        command.CommandText = sql
        command.ExecuteNonQuery()
        command = New SQLiteCommand("end", SQData)
        command.ExecuteNonQuery()
        command.Dispose()
        SQData.Close()
        SQData.Dispose()
        MD_VELRELIN_Vars.DatabaseOpen.Factions = False
    End Sub

    ''' <summary>
    ''' Inserts one history row from FactionData slots 1, 2, 3, 6 and 8.
    ''' </summary>
    Public Sub DB_FactionHistory_AddEntry()
retry:
        Do
            If MD_VELRELIN_Vars.DatabaseOpen.Factions = True Then
                Application.DoEvents()
                GoTo retry
            Else
                Exit Do
            End If
        Loop
        MD_VELRELIN_Vars.DatabaseOpen.Factions = True
        Dim Ar = MD_VELRELIN_Vars.FactionData
        Dim sql As String
        Dim SQData = New SQLiteConnection With {
            .ConnectionString = "Data Source=" & MD_VELRELIN_Vars.AppPath & "\DB\VELRELIN_Factions.db;"
        }
        SQData.Open()
        Dim command = New SQLiteCommand("begin", SQData)
        command.ExecuteNonQuery()
        sql = "INSERT INTO public_FactionsHistory (`FactionName`, `StarID`,`StarName`,`Influence`,`LastDate`) VALUES (@colFactionName,@colStarID,@colStarName,@colInfluence,@colLDate)"
        command = New SQLiteCommand(sql, SQData)
        With command
            .Parameters.AddWithValue("@colFactionName", Ar(1))
            .Parameters.AddWithValue("@colStarID", Ar(2))
            .Parameters.AddWithValue("@colStarName", Ar(3))
            .Parameters.AddWithValue("@colInfluence", Ar(6))
            .Parameters.AddWithValue("@colLDate", Ar(8))
            .ExecuteNonQuery()
        End With
        command = New SQLiteCommand("end", SQData)
        command.ExecuteNonQuery()
        command.Dispose()
        SQData.Close()
        SQData.Dispose()
        MD_VELRELIN_Vars.DatabaseOpen.Factions = False
    End Sub

    ''' <summary>
    ''' Renames a faction across all its history rows. Slot 1 is taken as the stored name with
    ''' doubled quotes, and every row with that exact name is rewritten to the single-quote form.
    ''' </summary>
    Public Sub DB_FactionHistory_ModEntry()
retry:
        Do
            If MD_VELRELIN_Vars.DatabaseOpen.Factions = True Then
                Application.DoEvents()
                GoTo retry
            Else
                Exit Do
            End If
        Loop
        MD_VELRELIN_Vars.DatabaseOpen.Factions = True
        Dim Ar = MD_VELRELIN_Vars.FactionData
        Dim sql As String
        Dim FacName2 As String = Ar(1)
        ' Collapses doubled apostrophes and writes the result back into FactionData slot 1. For
        ' example, "Kai''s Group" becomes "Kai's Group", while FacName2 keeps the doubled form for
        ' the WHERE clause.
        Ar(1) = Replace(FacName2, "''", "'")
        Dim SQData = New SQLiteConnection With {
            .ConnectionString = "Data Source=" & MD_VELRELIN_Vars.AppPath & "\DB\VELRELIN_Factions.db;"
        }
        SQData.Open()
        Dim command = New SQLiteCommand("begin", SQData)
        command.ExecuteNonQuery()
        ' Parameters are bound, so the quote in the new name needs no escaping in SQL; a name with
        ' no doubled quotes matches itself and the update changes nothing.
        sql = "UPDATE public_FactionsHistory SET `FactionName`=@colName WHERE `FactionName`=@ColName2"
        command = New SQLiteCommand(sql, SQData)
        With command
            .Parameters.AddWithValue("@colName", Ar(1))
            .Parameters.AddWithValue("@ColName2", FacName2)
            .ExecuteNonQuery()
        End With
        command = New SQLiteCommand("end", SQData)
        command.ExecuteNonQuery()
        command.Dispose()
        SQData.Close()
        SQData.Dispose()
        MD_VELRELIN_Vars.DatabaseOpen.Factions = False
    End Sub

    ''' <summary>
    ''' Removes every history row for the faction in slot 1 at the star ID in slot 2, whatever its
    ''' date.
    ''' </summary>
    Public Sub DB_FactionHistory_DelEntry()
retry:
        Do
            If MD_VELRELIN_Vars.DatabaseOpen.Factions = True Then
                Application.DoEvents()
                GoTo retry
            Else
                Exit Do
            End If
        Loop
        MD_VELRELIN_Vars.DatabaseOpen.Factions = True
        Dim Ar = MD_VELRELIN_Vars.FactionData
        Dim sql As String
        Dim SQData = New SQLiteConnection With {
            .ConnectionString = "Data Source=" & MD_VELRELIN_Vars.AppPath & "\DB\VELRELIN_Factions.db;"
        }
        SQData.Open()
        Dim command = New SQLiteCommand("begin", SQData)
        command.ExecuteNonQuery()
        Dim FName As String = Ar(1)
        ' Slot 2 is the star ID, so it is matched against the StarID column.
        Dim sName As String = Ar(2)
        sql = "DELETE FROM public_FactionsHistory WHERE FactionName = @colFactionName AND StarID = @colStarID"
        command.CommandText = sql
        command.Parameters.AddWithValue("@colFactionName", FName)
        command.Parameters.AddWithValue("@colStarID", sName)
        command.ExecuteNonQuery()
        command = New SQLiteCommand("end", SQData)
        command.ExecuteNonQuery()
        command.Dispose()
        SQData.Close()
        SQData.Dispose()
        MD_VELRELIN_Vars.DatabaseOpen.Factions = False
    End Sub

#End Region

#Region "Bounties"

    ''' <summary>
    ''' Inserts one bounty row from Ar_Items slots 1 to 5 (faction, victim, target, reward, star ID)
    ''' into the player's history database.
    ''' </summary>
    Public Sub DB_Bounties_AddEntry(ByVal Ar_Items As Object)
retry:
        Do
            ' Bounty routines lock on the separate History flag, so they can run while a faction
            ' routine holds the Factions flag.
            If MD_VELRELIN_Vars.DatabaseOpen.History = True Then
                Application.DoEvents()
                GoTo retry
            Else
                Exit Do
            End If
        Loop
        MD_VELRELIN_Vars.DatabaseOpen.History = True
        Dim sql As String
        ' The path uses Player.Folder, not AppPath, so each player's bounties live in their own
        ' database file.
        Dim SQData = New SQLiteConnection With {
            .ConnectionString = "Data Source=" & MD_VELRELIN_Vars.Player.Folder & "\DB\VELRELIN_History.db;"
        }
        SQData.Open()
        Dim command = New SQLiteCommand("begin", SQData)
        command.ExecuteNonQuery()
        sql = "INSERT INTO public_Bounty (`Faction`,`Victim`,`Target`,`Reward`,`StarID`) VALUES (@colFaction,@colVictim,@colTarget,@colReward,@colStarID)"
        command = New SQLiteCommand(sql, SQData)
        With command
            .Parameters.AddWithValue("@colFaction", Ar_Items(1))
            .Parameters.AddWithValue("@colVictim", Ar_Items(2))
            .Parameters.AddWithValue("@colTarget", Ar_Items(3))
            .Parameters.AddWithValue("@colReward", Ar_Items(4))
            .Parameters.AddWithValue("@colStarID", Ar_Items(5))
            .ExecuteNonQuery()
        End With
        command = New SQLiteCommand("end", SQData)
        command.ExecuteNonQuery()
        command.Dispose()
        SQData.Close()
        SQData.Dispose()
        MD_VELRELIN_Vars.DatabaseOpen.History = False
    End Sub

    ''' <summary>
    ''' Sets the reward of one bounty row; Ar_Items slot 1 is the row ID and slot 2 the new reward,
    ''' a different layout from DB_Bounties_AddEntry.
    ''' </summary>
    Public Sub DB_Bounties_ModEntry(ByVal Ar_Items As Object)
retry:
        Do
            If MD_VELRELIN_Vars.DatabaseOpen.History = True Then
                Application.DoEvents()
                GoTo retry
            Else
                Exit Do
            End If
        Loop
        MD_VELRELIN_Vars.DatabaseOpen.History = True
        Dim sql As String
        Dim SQData = New SQLiteConnection With {
            .ConnectionString = "Data Source=" & MD_VELRELIN_Vars.Player.Folder & "\DB\VELRELIN_History.db;"
        }
        SQData.Open()
        Dim command = New SQLiteCommand("begin", SQData)
        command.ExecuteNonQuery()
        sql = "UPDATE public_Bounty SET `Reward`=@colReward WHERE ID=@colID"
        command = New SQLiteCommand(sql, SQData)
        With command
            .Parameters.AddWithValue("@colID", Ar_Items(1))
            .Parameters.AddWithValue("@colReward", Ar_Items(2))
            .ExecuteNonQuery()
        End With
        command = New SQLiteCommand("end", SQData)
        command.ExecuteNonQuery()
        command.Dispose()
        SQData.Close()
        SQData.Dispose()
        MD_VELRELIN_Vars.DatabaseOpen.History = False
    End Sub

    ''' <summary>
    ''' Deletes bounties either by row ID or, when ID is 0, every bounty for the faction in
    ''' Current.RedeemFaction.
    ''' </summary>
    Public Sub DB_Bounties_DelEntry(ByVal ID As Integer)
retry:
        Do
            If MD_VELRELIN_Vars.DatabaseOpen.History = True Then
                Application.DoEvents()
                GoTo retry
            Else
                Exit Do
            End If
        Loop
        MD_VELRELIN_Vars.DatabaseOpen.History = True
        Dim sql As String
        Dim SQData = New SQLiteConnection With {
            .ConnectionString = "Data Source=" & MD_VELRELIN_Vars.Player.Folder & "\DB\VELRELIN_History.db;"
        }
        SQData.Open()
        Dim command = New SQLiteCommand("begin", SQData)
        command.ExecuteNonQuery()
        ' ID 0 is the switch for the per-faction delete, so it never selects a single row by ID.
        If ID = 0 Then
            sql = "DELETE FROM public_Bounty WHERE Faction=@colFaction"
            command.CommandText = sql
            command.Parameters.AddWithValue("@colFaction", MD_VELRELIN_Vars.Current.RedeemFaction)
        Else
            sql = "DELETE FROM public_Bounty WHERE ID=@ColID"
            command.CommandText = sql
            command.Parameters.AddWithValue("@ColID", ID)
        End If
        command.ExecuteNonQuery()
        command = New SQLiteCommand("end", SQData)
        command.ExecuteNonQuery()
        command.Dispose()
        SQData.Close()
        SQData.Dispose()
        MD_VELRELIN_Vars.DatabaseOpen.History = False
    End Sub

#End Region

End Module
