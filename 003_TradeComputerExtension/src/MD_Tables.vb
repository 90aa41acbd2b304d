' Keeps star-system and regional-market data in memory as DataTables and answers lookups through
' shared DataViews: each lookup sets a row filter and copies the matches out with ToTable. The
' loaders turn a two-dimensional object array into a typed table, replacing DBNull with 0 or an
' empty string, and then copy every row into the 1-based arrays Ar_DBStars and Ar_DBRegMarkets.
' Star reads and star writes coordinate through two flags. Readers wait while Table_Update is set
' and then raise Table_Query; writers wait while Table_Query is set and then raise Table_Update;
' both pump Application.DoEvents while they wait. A separate routine reads the distinct names of
' the SQLite table public_Duplicates into Ar_DuplicateNames.
Imports System.Data.SQLite
Imports System.Data

Module MD_Tables

#Region "Declarations"

    ''' <summary>
    ''' Shared tables for the whole program. In this module only Table_StarSystems and
    ''' Table_RMarkets are built and filled; the rest are just declared here.
    ''' </summary>
    Public Table_StarSystems, Table_RMarkets, Table_UMarkets, Table_Locations, Table_Logbook, Table_Outfit, Table_OutfitItems, Table_Prices As DataTable
    Public DV_Prices As DataView
    Private ReadOnly dv_stand As DataView
    ''' <summary>
    ''' Set by Stars_AddEntry and Stars_ModEntry while they change Table_StarSystems. The star
    ''' lookups spin on DoEvents until it is False.
    ''' </summary>
    Private Table_Update As Boolean
    ''' <summary>
    ''' Set by the star lookups while DV_Stars carries their filter. The star writers spin on
    ''' DoEvents until it is False, so a filter is not swapped in the middle of an edit.
    ''' </summary>
    Private Table_Query As Boolean
    ''' <summary>
    ''' The view every star lookup filters. The last RowFilter stays on it after a lookup returns,
    ''' so each lookup must set its own filter before it reads.
    ''' </summary>
    Private DV_Stars As DataView
    ''' <summary>
    ''' The view MarketAddress_FindID filters. It is only assigned in Initialize_MarketsTable, so
    ''' that method must run before any market lookup.
    ''' </summary>
    Private DV_RMarkets As DataView
    Private ReadOnly DV_RegMarkets() As DataView

#End Region

