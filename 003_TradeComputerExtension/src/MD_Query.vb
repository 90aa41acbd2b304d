' Answers lookups for the trade and cartography screens from shared in-memory market arrays and
' from several SQLite database files under AppPath\DB. Two routines fill the shared outfit list,
' AzOutfit and Ar_DBOutfit, from the comma-separated list in column 39 of Ar_DBRegMarkets, either
' for one market or as the markets that carry a given item within trade range. The cartography,
' market and location routines each open their own short-lived connection and read the first
' matching row or a count. Most of them return 0, False or an empty list when StarID or
' Current.BodyID is 0 or when the query fails. GetRadius_Cartography also writes several Current
' fields and uses Current.BodyID, which must already be set, for its two counts.
' Check_CartographyPlanetsOnBodyID turns the active Filter_* settings into star and body queries
' and returns the matching star IDs.
Partial Module MD_Query
    Public dv_stand As DataView
    Private SQLConnect As SQLite.SQLiteConnection
    Private SQLcommand As SQLite.SQLiteCommand
    Public Ar_CartoInfo

    ''' <summary>
    ''' Ar_DBOutfit is filled from index 1 and index 0 is left unused, so AzOutfit is also the last
    ''' valid index. Example: a column value of "12,5" gives AzOutfit 2, Ar_DBOutfit(1) "12" and
    ''' Ar_DBOutfit(2) "5". The parts are stored untrimmed, so "12, 5" keeps the leading space in "
    ''' 5".
    ''' </summary>
    Public Sub GetOutfitForMarket(MarketID As Integer)
        If Ar_DBRegMarkets(MarketID, 39) = "" Then
            ' On an empty list only the count is reset. Ar_DBOutfit is not resized, so older
            ' entries stay in it and only AzOutfit marks how many are current.
            AzOutfit = 0
        Else
            Dim Az As Long
            Dim Ar As String() = CStr(Ar_DBRegMarkets(MarketID, 39)).ToString.Split(","c)
            AzOutfit = Ar.Count
            ' ReDim without Preserve discards whatever an earlier call left in the shared array.
            ReDim Ar_DBOutfit(AzOutfit)

            For Az = 0 To Ar.Count - 1
                Ar_DBOutfit(Az + 1) = Ar(Az)
            Next Az
        End If
    End Sub

    ''' <summary>
    ''' Fills the same shared AzOutfit and Ar_DBOutfit as GetOutfitForMarket, but with market row
    ''' indices instead of item strings, so the array's meaning depends on which of the two ran
    ''' last. Rows are scanned from 1 to AzDBRegMarkets, matching the 1-based layout of
    ''' Ar_DBRegMarkets.
    ''' </summary>
    Public Sub FindOutfitItem(ID As Integer)
        AzOutfit = 0
        ' Matches are collected first because the final count is needed before Ar_DBOutfit can be
        ' sized.
        Dim AzList As New List(Of Integer)
        For fD As Integer = 1 To AzDBRegMarkets
            ' Each list entry is trimmed before the comparison, so ID 7 matches "3, 7" as well as
            ' "3,7". The operator is And, not AndAlso, so the distance lookup through column 3
            ' runs for every row, even when the item is absent. A row is kept only when both
            ' conditions hold, and a distance equal to Player.Trade_Range still counts as in
            ' range.
            If Array.Exists(Ar_DBRegMarkets(fD, 39).ToString.Split(","c), Function(s) s.Trim() = ID.ToString) And Ar_StarDistance(Ar_DBRegMarkets(fD, 3)) <= Player.Trade_Range Then
                AzList.Add(fD)
            End If
        Next
        AzOutfit = AzList.Count
        ' ReDim to AzOutfit gives indices 0 to AzOutfit, so with no matches the array has a single
        ' unused slot.
        ReDim Ar_DBOutfit(AzOutfit)
        For fD As Integer = 0 To AzOutfit - 1
            Ar_DBOutfit(fD + 1) = AzList(fD)
        Next fD
    End Sub

    ''' <summary>
    ''' Reads the first public_CartoBodies row for this star and body name and returns its Radius
    ''' divided by 1000, so a stored 6371000 returns 6371. As side effects it overwrites
    ''' Current.GForce, SystemLocation, PlanetClass and PlanetTemp, and then both planet counts.
    ''' StarID 0 skips everything, leaves Current untouched and returns 0.
    ''' </summary>
    Public Function GetRadius_Cartography(StarID As Integer, BodyName As String) As Decimal
        Dim Radius As Decimal = 0
        If StarID <> 0 Then
            Try
                Dim connectionString As String
                Dim query As String

                ' Each call opens its own connection to the cartography file, and the Using blocks
                ' close it again before the counts below run.
                connectionString = "Data Source=" & AppPath & "\DB\VELRELIN_Cartography.db;"

                query = ""
                query = "SELECT Radius,Gravity,Distance,BodyClass,Temp FROM public_CartoBodies WHERE StarID=" & StarID & " AND BodyName=@BodyName"
                Using connection As New SQLite.SQLiteConnection(connectionString)
                    connection.Open()
                    Using command As New SQLite.SQLiteCommand(query, connection)
                        command.Parameters.AddWithValue("@BodyName", BodyName)
                        Using reader = command.ExecuteReader()
                            If reader.HasRows Then
                                reader.Read()

                                ' Radius is assigned before the other columns are read. If a later
                                ' column read throws, the caller still gets the radius while
                                ' Current is only partly updated.
                                Radius = reader.GetDecimal(0) / 1000
                                ' Gravity is divided by 9.79, so a stored 9.79 yields a GForce of
                                ' 1.
                                Current.GForce = reader.GetDecimal(1) / 9.79
                                Current.SystemLocation = reader.GetDecimal(2)
                                Current.PlanetClass = reader.GetString(3)
                                Current.PlanetTemp = reader.GetDecimal(4)

                                ' Column 2 of Ar_LANG_PlanetClass holds the class key and column 2
                                ' + VELRELIN_LanguageID holds the display text. A class with no match
                                ' keeps the database value.
                                For i1 = 1 To UBound(Ar_LANG_PlanetClass)
                                    ' Exit For matters here because PlanetClass is replaced by the
                                    ' display text. Going on with the loop would compare later
                                    ' keys against that translated text instead of the database
                                    ' value.
                                    If Current.PlanetClass = UCase(Ar_LANG_PlanetClass(i1, 2)) Then Current.PlanetClass = UCase(Ar_LANG_PlanetClass(i1, 2 + VELRELIN_LanguageID)) : Exit For
                                Next i1
                            End If
                        End Using
                    End Using
                End Using


                ' Both counts use Current.BodyID rather than anything read above, so a stale
                ' BodyID gives counts for another body. They still run when no row matched, and
                ' each catches its own errors and returns 0.
                Current.PlanetMarkets = Count_PlanetMarkets(StarID, BodyName, Current.BodyID)
                Current.PlanetLocations = Count_PlanetLocations(StarID, BodyName, Current.BodyID)

            Catch ex As Exception

            End Try
        End If
        Return Radius
    End Function

    ''' <summary>
    ''' Returns the BodyID of the first row that matches the star and the name. A result of 0 means
    ''' no row, StarID 0 or a read error, so it cannot be told apart from a stored BodyID of 0.
    ''' </summary>
    Public Function GetBodyID_Cartography(StarID As Integer, BodyName As String) As Decimal
        Dim BodyID As Decimal = 0
        If StarID <> 0 Then
            Try
                Dim connectionString As String
                Dim query As String

                connectionString = "Data Source=" & AppPath & "\DB\VELRELIN_Cartography.db;"

                query = ""
                query = "SELECT BodyID FROM public_CartoBodies WHERE StarID=" & StarID & " AND BodyName=@BodyName"
                Using connection As New SQLite.SQLiteConnection(connectionString)
                    connection.Open()
                    Using command As New SQLite.SQLiteCommand(query, connection)
                        command.Parameters.AddWithValue("@BodyName", BodyName)
                        Using reader = command.ExecuteReader()
                            If reader.HasRows Then
                                reader.Read()

                                BodyID = reader.GetDecimal(0)

                            End If
                        End Using
                    End Using
                End Using


            Catch ex As Exception

            End Try
        End If
        Return BodyID
    End Function

    ''' <summary>
    ''' With a BodyName it returns the matching body rows, and with the default empty name it
    ''' returns every body of the star. StarID 0 or an error before any row is read yields an empty
    ''' list.
    ''' </summary>
    Public Function GetData_Cartography(StarID As Integer, Optional BodyName As String = "") As List(Of CartoInfoClass)
        Dim Cartoinfo As New List(Of CartoInfoClass)
        If StarID <> 0 Then
            Try
                Dim connectionString As String
                Dim query As String

                connectionString = "Data Source=" & AppPath & "\DB\VELRELIN_Cartography.db;"

                If BodyName <> "" Then
                    query = "SELECT BodyName, BodyClass, Signals, TerrafomState FROM public_CartoBodies WHERE StarID=" & StarID & " AND BodyName=@BodyName"
                Else
                    query = "SELECT BodyName, BodyClass, Signals, TerrafomState FROM public_CartoBodies WHERE StarID=" & StarID
                End If

                Using connection As New SQLite.SQLiteConnection(connectionString)
                    connection.Open()
                    Using command As New SQLite.SQLiteCommand(query, connection)
                        ' The parameter is added only in the filtered case, which is the only
                        ' query text that contains @BodyName.
                        If BodyName <> "" Then command.Parameters.AddWithValue("@BodyName", BodyName)
                        Using reader = command.ExecuteReader()
                            If reader.HasRows Then

                                Do While reader.Read
                                    ' Each new entry is appended first and then filled through the
                                    ' last index, Count - 1.
                                    Cartoinfo.Add(New CartoInfoClass)
                                    Cartoinfo(Cartoinfo.Count - 1).BodyName = reader.GetString(0)
                                    Cartoinfo(Cartoinfo.Count - 1).BodyClass = reader.GetString(1)
                                    Cartoinfo(Cartoinfo.Count - 1).Signals = reader.GetString(2)
                                    ' If any column read throws, the loop ends and the catch below
                                    ' lets the function return the entries added so far.
                                    Cartoinfo(Cartoinfo.Count - 1).Terraformable = reader.GetString(3)

                                Loop
                            End If
                        End Using
                    End Using
                End Using


            Catch ex As Exception

            End Try
        End If
        Return Cartoinfo
    End Function

    ''' <summary>
    ''' Counts rows in public_Markets of the markets database whose StarID, SectorID and BodyName
    ''' all match, with BodyID compared against SectorID. StarID 0 or any error returns 0.
    ''' </summary>
    Public Function Count_PlanetMarkets(StarID As Integer, BodyName As String, BodyID As Integer) As Integer
        Dim Anzahl As Integer = 0
        If StarID <> 0 Then
            Try
                Dim connectionString As String
                Dim query As String

                connectionString = "Data Source=" & AppPath & "\DB\VELRELIN_RMarkets.db;"

                query = ""

                Using connection As New SQLite.SQLiteConnection(connectionString)
                    connection.Open()
                    query = "SELECT COUNT(*) FROM public_Markets WHERE StarID=" & StarID & " AND SectorID=" & BodyID & " AND BodyName=@BodyName"
                    Using command As New SQLite.SQLiteCommand(query, connection)
                        command.Parameters.AddWithValue("@BodyName", BodyName)

                        ' SQLite returns COUNT(*) as a 64-bit integer, so Convert.ToInt32 narrows
                        ' it to the Integer result.
                        Anzahl = System.Convert.ToInt32(command.ExecuteScalar())

                    End Using
                End Using


            Catch ex As Exception

            End Try
        End If
        Return Anzahl
    End Function

    ''' <summary>
    ''' Same count as Count_PlanetMarkets, but taken from public_Store in the locations database.
    ''' </summary>
    Public Function Count_PlanetLocations(StarID As Integer, BodyName As String, BodyID As Integer) As Integer
        Dim Anzahl As Integer = 0
        If StarID <> 0 Then
            Try
                Dim connectionString As String
                Dim query As String

                connectionString = "Data Source=" & AppPath & "\DB\VELRELIN_Locations.db;"

                query = ""

                Using connection As New SQLite.SQLiteConnection(connectionString)
                    connection.Open()
                    query = "SELECT COUNT(*) FROM public_Store WHERE StarID=" & StarID & " AND SectorID=" & BodyID & " AND BodyName=@BodyName"
                    Using command As New SQLite.SQLiteCommand(query, connection)
                        command.Parameters.AddWithValue("@BodyName", BodyName)

                        Anzahl = System.Convert.ToInt32(command.ExecuteScalar())

                    End Using
                End Using


            Catch ex As Exception

            End Try
        End If
        Return Anzahl
    End Function

    ''' <summary>
    ''' Returns the Landable flag of the first matching body. It returns False when StarID is 0,
    ''' when no row matches or when the read fails.
    ''' </summary>
    Public Function GetLandable_Cartography(StarID As Integer, BodyName As String) As Decimal
        Dim Landable As Boolean = False
        If StarID <> 0 Then
            Try
                Dim connectionString As String
                Dim query As String

                connectionString = "Data Source=" & AppPath & "\DB\VELRELIN_Cartography.db;"

                query = ""
                query = "SELECT Landable FROM public_CartoBodies WHERE StarID=" & StarID & " AND BodyName=@BodyName"
                Using connection As New SQLite.SQLiteConnection(connectionString)
                    connection.Open()
                    Using command As New SQLite.SQLiteCommand(query, connection)
                        command.Parameters.AddWithValue("@BodyName", BodyName)
                        Using reader = command.ExecuteReader()
                            If reader.HasRows Then
                                reader.Read()

                                Landable = reader.GetBoolean(0)

                            End If
                        End Using
                    End Using
                End Using


            Catch ex As Exception

            End Try
        End If
        Return Landable
    End Function


    ''' <summary>
    ''' Keys on Current.StarID and Current.BodyID, so both must be set first, and a BodyID of 0
    ''' returns 0 without a query. The result is the Euclidean length of the first matching market's
    ''' PosX, PosY and PosZ; for example, 3, 4 and 0 give 5.
    ''' </summary>
    Public Function GetRadius_Markets() As Decimal
        Dim Radius As Decimal = 0
        Dim SysDimX As Decimal = 0
        Dim SysDimY As Decimal = 0
        Dim SysDimZ As Decimal = 0

        If Current.BodyID <> 0 Then
            Try
                Dim connectionString As String
                Dim query As String

                connectionString = "Data Source=" & AppPath & "\DB\VELRELIN_RMarkets.db;"

                query = ""
                ' BodyName is not part of this filter and there is no ORDER BY. With several
                ' markets on one body, the row used is whichever one SQLite returns first.
                query = "SELECT PosX,PosY,PosZ FROM public_Markets WHERE StarID=" & Current.StarID & " AND SectorID=" & Current.BodyID

                Using connection As New SQLite.SQLiteConnection(connectionString)
                    connection.Open()
                    Using command As New SQLite.SQLiteCommand(query, connection)
                        Using reader = command.ExecuteReader()
                            If reader.HasRows Then
                                reader.Read()

                                SysDimX = reader.GetDecimal(0)
                                SysDimY = reader.GetDecimal(1)
                                SysDimZ = reader.GetDecimal(2)

                            End If
                        End Using
                    End Using
                End Using

                ' With no row the coordinates stay 0, so the result is 0. Math.Sqrt works in
                ' Double, so the Decimal sum is widened and the root is converted back to Decimal.
                Radius = Math.Sqrt(SysDimX * SysDimX + SysDimY * SysDimY + SysDimZ * SysDimZ)
            Catch ex As Exception

            End Try
        End If
        Return Radius
    End Function

    ''' <summary>
    ''' Same calculation as GetRadius_Markets, taken from the first public_Store row in the
    ''' locations database for the current star and body.
    ''' </summary>
    Public Function GetRadius_Locations() As Decimal
        Dim Radius As Decimal = 0
        Dim SysDimX As Decimal = 0
        Dim SysDimY As Decimal = 0
        Dim SysDimZ As Decimal = 0

        If Current.BodyID <> 0 Then
            Try
                Dim connectionString As String
                Dim query As String

                connectionString = "Data Source=" & AppPath & "\DB\VELRELIN_Locations.db;"

                query = ""
                query = "SELECT PosX,PosY,PosZ FROM public_Store WHERE StarID=" & Current.StarID & " AND SectorID=" & Current.BodyID

                Using connection As New SQLite.SQLiteConnection(connectionString)
                    connection.Open()
                    Using command As New SQLite.SQLiteCommand(query, connection)
                        Using reader = command.ExecuteReader()
                            If reader.HasRows Then
                                reader.Read()

                                SysDimX = reader.GetDecimal(0)
                                SysDimY = reader.GetDecimal(1)
                                SysDimZ = reader.GetDecimal(2)

                            End If
                        End Using
                    End Using
                End Using

                Radius = Math.Sqrt(SysDimX * SysDimX + SysDimY * SysDimY + SysDimZ * SysDimZ)
            Catch ex As Exception

            End Try
        End If
        Return Radius
    End Function

    ''' <summary>
    ''' Reports whether public_CartoStars already has a row with this StarID and a StarName equal to
    ''' BodyName. Unlike the functions around it, it has no Try, so connection and query errors
    ''' reach the caller.
    ''' </summary>
    Public Function FindDuplicate_CartoStars(StarID As Integer, BodyName As String) As Boolean
        Dim FindDups As Boolean = False
        Dim connectionString As String = "Data Source=" & AppPath & "\DB\VELRELIN_Cartography.db;"
        ' The parameter is named @BodyName but is compared with StarName.
        Dim query As String = "SELECT StarID FROM public_CartoStars WHERE StarID=" & StarID & " AND StarName=@BodyName"

        Using connection As New SQLite.SQLiteConnection(connectionString)
            connection.Open()
            Using command As New SQLite.SQLiteCommand(query, connection)
                command.Parameters.AddWithValue("@BodyName", BodyName)
                Using reader = command.ExecuteReader()
                    If reader.HasRows Then
                        FindDups = True

                    End If
                End Using
            End Using
        End Using

        Return FindDups
    End Function

    ''' <summary>
    ''' Reports whether any public_CartoBodies row has this StarID and BodyName. Errors are caught
    ''' and give False, the same result as no match.
    ''' </summary>
    Public Function FindDuplicate_CartoBodies(StarID As Integer, BodyName As String) As Boolean
        Dim FindDups As Boolean = False
        Try

            Dim connectionString As String
            Dim query As String

            connectionString = "Data Source=" & AppPath & "\DB\VELRELIN_Cartography.db;"

            query = ""
            query = "SELECT StarID FROM public_CartoBodies WHERE StarID=" & StarID & " AND BodyName=@BodyName"
            Using connection As New SQLite.SQLiteConnection(connectionString)
                connection.Open()
                Using command As New SQLite.SQLiteCommand(query, connection)
                    command.Parameters.AddWithValue("@BodyName", BodyName)
                    Using reader = command.ExecuteReader()
                        If reader.HasRows Then
                            FindDups = True
                        End If
                    End Using
                End Using
            End Using


        Catch ex As Exception

        End Try
        Return FindDups
    End Function

    ''' <summary>
    ''' Builds a list of star IDs in two passes over the cartography database. The first pass adds
    ''' stars that match the star filters and have no rows at all in public_CartoBodies. The second
    ''' adds stars with at least one body that has a nonzero BodyID and matches the body filters. A
    ''' star from the first pass has no body rows, so the two passes never add the same star.
    ''' </summary>
    Public Function Check_CartographyPlanetsOnBodyID() As List(Of Integer)
        Dim FindDups As New List(Of Integer)
        Dim StarID As New List(Of Integer)
        Dim prevStarID As Integer = 0
        Dim connectionString As String = "Data Source=" & AppPath & "\DB\VELRELIN_Cartography.db;"
        Dim query As String = ""
        Dim query_body As String
        Dim filter_name As String

        If Filter_Name_Active = True Then
            filter_name = Filter_Name_Value
            ' Active filters are joined with AND in a fixed order, and the first active one starts
            ' the SELECT. Example: a name filter plus a star class filter gives "...WHERE StarName
            ' LIKE @StarName AND Class LIKE @StarClass".
            query = "SELECT StarID FROM public_CartoStars WHERE StarName LIKE @StarName"
        End If
        If Filter_StarClass_Active = True Then
            If query <> "" Then
                query &= " AND Class LIKE @StarClass"
            Else
                query = "SELECT StarID FROM public_CartoStars WHERE Class LIKE @StarClass"
            End If
        End If
        ' Reserve and ring type both test RingData, so with both active a star's RingData must
        ' contain both substrings.
        If Filter_Reserve_Active = True Then
            If query <> "" Then
                query &= " AND RingData LIKE @Reserve"
            Else
                query = "SELECT StarID FROM public_CartoStars WHERE RingData LIKE @Reserve"
            End If
        End If
        If Filter_RingType_Active = True Then
            If query <> "" Then
                query &= " AND RingData LIKE @RingType"
            Else
                query = "SELECT StarID FROM public_CartoStars WHERE RingData LIKE @RingType"
            End If
        End If

        ' With no star filter each star ID is read once through DISTINCT. The filtered forms have
        ' no DISTINCT and rely on the consecutive check below.
        If query = "" Then query = "SELECT DISTINCT StarID FROM public_CartoStars"

        Using connection2 As New SQLite.SQLiteConnection(connectionString)
            connection2.Open()

            Using command2 As New SQLite.SQLiteCommand(query, connection2)
                ' Name, reserve and ring type values are wrapped in %, so they match substrings;
                ' for example, "ol" matches "Sol". The star class value is passed as is, so it
                ' must match the whole column unless it contains % or _. SQLite's LIKE ignores
                ' ASCII case in both forms.
                If Filter_Name_Active = True Then command2.Parameters.AddWithValue("@StarName", "%" & filter_name & "%")
                If Filter_StarClass_Active = True Then command2.Parameters.AddWithValue("@StarClass", Filter_StarClass_Value)
                If Filter_Reserve_Active = True Then command2.Parameters.AddWithValue("@Reserve", "%" & Filter_Reserve_Value & "%")
                If Filter_RingType_Active = True Then command2.Parameters.AddWithValue("@RingType", "%" & Filter_RingType_Value & "%")
                Using reader2 = command2.ExecuteReader()
                    If reader2.HasRows Then
                        Do While reader2.Read = True
                            ' Only consecutive repeats are skipped, because prevStarID holds just
                            ' the last ID seen. Since prevStarID starts at 0, a first row whose
                            ' StarID is 0 is not checked.
                            If prevStarID <> reader2.GetValue(0) Then

                                prevStarID = reader2.GetValue(0)
                                query_body = "SELECT COUNT(*) FROM public_CartoBodies WHERE StarID=" & prevStarID
                                ' The body count runs on the same connection while reader2 is
                                ' still open on it. A star is kept only when the count is exactly
                                ' 0.
                                Using command_body As New SQLite.SQLiteCommand(query_body, connection2)
                                    Dim Anzahl = Convert.ToInt32(command_body.ExecuteScalar())
                                    If Anzahl = 0 Then
                                        FindDups.Add(prevStarID)

                                    End If
                                End Using
                            End If
                        Loop
                    End If
                End Using
            End Using

        End Using

        ' The query is reset so the second pass is built from scratch. filter_name is also taken
        ' again.
        query = ""
        prevStarID = 0
        If Filter_Name_Active = True Then
            filter_name = Filter_Name_Value
            ' Every form of the second-pass query requires BodyID <> 0, so a body row with BodyID
            ' 0 never selects a star here.
            query = "SELECT DISTINCT StarID FROM public_CartoBodies WHERE BodyID <> 0 AND BodyName LIKE @BodyName"
        End If
        If Filter_PlanetClass_Active = True Then
            If query <> "" Then
                query &= " AND BodyClass LIKE @PlanetClass"
            Else
                query = "SELECT DISTINCT StarID FROM public_CartoBodies WHERE BodyID <> 0 AND BodyClass LIKE @PlanetClass"
            End If
        End If
        If Filter_Composition_Active = True Then
            If query <> "" Then
                query &= " AND Material LIKE @Composition"
            Else
                query = "SELECT DISTINCT StarID FROM public_CartoBodies WHERE BodyID <> 0 AND Material LIKE @Composition"
            End If
        End If
        If Filter_Reserve_Active = True Then
            If query <> "" Then
                query &= " AND RingData LIKE @Reserve"
            Else
                query = "SELECT DISTINCT StarID FROM public_CartoBodies WHERE BodyID <> 0 AND RingData LIKE @Reserve"
            End If
        End If
        If Filter_RingType_Active = True Then
            If query <> "" Then
                query &= " AND RingData LIKE @RingType"
            Else
                query = "SELECT DISTINCT StarID FROM public_CartoBodies WHERE BodyID <> 0 AND RingData LIKE @RingType"
            End If
        End If


        If Filter_HasLandable_Active = True Then
            If query <> "" Then
                ' The landable condition is a literal in the query text and needs no parameter.
                query &= " AND Landable =1"
            Else
                query = "SELECT DISTINCT StarID FROM public_CartoBodies WHERE BodyID <> 0 AND Landable =1"
            End If
        End If

        ' With no body filter, every star that has a body with a nonzero BodyID is returned.
        If query = "" Then query = "SELECT DISTINCT StarID FROM public_CartoBodies WHERE BodyID <> 0"
        Using connection As New SQLite.SQLiteConnection(connectionString)
            connection.Open()

            Using command As New SQLite.SQLiteCommand(query, connection)
                ' Parameters are added under the same flags that added their placeholders above,
                ' so each placeholder gets exactly one value. As in the first pass, the planet
                ' class value gets no wildcards.
                If Filter_Name_Active = True Then command.Parameters.AddWithValue("@BodyName", "%" & filter_name & "%")
                If Filter_PlanetClass_Active = True Then command.Parameters.AddWithValue("@PlanetClass", Filter_PlanetClass_Value)
                If Filter_Composition_Active = True Then command.Parameters.AddWithValue("@Composition", "%" & Filter_Composition_Value & "%")
                If Filter_Reserve_Active = True Then command.Parameters.AddWithValue("@Reserve", "%" & Filter_Reserve_Value & "%")
                If Filter_RingType_Active = True Then command.Parameters.AddWithValue("@RingType", "%" & Filter_RingType_Value & "%")
                Using reader = command.ExecuteReader()
                    If reader.HasRows Then
                        Do While reader.Read = True

                            ' prevStarID is reset before this pass, so no value carried over from
                            ' the first pass can hide a star here.
                            If prevStarID <> reader.GetValue(0) Then
                                prevStarID = reader.GetValue(0)
                                FindDups.Add(prevStarID)

                            End If
                        Loop
                    End If
                End Using
            End Using

        End Using


        ' Star IDs from the first pass come before those from the second, each group in the order
        ' SQLite returned them.
        Return FindDups
    End Function

End Module
