' Keeps several SQLite files in step with the program's global state: each routine opens a file
' under AppPath, wraps its SQL in an explicit "begin" and "end" transaction, then closes and
' disposes the connection. Routines for the Cartography and Personal files first wait on a
' matching DatabaseOpen flag, pumping messages with Application.DoEvents, then hold that flag
' until they finish, so only one of them uses that file at a time. Column upgrades are chosen by
' the global DataCount. Row contents come from the globals Player, CurrentShip, CargoData and
' ExploreData, or from an array passed in. The two EDSM station routines take no DatabaseOpen
' flag.
Imports System.Data.SQLite
Imports System.Management
Imports System.Drawing

Partial Module MD_SQLite_Database_Access


#Region "Database CartoBodies"

    ''' <summary>
    ''' Adds the BodyID through Signals columns to public_CartoBodies, first in the DB copy and then
    ''' in the TDM copy of the Cartography data. Which columns are added depends on DataCount, read
    ''' as the table's current column count. The blocks run as a cascade because each one raises
    ''' DataCount to the value the next block tests. Starting at 22, all eleven columns are added
    ''' (22, then 27, then 32, then Signals). Starting at 27, six are added, and starting at 32,
    ''' only Signals is added. Any other value adds nothing.
    ''' </summary>
    Public Sub DB_CartoBodies_AddColumn()

        ' Waits for any other routine holding the Cartography flag. DoEvents keeps the UI
        ' responsive and lets that routine run to the point where it clears the flag.
        While DatabaseOpen.Cartography
            Application.DoEvents()
        End While

        ' Taken here and held across both files. It is released only after the TDM copy is
        ' changed, so no other routine that checks this flag sees one file upgraded and the other
        ' not.
        DatabaseOpen.Cartography = True

        Dim Sql As String
        Dim sqlite_conn As New SQLiteConnection

        sqlite_conn.ConnectionString = "Data Source=" & AppPath & "\DB\VELRELIN_Cartography.db;"
        sqlite_conn.Open()

        ' From here until "end", every ALTER is part of one transaction, so SQLite commits the new
        ' columns for this file together.
        Dim sqlite_cmd As New SQLiteCommand("begin", sqlite_conn)
        sqlite_cmd.ExecuteNonQuery()

        ' Upgrade step from 22 columns: adds the five body and barycentre identifiers, each with a
        ' default so existing rows get 0 or an empty string.
        If DataCount = 22 Then

            Sql = "ALTER TABLE public_CartoBodies ADD COLUMN `BodyID` Integer Default 0"
            sqlite_cmd = New SQLiteCommand(Sql, sqlite_conn)
            sqlite_cmd.ExecuteNonQuery()

            Sql = "ALTER TABLE public_CartoBodies ADD COLUMN `BaryCenter` Text Default ''"
            sqlite_cmd = New SQLiteCommand(Sql, sqlite_conn)
            sqlite_cmd.ExecuteNonQuery()

            Sql = "ALTER TABLE public_CartoBodies ADD COLUMN `StarBID` Integer Default 0"
            sqlite_cmd = New SQLiteCommand(Sql, sqlite_conn)
            sqlite_cmd.ExecuteNonQuery()

            Sql = "ALTER TABLE public_CartoBodies ADD COLUMN `PlanetBID` Integer Default 0"
            sqlite_cmd = New SQLiteCommand(Sql, sqlite_conn)
            sqlite_cmd.ExecuteNonQuery()

            Sql = "ALTER TABLE public_CartoBodies ADD COLUMN `RingBID` Integer Default 0"
            sqlite_cmd = New SQLiteCommand(Sql, sqlite_conn)
            sqlite_cmd.ExecuteNonQuery()

            ' Raising the count here is what lets the 27-column block below run in the same call.
            DataCount = 27

        End If

        ' Upgrade step from 27 columns: adds the five orbital values as Decimal with default 0.
        If DataCount = 27 Then

            Sql = "ALTER TABLE public_CartoBodies ADD COLUMN `SemiMajorAxis` Decimal Default 0"
            sqlite_cmd = New SQLiteCommand(Sql, sqlite_conn)
            sqlite_cmd.ExecuteNonQuery()

            Sql = "ALTER TABLE public_CartoBodies ADD COLUMN `Eccentricity` Decimal Default 0"
            sqlite_cmd = New SQLiteCommand(Sql, sqlite_conn)
            sqlite_cmd.ExecuteNonQuery()

            Sql = "ALTER TABLE public_CartoBodies ADD COLUMN `OrbitalInclination` Decimal Default 0"
            sqlite_cmd = New SQLiteCommand(Sql, sqlite_conn)
            sqlite_cmd.ExecuteNonQuery()

            Sql = "ALTER TABLE public_CartoBodies ADD COLUMN `Periapsis` Decimal Default 0"
            sqlite_cmd = New SQLiteCommand(Sql, sqlite_conn)
            sqlite_cmd.ExecuteNonQuery()

            Sql = "ALTER TABLE public_CartoBodies ADD COLUMN `AxialTilt` Decimal Default 0"
            sqlite_cmd = New SQLiteCommand(Sql, sqlite_conn)
            sqlite_cmd.ExecuteNonQuery()

            ' Raised to 32 so the Signals step below also runs on this pass.
            DataCount = 32

        End If

        ' Final step. DataCount is not raised after Signals is added, so it stays at 32 when this
        ' block has run.
        If DataCount = 32 Then

            Sql = "ALTER TABLE public_CartoBodies ADD COLUMN `Signals` Text Default ''"
            sqlite_cmd = New SQLiteCommand(Sql, sqlite_conn)
            sqlite_cmd.ExecuteNonQuery()

        End If

        ' "end" is SQLite's synonym for COMMIT and closes the transaction opened by "begin".
        sqlite_cmd = New SQLiteCommand("end", sqlite_conn)
        sqlite_cmd.ExecuteNonQuery()
        sqlite_cmd.Dispose()

        sqlite_conn.Close()
        sqlite_conn.Dispose()


        ' The TDM steps below test DataCount again, so the value it holds after this call decides
        ' which columns the TDM table receives. That value may differ from the one the DB file
        ' used.
        SQLite_Import_Count(AppPath & "\TDM\VELRELIN_Cartography.tdm", "CartoBodies", True)


        sqlite_conn = New SQLiteConnection
        ' Same cascade as above, run against the TDM copy in the TDM folder instead of the DB
        ' folder.
        sqlite_conn.ConnectionString = "Data Source=" & AppPath & "\TDM\VELRELIN_Cartography.tdm;"
        sqlite_conn.Open()

        sqlite_cmd = New SQLiteCommand("begin", sqlite_conn)
        sqlite_cmd.ExecuteNonQuery()

        ' Same 22-column step as for the DB file. It adds the five identifier columns and moves
        ' DataCount on to 27.
        If DataCount = 22 Then

            Sql = "ALTER TABLE public_CartoBodies ADD COLUMN `BodyID` Integer Default 0"
            sqlite_cmd = New SQLiteCommand(Sql, sqlite_conn)
            sqlite_cmd.ExecuteNonQuery()

            Sql = "ALTER TABLE public_CartoBodies ADD COLUMN `BaryCenter` Text Default ''"
            sqlite_cmd = New SQLiteCommand(Sql, sqlite_conn)
            sqlite_cmd.ExecuteNonQuery()

            Sql = "ALTER TABLE public_CartoBodies ADD COLUMN `StarBID` Integer Default 0"
            sqlite_cmd = New SQLiteCommand(Sql, sqlite_conn)
            sqlite_cmd.ExecuteNonQuery()

            Sql = "ALTER TABLE public_CartoBodies ADD COLUMN `PlanetBID` Integer Default 0"
            sqlite_cmd = New SQLiteCommand(Sql, sqlite_conn)
            sqlite_cmd.ExecuteNonQuery()

            Sql = "ALTER TABLE public_CartoBodies ADD COLUMN `RingBID` Integer Default 0"
            sqlite_cmd = New SQLiteCommand(Sql, sqlite_conn)
            sqlite_cmd.ExecuteNonQuery()

            DataCount = 27

        End If
        ' Same 27-column step, adding the orbital Decimal columns and moving DataCount on to 32.
        If DataCount = 27 Then

            Sql = "ALTER TABLE public_CartoBodies ADD COLUMN `SemiMajorAxis` Decimal Default 0"
            sqlite_cmd = New SQLiteCommand(Sql, sqlite_conn)
            sqlite_cmd.ExecuteNonQuery()

            Sql = "ALTER TABLE public_CartoBodies ADD COLUMN `Eccentricity` Decimal Default 0"
            sqlite_cmd = New SQLiteCommand(Sql, sqlite_conn)
            sqlite_cmd.ExecuteNonQuery()

            Sql = "ALTER TABLE public_CartoBodies ADD COLUMN `OrbitalInclination` Decimal Default 0"
            sqlite_cmd = New SQLiteCommand(Sql, sqlite_conn)
            sqlite_cmd.ExecuteNonQuery()

            Sql = "ALTER TABLE public_CartoBodies ADD COLUMN `Periapsis` Decimal Default 0"
            sqlite_cmd = New SQLiteCommand(Sql, sqlite_conn)
            sqlite_cmd.ExecuteNonQuery()

            Sql = "ALTER TABLE public_CartoBodies ADD COLUMN `AxialTilt` Decimal Default 0"
            sqlite_cmd = New SQLiteCommand(Sql, sqlite_conn)
            sqlite_cmd.ExecuteNonQuery()

            DataCount = 32

        End If

        ' Same final Signals step. DataCount again stays at 32 afterwards.
        If DataCount = 32 Then

            Sql = "ALTER TABLE public_CartoBodies ADD COLUMN `Signals` Text Default ''"
            sqlite_cmd = New SQLiteCommand(Sql, sqlite_conn)
            sqlite_cmd.ExecuteNonQuery()

        End If

        sqlite_cmd = New SQLiteCommand("end", sqlite_conn)
        sqlite_cmd.ExecuteNonQuery()
        sqlite_cmd.Dispose()

        sqlite_conn.Close()
        sqlite_conn.Dispose()

        ' Released only here, after both files have been committed and closed.
        DatabaseOpen.Cartography = False

    End Sub