#Region "StarSystem Methods"
    '==============================================================
    '
    ' Inizialize Star Table <====== NOT USED !!!
    '
    '==============================================================
    Public Sub Initialize_StarTable(ByVal Arr As Object)
        Dim I, UB1 As Integer
        ' Three key columns: a row is rejected only when StarID, StarName and SystemAddress all
        ' equal those of an existing row.
        Dim PK(2) As DataColumn
        Dim StarRow As DataRow
        Dim UB2 As Integer
        Dim ArrTmp As Object

        Table_StarSystems = New DataTable

        Table_StarSystems.Columns.Add("StarID", GetType(Integer))
        Table_StarSystems.Columns.Add("StarName")
        Table_StarSystems.Columns.Add("PosX", GetType(Double))
        Table_StarSystems.Columns.Add("PosY", GetType(Double))
        Table_StarSystems.Columns.Add("PosZ", GetType(Double))
        Table_StarSystems.Columns.Add("State", GetType(Integer))
        Table_StarSystems.Columns.Add("Note")
        Table_StarSystems.Columns.Add("Class", GetType(Integer))
        Table_StarSystems.Columns.Add("Faction")
        Table_StarSystems.Columns.Add("FactionState")
        Table_StarSystems.Columns.Add("Government")
        Table_StarSystems.Columns.Add("Security")
        Table_StarSystems.Columns.Add("Economy")
        Table_StarSystems.Columns.Add("Allegiance")
        Table_StarSystems.Columns.Add("Population")
        Table_StarSystems.Columns.Add("LastUpdate", GetType(Integer))
        Table_StarSystems.Columns.Add("PowerID", GetType(Integer))
        Table_StarSystems.Columns.Add("SystemAddress", GetType(Long))
        Table_StarSystems.Columns.Add("Visits", GetType(Integer))

        PK(0) = Table_StarSystems.Columns("StarID")
        PK(1) = Table_StarSystems.Columns("StarName")
        PK(2) = Table_StarSystems.Columns("SystemAddress")
        Table_StarSystems.PrimaryKey = PK

        ' Any exception ends the load, including a ConstraintException from a duplicate key in
        ' Rows.Add. Rows added before it stay in the table and are still copied into Ar_DBStars
        ' below.
        Try
            UB1 = UBound(Arr, 1)

            I = 0
            Do Until I > UB1
                ' Only columns 5 to 18 get defaults: 0 for the typed columns and "" for the text
                ' ones. Columns 0 to 4 (ID, name, coordinates) go into the row as they are.
                If IsDBNull(Arr(I, 5)) = True Then Arr(I, 5) = 0
                If IsDBNull(Arr(I, 6)) = True Then Arr(I, 6) = ""
                If IsDBNull(Arr(I, 7)) = True Then Arr(I, 7) = 0
                If IsDBNull(Arr(I, 8)) = True Then Arr(I, 8) = ""
                If IsDBNull(Arr(I, 9)) = True Then Arr(I, 9) = ""
                If IsDBNull(Arr(I, 10)) = True Then Arr(I, 10) = ""
                If IsDBNull(Arr(I, 11)) = True Then Arr(I, 11) = ""
                If IsDBNull(Arr(I, 12)) = True Then Arr(I, 12) = ""
                If IsDBNull(Arr(I, 13)) = True Then Arr(I, 13) = ""
                If IsDBNull(Arr(I, 14)) = True Then Arr(I, 14) = 0
                If IsDBNull(Arr(I, 15)) = True Then Arr(I, 15) = 0
                If IsDBNull(Arr(I, 16)) = True Then Arr(I, 16) = 0
                If IsDBNull(Arr(I, 17)) = True Then Arr(I, 17) = 0
                If IsDBNull(Arr(I, 18)) = True Then Arr(I, 18) = 0

                Table_StarSystems.Rows.Add(Arr(I, 0), Arr(I, 1), Arr(I, 2), Arr(I, 3), Arr(I, 4), Arr(I, 5), Arr(I, 6), Arr(I, 7), Arr(I, 8), Arr(I, 9), Arr(I, 10), Arr(I, 11), Arr(I, 12), Arr(I, 13), Arr(I, 14), Arr(I, 15), Arr(I, 16), Arr(I, 17), Arr(I, 18))
                I += 1
                ' Pumps the message loop on each row so the UI keeps responding during a long
                ' load.
                Application.DoEvents()
            Loop 'I

        Catch ex As Exception
        End Try

        DV_Stars = Table_StarSystems.DefaultView
        AzDBStars = Table_StarSystems.Rows.Count

        ReDim Ar_DBStars(AzDBStars + 500, UBound(StarData, 1))

        I = 0
        For Each StarRow In Table_StarSystems.Rows
            I += 1
            ' Table column n goes to array column n+1. Stars_ModEntry depends on this same offset
            ' when it writes back.
            Ar_DBStars(I, 1) = StarRow(0)
            Ar_DBStars(I, 2) = StarRow(1)
            Ar_DBStars(I, 3) = StarRow(2)
            Ar_DBStars(I, 4) = StarRow(3)
            Ar_DBStars(I, 5) = StarRow(4)
            Ar_DBStars(I, 6) = StarRow(5)
            Ar_DBStars(I, 7) = StarRow(6)
            Ar_DBStars(I, 8) = StarRow(7)
            Ar_DBStars(I, 9) = StarRow(8)
            Ar_DBStars(I, 10) = StarRow(9)
            Ar_DBStars(I, 11) = StarRow(10)
            Ar_DBStars(I, 12) = StarRow(11)
            Ar_DBStars(I, 13) = StarRow(12)
            Ar_DBStars(I, 14) = StarRow(13)
            Ar_DBStars(I, 15) = StarRow(14)
            Ar_DBStars(I, 16) = StarRow(15)
            Ar_DBStars(I, 17) = StarRow(16)
            Ar_DBStars(I, 18) = StarRow(17)
            Ar_DBStars(I, 19) = StarRow(18)
            Application.DoEvents()
        Next
        ' Forces a full collection and blocks until pending finalizers have run before the method
        ' returns.
        GC.Collect()
        GC.WaitForPendingFinalizers()

    End Sub 'Initialize Star Table

    '==============================================================
    '
    ' Return StarID for given StarName 
    ' if StarName is the same AND Coordinates too (if memorized)
    '
    '==============================================================
    Public Function Stars_FindID(str As String, Optional StarAddress As Long = Nothing) As Integer
        Dim I As Integer

        ' Waits until no add or edit is running before the shared view is filtered.
        Do Until Table_Update = False
            System.Windows.Forms.Application.DoEvents()
        Loop

        Table_Query = True
        Stars_FindID = 0
        ' The flag must be cleared on this early exit too; otherwise Stars_AddEntry and
        ' Stars_ModEntry would spin forever.
        If IsNothing(DV_Stars) = True Or IsNothing(str) = True Then
            Table_Query = False
            Exit Function
        End If

        ' Escapes for the DataView filter syntax. A quote is doubled inside the string literal,
        ' and * is bracketed so LIKE treats it as a literal character rather than a wildcard.
        ' Example: O'Brien becomes 'O''BRIEN'.
        If str.Contains("'") Then str = Replace(str, "'", "''")
        If str.Contains("*") Then str = Replace(str, "*", "[*]")

        '------ Search StarNames
        DV_Stars.RowFilter = "StarName LIKE '" & UCase(str) & "'"
        ' ToTable copies the filtered rows, so the loops below read a snapshot. Column 0 is
        ' StarID, and columns 2 to 4 are PosX to PosZ.
        Dim TmpTable As DataTable = DV_Stars.ToTable()

        ' With one match, its StarID is returned. With several, "#EMPTY" takes the first one. Any
        ' other name is resolved by exact equality with Current.StarPosX/Y/Z, and the first row
        ' that matches wins. If no row matches, the result stays 0.
        If TmpTable.Rows.Count > 0 Then
            If TmpTable.Rows.Count = 1 Then
                Stars_FindID = TmpTable.Rows(0).Item(0)
            ElseIf str = "#EMPTY" Then
                '------ Return first result
                Stars_FindID = TmpTable.Rows(0).Item(0)
            Else
                For I = 0 To TmpTable.Rows.Count - 1
                    If TmpTable.Rows(I).Item(2) = Current.StarPosX And TmpTable.Rows(I).Item(3) = Current.StarPosY And TmpTable.Rows(I).Item(4) = Current.StarPosZ Then
                        Stars_FindID = TmpTable.Rows(I).Item(0)
                        Exit For
                    End If
                Next
            End If
        End If

        '------ Search StarAddress
        If Stars_FindID = 0 And str <> "#EMPTY" And StarAddress <> Nothing Then
            DV_Stars.RowFilter = "SystemAddress =" & StarAddress
            TmpTable = DV_Stars.ToTable()

            If TmpTable.Rows.Count > 0 Then
                If TmpTable.Rows.Count = 1 Then
                    Stars_FindID = TmpTable.Rows(0).Item(0)
                ElseIf str = "#EMPTY" Then
                    '------ Return first result
                    Stars_FindID = TmpTable.Rows(0).Item(0)
                Else
                    For I = 0 To TmpTable.Rows.Count - 1
                        If TmpTable.Rows(I).Item(2) = Current.StarPosX And TmpTable.Rows(I).Item(3) = Current.StarPosY And TmpTable.Rows(I).Item(4) = Current.StarPosZ Then
                            Stars_FindID = TmpTable.Rows(I).Item(0)
                            Exit For
                        End If

                    Next

                End If

            End If

        End If

        ' Clears the read flag on the normal path so waiting writers can go on.
        Table_Query = False

    End Function
    '==============================================================
    '
    ' Return StarCount for given StarName
    '
    '==============================================================
    Public Function Stars_FindCount(str As String) As Integer


        ' There is no null or empty-view check here: str and DV_Stars must both be set before the
        ' call.
        Do Until Table_Update = False
            System.Windows.Forms.Application.DoEvents()
        Loop

        Table_Query = True
        ' The name gets the same escaping as in Stars_FindID but no UCase. The result is the
        ' number of rows that match, 0 when none do.
        If str.Contains("'") Then str = Replace(str, "'", "''")
        If str.Contains("*") Then str = Replace(str, "*", "[*]")
        DV_Stars.RowFilter = "StarName LIKE '" & str & "'"
        Dim TmpTable As DataTable = DV_Stars.ToTable()
        Table_Query = False
        Return TmpTable.Rows.Count
    End Function 'Stars Find Count
    '==============================================================
    '
    ' Return StarName for given Position (X,Y,Z) 
    '
    '==============================================================
    Public Function Stars_FindXYZ(ByVal X As Double, ByVal Y As Double, ByVal Z As Double) As String

        Do Until Table_Update = False
            System.Windows.Forms.Application.DoEvents()
        Loop

        Table_Query = True
        Stars_FindXYZ = ""
        ' All three coordinates must match exactly. The name (column 1) of the first matching row
        ' is returned, or "" when no row matches.
        DV_Stars.RowFilter = "PosX = '" & X & "' AND PosY = '" & Y & "' AND PosZ = '" & Z & "'"
        Dim TmpTable As DataTable = DV_Stars.ToTable()
        If TmpTable.Rows.Count > 0 Then
            Stars_FindXYZ = TmpTable.Rows(0).Item(1)
        End If
        Table_Query = False

    End Function 'Stars Find XYZ
    '==============================================================
    '
    ' Add a new StarEntry
    '
    '==============================================================
    Public Sub Stars_AddEntry(ID As Integer)

        ' Waits for any running lookup to finish before the table changes, then raises
        ' Table_Update so new lookups wait in turn.
        Do Until Table_Query = False
            System.Windows.Forms.Application.DoEvents()
        Loop

        Table_Update = True
        AddData_StarData(ID)
        ' The new row is built from StarData indices 1 to 19, read after AddData_StarData(ID) has
        ' been called. A key collision here throws, and Table_Update is then left True.
        Table_StarSystems.Rows.Add(StarData(1), StarData(2), StarData(3), StarData(4), StarData(5), StarData(6), StarData(7), StarData(8), StarData(9), StarData(10), StarData(11), StarData(12), StarData(13), StarData(14), StarData(15), StarData(16), StarData(17), StarData(18), StarData(19))
        DV_Stars = Table_StarSystems.DefaultView
        Table_Update = False

    End Sub 'Add new Star Entry
    '==============================================================
    '
    ' Modify an existing StarEntry
    '
    '==============================================================
    Public Sub Stars_ModEntry(ID As Integer)
        Dim I As Integer

        Do Until Table_Query = False
            System.Windows.Forms.Application.DoEvents()
        Loop

        Table_Update = True
        For I = 1 To UBound(StarData, 1)
            If IsNothing(Ar_DBStars(ID, I)) = False Then
                Table_StarSystems.Rows(ID - 1).Item(I - 1) = Ar_DBStars(ID, I)
            End If
        Next
        DV_Stars = Table_StarSystems.DefaultView
        Table_Update = False

    End Sub
    '==============================================================
    '
    ' Filters the Duplicates List for unique Entries
    '
    '==============================================================
    Public Sub Filter_Duplicates()
        Dim SQL As String
        Dim Conn As String
        Dim RowCounter As Integer


        ' The database is expected at DB\VELRELIN_Stars.db under AppPath.
        Conn = "Data Source=" & AppPath & "\DB\VELRELIN_Stars.db;"
        ' The first connection only counts the distinct names, so the array can be sized before
        ' the names are read.
        Using DBConnection As New SQLiteConnection(Conn)

            DBConnection.Open()
            SQL = "SELECT COUNT(DISTINCT StarName) FROM public_Duplicates"

            Using Command As New SQLiteCommand(SQL, DBConnection)
                AzDuplicateNames = Convert.ToInt32(Command.ExecuteScalar())
            End Using
        End Using
        SQL = "SELECT DISTINCT StarName FROM public_Duplicates ORDER BY StarName ASC"
        ' With a count of 0, ReDim to -1 gives an empty array and the read loop below adds
        ' nothing.
        ReDim Ar_DuplicateNames(AzDuplicateNames - 1)

        ' The second pass reads the names in ascending order into slots 0 to count-1. RowCounter
        ' starts at 0 because Integer locals start at zero.
        Using dbConnection As New SQLiteConnection(Conn)
            dbConnection.Open()
            Using Cmd As New SQLiteCommand(SQL, dbConnection)
                Using rdr As SQLiteDataReader = Cmd.ExecuteReader()
                    Dim i As Integer = rdr.GetOrdinal("StarName")

                    While rdr.Read()
                        Ar_DuplicateNames(RowCounter) = rdr.GetString(i)
                        RowCounter += 1
                    End While
                End Using
            End Using
        End Using

    End Sub

