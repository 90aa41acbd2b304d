Imports System.Data.SQLite
Imports System.Management
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq
Imports System.Text.RegularExpressions
Imports System.Math
Imports System.Text

Partial Module MD_Query

#Region "SELECT"

#Region "Exploration Comfort"
    Public Function Get_ExplorationData(ExplorationName As String)
        ' Function to read Exploration Data from the Exploration Database
        Dim TBL_Exploration As Object = Nothing
        Dim Count As Integer
        Dim dbConnString As String
        dbConnString = "Data Source=" & Player.Folder & "\DB\" & "VELRELIN_Explorations.db;"
        Dim sql As String = ""

        ' Count number of entries for this Exploration
        sql = "SELECT COUNT(*) FROM public_Explorations WHERE ExplorationName = @ExplorationName"

        ' count query
        Using dbConn As New SQLiteConnection(dbConnString)
            dbConn.Open()
            Using CMD As New SQLiteCommand(sql, dbConn)
                CMD.Parameters.AddWithValue("@ExplorationName", ExplorationName)
                ' get count of route entries
                Count = Convert.ToInt32(CMD.ExecuteScalar())
            End Using
        End Using

        ' if SQL has returned data
        If Count > 0 Then
            ' redim table
            ReDim TBL_Exploration(0 To Count, 18)

            ' Count is reused as a row index and increases before each fill, so rows 1 to Count
            ' hold data while row 0 and column 0 stay empty.
            Count = 0
            ' The WHERE clause must match the count query, since the array was sized from that
            ' count.
            sql = "SELECT * FROM public_Explorations WHERE ExplorationName = @ExplorationName"

            ' Set Routes Table
            Using dbConn As New SQLiteConnection(dbConnString)
                dbConn.Open()
                Using CMD As New SQLiteCommand(sql, dbConn)
                    CMD.Parameters.AddWithValue("@ExplorationName", ExplorationName)
                    Using SQLreader = CMD.ExecuteReader()
                        ' if SQL has returned data
                        If SQLreader.HasRows Then
                            Do While SQLreader.Read
                                ' increase counter
                                Count += 1

                                TBL_Exploration(Count, 1) = SQLreader.GetValue(0)
                                TBL_Exploration(Count, 2) = SQLreader.GetValue(1)
                                TBL_Exploration(Count, 3) = SQLreader.GetValue(2)
                                ' Typed getters here and on columns 6 and 11 need a non-null
                                ' value, unlike the GetValue reads around them.
                                TBL_Exploration(Count, 4) = SQLreader.GetDouble(3)
                                TBL_Exploration(Count, 5) = SQLreader.GetValue(4)
                                TBL_Exploration(Count, 6) = SQLreader.GetValue(5)
                                TBL_Exploration(Count, 7) = SQLreader.GetDecimal(6)
                                TBL_Exploration(Count, 8) = SQLreader.GetValue(7)
                                TBL_Exploration(Count, 9) = SQLreader.GetValue(8)
                                TBL_Exploration(Count, 10) = SQLreader.GetValue(9)
                                TBL_Exploration(Count, 11) = SQLreader.GetValue(10)
                                TBL_Exploration(Count, 12) = SQLreader.GetDecimal(11)
                                TBL_Exploration(Count, 13) = SQLreader.GetValue(12)
                                TBL_Exploration(Count, 14) = SQLreader.GetValue(13)
                                TBL_Exploration(Count, 15) = SQLreader.GetValue(14)
                                TBL_Exploration(Count, 16) = SQLreader.GetValue(15)
                                TBL_Exploration(Count, 17) = SQLreader.GetValue(16)
                                TBL_Exploration(Count, 18) = SQLreader.GetValue(17)
                            Loop
                        End If
                    End Using
                End Using
            End Using
        End If

        ' Save FlightPlan Array
        Ar_FlightPlan = New List(Of Integer)

        ' Ar_FlightPlan is reset on every call, so it is empty when the exploration has no rows
        ' and TBL_Exploration is still Nothing.
        If IsNothing(TBL_Exploration) = False Then
            ' The flight plan comes from reader column 15 of the first row only, as
            ' comma-separated IDs. Integer.Parse throws on any entry that is empty or not a whole
            ' number, including a trailing comma.
            Dim ls_0 As List(Of String) = TBL_Exploration(1, 16).ToString().Split(","c).ToList()
            Ar_FlightPlan.AddRange(ls_0.ConvertAll(Of Integer)(AddressOf Integer.Parse))
        End If


        ' Set Working target on initial load of Exploration -> current System or last System -> prevents crash because IsNothing Target system
        If IsNothing(TBL_Exploration) = False Then
            ' One stage per flight plan entry; each stage holds a distance rounded to 2 decimals.
            ReDim Ar_ExploreStages(Ar_FlightPlan.Count - 1)
            ' The direction value is read from reader column 16 of the last row only, and it
            ' splits the plan into stops before the current position, the stop at it, and stops
            ' after it.
            Dim RouteDirection As Integer = 0
            ' set wherether Route is headed IN or OUT 
            RouteDirection = TBL_Exploration(UBound(TBL_Exploration), 17)

            ' -1 is mapped to the flight plan length so that every index falls in the "before
            ' current position" branch; the last stage then gets 0 instead of a distance to the
            ' current star.
            If RouteDirection = -1 Then
                RouteDirection = Ar_FlightPlan.Count
            End If

            ' Worked example with 5 systems and RouteDirection 2: stage 0 = d(0,1), stage 1 =
            ' d(1,current), stage 2 = d(current,2), stage 3 = d(2,3), stage 4 = d(3,4). With
            ' RouteDirection 0 every stage after the first points back to its predecessor.
            For i = 0 To Ar_FlightPlan.Count - 1
                ' Check if Exploration is heading IN or OUT
                ' OUT (direction from Core to Outer Systems) -> 0 (Zero)
                ' IN (direction from Outer - Systems to Core) -> Systems Count
                If i < RouteDirection Then
                    ' For the stop just before the current position, the jump is to the current
                    ' star rather than to the next plan entry.
                    If i + 1 = RouteDirection Then
                        If RouteDirection <> Ar_FlightPlan.Count Then
                            Ar_ExploreStages(i) = Math.Round(MD_VELRELIN_Functions.GetStarDistance(Ar_FlightPlan(i), Current.StarID), 2) ' distance from selected Star ID to next System index i
                        Else
                            ' last IN System
                            Ar_ExploreStages(i) = 0 ' distance from selected Star ID to next System index i
                        End If
                    Else
                        Ar_ExploreStages(i) = Math.Round(MD_VELRELIN_Functions.GetStarDistance(Ar_FlightPlan(i), Ar_FlightPlan(i + 1)), 2) ' distance from current System to next System
                    End If
                End If

                ' If i is the current route -> Get Distance between Route Systems
                If i = RouteDirection Then
                    ' The stop at the current position is measured from the current star.
                    Ar_ExploreStages(i) = Math.Round(MD_VELRELIN_Functions.GetStarDistance(Current.StarID, Ar_FlightPlan(i)), 2) ' distance between route systems prior to current position
                End If
                ' set jump distance for NEXT steps
                If i > RouteDirection Then
                    ' Stops after the current position are measured back to the previous plan
                    ' entry.
                    Ar_ExploreStages(i) = Math.Round(MD_VELRELIN_Functions.GetStarDistance(Ar_FlightPlan(i), Ar_FlightPlan(i - 1)), 2) ' distance from current System to next System
                End If
            Next
        End If

        ' Returns Nothing when the exploration has no rows; otherwise an untyped 2D table whose
        ' columns 1 to 18 match reader columns 0 to 17.
        Return TBL_Exploration
    End Function

    ''' <summary>
    ''' Counts distinct StarIDs, so a system visited twice counts once; returns 0 for an unknown
    ''' exploration.
    ''' </summary>
    Public Function Get_TotalSystems(ExplorationName As String) As Integer
        ' Function to read total Numbers of Systems of a specific Exploration from Database
        Dim ExpSystems As Integer = 0
        Dim dbConnString As String
        dbConnString = "Data Source=" & Player.Folder & "\DB\" & "VELRELIN_Explorations.db;"
        Dim sql As String

        ' Count number of Systems for the current exploration by counting unique StarIDs
        sql = "SELECT COUNT(DISTINCT StarID) FROM public_Explorations WHERE ExplorationName = @ExplorationName"

        ' count query
        Using dbConn As New SQLiteConnection(dbConnString)
            dbConn.Open()
            Using CMD As New SQLiteCommand(sql, dbConn)
                CMD.Parameters.AddWithValue("@ExplorationName", ExplorationName)
                ' get count of route entries
                ExpSystems = Convert.ToInt32(CMD.ExecuteScalar())
            End Using
        End Using

        Return ExpSystems
    End Function

    Public Function Get_ExplorationSystemData(ExplorationName As String, SystemName As String)
        ' Function to read Exploration Data from the Exploration Database
        Dim TBL_FlightPlan As Object = Nothing
        Dim Count As Integer
        Dim dbConnString As String
        dbConnString = "Data Source=" & Player.Folder & "\DB\" & "VELRELIN_Explorations.db;"
        Dim sql As String

        ' Count number of entries for this Exploration
        sql = "SELECT COUNT(*) FROM public_Explorations WHERE ExplorationName = @ExplorationName AND SystemName = @SystemName"

        ' count query
        Using dbConn As New SQLiteConnection(dbConnString)
            dbConn.Open()
            Using CMD As New SQLiteCommand(sql, dbConn)
                CMD.Parameters.AddWithValue("@ExplorationName", ExplorationName)
                CMD.Parameters.AddWithValue("@SystemName", SystemName)
                ' get count of route entries
                Count = Convert.ToInt32(CMD.ExecuteScalar())
            End Using
        End Using

        ' if SQL has returned data
        If Count > 0 Then
            ' redim table
            ReDim TBL_FlightPlan(0 To Count, 18)

            ' The WHERE clause must match the count query above, since it sizes the array.
            Count = 0
            sql = "SELECT * FROM public_Explorations WHERE ExplorationName = @ExplorationName AND SystemName = @SystemName"

            ' Set Routes Table
            Using dbConn As New SQLiteConnection(dbConnString)
                dbConn.Open()
                Using CMD As New SQLiteCommand(sql, dbConn)
                    CMD.Parameters.AddWithValue("@ExplorationName", ExplorationName)
                    CMD.Parameters.AddWithValue("@SystemName", SystemName)
                    Using SQLreader = CMD.ExecuteReader()
                        ' if SQL has returned data
                        If SQLreader.HasRows Then
                            Do While SQLreader.Read
                                ' Unlike Get_ExplorationData, rows here fill from index 0 and the
                                ' counter moves after the fill, so data sits in rows 0 to Count-1
                                ' and the last row stays empty. Callers must index this table from
                                ' 0.
                                TBL_FlightPlan(Count, 1) = SQLreader.GetValue(0)
                                TBL_FlightPlan(Count, 2) = SQLreader.GetValue(1)
                                TBL_FlightPlan(Count, 3) = SQLreader.GetValue(2)
                                TBL_FlightPlan(Count, 4) = SQLreader.GetDouble(3)
                                TBL_FlightPlan(Count, 5) = SQLreader.GetValue(4)
                                TBL_FlightPlan(Count, 6) = SQLreader.GetValue(5)
                                TBL_FlightPlan(Count, 7) = SQLreader.GetDecimal(6)
                                TBL_FlightPlan(Count, 8) = SQLreader.GetValue(7)
                                TBL_FlightPlan(Count, 9) = SQLreader.GetValue(8)
                                TBL_FlightPlan(Count, 10) = SQLreader.GetValue(9)
                                TBL_FlightPlan(Count, 11) = SQLreader.GetValue(10)
                                TBL_FlightPlan(Count, 12) = SQLreader.GetDecimal(11)
                                TBL_FlightPlan(Count, 13) = SQLreader.GetValue(12)
                                TBL_FlightPlan(Count, 14) = SQLreader.GetValue(13)
                                TBL_FlightPlan(Count, 15) = SQLreader.GetValue(14)
                                TBL_FlightPlan(Count, 16) = SQLreader.GetValue(15)
                                TBL_FlightPlan(Count, 17) = SQLreader.GetValue(16)
                                TBL_FlightPlan(Count, 18) = SQLreader.GetValue(17)

                                ' increase counter
                                Count += 1
                            Loop
                        End If
                    End Using
                End Using
            End Using
        End If

        Return TBL_FlightPlan
    End Function

    ''' <summary>
    ''' Names come from public_Explorations, i.e. saved explorations; Get_PreDefRouteNames reads
    ''' public_Routes instead.
    ''' </summary>
    Public Function Get_RouteNames() As List(Of String)
        Dim RoutesList As New List(Of String)

        ' Read Exploration names from the Exploration Database
        Dim dbConnString As String = "Data Source=" & Player.Folder & "\DB\" & "VELRELIN_Explorations.db;"
        Dim sql As String = "SELECT DISTINCT ExplorationName FROM public_Explorations"

        Using dbConn As New SQLiteConnection(dbConnString)
            dbConn.Open()
            Using CMD As New SQLiteCommand(sql, dbConn)
                ' read the data
                Using SQLreader = CMD.ExecuteReader()
                    ' if SQL has returned data
                    If SQLreader.HasRows Then
                        Do While SQLreader.Read
                            ' Add entry to List
                            RoutesList.Add(SQLreader.GetString(0))
                        Loop
                    End If
                End Using
            End Using
        End Using

        Return RoutesList
    End Function

    Public Function Get_RouteData(ExplorationName As String) As List(Of String)
        Dim RoutesList As New List(Of String)

        ' Read Route Systems from the Exploration Database
        Dim dbConnString As String = "Data Source=" & Player.Folder & "\DB\" & "VELRELIN_Explorations.db;"

        ' No ORDER BY, so the systems come back in whatever order SQLite returns them.
        Dim sql As String = "SELECT StarSystem FROM public_Routes WHERE ExplorationName = @ExplorationName"

        Using dbConn As New SQLiteConnection(dbConnString)
            dbConn.Open()
            Using CMD As New SQLiteCommand(sql, dbConn)
                CMD.Parameters.AddWithValue("@ExplorationName", ExplorationName)
                ' read the data
                Using SQLreader = CMD.ExecuteReader()
                    ' if SQL has returned data
                    If SQLreader.HasRows Then
                        Do While SQLreader.Read
                            ' Add entry to List
                            RoutesList.Add(SQLreader.GetValue(0))
                        Loop
                    End If
                End Using
            End Using
        End Using

        Return RoutesList
    End Function

    Public Function Get_PreDefRouteNames() As List(Of String)
        Dim ExplorationsList As New List(Of String)

        ' Read predefined Route names from the Exploration Database
        Dim dbConnString As String = "Data Source=" & Player.Folder & "\DB\" & "VELRELIN_Explorations.db;"
        Dim sql As String = "SELECT DISTINCT ExplorationName FROM public_Routes"

        Using dbConn As New SQLiteConnection(dbConnString)
            dbConn.Open()
            Using CMD As New SQLiteCommand(sql, dbConn)
                ' read the data
                Using SQLreader = CMD.ExecuteReader()
                    ' if SQL has returned data
                    If SQLreader.HasRows Then
                        Do While SQLreader.Read
                            ' Add entry to List
                            ExplorationsList.Add(SQLreader.GetString(0))
                        Loop
                    End If
                End Using
            End Using
        End Using

        Return ExplorationsList

    End Function


