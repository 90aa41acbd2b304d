' Brings the star ids and names in the cartography tables public_CartoStars and public_CartoBodies
' back in line with the in-memory star table Ar_DBStars. Rows whose StarID lies above AzDBStars
' are dropped first. After that, two passes collect rows whose stored name does not contain the
' table's name for their id, and each pass resolves every such name with Stars_FindID or, failing
' that, the EDSM system API. Each pass then rewrites the row to the matching id or deletes it, and
' both passes share one transaction on a single module-level connection. Stars found only through
' EDSM get new ids appended to Ar_DBStars and are inserted into VELRELIN_Stars.db afterwards in a
' second transaction, before DB_StarSystems_IMPORT is called.
Imports System.Data.SQLite
Imports Newtonsoft.Json

Partial Module MD_Query

#Region "Cartograph repair"

    ''' <summary>
    ''' Returns 1 once both databases are written; a failed EDSM download does not return but
    ''' rethrows after rolling back the cartography transaction.
    ''' </summary>
    Function Repair_Cartography_IllegalEntries() As Integer
        Repair_Cartography_IllegalEntries = 1

        Dim StarCount = 0
        Dim StarName As New List(Of String)
        Dim StarID As New List(Of Integer)
        ' OldID_normized, NewID_normized and StarNameN grow together, one entry per resolved name,
        ' and the UPDATE after each loop step reads only the last entry of each.
        Dim OldID_normized As New List(Of Integer)
        Dim NewID_normized As New List(Of Integer)
        ' Stars created from EDSM replies are held here until both passes are done and are written
        ' to VELRELIN_Stars.db in one go.
        Dim NewStars As New List(Of StarSystem_Data)
        Dim StarNameN As New List(Of String)

        Dim Path As String = "Data Source=" & AppPath & "\DB\VELRELIN_Cartography.db;"
        Dim CMD As String = ""

        ' Nur zur Sicherheit alles löschen:
        CMD = "DELETE FROM public_CartoStars WHERE StarID > " & AzDBStars
        ' Each of these two deletes runs on its own connection without an explicit transaction, so
        ' it is committed at once and is not undone by a later rollback. Removing ids above
        ' AzDBStars keeps the Ar_DBStars(StarID, 2) lookups below within the filled part of the
        ' table.
        Using SQLConnect = New SQLiteConnection(Path)
            SQLConnect.Open()
            SQLcommand = New SQLiteCommand(CMD, SQLConnect)
            SQLcommand.ExecuteNonQuery()
            SQLcommand.Dispose()
        End Using
        CMD = "DELETE FROM public_CartoBodies WHERE StarID > " & AzDBStars
        Using SQLConnect = New SQLiteConnection(Path)
            SQLConnect.Open()
            SQLcommand = New SQLiteCommand(CMD, SQLConnect)
            SQLcommand.ExecuteNonQuery()
            SQLcommand.Dispose()
        End Using

        ' Die eigentliche Arbeit:
        CMD = "SELECT DISTINCT StarID,StarName FROM public_CartoBodies"
        ' A pair is queued only when the stored name does not contain the table's name for its id,
        ' and String.Contains compares case-sensitively. For example, id 5 with table name "SOL"
        ' keeps a row named "SOL A", while a row named "ACHENAR" under id 5 is queued.
        Using SQLConnect = New SQLiteConnection(Path)
            SQLConnect.Open()
            Using SQLcommand = New SQLiteCommand(CMD, SQLConnect)
                Using SQLreader = SQLcommand.ExecuteReader()
                    If SQLreader.HasRows Then
                        While SQLreader.Read()
                            ' The label shows the number of rows read so far, not the number
                            ' queued, and DoEvents keeps the window responsive during the long
                            ' loop.
                            VELRELIN_Launcher_UI.ENT_Cartography.Text = Format(StarCount, "###,###,###,##0")
                            Application.DoEvents()
                            Dim Starname_Neu As Integer = SQLreader("StarID")
                            Dim Starname_Alt As String = SQLreader("StarName")
                            If Not Starname_Alt.Contains(Ar_DBStars(Starname_Neu, 2)) Then ' Sternsystem ist neu
                                StarName.Add(Starname_Alt)
                                StarID.Add(Starname_Neu)
                            End If
                            StarCount += 1
                        End While
                    End If
                End Using
            End Using
        End Using

        ' From here on, every update and delete of both passes runs inside the transaction opened
        ' by "begin" and committed by the "end" after the second pass.
        SQLConnect = New SQLiteConnection With {.ConnectionString = "Data Source=" & AppPath & "\DB\VELRELIN_Cartography.db;"}
        SQLConnect.Open()
        SQLcommand = New SQLiteCommand("begin", SQLConnect) : SQLcommand.ExecuteNonQuery()

        For I2 = 0 To StarName.Count - 1
            VELRELIN_Launcher_UI.ENT_Cartography.Text = Format(I2, "###,###,###,##0")
            Application.DoEvents()
            Dim Search = StarName(I2)
            ' Doubled single quotes are reduced to one only for the lookup; the URL and the SQL
            ' matches below still use the stored name unchanged.
            If Search.Contains("''") Then Search = Replace(Search, "''", "'")
            Dim ID = Stars_FindID(Search, 0)
            ' A positive id from Stars_FindID counts as a match, so the row is only remapped to
            ' that id and no download is made.
            If ID > 0 Then
                StarNameN.Add(StarName(I2))
                OldID_normized.Add(StarID(I2))
                NewID_normized.Add(ID)
            Else
                Dim Webinput As New Net.WebClient
                Dim DL As String = ""
                ' The system is queried by the stored name, escaped for the query string, with
                ' coordinates requested in the reply.
                Dim URL As String = EDSM_URL & "/api-v1/system/?systemName=" & System.Uri.EscapeDataString(StarName(I2)) & "&showCoordinates=1"
                Dim coords_x As Decimal = 0
                Dim coords_y As Decimal = 0
                Dim coords_z As Decimal = 0
                Dim coord_Counter As Integer = 0
                Dim NewerStar As New StarSystem_Data
                Dim ErrCode As String = "OK"

                ' A failed download (no network, or an HTTP error from the service) is no answer
                ' of "not found": the cartography changes made so far are rolled back, the
                ' connection is closed and the repair ends with the failure.
                While ErrCode = "OK"
                    ' The loop body runs at most once: a successful download clears ErrCode and
                    ' ends it.
                    Try
                        DL = Webinput.DownloadString(URL)
                        ErrCode = ""
                    Catch ex As Exception
                        SQLcommand = New SQLiteCommand("rollback", SQLConnect) : SQLcommand.ExecuteNonQuery() : SQLConnect.Close()
                        Throw
                    End Try
                End While

                ' Only a reply of exactly "[]" counts as an unknown system, and any other reply is
                ' read as an object holding a "coords" member.
                If Not DL = "[]" Then
                    ' The late-bound JSON result is walked in document order, so the first three
                    ' values under "coords" become x, y and z and any further values are ignored.
                    For Each coordelement In JsonConvert.DeserializeObject(Of Object)(DL)("coords")
                        If coord_Counter = 0 Then coords_x = coordelement.Value
                        If coord_Counter = 1 Then coords_y = coordelement.Value
                        If coord_Counter = 2 Then coords_z = coordelement.Value
                        coord_Counter += 1
                    Next

                    ' The new star takes the next id after the last known one, and its name is
                    ' stored upper-cased. For example, with AzDBStars at 1000 the star gets id
                    ' 1001 and name "MY STAR" for a stored "My Star".
                    AzDBStars += 1
                    NewerStar.ID = AzDBStars
                    NewerStar.Name = UCase(StarName(I2))
                    NewerStar.X_coordinate = coords_x
                    NewerStar.Y_coordinate = coords_y
                    NewerStar.Z_coordinate = coords_z
                    NewStars.Add(NewerStar)
                    OldID_normized.Add(StarID(I2))
                    StarNameN.Add(StarName(I2))
                    NewID_normized.Add(NewerStar.ID)

                    ' Add record to array
                    If UBound(Ar_DBStars) < AzDBStars Then ReDimEx(Ar_DBStars, AzDBStars + 10000, UBound(StarData))
                    ' The table grows by AzDBStars + 10000 rows when full. Filling the row here
                    ' matters because the UPDATE below reads the new star's name from
                    ' Ar_DBStars(new id, 2); fields that EDSM does not supply keep the defaults of
                    ' a new StarSystem_Data.
                    Ar_DBStars(AzDBStars, 1) = NewerStar.ID
                    Ar_DBStars(AzDBStars, 2) = NewerStar.Name
                    Ar_DBStars(AzDBStars, 3) = NewerStar.X_coordinate
                    Ar_DBStars(AzDBStars, 4) = NewerStar.Y_coordinate
                    Ar_DBStars(AzDBStars, 5) = NewerStar.Z_coordinate
                    Ar_DBStars(AzDBStars, 6) = NewerStar.SOK_State
                    Ar_DBStars(AzDBStars, 7) = NewerStar.Note
                    Ar_DBStars(AzDBStars, 8) = NewerStar.StarClass
                    Ar_DBStars(AzDBStars, 9) = NewerStar.Faction
                    Ar_DBStars(AzDBStars, 10) = NewerStar.FactionState
                    Ar_DBStars(AzDBStars, 11) = NewerStar.Government
                    Ar_DBStars(AzDBStars, 12) = NewerStar.Security
                    Ar_DBStars(AzDBStars, 13) = NewerStar.Economy
                    Ar_DBStars(AzDBStars, 14) = NewerStar.Allegiance
                    Ar_DBStars(AzDBStars, 15) = NewerStar.Population.ToString
                    Ar_DBStars(AzDBStars, 16) = NewerStar.LastUpdate
                    Ar_DBStars(AzDBStars, 17) = NewerStar.PowerID
                    Ar_DBStars(AzDBStars, 18) = NewerStar.AddressID
                    Ar_DBStars(AzDBStars, 19) = NewerStar.Visits

                    Stars_AddEntry(AzDBStars)
                Else
                    ' Sternname in EDSM nicht gefunden, dann aus allen Tabellen löschen.
                    CMD = "DELETE FROM public_CartoStars WHERE StarID= " & StarID(I2) & " AND StarName LIKE @colStarName"
                    ' For an unknown system, star rows are matched by name prefix, so a stored
                    ' "FOO" also removes "FOO A" under that id, while body rows need an exact
                    ' name.
                    SQLcommand = New SQLiteCommand(CMD, SQLConnect)
                    SQLcommand.Parameters.AddWithValue("@colStarName", StarName(I2) & "%")
                    SQLcommand.ExecuteNonQuery()
                    CMD = "DELETE FROM public_CartoBodies WHERE StarID= " & StarID(I2) & " AND StarName= @colStarName"
                    SQLcommand = New SQLiteCommand(CMD, SQLConnect)
                    SQLcommand.Parameters.AddWithValue("@colStarName", StarName(I2))
                    SQLcommand.ExecuteNonQuery()
                End If
            End If

            ' The last recorded mapping is applied to both tables, setting the new id and the
            ' table's spelling of the name. Star rows match by name prefix, while body rows use
            ' LIKE without a wildcard, which in SQLite is a case-insensitive equality for ASCII.
            ' For example, old id 42 with name "sol" and new id 7 turns every row of id 42 whose
            ' name starts with "sol" into id 7 with the name from Ar_DBStars(7, 2).
            If StarNameN.Count > 0 Then
                CMD = "UPDATE public_CartoStars SET 'StarID'=@colnID,'StarName'=@colName WHERE StarName LIKE @colLike AND StarID=" & OldID_normized(OldID_normized.Count - 1)
                SQLcommand = New SQLiteCommand(CMD, SQLConnect)
                SQLcommand.Parameters.AddWithValue("@colnID", NewID_normized(NewID_normized.Count - 1))
                SQLcommand.Parameters.AddWithValue("@colName", Ar_DBStars(NewID_normized(NewID_normized.Count - 1), 2))
                SQLcommand.Parameters.AddWithValue("@colLike", StarNameN(StarNameN.Count - 1) & "%")
                SQLcommand.ExecuteNonQuery()

                CMD = "UPDATE public_CartoBodies SET 'StarID'=@colnID,'StarName'=@colName WHERE StarName LIKE @colLike AND StarID=" & OldID_normized(OldID_normized.Count - 1)
                SQLcommand = New SQLiteCommand(CMD, SQLConnect)
                SQLcommand.Parameters.AddWithValue("@colnID", NewID_normized(NewID_normized.Count - 1))
                SQLcommand.Parameters.AddWithValue("@colName", Ar_DBStars(NewID_normized(NewID_normized.Count - 1), 2))
                SQLcommand.Parameters.AddWithValue("@colLike", StarNameN(StarNameN.Count - 1))
                SQLcommand.ExecuteNonQuery()
            End If
        Next

        ' Unrecognized Names in PublicCartoStars
        CMD = "SELECT DISTINCT StarID,StarName FROM public_CartoStars WHERE Distance=0"
        ' The second pass reuses the lists but keeps NewStars, so stars created in the first pass
        ' are still inserted at the end.
        StarCount = 0
        StarName.Clear()
        StarNameN.Clear()
        StarID.Clear()
        OldID_normized.Clear()
        NewID_normized.Clear()

        ' This reader runs on the transaction's connection, so it already sees the rows rewritten
        ' or deleted by the first pass.
        Using SQLcommand = New SQLiteCommand(CMD, SQLConnect)
            Using SQLreader = SQLcommand.ExecuteReader()
                If SQLreader.HasRows Then
                    While SQLreader.Read()
                        VELRELIN_Launcher_UI.ENT_Cartography.Text = Format(StarCount, "###,###,###,##0")
                        Application.DoEvents()
                        Dim Starname_Neu As Integer = SQLreader("StarID")
                        Dim Starname_Alt As String = SQLreader("StarName")
                        If Not Starname_Alt.Contains(Ar_DBStars(Starname_Neu, 2)) Then ' Sternsystem ist neu
                            StarName.Add(Starname_Alt)
                            StarID.Add(Starname_Neu)
                        End If
                        StarCount += 1
                    End While
                End If
            End Using
        End Using

        For I3 = 0 To StarID.Count - 1
            VELRELIN_Launcher_UI.ENT_Cartography.Text = Format(I3, "###,###,###,##0")
            Application.DoEvents()
            Dim StarSign As String
            ' A name with a space in its last two characters loses those two characters. For
            ' example, "HIP 1234 A" becomes "HIP 1234", while "HIP 1234" stays whole because its
            ' last two characters are digits.
            If Right(StarName(I3), 2).Contains(" ") Then
                StarSign = Left(StarName(I3), Len(StarName(I3)) - 2)
            Else
                StarSign = StarName(I3)
            End If
            Dim ID = Stars_FindID(StarSign, 0)
            If ID > 0 Then
                StarNameN.Add(StarSign)
                OldID_normized.Add(StarID(I3))
                NewID_normized.Add(ID)
            Else
                Dim Webinput As New Net.WebClient
                Dim DL As String = ""
                ' Unlike the first pass, EDSM is asked for the trimmed name, not the stored one.
                Dim URL As String = EDSM_URL & "/api-v1/system/?systemName=" & System.Uri.EscapeDataString(StarSign) & "&showCoordinates=1"
                Dim coords_x As Decimal = 0
                Dim coords_y As Decimal = 0
                Dim coords_z As Decimal = 0
                Dim coord_Counter As Integer = 0
                Dim NewerStar As New StarSystem_Data
                Dim ErrCode As String = "OK"

                While ErrCode = "OK"
                    Try
                        DL = Webinput.DownloadString(URL)
                        ErrCode = ""
                    Catch ex As Exception
                        SQLcommand = New SQLiteCommand("rollback", SQLConnect) : SQLcommand.ExecuteNonQuery() : SQLConnect.Close()
                        Throw
                    End Try
                End While

                If Not DL = "[]" Then
                    For Each coordelement In JsonConvert.DeserializeObject(Of Object)(DL)("coords")
                        If coord_Counter = 0 Then coords_x = coordelement.Value
                        If coord_Counter = 1 Then coords_y = coordelement.Value
                        If coord_Counter = 2 Then coords_z = coordelement.Value
                        coord_Counter += 1
                    Next

                    AzDBStars += 1
                    NewerStar.ID = AzDBStars
                    NewerStar.Name = UCase(StarSign)
                    NewerStar.X_coordinate = coords_x
                    NewerStar.Y_coordinate = coords_y
                    NewerStar.Z_coordinate = coords_z
                    NewStars.Add(NewerStar)
                    OldID_normized.Add(StarID(I3))
                    StarNameN.Add(StarSign)
                    NewID_normized.Add(NewerStar.ID)

                    ' Add record to array
                    If UBound(Ar_DBStars) < AzDBStars Then ReDimEx(Ar_DBStars, AzDBStars + 10000, UBound(StarData))
                    Ar_DBStars(AzDBStars, 1) = NewerStar.ID
                    Ar_DBStars(AzDBStars, 2) = NewerStar.Name
                    Ar_DBStars(AzDBStars, 3) = NewerStar.X_coordinate
                    Ar_DBStars(AzDBStars, 4) = NewerStar.Y_coordinate
                    Ar_DBStars(AzDBStars, 5) = NewerStar.Z_coordinate
                    Ar_DBStars(AzDBStars, 6) = NewerStar.SOK_State
                    Ar_DBStars(AzDBStars, 7) = NewerStar.Note
                    Ar_DBStars(AzDBStars, 8) = NewerStar.StarClass
                    Ar_DBStars(AzDBStars, 9) = NewerStar.Faction
                    Ar_DBStars(AzDBStars, 10) = NewerStar.FactionState
                    Ar_DBStars(AzDBStars, 11) = NewerStar.Government
                    Ar_DBStars(AzDBStars, 12) = NewerStar.Security
                    Ar_DBStars(AzDBStars, 13) = NewerStar.Economy
                    Ar_DBStars(AzDBStars, 14) = NewerStar.Allegiance
                    Ar_DBStars(AzDBStars, 15) = NewerStar.Population.ToString()
                    Ar_DBStars(AzDBStars, 16) = NewerStar.LastUpdate
                    Ar_DBStars(AzDBStars, 17) = NewerStar.PowerID
                    Ar_DBStars(AzDBStars, 18) = NewerStar.AddressID
                    Ar_DBStars(AzDBStars, 19) = NewerStar.Visits

                    Stars_AddEntry(AzDBStars)
                Else
                    ' Sternname in EDSM nicht gefunden, dann aus public_CartoStars löschen.
                    CMD = "DELETE FROM public_CartoStars WHERE StarID= " & StarID(I3) & " AND StarName= @colStarName"
                    ' In this pass only the unmatched star row is deleted, by exact name, and body
                    ' rows are left untouched.
                    SQLcommand = New SQLiteCommand(CMD, SQLConnect)
                    SQLcommand.Parameters.AddWithValue("@colStarName", StarName(I3))
                    SQLcommand.ExecuteNonQuery()
                End If
            End If

            If StarNameN.Count > 0 Then
                ' Only the id is changed here and the stored name is kept, so star rows sharing
                ' the prefix all move to the new id. For example, "HIP 1234 A" and "HIP 1234 B"
                ' under one old id move together.
                CMD = "UPDATE public_CartoStars SET 'StarID'=@colnID WHERE StarName LIKE @colLike AND StarID=" & OldID_normized(OldID_normized.Count - 1)
                SQLcommand = New SQLiteCommand(CMD, SQLConnect)
                SQLcommand.Parameters.AddWithValue("@colnID", NewID_normized(NewID_normized.Count - 1))
                SQLcommand.Parameters.AddWithValue("@colLike", StarNameN(StarNameN.Count - 1) & "%")
                SQLcommand.ExecuteNonQuery()
            End If
        Next

        ' "end" commits every change of both passes on the cartography connection.
        SQLcommand = New SQLiteCommand("end", SQLConnect) : SQLcommand.ExecuteNonQuery() : SQLcommand.Dispose()
        SQLConnect.Close()

        ' New stars go into VELRELIN_Stars.db in their own transaction. They are written only after
        ' both passes, so ids already given out in memory are not stored if the run stops earlier.
        SQLConnect = New SQLiteConnection With {.ConnectionString = "Data Source=" & AppPath & "\DB\VELRELIN_Stars.db;"}
        SQLConnect.Open()
        SQLcommand = New SQLiteCommand("begin", SQLConnect) : SQLcommand.ExecuteNonQuery()
        ' The insert writes 18 columns per star, and the Visits value is not among them.
        CMD = "INSERT INTO public_Stars (ID, `StarName`,`X`,`Y`,`Z`,`State`,`Note`,`Class`,`Faction`,`FactionState`,`Government`,`Security`,`Economy`,`Allegiance`,`Population`,`LastUpdate`,`PowerID`,`SystemAddress`) VALUES (@colID,@colName,@colX,@colY,@colZ,@colState,@colNote,@colClass,@colFaction,@colFactionState,@colGov,@colSec,@colEco,@colAll,@colPop,@colLastUpdate,@colPID,@ColAddress)"

        ' Each star gets its own command inside the one transaction, and the label shows the id
        ' being written.
        For n = 0 To NewStars.Count - 1
            VELRELIN_Launcher_UI.ENT_Stars.Text = Format(NewStars(n).ID, "###,###,###,##0")
            Application.DoEvents()
            SQLcommand = New SQLiteCommand(CMD, SQLConnect)
            SQLcommand.Parameters.AddWithValue("@colID", NewStars(n).ID)
            SQLcommand.Parameters.AddWithValue("@colName", NewStars(n).Name)
            SQLcommand.Parameters.AddWithValue("@colX", NewStars(n).X_coordinate)
            SQLcommand.Parameters.AddWithValue("@colY", NewStars(n).Y_coordinate)
            SQLcommand.Parameters.AddWithValue("@colZ", NewStars(n).Z_coordinate)
            SQLcommand.Parameters.AddWithValue("@colState", NewStars(n).SOK_State)
            SQLcommand.Parameters.AddWithValue("@colNote", NewStars(n).Note)
            SQLcommand.Parameters.AddWithValue("@colClass", NewStars(n).StarClass)
            SQLcommand.Parameters.AddWithValue("@colFaction", NewStars(n).Faction)
            SQLcommand.Parameters.AddWithValue("@colFactionState", NewStars(n).FactionState)
            SQLcommand.Parameters.AddWithValue("@colGov", NewStars(n).Government)
            SQLcommand.Parameters.AddWithValue("@colSec", NewStars(n).Security)
            SQLcommand.Parameters.AddWithValue("@colEco", NewStars(n).Economy)
            SQLcommand.Parameters.AddWithValue("@colAll", NewStars(n).Allegiance)
            SQLcommand.Parameters.AddWithValue("@colPop", NewStars(n).Population.ToString)
            SQLcommand.Parameters.AddWithValue("@colLastUpdate", NewStars(n).LastUpdate)
            SQLcommand.Parameters.AddWithValue("@colPID", NewStars(n).PowerID)
            SQLcommand.Parameters.AddWithValue("@ColAddress", NewStars(n).AddressID)
            SQLcommand.ExecuteNonQuery()
        Next
        SQLcommand = New SQLiteCommand("end", SQLConnect) : SQLcommand.ExecuteNonQuery() : SQLcommand.Dispose()
        SQLConnect.Close() : SQLConnect.Dispose()

        ' DB_StarSystems_IMPORT is called only after both transactions are committed.
        DB_StarSystems_IMPORT()
    End Function

#End Region

End Module
