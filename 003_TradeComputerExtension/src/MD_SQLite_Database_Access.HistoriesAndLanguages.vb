' Reads and writes two SQLite files: VELRELIN_History.db under a player folder, with bounty,
' bounty-history, commodity-history and cash-history tables, and Languages.db under AppPath, with
' translation tables. Each database method waits on a DatabaseOpen flag, opens a fresh connection,
' runs "begin", then its parameterised statements, then "end" (SQLite's synonym for COMMIT), and
' finally closes the connection and clears the flag. Several methods read their values from shared
' arrays (WareData, HistoryData, LangData) that the caller fills first, starting at index 1. The
' _Repair methods take the folder as a parameter. The last two methods replace DBNull and Nothing
' in LocationData with defaults.
Imports System.Data.SQLite
Imports Trade_Computer_Extension.MD_VELRELIN_Main
Imports Trade_Computer_Extension.MD_VELRELIN_Vars

Partial Module MD_SQLite_Database_Access

#Region "History Database"

    ''' <summary>
    ''' Deletes from the live bounty table in the given folder's History database. ID 0 is a special
    ''' case: it deletes every bounty row whose Faction equals Current.RedeemFaction. Any other ID,
    ''' such as 7, deletes only the row whose ID is 7. An ID with no matching row deletes nothing
    ''' and raises no error.
    ''' </summary>
    Public Sub DB_Bounties_DelEntry_Repair(Folder As String, ID As Integer) 'CHECKED
        ' DatabaseOpen.History works as a lock shared by every method that touches VELRELIN_History.db.
        ' The loop waits for any holder to release it, and DoEvents keeps the window responsive
        ' meanwhile. Other event handlers can run during DoEvents, so the flag is set only after
        ' the loop ends.
        While DatabaseOpen.History = True
            Application.DoEvents()
        End While
        DatabaseOpen.History = True
        Try
            Dim SQL As String
            Dim DBCon As New SQLiteConnection
            ' Folder is passed in rather than read from Player.Folder, so the caller chooses which
            ' History database is changed.
            DBCon.ConnectionString = "Data Source=" & Folder & "\DB\VELRELIN_History.db;"
            DBCon.Open()

            '----------Begin Transaction----------
            Dim sqliteCmd As SQLiteCommand
            sqliteCmd = New SQLiteCommand("begin", DBCon)
            ' "begin" opens an explicit transaction, and every statement up to "end" commits
            ' together on this one connection.
            sqliteCmd.ExecuteNonQuery()

            'Daten löschen
            If ID = 0 Then
                SQL = "DELETE FROM public_Bounty WHERE Faction=@colFaction"
                ' The command that ran "begin" is reused by changing its text. Its parameter
                ' collection is still empty, so the single parameter added in whichever branch
                ' runs is the only one bound.
                sqliteCmd.CommandText = SQL
                sqliteCmd.Parameters.AddWithValue("@colFaction", Current.RedeemFaction)
            Else
                SQL = "DELETE FROM public_Bounty WHERE ID=@ColID"
                sqliteCmd.CommandText = SQL
                sqliteCmd.Parameters.AddWithValue("@ColID", ID)
            End If
            ' Both branches share this one execution, so exactly one DELETE runs per call.
            sqliteCmd.ExecuteNonQuery()

            '//-End Transaction----------
            sqliteCmd = New SQLiteCommand("end", DBCon)
            ' Until "end" commits, the deletion is not visible to other connections to the same
            ' file.
            sqliteCmd.ExecuteNonQuery()
            sqliteCmd.Dispose()

            'Close Connection to DB
            DBCon.Close()
            DBCon.Dispose()
        Finally
            ' Clearing the flag must be the last step and must happen on every path out of the
            ' method, an exception included. If it stays True, every later call into the History
            ' database keeps looping.
            DatabaseOpen.History = False
        End Try
    End Sub

    ''' <summary>
    ''' Empties public_Bounty for the player in Player.Folder. The history table
    ''' public_History_Bounty is not touched.
    ''' </summary>
    Public Sub DB_Bounties_DelEntries() 'CHECKED
        While DatabaseOpen.History = True
            Application.DoEvents()
        End While
        DatabaseOpen.History = True

        Dim SQL As String
        Dim DBCon As New SQLiteConnection
        DBCon.ConnectionString = "Data Source=" & Player.Folder & "\DB\VELRELIN_History.db;"
        DBCon.Open()

        '----------Begin Transaction----------
        Dim sqliteCmd As SQLiteCommand
        sqliteCmd = New SQLiteCommand("begin", DBCon)
        sqliteCmd.ExecuteNonQuery()

        'Daten löschen
        SQL = "DELETE FROM public_Bounty"
        ' The DELETE has no WHERE clause, so every row goes, however many there are. An already
        ' empty table stays empty without error.
        sqliteCmd.CommandText = SQL

        sqliteCmd.ExecuteNonQuery()

        '//-End Transaction----------
        sqliteCmd = New SQLiteCommand("end", DBCon)
        sqliteCmd.ExecuteNonQuery()
        sqliteCmd.Dispose()

        'Close Connection to DB
        DBCon.Close()
        DBCon.Dispose()
        DatabaseOpen.History = False
    End Sub

    ''' <summary>
    ''' Appends one row to public_History_Bounty. Ar_Items is typed Object, so the indexing below is
    ''' late-bound at run time. The caller passes an indexable value whose slots 1 to 6 hold
    ''' Faction, Victim, Target, Reward, StarID and Redeem, in that order. Slot 0, if present, is
    ''' not read.
    ''' </summary>
    Public Sub DB_BountiesHistory_AddEntry(Ar_Items As Object) 'CHECKED
        Dim SQL As String
        While DatabaseOpen.History = True
            Application.DoEvents()
        End While
        DatabaseOpen.History = True

        Dim DBCon As New SQLiteConnection
        DBCon.ConnectionString = "Data Source=" & Player.Folder & "\DB\VELRELIN_History.db;"
        DBCon.Open()

        '----------Begin Transaction----------
        Dim sqliteCmd As SQLiteCommand
        sqliteCmd = New SQLiteCommand("begin", DBCon)
        sqliteCmd.ExecuteNonQuery()

        'Daten einfügen
        SQL = "INSERT INTO public_History_Bounty (`Faction`,`Victim`,`Target`,`Reward`,`StarID`,`Redeem`) VALUES (@colFaction,@colVictim,@colTarget,@colReward,@colStarID,@colRedeem)"
        ' The INSERT gets its own command on the same connection, so it still runs inside the
        ' transaction opened by "begin".
        sqliteCmd = New SQLiteCommand(SQL, DBCon)
        ' AddWithValue infers each parameter's type from the runtime value, so whatever type the
        ' caller stored in a slot is what SQLite receives.
        sqliteCmd.Parameters.AddWithValue("@colFaction", Ar_Items(1))
        sqliteCmd.Parameters.AddWithValue("@colVictim", Ar_Items(2))
        sqliteCmd.Parameters.AddWithValue("@colTarget", Ar_Items(3))
        sqliteCmd.Parameters.AddWithValue("@colReward", Ar_Items(4))
        sqliteCmd.Parameters.AddWithValue("@colStarID", Ar_Items(5))
        sqliteCmd.Parameters.AddWithValue("@colRedeem", Ar_Items(6))
        sqliteCmd.ExecuteNonQuery()

        '//-End Transaction----------
        sqliteCmd = New SQLiteCommand("end", DBCon)
        sqliteCmd.ExecuteNonQuery()
        sqliteCmd.Dispose()

        'Close Connection to DB
        DBCon.Close()
        DBCon.Dispose()
        DatabaseOpen.History = False
    End Sub

    ''' <summary>
    ''' Removes one row by ID from public_History_Bounty in the given folder's History database.
    ''' Unlike DB_Bounties_DelEntry_Repair, ID 0 has no special meaning here and only deletes a row
    ''' whose ID is 0.
    ''' </summary>
    Public Sub DB_BountyHistory_DelEntry_Repair(Folder As String, ID As Integer) 'CHECKED
        While DatabaseOpen.History = True
            Application.DoEvents()
        End While
        DatabaseOpen.History = True
        Try
            Dim SQL As String
            Dim DBCon As New SQLiteConnection
            DBCon.ConnectionString = "Data Source=" & Folder & "\DB\VELRELIN_History.db;"
            DBCon.Open()

            '----------Begin Transaction----------
            Dim sqliteCmd As SQLiteCommand
            sqliteCmd = New SQLiteCommand("begin", DBCon)
            sqliteCmd.ExecuteNonQuery()

            'Daten löschen
            SQL = "DELETE FROM public_History_Bounty WHERE ID=@ColID"
            sqliteCmd.CommandText = SQL
            sqliteCmd.Parameters.AddWithValue("@ColID", ID)
            sqliteCmd.ExecuteNonQuery()

            '//-End Transaction----------
            sqliteCmd = New SQLiteCommand("end", DBCon)
            sqliteCmd.ExecuteNonQuery()
            sqliteCmd.Dispose()

            'Close Connection to DB
            DBCon.Close()
            DBCon.Dispose()
        Finally
            DatabaseOpen.History = False
        End Try
    End Sub

    ''' <summary>
    ''' Seeds public_History_Commodity with one row per good, from 1 to AzGoods, all inside a single
    ''' transaction, so the whole batch commits once at "end". If AzGoods is below 1, the loop body
    ''' never runs and the transaction commits with no rows. Afterwards WareData slots 1 and 4 still
    ''' hold the values of the last good.
    ''' </summary>
    Public Sub DB_CommoditiesHistory_AddInitialEntries() 'CHECKED
        While DatabaseOpen.History = True
            Application.DoEvents()
        End While
        DatabaseOpen.History = True

        Dim SQL As String
        Dim Ar_Items As Object()
        Ar_Items = WareData

        Dim DBCon As New SQLiteConnection
        DBCon.ConnectionString = "Data Source=" & Player.Folder & "\DB\VELRELIN_History.db;"
        DBCon.Open()

        '----------Begin Transaction----------
        Dim sqliteCmd As SQLiteCommand
        sqliteCmd = New SQLiteCommand("begin", DBCon)
        sqliteCmd.ExecuteNonQuery()

        For i = 1 To AzGoods Step +1
            ' Slots 1 and 4 of WareData are overwritten on each pass; these are the slots the
            ' parameters below read through Ar_Items, which was set from WareData before the loop.
            ' For i = 3, WareData(1) becomes 3 and WareData(4) becomes Ar_DBGoods(3, 4).
            WareData(1) = i
            WareData(4) = Ar_DBGoods(i, 4)
            'Daten einfügen
            SQL = "INSERT INTO public_History_Commodity (`GoodID`,`Average`) VALUES (@ColGoodID,@colAverage)"
            ' A new command is built for each good, on the same connection and inside the one open
            ' transaction.
            sqliteCmd = New SQLiteCommand(SQL, DBCon)
            sqliteCmd.Parameters.AddWithValue("@ColGoodID", Ar_Items(1))
            sqliteCmd.Parameters.AddWithValue("@colAverage", Ar_Items(4))
            sqliteCmd.ExecuteNonQuery()
        Next

        '//-End Transaction----------
        sqliteCmd = New SQLiteCommand("end", DBCon)
        sqliteCmd.ExecuteNonQuery()
        sqliteCmd.Dispose()

        'Close Connection to DB
        DBCon.Close()
        DBCon.Dispose()
        DatabaseOpen.History = False
    End Sub

    ''' <summary>
    ''' Appends one commodity-history row from WareData, with slot 1 as GoodID and slot 4 as
    ''' Average; slots 2 and 3 are not read. The caller sets both slots before calling, as the
    ''' seeding method above does for each good in its loop.
    ''' </summary>
    Public Sub DB_CommoditiesHistory_AddEntry() 'CHECKED
        While DatabaseOpen.History = True
            Application.DoEvents()
        End While
        DatabaseOpen.History = True

        Dim SQL As String
        Dim Ar_Items As Object()
        Ar_Items = WareData

        Dim DBCon As New SQLiteConnection
        DBCon.ConnectionString = "Data Source=" & Player.Folder & "\DB\VELRELIN_History.db;"
        DBCon.Open()

        '----------Begin Transaction----------
        Dim sqliteCmd As SQLiteCommand
        sqliteCmd = New SQLiteCommand("begin", DBCon)
        sqliteCmd.ExecuteNonQuery()

        'Daten neu einfügen
        SQL = "INSERT INTO public_History_Commodity (`GoodID`,`Average`) VALUES (@ColGoodID,@colAverage)"
        sqliteCmd = New SQLiteCommand(SQL, DBCon)
        sqliteCmd.Parameters.AddWithValue("@ColGoodID", Ar_Items(1))
        sqliteCmd.Parameters.AddWithValue("@colAverage", Ar_Items(4))
        sqliteCmd.ExecuteNonQuery()

        '//-End Transaction----------
        sqliteCmd = New SQLiteCommand("end", DBCon)
        sqliteCmd.ExecuteNonQuery()
        sqliteCmd.Dispose()

        'Close Connection to DB
        DBCon.Close()
        DBCon.Dispose()
        DatabaseOpen.History = False
    End Sub

    ''' <summary>
    ''' Deletes from public_History_Commodity every row whose GoodID equals HistoryData(1) and whose
    ''' Average equals HistoryData(2), so several rows with the same pair all go in one call. This
    ''' method reads HistoryData slots 1 and 2, not the WareData slots 1 and 4 used by the insert
    ''' methods. Both values must match exactly for a row to be removed.
    ''' </summary>
    Public Sub DB_CommoditiesHistory_DelEntry_Repair(Folder As String) 'CHECKED
        While DatabaseOpen.History = True
            Application.DoEvents()
        End While
        DatabaseOpen.History = True
        Try
            Dim SQL As String
            Dim Ar_Items As Object()
            Ar_Items = HistoryData

            Dim DBCon As New SQLiteConnection
            DBCon.ConnectionString = "Data Source=" & Folder & "\DB\VELRELIN_History.db;"
            DBCon.Open()

            '----------Begin Transaction----------
            Dim sqliteCmd As SQLiteCommand
            sqliteCmd = New SQLiteCommand("begin", DBCon)
            sqliteCmd.ExecuteNonQuery()

            'Daten löschen
            SQL = "DELETE FROM public_History_Commodity WHERE GoodID=@colGoodID AND Average=@colAverage"
            sqliteCmd.CommandText = SQL
            sqliteCmd.Parameters.AddWithValue("@colGoodID", Ar_Items(1))
            sqliteCmd.Parameters.AddWithValue("@colAverage", Ar_Items(2))

            sqliteCmd.ExecuteNonQuery()

            '//-End Transaction----------
            sqliteCmd = New SQLiteCommand("end", DBCon)
            sqliteCmd.ExecuteNonQuery()
            sqliteCmd.Dispose()

            'Close Connection to DB
            DBCon.Close()
            DBCon.Dispose()
        Finally
            DatabaseOpen.History = False
        End Try
    End Sub

    ''' <summary>
    ''' Appends one row to public_History_Cash from HistoryData slots 2 to 20, mapped in order to
    ''' the nineteen listed columns; slot 1 is not read. The Donation, Gear and Travel columns must
    ''' already exist, which DB_CashHistory_AddColumn provides; otherwise SQLite rejects the INSERT.
    ''' </summary>
    Public Sub DB_CashHistory_AddEntry() 'CHECKED
        While DatabaseOpen.History = True
            Application.DoEvents()
        End While
        DatabaseOpen.History = True

        Dim SQL As String
        Dim Ar_Items As Object()
        Ar_Items = HistoryData

        Dim DBCon As New SQLiteConnection
        DBCon.ConnectionString = "Data Source=" & Player.Folder & "\DB\VELRELIN_History.db;"
        DBCon.Open()

        '----------Begin Transaction----------
        Dim sqliteCmd As SQLiteCommand
        sqliteCmd = New SQLiteCommand("begin", DBCon)
        sqliteCmd.ExecuteNonQuery()

        'Daten neu einfügen
        SQL = "INSERT INTO public_History_Cash (`Cash`,`Bounty`,`Mission`,`Exploration`,`Trade`,`Combat`,`Smuggling`,`Powerplay`,`Shipyard`,`Module`,`Restock`,`Repair`,`Refuel`,`Fine`,`Loan`,`Crew`,`Donation`,`Gear`,`Travel`) VALUES (@ColCash,@colBounty,@colMission,@colExploration,@colTrade,@colCombat,@colSmuggling,@colPowerplay,@colShipyard,@colModule,@colRestock,@colRepair,@colRefuel,@colFine,@colLoan,@colCrew,@colDonation,@colGear,@colTravel)"
        sqliteCmd = New SQLiteCommand(SQL, DBCon)
        ' Each slot number is one more than the column's position in the list: Cash is first and
        ' reads slot 2, Trade is fifth and reads slot 6, Travel is nineteenth and reads slot 20.
        sqliteCmd.Parameters.AddWithValue("@ColCash", Ar_Items(2))
        sqliteCmd.Parameters.AddWithValue("@colBounty", Ar_Items(3))
        sqliteCmd.Parameters.AddWithValue("@colMission", Ar_Items(4))
        sqliteCmd.Parameters.AddWithValue("@colExploration", Ar_Items(5))
        sqliteCmd.Parameters.AddWithValue("@colTrade", Ar_Items(6))
        sqliteCmd.Parameters.AddWithValue("@colCombat", Ar_Items(7))
        sqliteCmd.Parameters.AddWithValue("@colSmuggling", Ar_Items(8))
        sqliteCmd.Parameters.AddWithValue("@colPowerplay", Ar_Items(9))
        sqliteCmd.Parameters.AddWithValue("@colShipyard", Ar_Items(10))
        sqliteCmd.Parameters.AddWithValue("@colModule", Ar_Items(11))
        sqliteCmd.Parameters.AddWithValue("@colRestock", Ar_Items(12))
        sqliteCmd.Parameters.AddWithValue("@colRepair", Ar_Items(13))
        sqliteCmd.Parameters.AddWithValue("@colRefuel", Ar_Items(14))
        sqliteCmd.Parameters.AddWithValue("@colFine", Ar_Items(15))
        sqliteCmd.Parameters.AddWithValue("@colLoan", Ar_Items(16))
        sqliteCmd.Parameters.AddWithValue("@colCrew", Ar_Items(17))
        sqliteCmd.Parameters.AddWithValue("@colDonation", Ar_Items(18))
        sqliteCmd.Parameters.AddWithValue("@colGear", Ar_Items(19))
        sqliteCmd.Parameters.AddWithValue("@colTravel", Ar_Items(20))
        sqliteCmd.ExecuteNonQuery()

        '//-End Transaction----------
        sqliteCmd = New SQLiteCommand("end", DBCon)
        sqliteCmd.ExecuteNonQuery()
        sqliteCmd.Dispose()

        'Close Connection to DB
        DBCon.Close()
        DBCon.Dispose()
        DatabaseOpen.History = False
    End Sub

    ''' <summary>
    ''' Adds columns to an older public_History_Cash table. DataCount picks the step: 17 adds
    ''' Donation only, 18 adds Gear and Travel, and any other value changes nothing and commits an
    ''' empty transaction. Both checks test the same value, which nothing here changes, so at most
    ''' one step runs per call. After a call with 17, a second call with DataCount 18 is needed to
    ''' add Gear and Travel.
    ''' </summary>
    Public Sub DB_CashHistory_AddColumn()
        While DatabaseOpen.History = True
            Application.DoEvents()
        End While
        DatabaseOpen.History = True

        Dim SQL As String
        Dim DBCon As New SQLiteConnection
        DBCon.ConnectionString = "Data Source=" & Player.Folder & "\DB\VELRELIN_History.db;"
        DBCon.Open()

        '----------Begin Transaction----------
        Dim sqliteCmd As SQLiteCommand

        sqliteCmd = New SQLiteCommand("begin", DBCon)
        sqliteCmd.ExecuteNonQuery()

        'Add Column to 1.9.4
        If DataCount = 17 Then
            ' SQLite rejects ADD COLUMN for a column name that already exists, so this step must
            ' run only on a table that lacks Donation. Existing rows get 0 in the new column
            ' through the DEFAULT.
            SQL = "ALTER TABLE public_History_Cash ADD COLUMN `Donation` DECIMAL DEFAULT '0'"
            sqliteCmd = New SQLiteCommand(SQL, DBCon)
            sqliteCmd.ExecuteNonQuery()
        End If

        'Add Columns to 1.9.5
        If DataCount = 18 Then
            ' Gear and Travel are added inside the same transaction, so both columns are committed
            ' together at "end".
            SQL = "ALTER TABLE public_History_Cash ADD COLUMN `Gear` DECIMAL DEFAULT '0'"
            sqliteCmd = New SQLiteCommand(SQL, DBCon)
            sqliteCmd.ExecuteNonQuery()
            SQL = "ALTER TABLE public_History_Cash ADD COLUMN `Travel` DECIMAL DEFAULT '0'"
            sqliteCmd = New SQLiteCommand(SQL, DBCon)
            sqliteCmd.ExecuteNonQuery()
        End If

        '//-End Transaction----------
        sqliteCmd = New SQLiteCommand("end", DBCon)
        sqliteCmd.ExecuteNonQuery()
        sqliteCmd.Dispose()

        'Close Connection to DB
        DBCon.Close()
        DBCon.Dispose()
        DatabaseOpen.History = False
    End Sub

    ''' <summary>
    ''' Deletes one cash-history row by ID from the current player's History database. An ID with no
    ''' row deletes nothing.
    ''' </summary>
    Public Sub DB_CashHistory_DelEntry(ID As Integer) 'CHECKED
        While DatabaseOpen.History = True
            Application.DoEvents()
        End While
        DatabaseOpen.History = True

        Dim SQL As String
        Dim DBCon As New SQLiteConnection
        DBCon.ConnectionString = "Data Source=" & Player.Folder & "\DB\VELRELIN_History.db;"
        DBCon.Open()

        '----------Begin Transaction----------
        Dim sqliteCmd As SQLiteCommand
        sqliteCmd = New SQLiteCommand("begin", DBCon)
        sqliteCmd.ExecuteNonQuery()

        'Daten löschen
        SQL = "DELETE FROM public_History_Cash WHERE ID=@ColID"
        sqliteCmd.CommandText = SQL
        sqliteCmd.Parameters.AddWithValue("@ColID", ID)
        sqliteCmd.ExecuteNonQuery()

        '//-End Transaction----------
        sqliteCmd = New SQLiteCommand("end", DBCon)
        sqliteCmd.ExecuteNonQuery()
        sqliteCmd.Dispose()

        'Close Connection to DB
        DBCon.Close()
        DBCon.Dispose()
        DatabaseOpen.History = False
    End Sub

    ''' <summary>
    ''' Runs the same DELETE as DB_CashHistory_DelEntry, but against the History database of an
    ''' explicitly given folder.
    ''' </summary>
    Public Sub DB_CashHistory_DelEntry_Repair(Folder As String, ID As Integer) 'CHECKED
        While DatabaseOpen.History = True
            Application.DoEvents()
        End While
        DatabaseOpen.History = True
        Try
            Dim SQL As String
            Dim DBCon As New SQLiteConnection
            DBCon.ConnectionString = "Data Source=" & Folder & "\DB\VELRELIN_History.db;"
            DBCon.Open()

            '----------Begin Transaction----------
            Dim sqliteCmd As SQLiteCommand
            sqliteCmd = New SQLiteCommand("begin", DBCon)
            sqliteCmd.ExecuteNonQuery()

            'Daten löschen
            SQL = "DELETE FROM public_History_Cash WHERE ID=@ColID"
            sqliteCmd.CommandText = SQL
            sqliteCmd.Parameters.AddWithValue("@ColID", ID)
            sqliteCmd.ExecuteNonQuery()

            '//-End Transaction----------
            sqliteCmd = New SQLiteCommand("end", DBCon)
            sqliteCmd.ExecuteNonQuery()
            sqliteCmd.Dispose()

            'Close Connection to DB
            DBCon.Close()
            DBCon.Dispose()
        Finally
            DatabaseOpen.History = False
        End Try
    End Sub

