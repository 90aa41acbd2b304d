' Saves logbook, mission, mission-history and panel-layout records into SQLite files. The logbook
' and missions files sit under the player folder, and the panel file sits under the application
' folder. Each public Sub reads a module-level array that its caller must fill first (LogData,
' MissionData, MissionHistoryData or Ar_DBPanel). It then waits on and takes a per-database flag
' in DatabaseOpen, opens a fresh connection, and runs its statements between "begin" and "end".
' Finally it closes the connection and releases the flag. The AddColumn Subs bring older table
' layouts up to date, choosing their steps from the module value DataCount.
Imports System.Data.SQLite
Imports System.Reflection

Partial Module MD_SQLite_Database_Access

#Region "DB Logbook"


    ' ================================================================================
    '  DB Logbook
    ' --------------------------------------------------------------------------------

    ''' <summary>
    ''' ad to database LogBook
    ''' </summary>
    Public Sub DB_Logbook_ModEntry()
        ' Application.DoEvents keeps the UI message loop running while the loop spins until
        ' another logbook call clears the flag, so two logbook writes never hold a connection at
        ' once.
        While DatabaseOpen.Logbook
            Application.DoEvents()
        End While
        ' Once the flag is taken, every exit from this Sub must set it back to False. An exit that
        ' skips this leaves every later logbook call spinning in the loop above.
        DatabaseOpen.Logbook = True

        ' LogData_Check runs before any element of LogData is read, so the ID tested below is
        ' whatever value it leaves in LogData(1).
        LogData_Check()

        ' An ID of 0 means there is no row to update. The flag is released before Exit Sub because
        ' the normal release at the end is never reached on this path.
        If LogData(1) = 0 Then
            DatabaseOpen.Logbook = False
            Exit Sub
        End If

        Dim Sql = ""
        ' Ar refers to the same array as LogData, not a copy. Elements are used from index 1
        ' upward, matching the column list below, and index 0 is not read.
        Dim Ar = LogData

        Dim m_dbConnection As New SQLiteConnection()
        ' A new connection is built on every call from Player.Folder, so a change of player folder
        ' takes effect on the next write without any reset.
        m_dbConnection.ConnectionString = "Data Source=" & Player.Folder & "\DB\VELRELIN_Logbook.db;"
        m_dbConnection.Open()

        Dim command As SQLiteCommand
        ' In SQLite "begin" opens a transaction and "end" is the same as COMMIT, so the UPDATE
        ' below only becomes permanent when the "end" command runs.
        command = New SQLiteCommand("begin", m_dbConnection)
        command.ExecuteNonQuery()

        '-	'1 ID			Auto
        '-	'2 Date		YYYY-MM-DD
        '-	'3 Time		hh:mm:ss
        '-	'4 StarName	
        '-	'5 Location
        '-	'6 JumpDistance
        '-	'7 Note

        Sql = "UPDATE public_Log SET " _
           & "`Date`=@colDate, " _
           & "`Time`=@colTime, " _
           & "`StarName`=@colStarName, " _
           & "`Location`=@colLocation, " _
           & "`JumpDistance`=@colJumpDistance, " _
           & "`Note`=@colNote " _
           & "WHERE ID=@colID"
        ' The UPDATE is keyed on ID. If no row has that ID, SQLite changes zero rows and raises no
        ' error, and nothing is inserted in its place.
        command = New SQLiteCommand(Sql, m_dbConnection)

        ' Parameters are bound by name, and Ar(1) through Ar(7) line up with the numbered column
        ' list above: ID, Date, Time, StarName, Location, JumpDistance, Note.
        command.Parameters.AddWithValue("@colID", Ar(1))
        command.Parameters.AddWithValue("@colDate", Ar(2))
        command.Parameters.AddWithValue("@colTime", Ar(3))
        command.Parameters.AddWithValue("@colStarName", Ar(4))
        command.Parameters.AddWithValue("@colLocation", Ar(5))
        command.Parameters.AddWithValue("@colJumpDistance", Ar(6))
        command.Parameters.AddWithValue("@colNote", Ar(7))
        command.ExecuteNonQuery()

        command = New SQLiteCommand("end", m_dbConnection)
        command.ExecuteNonQuery()
        command.Dispose()

        ' The connection is closed and disposed before the flag is released, so the next logbook
        ' call starts with no connection left open on the file.
        m_dbConnection.Close()
        m_dbConnection.Dispose()

        DatabaseOpen.Logbook = False
    End Sub

    ''' <summary>
    ''' ad to database LogBook
    ''' in repair backup
    ''' </summary>
    Public Sub DB_Logbook_ModEntry_Repair(Folder As String)
        ' The repair write uses the same Logbook flag as the normal write, so the two never run at
        ' the same time, even though they open files in different folders.
        While DatabaseOpen.Logbook
            Application.DoEvents()
        End While
        DatabaseOpen.Logbook = True

        LogData_Check()

        ' Same guard as the normal write: an ID of 0 releases the flag and returns before any file
        ' is opened.
        If LogData(1) = 0 Then
            DatabaseOpen.Logbook = False
            Exit Sub
        End If

        Dim Sql = ""
        Dim Ar = LogData

        Dim m_dbConnection As New SQLiteConnection()
        ' Folder must contain DB\VELRELIN_Logbook.db.
        m_dbConnection.ConnectionString = "Data Source=" & Folder & "\DB\VELRELIN_Logbook.db;"
        ' Opening the connection here throws if the path cannot be opened, and the flag taken
        ' above then stays True.
        m_dbConnection.Open()

        Dim command As SQLiteCommand
        command = New SQLiteCommand("begin", m_dbConnection)
        command.ExecuteNonQuery()

        '-	'1 ID			Auto
        '-	'2 Date		YYYY-MM-DD
        '-	'3 Time		hh:mm:ss
        '-	'4 StarName	
        '-	'5 Location
        '-	'6 JumpDistance
        '-	'7 Note

        Sql = "UPDATE public_Log SET " _
           & "`Date`=@colDate, " _
           & "`Time`=@colTime, " _
           & "`StarName`=@colStarName, " _
           & "`Location`=@colLocation, " _
           & "`JumpDistance`=@colJumpDistance, " _
           & "`Note`=@colNote " _
           & "WHERE ID=@colID"
        command = New SQLiteCommand(Sql, m_dbConnection)

        command.Parameters.AddWithValue("@colID", Ar(1))
        command.Parameters.AddWithValue("@colDate", Ar(2))
        command.Parameters.AddWithValue("@colTime", Ar(3))
        command.Parameters.AddWithValue("@colStarName", Ar(4))
        command.Parameters.AddWithValue("@colLocation", Ar(5))
        command.Parameters.AddWithValue("@colJumpDistance", Ar(6))
        command.Parameters.AddWithValue("@colNote", Ar(7))
        command.ExecuteNonQuery()

        command = New SQLiteCommand("end", m_dbConnection)
        command.ExecuteNonQuery()
        command.Dispose()

        m_dbConnection.Close()
        m_dbConnection.Dispose()

        DatabaseOpen.Logbook = False
    End Sub

    ''' <summary>
    ''' del to database LogBook everything
    ''' </summary>
    Public Sub DB_Logbook_DelEntries()
        ' Deletes every logbook row, so it takes the same Logbook flag as the per-entry update.
        While DatabaseOpen.Logbook
            Application.DoEvents()
        End While
        DatabaseOpen.Logbook = True

        Dim Sql = ""

        Dim m_dbConnection As New SQLiteConnection()
        m_dbConnection.ConnectionString = "Data Source=" & Player.Folder & "\DB\VELRELIN_Logbook.db;"
        m_dbConnection.Open()

        Dim command As New SQLiteCommand("begin", m_dbConnection)
        command.ExecuteNonQuery()

        ' With no WHERE clause, every row of public_Log is removed, while the table and its
        ' columns stay. This statement does not read LogData.
        Sql = "DELETE FROM public_Log"

        ' The same command object that ran "begin" is reused with new text, so the DELETE runs
        ' inside that transaction on the same connection.
        command.CommandText = Sql
        command.ExecuteNonQuery()

        command = New SQLiteCommand("end", m_dbConnection)
        command.ExecuteNonQuery()
        command.Dispose()

        m_dbConnection.Close()
        m_dbConnection.Dispose()

        DatabaseOpen.Logbook = False
    End Sub

    ''' <summary>
    ''' add Column LogBook extension
    ''' </summary>
    Public Sub DB_Logbook_AddColumn()
        While DatabaseOpen.Logbook
            Application.DoEvents()
        End While
        DatabaseOpen.Logbook = True

        Dim Sql = ""

        Dim m_dbConnection As New SQLiteConnection()
        m_dbConnection.ConnectionString = "Data Source=" & Player.Folder & "\DB\VELRELIN_Logbook.db;"
        m_dbConnection.Open()

        Dim command As SQLiteCommand
        command = New SQLiteCommand("begin", m_dbConnection)
        command.ExecuteNonQuery()

        ' The StarName column is added only when DataCount is exactly 10. This Sub never changes
        ' DataCount, and SQLite rejects adding a column name that already exists, so this check is
        ' what keeps the column from being added twice. For any other value, only "begin" and
        ' "end" run.
        If DataCount = 10 Then
            Sql = "ALTER TABLE public_Log ADD COLUMN `StarName` TEXT"
            command = New SQLiteCommand(Sql, m_dbConnection)
            command.ExecuteNonQuery()
        End If

        command = New SQLiteCommand("end", m_dbConnection)
        command.ExecuteNonQuery()
        command.Dispose()

        m_dbConnection.Close()
        m_dbConnection.Dispose()

        DatabaseOpen.Logbook = False
    End Sub
#End Region

#Region "DB Missions"
    ' ================================================================================
    '  DB Missions
    ' --------------------------------------------------------------------------------

    ''' <summary>
    ''' add entry database Missions and Panel
    ''' </summary>
    Public Sub DB_Missions_AddEntry()
        ' Same wait-and-take pattern as the logbook, using the Missions flag that covers every
        ' call on VELRELIN_Missions.db.
        While DatabaseOpen.Missions
            Application.DoEvents()
        End While
        ' Taking the flag before opening VELRELIN_Missions.db keeps this insert from overlapping
        ' the mission delete, the mission-history calls and the column migrations, which all use
        ' the same flag.
        DatabaseOpen.Missions = True

        Dim Sql As String
        ' Ar refers to MissionData itself. Positions 1 to 27 map, in order, to the 27 columns
        ' named in the INSERT below.
        Dim Ar() = MissionData

        ' The column list and the VALUES placeholders must stay in the same order and count (27
        ' each). Placeholder names are then bound by name to the array positions further down.
        Sql = "INSERT INTO public_Missions " _
            & "(ID, `MissionName`,`IconID`,`StarName`,`StarID`,`StationName`,`StationID`,`Faction`,`Influence`,`Reputation`," _
            & "`Commodity`,`Count`,`TargetName`,`TargetType`,`TargetFaction`,`KillCount`,`PassengerCount`,`PassengerVIP`," _
            & "`PassengerWanted`,`PassengerType`,`Notes`,`Expire`,`Started`,`StartStarName`,`StartStarID`,`Note`,`Reward`) " _
            & "VALUES (@colID,@colMissionName,@colIconID,@colStarName,@colStarID,@colStationName,@colStationID,@colFaction,@colInfluence,@colReputation," _
            & "@colCommodity,@colCount,@colTargetName,@colTargetType,@colTargetFaction,@colKillCount,@colPassengerCount,@colPassengerVIP," _
            & "@colPassengerWanted,@colPassengerType,@colNotes,@colExpire,@colStarted,@colStartStarName,@colStartStarID,@colNote,@colReward)"

        ' The Using blocks dispose the connection and command at End Using even if a statement
        ' throws. The Missions flag is only released after the outer block ends normally.
        Using m_dbConnection As New SQLiteConnection() With {
            .ConnectionString = "Data Source=" & Player.Folder & "\DB\VELRELIN_Missions.db;"
        }
            m_dbConnection.Open()
            Using command As New SQLiteCommand() With {
                .CommandText = "begin",
                .Connection = m_dbConnection
            }
                command.ExecuteNonQuery()

                ' The command that ran "begin" is switched to the INSERT text. Its parameters are
                ' added afterwards, so "begin" itself ran with none.
                command.CommandText = Sql
                command.Parameters.AddWithValue("@colID", Ar(1)) ' ID          INT PRIMARY KEY,
                command.Parameters.AddWithValue("@colMissionName", Ar(2)) ' `MissionName`  TEXT,
                command.Parameters.AddWithValue("@colIconID", Ar(3)) ' `IconID`       INT,
                ' Positions 4 and 5 hold the target star name and star ID. They are distinct from
                ' the start-star values at 24 and 25.
                command.Parameters.AddWithValue("@colStarName", Ar(4))
                command.Parameters.AddWithValue("@colStarID", Ar(5))
                command.Parameters.AddWithValue("@colStationName", Ar(6)) ' `StationName`  TEXT,
                command.Parameters.AddWithValue("@colStationID", Ar(7)) ' `StationID`    INT,
                command.Parameters.AddWithValue("@colFaction", Ar(8)) ' `Faction`      TEXT,
                command.Parameters.AddWithValue("@colInfluence", Ar(9)) ' `Influence`    TEXT,
                command.Parameters.AddWithValue("@colReputation", Ar(10)) ' `Reputation`   TEXT,
                command.Parameters.AddWithValue("@colCommodity", Ar(11)) ' `Commodity`    TEXT,
                command.Parameters.AddWithValue("@colCount", Ar(12)) ' `Count`        INT,
                command.Parameters.AddWithValue("@colTargetName", Ar(13)) ' `TargetName`   TEXT,
                command.Parameters.AddWithValue("@colTargetType", Ar(14)) ' `TargetType`   TEXT,
                command.Parameters.AddWithValue("@colTargetFaction", Ar(15)) ' `TargetFaction` TEXT,
                command.Parameters.AddWithValue("@colKillCount", Ar(16)) ' `KillCount`    INT,
                command.Parameters.AddWithValue("@colPassengerCount", Ar(17)) ' `PassengerCount`    INT,
                command.Parameters.AddWithValue("@colPassengerVIP", Ar(18)) ' `PassengerVIP`    INT,
                command.Parameters.AddWithValue("@colPassengerWanted", Ar(19)) ' `PassengerWanted`    INT,
                command.Parameters.AddWithValue("@colPassengerType", Ar(20)) ' `PassengerType`    TEXT,
                command.Parameters.AddWithValue("@colNotes", Ar(21)) ' `Notes`        TEXT,
                command.Parameters.AddWithValue("@colExpire", Ar(22)) ' `Expire`        TEXT,
                command.Parameters.AddWithValue("@colStarted", Ar(23)) ' `Started`       TEXT,
                ' Positions 24 to 27 fill StartStarName, StartStarID, Note and Reward, the columns
                ' added by DB_Missions_AddColumn. The table must already be migrated, or SQLite
                ' rejects the INSERT for the unknown columns.
                command.Parameters.AddWithValue("@colStartStarName", Ar(24))
                command.Parameters.AddWithValue("@colStartStarID", Ar(25))
                command.Parameters.AddWithValue("@colNote", Ar(26))
                command.Parameters.AddWithValue("@colReward", Ar(27))
                command.ExecuteNonQuery()

                ' "end" commits the insert. Until this runs, the new row is not visible to other
                ' connections.
                command.CommandText = "end"
                command.ExecuteNonQuery()

            End Using
        End Using

        DatabaseOpen.Missions = False
    End Sub

    ''' <summary>
    ''' add del database Missions and Panel
    ''' </summary>
    Public Sub DB_Missions_DelEntry()
        While DatabaseOpen.Missions
            Application.DoEvents()
        End While
        DatabaseOpen.Missions = True

        Dim Sql As String
        Dim Ar() = MissionData

        ' LIKE compares with pattern rules: for ASCII it ignores case, and a % or _ inside Ar(1)
        ' matches more than one ID. For a plain numeric ID, it removes the row whose ID equals it.
        Sql = "DELETE FROM public_Missions WHERE ID like @colID"


        Using m_dbConnection As New SQLiteConnection() With {
            .ConnectionString = "Data Source=" & Player.Folder & "\DB\VELRELIN_Missions.db;"
        }
            m_dbConnection.Open()
            Using command As New SQLiteCommand() With {
                .CommandText = "begin",
                .Connection = m_dbConnection
            }
                command.ExecuteNonQuery()

                command.CommandText = Sql
                ' Only Ar(1) of MissionData is read. The remaining positions have no effect on
                ' which row is deleted.
                command.Parameters.AddWithValue("@colID", Ar(1))
                command.ExecuteNonQuery()

                command.CommandText = "end"
                command.ExecuteNonQuery()

            End Using
        End Using

        DatabaseOpen.Missions = False
    End Sub

    ''' <summary>
    ''' add Column Mission extension
    ''' </summary>
    Public Sub DB_Missions_AddColumn()
        While DatabaseOpen.Missions
            Application.DoEvents()
        End While
        DatabaseOpen.Missions = True

        Dim Sql = ""

        Dim m_dbConnection As New SQLiteConnection()
        m_dbConnection.ConnectionString = "Data Source=" & Player.Folder & "\DB\VELRELIN_Missions.db;"
        m_dbConnection.Open()

        Dim command As SQLiteCommand
        command = New SQLiteCommand("begin", m_dbConnection)
        command.ExecuteNonQuery()

        ' The three steps chain, because each one advances DataCount to the value the next step
        ' tests. For example, starting at 23 adds StartStarName, StartStarID, Note and Reward and
        ' leaves DataCount at 27. Starting at 25 adds Note and Reward. Starting at 26 adds only
        ' Reward. Starting at 27 or any other value adds nothing.
        If DataCount = 23 Then
            Sql = "ALTER TABLE public_Missions ADD COLUMN `StartStarName` Text"
            command = New SQLiteCommand(Sql, m_dbConnection)
            command.ExecuteNonQuery()
            Sql = "ALTER TABLE public_Missions ADD COLUMN `StartStarID` Integer"
            command = New SQLiteCommand(Sql, m_dbConnection)
            command.ExecuteNonQuery()
            ' Setting DataCount here is what lets the check on 25 below fire in the same call.
            ' This value also remains in DataCount after the Sub returns.
            DataCount = 25
        End If

        If DataCount = 25 Then
            ' The doubled quotes in the VB literal put two double-quote characters after DEFAULT
            ' in the SQL. SQLite fills existing rows of a column added with a DEFAULT using that
            ' default.
            Sql = "ALTER TABLE public_Missions ADD COLUMN `Note` Text DEFAULT """""
            command = New SQLiteCommand(Sql, m_dbConnection)
            command.ExecuteNonQuery()
            DataCount = 26
        End If

        If DataCount = 26 Then
            ' Existing mission rows read 0 in Reward after this step. StartStarName and
            ' StartStarID were added without a default, so existing rows hold NULL in them.
            Sql = "ALTER TABLE public_Missions ADD COLUMN `Reward` Decimal DEFAULT 0"
            command = New SQLiteCommand(Sql, m_dbConnection)
            command.ExecuteNonQuery()
            DataCount = 27
        End If

        ' All ALTER statements run in this call are committed together by "end".
        command = New SQLiteCommand("end", m_dbConnection)
        command.ExecuteNonQuery()
        command.Dispose()

        m_dbConnection.Close()
        m_dbConnection.Dispose()

        DatabaseOpen.Missions = False
    End Sub

    ''' <summary>
    ''' add entry database MissionsHistory and Panel
    ''' </summary>
    Public Sub DB_MissionHistory_AddEntry()
        ' History entries live in VELRELIN_Missions.db, so they share the Missions flag with the active
        ' mission calls.
        While DatabaseOpen.Missions
            Application.DoEvents()
        End While
        DatabaseOpen.Missions = True

        Dim Sql As String
        ' Ar refers to MissionHistoryData, which holds 28 positions. Its layout differs from
        ' MissionData from position 22 onward.
        Dim Ar() = MissionHistoryData

        Dim m_dbConnection As New SQLiteConnection()
        m_dbConnection.ConnectionString = "Data Source=" & Player.Folder & "\DB\VELRELIN_Missions.db;"
        m_dbConnection.Open()

        Dim command As SQLiteCommand
        command = New SQLiteCommand("begin", m_dbConnection)
        command.ExecuteNonQuery()

        ' The 28 columns follow the active-mission list up to Started. They then use Success,
        ' Aborted and Rewards (plural), and put StartStarName and StartStarID last. The history
        ' table uses Expired where the active table uses Expire.
        Sql = "INSERT INTO public_MissionHistory " _
            & "(ID, `MissionName`,`IconID`,`StarName`,`StarID`,`StationName`,`StationID`,`Faction`,`Influence`,`Reputation`," _
            & "`Commodity`,`Count`,`TargetName`,`TargetType`,`TargetFaction`,`KillCount`,`PassengerCount`,`PassengerVIP`," _
            & "`PassengerWanted`,`PassengerType`,`Notes`,`Expired`,`Started`,`Success`,`Aborted`,`Rewards`" _
            & ",`StartStarName`,`StartStarID`" _
            & ") VALUES (@colID,@colMissionName,@colIconID,@colStarName,@colStarID,@colStationName,@colStationID,@colFaction,@colInfluence,@colReputation," _
            & "@colCommodity,@colCount,@colTargetName,@colTargetType,@colTargetFaction,@colKillCount,@colPassengerCount,@colPassengerVIP," _
            & "@colPassengerWanted,@colPassengerType,@colNotes,@colExpired,@colStarted,@colSuccess,@colAborted,@colRewards" _
            & ",@colStartStarName,@colStartStarID" _
            & ")"
        command = New SQLiteCommand(Sql, m_dbConnection)

        command.Parameters.AddWithValue("@colID", Ar(1)) ' ID          INT PRIMARY KEY,
        command.Parameters.AddWithValue("@colMissionName", Ar(2)) ' `MissionName`  TEXT,
        command.Parameters.AddWithValue("@colIconID", Ar(3)) ' `IconID`       INT,
        command.Parameters.AddWithValue("@colStarName", Ar(4))
        command.Parameters.AddWithValue("@colStarID", Ar(5))
        command.Parameters.AddWithValue("@colStationName", Ar(6)) ' `StationName`  TEXT,
        command.Parameters.AddWithValue("@colStationID", Ar(7)) ' `StationID`    INT,
        command.Parameters.AddWithValue("@colFaction", Ar(8)) ' `Faction`      TEXT,
        command.Parameters.AddWithValue("@colInfluence", Ar(9)) ' `Influence`    TEXT,
        command.Parameters.AddWithValue("@colReputation", Ar(10)) ' `Reputation`   TEXT,
        command.Parameters.AddWithValue("@colCommodity", Ar(11)) ' `Commodity`    TEXT,
        command.Parameters.AddWithValue("@colCount", Ar(12)) ' `Count`        INT,
        command.Parameters.AddWithValue("@colTargetName", Ar(13)) ' `TargetName`   TEXT,
        command.Parameters.AddWithValue("@colTargetType", Ar(14)) ' `TargetType`   TEXT,
        command.Parameters.AddWithValue("@colTargetFaction", Ar(15)) ' `TargetFaction` TEXT,
        command.Parameters.AddWithValue("@colKillCount", Ar(16)) ' `KillCount`    INT,
        command.Parameters.AddWithValue("@colPassengerCount", Ar(17)) ' `PassengerCount`    INT,
        command.Parameters.AddWithValue("@colPassengerVIP", Ar(18)) ' `PassengerVIP`    INT,
        command.Parameters.AddWithValue("@colPassengerWanted", Ar(19)) ' `PassengerWanted`    INT,
        command.Parameters.AddWithValue("@colPassengerType", Ar(20)) ' `PassengerType`    TEXT,
        command.Parameters.AddWithValue("@colNotes", Ar(21)) ' `Notes`        TEXT,
        ' Position 22 feeds Expired. In MissionData the matching position feeds Expire.
        command.Parameters.AddWithValue("@colExpired", Ar(22))
        command.Parameters.AddWithValue("@colStarted", Ar(23)) ' `Started`       TEXT,
        ' Positions 24 to 26 are Success, Aborted and Rewards, and the start-star values sit at 27
        ' and 28. In MissionData the start-star values sit at 24 and 25, so moving a mission into
        ' history needs those positions remapped.
        command.Parameters.AddWithValue("@colSuccess", Ar(24))
        command.Parameters.AddWithValue("@colAborted", Ar(25))
        command.Parameters.AddWithValue("@colRewards", Ar(26))
        command.Parameters.AddWithValue("@colStartStarName", Ar(27))
        command.Parameters.AddWithValue("@colStartStarID", Ar(28))
        command.ExecuteNonQuery()

        command = New SQLiteCommand("end", m_dbConnection)
        command.ExecuteNonQuery()
        command.Dispose()

        m_dbConnection.Close()
        m_dbConnection.Dispose()

        DatabaseOpen.Missions = False
    End Sub

    ''' <summary>
    ''' add Column MissionHistory extension
    ''' </summary>
    Public Sub DB_MissionHistory_AddColumn()
        While DatabaseOpen.Missions
            Application.DoEvents()
        End While
        DatabaseOpen.Missions = True

        Dim Sql As String

        Dim m_dbConnection As New SQLiteConnection()
        m_dbConnection.ConnectionString = "Data Source=" & Player.Folder & "\DB\VELRELIN_Missions.db;"
        m_dbConnection.Open()

        Dim command As SQLiteCommand
        command = New SQLiteCommand("begin", m_dbConnection)
        command.ExecuteNonQuery()

        ' Both start-star columns are added only when DataCount is exactly 26. Unlike the missions
        ' migration, DataCount is not advanced here, so a value of 26 stays in place after this
        ' call.
        If DataCount = 26 Then
            Sql = "ALTER TABLE public_MissionHistory ADD COLUMN `StartStarName` Text"
            command = New SQLiteCommand(Sql, m_dbConnection)
            command.ExecuteNonQuery()
            Sql = "ALTER TABLE public_MissionHistory ADD COLUMN `StartStarID` Integer"
            command = New SQLiteCommand(Sql, m_dbConnection)
            command.ExecuteNonQuery()
        End If

        command = New SQLiteCommand("end", m_dbConnection)
        command.ExecuteNonQuery()
        command.Dispose()

        m_dbConnection.Close()
        m_dbConnection.Dispose()

        DatabaseOpen.Missions = False
    End Sub


    ''' <summary>
    ''' entfernt einen eingetrage Mission in der Datenbank
    ''' </summary>
    Public Sub DB_MissionHistory_DelEntry()
        While DatabaseOpen.Missions
            Application.DoEvents()
        End While
        DatabaseOpen.Missions = True

        Dim Sql As String
        Dim Ar() = MissionHistoryData

        Dim m_dbConnection As New SQLiteConnection()
        m_dbConnection.ConnectionString = "Data Source=" & Player.Folder & "\DB\VELRELIN_Missions.db;"
        m_dbConnection.Open()

        Dim command As New SQLiteCommand("begin", m_dbConnection)
        command.ExecuteNonQuery()

        ' Same LIKE matching as the active-mission delete, applied to public_MissionHistory and
        ' keyed on MissionHistoryData(1).
        Sql = "DELETE FROM public_MissionHistory WHERE ID like @colID"
        command.CommandText = Sql
        ' The parameter is added after the command text is changed from "begin", so the DELETE
        ' runs inside the transaction opened on the line above.
        command.Parameters.AddWithValue("@colID", Ar(1))
        command.ExecuteNonQuery()

        command = New SQLiteCommand("end", m_dbConnection)
        command.ExecuteNonQuery()
        command.Dispose()

        m_dbConnection.Close()
        m_dbConnection.Dispose()

        DatabaseOpen.Missions = False
    End Sub


#End Region


#Region "Panel's"
    ' ================================================================================
    '  DB Panel's 
    ' --------------------------------------------------------------------------------

    ''' <summary>
    ''' ad to database Panel
    ''' </summary>
    Public Sub DB_Panels_ModEntry()
        While DatabaseOpen.Panels
            Application.DoEvents()
        End While
        DatabaseOpen.Panels = True

        Dim Sql As String

        Dim m_dbConnection As New SQLiteConnection()
        ' Panel.db is opened under AppPath rather than Player.Folder, so the saved panel layout
        ' does not depend on which player folder is in use.
        m_dbConnection.ConnectionString = "Data Source=" & AppPath & "\DB\Panel.db;"
        m_dbConnection.Open()

        Dim command As SQLiteCommand
        command = New SQLiteCommand("begin", m_dbConnection)
        command.ExecuteNonQuery()

        ' Every panel row from 1 to AzPanel is written inside one transaction, so either the whole
        ' layout is committed at "end" or none of it is.
        For i1 = 1 To AzPanel
            ' The condition is true for every index except 18. For example, with AzPanel = 20,
            ' rows 1 to 17, 19 and 20 are updated, and row 18 keeps whatever is already stored.
            If i1 < 18 Or i1 >= 19 Then
                '-	ID			Auto
                '-    X-Coord		Short 
                '-    Y-Coord		Short
                '-   Z-Coord		Short
                '-   Opacity		Long
                '-   Font			font.name + '|' + CStr(font.Size) + '|' + CStr(font.Style)

                Sql = "UPDATE public_PanelPosition SET " _
                   & "`X-Coord`=@colX, " _
                   & "`Y-Coord`=@colY, " _
                   & "`Z-Coord`=@colZ, " _
                   & "`Opacity`=@colOpacity, " _
                   & "`Font`=@colFont " _
                   & "WHERE ID=@colID"
                ' A new command is built for each panel, and the old one is replaced, so
                ' parameters from one row never carry over to the next.
                command = New SQLiteCommand(Sql, m_dbConnection)

                ' Column 1 of Ar_DBPanel holds the row ID. Columns 3 to 7 hold X, Y, Z, opacity
                ' and the font string, and column 2 is not written here.
                command.Parameters.AddWithValue("@colID", Ar_DBPanel(i1, 1))
                command.Parameters.AddWithValue("@colX", Ar_DBPanel(i1, 3))
                command.Parameters.AddWithValue("@colY", Ar_DBPanel(i1, 4))
                command.Parameters.AddWithValue("@colZ", Ar_DBPanel(i1, 5))
                command.Parameters.AddWithValue("@colOpacity", Ar_DBPanel(i1, 6))
                command.Parameters.AddWithValue("@colFont", Ar_DBPanel(i1, 7))
                command.ExecuteNonQuery()
            End If
        Next i1

        ' "end" commits every panel update made in the loop, then the connection is closed before
        ' the Panels flag is released.
        command = New SQLiteCommand("end", m_dbConnection)
        command.ExecuteNonQuery()
        command.Dispose()

        m_dbConnection.Close()
        m_dbConnection.Dispose()

        DatabaseOpen.Panels = False
    End Sub

#End Region


End Module
