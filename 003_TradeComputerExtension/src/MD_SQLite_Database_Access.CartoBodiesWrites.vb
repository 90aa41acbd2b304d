' Writes to the cartography SQLite file under AppPath\DB. One routine adds new columns to
' public_CartoStars in both that file and its TDM copy; the others insert, update or delete rows
' of public_CartoStars and public_CartoBodies. Each routine waits on the shared
' DatabaseOpen.Cartography flag, sets it while it works and clears it on each normal exit, so
' these writes follow one another instead of overlapping. Row values come from the shared arrays
' CartoStarData and CartoBodyData, read from index 1 upward, which callers must fill beforehand.
' Every routine opens its own connection, runs its statements between begin and end, and closes
' the connection before releasing the flag.
Partial Module MD_SQLite_Database_Access
    ' ==================================================
    ' Datenbank Check und Reperatur Routinen
    Public Sub DB_CartoStars_AddColumn()
        ' Version 1.9.0.1     20250706
        Dim strQuery As String
        ' Adds missing columns to public_CartoStars, choosing them by the shared DataCount, and
        ' then repeats this on the TDM copy. The blocks are not exclusive, because each one tests
        ' DataCount after the block before it may have changed it. A start value of 15 runs the
        ' first two blocks and adds eight columns. A start value of 18 adds five, 23 adds only
        ' SubClass, and any other value adds nothing but still runs the transaction and the TDM
        ' step.
        Dim cmdDatabase As SQLite.SQLiteCommand

        ' Fügt eine Spalte hinzu

        Do While DatabaseOpen.Cartography
            Application.DoEvents()
        Loop

        ' The flag is claimed before any connection opens. Every exit path must clear it again, or
        ' each later caller spins in its wait loop forever.
        DatabaseOpen.Cartography = True

        Dim StarCartoConnection As New SQLite.SQLiteConnection
        ' The DB folder holds the working cartography file. The file with the same name under TDM
        ' is altered further down with the same column blocks.
        StarCartoConnection.ConnectionString = "Data Source=" & AppPath & "\DB\VELRELIN_Cartography.db;"
        StarCartoConnection.Open()

        Dim StarCartoTransaction As SQLite.SQLiteCommand
        ' A plain SQL begin. The end statement at the bottom commits, so all ALTER TABLE
        ' statements of this connection take effect together.
        StarCartoTransaction = New SQLite.SQLiteCommand("begin", StarCartoConnection)
        StarCartoTransaction.ExecuteNonQuery()

        ' The thresholds match the columns each block adds: 15 plus three gives 18, and 18 plus
        ' five gives 23. ALTER TABLE ADD COLUMN appends the column and gives existing rows its
        ' default. A column that already exists makes the statement fail, so DataCount has to
        ' agree with the table.
        If DataCount = 15 Then
            strQuery = "ALTER TABLE public_CartoStars ADD COLUMN `BodyID` Integer Default 0"
            cmdDatabase = New SQLite.SQLiteCommand(strQuery, StarCartoConnection)
            cmdDatabase.ExecuteNonQuery()

            strQuery = "ALTER TABLE public_CartoStars ADD COLUMN `BaryCenter` Text Default ''"
            cmdDatabase = New SQLite.SQLiteCommand(strQuery, StarCartoConnection)
            cmdDatabase.ExecuteNonQuery()

            strQuery = "ALTER TABLE public_CartoStars ADD COLUMN `Luminosity` Text Default ''"
            cmdDatabase = New SQLite.SQLiteCommand(strQuery, StarCartoConnection)
            cmdDatabase.ExecuteNonQuery()

            ' Raising DataCount here lets the next block run within the same call.
            DataCount = 18
        End If

        If DataCount = 18 Then
            ' These five orbit columns are typed Decimal with default 0. Every existing star row
            ' therefore reads 0 for them until new data is written.
            strQuery = "ALTER TABLE public_CartoStars ADD COLUMN `SemiMajorAxis` Decimal Default 0"
            cmdDatabase = New SQLite.SQLiteCommand(strQuery, StarCartoConnection)
            cmdDatabase.ExecuteNonQuery()

            strQuery = "ALTER TABLE public_CartoStars ADD COLUMN `Eccentricity` Decimal Default 0"
            cmdDatabase = New SQLite.SQLiteCommand(strQuery, StarCartoConnection)
            cmdDatabase.ExecuteNonQuery()

            strQuery = "ALTER TABLE public_CartoStars ADD COLUMN `OrbitalInclination` Decimal Default 0"
            cmdDatabase = New SQLite.SQLiteCommand(strQuery, StarCartoConnection)
            cmdDatabase.ExecuteNonQuery()

            strQuery = "ALTER TABLE public_CartoStars ADD COLUMN `Periapsis` Decimal Default 0"
            cmdDatabase = New SQLite.SQLiteCommand(strQuery, StarCartoConnection)
            cmdDatabase.ExecuteNonQuery()

            strQuery = "ALTER TABLE public_CartoStars ADD COLUMN `AxialTilt` Decimal Default 0"
            cmdDatabase = New SQLite.SQLiteCommand(strQuery, StarCartoConnection)
            cmdDatabase.ExecuteNonQuery()
        End If

        ' This is reached only when DataCount was already 23 on entry, since the blocks above
        ' never set it to 23. Existing rows get -1 here rather than 0.
        If DataCount = 23 Then
            ' Spalte bei Sternendaten
            strQuery = "ALTER TABLE public_CartoStars ADD COLUMN `SubClass` Integer Default -1"
            cmdDatabase = New SQLite.SQLiteCommand(strQuery, StarCartoConnection)
            cmdDatabase.ExecuteNonQuery()
        End If

        Dim StarCartoTransCommit As SQLite.SQLiteCommand
        ' END is SQLite's alias for COMMIT. The main file's connection is committed and closed
        ' before the TDM copy is opened.
        StarCartoTransCommit = New SQLite.SQLiteCommand("end", StarCartoConnection)
        StarCartoTransCommit.ExecuteNonQuery()
        StarCartoTransCommit.Dispose()
        StarCartoConnection.Close()
        StarCartoConnection.Dispose()

        ' Kopie aktualisieren
        SQLite_Import_Count(AppPath & "\TDM\VELRELIN_Cartography.tdm", "CartoStars", True)

        Dim StarCartoConnectionTDM As New SQLite.SQLiteConnection
        StarCartoConnectionTDM.ConnectionString = "Data Source=" & AppPath & "\TDM\VELRELIN_Cartography.tdm;"
        ' SQLite_Import_Count has already run with the TDM path and the CartoStars name. Only then
        ' is this second connection opened on the copy.
        StarCartoConnectionTDM.Open()

        Dim StarCartoTransactionTDM As SQLite.SQLiteCommand
        StarCartoTransactionTDM = New SQLite.SQLiteCommand("begin", StarCartoConnectionTDM)
        StarCartoTransactionTDM.ExecuteNonQuery()

        Dim cmdDatabaseTDM As SQLite.SQLiteCommand

        ' DataCount is read again here, not restored to its entry value. The value left by the
        ' main-file step above, and by SQLite_Import_Count if it changes it, decides which blocks
        ' run on the copy.
        If DataCount = 15 Then
            strQuery = "ALTER TABLE public_CartoStars ADD COLUMN `BodyID` Integer Default 0"
            cmdDatabaseTDM = New SQLite.SQLiteCommand(strQuery, StarCartoConnectionTDM)
            cmdDatabaseTDM.ExecuteNonQuery()

            strQuery = "ALTER TABLE public_CartoStars ADD COLUMN `BaryCenter` Text Default ''"
            cmdDatabaseTDM = New SQLite.SQLiteCommand(strQuery, StarCartoConnectionTDM)
            cmdDatabaseTDM.ExecuteNonQuery()

            strQuery = "ALTER TABLE public_CartoStars ADD COLUMN `Luminosity` Text Default ''"
            cmdDatabaseTDM = New SQLite.SQLiteCommand(strQuery, StarCartoConnectionTDM)
            cmdDatabaseTDM.ExecuteNonQuery()

            DataCount = 18
        End If

        If DataCount = 18 Then
            strQuery = "ALTER TABLE public_CartoStars ADD COLUMN `SemiMajorAxis` Decimal Default 0"
            cmdDatabaseTDM = New SQLite.SQLiteCommand(strQuery, StarCartoConnectionTDM)
            cmdDatabaseTDM.ExecuteNonQuery()

            strQuery = "ALTER TABLE public_CartoStars ADD COLUMN `Eccentricity` Decimal Default 0"
            cmdDatabaseTDM = New SQLite.SQLiteCommand(strQuery, StarCartoConnectionTDM)
            cmdDatabaseTDM.ExecuteNonQuery()

            strQuery = "ALTER TABLE public_CartoStars ADD COLUMN `OrbitalInclination` Decimal Default 0"
            cmdDatabaseTDM = New SQLite.SQLiteCommand(strQuery, StarCartoConnectionTDM)
            cmdDatabaseTDM.ExecuteNonQuery()

            strQuery = "ALTER TABLE public_CartoStars ADD COLUMN `Periapsis` Decimal Default 0"
            cmdDatabaseTDM = New SQLite.SQLiteCommand(strQuery, StarCartoConnectionTDM)
            cmdDatabaseTDM.ExecuteNonQuery()

            strQuery = "ALTER TABLE public_CartoStars ADD COLUMN `AxialTilt` Decimal Default 0"
            cmdDatabaseTDM = New SQLite.SQLiteCommand(strQuery, StarCartoConnectionTDM)
            cmdDatabaseTDM.ExecuteNonQuery()
        End If

        If DataCount = 23 Then
            ' Spalte bei Sternendaten
            strQuery = "ALTER TABLE public_CartoStars ADD COLUMN `SubClass` Integer Default -1"
            cmdDatabaseTDM = New SQLite.SQLiteCommand(strQuery, StarCartoConnectionTDM)
            cmdDatabaseTDM.ExecuteNonQuery()
        End If

        Dim StarCartoTransCommitTDM As SQLite.SQLiteCommand
        StarCartoTransCommitTDM = New SQLite.SQLiteCommand("end", StarCartoConnectionTDM)
        ' This commits the copy's column changes. Its connection is closed before the flag is
        ' released.
        StarCartoTransCommitTDM.ExecuteNonQuery()
        StarCartoTransCommitTDM.Dispose()
        StarCartoConnectionTDM.Close()
        StarCartoConnectionTDM.Dispose()

        ' The flag is released only after both files are finished, so no other cartography write
        ' can slip in between the two migrations.
        DatabaseOpen.Cartography = False

    End Sub

    ''' <summary>
    ''' Deletes the public_CartoStars rows whose StarID and StarName both equal CartoStarData(1) and
    ''' CartoStarData(2). If no row matches, the delete is not an error; nothing changes and the
    ''' flag is released as usual.
    ''' </summary>
    Public Sub DB_CartoStars_DelEntry()
        ' Version 1.5.0.2     20240108
        ' Löscht einen Eintrag in die Sterntabelle der Kartendatenbank.
        ' Eine Kopie in die TDM-Datenbank erfolgt nicht.

        Dim strQuery As String
        Dim cmdDatabase As SQLite.SQLiteCommand

        Do While DatabaseOpen.Cartography
            Application.DoEvents()
        Loop

        DatabaseOpen.Cartography = True


        ' StarID, StarName

        Dim StarData = CartoStarData


        Dim StarCartoConnection As New SQLite.SQLiteConnection
        StarCartoConnection.ConnectionString = "Data Source=" & AppPath & "\DB\VELRELIN_Cartography.db;"
        StarCartoConnection.Open()

        Dim StarCartoTransaction As SQLite.SQLiteCommand
        StarCartoTransaction = New SQLite.SQLiteCommand("begin", StarCartoConnection)
        StarCartoTransaction.ExecuteNonQuery()

        strQuery = "DELETE FROM public_CartoStars WHERE StarID= @colStarID AND StarName= @colStarName"
        ' The command that ran begin is reused for the delete. Its text is replaced and its
        ' still-empty parameter list is filled, so it stays on the same connection inside the open
        ' transaction.
        cmdDatabase = StarCartoTransaction
        cmdDatabase.CommandText = strQuery
        cmdDatabase.Parameters.AddWithValue("@colStarID", StarData(1))
        cmdDatabase.Parameters.AddWithValue("@colStarName", StarData(2))
        cmdDatabase.ExecuteNonQuery()

        Dim StarCartoTransCommit As SQLite.SQLiteCommand
        StarCartoTransCommit = New SQLite.SQLiteCommand("end", StarCartoConnection)
        StarCartoTransCommit.ExecuteNonQuery()
        StarCartoTransCommit.Dispose()
        StarCartoConnection.Close()
        StarCartoConnection.Dispose()

        DatabaseOpen.Cartography = False

    End Sub

    ''' <summary>
    ''' Inserts one public_CartoBodies row from CartoBodyData(1) through CartoBodyData(33), in the
    ''' order of the column list below. Only the main cartography file is written.
    ''' </summary>
    Public Sub DB_CartoBodies_AddEntry()
        ' Version 1.5.0.2     20241221
        ' Fügt Orbit und Rotations Daten hinzu
        ' Eine Kopie in die TDM-Datenbank erfolgt nicht.

        Dim strQuery As String
        Dim cmdDatabase As SQLite.SQLiteCommand

        Do While DatabaseOpen.Cartography
            Application.DoEvents()
        Loop

        DatabaseOpen.Cartography = True

        ' BodyID prüfen und wenn 0 nicht hinzufügen.
        CartoBodyData_Check()

        ' BodyData is taken only after CartoBodyData_Check has run. The insert therefore sees
        ' whatever that call leaves in the shared array.
        Dim BodyData = CartoBodyData

        ' The test is on element 1, which the insert binds to StarID. Val returns 0 for "" or
        ' "abc", and reads "12abc" as 12, so only text that yields zero skips the write.
        If Val(BodyData(1)) = 0 Then
            ' This early exit clears the flag itself, because it bypasses the release at the end
            ' of the routine.
            DatabaseOpen.Cartography = False
            Exit Sub
        End If


        Dim StarCartoConnection As New SQLite.SQLiteConnection
        StarCartoConnection.ConnectionString = "Data Source=" & AppPath & "\DB\VELRELIN_Cartography.db;"
        StarCartoConnection.Open()

        Dim StarCartoTransaction As SQLite.SQLiteCommand
        StarCartoTransaction = New SQLite.SQLiteCommand("begin", StarCartoConnection)
        StarCartoTransaction.ExecuteNonQuery()

        ' The list has thirty-three columns. The last six are bound to parameter names that differ
        ' from the column names, for example @colAxis for SemiMajorAxis and @colTilt for
        ' AxialTilt. A new column needs a matching entry in both lists and in the binding block.
        strQuery = "INSERT INTO public_CartoBodies " &
            "(`StarID`, `StarName`,`BodyName`,`Distance`,`TidalLock`,`TerrafomState`," &
            "`BodyClass`,`Atmosphere`,`Volcanism`,`Temp`,`MassEM`,`Radius`,`Gravity`," &
            "`Pressure`,`Landable`,`Orbit`,`Rotation`,`Rings`,`Material`,`RingData`," &
            "`Recorded`,`AtmosData`,`BodyID`,`BaryCenter`,`StarBID`,`PlanetBID`,`RingBID`," &
            "`SemiMajorAxis`,`Eccentricity`,`OrbitalInclination`,`Periapsis`,`AxialTilt`,`Signals`) " &
            "VALUES " &
            "(@colStarID,@colStarName,@colBodyName,@colDistance,@colTidalLock,@colTerrafomState," &
            "@colBodyClass,@colAtmosphere,@colVolcanism,@colTemp,@colMassEM,@colRadius,@colGravity," &
            "@colPressure,@colLandable,@colOrbit,@colRotation,@colRings,@colMaterial,@colRingData," &
            "@colRecorded,@colAtmosData,@colBodyID,@colBaryCenter,@colStarBID,@colPlanetBID,@colRingBID," &
            "@colAxis,@colEccent,@colInclination,@colPeriapsis,@colTilt,@colSignals)"

        cmdDatabase = New SQLite.SQLiteCommand(strQuery, StarCartoConnection)

        ' Array index n feeds the nth column: 1 is StarID, 3 is BodyName, 23 is BodyID and 33 is
        ' Signals.
        cmdDatabase.Parameters.AddWithValue("@colStarID", BodyData(1))
        cmdDatabase.Parameters.AddWithValue("@colStarName", BodyData(2))
        cmdDatabase.Parameters.AddWithValue("@colBodyName", BodyData(3))
        cmdDatabase.Parameters.AddWithValue("@colBodyNameOld", BodyNameOld)
        cmdDatabase.Parameters.AddWithValue("@colStarNameOld", StarNameOld)
        cmdDatabase.Parameters.AddWithValue("@colDistance", BodyData(4))
        cmdDatabase.Parameters.AddWithValue("@colTidalLock", BodyData(5))
        cmdDatabase.Parameters.AddWithValue("@colTerrafomState", BodyData(6))
        cmdDatabase.Parameters.AddWithValue("@colBodyClass", BodyData(7))
        cmdDatabase.Parameters.AddWithValue("@colAtmosphere", BodyData(8))
        cmdDatabase.Parameters.AddWithValue("@colVolcanism", BodyData(9))
        cmdDatabase.Parameters.AddWithValue("@colTemp", BodyData(10))
        cmdDatabase.Parameters.AddWithValue("@colMassEM", BodyData(11))
        cmdDatabase.Parameters.AddWithValue("@colRadius", BodyData(12))
        cmdDatabase.Parameters.AddWithValue("@colGravity", BodyData(13))
        cmdDatabase.Parameters.AddWithValue("@colPressure", BodyData(14))
        cmdDatabase.Parameters.AddWithValue("@colLandable", BodyData(15))
        cmdDatabase.Parameters.AddWithValue("@colOrbit", BodyData(16))
        cmdDatabase.Parameters.AddWithValue("@colRotation", BodyData(17))
        cmdDatabase.Parameters.AddWithValue("@colRings", BodyData(18))
        cmdDatabase.Parameters.AddWithValue("@colMaterial", BodyData(19))
        cmdDatabase.Parameters.AddWithValue("@colRingData", BodyData(20))
        cmdDatabase.Parameters.AddWithValue("@colRecorded", BodyData(21))
        cmdDatabase.Parameters.AddWithValue("@colAtmosData", BodyData(22))
        cmdDatabase.Parameters.AddWithValue("@colBodyID", BodyData(23))
        cmdDatabase.Parameters.AddWithValue("@colBaryCenter", BodyData(24))
        cmdDatabase.Parameters.AddWithValue("@colStarBID", BodyData(25))
        cmdDatabase.Parameters.AddWithValue("@colPlanetBID", BodyData(26))
        cmdDatabase.Parameters.AddWithValue("@colRingBID", BodyData(27))
        cmdDatabase.Parameters.AddWithValue("@colAxis", BodyData(28))
        cmdDatabase.Parameters.AddWithValue("@colEccent", BodyData(29))
        cmdDatabase.Parameters.AddWithValue("@colInclination", BodyData(30))
        cmdDatabase.Parameters.AddWithValue("@colPeriapsis", BodyData(31))
        cmdDatabase.Parameters.AddWithValue("@colTilt", BodyData(32))
        cmdDatabase.Parameters.AddWithValue("@colSignals", BodyData(33))

        cmdDatabase.ExecuteNonQuery()

        Dim StarCartoTransCommit As SQLite.SQLiteCommand
        StarCartoTransCommit = New SQLite.SQLiteCommand("end", StarCartoConnection)
        StarCartoTransCommit.ExecuteNonQuery()
        StarCartoTransCommit.Dispose()
        StarCartoConnection.Close()
        StarCartoConnection.Dispose()

        DatabaseOpen.Cartography = False

    End Sub

    ''' <summary>
    ''' Overwrites every column of one existing public_CartoBodies row with CartoBodyData. It uses
    ''' the same index layout as DB_CartoBodies_AddEntry, the same CartoBodyData_Check call and the
    ''' same zero-StarID guard.
    ''' </summary>
    Public Sub DB_CartoBodies_ModEntry()
        ' Version 1.5.0.2     20241221
        ' Fügt Orbit und Rotations Daten hinzu
        ' Eine Kopie in die TDM-Datenbank erfolgt nicht.

        Dim strQuery As String
        Dim cmdDatabase As SQLite.SQLiteCommand

        Do While DatabaseOpen.Cartography
            Application.DoEvents()
        Loop

        DatabaseOpen.Cartography = True

        ' BodyID prüfen und wenn 0 nicht hinzufügen.
        CartoBodyData_Check()

        Dim BodyData = CartoBodyData

        ' If Val of the StarID text is zero, the routine leaves before any connection is opened.
        ' It releases the flag here because the end of the routine is never reached.
        If Val(BodyData(1)) = 0 Then
            DatabaseOpen.Cartography = False
            Exit Sub
        End If


        ' Die Datensätze sind unterschiedlich. Wir müssen die Datenbank aktualisieren

        Dim StarCartoConnection As New SQLite.SQLiteConnection
        StarCartoConnection.ConnectionString = "Data Source=" & AppPath & "\DB\VELRELIN_Cartography.db;"
        StarCartoConnection.Open()

        Dim StarCartoTransaction As SQLite.SQLiteCommand
        StarCartoTransaction = New SQLite.SQLiteCommand("begin", StarCartoConnection)
        StarCartoTransaction.ExecuteNonQuery()

        ' The row is found by the new StarID together with BodyNameOld, so a body can be renamed.
        ' With BodyNameOld "X 1" and BodyData(3) "X 1 a", the row stored as "X 1" gets the new
        ' name. StarID is both matched and set to the same value, so this statement cannot move a
        ' body to another star.
        strQuery = "UPDATE public_CartoBodies SET " &
            "`StarID`=@colStarID, `StarName`=@colStarName, `BodyName`=@colBodyName, `Distance`=@colDistance," &
            " `TidalLock`=@colTidalLock, `TerrafomState`=@colTerrafomState, `BodyClass`=@colBodyClass," &
            " `Atmosphere`=@colAtmosphere, `Volcanism`=@colVolcanism, `Temp`=@colTemp, `MassEM`=@colMassEM," &
            " `Radius`=@colRadius, `Gravity`=@colGravity, `Pressure`=@colPressure, `Landable`=@colLandable," &
            " `Orbit`=@colOrbit, `Rotation`=@colRotation, `Rings`=@colRings, `Material`=@colMaterial," &
            " `RingData`=@colRingData, `Recorded`=@colRecorded, `AtmosData`=@colAtmosData, `BodyID`=@colBodyID," &
            " `BaryCenter`=@colBaryCenter, `StarBID`=@colStarBID, `PlanetBID`=@colPlanetBID, `RingBID`=@colRingBID," &
            " `SemiMajorAxis`=@colAxis, `Eccentricity`=@colEccent," &
            " `OrbitalInclination`=@colInclination, `Periapsis`=@colPeriapsis, `AxialTilt`=@colTilt, `Signals`=@colSignals" &
            " WHERE StarID=@colStarID AND BodyName=@colBodyNameOld"

        cmdDatabase = New SQLite.SQLiteCommand(strQuery, StarCartoConnection)

        cmdDatabase.Parameters.AddWithValue("@colStarID", BodyData(1))
        cmdDatabase.Parameters.AddWithValue("@colStarName", BodyData(2))
        cmdDatabase.Parameters.AddWithValue("@colBodyName", BodyData(3))
        ' BodyNameOld is a shared variable, not part of the array. It must hold the name currently
        ' stored in the table, or no row matches.
        cmdDatabase.Parameters.AddWithValue("@colBodyNameOld", BodyNameOld)
        cmdDatabase.Parameters.AddWithValue("@colDistance", BodyData(4))
        cmdDatabase.Parameters.AddWithValue("@colTidalLock", BodyData(5))
        cmdDatabase.Parameters.AddWithValue("@colTerrafomState", BodyData(6))
        cmdDatabase.Parameters.AddWithValue("@colBodyClass", BodyData(7))
        cmdDatabase.Parameters.AddWithValue("@colAtmosphere", BodyData(8))
        cmdDatabase.Parameters.AddWithValue("@colVolcanism", BodyData(9))
        cmdDatabase.Parameters.AddWithValue("@colTemp", BodyData(10))
        cmdDatabase.Parameters.AddWithValue("@colMassEM", BodyData(11))
        cmdDatabase.Parameters.AddWithValue("@colRadius", BodyData(12))
        cmdDatabase.Parameters.AddWithValue("@colGravity", BodyData(13))
        cmdDatabase.Parameters.AddWithValue("@colPressure", BodyData(14))
        cmdDatabase.Parameters.AddWithValue("@colLandable", BodyData(15))
        cmdDatabase.Parameters.AddWithValue("@colOrbit", BodyData(16))
        cmdDatabase.Parameters.AddWithValue("@colRotation", BodyData(17))
        cmdDatabase.Parameters.AddWithValue("@colRings", BodyData(18))
        cmdDatabase.Parameters.AddWithValue("@colMaterial", BodyData(19))
        cmdDatabase.Parameters.AddWithValue("@colRingData", BodyData(20))
        cmdDatabase.Parameters.AddWithValue("@colRecorded", BodyData(21))
        cmdDatabase.Parameters.AddWithValue("@colAtmosData", BodyData(22))
        cmdDatabase.Parameters.AddWithValue("@colBodyID", BodyData(23))
        cmdDatabase.Parameters.AddWithValue("@colBaryCenter", BodyData(24))
        cmdDatabase.Parameters.AddWithValue("@colStarBID", BodyData(25))
        cmdDatabase.Parameters.AddWithValue("@colPlanetBID", BodyData(26))
        cmdDatabase.Parameters.AddWithValue("@colRingBID", BodyData(27))
        cmdDatabase.Parameters.AddWithValue("@colAxis", BodyData(28))
        cmdDatabase.Parameters.AddWithValue("@colEccent", BodyData(29))
        cmdDatabase.Parameters.AddWithValue("@colInclination", BodyData(30))
        cmdDatabase.Parameters.AddWithValue("@colPeriapsis", BodyData(31))
        cmdDatabase.Parameters.AddWithValue("@colTilt", BodyData(32))
        cmdDatabase.Parameters.AddWithValue("@colSignals", BodyData(33))

        ' The affected-row count is not read. If no row matches the WHERE clause, the call
        ' finishes without writing anything and without any signal.
        cmdDatabase.ExecuteNonQuery()

        Dim StarCartoTransCommit As SQLite.SQLiteCommand
        ' This commits the update. The flag stays held until the connection is closed.
        StarCartoTransCommit = New SQLite.SQLiteCommand("end", StarCartoConnection)
        StarCartoTransCommit.ExecuteNonQuery()
        StarCartoTransCommit.Dispose()

        StarCartoConnection.Close()
        StarCartoConnection.Dispose()

        DatabaseOpen.Cartography = False

    End Sub

    ''' <summary>
    ''' Deletes the public_CartoBodies rows whose StarID equals CartoBodyData(1) and whose BodyName
    ''' equals CartoBodyData(3). This routine calls no CartoBodyData_Check and has no zero-ID exit,
    ''' so the array is used exactly as the caller left it.
    ''' </summary>
    Public Sub DB_CartoBodies_DelEntry()
        ' Version 1.5.0.2     20240108
        ' Löscht einen Eintrag in die Körpertabelle der Kartendatenbank.
        ' Eine Kopie in die TDM-Datenbank erfolgt nicht.

        Dim strQuery As String
        Dim cmdDatabase As SQLite.SQLiteCommand

        Do While DatabaseOpen.Cartography
            Application.DoEvents()
        Loop

        DatabaseOpen.Cartography = True

        ' StarID, BodyName

        Dim BodyData = CartoBodyData


        Dim StarCartoConnection As New SQLite.SQLiteConnection
        StarCartoConnection.ConnectionString = "Data Source=" & AppPath & "\DB\VELRELIN_Cartography.db;"
        StarCartoConnection.Open()


        Dim StarCartoTransaction As SQLite.SQLiteCommand
        StarCartoTransaction = New SQLite.SQLiteCommand("begin", StarCartoConnection)
        StarCartoTransaction.ExecuteNonQuery()

        strQuery = "DELETE FROM public_CartoBodies WHERE StarID= @colStarID AND BodyName= @colBodyName"
        ' The begin command is reused for the delete, as in DB_CartoStars_DelEntry, so the delete
        ' runs on the same connection and inside the transaction.
        cmdDatabase = StarCartoTransaction
        cmdDatabase.CommandText = strQuery
        cmdDatabase.Parameters.AddWithValue("@colStarID", BodyData(1))
        ' Index 3 is the body name, matching its position in the insert. Index 2, the star name,
        ' plays no part in this match.
        cmdDatabase.Parameters.AddWithValue("@colBodyName", BodyData(3))
        cmdDatabase.ExecuteNonQuery()

        Dim StarCartoTransCommit As SQLite.SQLiteCommand
        StarCartoTransCommit = New SQLite.SQLiteCommand("end", StarCartoConnection)
        StarCartoTransCommit.ExecuteNonQuery()
        StarCartoTransCommit.Dispose()

        StarCartoConnection.Close()
        StarCartoConnection.Dispose()

        DatabaseOpen.Cartography = False

    End Sub

    ''' <summary>
    ''' Removes in one statement every body row whose StarName is blank. CartoBodyData is not read,
    ''' so this can run without any prepared row data.
    ''' </summary>
    Public Sub DB_CartoBodies_DelEntries()
        ' Version 1.5.0.2     20240108
        ' Löscht alle Datensätze bei denen keine Körper erfasst wurden (StarName = "")
        ' Eine Kopie in die TDM-Datenbank erfolgt nicht.

        Dim strQuery As String
        Dim cmdDatabase As SQLite.SQLiteCommand

        Do While DatabaseOpen.Cartography
            Application.DoEvents()
        Loop

        DatabaseOpen.Cartography = True


        Dim StarCartoConnection As New SQLite.SQLiteConnection
        StarCartoConnection.ConnectionString = "Data Source=" & AppPath & "\DB\VELRELIN_Cartography.db;"
        StarCartoConnection.Open()

        Dim StarCartoTransaction As SQLite.SQLiteCommand
        StarCartoTransaction = New SQLite.SQLiteCommand("begin", StarCartoConnection)
        StarCartoTransaction.ExecuteNonQuery()

        ' trim strips spaces at both ends, so both '' and '   ' match. A NULL StarName makes the
        ' comparison NULL, so that row is kept.
        strQuery = "DELETE FROM public_CartoBodies WHERE trim(StarName) = ''"
        cmdDatabase = New SQLite.SQLiteCommand(strQuery, StarCartoConnection)
        cmdDatabase.ExecuteNonQuery()

        Dim StarCartoTransCommit As SQLite.SQLiteCommand
        StarCartoTransCommit = New SQLite.SQLiteCommand("end", StarCartoConnection)
        StarCartoTransCommit.ExecuteNonQuery()
        StarCartoTransCommit.Dispose()

        StarCartoConnection.Close()
        StarCartoConnection.Dispose()

        ' The flag is released last, after the commit and the close, in the same order as every
        ' routine above.
        DatabaseOpen.Cartography = False

    End Sub

End Module