#End Region

#Region "Languages Database"
    ''' <summary>
    ''' Inserts one translation row into the table named public_LOC_ followed by TableName in
    ''' Languages.db under AppPath. It waits on DatabaseOpen.Languages, a flag separate from
    ''' DatabaseOpen.History, so language and history operations do not wait for each other.
    ''' LangData slots 1 to 6 hold ID, English, German, French, Russian and Spanish.
    ''' </summary>
    Public Sub DB_Languages_AddEntry(TableName As String)
        While DatabaseOpen.Languages = True
            Application.DoEvents()
        End While
        DatabaseOpen.Languages = True

        Dim SQL As String
        Dim Ar_Items As Object()
        Ar_Items = LangData

        Dim DBCon As New SQLiteConnection
        DBCon.ConnectionString = "Data Source=" & AppPath & "\DB\Languages.db;"
        DBCon.Open()

        '----------Begin Transaction----------
        Dim sqliteCmd As SQLiteCommand
        sqliteCmd = New SQLiteCommand("begin", DBCon)
        sqliteCmd.ExecuteNonQuery()

        'Daten neu einfügen
        SQL = "INSERT INTO `public_LOC_" + Replace(TableName, "`", "``") + "` (ID, `English`, `German`, `French`, `Russian`, `Spanish`) VALUES (@colID,@colENG,@colGER,@colFRA,@colRUS,@colSPA)"
        sqliteCmd = New SQLiteCommand(SQL, DBCon)
        sqliteCmd.Parameters.AddWithValue("@colID", Ar_Items(1))
        sqliteCmd.Parameters.AddWithValue("@colENG", Ar_Items(2))
        sqliteCmd.Parameters.AddWithValue("@colGER", Ar_Items(3))
        sqliteCmd.Parameters.AddWithValue("@colFRA", Ar_Items(4))
        sqliteCmd.Parameters.AddWithValue("@colRUS", Ar_Items(5))
        sqliteCmd.Parameters.AddWithValue("@colSPA", Ar_Items(6))
        sqliteCmd.ExecuteNonQuery()

        '//-End Transaction----------
        sqliteCmd = New SQLiteCommand("end", DBCon)
        sqliteCmd.ExecuteNonQuery()
        sqliteCmd.Dispose()

        'Close Connection to DB
        DBCon.Close()
        DBCon.Dispose()
        DatabaseOpen.Languages = False
    End Sub

    ''' <summary>
    ''' Overwrites all five language columns of the row whose ID is LangData(1), in the same table
    ''' the insert uses; slots 2 to 6 map as in DB_Languages_AddEntry. If no row has that ID, the
    ''' UPDATE changes nothing and raises no error, so a new ID needs DB_Languages_AddEntry instead.
    ''' </summary>
    Public Sub DB_Languages_ModEntry(TableName As String)
        While DatabaseOpen.Languages = True
            Application.DoEvents()
        End While
        DatabaseOpen.Languages = True

        Dim SQL As String
        Dim Ar_Items As Object()
        Ar_Items = LangData

        Dim DBCon As New SQLiteConnection
        DBCon.ConnectionString = "Data Source=" & AppPath & "\DB\Languages.db;"
        DBCon.Open()

        '----------Begin Transaction----------
        Dim sqliteCmd As SQLiteCommand
        sqliteCmd = New SQLiteCommand("begin", DBCon)
        sqliteCmd.ExecuteNonQuery()

        'Daten ändern
        SQL = "UPDATE `public_LOC_" + Replace(TableName, "`", "``") + "` SET `English`=@colENG ,`German`=@colGER ,`French`=@colFRA ,`Russian`=@colRUS ,`Spanish`=@colSPA WHERE ID=@colID"
        sqliteCmd = New SQLiteCommand(SQL, DBCon)
        ' Parameters are bound by name, so the order in which they are added does not need to
        ' match the SQL. @colID is added first although it appears last, in the WHERE clause.
        sqliteCmd.Parameters.AddWithValue("@colID", Ar_Items(1))
        sqliteCmd.Parameters.AddWithValue("@colENG", Ar_Items(2))
        sqliteCmd.Parameters.AddWithValue("@colGER", Ar_Items(3))
        sqliteCmd.Parameters.AddWithValue("@colFRA", Ar_Items(4))
        sqliteCmd.Parameters.AddWithValue("@colRUS", Ar_Items(5))
        sqliteCmd.Parameters.AddWithValue("@colSPA", Ar_Items(6))
        sqliteCmd.ExecuteNonQuery()

        '//-End Transaction----------
        sqliteCmd = New SQLiteCommand("end", DBCon)
        sqliteCmd.ExecuteNonQuery()
        sqliteCmd.Dispose()

        'Close Connection to DB
        DBCon.Close()
        DBCon.Dispose()
        DatabaseOpen.Languages = False
    End Sub
#End Region

    ''' <summary>
    ''' Copies row id of Ar_DBStore into LocationData, column i into slot i, from 1 up to the upper
    ''' bound of the second dimension; column 0 is not copied. LocationData must reach at least that
    ''' upper bound, or the copy throws IndexOutOfRangeException. Afterwards, a store with no value
    ''' in column 15 ends with LocationData(15) = 0.
    ''' </summary>
    Public Sub AddData_LocationData(id As Integer)
        For i = 1 To UBound(Ar_DBStore, 2)
            LocationData(i) = Ar_DBStore(id, i)
        Next
        ' In VB, converting DBNull.Value to String throws InvalidCastException, so slots 6, 8, 9
        ' and 14 become empty strings and slot 15 becomes 0 instead.
        If IsDBNull(LocationData(6)) Then LocationData(6) = ""
        If IsDBNull(LocationData(8)) Then LocationData(8) = ""
        If IsDBNull(LocationData(9)) Then LocationData(9) = ""
        If IsDBNull(LocationData(14)) Then LocationData(14) = ""
        If IsDBNull(LocationData(15)) Then LocationData(15) = 0
    End Sub

    ''' <summary>
    ''' Applies the same defaults to LocationData in place, without reading Ar_DBStore. A slot that
    ''' already holds a value, even an empty string or 0, is left unchanged.
    ''' </summary>
    Public Sub LocationData_Check()
        If IsDBNull(LocationData(6)) Then LocationData(6) = ""
        If IsDBNull(LocationData(8)) Then LocationData(8) = ""
        If IsDBNull(LocationData(9)) Then LocationData(9) = ""
        If IsDBNull(LocationData(14)) Then LocationData(14) = ""
        If IsDBNull(LocationData(15)) Then LocationData(15) = 0

        ' IsDBNull(Nothing) returns False, so a slot that was never set passes the first block and
        ' is caught here. Both blocks give the same defaults.
        If IsNothing(LocationData(6)) Then LocationData(6) = ""
        If IsNothing(LocationData(8)) Then LocationData(8) = ""
        If IsNothing(LocationData(9)) Then LocationData(9) = ""
        If IsNothing(LocationData(14)) Then LocationData(14) = ""
        If IsNothing(LocationData(15)) Then LocationData(15) = 0
    End Sub

End Module
