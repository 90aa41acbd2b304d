Imports System.Data.SQLite

Partial Module MD_Query

    'Partial : Stars tables queries ----------------------------------------------------------------------------------------

    'Stars database integrity checks
    Public Function Repair_Stars_IllegalEntries() As Integer
        Dim Total As Integer
        Dim StarName As New List(Of String)
        Dim StarNamePrepared As New List(Of String)
        Dim StarEDSMID As New List(Of Integer)
        Dim StarSpanShipID As New List(Of Integer)
        Dim StarID As New List(Of Integer)
        Dim X As New List(Of Double)
        Dim Y As New List(Of Double)
        Dim Z As New List(Of Double)

        ' Each connection string points SQLite at a database file in the DB folder under AppPath,
        ' and every step below opens its own short-lived connection from one of these strings.
        Dim ConStars As String = "Data Source=" + AppPath + "\DB\VELRELIN_Stars.db;"
        Dim ConCarto As String = "Data Source=" + AppPath + "\DB\VELRELIN_Cartography.db;"
        Dim ConMarket As String = "Data Source=" + AppPath + "\DB\VELRELIN_RMarkets.db;"
        Dim ConStore As String = "Data Source=" + AppPath + "\DB\VELRELIN_Locations.db;"
        Dim ConBookmarks As String = "Data Source=" + AppPath + "\DB\VELRELIN_Bookmarks.db;"
        Dim ConMinorFaction As String = "Data Source=" + AppPath + "\DB\VELRELIN_Factions.db;"
        ' Logbook, explorations, history and missions live in the player's folder; the other
        ' databases are shared under AppPath.
        Dim ConLogbook As String = "Data Source=" + Player.Folder + "\DB\VELRELIN_Logbook.db;"
        Dim ConExplorations As String = "Data Source=" + Player.Folder + "\DB\VELRELIN_Explorations.db;"
        Dim ConHistory As String = "Data Source=" + Player.Folder + "\DB\VELRELIN_History.db;"
        Dim ConMissions As String = "Data Source=" + Player.Folder + "\DB\VELRELIN_Missions.db;"
        ' sql is reused for every statement in the function, so each step assigns it again right
        ' before building its command.
        Dim sql As String

        'Stars database empty spaces check
        sql = "UPDATE public_Stars SET StarName = '#EMPTY', X = 0, Y = 0, Z = 0 WHERE StarName IS NULL OR X IS NULL OR Y IS NULL OR Z IS NULL"
        ' This step has to run first: it replaces nulls, so the reads below can assign StarName,
        ' X, Y and Z straight into String and Double variables. A row with any one of the four
        ' missing gets all four overwritten, not just the null one.
        Using db As SQLiteConnection = New SQLiteConnection(ConStars)
            db.Open()
            ' The statement runs through the shared SQLcommand field and not a local command, and
            ' it is disposed straight after the update.
            SQLcommand = New SQLiteCommand(sql, db)
            SQLcommand.ExecuteNonQuery()
            SQLcommand.Dispose()
        End Using

        'Stars database duplicate entries check
        sql = "SELECT StarName,X,Y,Z, COUNT(*) c FROM public_Stars WHERE StarName NOT LIKE '#EMPTY' GROUP BY StarName,X,Y,Z HAVING c > 1"
        ' Grouping on name plus all three coordinates means two rows count as duplicates only when
        ' all four values are equal. NOT LIKE '#EMPTY' has no wildcard, so it leaves out the
        ' blanked rows, including those the previous UPDATE just made.
        Using db As SQLiteConnection = New SQLiteConnection(ConStars)
            db.Open()
            Using cmd As SQLiteCommand = New SQLiteCommand(sql, db)

                Using reader As SQLiteDataReader = cmd.ExecuteReader()
                    ' With no duplicate groups the lists stay empty, the merge loop below runs
                    ' zero times and the function goes straight to the faction cleanup.
                    If reader.HasRows = True Then
                        While reader.Read
                            ' DoEvents lets the window repaint during the long scan; the label
                            ' shows how many duplicate groups were found so far.
                            VELRELIN_Launcher_UI.ENT_Stars.Text = Format(Total, "###,###,###,##0")
                            ' Total is shown before it is incremented, so the label lags one group
                            ' behind the number read so far.
                            Application.DoEvents()
                            ' The conversions cannot meet DBNull here, because the first UPDATE
                            ' already replaced every null name and coordinate.
                            Dim readerStarName As String = reader("StarName")
                            Dim readerX As Double = reader("X")
                            Dim readerY As Double = reader("Y")
                            Dim readerZ As Double = reader("Z")
                            Dim StarNameCorrection As String = readerStarName
                            ' StarName, X, Y, Z and StarNamePrepared all get one entry per group
                            ' in the same order, so index i in the loop below refers to the same
                            ' group in each of them.
                            StarName.Add(readerStarName)
                            X.Add(readerX)
                            Y.Add(readerY)
                            Z.Add(readerZ)
                            ' Single quotes are doubled so the name can sit inside a SQL string
                            ' literal: Alpha's Rest becomes Alpha''s Rest. StarNamePrepared keeps
                            ' this escaped form and StarName keeps the raw one, both at the same
                            ' index.
                            If StarNameCorrection.Contains("'") = True Then _
                                StarNameCorrection = Replace(StarNameCorrection, "'", "''")
                            StarNamePrepared.Add(StarNameCorrection)
                            ' Total counts duplicate groups, not the surplus rows inside them; a
                            ' name appearing three times at one position adds 1.
                            Total = Total + 1
                        End While
                    End If
                End Using
            End Using
        End Using

        Dim sXpos As String
        Dim sYpos As String
        Dim sZpos As String
        Dim sStarName As String
        ' Each pass handles one duplicate group: it reads the IDs of its rows, drops IDs listed in
        ' public_Duplicates, counts references to each remaining ID, chooses one ID to keep and
        ' folds the others into it.
        For i = 0 To StarName.Count - 1
            ' Double.ToString follows the current culture, so where the decimal separator is a
            ' comma a coordinate prints as "12,5". Swapping in a dot gives "12.5", which SQLite
            ' reads as one number in the WHERE clause.
            sXpos = Replace(X(i).ToString, ",", ".")
            sYpos = Replace(Y(i).ToString, ",", ".")
            sZpos = Replace(Z(i).ToString, ",", ".")
            ' sStarName ends up the same text as StarNamePrepared(i); it is escaped again here for
            ' the lookup queries.
            If StarName(i).Contains("'") = True Then _
                sStarName = Replace(StarName(i), "'", "''") _
            Else sStarName = StarName(i)
            ' The coordinates are compared as bare numbers built from the strings above, while the
            ' name sits inside quotes, so a name such as Alpha's Rest only works in its escaped
            ' form.
            sql = "SELECT ID,StarName,X,Y,Z FROM public_Stars WHERE StarName='" & sStarName & "' AND X=" & sXpos & " AND Y=" & sYpos & " AND Z=" & sZpos
            ' These lists run parallel to RefStarID: entry n holds the counts for the n-th row of
            ' this duplicate group.
            Dim RefStarID As New List(Of Integer)
            Dim MarketStarID As New List(Of Integer)
            Dim CartoStarID As New List(Of Integer)
            Dim CartoBodyID As New List(Of Integer)
            Dim MinorFactionID As New List(Of Integer)
            Dim StoreID As New List(Of Integer)
            Dim ExplorationLogID As New List(Of Integer)
            Dim ExplorationHistoryID As New List(Of Integer)
            Dim MissionID As New List(Of Integer)
            Dim MissionHistoryID As New List(Of Integer)
            Dim References As New List(Of Integer)
            ' A fresh list for each group keeps IDs matched for an earlier group out of the
            ' fallback choice further down.
            StarSpanShipID = New List(Of Integer)
            Using db As SQLiteConnection = New SQLiteConnection(ConStars)
                db.Open()
                Using cmd As SQLiteCommand = New SQLiteCommand(sql, db)
                    Using reader As SQLiteDataReader = cmd.ExecuteReader()
                        If reader.HasRows = True Then
                            While reader.Read
                                ' Progress here is the index of the group being merged, not a row
                                ' count.
                                VELRELIN_Launcher_UI.ENT_Stars.Text = Format(i, "###,###,###,##0")
                                Application.DoEvents()
                                ' One slot in each count list is added for every matching row, so
                                ' all the lists start with the same length as RefStarID, every
                                ' count at zero.
                                Dim readerID As Integer = reader("ID")
                                RefStarID.Add(readerID)
                                MarketStarID.Add(0)
                                CartoStarID.Add(0)
                                CartoBodyID.Add(0)
                                MinorFactionID.Add(0)
                                StoreID.Add(0)
                                ExplorationLogID.Add(0)
                                ExplorationHistoryID.Add(0)
                                MissionID.Add(0)
                                MissionHistoryID.Add(0)
                                References.Add(0)
                            End While
                        End If
                    End Using
                End Using
            End Using

            Using db As SQLiteConnection = New SQLiteConnection(ConStars)
                db.Open()
                ' IDs listed in public_Duplicates under this name are taken out of the candidate
                ' list, so they are not counted, not chosen by reference count and not blanked
                ' below. StarSpanShipID holds only the matches of the latest non-null row read
                ' here.
                sql = "SELECT StarID FROM public_Duplicates WHERE StarName='" & sStarName & "'"
                Using cmd As SQLiteCommand = New SQLiteCommand(sql, db)
                    Using reader As SQLiteDataReader = cmd.ExecuteReader()
                        If reader.HasRows = True Then
                            While reader.Read
                                If IsDBNull(reader("StarID")) = False Then
                                    Dim readerID As Integer = reader("StarID")
                                    ' The list is replaced, not cleared, each time a non-null
                                    ' StarID row is read.
                                    StarSpanShipID = New List(Of Integer)
                                    For ref = 0 To RefStarID.Count - 1
                                        If readerID = RefStarID(ref) Then StarSpanShipID.Add(readerID)
                                    Next
                                    For ref = 0 To StarSpanShipID.Count - 1
                                        RefStarID.Remove(StarSpanShipID(ref))
                                    Next
                                End If
                            End While
                        End If
                    End Using
                End Using
            End Using

            ' For each remaining copy, count the rows in the related databases that point at its
            ' ID. Some tables also require the star name to match, others match on ID alone.
            For ref = 0 To RefStarID.Count - 1
                ' Each candidate opens a new connection for each related database, so a group with
                ' n candidates costs seven connections per candidate before any update runs.
                Using db As SQLiteConnection = New SQLiteConnection(ConMarket)
                    db.Open()
                    ' Markets, cartography bodies, store, factions, missions and explorations
                    ' count a row only when both the ID and the star name match; the name passed
                    ' is the escaped StarNamePrepared(i).
                    sql = "SELECT COUNT(*) FROM public_Markets WHERE StarID=" & RefStarID.Item(ref) & " AND StarName='" & StarNamePrepared(i) & "'"
                    Using cmd As SQLiteCommand = New SQLiteCommand(sql, db)
                        Dim count = cmd.ExecuteScalar()
                        MarketStarID(ref) += Convert.ToInt32(count)
                    End Using
                End Using
                Application.DoEvents()

                Using db As SQLiteConnection = New SQLiteConnection(ConCarto)
                    db.Open()
                    ' CartoStars is counted on StarID alone, so every row with this ID counts,
                    ' whatever name it carries.
                    sql = "SELECT COUNT(*) FROM public_CartoStars WHERE StarID=" & RefStarID.Item(ref)
                    Using cmd As SQLiteCommand = New SQLiteCommand(sql, db)
                        Dim count = cmd.ExecuteScalar()
                        CartoStarID(ref) += Convert.ToInt32(count)
                    End Using
                    sql = "SELECT COUNT(*) FROM public_CartoBodies WHERE StarID=" & RefStarID.Item(ref) & " AND StarName='" & StarNamePrepared(i) & "'"
                    Using cmd As SQLiteCommand = New SQLiteCommand(sql, db)
                        Dim count = cmd.ExecuteScalar()
                        CartoStarID(ref) += Convert.ToInt32(count)
                    End Using
                End Using
                Application.DoEvents()

                Using db As SQLiteConnection = New SQLiteConnection(ConStore)
                    db.Open()
                    sql = "SELECT COUNT(*) FROM public_Store WHERE StarID=" & RefStarID.Item(ref) & " AND StarName='" & StarNamePrepared(i) & "'"
                    Using cmd As SQLiteCommand = New SQLiteCommand(sql, db)
                        Dim count = cmd.ExecuteScalar()
                        CartoBodyID(ref) += Convert.ToInt32(count)
                    End Using
                End Using
                Application.DoEvents()

                Using db As SQLiteConnection = New SQLiteConnection(ConMinorFaction)
                    db.Open()
                    sql = "SELECT COUNT(*) FROM public_Factions WHERE StarID=" & RefStarID.Item(ref) & " AND StarName='" & StarNamePrepared(i) & "'"
                    Using cmd As SQLiteCommand = New SQLiteCommand(sql, db)
                        Dim count = cmd.ExecuteScalar()
                        CartoStarID(ref) += Convert.ToInt32(count)
                    End Using
                    sql = "SELECT COUNT(*) FROM public_FactionsHistory WHERE StarID=" & RefStarID.Item(ref) & " AND StarName='" & StarNamePrepared(i) & "'"
                    Using cmd As SQLiteCommand = New SQLiteCommand(sql, db)
                        Dim count = cmd.ExecuteScalar()
                        CartoStarID(ref) += Convert.ToInt32(count)
                    End Using
                End Using
                Application.DoEvents()

                Using db As SQLiteConnection = New SQLiteConnection(ConExplorations)
                    db.Open()
                    ' The explorations table keeps the name in SystemName, so that column is
                    ' compared instead of StarName.
                    sql = "SELECT COUNT(*) FROM public_Explorations WHERE StarID=" & RefStarID.Item(ref) & " AND SystemName='" & StarNamePrepared(i) & "'"
                    Using cmd As SQLiteCommand = New SQLiteCommand(sql, db)
                        Dim count = cmd.ExecuteScalar()
                        ExplorationHistoryID(ref) += Convert.ToInt32(count)
                    End Using
                End Using
                Application.DoEvents()

                Using db As SQLiteConnection = New SQLiteConnection(ConHistory)
                    db.Open()
                    ' Both bounty tables are matched on StarID only, with no name condition.
                    sql = "SELECT COUNT(*) FROM public_Bounty WHERE StarID=" & RefStarID.Item(ref)
                    Using cmd As SQLiteCommand = New SQLiteCommand(sql, db)
                        Dim count = cmd.ExecuteScalar()
                        MissionID(ref) += Convert.ToInt32(count)
                    End Using
                    sql = "SELECT COUNT(*) FROM public_History_Bounty WHERE StarID=" & RefStarID.Item(ref)
                    Using cmd As SQLiteCommand = New SQLiteCommand(sql, db)
                        Dim count = cmd.ExecuteScalar()
                        MissionID(ref) += Convert.ToInt32(count)
                    End Using
                End Using
                Application.DoEvents()

                Using db As SQLiteConnection = New SQLiteConnection(ConMissions)
                    db.Open()
                    sql = "SELECT COUNT(*) FROM public_Missions WHERE StarID=" & RefStarID.Item(ref) & " AND StarName='" & StarNamePrepared(i) & "'"
                    Using cmd As SQLiteCommand = New SQLiteCommand(sql, db)
                        Dim count = cmd.ExecuteScalar()
                        MissionHistoryID(ref) += Convert.ToInt32(count)
                    End Using
                    sql = "SELECT COUNT(*) FROM public_MissionHistory WHERE StarID=" & RefStarID.Item(ref) & " AND StarName='" & StarNamePrepared(i) & "'"
                    Using cmd As SQLiteCommand = New SQLiteCommand(sql, db)
                        Dim count = cmd.ExecuteScalar()
                        MissionHistoryID(ref) += Convert.ToInt32(count)
                    End Using
                End Using

                ' Example: 3 market rows, 2 cartography rows and 1 mission row give 6. Which list
                ' a table's count lands in doesn't matter, since only this sum is used; lists
                ' never written stay zero.
                References(ref) = MarketStarID(ref) + CartoStarID(ref) + CartoBodyID(ref) + MinorFactionID(ref) + StoreID(ref) + ExplorationLogID(ref) + ExplorationHistoryID(ref) + MissionID(ref) + MissionHistoryID(ref)
            Next

            ' If no candidate is left and nothing was listed in public_Duplicates, SelRef stays 0;
            ' then RefStarID is empty, the merge loop below does nothing and the group is left
            ' unchanged.
            Dim RefIndex As Integer = 0
            Dim SelRef As Integer = 0
            If RefStarID.Count > 1 Then
                Dim GetRef As Integer = 0
                ' The strict > keeps the first of equal counts, and when every count is zero
                ' RefIndex stays 0, so the first candidate wins. The count lists keep their
                ' original length after the removals above; their trailing entries stay zero and
                ' are never picked.
                For j = 0 To References.Count - 1
                    If References(j) > GetRef Then
                        GetRef = References(j)
                        RefIndex = j
                    End If
                    Application.DoEvents()
                Next
                ' Example: References {0, 5, 5} keeps the first 5, so RefIndex is 1 and SelRef is
                ' RefStarID(1), the second candidate.
                SelRef = RefStarID(RefIndex)
            Else
                ' With one candidate left plus a listed duplicate, the listed ID is appended and
                ' becomes SelRef. Example: RefStarID {17} and StarSpanShipID {42} become {17, 42};
                ' SelRef is 42, so 17 is merged into 42 and blanked. With no candidate left,
                ' RefStarID becomes {42}, and only that ID is there to choose, so nothing is
                ' blanked.
                If StarSpanShipID.Count > 0 Then RefStarID.Add(StarSpanShipID(0))
                If RefStarID.Count > 0 Then SelRef = RefStarID(RefStarID.Count - 1)
            End If

            ' Every copy other than the chosen one has its references moved to SelRef and is then
            ' blanked, so only SelRef keeps this name and position.
            For ref = 0 To RefStarID.Count - 1
                ' Skipping SelRef matters because the updates below would otherwise point its own
                ' rows at itself and then blank the entry being kept.
                If RefStarID(ref) <> SelRef Then
                    Using Con As SQLiteConnection = New SQLiteConnection(ConMarket)
                        Con.Open()
                        ' SQLite takes the single-quoted 'StarID' after SET as the column name.
                        ' The WHERE conditions are the same ones used when counting, so the rows
                        ' moved here are the rows that were counted.
                        sql = "UPDATE public_Markets SET 'StarID'=@colID WHERE StarID=" & RefStarID(ref) & " AND StarName='" & StarNamePrepared(i) & "'"
                        SQLcommand = New SQLiteCommand(sql, Con)
                        ' Only the new ID is bound as a parameter; the old ID and the escaped name
                        ' are built into the statement text.
                        SQLcommand.Parameters.AddWithValue("@colID", SelRef)
                        SQLcommand.ExecuteNonQuery()
                    End Using
                    Application.DoEvents()

                    ' Cartography stars and the bounty tables move every row with the old ID. The
                    ' other tables move only rows that also carry this star name; rows with the
                    ' old ID under another name keep pointing at it.
                    Using Con As SQLiteConnection = New SQLiteConnection(ConCarto)
                        Con.Open()
                        sql = "UPDATE public_CartoStars SET 'StarID'=@colID WHERE StarID=" & RefStarID(ref)
                        SQLcommand = New SQLiteCommand(sql, Con)
                        SQLcommand.Parameters.AddWithValue("@colID", SelRef)
                        SQLcommand.ExecuteNonQuery()
                        sql = "UPDATE public_CartoBodies SET 'StarID'=@colID WHERE StarID=" & RefStarID(ref) & " AND StarName='" & StarNamePrepared(i) & "'"
                        SQLcommand = New SQLiteCommand(sql, Con)
                        SQLcommand.Parameters.AddWithValue("@colID", SelRef)
                        SQLcommand.ExecuteNonQuery()
                    End Using
                    Application.DoEvents()

                    ' Store rows follow the same ID-and-name rule as markets.
                    Using Con As SQLiteConnection = New SQLiteConnection(ConStore)
                        Con.Open()
                        sql = "UPDATE public_Store SET 'StarID'=@colID WHERE StarID=" & RefStarID(ref) & " AND StarName='" & StarNamePrepared(i) & "'"
                        SQLcommand = New SQLiteCommand(sql, Con)
                        SQLcommand.Parameters.AddWithValue("@colID", SelRef)
                        SQLcommand.ExecuteNonQuery()
                    End Using
                    Application.DoEvents()

                    Using Con As SQLiteConnection = New SQLiteConnection(ConMinorFaction)
                        Con.Open()
                        sql = "UPDATE public_Factions SET 'StarID'=@colID WHERE StarID=" & RefStarID(ref) & " AND StarName='" & StarNamePrepared(i) & "'"
                        SQLcommand = New SQLiteCommand(sql, Con)
                        SQLcommand.Parameters.AddWithValue("@colID", SelRef)
                        SQLcommand.ExecuteNonQuery()
                        sql = "UPDATE public_FactionsHistory SET 'StarID'=@colID WHERE StarID=" & RefStarID(ref) & " AND StarName='" & StarNamePrepared(i) & "'"
                        SQLcommand = New SQLiteCommand(sql, Con)
                        SQLcommand.Parameters.AddWithValue("@colID", SelRef)
                        SQLcommand.ExecuteNonQuery()
                    End Using
                    Application.DoEvents()

                    Using Con As SQLiteConnection = New SQLiteConnection(ConExplorations)
                        Con.Open()
                        ' As in the count, the explorations update matches the name through
                        ' SystemName.
                        sql = "UPDATE public_Explorations SET 'StarID'=@colID WHERE StarID=" & RefStarID(ref) & " AND SystemName='" & StarNamePrepared(i) & "'"
                        SQLcommand = New SQLiteCommand(sql, Con)
                        SQLcommand.Parameters.AddWithValue("@colID", SelRef)
                        SQLcommand.ExecuteNonQuery()
                    End Using
                    Application.DoEvents()

                    Using Con As SQLiteConnection = New SQLiteConnection(ConHistory)
                        Con.Open()
                        sql = "UPDATE public_Bounty SET 'StarID'=@colID WHERE StarID=" & RefStarID(ref)
                        SQLcommand = New SQLiteCommand(sql, Con)
                        SQLcommand.Parameters.AddWithValue("@colID", SelRef)
                        SQLcommand.ExecuteNonQuery()
                        sql = "UPDATE public_History_Bounty SET 'StarID'=@colID WHERE StarID=" & RefStarID(ref)
                        SQLcommand = New SQLiteCommand(sql, Con)
                        SQLcommand.Parameters.AddWithValue("@colID", SelRef)
                        SQLcommand.ExecuteNonQuery()
                    End Using
                    Application.DoEvents()

                    ' References are moved in every database before the copy is blanked, so at no
                    ' point does a related row point only at a blanked entry once this group's
                    ' pass ends.
                    Using Con As SQLiteConnection = New SQLiteConnection(ConMissions)
                        Con.Open()
                        sql = "UPDATE public_Missions SET 'StarID'=@colID WHERE StarID=" & RefStarID(ref) & " AND StarName='" & StarNamePrepared(i) & "'"
                        SQLcommand = New SQLiteCommand(sql, Con)
                        SQLcommand.Parameters.AddWithValue("@colID", SelRef)
                        SQLcommand.ExecuteNonQuery()
                        sql = "UPDATE public_MissionHistory SET 'StarID'=@colID WHERE StarID=" & RefStarID(ref) & " AND StarName='" & StarNamePrepared(i) & "'"
                        SQLcommand = New SQLiteCommand(sql, Con)
                        SQLcommand.Parameters.AddWithValue("@colID", SelRef)
                        SQLcommand.ExecuteNonQuery()
                    End Using
                    ' The copy keeps its ID but gets the '#EMPTY' marker and zeroed fields, which
                    ' keeps it out of later duplicate scans.
                    StarData(1) = RefStarID(ref)
                    StarData(2) = "#EMPTY"
                    StarData(3) = 0
                    StarData(4) = 0
                    StarData(5) = 0
                    StarData(6) = 0
                    ' Slots 1 through 19 are all assigned here, so none of them keep values from
                    ' the previous copy or group when the entry is written.
                    StarData(7) = ""
                    StarData(8) = 0
                    StarData(9) = ""
                    StarData(10) = ""
                    StarData(11) = ""
                    StarData(12) = ""
                    StarData(13) = ""
                    StarData(14) = ""
                    StarData(15) = ""
                    StarData(16) = 0
                    StarData(17) = 0
                    StarData(18) = 0
                    StarData(19) = 0
                    ' This runs once for each copy other than SelRef, so a group of three rows
                    ' with one kept makes two calls.
                    DB_StarSystems_ModEntry()
                End If
            Next
        Next

        'Stars database duplicate entries of Factions
        sql = "SELECT ID, FactionState FROM public_Stars WHERE FactionState LIKE '%" & Chr(34) & "%'"

        Dim StarID_Val As New List(Of Integer)
        Dim FactionState_Val As New List(Of String)
        ' IDs and cleaned values are collected first and written after the reader has closed, so
        ' no update runs while this query is still reading public_Stars.
        Using db As SQLiteConnection = New SQLiteConnection(ConStars)
            db.Open()
            Using cmd As SQLiteCommand = New SQLiteCommand(sql, db)

                Using reader As SQLiteDataReader = cmd.ExecuteReader()
                    If reader.HasRows = True Then
                        While reader.Read
                            Application.DoEvents()
                            Dim readerID As Integer = reader("ID")
                            StarID_Val.Add(readerID)
                            ' FactionState cannot be DBNull here, since a NULL never satisfies the
                            ' LIKE above.
                            Dim readerFactionState As String = reader("FactionState")
                            ' Both double quotes and closing braces are dropped, e.g. "Boom"}
                            ' becomes Boom.
                            Dim FactionState_ As String = Replace(Replace(readerFactionState, Chr(34), ""), "}", "")
                            ' StarID_Val and FactionState_Val grow together, so entry idx of one
                            ' belongs to entry idx of the other.
                            FactionState_Val.Add(FactionState_)
                        End While
                    End If
                End Using
            End Using
        End Using

        If StarID_Val.Count > 0 Then
            For idx = 0 To StarID_Val.Count - 1
                ' In this phase the label shows the star ID being rewritten, not a running count.
                VELRELIN_Launcher_UI.ENT_Stars.Text = Format(StarID_Val(idx), "###,###,###,##0")
                Application.DoEvents()
                ' The whole entry is loaded into StarData first, so writing it back changes only
                ' field 10.
                AddData_StarData(StarID_Val(idx))
                ' Slot 10 is the only field changed here, and it gets the cleaned FactionState.
                StarData(10) = FactionState_Val(idx)
                DB_StarSystems_ModEntry()
                Application.DoEvents()
            Next
        End If
        ' The function's result is whatever Verify_Stars_IllegalEntries returns after all the
        ' repairs above; neither Total nor the number of merged copies is returned.
        Return Verify_Stars_IllegalEntries()

    End Function

End Module