#End Region

#Region "Database Personal Player"

    ' Writes a players data into the Database / Data table for Personal which is (VELRELIN_Personal.db)
    Public Sub DB_Personal_AddEntry()

        ' The Personal flag guards VELRELIN_Personal.db for both the player and cargo routines, because
        ' they share that file.
        While DatabaseOpen.Personal
            ' DoEvents lets the routine that holds the flag finish and clear it while this loop
            ' waits.
            Application.DoEvents()
        End While
        ' Set before the connection opens and cleared only after it is disposed, so the whole
        ' insert runs without another Personal routine.
        DatabaseOpen.Personal = True


        Dim sqlite_conn As New SQLiteConnection
        Dim sqlite_cmd As SQLiteCommand
        Dim Sql As String


        sqlite_conn.ConnectionString = "Data Source=" & AppPath & "\DB\VELRELIN_Personal.db;"
        sqlite_conn.Open()

        sqlite_cmd = New SQLiteCommand("begin", sqlite_conn)
        sqlite_cmd.ExecuteNonQuery()

        ' Writes one row with 26 columns. The ID is supplied explicitly rather than left to the
        ' table.
        Sql = "INSERT INTO public_Personal (ID,`Commander`,`Picture`,`ShipID`,`Credits`,`CombatRankID`,`TradeRankID`,`ExplorerRankID`,`AllianceRankID`,`EmpireRankID`,`FederationRankID`,`VELRELIN_Time`,`Parts`,`Ships`,`Fines`,`Fuel`,`Ammo`,`Repairs`,`Misc`,`Acts`,`Ctrl`,`Notes`,`Notes2`,`Notes3`,`Notes4`,`Notes5`) VALUES (@colID,@colCommander,@colPicture,@colShipID,@colCredits,@colCombatRankID,@colTradeRankID,@colExplorerRankID,@colAllianceRankID,@colEmpireRankID,@colFederationRankID,@colVELRELIN_Time,@colParts,@colShips,@colFines,@colFuel,@colAmmo,@colRepairs,@colMisc,@colActs,@colCtrl,@colNotes,@colNotes2,@colNotes3,@colNotes4,@colNotes5)"

        sqlite_cmd = New SQLiteCommand(Sql, sqlite_conn)
        ' The new row's ID comes from AzPersonal. The update routine matches on Player.ID instead.
        sqlite_cmd.Parameters.AddWithValue("@colID", AzPersonal)
        sqlite_cmd.Parameters.AddWithValue("@colCommander", Player.Name)
        sqlite_cmd.Parameters.AddWithValue("@colPicture", Player.PicPath)
        sqlite_cmd.Parameters.AddWithValue("@colShipID", CurrentShip.ShipTypeID)
        sqlite_cmd.Parameters.AddWithValue("@colCredits", Player.BalanceTotal)
        sqlite_cmd.Parameters.AddWithValue("@colCombatRankID", Player.CombatRankLevel)
        sqlite_cmd.Parameters.AddWithValue("@colTradeRankID", Player.TradeRankLevel)
        sqlite_cmd.Parameters.AddWithValue("@colExplorerRankID", Player.ExploreRankLevel)
        ' AllianceRankID is always stored as the literal 0, in both the insert and the update.
        sqlite_cmd.Parameters.AddWithValue("@colAllianceRankID", 0)
        sqlite_cmd.Parameters.AddWithValue("@colEmpireRankID", Player.EmpireRankLevel)
        sqlite_cmd.Parameters.AddWithValue("@colFederationRankID", Player.FederationRankLevel)
        sqlite_cmd.Parameters.AddWithValue("@colVELRELIN_Time", Player.VELRELINTime)
        sqlite_cmd.Parameters.AddWithValue("@colParts", Player.BalanceModule)
        sqlite_cmd.Parameters.AddWithValue("@colShips", Player.BalanceShipyard)
        sqlite_cmd.Parameters.AddWithValue("@colFines", Player.BalanceFine)
        sqlite_cmd.Parameters.AddWithValue("@colFuel", Player.BalanceRefuel)
        sqlite_cmd.Parameters.AddWithValue("@colAmmo", Player.BalanceRestock)
        sqlite_cmd.Parameters.AddWithValue("@colRepairs", Player.BalanceRepair)
        sqlite_cmd.Parameters.AddWithValue("@colMisc", Player.BalanceLoan)
        sqlite_cmd.Parameters.AddWithValue("@colActs", Player.BalanceMission)
        ' Here Ctrl receives Player.Donated as it is. The update routine converts it to an Integer
        ' 0 or 1 before storing it.
        sqlite_cmd.Parameters.AddWithValue("@colCtrl", Player.Donated)
        sqlite_cmd.Parameters.AddWithValue("@colNotes", Player.Note1)
        sqlite_cmd.Parameters.AddWithValue("@colNotes2", Player.Note2)
        sqlite_cmd.Parameters.AddWithValue("@colNotes3", Player.Note3)
        sqlite_cmd.Parameters.AddWithValue("@colNotes4", Player.Note4)
        sqlite_cmd.Parameters.AddWithValue("@colNotes5", Player.Note5)
        ' Inserts exactly one row per call. Calling again with the same AzPersonal attempts a
        ' second row with that ID.
        sqlite_cmd.ExecuteNonQuery()

        sqlite_cmd = New SQLiteCommand("end", sqlite_conn)
        sqlite_cmd.ExecuteNonQuery()
        sqlite_cmd.Dispose()

        sqlite_conn.Close()
        sqlite_conn.Dispose()

        DatabaseOpen.Personal = False

    End Sub

    ' Modifies a players data into the Database / Data table for Personal which is (VELRELIN_Personal.db)
    Public Sub DB_Personal_ModEntry()

        ' Same Personal flag wait as the insert. Only one routine may hold VELRELIN_Personal.db at a
        ' time.
        While DatabaseOpen.Personal
            Application.DoEvents()
        End While
        ' Set before the connection opens and cleared at the end, like the insert.
        DatabaseOpen.Personal = True

        Dim sqlite_conn As New SQLiteConnection
        Dim sqlite_cmd As SQLiteCommand
        Dim Sql As String
        ' Holds Player.Donated as 1 for True and 0 otherwise, and is written to Ctrl.
        Dim Donated As Integer = 0


        sqlite_conn.ConnectionString = "Data Source=" & AppPath & "\DB\VELRELIN_Personal.db;"
        sqlite_conn.Open()

        sqlite_cmd = New SQLiteCommand("begin", sqlite_conn)
        sqlite_cmd.ExecuteNonQuery()

        If Player.Donated = True Then
            Donated = 1
        End If

        ' Overwrites every column except ID for the row whose ID equals Player.ID. If no row has
        ' that ID, nothing changes and no error is raised.
        Sql = "UPDATE public_Personal SET `Commander`=@colCommander, `Picture`=@colPicture, `ShipID`=@colShipID, `Credits`=@colCredits, `CombatRankID`=@colCombatRankID, `TradeRankID`=@colTradeRankID, `ExplorerRankID`=@colExplorerRankID, `AllianceRankID`=@colAllianceRankID, `EmpireRankID`=@colEmpireRankID, `FederationRankID`=@colFederationRankID, `VELRELIN_Time`=@colVELRELIN_Time, `Ctrl`=@colCtrl, `Parts`=@colParts, `Ships`=@colShips, `Fines`=@colFines, `Fuel`=@colFuel, `Ammo`=@colAmmo, `Repairs`=@colRepairs, `Misc`=@colMisc, `Acts`=@colActs, `Notes`=@colNotes, `Notes2`=@colNotes2, `Notes3`=@colNotes3, `Notes4`=@colNotes4, `Notes5`=@colNotes5 WHERE ID=@colID"
        sqlite_cmd = New SQLiteCommand(Sql, sqlite_conn)
        sqlite_cmd.Parameters.AddWithValue("@colID", Player.ID)
        sqlite_cmd.Parameters.AddWithValue("@colCommander", Player.Name)
        sqlite_cmd.Parameters.AddWithValue("@colPicture", Player.PicPath)
        sqlite_cmd.Parameters.AddWithValue("@colShipID", CurrentShip.ShipTypeID)
        sqlite_cmd.Parameters.AddWithValue("@colCredits", Player.BalanceTotal)
        sqlite_cmd.Parameters.AddWithValue("@colCombatRankID", Player.CombatRankLevel)
        sqlite_cmd.Parameters.AddWithValue("@colTradeRankID", Player.TradeRankLevel)
        sqlite_cmd.Parameters.AddWithValue("@colExplorerRankID", Player.ExploreRankLevel)
        sqlite_cmd.Parameters.AddWithValue("@colAllianceRankID", 0)
        sqlite_cmd.Parameters.AddWithValue("@colEmpireRankID", Player.EmpireRankLevel)
        sqlite_cmd.Parameters.AddWithValue("@colFederationRankID", Player.FederationRankLevel)
        sqlite_cmd.Parameters.AddWithValue("@colVELRELIN_Time", Player.VELRELINTime)
        ' Ctrl receives the Integer from the conversion above, not the Boolean itself.
        sqlite_cmd.Parameters.AddWithValue("@colCtrl", Donated)
        sqlite_cmd.Parameters.AddWithValue("@colParts", Player.BalanceModule)
        sqlite_cmd.Parameters.AddWithValue("@colShips", Player.BalanceShipyard)
        sqlite_cmd.Parameters.AddWithValue("@colFines", Player.BalanceFine)
        sqlite_cmd.Parameters.AddWithValue("@colFuel", Player.BalanceRefuel)
        sqlite_cmd.Parameters.AddWithValue("@colAmmo", Player.BalanceRestock)
        sqlite_cmd.Parameters.AddWithValue("@colRepairs", Player.BalanceRepair)
        sqlite_cmd.Parameters.AddWithValue("@colMisc", Player.BalanceLoan)
        sqlite_cmd.Parameters.AddWithValue("@colActs", Player.BalanceMission)
        sqlite_cmd.Parameters.AddWithValue("@colNotes", Player.Note1)
        sqlite_cmd.Parameters.AddWithValue("@colNotes2", Player.Note2)
        sqlite_cmd.Parameters.AddWithValue("@colNotes3", Player.Note3)
        sqlite_cmd.Parameters.AddWithValue("@colNotes4", Player.Note4)
        sqlite_cmd.Parameters.AddWithValue("@colNotes5", Player.Note5)

        sqlite_cmd.ExecuteNonQuery()

        sqlite_cmd = New SQLiteCommand("end", sqlite_conn)
        sqlite_cmd.ExecuteNonQuery()
        sqlite_cmd.Dispose()

        sqlite_conn.Close()
        sqlite_conn.Dispose()

        DatabaseOpen.Personal = False

    End Sub

    ' Delets all entries from the Database / Data table for Personal which is (VELRELIN_Personal.db)
    Public Sub DB_Personal_DelEntries()

        ' Same Personal flag wait as the other routines that use VELRELIN_Personal.db.
        While DatabaseOpen.Personal
            Application.DoEvents()
        End While
        DatabaseOpen.Personal = True

        Dim sqlite_conn As New SQLiteConnection
        Dim sqlite_cmd As SQLiteCommand
        Dim Sql As String

        sqlite_conn.ConnectionString = "Data Source=" & AppPath & "\DB\VELRELIN_Personal.db;"
        sqlite_conn.Open()

        sqlite_cmd = New SQLiteCommand("begin", sqlite_conn)
        sqlite_cmd.ExecuteNonQuery()

        ' With no WHERE clause, every player row is removed but the table and its columns remain.
        ' The command object created for "begin" is reused by changing its CommandText.
        Sql = "DELETE FROM public_Personal"
        sqlite_cmd.CommandText = Sql
        sqlite_cmd.ExecuteNonQuery()

        sqlite_cmd = New SQLiteCommand("end", sqlite_conn)
        sqlite_cmd.ExecuteNonQuery()
        sqlite_cmd.Dispose()

        sqlite_conn.Close()
        sqlite_conn.Dispose()

        DatabaseOpen.Personal = False

    End Sub

    ' Adds new field for version changes to DB in use Personal
    Public Sub DB_Personal_AddColumn()

        ' Same Personal flag wait as the other routines that use VELRELIN_Personal.db.
        While DatabaseOpen.Personal
            Application.DoEvents()
        End While
        ' Set before the ALTERs and cleared after the connection is disposed, so no other Personal
        ' routine touches the table while its columns change.
        DatabaseOpen.Personal = True

        Dim Sql As String
        Dim sqlite_conn As New SQLiteConnection

        sqlite_conn.ConnectionString = "Data Source=" & AppPath & "\DB\VELRELIN_Personal.db;"
        sqlite_conn.Open()

        Dim sqlite_cmd As New SQLiteCommand("begin", sqlite_conn)
        sqlite_cmd.ExecuteNonQuery()


        'only do when Data Count is 22 or lower
        If DataCount <= 22 Then

            ' The Notes2 to Notes5 columns are added without a default, so existing rows hold NULL
            ' in them.
            Sql = "ALTER TABLE public_Personal ADD COLUMN `Notes2` Text"
            sqlite_cmd = New SQLiteCommand(Sql, sqlite_conn)
            sqlite_cmd.ExecuteNonQuery()

            Sql = "ALTER TABLE public_Personal ADD COLUMN `Notes3` Text"
            sqlite_cmd = New SQLiteCommand(Sql, sqlite_conn)
            sqlite_cmd.ExecuteNonQuery()

            Sql = "ALTER TABLE public_Personal ADD COLUMN `Notes4` Text"
            sqlite_cmd = New SQLiteCommand(Sql, sqlite_conn)
            sqlite_cmd.ExecuteNonQuery()

            Sql = "ALTER TABLE public_Personal ADD COLUMN `Notes5` Text"
            sqlite_cmd = New SQLiteCommand(Sql, sqlite_conn)
            sqlite_cmd.ExecuteNonQuery()

        End If


        ' Commits the column additions made since "begin".
        sqlite_cmd = New SQLiteCommand("end", sqlite_conn)
        sqlite_cmd.ExecuteNonQuery()
        sqlite_cmd.Dispose()

        sqlite_conn.Close()
        sqlite_conn.Dispose()

        DatabaseOpen.Personal = False

    End Sub

