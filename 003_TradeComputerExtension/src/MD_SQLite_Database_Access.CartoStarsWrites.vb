' Writes star records to the cartography SQLite database and cleans body rows read back from it,
' all through shared module-level arrays rather than parameters. CartoBodyData_Check replaces
' DBNull and Nothing in slots 3 to 33 of CartoBodyData with empty strings or zeros so later code
' can use them directly. The add and modify routines read slots 1 to 24 of CartoStarData and bind
' them to an INSERT or UPDATE on public_CartoStars. Both wait on and then hold the
' DatabaseOpen.Cartography flag, so only one cartography write runs at a time, and release it on
' every normal exit.
Imports System.Data.SQLite
Partial Module MD_SQLite_Database_Access

    ''' <summary>
    ''' Normalizes the shared CartoBodyData array in place. Text columns become "" and numeric
    ''' columns become 0, so a string test or arithmetic on any slot from 3 to 33 gets a usable
    ''' value. Slots 0 to 2 are left as they are.
    ''' </summary>
    Public Sub CartoBodyData_Check()
        ' Check fields for DBNull data at read time.
        If IsDBNull(CartoBodyData(3)) = True Then CartoBodyData(3) = "" 'StarName        
        If IsDBNull(CartoBodyData(4)) = True Then CartoBodyData(4) = 0 'BodyId        
        If IsDBNull(CartoBodyData(5)) = True Then CartoBodyData(5) = 0 'Type
        If IsDBNull(CartoBodyData(6)) = True Then CartoBodyData(6) = "" 'Subtype
        If IsDBNull(CartoBodyData(7)) = True Then CartoBodyData(7) = "" 'Body
        If IsDBNull(CartoBodyData(8)) = True Then CartoBodyData(8) = "" 'FSS
        If IsDBNull(CartoBodyData(9)) = True Then CartoBodyData(9) = "" 'AMS
        If IsDBNull(CartoBodyData(10)) = True Then CartoBodyData(10) = 0 'Distance
        If IsDBNull(CartoBodyData(11)) = True Then CartoBodyData(11) = 0 'Gravity
        If IsDBNull(CartoBodyData(12)) = True Then CartoBodyData(12) = 0 'Mass
        If IsDBNull(CartoBodyData(13)) = True Then CartoBodyData(13) = 0 'Radius
        If IsDBNull(CartoBodyData(14)) = True Then CartoBodyData(14) = 0 'Temperature
        If IsDBNull(CartoBodyData(15)) = True Then CartoBodyData(15) = 0 'Pressure
        If IsDBNull(CartoBodyData(16)) = True Then CartoBodyData(16) = 0 'FMega
        If IsDBNull(CartoBodyData(17)) = True Then CartoBodyData(17) = 0 'Terraform
        If IsDBNull(CartoBodyData(18)) = True Then CartoBodyData(18) = 0 'Bio
        If IsDBNull(CartoBodyData(19)) = True Then CartoBodyData(19) = "" 'Rings
        If IsDBNull(CartoBodyData(20)) = True Then CartoBodyData(20) = "" 'Ringdata
        If IsDBNull(CartoBodyData(21)) = True Then CartoBodyData(21) = 0 'Reserve
        If IsDBNull(CartoBodyData(22)) = True Then CartoBodyData(22) = "" 'Atmo
        If IsDBNull(CartoBodyData(23)) = True Then CartoBodyData(23) = 0 'Parent
        If IsDBNull(CartoBodyData(24)) = True Then CartoBodyData(24) = "" 'Parents
        If IsDBNull(CartoBodyData(25)) = True Then CartoBodyData(25) = 0 'Volcanic
        If IsDBNull(CartoBodyData(26)) = True Then CartoBodyData(26) = 0 'Surface
        If IsDBNull(CartoBodyData(27)) = True Then CartoBodyData(27) = 0 'Geo
        If IsDBNull(CartoBodyData(28)) = True Then CartoBodyData(28) = 0 'Quality
        If IsDBNull(CartoBodyData(29)) = True Then CartoBodyData(29) = 0 'AutoScanned
        If IsDBNull(CartoBodyData(30)) = True Then CartoBodyData(30) = 0 'Belts
        If IsDBNull(CartoBodyData(31)) = True Then CartoBodyData(31) = 0 'Landable
        If IsDBNull(CartoBodyData(32)) = True Then CartoBodyData(32) = 0 'Materials
        If IsDBNull(CartoBodyData(33)) = True Then CartoBodyData(33) = "" 'Composition
        ' Check fields for NULL data at read time.
        If IsNothing(CartoBodyData(3)) = True Then CartoBodyData(3) = "" 'StarName        
        If IsNothing(CartoBodyData(4)) = True Then CartoBodyData(4) = 0 'BodyId        
        If IsNothing(CartoBodyData(5)) = True Then CartoBodyData(5) = 0 'Type
        If IsNothing(CartoBodyData(6)) = True Then CartoBodyData(6) = "" 'Subtype
        If IsNothing(CartoBodyData(7)) = True Then CartoBodyData(7) = "" 'Body
        If IsNothing(CartoBodyData(8)) = True Then CartoBodyData(8) = "" 'FSS
        If IsNothing(CartoBodyData(9)) = True Then CartoBodyData(9) = "" 'AMS
        If IsNothing(CartoBodyData(10)) = True Then CartoBodyData(10) = 0 'Distance
        If IsNothing(CartoBodyData(11)) = True Then CartoBodyData(11) = 0 'Gravity
        If IsNothing(CartoBodyData(12)) = True Then CartoBodyData(12) = 0 'Mass
        If IsNothing(CartoBodyData(13)) = True Then CartoBodyData(13) = 0 'Radius
        If IsNothing(CartoBodyData(14)) = True Then CartoBodyData(14) = 0 'Temperature
        If IsNothing(CartoBodyData(15)) = True Then CartoBodyData(15) = 0 'Pressure
        If IsNothing(CartoBodyData(16)) = True Then CartoBodyData(16) = 0 'FMega
        If IsNothing(CartoBodyData(17)) = True Then CartoBodyData(17) = 0 'Terraform
        If IsNothing(CartoBodyData(18)) = True Then CartoBodyData(18) = 0 'Bio
        If IsNothing(CartoBodyData(19)) = True Then CartoBodyData(19) = "" 'Rings
        If IsNothing(CartoBodyData(20)) = True Then CartoBodyData(20) = "" 'Ringdata
        If IsNothing(CartoBodyData(21)) = True Then CartoBodyData(21) = 0 'Reserve
        If IsNothing(CartoBodyData(22)) = True Then CartoBodyData(22) = "" 'Atmo
        If IsNothing(CartoBodyData(23)) = True Then CartoBodyData(23) = 0 'Parent
        If IsNothing(CartoBodyData(24)) = True Then CartoBodyData(24) = "" 'Parents
        If IsNothing(CartoBodyData(25)) = True Then CartoBodyData(25) = 0 'Volcanic
        If IsNothing(CartoBodyData(26)) = True Then CartoBodyData(26) = 0 'Surface
        If IsNothing(CartoBodyData(27)) = True Then CartoBodyData(27) = 0 'Geo
        If IsNothing(CartoBodyData(28)) = True Then CartoBodyData(28) = 0 'Quality
        If IsNothing(CartoBodyData(29)) = True Then CartoBodyData(29) = 0 'AutoScanned
        If IsNothing(CartoBodyData(30)) = True Then CartoBodyData(30) = 0 'Belts
        If IsNothing(CartoBodyData(31)) = True Then CartoBodyData(31) = 0 'Landable
        If IsNothing(CartoBodyData(32)) = True Then CartoBodyData(32) = 0 'Materials
        If IsNothing(CartoBodyData(33)) = True Then CartoBodyData(33) = "" 'Composition
    End Sub

    ''' <summary>
    ''' Inserts one new public_CartoStars row built from CartoStarData slots 1 to 24. The caller
    ''' fills the array first; nothing is returned.
    ''' </summary>
    Public Sub DB_CartoStars_AddEntry()
        ' Spins while another cartography read or write holds the flag. DoEvents keeps the UI
        ' message loop running so the holder can finish on the same thread.
        Do While DatabaseOpen.Cartography = True
            Application.DoEvents()
        Loop
        ' Claims the flag before touching the array or the file. Any other writer entering now
        ' waits in its own loop above.
        DatabaseOpen.Cartography = True
        ' Runs before the validation below, so the StarID and name tests see the array after
        ' CartoStarData_Check has processed it.
        CartoStarData_Check()
        ' Val returns the leading numeric part of the ID, so "0", "" or "abc" all give 0 and skip
        ' the insert, while "123abc" gives 123 and proceeds. A Nothing name also skips. The flag
        ' is released before returning so waiting callers are not blocked.
        If Val(CartoStarData(1)) = 0 Or IsNothing(CartoStarData(2)) = True Then
            DatabaseOpen.Cartography = False
            Return
        End If


        With CartoStarData
            ' Open DB.
            Dim CartoDB As New SQLiteConnection
            ' The database file sits in a DB folder under AppPath; each call opens its own
            ' connection and closes it before returning.
            CartoDB.ConnectionString = "Data Source=" & AppPath & "\DB\VELRELIN_Cartography.db;"
            CartoDB.Open()
            Dim sql As String
            ' BEGIN opens an explicit SQLite transaction, so the INSERT below is committed as one
            ' unit by the END command.
            Dim setupCOM As New SQLiteCommand("begin", CartoDB)
            setupCOM.ExecuteNonQuery()
            ' The column order here is independent of the parameter order; each @name below is
            ' matched by name, not position.
            sql = "INSERT INTO public_CartoStars (`StarID`, `StarName`,`Distance`,`Class`,`Mass`,`Radius`,`Magnitude`,`Orbit`,`Rotation`,`Rings`,`Bodies`,`Ringdata`,`Recorded`,`StarAge`,`StarTemp`,`BodyID`,`BaryCenter`,`Luminosity`,`SemiMajorAxis`,`Eccentricity`,`OrbitalInclination`,`Periapsis`,`AxialTilt`,`SubClass`) VALUES (@colStarID,@colStarName,@colDistance,@colClass,@colMass,@colRadius,@colMagnitude,@colOrbit,@colRotation,@colRings,@colBodies,@colRingdata,@colRecorded,@colStarAge,@colStarTemp,@colBodyID,@colBaryCenter,@colLuminosity,@colAxis,@colEccent,@colInclination,@colPeriapsis,@colTilt,@colSubClass)"
            Dim CartoDBcmd As New SQLiteCommand(sql, CartoDB)
            ' Array slots map one-to-one to columns: slot 1 is StarID, slot 2 StarName, and so on
            ' up to slot 24 SubClass. AddWithValue takes the type from each slot's runtime value.
            CartoDBcmd.Parameters.AddWithValue("@colStarID", CartoStarData(1))
            CartoDBcmd.Parameters.AddWithValue("@colStarName", CartoStarData(2))
            CartoDBcmd.Parameters.AddWithValue("@colDistance", CartoStarData(3))
            CartoDBcmd.Parameters.AddWithValue("@colClass", CartoStarData(4))
            CartoDBcmd.Parameters.AddWithValue("@colMass", CartoStarData(5))
            CartoDBcmd.Parameters.AddWithValue("@colRadius", CartoStarData(6))
            CartoDBcmd.Parameters.AddWithValue("@colMagnitude", CartoStarData(7))
            CartoDBcmd.Parameters.AddWithValue("@colOrbit", CartoStarData(8))
            CartoDBcmd.Parameters.AddWithValue("@colRotation", CartoStarData(9))
            CartoDBcmd.Parameters.AddWithValue("@colRings", CartoStarData(10))
            CartoDBcmd.Parameters.AddWithValue("@colBodies", CartoStarData(11))
            CartoDBcmd.Parameters.AddWithValue("@colRingdata", CartoStarData(12))
            CartoDBcmd.Parameters.AddWithValue("@colRecorded", CartoStarData(13))
            CartoDBcmd.Parameters.AddWithValue("@colStarAge", CartoStarData(14))
            CartoDBcmd.Parameters.AddWithValue("@colStarTemp", CartoStarData(15))
            CartoDBcmd.Parameters.AddWithValue("@colBodyID", CartoStarData(16))
            CartoDBcmd.Parameters.AddWithValue("@colBaryCenter", CartoStarData(17))
            CartoDBcmd.Parameters.AddWithValue("@colLuminosity", CartoStarData(18))
            CartoDBcmd.Parameters.AddWithValue("@colAxis", CartoStarData(19))
            CartoDBcmd.Parameters.AddWithValue("@colEccent", CartoStarData(20))
            CartoDBcmd.Parameters.AddWithValue("@colInclination", CartoStarData(21))
            CartoDBcmd.Parameters.AddWithValue("@colPeriapsis", CartoStarData(22))
            CartoDBcmd.Parameters.AddWithValue("@colTilt", CartoStarData(23))
            CartoDBcmd.Parameters.AddWithValue("@colSubClass", CartoStarData(24))
            ' Inserts exactly one row.
            CartoDBcmd.ExecuteNonQuery()
            ' END is SQLite's synonym for COMMIT and makes the inserted row permanent.
            Dim WpCOM As New SQLiteCommand("end", CartoDB)
            WpCOM.ExecuteNonQuery()
            WpCOM.Dispose()
            CartoDB.Close()
            CartoDB.Dispose()
        End With
        ' Releases the flag so the next waiting cartography call can proceed.
        DatabaseOpen.Cartography = False
    End Sub

    ''' <summary>
    ''' Updates an existing public_CartoStars row from CartoStarData slots 2 to 24, using the same
    ''' flag handshake and validation as the add routine. The row is located by StarID together with
    ''' the module-level StarNameOld.
    ''' </summary>
    Public Sub DB_CartoStars_ModEntry()
        Do While DatabaseOpen.Cartography = True
            Application.DoEvents()
        Loop
        DatabaseOpen.Cartography = True
        CartoStarData_Check()
        ' The same guard as the insert. A zero or non-numeric StarID, or a Nothing name, leaves
        ' the table untouched and frees the flag.
        If Val(CartoStarData(1)) = 0 Or IsNothing(CartoStarData(2)) = True Then
            DatabaseOpen.Cartography = False
            Return
        End If

        With CartoStarData
            ' Open DB.
            Dim CartoDB As New SQLiteConnection
            CartoDB.ConnectionString = "Data Source=" & AppPath & "\DB\VELRELIN_Cartography.db;"
            CartoDB.Open()
            Dim sql As String
            Dim setupCOM As New SQLiteCommand("begin", CartoDB)
            setupCOM.ExecuteNonQuery()
            ' StarID appears only in the WHERE clause, so it is never changed. StarName can be
            ' changed because the row is found by the old name. For example, StarNameOld "A" with
            ' CartoStarData(2) "B" and StarID 5 renames row (5, "A") to "B". If no row matches,
            ' zero rows change and no row is added.
            sql = "UPDATE public_CartoStars SET `StarName`=@colStarName, `Distance`=@colDistance, `Class`=@colClass, `Mass`=@colMass, `Radius`=@colRadius, `Magnitude`=@colMagnitude, `Orbit`=@colOrbit, `Rotation`=@colRotation, `Rings`=@colRings, `Bodies`=@colBodies, `RingData`=@colRingData, `Recorded`=@colRecorded, `StarAge`=@colStarAge, `StarTemp`=@colStarTemp, `BodyID`=@colBodyID, `BaryCenter`=@colBaryCenter, `Luminosity`=@colLuminosity, `SemiMajorAxis`=@colAxis, `Eccentricity`=@colEccent, `OrbitalInclination`=@colInclination, `Periapsis`=@colPeriapsis, `AxialTilt`=@colTilt, `SubClass`=@colSubClass WHERE StarName=@colStarNameOld AND StarID=@colStarID"
            Dim CartoDBcmd As New SQLiteCommand(sql, CartoDB)
            CartoDBcmd.Parameters.AddWithValue("@colStarID", CartoStarData(1))
            ' StarNameOld must hold the name currently stored for this StarID before the call. If
            ' it already equals the new name, the update simply rewrites the row under the same
            ' name.
            CartoDBcmd.Parameters.AddWithValue("@colStarNameOld", StarNameOld)
            ' Slots 2 to 24 are bound to the same columns as in the insert, so both routines
            ' expect the same array layout.
            CartoDBcmd.Parameters.AddWithValue("@colStarName", CartoStarData(2))
            CartoDBcmd.Parameters.AddWithValue("@colDistance", CartoStarData(3))
            CartoDBcmd.Parameters.AddWithValue("@colClass", CartoStarData(4))
            CartoDBcmd.Parameters.AddWithValue("@colMass", CartoStarData(5))
            CartoDBcmd.Parameters.AddWithValue("@colRadius", CartoStarData(6))
            CartoDBcmd.Parameters.AddWithValue("@colMagnitude", CartoStarData(7))
            CartoDBcmd.Parameters.AddWithValue("@colOrbit", CartoStarData(8))
            CartoDBcmd.Parameters.AddWithValue("@colRotation", CartoStarData(9))
            CartoDBcmd.Parameters.AddWithValue("@colRings", CartoStarData(10))
            CartoDBcmd.Parameters.AddWithValue("@colBodies", CartoStarData(11))
            CartoDBcmd.Parameters.AddWithValue("@colRingData", CartoStarData(12))
            CartoDBcmd.Parameters.AddWithValue("@colRecorded", CartoStarData(13))
            CartoDBcmd.Parameters.AddWithValue("@colStarAge", CartoStarData(14))
            CartoDBcmd.Parameters.AddWithValue("@colStarTemp", CartoStarData(15))
            CartoDBcmd.Parameters.AddWithValue("@colBodyID", CartoStarData(16))
            CartoDBcmd.Parameters.AddWithValue("@colBaryCenter", CartoStarData(17))
            CartoDBcmd.Parameters.AddWithValue("@colLuminosity", CartoStarData(18))
            CartoDBcmd.Parameters.AddWithValue("@colAxis", CartoStarData(19))
            CartoDBcmd.Parameters.AddWithValue("@colEccent", CartoStarData(20))
            CartoDBcmd.Parameters.AddWithValue("@colInclination", CartoStarData(21))
            CartoDBcmd.Parameters.AddWithValue("@colPeriapsis", CartoStarData(22))
            CartoDBcmd.Parameters.AddWithValue("@colTilt", CartoStarData(23))
            CartoDBcmd.Parameters.AddWithValue("@colSubClass", CartoStarData(24))
            ' Can affect more than one row if several rows share this StarID and old name.
            CartoDBcmd.ExecuteNonQuery()
            ' Commits the update started by BEGIN above.
            Dim WpCOM As New SQLiteCommand("end", CartoDB)
            WpCOM.ExecuteNonQuery()
            WpCOM.Dispose()
            CartoDB.Close()
            CartoDB.Dispose()
        End With
        ' Clears the flag after the connection is closed, so the next waiting writer opens the
        ' file only once this one has finished with it.
        DatabaseOpen.Cartography = False
    End Sub

End Module