#End Region

#Region "Verify"
    ''' <summary>
    ''' Returns 2 when all three checks find nothing and -1 if any check finds a row. All checks
    ''' always run.
    ''' </summary>
    Public Function Verify_Stars_IllegalEntries() As Integer
        Dim Status As Integer = 2

        ' The star database is read from AppPath, not from Player.Folder like the exploration
        ' database.
        Dim dbConnString As String = "Data Source=" & AppPath & "\DB\" & "VELRELIN_Stars.db;"

        ' SQL String -> Missing values for StarNames or Coordinates
        Dim sql As String = "SELECT ID FROM public_Stars WHERE StarName IS NULL OR X IS NULL OR Y IS NULL OR Z IS NULL"

        ' perform SQL
        Using dbConn As New SQLiteConnection(dbConnString)
            dbConn.Open()
            Using CMD As New SQLiteCommand(sql, dbConn)
                Using SQLreader = CMD.ExecuteReader()
                    ' if SQL has returned data
                    If SQLreader.HasRows Then
                        Status = -1
                    End If
                End Using
            End Using
        End Using

        ' SQL String -> duplicate StarNames or Coordinates
        sql = "SELECT StarName,X,Y,Z, COUNT(*) c FROM public_Stars WHERE StarName NOT LIKE '#EMPTY' GROUP BY StarName,X,Y,Z HAVING c > 1"

        ' perform SQL
        Using dbConn As New SQLiteConnection(dbConnString)
            ' Groups on name and all three coordinates, so a row counts as a duplicate only when
            ' all four match. Names equal to '#EMPTY' are left out; LIKE compares ASCII
            ' case-insensitively in SQLite.
            dbConn.Open()
            Using CMD As New SQLiteCommand(sql, dbConn)
                Using SQLreader = CMD.ExecuteReader()
                    ' if SQL has returned data
                    If SQLreader.HasRows Then
                        Status = -1
                    End If
                End Using
            End Using
        End Using

        ' SQL String -> missing quotes "
        sql = "SELECT ID FROM public_Stars WHERE FactionState LIKE '%""%'"

        ' perform SQL
        Using dbConn As New SQLiteConnection(dbConnString)
            ' The doubled quote in the VB string becomes a single double quote in SQL, so this
            ' matches any FactionState that contains a double quote.
            dbConn.Open()
            Using CMD As New SQLiteCommand(sql, dbConn)
                Using SQLreader = CMD.ExecuteReader()
                    ' if SQL has returned data
                    If SQLreader.HasRows Then
                        Status = -1
                    End If
                End Using
            End Using
        End Using


        Return Status
    End Function
#End Region

#End Region

#Region "UPDATE"

#End Region

End Module