#End Region

#Region "Database PersonalCargo"

    ' Writes a players data into the Database / Data table for Personal Cargo which is (VELRELIN_Personal.db)
    Public Sub DB_Cargo_AddEntry()

        ' Cargo rows live in VELRELIN_Personal.db, so they share the Personal flag with the player
        ' routines.
        While DatabaseOpen.Personal
            ' DoEvents keeps the UI alive while another routine on VELRELIN_Personal.db finishes
            ' and clears the flag.
            Application.DoEvents()
        End While
        DatabaseOpen.Personal = True

        Dim sqlite_conn As New SQLiteConnection
        Dim sqlite_cmd As SQLiteCommand
        ' Reads the global CargoData array by position: 1 is the row ID, and 2 to 7 are GoodID,
        ' Value, Quantity, Illegal, Average and Name. Index 0 is not read by any cargo routine.
        Dim Cargo() As Object = CargoData
        Dim Sql As String


        sqlite_conn.ConnectionString = "Data Source=" & AppPath & "\DB\VELRELIN_Personal.db;"
        sqlite_conn.Open()

        sqlite_cmd = New SQLiteCommand("begin", sqlite_conn)
        sqlite_cmd.ExecuteNonQuery()

        ' The ID column is not in the insert list, so the new row's ID comes from the table's own
        ' definition rather than from Cargo(1).
        Sql = "INSERT INTO public_Cargo (`GoodID`,`Value`,`Quantity`,`Illegal`,`Average`,`Name`) VALUES (@colGoodID,@colValue,@colQTY,@colIllegal,@colAverage,@colName)"

        sqlite_cmd = New SQLiteCommand(Sql, sqlite_conn)
        sqlite_cmd.Parameters.AddWithValue("@colGoodID", Cargo(2))
        sqlite_cmd.Parameters.AddWithValue("@colValue", Cargo(3))
        sqlite_cmd.Parameters.AddWithValue("@colQTY", Cargo(4))
        sqlite_cmd.Parameters.AddWithValue("@colIllegal", Cargo(5))
        sqlite_cmd.Parameters.AddWithValue("@colAverage", Cargo(6))
        sqlite_cmd.Parameters.AddWithValue("@colName", Cargo(7))
        ' Inserts one cargo row per call. Calling again with the same data adds another row.
        sqlite_cmd.ExecuteNonQuery()

        sqlite_cmd = New SQLiteCommand("end", sqlite_conn)
        sqlite_cmd.ExecuteNonQuery()
        sqlite_cmd.Dispose()

        sqlite_conn.Close()
        sqlite_conn.Dispose()

        DatabaseOpen.Personal = False

    End Sub

    ' Modifies a players data into the Database / Data table for Personal Cargo which is (VELRELIN_Personal.db)
    Public Sub DB_Cargo_ModEntry()

        ' Same Personal flag wait as the other cargo and player routines, since they all open
        ' VELRELIN_Personal.db.
        While DatabaseOpen.Personal
            Application.DoEvents()
        End While
        DatabaseOpen.Personal = True

        Dim sqlite_conn As New SQLiteConnection
        Dim sqlite_cmd As SQLiteCommand
        ' Uses the same CargoData layout as the insert, but here Cargo(1) also selects which row
        ' to change.
        Dim Cargo() As Object = CargoData
        Dim Sql As String

        sqlite_conn.ConnectionString = "Data Source=" & AppPath & "\DB\VELRELIN_Personal.db;"
        sqlite_conn.Open()

        sqlite_cmd = New SQLiteCommand("begin", sqlite_conn)
        sqlite_cmd.ExecuteNonQuery()

        ' Overwrites all six fields of the row whose ID equals Cargo(1). If no row matches,
        ' nothing changes.
        Sql = "UPDATE public_Cargo SET `GoodID`=@colGoodID, `Value`=@colValue, `Quantity`=@colQTY, `Illegal`=@colIllegal, `Average`=@colAverage, `Name`=@colName WHERE ID=@colID"
        sqlite_cmd = New SQLiteCommand(Sql, sqlite_conn)
        sqlite_cmd.Parameters.AddWithValue("@colID", Cargo(1))
        sqlite_cmd.Parameters.AddWithValue("@colGoodID", Cargo(2))
        sqlite_cmd.Parameters.AddWithValue("@colValue", Cargo(3))
        sqlite_cmd.Parameters.AddWithValue("@colQTY", Cargo(4))
        sqlite_cmd.Parameters.AddWithValue("@colIllegal", Cargo(5))
        sqlite_cmd.Parameters.AddWithValue("@colAverage", Cargo(6))
        sqlite_cmd.Parameters.AddWithValue("@colName", Cargo(7))

        sqlite_cmd.ExecuteNonQuery()

        sqlite_cmd = New SQLiteCommand("end", sqlite_conn)
        sqlite_cmd.ExecuteNonQuery()
        sqlite_cmd.Dispose()

        sqlite_conn.Close()
        sqlite_conn.Dispose()

        DatabaseOpen.Personal = False

    End Sub

    ''' <summary>
    ''' Deletes the single cargo row whose ID equals CargoData(1), under the same Personal flag and
    ''' transaction pattern as the other cargo routines.
    ''' </summary>
    Public Sub DB_Cargo_DelEntry()

        While DatabaseOpen.Personal
            Application.DoEvents()
        End While
        DatabaseOpen.Personal = True

        Dim sqlite_conn As New SQLiteConnection
        Dim sqlite_cmd As SQLiteCommand
        Dim Cargo() As Object = CargoData
        Dim Sql As String

        sqlite_conn.ConnectionString = "Data Source=" & AppPath & "\DB\VELRELIN_Personal.db;"
        sqlite_conn.Open()

        sqlite_cmd = New SQLiteCommand("begin", sqlite_conn)
        sqlite_cmd.ExecuteNonQuery()

        Sql = "DELETE FROM public_Cargo WHERE ID=@colID"
        ' The command created for "begin" is reused. Its text is replaced first and the ID
        ' parameter is added afterwards, so the delete runs with that parameter.
        sqlite_cmd.CommandText = Sql
        sqlite_cmd.Parameters.AddWithValue("@colID", Cargo(1))
        ' If no row has that ID, the delete affects nothing and raises no error.
        sqlite_cmd.ExecuteNonQuery()

        sqlite_cmd = New SQLiteCommand("end", sqlite_conn)
        sqlite_cmd.ExecuteNonQuery()
        sqlite_cmd.Dispose()

        sqlite_conn.Close()
        sqlite_conn.Dispose()

        DatabaseOpen.Personal = False

    End Sub

    ' Delets all entries from the Database / Data table for Personal which is (VELRELIN_Personal.db)
    Public Sub DB_Cargo_DelEntries()

        ' Same Personal flag wait as the other routines on VELRELIN_Personal.db.
        While DatabaseOpen.Personal
            Application.DoEvents()
        End While
        DatabaseOpen.Personal = True

        Dim sqlite_conn As New SQLiteConnection
        Dim sqlite_cmd As SQLiteCommand
        Dim Sql As String

        sqlite_conn.ConnectionString = "Data Source=" & AppPath & "\DB\VELRELIN_Personal.db;"
        sqlite_conn.Open()

        sqlite_cmd = New SQLiteCommand("begin", sqlite_conn)
        sqlite_cmd.ExecuteNonQuery()

        ' With no WHERE clause, every cargo row is removed. The player table in the same file is
        ' left untouched.
        Sql = "DELETE FROM public_Cargo"
        sqlite_cmd.CommandText = Sql
        sqlite_cmd.ExecuteNonQuery()

        sqlite_cmd = New SQLiteCommand("end", sqlite_conn)
        sqlite_cmd.ExecuteNonQuery()
        sqlite_cmd.Dispose()

        sqlite_conn.Close()
        sqlite_conn.Dispose()

        DatabaseOpen.Personal = False

    End Sub