#End Region

#Region "RegionalMarket Methods"
    '==============================================================
    '
    ' Initialize Market Table <====== NOT USED !!!
    '
    '==============================================================
    Public Sub Initialize_MarketsTable(ByVal Arr As Object)
        Dim I, UB1 As Integer
        ' Two key columns: a row is rejected only when MarketID and MarketAddress both equal those
        ' of an existing row.
        Dim PK(1) As DataColumn
        Dim UB2 As Integer
        Dim MRow As DataRow

        Table_RMarkets = New DataTable

        Table_RMarkets.Columns.Add("MarketID", GetType(Integer))
        Table_RMarkets.Columns.Add("MarketName")
        Table_RMarkets.Columns.Add("StarID", GetType(Integer))
        Table_RMarkets.Columns.Add("StarName")
        Table_RMarkets.Columns.Add("SectorID", GetType(Integer))
        Table_RMarkets.Columns.Add("AllegianceID", GetType(Integer))
        Table_RMarkets.Columns.Add("PEcoID", GetType(Integer))
        Table_RMarkets.Columns.Add("SEcoID", GetType(Integer))
        Table_RMarkets.Columns.Add("DistanceStar", GetType(Integer))
        Table_RMarkets.Columns.Add("LastPriceDay", GetType(Integer))
        Table_RMarkets.Columns.Add("LastPriceTime")
        Table_RMarkets.Columns.Add("MarketType", GetType(Integer))
        Table_RMarkets.Columns.Add("Service_Refuel", GetType(Integer))
        Table_RMarkets.Columns.Add("Service_Repair", GetType(Integer))
        Table_RMarkets.Columns.Add("Service_Rearm", GetType(Integer))
        Table_RMarkets.Columns.Add("Service_Outfitting", GetType(Integer))
        Table_RMarkets.Columns.Add("Service_Shipyard", GetType(Integer))
        Table_RMarkets.Columns.Add("Service_Blackmarket", GetType(Integer))
        Table_RMarkets.Columns.Add("Service_HangarID", GetType(Decimal))
        Table_RMarkets.Columns.Add("Service_RareID", GetType(Decimal))
        Table_RMarkets.Columns.Add("Service_ShipyardID", GetType(Decimal))
        Table_RMarkets.Columns.Add("MarketNotes")
        Table_RMarkets.Columns.Add("RelPosX", GetType(Decimal))
        Table_RMarkets.Columns.Add("RelPosY", GetType(Decimal))
        Table_RMarkets.Columns.Add("RelPosZ", GetType(Decimal))
        Table_RMarkets.Columns.Add("Faction")
        Table_RMarkets.Columns.Add("FactionState")
        Table_RMarkets.Columns.Add("Government")
        Table_RMarkets.Columns.Add("Security")
        Table_RMarkets.Columns.Add("PlanetName")
        Table_RMarkets.Columns.Add("Service_Broker", GetType(Integer))
        Table_RMarkets.Columns.Add("Visits", GetType(Integer))
        Table_RMarkets.Columns.Add("ED_ID", GetType(Long))
        Table_RMarkets.Columns.Add("LastUpdate", GetType(Integer))
        Table_RMarkets.Columns.Add("Service_TBroker", GetType(Integer))
        Table_RMarkets.Columns.Add("Service_MBroker", GetType(Integer))
        Table_RMarkets.Columns.Add("IllegalGoods", GetType(String))
        Table_RMarkets.Columns.Add("MarketAddress", GetType(Long))
        Table_RMarkets.Columns.Add("OutfitItems", GetType(String))
        Table_RMarkets.Columns.Add("TradeItems", GetType(String))

        PK(0) = Table_RMarkets.Columns("MarketID")
        PK(1) = Table_RMarkets.Columns("MarketAddress")
        Table_RMarkets.PrimaryKey = PK

        ' As in the star loader, the first exception ends the loop and the rows loaded so far are
        ' kept.
        Try
            UB1 = UBound(Arr, 1)
            I = 0
            Do Until I > UB1

                ' Columns 0 to 4 are taken as they are. From column 5 on, DBNull becomes 0 for the
                ' typed columns and "" for the text columns: 21, 25 to 29, 36, 38 and 39.
                If IsDBNull(Arr(I, 5)) = True Then Arr(I, 5) = 0
                If IsDBNull(Arr(I, 6)) = True Then Arr(I, 6) = 0
                If IsDBNull(Arr(I, 7)) = True Then Arr(I, 7) = 0
                If IsDBNull(Arr(I, 8)) = True Then Arr(I, 8) = 0
                If IsDBNull(Arr(I, 9)) = True Then Arr(I, 9) = 0
                If IsDBNull(Arr(I, 10)) = True Then Arr(I, 10) = 0
                If IsDBNull(Arr(I, 11)) = True Then Arr(I, 11) = 0
                If IsDBNull(Arr(I, 12)) = True Then Arr(I, 12) = 0
                If IsDBNull(Arr(I, 13)) = True Then Arr(I, 13) = 0
                If IsDBNull(Arr(I, 14)) = True Then Arr(I, 14) = 0
                If IsDBNull(Arr(I, 15)) = True Then Arr(I, 15) = 0
                If IsDBNull(Arr(I, 16)) = True Then Arr(I, 16) = 0
                If IsDBNull(Arr(I, 17)) = True Then Arr(I, 17) = 0
                If IsDBNull(Arr(I, 18)) = True Then Arr(I, 18) = 0
                If IsDBNull(Arr(I, 19)) = True Then Arr(I, 19) = 0
                If IsDBNull(Arr(I, 20)) = True Then Arr(I, 20) = 0
                If IsDBNull(Arr(I, 21)) = True Then Arr(I, 21) = ""
                If IsDBNull(Arr(I, 22)) = True Then Arr(I, 22) = 0
                If IsDBNull(Arr(I, 23)) = True Then Arr(I, 23) = 0
                If IsDBNull(Arr(I, 24)) = True Then Arr(I, 24) = 0
                If IsDBNull(Arr(I, 25)) = True Then Arr(I, 25) = ""
                If IsDBNull(Arr(I, 26)) = True Then Arr(I, 26) = ""
                If IsDBNull(Arr(I, 27)) = True Then Arr(I, 27) = ""
                If IsDBNull(Arr(I, 28)) = True Then Arr(I, 28) = ""
                If IsDBNull(Arr(I, 29)) = True Then Arr(I, 29) = ""
                If IsDBNull(Arr(I, 30)) = True Then Arr(I, 30) = 0
                If IsDBNull(Arr(I, 31)) = True Then Arr(I, 31) = 0
                If IsDBNull(Arr(I, 32)) = True Then Arr(I, 32) = 0
                If IsDBNull(Arr(I, 33)) = True Then Arr(I, 33) = 0
                If IsDBNull(Arr(I, 34)) = True Then Arr(I, 34) = 0
                If IsDBNull(Arr(I, 35)) = True Then Arr(I, 35) = 0
                If IsDBNull(Arr(I, 36)) = True Then Arr(I, 36) = ""
                If IsDBNull(Arr(I, 37)) = True Then Arr(I, 37) = 0
                If IsDBNull(Arr(I, 38)) = True Then Arr(I, 38) = ""
                If IsDBNull(Arr(I, 39)) = True Then Arr(I, 39) = ""


                Table_RMarkets.Rows.Add(Arr(I, 0), Arr(I, 1), Arr(I, 2), Arr(I, 3), Arr(I, 4), Arr(I, 5), Arr(I, 6), Arr(I, 7), Arr(I, 8), Arr(I, 9), Arr(I, 10), Arr(I, 11), Arr(I, 12), Arr(I, 13), Arr(I, 14), Arr(I, 15),
                                        Arr(I, 16), Arr(I, 17), Arr(I, 18), Arr(I, 19), Arr(I, 20), Arr(I, 21), Arr(I, 22), Arr(I, 23), Arr(I, 24), Arr(I, 25), Arr(I, 26), Arr(I, 27), Arr(I, 28), Arr(I, 29), Arr(I, 30),
                                        Arr(I, 31), Arr(I, 32), Arr(I, 33), Arr(I, 34), Arr(I, 35), Arr(I, 36), Arr(I, 37), Arr(I, 38), Arr(I, 39))

                I += 1
                Application.DoEvents()
            Loop 'I

        Catch ex As Exception
        End Try

        DV_RMarkets = Table_RMarkets.DefaultView
        AzDBRegMarkets = Table_RMarkets.Rows.Count

        ' Unlike the star array, there are no spare rows: rows run from 0 to AzDBRegMarkets, and
        ' row 0 is never written.
        ReDim Ar_DBRegMarkets(AzDBRegMarkets, UBound(MarketData, 1))

        I = 0

        For Each MRow In Table_RMarkets.Rows
            I += 1
            ' Same offset as the star copy: table column n goes to array column n+1, for 40
            ' columns in all.
            Ar_DBRegMarkets(I, 1) = MRow(0)
            Ar_DBRegMarkets(I, 2) = MRow(1)
            Ar_DBRegMarkets(I, 3) = MRow(2)
            Ar_DBRegMarkets(I, 4) = MRow(3)
            Ar_DBRegMarkets(I, 5) = MRow(4)
            Ar_DBRegMarkets(I, 6) = MRow(5)
            Ar_DBRegMarkets(I, 7) = MRow(6)
            Ar_DBRegMarkets(I, 8) = MRow(7)
            Ar_DBRegMarkets(I, 9) = MRow(8)
            Ar_DBRegMarkets(I, 10) = MRow(9)
            Ar_DBRegMarkets(I, 11) = MRow(10)
            Ar_DBRegMarkets(I, 12) = MRow(11)
            Ar_DBRegMarkets(I, 13) = MRow(12)
            Ar_DBRegMarkets(I, 14) = MRow(13)
            Ar_DBRegMarkets(I, 15) = MRow(14)
            Ar_DBRegMarkets(I, 16) = MRow(15)
            Ar_DBRegMarkets(I, 17) = MRow(16)
            Ar_DBRegMarkets(I, 18) = MRow(17)
            Ar_DBRegMarkets(I, 19) = MRow(18)
            Ar_DBRegMarkets(I, 20) = MRow(19)
            Ar_DBRegMarkets(I, 21) = MRow(20)
            Ar_DBRegMarkets(I, 22) = MRow(21)
            Ar_DBRegMarkets(I, 23) = MRow(22)
            Ar_DBRegMarkets(I, 24) = MRow(23)
            Ar_DBRegMarkets(I, 25) = MRow(24)
            Ar_DBRegMarkets(I, 26) = MRow(25)
            Ar_DBRegMarkets(I, 27) = MRow(26)
            Ar_DBRegMarkets(I, 28) = MRow(27)
            Ar_DBRegMarkets(I, 29) = MRow(28)
            Ar_DBRegMarkets(I, 30) = MRow(29)
            Ar_DBRegMarkets(I, 31) = MRow(30)
            Ar_DBRegMarkets(I, 32) = MRow(31)
            Ar_DBRegMarkets(I, 33) = MRow(32)
            Ar_DBRegMarkets(I, 34) = MRow(33)
            Ar_DBRegMarkets(I, 35) = MRow(34)
            Ar_DBRegMarkets(I, 36) = MRow(35)
            Ar_DBRegMarkets(I, 37) = MRow(36)
            Ar_DBRegMarkets(I, 38) = MRow(37)
            Ar_DBRegMarkets(I, 39) = MRow(38)
            Ar_DBRegMarkets(I, 40) = MRow(39)

            Application.DoEvents()
        Next


    End Sub 'Initialize RMarketsTable
    '==============================================================
    '
    ' Retrieve Market by MarketAddress 
    '
    '==============================================================
    Public Function MarketAddress_FindID(StationAddress As Long) As Integer
        Dim TmpTable As DataTable

        MarketAddress_FindID = 0
        ' An address of 0 returns 0 without touching the view.
        If StationAddress = 0 Then Exit Function
        ' Matches on the ED_ID column, not on MarketAddress, and returns the MarketID (column 0)
        ' of the first match, or 0 when there is none. This lookup does not wait on or set the
        ' star flags.
        DV_RMarkets.RowFilter = "ED_ID =" & StationAddress
        TmpTable = DV_RMarkets.ToTable()

        If TmpTable.Rows.Count > 0 Then
            MarketAddress_FindID = TmpTable.Rows(0).Item(0)
        End If

    End Function 'Get RMarket_ID for given StationAddress

#End Region

End Module
