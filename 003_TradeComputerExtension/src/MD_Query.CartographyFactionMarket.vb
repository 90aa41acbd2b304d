' Reads and tidies several SQLite databases. The cartography, faction, star and
' unregistered-market files are opened under AppPath, and the exploration file under
' Player.Folder. Each query opens its own short-lived connection, except the two duplicate-removal
' routines, which use the shared SQLConnect and SQLcommand fields. Check_Cartography_Duplicates
' detects repeated star or body names, and FD_CartoStars and FD_CartoBodies remove them. Other
' routines fill module-level arrays (Ar_ToReg, ArData_Buy, ArData_Sell, ArData_Stock) or return
' lists of StarIDs built from the Filter_* settings.
Imports System.Data.SQLite

Partial Module MD_Query
    ''' <summary>
    ''' Check whether there may be duplicates in the cartography data.
    ''' </summary>
    Public Function Check_Cartography_Duplicates() As Boolean
        Dim SQLStr As String
        Dim SQLitedb As String
        Dim hasDup As Boolean = False
        ' Both duplicate checks use this one cartography connection string, but each opens its own
        ' connection.
        SQLitedb = "Data Source=" & AppPath & "\DB\VELRELIN_Cartography.db;"
        ' GROUP BY with HAVING c > 1 yields one row per repeated name, so any row at all means a
        ' duplicate. For example, two stars named "X" give the row ("X", 2).
        SQLStr = "SELECT StarName, COUNT(*) c FROM public_CartoStars GROUP BY StarName HAVING c > 1"
        Using Sqlc As New SQLiteConnection(SQLitedb)
            Sqlc.Open()
            Using sqlq As New SQLiteCommand(SQLStr, Sqlc)
                Using sqlReader As SQLiteDataReader = sqlq.ExecuteReader()
                    If sqlReader.HasRows Then
                        hasDup = True
                    End If
                End Using
            End Using
        End Using
        ' Stops early, so the bodies table is only checked when the stars table has no repeated
        ' names.
        If hasDup Then Return hasDup

        SQLStr = "SELECT BodyName, COUNT(*) c FROM public_CartoBodies GROUP BY BodyName HAVING c > 1"
        Using Sqlc As New SQLiteConnection(SQLitedb)
            Sqlc.Open()
            Using sqlq As New SQLiteCommand(SQLStr, Sqlc)
                Using sqlReader As SQLiteDataReader = sqlq.ExecuteReader()
                    If sqlReader.HasRows Then
                        hasDup = True
                    End If
                End Using
            End Using
        End Using
        Return hasDup
    End Function
    ''' <summary>
    ''' Uses the shared SQLConnect and SQLcommand fields, so it must not run while other code is
    ''' using those fields.
    ''' </summary>
    Public Sub FD_CartoStars()
        SQLConnect = New SQLiteConnection With {
            .ConnectionString = "Data Source=" & AppPath & "\DB\VELRELIN_Cartography.db;"
        }
        SQLConnect.Open()
        ' The "begin" and "end" commands wrap the delete in a single transaction.
        SQLcommand = New SQLiteCommand("begin", SQLConnect)
        SQLcommand.ExecuteNonQuery()

        ' Keeps only the row with the smallest rowid for each StarName. For example, rowids 3, 7
        ' and 9 with the same name leave 3 and delete 7 and 9.
        Dim SQLStr = "DELETE FROM public_CartoStars WHERE rowid NOT IN ( " &
                    "Select MIN(rowid) FROM(public_CartoStars) " &
                    "GROUP BY StarName)"

        SQLcommand = New SQLiteCommand(SQLStr, SQLConnect)
        SQLcommand.ExecuteNonQuery()
        SQLcommand = New SQLiteCommand("end", SQLConnect)
        SQLcommand.ExecuteNonQuery()
        SQLcommand.Dispose()
        SQLConnect.Close()
        SQLConnect.Dispose()
    End Sub
    ''' <summary>
    ''' Works the same way as FD_CartoStars, but on public_CartoBodies, and treats rows as
    ''' duplicates by BodyName.
    ''' </summary>
    Public Sub FD_CartoBodies()
        SQLConnect = New SQLiteConnection With {
            .ConnectionString = "Data Source=" & AppPath & "\DB\VELRELIN_Cartography.db;"
        }
        SQLConnect.Open()
        SQLcommand = New SQLiteCommand("begin", SQLConnect)
        SQLcommand.ExecuteNonQuery()

        Dim SQLStr = "DELETE FROM public_CartoBodies WHERE rowid NOT IN ( " &
                    "Select MIN(rowid) FROM(public_CartoBodies) " &
                    "GROUP BY BodyName)"

        SQLcommand = New SQLiteCommand(SQLStr, SQLConnect)
        SQLcommand.ExecuteNonQuery()
        SQLcommand = New SQLiteCommand("end", SQLConnect)
        SQLcommand.ExecuteNonQuery()
        SQLcommand.Dispose()
        SQLConnect.Close()
        SQLConnect.Dispose()
    End Sub
    ''' <summary>
    ''' Returns the Allegiance of the named faction, or "" when no row matches or any exception is
    ''' raised.
    ''' </summary>
    Public Function FindFactionAllegiance(ByVal FStr As String) As String
        Dim SQLitedb As String
        Dim FAll As String = ""
        Try
            SQLitedb = "Data Source=" & AppPath & "\DB\VELRELIN_Factions.db;"
            Dim query As String = ""
            ' Apostrophes are doubled so the name can sit inside the single-quoted SQL literal.
            ' For example, Sol's Guard becomes Sol''s Guard.
            If FStr.Contains("'"c) Then FStr = Replace(FStr, "'", "''")
            query = "SELECT Allegiance FROM public_Factions WHERE FactionName='" & FStr & "'"
            Using Sqlc As New SQLiteConnection(SQLitedb)
                Sqlc.Open()
                Using sqlq As New SQLiteCommand(query, Sqlc)
                    Using sqlReader As SQLiteDataReader = sqlq.ExecuteReader()
                        If sqlReader.HasRows Then
                            ' Only the first matching row is read, even if the faction name
                            ' appears more than once.
                            sqlReader.Read()
                            FAll = sqlReader.GetValue(0)
                        End If
                    End Using
                End Using
            End Using
        Catch ex As Exception
        End Try
        Return FAll
    End Function
    ''' <summary>
    ''' First collects StarIDs for the faction from the factions database. If there are none, it
    ''' falls back to stars whose Allegiance or Faction column equals the text. It then picks the
    ''' candidate closest to Current.StarID.
    ''' </summary>
    Public Function FindFactionSystemID(ByVal FStr As String) As Integer
        Dim SQLitedb As String
        Dim lStIDs As List(Of Integer) = New List(Of Integer)
        Dim FStarID As Integer = 0
        ' The escaped text is reused in all three queries below.
        If FStr.Contains("'"c) Then FStr = Replace(FStr, "'", "''")
        SQLitedb = "Data Source=" & AppPath & "\DB\VELRELIN_Factions.db;"
        Using Sqlc As New SQLiteConnection(SQLitedb)
            Sqlc.Open()
            Dim query = "SELECT StarID FROM public_Factions WHERE FactionName='" & FStr & "'"
            Using sqlq As New SQLiteCommand(query, Sqlc)
                Using sqlReader As SQLiteDataReader = sqlq.ExecuteReader()
                    If sqlReader.HasRows Then
                        While sqlReader.Read
                            lStIDs.Add(sqlReader.GetValue(0))
                        End While
                    End If
                End Using
            End Using
        End Using
        ' The stars database is searched only when the factions table gave no IDs. IDs from both
        ' the Allegiance and Faction queries go into the same list.
        If lStIDs.Count = 0 Then
            SQLitedb = "Data Source=" & AppPath & "\DB\VELRELIN_Stars.db;"
            Using Sqlc As New SQLiteConnection(SQLitedb)
                Sqlc.Open()
                Dim query = "SELECT ID FROM public_Stars WHERE Allegiance='" & FStr & "'"
                Using sqlq As New SQLiteCommand(query, Sqlc)
                    Using sqlReader As SQLiteDataReader = sqlq.ExecuteReader()
                        If sqlReader.HasRows Then
                            While sqlReader.Read
                                lStIDs.Add(sqlReader.GetValue(0))
                            End While
                        End If
                    End Using
                End Using
                query = "SELECT ID FROM public_Stars WHERE Faction='" & FStr & "'"
                Using sqlq As New SQLiteCommand(query, Sqlc)
                    Using sqlReader As SQLiteDataReader = sqlq.ExecuteReader()
                        If sqlReader.HasRows Then
                            While sqlReader.Read
                                lStIDs.Add(sqlReader.GetValue(0))
                            End While
                        End If
                    End Using
                End Using
            End Using
        End If
        'we've found matching stars, figure out the closest one
        If lStIDs.Count = 1 Then
            ' A single candidate is taken directly, without calling GetStarDistance.
            FStarID = lStIDs(0)
        Else
            ' Starts from a large distance so the first star closer than it wins. With no
            ' candidates the loop does nothing and 0 is returned. For example, IDs 12 at 40.5 and
            ' 30 at 8.2 return 30. Because the test is strict, ties keep the earlier ID.
            Dim sd As Decimal = 9999999
            For i As Integer = 0 To lStIDs.Count - 1
                Dim td As Decimal = GetStarDistance(Current.StarID, lStIDs(i))
                If td < sd Then
                    FStarID = lStIDs(i)
                    sd = td
                End If
            Next
        End If
        Return FStarID
    End Function
    Public Sub L1_GetURegMarkets()
        ' UMarketsReady is False while Ar_ToReg is being rebuilt and becomes True only after all
        ' rows are copied.
        UMarketsReady = False
        Dim SQLitedb, Filter, SQLStr As String
        Dim aXCount As Long
        Dim goods As Long
        SQLitedb = "Data Source=" & AppPath & "\TDM\VELRELIN_UMarkets.tdm;"
        Filter = Current.StarName
        If Filter.Contains("'"c) Then Filter = Replace(Filter, "'", "''")
        Using Sqlc As New SQLiteConnection(SQLitedb)
            Sqlc.Open()
            ' The count is read first so that Ar_ToReg can be sized before the rows are read.
            SQLStr = "SELECT COUNT(*) FROM public_Markets_UR WHERE StarName ='" & Filter & "'"
            Using sqlq As New SQLiteCommand(SQLStr, Sqlc)
                AzToReg = Convert.ToInt32(sqlq.ExecuteScalar())
            End Using
        End Using
        SQLStr = "SELECT * FROM public_Markets_UR WHERE StarName ='" & Filter & "' ORDER BY MarketName ASC"
        ' The array is used from index 1, leaving row 0 and column 0 unused. Three markets give
        ' rows 1 to 3 with columns 1 to 16.
        ReDim Ar_ToReg(0 To AzToReg, 0 To 16)
        Using Sqlc As New SQLiteConnection(SQLitedb)
            Sqlc.Open()
            Using sqlq As New SQLiteCommand(SQLStr, Sqlc)
                Using rdr As SQLiteDataReader = sqlq.ExecuteReader()
                    ' Reads exactly AzToReg rows in MarketName order. Only reader columns 0 to 15
                    ' are copied, into array columns 1 to 16.
                    For aXCount = 0 To AzToReg - 1
                        rdr.Read()
                        For goods = 0 To 15
                            Ar_ToReg(aXCount + 1, goods + 1) = rdr.GetValue(goods)
                        Next
                    Next
                End Using
            End Using
        End Using
        UMarketsReady = True
    End Sub
    Public Sub GetCommodityPrices(ByVal ID As Integer)
        ' Column 40 holds entries separated by ";", each in the form "goods,buy,sell,stock". An
        ' empty string leaves the ArData arrays unchanged for this market.
        Dim [Cstr] As String = Ar_DBRegMarkets(ID, 40)
        Dim goodsIdx As Integer
        If Not [Cstr] = "" Then
            Dim CInf() As String = [Cstr].Split(CType(";", Char))
            For i As Integer = 0 To CInf.Count - 1
                Dim goodsInf() As String = CInf(i).Split(CType(",", Char))
                ' A first field larger than AzGoods is treated as an ID and looked up in GoodIdx,
                ' whose zero-based position plus 1 becomes the index. Smaller values are used
                ' directly as the index. For example, with AzGoods 300, "128" means index 128.
                If CType(goodsInf(0), Int64) > AzGoods Then
                    goodsIdx = GoodIdx.IndexOf(goodsInf(0)) + 1
                Else
                    goodsIdx = goodsInf(0)
                End If
                ' Column 1 of Ar_DBGoods maps the goods index to the first index of the ArData
                ' arrays. The second index is the market ID passed in.
                Dim Go As Integer = Ar_DBGoods(goodsIdx, 1)
                Dim B As Integer = goodsInf(1)
                Dim S As Integer = goodsInf(2)
                Dim St As Integer = goodsInf(3)
                ArData_Buy(Go, ID) = B
                ArData_Sell(Go, ID) = S
                ArData_Stock(Go, ID) = St
            Next
        End If
    End Sub
    ''' <summary>
    ''' Builds a list of StarIDs in two passes. The first pass filters public_CartoStars, and the
    ''' second adds stars whose bodies match the body filters. The same StarID can appear twice when
    ''' both passes match it.
    ''' </summary>
    Public Function GetStarSystemsfromCartography() As List(Of Integer)
        Dim TStars As New List(Of Integer)
        Dim SQLStr, SQLitedb, Filter As String
        Dim Include As Boolean
        SQLitedb = "Data Source=" & AppPath & "\DB\VELRELIN_Cartography.db;"

        SQLStr = ""
        If Filter_Name_Active Then
            Filter = Filter_Name_Value
            Filter = Replace(Filter, "'", "''")
            ' The name filter matches any substring through the % wildcards. The class filter
            ' below has no wildcards, so it must match the whole value.
            SQLStr = "SELECT DISTINCT StarID FROM public_CartoStars WHERE StarName LIKE '%" & Filter & "%'"
        End If
        If Filter_StarClass_Active Then
            Filter = Replace(Filter_StarClass_Value, "'", "''")
            If Not SQLStr = "" Then
                SQLStr += " AND Class LIKE '" & Filter & "'"
            Else
                ' Each active star filter is joined with AND onto whichever query was started
                ' first.
                SQLStr = "SELECT DISTINCT StarID FROM public_CartoStars WHERE Class LIKE '" & Filter & "'"
            End If
        End If
        If Filter_Reserve_Active Then
            Filter = Replace(Filter_Reserve_Value, "'", "''")
            If Not SQLStr = "" Then
                SQLStr += " AND RingData LIKE '%" & Filter & "%'"
            Else
                SQLStr = "SELECT DISTINCT StarID FROM public_CartoStars WHERE RingData LIKE '%" & Filter & "%'"
            End If
        End If
        If Filter_RingType_Active Then
            Filter = Replace(Filter_RingType_Value, "'", "''")
            If Not SQLStr = "" Then
                SQLStr += " AND RingData LIKE '%" & Filter & "%'"
            Else
                SQLStr = "SELECT DISTINCT StarID FROM public_CartoStars WHERE RingData LIKE '%" & Filter & "%'"
            End If
        End If

        ' With no star-table filters active, every star is read and then checked only by the
        ' in-memory tests below.
        If SQLStr = "" Then
            SQLStr = "SELECT DISTINCT StarID FROM public_CartoStars"
        End If
        Using Sqlc As New SQLiteConnection(SQLitedb)
            Sqlc.Open()
            Using sqlq As New SQLiteCommand(SQLStr, Sqlc)
                Using sqlReader As SQLiteDataReader = sqlq.ExecuteReader()
                    If sqlReader.HasRows Then
                        While sqlReader.Read
                            ' Include = True means the star is left out. Every active test can
                            ' only exclude a star, never add one back.
                            Include = False
                            Dim Id As Integer = sqlReader.GetValue(0)
                            If Filter_Status_Active Then
                                If Not Ar_DBStars(Id, 6) = Filter_Status_Value Then Include = True
                            End If
                            If Filter_PopulatedOnly_Active Then
                                ' Val turns a non-numeric or empty population value into 0, so
                                ' such stars are excluded when only populated systems are wanted.
                                If Val(Ar_DBStars(Id, 15)) = 0 Then Include = True
                            End If
                            If Filter_Scoopable_Active Then
                                If Ar_DBType(Ar_DBStars(Id, 8), 3) = 0 Then Include = True
                            End If
                            If Filter_JumpRange_Active Then
                                ' Drops stars beyond the jump range times the multiplier. For
                                ' example, a range of 20 with a value of 3 keeps stars within 60.
                                If Ar_StarDistance(Id) > CurrentShip.JumpRange * Filter_JumpRange_Value Then Include = True
                            End If
                            ' When any body-only filter is active, every star from the first pass
                            ' is excluded, so results come only from the bodies query below.
                            If Filter_PlanetClass_Active Or Filter_HasLandable_Active Or Filter_Composition_Active Then Include = True
                            If Not Include Then TStars.Add(Id)
                        End While
                    End If
                End Using
            End Using
        End Using

        ' This runs when any body-table filter is active. Its rows are added without the status,
        ' population, scoopable and jump-range tests.
        If Filter_Name_Active Or Filter_PlanetClass_Active Or Filter_Composition_Active Or Filter_Reserve_Active Or Filter_RingType_Active Or Filter_HasLandable_Active Then
            SQLStr = ""
            If Filter_Name_Active Then
                Filter = Replace(Filter_Name_Value, "'", "''")
                SQLStr = "SELECT DISTINCT StarID FROM public_CartoBodies WHERE BodyName LIKE '%" & Filter & "%'"
            End If
            If Filter_PlanetClass_Active Then
                Filter = Replace(Filter_PlanetClass_Value, "'", "''")
                If Not SQLStr = "" Then
                    SQLStr += " AND BodyClass LIKE '" & Filter & "'"
                Else
                    SQLStr = "SELECT DISTINCT StarID FROM public_CartoBodies WHERE BodyClass LIKE '" & Filter & "'"
                End If
            End If
            If Filter_Composition_Active Then
                Filter = Replace(Filter_Composition_Value, "'", "''")
                If Not SQLStr = "" Then
                    SQLStr += " AND Material LIKE '%" & Filter & "%'"
                Else
                    SQLStr = "SELECT DISTINCT StarID FROM public_CartoBodies WHERE Material LIKE '%" & Filter & "%'"
                End If
            End If
            If Filter_Reserve_Active Then
                Filter = Replace(Filter_Reserve_Value, "'", "''")
                If Not SQLStr = "" Then
                    SQLStr += " AND RingData LIKE '%" & Filter & "%'"
                Else
                    SQLStr = "SELECT DISTINCT StarID FROM public_CartoBodies WHERE RingData LIKE '%" & Filter & "%'"
                End If
            End If
            If Filter_RingType_Active Then
                Filter = Replace(Filter_RingType_Value, "'", "''")
                If Not SQLStr = "" Then
                    SQLStr += " AND RingData LIKE '%" & Filter & "%'"
                Else
                    SQLStr = "SELECT DISTINCT StarID FROM public_CartoBodies WHERE RingData LIKE '%" & Filter & "%'"
                End If
            End If
            If Filter_HasLandable_Active Then
                If Not SQLStr = "" Then
                    ' No escaping is needed here, because the Landable condition contains no user
                    ' text.
                    SQLStr += " AND Landable =1"
                Else
                    SQLStr = "SELECT DISTINCT StarID FROM public_CartoBodies WHERE Landable =1"
                End If
            End If
            ' If only Filter_HasLandable_Active is set, this query is just the Landable condition.
            ' Otherwise it combines every active body filter with AND.
            Using Sqlc As New SQLiteConnection(SQLitedb)
                Sqlc.Open()
                Using sqlq As New SQLiteCommand(SQLStr, Sqlc)
                    Using sqlReader As SQLiteDataReader = sqlq.ExecuteReader()
                        If sqlReader.HasRows Then
                            While sqlReader.Read
                                TStars.Add(sqlReader.GetValue(0))
                            End While
                        End If
                    End Using
                End Using
            End Using
        End If
        Return TStars
    End Function
    ''' <summary>
    ''' Returns every distinct StarID in public_CartoStars, with no filtering.
    ''' </summary>
    Public Function GetAllSystemIDs() As List(Of Integer)
        Dim TStars As New List(Of Integer)
        Dim SQLStr, SQLitedb As String
        SQLitedb = "Data Source=" & AppPath & "\DB\VELRELIN_Cartography.db;"
        SQLStr = "SELECT DISTINCT StarID FROM public_CartoStars"
        Using Sqlc As New SQLiteConnection(SQLitedb)
            Sqlc.Open()
            Using sqlq As New SQLiteCommand(SQLStr, Sqlc)
                Using sqlReader As SQLiteDataReader = sqlq.ExecuteReader()
                    If sqlReader.HasRows Then
                        While sqlReader.Read
                            TStars.Add(sqlReader.GetValue(0))
                        End While
                    End If
                End Using
            End Using
        End Using
        Return TStars
    End Function
    Public Function Get_ExplorationNames() As List(Of String)
        Dim NList As New List(Of String)
        Dim SQLStr, SQLitedb As String
        ' This database lives under Player.Folder rather than AppPath, so each player's folder has
        ' its own list of exploration names.
        SQLitedb = "Data Source=" & Player.Folder & "\DB\VELRELIN_Explorations.db;"
        SQLStr = "SELECT DISTINCT ExplorationName FROM public_Explorations"
        Using Sqlc As New SQLiteConnection(SQLitedb)
            Sqlc.Open()
            Using sqlq As New SQLiteCommand(SQLStr, Sqlc)
                Using sqlReader As SQLiteDataReader = sqlq.ExecuteReader()
                    If sqlReader.HasRows Then
                        While sqlReader.Read
                            NList.Add(sqlReader.GetValue(0))
                        End While
                    End If
                End Using
            End Using
        End Using
        Return NList
    End Function
End Module