#End Region

#Region "Database EDDB_Base"

    ' Delets all entries from the Database / Data table for EDSM Base which is (VELRELIN_EDSM_Stations.tdm)
    Public Sub DB_EDSMBase_AddEntry(ByVal Ar_database As Object, ByVal x As Integer)

        ' Ar_database(x, 1) = EDSM_SystemID
        ' Ar_database(x, 2) = VELRELIN_SystemID
        ' Ar_database(x, 3) = StarSystem_Name
        ' Ar_database(x, 4) = Station_Name
        ' Ar_database(x, 5) = UR_StationID
        ' Ar_database(x, 6) = DistanceToArrival
        ' Ar_database(x, 7) = X
        ' Ar_database(x, 8) = Y
        ' Ar_database(x, 9) = Z
        ' Ar_database(x, 10) = EDSM_StationID

        Dim Sql As String

        ' Replaces the whole public_EDSM table with the rows of Ar_database. Here x is the last
        ' row index rather than a row count, so rows 0 through x are written. Column 0 of each row
        ' is not read.
        Dim sqlite_conn As New SQLiteConnection

        sqlite_conn.ConnectionString = "Data Source=" & AppPath & "\TDM\VELRELIN_EDSM_Stations.tdm;"
        sqlite_conn.Open()

        Dim sqlite_cmd As New SQLiteCommand("begin", sqlite_conn)
        sqlite_cmd.ExecuteNonQuery()


        ' The delete and all the inserts below share one transaction, so the table is replaced in
        ' a single commit.
        Sql = "DELETE FROM public_EDSM"
        sqlite_cmd.CommandText = Sql
        sqlite_cmd.ExecuteNonQuery()

        ' The table's ID column is not in the list, so row IDs come from the table's own
        ' definition.
        Sql = "INSERT INTO public_EDSM (`EDSM_SystemID`,`VELRELIN_SystemID`,`SystemName`,`StationName`,`UR_ID`,`DistanceLS`,`X`,`Y`,`Z`,`EDSM_StationID`) VALUES (@colEDSM_ID,@colSystemID,@colStarSystem,@colStation,@colUR_ID,@colDistance,@colX,@colY,@colZ, @colEDSM_StationID)"


        ' Inclusive bounds: x = 199 writes 200 rows.
        For l As Integer = 0 To x

            ' Progress is the share of rows done, as a percentage. For example, with x = 200 and l
            ' = 50, 50 / 200 * 100 = 25. The last row gives exactly 100. x must be at least 1,
            ' because with x = 0 the division 0 / 0 yields NaN, which CInt cannot convert.
            VELRELIN_Launcher_UI.EDDB_Progressbar.Value = CInt(l / x * 100)

            ' Allow the progess bar to run.. lol
            Application.DoEvents()

            ' Each row gets a fresh command built from the same SQL text, so parameters from the
            ' previous row do not carry over.
            sqlite_cmd = New SQLiteCommand(Sql, sqlite_conn)
            sqlite_cmd.Parameters.AddWithValue("@colEDSM_ID", Ar_database(l, 1))
            sqlite_cmd.Parameters.AddWithValue("@colSystemID", Ar_database(l, 2))
            sqlite_cmd.Parameters.AddWithValue("@colStarSystem", Ar_database(l, 3))
            sqlite_cmd.Parameters.AddWithValue("@colStation", Ar_database(l, 4))
            sqlite_cmd.Parameters.AddWithValue("@colUR_ID", Ar_database(l, 5))
            sqlite_cmd.Parameters.AddWithValue("@colDistance", Ar_database(l, 6))
            sqlite_cmd.Parameters.AddWithValue("@colX", Ar_database(l, 7))
            sqlite_cmd.Parameters.AddWithValue("@colY", Ar_database(l, 8))
            sqlite_cmd.Parameters.AddWithValue("@colZ", Ar_database(l, 9))
            sqlite_cmd.Parameters.AddWithValue("@colEDSM_StationID", Ar_database(l, 10))

            sqlite_cmd.ExecuteNonQuery()


        Next


        ' Commits the delete and every insert together.
        sqlite_cmd = New SQLiteCommand("end", sqlite_conn)
        sqlite_cmd.ExecuteNonQuery()
        sqlite_cmd.Dispose()

        sqlite_conn.Close()
        sqlite_conn.Dispose()


    End Sub

    ''' <summary>
    ''' Renames one station entry: sets SystemName from ExploreData(2) on the public_EDSM row whose
    ''' ID equals ExploreData(1). Like the rebuild above, it takes no DatabaseOpen flag before
    ''' opening the file.
    ''' </summary>
    Public Sub DB_EDSMBase_ModEntry()

        Dim Explore() As Object = ExploreData
        Dim Sql As String

        Dim sqlite_conn As New SQLiteConnection

        sqlite_conn.ConnectionString = "Data Source=" & AppPath & "\TDM\VELRELIN_EDSM_Stations.tdm;"
        sqlite_conn.Open()

        Dim sqlite_cmd As New SQLiteCommand("begin", sqlite_conn)
        sqlite_cmd.ExecuteNonQuery()


        ' Only SystemName changes. If no row has that ID, nothing is updated and no error is
        ' raised.
        Sql = "UPDATE public_EDSM SET `SystemName`=@colStarName WHERE ID=@colID"
        sqlite_cmd = New SQLiteCommand(Sql, sqlite_conn)
        sqlite_cmd.Parameters.AddWithValue("@colStarName", Explore(2))
        sqlite_cmd.Parameters.AddWithValue("@colID", Explore(1))
        sqlite_cmd.ExecuteNonQuery()


        ' Commits the single update started with "begin".
        sqlite_cmd = New SQLiteCommand("end", sqlite_conn)
        sqlite_cmd.ExecuteNonQuery()
        sqlite_cmd.Dispose()

        sqlite_conn.Close()
        sqlite_conn.Dispose()


    End Sub

#End Region


End Module
