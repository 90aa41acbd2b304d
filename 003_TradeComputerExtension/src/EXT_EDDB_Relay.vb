Option Explicit On
Option Compare Binary
Imports System.Data.SQLite
Imports System.IO
Imports System.Net
Imports System.Threading
Imports System.Windows.Forms

''' <summary>
''' Module-level state for the EDDB and relay import: raw dump lines, lookup arrays indexed by
''' external IDs, readiness flags that waiting loops poll, and download progress. Every member is
''' shared, so the UI-thread procedures below and the block procedures started with BeginInvoke,
''' which run on thread-pool threads, read and write the same arrays and flags.
''' </summary>
Module EXT_NorriVan
#Region "Declarations EDDB DB"

    ''' <summary>
    ''' Declared as Object so it can be re-dimensioned later; Init_REF_EDDBFactions sizes it 0 To
    ''' the largest faction ID and stores each upper-cased, quote-stripped name at the index equal
    ''' to its numeric ID.
    ''' </summary>
    Public Ar_REF_Factions As Object
    ''' <summary>
    ''' Update_Relay_StationData gives it one row per core index (0 To UsedCPUCores) and as many
    ''' columns as Ar_RelayRegMarkets has, then sets it to Nothing once every block has reported
    ''' ready.
    ''' </summary>
    Public Mdata As Object
    ''' <summary>
    ''' Same lifetime as Mdata, but for the star pass: one row per core index with the column count
    ''' of Ar_DBStars, released after Update_Relay_StarSystemDatabase finishes.
    ''' </summary>
    Public SSdata As Object
    Public Ar_REF_NewStations As Object
    ''' <summary>
    ''' One raw JSON line per element. Init_REF_EDDBStardata fills it in file order, while
    ''' Init_REF_Systemdata places each line at the index of its matching Ar_DBStars row minus one;
    ''' Update_Relay_FactionDatabase scans it by substring.
    ''' </summary>
    Public Ar_REF_Stardata As Object
    ''' <summary>
    ''' Indexed by the commodity ID held in column 5 of Ar_DBGoods and holding column 1 of that
    ''' goods row; IDs with no goods row keep an empty slot.
    ''' </summary>
    Public Ar_REF_Goods As Object
    ''' <summary>
    ''' Indexed by the value in column 9 of each Ar_DBOutfitTypes row, with columns 1 to 9 copied
    ''' from that row.
    ''' </summary>
    Public Ar_REF_OutfitTypes As Object
    ''' <summary>
    ''' Two columns per station ID: column 0 holds field 9 of the last price line read for that
    ''' station, and column 1 holds semicolon-separated "commodity,sell,buy,supply" groups built by
    ''' Init_REF_EDDBPriceData.
    ''' </summary>
    Public EDDB_TradeStock As Object

    ''' <summary>
    ''' Rows 1 to AzRelayRegMarkets; Update_Relay_StationPrices uses column 33 as the row index into
    ''' EDDB_TradeStock, keeps the day number in column 10, the time text in column 11 and the price
    ''' string in column 40.
    ''' </summary>
    Public Ar_RelayRegMarkets As Object
    Public Ar_RelayNewLocations As Object
    Public Ar_RelayModLocations As Object

    ''' <summary>
    ''' NoUpdate gets one flag per core index and SSUpdate one per star row (0 To AzDBStars) right
    ''' before their parallel passes; ReDim without Preserve makes every run start from all-False
    ''' flags.
    ''' </summary>
    Public NoUpdate() As Boolean
    Public SSUpdate() As Boolean

    ''' <summary>
    ''' When True, Update_Relay_StationPrices copies the prices of every market, whatever their
    ''' timestamps.
    ''' </summary>
    Public RenewData As Boolean
    ''' <summary>
    ''' Checked after a parallel pass; when True the matching database write runs
    ''' (DB_RegMarkets_RelayUpdate or DB_StarSystems_EDDBUpdate) and it is then cleared. In the
    ''' faction update it is recomputed for each star.
    ''' </summary>
    Public DoUpdate As Boolean
    Public DL_Success As Boolean
    Public DB_Ready As Boolean
    Public Init_StarSystems_Complete As Boolean
    Public Init_Stations_Complete As Boolean
    Public Init_Prices_Complete As Boolean
    Public Init_Factions_Complete As Boolean
    ''' <summary>
    ''' Set at the end of Init_REF_EDDBStationdata; Init_REF_EDDB2VELRELINStations pumps messages
    ''' until it becomes True.
    ''' </summary>
    Public Init_REFStationData_Ready As Boolean
    Public Init_REFOutfitData_Ready As Boolean

    ''' <summary>
    ''' Set only at the end of Calc_Relay_MarketIDs, so the single-block path of
    ''' Assign_EDDBMarketID2VELRELINStations leaves it as it was.
    ''' </summary>
    Public Assign_EDDBID_Complete As Boolean

    Public Update_NewStations_Ready As Boolean
    Public Update_Stars_Ready As Boolean
    Public Update_Stations_Ready As Boolean
    Public Update_Factions_Ready As Boolean
    Public Update_Locations_Ready As Boolean

    Public Relay_Crossover_Mode As Boolean
    Public Relay_Crossover_Start As Boolean
    Public Relay_Crossover_End As Boolean

    ''' <summary>
    ''' Assigned before each parallel pass: a row count divided by UsedCPUCores with integer
    ''' division, or the whole count when there are fewer rows than cores, e.g. 100 markets on 8
    ''' cores gives 12.
    ''' </summary>
    Public BR As Integer
    Public PP_BR As Integer

    ''' <summary>
    ''' PBV_Timestamp receives the percentage reported for the timestamp download in
    ''' Client_TimeStampProgressChanged.
    ''' </summary>
    Public PBV_Timestamp As Integer
    Public PBV_Locations As Integer
    Public PBV_Commodity As Integer
    Public PBV_Faction As Integer
    Public PBV_StarSystem As Integer
    Public PBV_Station As Integer

    ''' <summary>
    ''' Row counts of the relay arrays; loops over Ar_RelayRegMarkets run from 1 to
    ''' AzRelayRegMarkets.
    ''' </summary>
    Public AzRelayRegMarkets As Integer
    Public AzRelayNewLocations As Integer
    Public AzRelayModLocations As Integer
    Public AzArr As Integer

    ''' <summary>
    ''' Reset to 0 together with AzProcessed before each parallel pass.
    ''' </summary>
    Public ProcTicks As Long

    ''' <summary>
    ''' Each is set to the extracted file's last write time (local time) after its File_Extract_
    ''' procedure has finished and deleted the archive.
    ''' </summary>
    Public Last_EDDBStarUpdate As Date
    Public Last_EDDBStationUpdate As Date
    Public Last_EDDBPriceUpdate As Date
    Public Last_EDDBFactionUpdate As Date
    Public Last_EDDBLocationUpdate As Date
    Public EDDB_Updating As Boolean
    Public Relay_Updating As Boolean
    Public EDDB_Processing As Boolean

    Public EXC_StationList As New List(Of String)
    Public Ref_Goods_Ready As Boolean

    ''' <summary>
    ''' Parallel lists filled by Init_REF_EDDBFactions: entry k of each comes from line k of the
    ''' factions CSV, with the header line at index 0, which is why consumers start at index 1.
    ''' </summary>
    Public REF_FacID As New List(Of String)
    Public REF_FacName As New List(Of String)
    Public REF_FacGov As New List(Of String)
    Public REF_FacAll As New List(Of String)
    Public REF_FacUpdate As New List(Of String)
    Public REF_FacState As New List(Of String)
    Public REF_FacStarID As New List(Of String)
    Public REF_FacInf As New List(Of String)

    Public REF_MiningSiteStarID As New List(Of Integer)
    Public REF_MiningSiteLocation As New List(Of String)
    Public REF_MiningSiteDistance As New List(Of Integer)
    Public REF_MiningSiteResources As New List(Of String)
    Public REF_MiningSiteTimestamp As New List(Of Integer)

    Public EDDB_SystemsDLReady As Boolean
    Public EDDB_LocationsDLReady As Boolean
    Public EDDB_StationsDLReady As Boolean
    Public EDDB_CommoditiesDLReady As Boolean
    Public EDDB_FactionsDLReady As Boolean

    ''' <summary>
    ''' Each is set True by its File_Extract_ procedure once the archive is unpacked and deleted;
    ''' nothing in this module sets them back to False.
    ''' </summary>
    Public EDDB_LocationsFileReady As Boolean
    Public EDDB_SystemsFileReady As Boolean
    Public EDDB_StationsFileReady As Boolean
    Public EDDB_CommoditiesFileReady As Boolean
    Public EDDB_FactionsFileReady As Boolean

    ''' <summary>
    ''' Latched by the progress handler when the timestamp download reaches 100 percent; the handler
    ''' never clears it.
    ''' </summary>
    Public EDDB_TimestampDLReady As Boolean
    Public EDDB_DownloadComplete As Boolean

    ''' <summary>
    ''' Maps each WebClient to its last reported percentage. It is not created here, so it must be
    ''' assigned and must already hold a client_Timestamp entry before any progress event reaches
    ''' the handler below.
    ''' </summary>
    Dim DownloadProgress As Dictionary(Of WebClient, Integer)

    ''' <summary>
    ''' Only client_Timestamp is read in this module, as the key whose percentage the progress
    ''' handler copies into PBV_Timestamp.
    ''' </summary>
    Dim client_StarSystems As WebClient
    Dim client_Stations As WebClient
    Dim client_Commodities As WebClient
    Dim client_Factions As WebClient
    Dim client_Timestamp As WebClient
    Dim client_Locations As WebClient

    Public EDDB_ProcessPercentTimer As New System.Windows.Forms.Timer
    Public EDDBR_TimeRun As New System.Windows.Forms.Timer

#End Region

    ''' <summary>
    ''' Handles a DownloadProgressChanged event: stores the sender's percentage, then always reads
    ''' the timestamp client's entry, so the copy into PBV_Timestamp reflects that client even when
    ''' another client raised the event.
    ''' </summary>
    Private Sub Client_TimeStampProgressChanged(sender As Object,
                                                e As DownloadProgressChangedEventArgs)
        DownloadProgress(CType(sender, WebClient)) = e.ProgressPercentage
        PBV_Timestamp = DownloadProgress(client_Timestamp)

        ' A one-way latch: once 100 percent is seen the flag stays True, and later events at 100
        ' change nothing.
        If PBV_Timestamp = 100 And EDDB_TimestampDLReady = False Then
            EDDB_TimestampDLReady = True
        End If
    End Sub

    ''' <summary>
    ''' Replaces the populated-systems JSONL with a fresh copy from its 7z archive. With no archive
    ''' present nothing happens and the ready flag keeps its value. An abort during the first wait
    ''' leaves the old file in place; an abort during the second leaves both archive and new file,
    ''' without timestamp or flag.
    ''' </summary>
    Public Sub File_Extract_Systems()
        If File.Exists(AppPath & "\EDDB_Data\EDDB_Systems_populated.7z") = True Then
            Debug_EDDB_Log("Extracting EDDB_Systems_populated.7z")
            If File.Exists(AppPath & "\EDDB_Data\EDDB_Systems_populated.jsonl") = True Then
                ' Polls until the old extract is no longer locked, pumping UI messages so the form
                ' stays responsive; AbortUpdate ends the wait as well.
                Do While FileInUse(AppPath & "\EDDB_Data\EDDB_Systems_populated.jsonl") = True And AbortUpdate = False
                    Application.DoEvents()
                Loop
                If AbortUpdate = True Then Exit Sub
                ' Deleting the old extract first means the existence check after the unpack can
                ' only succeed for the freshly written file.
                File.Delete(AppPath & "\EDDB_Data\EDDB_Systems_populated.jsonl")
            End If
            ' Shell with Wait set to True blocks until 7z exits; the "e" command extracts without
            ' folder structure into the -o directory, and every path is quoted so a space in
            ' AppPath does not split the argument.
            Shell("""" & AppPath & "\BIN\7z.EXE"" e """ & AppPath & "\EDDB_Data\EDDB_Systems_populated.7z"" -o""" & AppPath & "\EDDB_Data\""", vbHide, True)

            ' Both conditions must hold before the archive is removed: the extract exists and the
            ' archive is no longer held open.
            Do Until File.Exists(AppPath & "\EDDB_Data\EDDB_Systems_populated.jsonl") = True And
                     FileInUse(AppPath & "\EDDB_Data\EDDB_Systems_populated.7z") = False
                If AbortUpdate = True Then Exit Do
                Application.DoEvents()
            Loop
            If AbortUpdate = False Then
                ' The archive is deleted only on success, so a later call finds no archive and
                ' does nothing until a new download arrives.
                File.Delete(AppPath & "\EDDB_Data\EDDB_Systems_populated.7z")
                Debug_EDDB_Log("Extracted EDDB_Systems_populated.7z")
                Last_EDDBStarUpdate = File.GetLastWriteTime(AppPath & "\EDDB_Data\EDDB_Systems_populated.jsonl")
                EDDB_SystemsFileReady = True
            End If
        End If

    End Sub

    ''' <summary>
    ''' Same wait, delete, unpack, wait and delete sequence as File_Extract_Systems, applied to the
    ''' stations archive and its JSONL extract.
    ''' </summary>
    Public Sub File_Extract_Stations()
        If File.Exists(AppPath & "\EDDB_Data\EDDB_Stations.7z") = True Then
            Debug_EDDB_Log("Extracting EDDB_Stations.7z")

            If File.Exists(AppPath & "\EDDB_Data\EDDB_Stations.jsonl") = True Then
                Do While FileInUse(AppPath & "\EDDB_Data\EDDB_Stations.jsonl") = True And AbortUpdate = False
                    Application.DoEvents()
                Loop
                If AbortUpdate = True Then Exit Sub
                File.Delete(AppPath & "\EDDB_Data\EDDB_Stations.jsonl")
            End If

            ' Blocks until 7z exits; the JSONL extract is written next to the archive in
            ' EDDB_Data.
            Shell("""" & AppPath & "\BIN\7z.EXE"" e """ & AppPath & "\EDDB_Data\EDDB_Stations.7z"" -o""" & AppPath & "\EDDB_Data\""", vbHide, True)

            Do Until File.Exists(AppPath & "\EDDB_Data\EDDB_Stations.jsonl") = True And
                     FileInUse(AppPath & "\EDDB_Data\EDDB_Stations.7z") = False
                If AbortUpdate = True Then Exit Do
                Application.DoEvents()
            Loop
            If AbortUpdate = False Then
                File.Delete(AppPath & "\EDDB_Data\EDDB_Stations.7z")
                Debug_EDDB_Log("Extracted EDDB_Stations.7z")
                ' Init_REF_EDDBStationdata reads this extract later, so this timestamp describes
                ' the data that pass loads.
                Last_EDDBStationUpdate = File.GetLastWriteTime(AppPath & "\EDDB_Data\EDDB_Stations.jsonl")
                EDDB_StationsFileReady = True
            End If
        End If

    End Sub

    ''' <summary>
    ''' Same sequence for the prices archive; its extract is a CSV that Init_REF_EDDBPriceData reads
    ''' twice, once for its last line and once in full.
    ''' </summary>
    Public Sub File_Extract_Commodities()
        If File.Exists(AppPath & "\EDDB_Data\EDDB_Prices.7z") = True Then
            Debug_EDDB_Log("Extracting EDDB_Prices.7z")
            If File.Exists(AppPath & "\EDDB_Data\EDDB_Prices.csv") = True Then
                Do While FileInUse(AppPath & "\EDDB_Data\EDDB_Prices.csv") = True And AbortUpdate = False
                    Application.DoEvents()
                Loop
                If AbortUpdate = True Then Exit Sub
                File.Delete(AppPath & "\EDDB_Data\EDDB_Prices.csv")
            End If

            Shell("""" & AppPath & "\BIN\7z.EXE"" e """ & AppPath & "\EDDB_Data\EDDB_Prices.7z"" -o""" & AppPath & "\EDDB_Data\""", vbHide, True)

            Do Until File.Exists(AppPath & "\EDDB_Data\EDDB_Prices.csv") = True And
                    FileInUse(AppPath & "\EDDB_Data\EDDB_Prices.7z") = False
                If AbortUpdate = True Then Exit Do
                Application.DoEvents()
            Loop
            ' On abort the archive stays, so the next call unpacks it again from scratch.
            If AbortUpdate = False Then
                File.Delete(AppPath & "\EDDB_Data\EDDB_Prices.7z")
                Debug_EDDB_Log("Extracted EDDB_Prices.7z")
                Last_EDDBPriceUpdate = File.GetLastWriteTime(AppPath & "\EDDB_Data\EDDB_Prices.csv")
                EDDB_CommoditiesFileReady = True
            End If
        End If

    End Sub

    ''' <summary>
    ''' Same sequence for the factions archive; its CSV extract is the input of
    ''' Init_REF_EDDBFactions.
    ''' </summary>
    Public Sub File_Extract_Factions()
        If File.Exists(AppPath & "\EDDB_Data\EDDB_Factions.7z") = True Then
            Debug_EDDB_Log("Extracting EDDB_Factions.7z")
            If File.Exists(AppPath & "\EDDB_Data\EDDB_Factions.csv") = True Then
                Do While FileInUse(AppPath & "\EDDB_Data\EDDB_Factions.csv") = True And AbortUpdate = False
                    Application.DoEvents()
                Loop
                If AbortUpdate = True Then Exit Sub
                File.Delete(AppPath & "\EDDB_Data\EDDB_Factions.csv")
            End If

            Shell("""" & AppPath & "\BIN\7z.EXE"" e """ & AppPath & "\EDDB_Data\EDDB_Factions.7z"" -o""" & AppPath & "\EDDB_Data\""", vbHide, True)

            Do Until File.Exists(AppPath & "\EDDB_Data\EDDB_Factions.csv") = True And
                     FileInUse(AppPath & "\EDDB_Data\EDDB_Factions.7z") = False
                If AbortUpdate = True Then Exit Do
                Application.DoEvents()
            Loop
            If AbortUpdate = False Then
                File.Delete(AppPath & "\EDDB_Data\EDDB_Factions.7z")
                Debug_EDDB_Log("Extracted EDDB_Factions.7z")
                Last_EDDBFactionUpdate = File.GetLastWriteTime(AppPath & "\EDDB_Data\EDDB_Factions.csv")
                EDDB_FactionsFileReady = True
            End If
        End If

    End Sub

    ''' <summary>
    ''' Same sequence for the attractions archive, with its JSONL extract and
    ''' Last_EDDBLocationUpdate as the recorded timestamp.
    ''' </summary>
    Public Sub File_Extract_Locations()
        If File.Exists(AppPath & "\EDDB_Data\EDDB_Attractions.7z") = True Then
            Debug_EDDB_Log("Extracting EDDB_Attractions.7z")

            If File.Exists(AppPath & "\EDDB_Data\EDDB_Attractions.jsonl") = True Then
                Do While FileInUse(AppPath & "\EDDB_Data\EDDB_Attractions.jsonl") = True And AbortUpdate = False
                    Application.DoEvents()
                Loop
                If AbortUpdate = True Then Exit Sub
                File.Delete(AppPath & "\EDDB_Data\EDDB_Attractions.jsonl")
            End If

            Shell("""" & AppPath & "\BIN\7z.EXE"" e """ & AppPath & "\EDDB_Data\EDDB_Attractions.7z"" -o""" & AppPath & "\EDDB_Data\""", vbHide, True)

            Do Until File.Exists(AppPath & "\EDDB_Data\EDDB_Attractions.jsonl") = True And
                     FileInUse(AppPath & "\EDDB_Data\EDDB_Attractions.7z") = False
                If AbortUpdate = True Then Exit Do
                Application.DoEvents()
            Loop
            If AbortUpdate = False Then
                File.Delete(AppPath & "\EDDB_Data\EDDB_Attractions.7z")
                Debug_EDDB_Log("Extracted EDDB_Attractions.7z")
                Last_EDDBLocationUpdate = File.GetLastWriteTime(AppPath & "\EDDB_Data\EDDB_Attractions.jsonl")
                EDDB_LocationsFileReady = True
            End If
        End If

    End Sub

    ''' <summary>
    ''' Runs its body once until something clears Init_StarSystems_Complete; star lines are read
    ''' before station lines, and Query_ED_ReferenceIDs runs only after both reads have returned.
    ''' </summary>
    Public Sub Init_REF_EDDB2VELRELINStarSystems()
        If Init_StarSystems_Complete = False Then
            ChkEliteProcess()
            EvalCPUCores()
            Init_REF_EDDBStardata()
            Init_REF_EDDBStationdata()
            Query_ED_ReferenceIDs()
            Init_StarSystems_Complete = True
        End If
    End Sub

    ''' <summary>
    ''' Loads every line of the populated-systems JSONL into Ar_REF_Stardata in file order, so
    ''' element n holds line n + 1 of the file.
    ''' </summary>
    Public Sub Init_REF_EDDBStardata()
        Dim Zeile As Integer
        Dim Needed As TimeSpan

        Dim Start As DateTime = Date.UtcNow()

        ' Preallocates 10,000,001 slots to avoid growing per line; the file must not hold more
        ' lines than that.
        ReDim Ar_REF_Stardata(0 To 10000000)
        Zeile = 0

        Using loadEDDBStars = New StreamReader(AppPath & "\EDDB_Data\EDDB_Systems_populated.jsonl")
            Debug_EDDB_Log("Reading EDDB_Systems into Memory")
            While Not loadEDDBStars.EndOfStream
                Ar_REF_Stardata(Zeile) = loadEDDBStars.ReadLine()
                Zeile += 1
                Application.DoEvents()
                ' On abort the array is set to Nothing, so later code never sees a half-read list;
                ' the Using block still disposes the reader.
                If EDDB_Breaker = True Then
                    Ar_REF_Stardata = Nothing
                    loadEDDBStars.Close()
                    Exit Sub
                End If
            End While
            loadEDDBStars.Close()
            ' Shrinks to the lines actually read, e.g. 3 lines give Zeile 3 and bounds 0 To 2.
            ReDim Preserve Ar_REF_Stardata(0 To Zeile - 1)
        End Using

        Needed = Date.UtcNow - Start
        Debug_EDDB_Log("Reading EDDB_Systems completed in " & Needed.Seconds & " secs")

    End Sub

    ''' <summary>
    ''' Loads every station line into Ar_REF_Stationdata and keeps the largest "id" value returned
    ''' by GetSystem in MaxID_EDDBStationData, which Init_REF_EDDB2VELRELINStations uses as the
    ''' upper row bound of Ar_REF_Stations.
    ''' </summary>
    Public Sub Init_REF_EDDBStationdata()
        Dim Zeile As Integer
        Dim Start As DateTime
        Dim Needed As TimeSpan
        Dim SearchVariable As String = "id"
        Dim SystemID As Integer

        SystemID = 0

        Start = Date.UtcNow()

        If File.Exists(AppPath & "\EDDB_Data\EDDB_Stations.jsonl") = True Then
            Zeile = 0
            Debug_EDDB_Log("Reading EDDB_Stations into Memory")

            Using loadEDDBStations = New StreamReader(AppPath & "\EDDB_Data\EDDB_Stations.jsonl")
                ReDim Ar_REF_Stationdata(0 To 10000000)

                While Not loadEDDBStations.EndOfStream
                    Ar_REF_Stationdata(Zeile) = loadEDDBStations.ReadLine()
                    SystemID = CInt(GetSystem(SearchVariable, SystemID, CStr(Ar_REF_Stationdata(Zeile))))
                    ' Only raises MaxID_EDDBStationData, never lowers it, so the value carries
                    ' over from any earlier call.
                    If SystemID > MaxID_EDDBStationData Then MaxID_EDDBStationData = SystemID
                    Zeile += 1
                    Application.DoEvents()
                    ' Abort drops the partial array and returns before Init_REFStationData_Ready
                    ' is set.
                    If EDDB_Breaker = True Then
                        Ar_REF_Stationdata = Nothing
                        loadEDDBStations.Close()
                        Exit Sub
                    End If
                End While
                loadEDDBStations.Close()
                ReDim Preserve Ar_REF_Stationdata(0 To Zeile - 1)
            End Using
        End If

        Needed = Date.UtcNow - Start
        Debug_EDDB_Log("Reading EDDB_Stations completed in " & Needed.Seconds & " secs")

        ' Set after the If, so a missing stations file still releases the waiting loop in
        ' Init_REF_EDDB2VELRELINStations.
        Init_REFStationData_Ready = True
    End Sub

    ''' <summary>
    ''' Builds Ar_REF_Stations from the loaded station lines by splitting the work over block
    ''' procedures. Example: 10 lines (uboundREF 9) on 4 cores gives BR 9 \ 4 = 2 and four blocks; 3
    ''' lines on 4 cores gives BR 3 and only Block1.
    ''' </summary>
    Public Sub Init_REF_EDDB2VELRELINStations()
        ' Pumps messages until Init_REF_EDDBStationdata has finished, so this can be called while
        ' the read is still running.
        Do Until Init_REFStationData_Ready
            Application.DoEvents()
        Loop

        Dim uboundREF As Integer = UBound(Ar_REF_Stationdata)
        Dim Finished As DateTime
        Dim Needed As TimeSpan
        Dim Start As DateTime = Date.UtcNow()

        ' With one line or none the pass is skipped and Init_Stations_Complete keeps its value.
        If uboundREF >= 1 Then
            ChkEliteProcess()
            EvalCPUCores()

            ' Rows run 0 To MaxID_EDDBStationData and columns 0 To 5, so a station ID can be used
            ' directly as the row index.
            ReDim Ar_REF_Stations(0 To MaxID_EDDBStationData, 5)

            ' Index 0 is unused; flags 1 To UsedCPUCores are one per block, and ReDim clears them
            ' all to False.
            ReDim PP_EDDB_REF_Stations_BlockReady(0 To UsedCPUCores)

            ProcTicks = 0
            AzProcessed = 0

            Debug_EDDB_Log("Creating VELRELIN to EDDB Station ID reference with " & UsedCPUCores & " CPU cores")

            If uboundREF < UsedCPUCores Then
                BR = uboundREF + 1
                ' BeginInvoke runs the block on a thread-pool thread while this UI thread polls
                ' its ready flag.
                Call New Action(AddressOf C32_EDDB_REF_Stations_Block1).BeginInvoke(Nothing, Nothing)
                Do Until PP_EDDB_REF_Stations_BlockReady(1)
                    Application.DoEvents()
                    If EDDB_Breaker = True Then
                        Ar_REF_Stations = Nothing
                        Exit Sub
                    End If
                Loop
                ' Cleared after the wait so a later run cannot mistake a stale True for
                ' completion.
                PP_EDDB_REF_Stations_BlockReady(1) = False
            Else
                BR = uboundREF \ UsedCPUCores
                Calc_EDDB_REF_Stations(UsedCPUCores)
            End If

            Finished = Date.UtcNow()
            Needed = Finished - Start
            Debug_EDDB_Log("Created VELRELIN to EDDB Station ID reference in " & Needed.Seconds & " secs")

            ' An abort noticed after the blocks are done still keeps Init_Stations_Complete from
            ' being set.
            If EDDB_Breaker = True Then Exit Sub

            Init_Stations_Complete = True
        End If
    End Sub

    ''' <summary>
    ''' Starts Block1 to BlockN where N is pCores, then waits for each in turn. pCores must be
    ''' between 1 and 32, the number of block procedures launched here; every flag index it waits on
    ''' must have been sized by the caller.
    ''' </summary>
    Public Sub Calc_EDDB_REF_Stations(pCores As Integer)

        Call New Action(AddressOf C32_EDDB_REF_Stations_Block1).BeginInvoke(Nothing, Nothing)
        If pCores > 1 Then Call New Action(AddressOf C32_EDDB_REF_Stations_Block2).BeginInvoke(Nothing, Nothing)
        If pCores > 2 Then Call New Action(AddressOf C32_EDDB_REF_Stations_Block3).BeginInvoke(Nothing, Nothing)
        If pCores > 3 Then Call New Action(AddressOf C32_EDDB_REF_Stations_Block4).BeginInvoke(Nothing, Nothing)
        If pCores > 4 Then Call New Action(AddressOf C32_EDDB_REF_Stations_Block5).BeginInvoke(Nothing, Nothing)
        If pCores > 5 Then Call New Action(AddressOf C32_EDDB_REF_Stations_Block6).BeginInvoke(Nothing, Nothing)
        If pCores > 6 Then Call New Action(AddressOf C32_EDDB_REF_Stations_Block7).BeginInvoke(Nothing, Nothing)
        If pCores > 7 Then Call New Action(AddressOf C32_EDDB_REF_Stations_Block8).BeginInvoke(Nothing, Nothing)
        If pCores > 8 Then Call New Action(AddressOf C32_EDDB_REF_Stations_Block9).BeginInvoke(Nothing, Nothing)
        If pCores > 9 Then Call New Action(AddressOf C32_EDDB_REF_Stations_Block10).BeginInvoke(Nothing, Nothing)
        If pCores > 10 Then Call New Action(AddressOf C32_EDDB_REF_Stations_Block11).BeginInvoke(Nothing, Nothing)
        If pCores > 11 Then Call New Action(AddressOf C32_EDDB_REF_Stations_Block12).BeginInvoke(Nothing, Nothing)
        If pCores > 12 Then Call New Action(AddressOf C32_EDDB_REF_Stations_Block13).BeginInvoke(Nothing, Nothing)
        If pCores > 13 Then Call New Action(AddressOf C32_EDDB_REF_Stations_Block14).BeginInvoke(Nothing, Nothing)
        If pCores > 14 Then Call New Action(AddressOf C32_EDDB_REF_Stations_Block15).BeginInvoke(Nothing, Nothing)
        If pCores > 15 Then Call New Action(AddressOf C32_EDDB_REF_Stations_Block16).BeginInvoke(Nothing, Nothing)
        If pCores > 16 Then Call New Action(AddressOf C32_EDDB_REF_Stations_Block17).BeginInvoke(Nothing, Nothing)
        If pCores > 17 Then Call New Action(AddressOf C32_EDDB_REF_Stations_Block18).BeginInvoke(Nothing, Nothing)
        If pCores > 18 Then Call New Action(AddressOf C32_EDDB_REF_Stations_Block19).BeginInvoke(Nothing, Nothing)
        If pCores > 19 Then Call New Action(AddressOf C32_EDDB_REF_Stations_Block20).BeginInvoke(Nothing, Nothing)
        If pCores > 20 Then Call New Action(AddressOf C32_EDDB_REF_Stations_Block21).BeginInvoke(Nothing, Nothing)
        If pCores > 21 Then Call New Action(AddressOf C32_EDDB_REF_Stations_Block22).BeginInvoke(Nothing, Nothing)
        If pCores > 22 Then Call New Action(AddressOf C32_EDDB_REF_Stations_Block23).BeginInvoke(Nothing, Nothing)
        If pCores > 23 Then Call New Action(AddressOf C32_EDDB_REF_Stations_Block24).BeginInvoke(Nothing, Nothing)
        If pCores > 24 Then Call New Action(AddressOf C32_EDDB_REF_Stations_Block25).BeginInvoke(Nothing, Nothing)
        If pCores > 25 Then Call New Action(AddressOf C32_EDDB_REF_Stations_Block26).BeginInvoke(Nothing, Nothing)
        If pCores > 26 Then Call New Action(AddressOf C32_EDDB_REF_Stations_Block27).BeginInvoke(Nothing, Nothing)
        If pCores > 27 Then Call New Action(AddressOf C32_EDDB_REF_Stations_Block28).BeginInvoke(Nothing, Nothing)
        If pCores > 28 Then Call New Action(AddressOf C32_EDDB_REF_Stations_Block29).BeginInvoke(Nothing, Nothing)
        If pCores > 29 Then Call New Action(AddressOf C32_EDDB_REF_Stations_Block30).BeginInvoke(Nothing, Nothing)
        If pCores > 30 Then Call New Action(AddressOf C32_EDDB_REF_Stations_Block31).BeginInvoke(Nothing, Nothing)
        If pCores > 31 Then Call New Action(AddressOf C32_EDDB_REF_Stations_Block32).BeginInvoke(Nothing, Nothing)

        ' Waits in block order; a block that finishes early simply leaves its flag True until its
        ' turn. On abort the array is dropped and the remaining flags stay as they are, while
        ' blocks already started keep running.
        For Block As Integer = 1 To pCores
            Do Until PP_EDDB_REF_Stations_BlockReady(Block) = True
                Application.DoEvents()
                If EDDB_Breaker = True Then
                    Ar_REF_Stations = Nothing
                    Exit Sub
                End If
            Loop
            PP_EDDB_REF_Stations_BlockReady(Block) = False
        Next

    End Sub

    ''' <summary>
    ''' The order matters: Init_REF_EDDBPriceData translates commodity IDs through Ar_REF_Goods and
    ''' filters on its upper bound, so the goods table must be built first.
    ''' </summary>
    Public Sub Init_REF_EDDB2VELRELINGoods()
        Calc_REF_EDDB2VELRELINGoods()
        Init_REF_EDDBPriceData()
        Init_Prices_Complete = True
    End Sub

    ''' <summary>
    ''' Two passes over Ar_DBGoods: the first finds the largest ID in column 5, the second fills
    ''' Ar_REF_Goods at those IDs. Example: IDs 3 and 7 give bounds 0 To 7 with slots 3 and 7
    ''' filled. A repeated ID keeps the later row; no goods rows give a single slot.
    ''' </summary>
    Public Sub Calc_REF_EDDB2VELRELINGoods()
        Dim UBoundData As Integer = 0
        Dim Needed As TimeSpan
        Dim Start As DateTime

        Start = Date.UtcNow()
        Debug_EDDB_Log("Creating VELRELIN to EDDB Commodity ID reference")

        Try
            For AZ As Long = 1 To AzGoods
                Application.DoEvents()
                If Ar_DBGoods(AZ, 5) > UBoundData Then UBoundData = Ar_DBGoods(AZ, 5)
            Next

            ' Lowered while the table is rebuilt, and raised only after both passes complete.
            Ref_Goods_Ready = False
            ReDim Ar_REF_Goods(0 To UBoundData)

            For AZ As Long = 1 To AzGoods
                Application.DoEvents()
                Ar_REF_Goods(Ar_DBGoods(AZ, 5)) = Ar_DBGoods(AZ, 1)
            Next

            Ref_Goods_Ready = True

            If EDDB_Breaker Then Exit Sub
        Catch ex As Exception
            If RelayLog = False Then
                RelayLog = True
                Debug_EDDB_Create()
            End If
            Debug_EDDB_Log("ISSUE: Failed to create REF_Goods array with" & vbCrLf & ex.ToString)
        End Try

        Needed = Date.UtcNow - Start
        Debug_EDDB_Log("Created VELRELIN to EDDB Commodity ID reference in " & Needed.Seconds & " secs")

    End Sub

    ''' <summary>
    ''' Builds EDDB_TradeStock from the prices CSV. Field 1 is the station ID, 2 the EDDB commodity
    ''' ID, 3 supply, 5 sell, 6 buy and 9 the value kept in column 0. Lines whose commodity ID
    ''' exceeds Ar_REF_Goods or whose station ID exceeds the array are skipped.
    ''' </summary>
    Public Sub Init_REF_EDDBPriceData()
        Dim s() As String
        Dim Start As DateTime = Date.UtcNow()
        Dim Needed As TimeSpan

        Debug_EDDB_Log("Reading EDDB_Prices into Memory")

        ' Reads the file once just for its last line; this call is outside the Try, so a missing
        ' file raises to the caller.
        Dim LastLine As String() = File.ReadLines(AppPath & "\EDDB_Data\EDDB_Prices.csv").Last.Split(","c)
        ' Sizes the table to the last line's station ID plus 100000 spare rows, e.g. a last
        ' station 4512 gives rows 0 To 104512.
        Dim StationID As Integer = CInt(LastLine(1).Trim) + 100000
        Dim CommodityID, Sell, Buy, Supply As Integer
        Dim EDDBSend As String

        ReDim EDDB_TradeStock(0 To StationID, 1)

        Try
            Using EDDB_Trades As New StreamReader(AppPath & "\EDDB_Data\EDDB_Prices.csv")
                ' Discards the header line.
                EDDB_Trades.ReadLine()
                While Not EDDB_Trades.EndOfStream
                    s = EDDB_Trades.ReadLine().Split(","c)
                    If IsNothing(s) = False Then
                        If CInt(s(2).Trim) <= UBound(Ar_REF_Goods) Then
                            StationID = CInt(s(1).Trim)
                            If IsNothing(EDDB_TradeStock) = False And IsDBNull(EDDB_TradeStock) = False Then
                                If StationID <= UBound(EDDB_TradeStock) Then
                                    EDDB_TradeStock(StationID, 0) = s(9).Trim
                                    ' A commodity ID with no goods row reads an empty slot, which
                                    ' CInt turns into 0.
                                    CommodityID = CInt(Ar_REF_Goods(CInt(s(2).Trim)))
                                    Sell = CInt(s(5).Trim)
                                    Buy = CInt(s(6).Trim)
                                    Supply = CInt(s(3).Trim)
                                    ' The first group for a station has no leading separator
                                    ' because the cell starts as Nothing. Example: commodity 5
                                    ' sell 120 buy 110 supply 400, then 9 with 30, 0, 0 give
                                    ' "5,120,110,400;9,30,0,0".
                                    If IsNothing(EDDB_TradeStock(StationID, 1)) = False Then
                                        EDDB_TradeStock(StationID, 1) &= ";"
                                    End If
                                    EDDBSend = CommodityID & "," & Sell & "," & Buy & "," & Supply
                                    EDDB_TradeStock(StationID, 1) &= EDDBSend
                                End If
                            End If
                        End If
                    End If
                    Application.DoEvents()
                    If EDDB_Breaker = True Then
                        EDDB_TradeStock = Nothing
                        EDDB_Trades.Close()
                        Exit Sub
                    End If
                End While
                EDDB_Trades.Close()
            End Using
        Catch e As Exception
            Debug_Errorlog(e.ToString, "")
        End Try

        Needed = Date.UtcNow - Start
        Debug_EDDB_Log("Reading EDDB_Prices completed in " & Needed.Seconds & " secs")
    End Sub

    ''' <summary>
    ''' Indexes outfit rows by the value in their column 9 and copies columns 1 to 9. Rows are sized
    ''' to UBound(Ar_DBOutfitTypes) + 1000, e.g. 500 gives 0 To 1500; a column-9 value above that
    ''' raises an index error.
    ''' </summary>
    Public Sub Init_REF_EDDBOutfitData()
        ReDim Ar_REF_OutfitTypes(0 To UBound(Ar_DBOutfitTypes) + 1000, 9)

        Dim Start As DateTime = Date.UtcNow()
        Dim Needed As TimeSpan

        Debug_EDDB_Log("Creating VELRELIN to EDDB Outfit ID reference")
        For AZ As Long = 1 To AzDBOutfitTypes
            For AZX As Integer = 1 To 9
                Application.DoEvents()
                Ar_REF_OutfitTypes(Ar_DBOutfitTypes(AZ, 9), AZX) = Ar_DBOutfitTypes(AZ, AZX)
            Next
        Next

        Needed = Date.UtcNow - Start
        Debug_EDDB_Log("Created VELRELIN to EDDB Outfit ID reference in " & Needed.Seconds & " secs")

        Init_REFOutfitData_Ready = True
    End Sub

    ''' <summary>
    ''' Parses the factions CSV into the REF_Fac lists (field 0 ID, 1 name, 2 update, 4 government,
    ''' 6 allegiance, 7 star ID) and then builds Ar_REF_Factions by ID. The lists are recreated only
    ''' when the file exists, so without it the previous contents stay.
    ''' </summary>
    Public Sub Init_REF_EDDBFactions()
        Dim FacID As Integer
        Dim MaxFacID As Integer
        Dim Start As DateTime
        Dim Needed As TimeSpan
        Dim spb As String()
        Start = Date.UtcNow()

        Debug_EDDB_Log("Reading EDDB_Factions into Memory")

        If File.Exists(AppPath & "\EDDB_Data\EDDB_Factions.csv") = True Then
            REF_FacID = New List(Of String)
            REF_FacName = New List(Of String)
            REF_FacGov = New List(Of String)
            REF_FacAll = New List(Of String)
            REF_FacUpdate = New List(Of String)
            REF_FacState = New List(Of String)
            REF_FacStarID = New List(Of String)

            Using loadVELRELINFacts = New StreamReader(AppPath & "\EDDB_Data\EDDB_Factions.csv")
                Do Until loadVELRELINFacts.EndOfStream
                    Dim line As String = loadVELRELINFacts.ReadLine()
                    Dim Mod_Faction As Boolean
                    Mod_Faction = False

                    Dim SuchText As String = line
                    ' Finds the first quoted span; with no quote both positions are 0 and the line
                    ' is split unchanged.
                    Dim StartPos As Integer = InStr(SuchText, Chr(34), CompareMethod.Binary)
                    Dim EndPos As Integer = InStr(StartPos + 1, SuchText, Chr(34), CompareMethod.Binary)
                    Dim ModText As String

                    If StartPos <> EndPos Then
                        ModText = Mid(SuchText, StartPos + 1, EndPos - StartPos - 1)
                        ' Commas inside the quoted name are swapped for "#Komma#" so Split does
                        ' not cut the name. Example: 7,"Alpha, Beta",... keeps "Alpha#Komma#Beta"
                        ' in field 1, and the commas are restored when the name is added.
                        If ModText.Contains(",") Then
                            Dim Replaced As String = Replace(ModText, ",", "#Komma#", 1, -1, CompareMethod.Binary)
                            Mod_Faction = True
                            line = Replace(line, ModText, Replaced, 1, -1, CompareMethod.Binary)
                        End If
                    End If

                    spb = line.Split(","c)
                    REF_FacID.Add(spb(0).Trim)
                    If Mod_Faction = True Then
                        ' This branch keeps the quotes and the original case; the unmodified
                        ' branch strips quotes and upper-cases. The later fill and
                        ' Update_Relay_FactionDatabase strip and upper-case again, so both forms
                        ' compare alike there.
                        REF_FacName.Add(Replace(spb(1).Trim, "#Komma#", ",", 1, -1, CompareMethod.Binary))
                    Else
                        REF_FacName.Add(UCase(Replace(spb(1).Trim, Chr(34), "", 1, -1, CompareMethod.Binary)))
                    End If
                    REF_FacUpdate.Add(spb(2).Trim)
                    REF_FacGov.Add(spb(4).Trim)
                    REF_FacAll.Add(spb(6).Trim)
                    REF_FacStarID.Add(spb(7).Trim)

                    ' FacID counts lines from 0, so the header line is left out of the maximum ID,
                    ' and CInt never sees its text.
                    If FacID <> 0 Then
                        If CInt(spb(0).Trim) > MaxFacID Then MaxFacID = CInt(spb(0).Trim)
                    End If

                    FacID += 1
                    ' Abort leaves the lists partly filled and returns before
                    ' Init_Factions_Complete is set.
                    If EDDB_Breaker = True Then
                        loadVELRELINFacts.Close()
                        Exit Sub
                    End If
                Loop
                loadVELRELINFacts.Close()
            End Using

            ReDim Ar_REF_Factions(0 To MaxFacID)

            ' Starts at 1 to skip the header; the "id" test also skips any line whose first field
            ' is that header text.
            For i = 1 To REF_FacName.Count - 1
                If REF_FacName(i) <> "" Then
                    If REF_FacID(i) <> "id" Then _
                        Ar_REF_Factions(CInt(REF_FacID(i))) =
                        UCase(Replace(REF_FacName(i), Chr(34), "", 1, -1, CompareMethod.Binary))
                End If
                If EDDB_Breaker = True Then Exit Sub
            Next
        End If

        Needed = Date.UtcNow - Start
        Debug_EDDB_Log("Reading EDDB_Factions completed in " & Needed.Seconds & " secs")

        Init_Factions_Complete = True
    End Sub

    ''' <summary>
    ''' Places each line of DUMP\Systems.jsonl at the array index of the star row with the same
    ''' system address, using a dictionary to avoid a search per line. A repeated address keeps its
    ''' first row, lines with no matching row are dropped, and stars with no line keep an empty
    ''' slot.
    ''' </summary>
    Public Sub Init_REF_Systemdata()
        Dim Zeile As Integer
        Dim Treffer As Integer
        Dim Needed As TimeSpan
        Dim SystemAdr As String
        Dim StarIndex As New Dictionary(Of String, Integer)

        Dim Start As DateTime = Date.UtcNow()

        ' Column 18 of Ar_DBStars holds the system address that leads each line of Systems.jsonl
        ' ({"id64":address,...}). Star row i lands at index i - 1, where the C32_Stars blocks read it.
        For Zeile = 1 To AzDBStars
            SystemAdr = CStr(Ar_DBStars(Zeile, 18))
            If StarIndex.ContainsKey(SystemAdr) = False Then StarIndex.Add(SystemAdr, Zeile - 1)
        Next

        ' Exactly one slot per star row, 0 To AzDBStars - 1.
        ReDim Ar_REF_Stardata(0 To AzDBStars - 1)
        Treffer = 0

        Using loadRelayStars = New StreamReader(AppPath & "\DUMP\Systems.jsonl")
            Debug_EDDB_Log("Reading Systems into Memory")
            While Not loadRelayStars.EndOfStream
                Dim line As String = loadRelayStars.ReadLine()
                ' The key is the text between the first colon and the first comma, e.g.
                ' {"id64":12345,"name":... yields 12345.
                Dim pre As Integer = InStr(line, ":") + 1
                Dim post As Integer = InStr(line, ",")
                SystemAdr = Mid(line, pre, post - pre)

                If StarIndex.ContainsKey(SystemAdr) = True Then
                    Ar_REF_Stardata(StarIndex(SystemAdr)) = line
                    Treffer += 1

                    If VELRELIN_Launcher_UI.Visible = True Then
                        ' Treffer counts matched lines, e.g. 250 of 1000 stars gives 25; the clamp
                        ' keeps the bar at 100 when the file repeats an address.
                        Dim Percent As Integer = CInt(Treffer / AzDBStars * 100)
                        If Percent > 100 Then Percent = 100
                        VELRELIN_Launcher_UI.EDDB_Progressbar.Value = Percent
                    End If
                End If

                Application.DoEvents()
                ' An abort leaves the array partly filled, so blocks that still run find their rows.
                If EDDB_Breaker = True Then
                    loadRelayStars.Close()
                    Exit Sub
                End If
            End While
            loadRelayStars.Close()
        End Using

        ' Clearing the dictionary releases its entries before the timing is logged.
        StarIndex.Clear()

        Needed = Date.UtcNow - Start
        Debug_EDDB_Log("Reading Systems completed in " & Needed.Seconds & " secs")
    End Sub

    ''' <summary>
    ''' Same dictionary mapping as Init_REF_Systemdata, keyed on market ID, for DUMP\Stations.jsonl;
    ''' a repeated market ID keeps its first row.
    ''' </summary>
    Public Sub Init_REF_Stationdata(AzMarkets As Long, Ar_Markets As Object)
        Dim Treffer As Integer
        Dim Needed As TimeSpan
        Dim MarketID As String
        Dim MarketIndex As New Dictionary(Of String, Integer)

        Dim Start As DateTime = Date.UtcNow()

        ' Column 38 holds the market ID that leads each line of Stations.jsonl. Market row i lands
        ' in StationStr(i - 1), where the C32_Station and C32_Relay_Station blocks read it.
        For Zeile As Integer = 1 To CInt(AzMarkets)
            MarketID = CStr(Ar_Markets(Zeile, 38))
            If MarketIndex.ContainsKey(MarketID) = False Then MarketIndex.Add(MarketID, Zeile - 1)
        Next

        ' Bounds are 0 To AzMarkets, so the last slot is never filled by the mapping, whose
        ' indices end at AzMarkets - 1.
        ReDim StationStr(CInt(AzMarkets))
        Treffer = 0

        Using loadRelayStations = New StreamReader(AppPath & "\DUMP\Stations.jsonl")
            Debug_EDDB_Log("Reading Stations into Memory")
            While Not loadRelayStations.EndOfStream
                Dim line As String = loadRelayStations.ReadLine()
                Dim pre As Integer = InStr(line, ":") + 1
                Dim post As Integer = InStr(line, ",")
                MarketID = Mid(line, pre, post - pre)

                If MarketIndex.ContainsKey(MarketID) = True Then
                    StationStr(MarketIndex(MarketID)) = line
                    Treffer += 1

                    If VELRELIN_Launcher_UI.Visible = True Then
                        ' Treffer / AzMarkets is floating-point division, so e.g. 1 of 3 markets
                        ' shows 33.
                        Dim Percent As Integer = CInt(Treffer / AzMarkets * 100)
                        If Percent > 100 Then Percent = 100
                        VELRELIN_Launcher_UI.EDDB_Progressbar.Value = Percent
                    End If
                End If

                Application.DoEvents()
                ' An abort leaves the array partly filled, so blocks that still run find their rows.
                If EDDB_Breaker = True Then
                    loadRelayStations.Close()
                    Exit Sub
                End If
            End While
            loadRelayStations.Close()
        End Using

        MarketIndex.Clear()

        Needed = Date.UtcNow - Start
        Debug_EDDB_Log("Reading Stations completed in " & Needed.Seconds & " secs")
    End Sub

    ''' <summary>
    ''' Same mapping again for DUMP\Prices.csv, filling PriceStr instead of StationStr.
    ''' </summary>
    Public Sub Init_REF_PriceData(AzMarkets As Long, Ar_Markets As Object)
        Dim Treffer As Integer
        Dim Needed As TimeSpan
        Dim MarketID As String
        Dim MarketIndex As New Dictionary(Of String, Integer)

        Dim Start As DateTime = Date.UtcNow()

        ' Each line of Prices.csv reads MarketID:commodities:date. Market row i (column 38 = market
        ' ID) gets its line in PriceStr(i - 1), where the C32_Prices and C32_Relay_Prices blocks
        ' read it.
        For Zeile As Integer = 1 To CInt(AzMarkets)
            MarketID = CStr(Ar_Markets(Zeile, 38))
            If MarketIndex.ContainsKey(MarketID) = False Then MarketIndex.Add(MarketID, Zeile - 1)
        Next

        ReDim PriceStr(CInt(AzMarkets))
        Treffer = 0

        Using loadRelayPrices = New StreamReader(AppPath & "\DUMP\Prices.csv")
            Debug_EDDB_Log("Reading Prices into Memory")
            While Not loadRelayPrices.EndOfStream
                Dim line As String = loadRelayPrices.ReadLine()
                ' The key is everything before the first colon of the line.
                MarketID = Left(line, InStr(line, ":") - 1)

                If MarketIndex.ContainsKey(MarketID) = True Then
                    PriceStr(MarketIndex(MarketID)) = line
                    Treffer += 1

                    If VELRELIN_Launcher_UI.Visible = True Then
                        Dim Percent As Integer = CInt(Treffer / AzMarkets * 100)
                        If Percent > 100 Then Percent = 100
                        VELRELIN_Launcher_UI.EDDB_Progressbar.Value = Percent
                    End If
                End If

                Application.DoEvents()
                ' An abort leaves the array partly filled, so blocks that still run find their rows.
                If EDDB_Breaker = True Then
                    loadRelayPrices.Close()
                    Exit Sub
                End If
            End While
            loadRelayPrices.Close()
        End Using

        MarketIndex.Clear()

        Needed = Date.UtcNow - Start
        Debug_EDDB_Log("Reading Prices completed in " & Needed.Seconds & " secs")
    End Sub

    ''' <summary>
    ''' Runs the market-ID blocks over the relay markets. Fewer markets than cores uses Block1 alone
    ''' with BR equal to the market count, e.g. 3 markets on 8 cores; otherwise BR is the count
    ''' divided by the cores, e.g. 100 on 8 gives 12.
    ''' </summary>
    Public Sub Assign_EDDBMarketID2VELRELINStations()
        ChkEliteProcess()
        EvalCPUCores()

        ReDim PP_MarketIDs_BlockReady(0 To UsedCPUCores)

        If AzRelayRegMarkets < UsedCPUCores Then
            BR = AzRelayRegMarkets
            Call New Action(AddressOf C32_MarketIDs_Block1).BeginInvoke(Nothing, Nothing)
            ' This wait has no abort check, so it returns only once Block1 reports ready.
            Do Until PP_MarketIDs_BlockReady(1)
                Application.DoEvents()
            Loop
            PP_MarketIDs_BlockReady(1) = False
        Else
            BR = AzRelayRegMarkets \ UsedCPUCores
            Calc_Relay_MarketIDs(UsedCPUCores)
        End If

        ' The market database write runs once after all blocks have finished, and only if DoUpdate
        ' is True by then.
        If DoUpdate Then DB_RegMarkets_RelayUpdate()
        DoUpdate = False
    End Sub

    ''' <summary>
    ''' Same launch and in-order wait as Calc_EDDB_REF_Stations, for the market-ID blocks; without
    ''' an abort check it returns only after every started block reports ready.
    ''' </summary>
    Public Sub Calc_Relay_MarketIDs(pCores As Integer)

        Call New Action(AddressOf C32_MarketIDs_Block1).BeginInvoke(Nothing, Nothing)
        If pCores > 1 Then Call New Action(AddressOf C32_MarketIDs_Block2).BeginInvoke(Nothing, Nothing)
        If pCores > 2 Then Call New Action(AddressOf C32_MarketIDs_Block3).BeginInvoke(Nothing, Nothing)
        If pCores > 3 Then Call New Action(AddressOf C32_MarketIDs_Block4).BeginInvoke(Nothing, Nothing)
        If pCores > 4 Then Call New Action(AddressOf C32_MarketIDs_Block5).BeginInvoke(Nothing, Nothing)
        If pCores > 5 Then Call New Action(AddressOf C32_MarketIDs_Block6).BeginInvoke(Nothing, Nothing)
        If pCores > 6 Then Call New Action(AddressOf C32_MarketIDs_Block7).BeginInvoke(Nothing, Nothing)
        If pCores > 7 Then Call New Action(AddressOf C32_MarketIDs_Block8).BeginInvoke(Nothing, Nothing)
        If pCores > 8 Then Call New Action(AddressOf C32_MarketIDs_Block9).BeginInvoke(Nothing, Nothing)
        If pCores > 9 Then Call New Action(AddressOf C32_MarketIDs_Block10).BeginInvoke(Nothing, Nothing)
        If pCores > 10 Then Call New Action(AddressOf C32_MarketIDs_Block11).BeginInvoke(Nothing, Nothing)
        If pCores > 11 Then Call New Action(AddressOf C32_MarketIDs_Block12).BeginInvoke(Nothing, Nothing)
        If pCores > 12 Then Call New Action(AddressOf C32_MarketIDs_Block13).BeginInvoke(Nothing, Nothing)
        If pCores > 13 Then Call New Action(AddressOf C32_MarketIDs_Block14).BeginInvoke(Nothing, Nothing)
        If pCores > 14 Then Call New Action(AddressOf C32_MarketIDs_Block15).BeginInvoke(Nothing, Nothing)
        If pCores > 15 Then Call New Action(AddressOf C32_MarketIDs_Block16).BeginInvoke(Nothing, Nothing)
        If pCores > 16 Then Call New Action(AddressOf C32_MarketIDs_Block17).BeginInvoke(Nothing, Nothing)
        If pCores > 17 Then Call New Action(AddressOf C32_MarketIDs_Block18).BeginInvoke(Nothing, Nothing)
        If pCores > 18 Then Call New Action(AddressOf C32_MarketIDs_Block19).BeginInvoke(Nothing, Nothing)
        If pCores > 19 Then Call New Action(AddressOf C32_MarketIDs_Block20).BeginInvoke(Nothing, Nothing)
        If pCores > 20 Then Call New Action(AddressOf C32_MarketIDs_Block21).BeginInvoke(Nothing, Nothing)
        If pCores > 21 Then Call New Action(AddressOf C32_MarketIDs_Block22).BeginInvoke(Nothing, Nothing)
        If pCores > 22 Then Call New Action(AddressOf C32_MarketIDs_Block23).BeginInvoke(Nothing, Nothing)
        If pCores > 23 Then Call New Action(AddressOf C32_MarketIDs_Block24).BeginInvoke(Nothing, Nothing)
        If pCores > 24 Then Call New Action(AddressOf C32_MarketIDs_Block25).BeginInvoke(Nothing, Nothing)
        If pCores > 25 Then Call New Action(AddressOf C32_MarketIDs_Block26).BeginInvoke(Nothing, Nothing)
        If pCores > 26 Then Call New Action(AddressOf C32_MarketIDs_Block27).BeginInvoke(Nothing, Nothing)
        If pCores > 27 Then Call New Action(AddressOf C32_MarketIDs_Block28).BeginInvoke(Nothing, Nothing)
        If pCores > 28 Then Call New Action(AddressOf C32_MarketIDs_Block29).BeginInvoke(Nothing, Nothing)
        If pCores > 29 Then Call New Action(AddressOf C32_MarketIDs_Block30).BeginInvoke(Nothing, Nothing)
        If pCores > 30 Then Call New Action(AddressOf C32_MarketIDs_Block31).BeginInvoke(Nothing, Nothing)
        If pCores > 31 Then Call New Action(AddressOf C32_MarketIDs_Block32).BeginInvoke(Nothing, Nothing)

        For Block As Integer = 1 To pCores
            Do Until PP_MarketIDs_BlockReady(Block) = True
                Application.DoEvents()
            Loop
            PP_MarketIDs_BlockReady(Block) = False
        Next

        Assign_EDDBID_Complete = True
    End Sub

    ''' <summary>
    ''' Copies the prices of each relay market from EDDB_TradeStock when they are newer by day, then
    ''' runs the parallel station pass. Column 0 is read as Unix seconds, shifted by 1286 years, and
    ''' split into a whole OADate day number and an HH:mm:ss time.
    ''' </summary>
    Public Sub Update_Relay_StationPrices()
        Dim EDDBDataDate As Double
        Dim EDDB_DateRef As DateTime
        Dim EDDB_Data As DateTime
        Dim EDDB_Zeit As Integer
        Dim zwZeit As String
        Dim EDDB_LastUpdate As Integer
        Dim Start As DateTime
        Dim Needed As TimeSpan
        Start = Date.UtcNow()

        Debug_EDDB_Log("Updating Prices")
        For Zeile As Integer = 1 To AzRelayRegMarkets
            ' Column 33 of the market row picks the EDDB_TradeStock row; an empty timestamp cell
            ' converts to 0, which means the epoch itself.
            EDDBDataDate = CDbl(EDDB_TradeStock(Ar_RelayRegMarkets(Zeile, 33), 0))
            EDDB_DateRef = New DateTime(1970, 1, 1, 0, 0, 0, 0)
            EDDB_Data = EDDB_DateRef.AddSeconds(EDDBDataDate)
            EDDB_Data = EDDB_Data.AddYears(1286)
            EDDB_Zeit = CInt(Fix(EDDB_Data.ToOADate))
            ' Subtracting the whole days leaves the time fraction, e.g. 46805 seconds gives
            ' "13:00:05".
            zwZeit = Date.FromOADate(EDDB_Data.ToOADate - EDDB_Zeit).ToString("HH:mm:ss")
            EDDB_LastUpdate = CInt(Ar_RelayRegMarkets(Zeile, 10))

            ' The comparison is by whole day, so a newer time on the same day as the stored one
            ' does not copy; RenewData forces the copy.
            If (EDDB_Zeit > EDDB_LastUpdate) Or (RenewData = True) Then
                Ar_RelayRegMarkets(Zeile, 40) = EDDB_TradeStock(Ar_RelayRegMarkets(Zeile, 33), 1)
                Ar_RelayRegMarkets(Zeile, 10) = EDDB_Zeit
                Ar_RelayRegMarkets(Zeile, 11) = zwZeit
            End If
        Next Zeile

        ' Runs after the copy so the block procedures see the new prices in column 40.
        Update_Relay_StationData()

        Needed = Date.UtcNow - Start
        Debug_EDDB_Log("Updated Prices in " & Needed.Seconds & " secs")

        GC.Collect()
    End Sub

    ''' <summary>
    ''' Runs the relay station blocks over all relay markets, with the same single-block and
    ''' multi-block split as Assign_EDDBMarketID2VELRELINStations, and writes the market table once
    ''' at the end if any block set DoUpdate.
    ''' </summary>
    Public Sub Update_Relay_StationData()
        ChkEliteProcess()
        EvalCPUCores()

        ReDim Mdata(0 To UsedCPUCores, 0 To UBound(Ar_RelayRegMarkets, 2))
        ReDim PP_Station_BlockReady(0 To UsedCPUCores)
        ReDim NoUpdate(0 To UsedCPUCores)

        Dim Start As DateTime = Date.UtcNow()
        Dim Needed As TimeSpan

        Debug_EDDB_Log("Updating Station data with " & UsedCPUCores & " CPU cores")

        ProcTicks = 0
        AzProcessed = 0
        ' Cleared before the blocks start, so only this pass can cause the database write below.
        DoUpdate = False

        If AzRelayRegMarkets < UsedCPUCores Then
            BR = AzRelayRegMarkets
            Call New Action(AddressOf C32_Relay_Station_Block1).BeginInvoke(Nothing, Nothing)
            ' The waits in this procedure have no abort check and return only when the blocks
            ' report ready.
            Do Until PP_Station_BlockReady(1)
                Application.DoEvents()
            Loop
            PP_Station_BlockReady(1) = False
        Else
            BR = AzRelayRegMarkets \ UsedCPUCores

            Dim pCores As Integer = UsedCPUCores
            Call New Action(AddressOf C32_Relay_Station_Block1).BeginInvoke(Nothing, Nothing)
            If pCores > 1 Then Call New Action(AddressOf C32_Relay_Station_Block2).BeginInvoke(Nothing, Nothing)
            If pCores > 2 Then Call New Action(AddressOf C32_Relay_Station_Block3).BeginInvoke(Nothing, Nothing)
            If pCores > 3 Then Call New Action(AddressOf C32_Relay_Station_Block4).BeginInvoke(Nothing, Nothing)
            If pCores > 4 Then Call New Action(AddressOf C32_Relay_Station_Block5).BeginInvoke(Nothing, Nothing)
            If pCores > 5 Then Call New Action(AddressOf C32_Relay_Station_Block6).BeginInvoke(Nothing, Nothing)
            If pCores > 6 Then Call New Action(AddressOf C32_Relay_Station_Block7).BeginInvoke(Nothing, Nothing)
            If pCores > 7 Then Call New Action(AddressOf C32_Relay_Station_Block8).BeginInvoke(Nothing, Nothing)
            If pCores > 8 Then Call New Action(AddressOf C32_Relay_Station_Block9).BeginInvoke(Nothing, Nothing)
            If pCores > 9 Then Call New Action(AddressOf C32_Relay_Station_Block10).BeginInvoke(Nothing, Nothing)
            If pCores > 10 Then Call New Action(AddressOf C32_Relay_Station_Block11).BeginInvoke(Nothing, Nothing)
            If pCores > 11 Then Call New Action(AddressOf C32_Relay_Station_Block12).BeginInvoke(Nothing, Nothing)
            If pCores > 12 Then Call New Action(AddressOf C32_Relay_Station_Block13).BeginInvoke(Nothing, Nothing)
            If pCores > 13 Then Call New Action(AddressOf C32_Relay_Station_Block14).BeginInvoke(Nothing, Nothing)
            If pCores > 14 Then Call New Action(AddressOf C32_Relay_Station_Block15).BeginInvoke(Nothing, Nothing)
            If pCores > 15 Then Call New Action(AddressOf C32_Relay_Station_Block16).BeginInvoke(Nothing, Nothing)
            If pCores > 16 Then Call New Action(AddressOf C32_Relay_Station_Block17).BeginInvoke(Nothing, Nothing)
            If pCores > 17 Then Call New Action(AddressOf C32_Relay_Station_Block18).BeginInvoke(Nothing, Nothing)
            If pCores > 18 Then Call New Action(AddressOf C32_Relay_Station_Block19).BeginInvoke(Nothing, Nothing)
            If pCores > 19 Then Call New Action(AddressOf C32_Relay_Station_Block20).BeginInvoke(Nothing, Nothing)
            If pCores > 20 Then Call New Action(AddressOf C32_Relay_Station_Block21).BeginInvoke(Nothing, Nothing)
            If pCores > 21 Then Call New Action(AddressOf C32_Relay_Station_Block22).BeginInvoke(Nothing, Nothing)
            If pCores > 22 Then Call New Action(AddressOf C32_Relay_Station_Block23).BeginInvoke(Nothing, Nothing)
            If pCores > 23 Then Call New Action(AddressOf C32_Relay_Station_Block24).BeginInvoke(Nothing, Nothing)
            If pCores > 24 Then Call New Action(AddressOf C32_Relay_Station_Block25).BeginInvoke(Nothing, Nothing)
            If pCores > 25 Then Call New Action(AddressOf C32_Relay_Station_Block26).BeginInvoke(Nothing, Nothing)
            If pCores > 26 Then Call New Action(AddressOf C32_Relay_Station_Block27).BeginInvoke(Nothing, Nothing)
            If pCores > 27 Then Call New Action(AddressOf C32_Relay_Station_Block28).BeginInvoke(Nothing, Nothing)
            If pCores > 28 Then Call New Action(AddressOf C32_Relay_Station_Block29).BeginInvoke(Nothing, Nothing)
            If pCores > 29 Then Call New Action(AddressOf C32_Relay_Station_Block30).BeginInvoke(Nothing, Nothing)
            If pCores > 30 Then Call New Action(AddressOf C32_Relay_Station_Block31).BeginInvoke(Nothing, Nothing)
            If pCores > 31 Then Call New Action(AddressOf C32_Relay_Station_Block32).BeginInvoke(Nothing, Nothing)

            For Block As Integer = 1 To pCores
                Do Until PP_Station_BlockReady(Block) = True
                    Application.DoEvents()
                Loop
                PP_Station_BlockReady(Block) = False
            Next
        End If

        If DoUpdate Then DB_RegMarkets_RelayUpdate()
        DoUpdate = False

        Needed = Date.UtcNow - Start
        Debug_EDDB_Log("Updated Station data in " & Needed.Seconds & " secs")

        ' The per-core work rows are released and a collection is forced, since they can be large.
        Mdata = Nothing
        GC.Collect()
    End Sub

    ''' <summary>
    ''' Runs the star blocks over Ar_REF_Stardata, which must already be an array filled by
    ''' Init_REF_Systemdata or Init_REF_EDDBStardata. Example: 1000 lines (UBound 999) on 8 cores
    ''' gives BR 124; 5 lines on 8 cores gives BR 5 and only Block1.
    ''' </summary>
    Public Sub Update_Relay_StarSystemDatabase()
        ChkEliteProcess()
        EvalCPUCores()

        ReDim SSdata(0 To UsedCPUCores, 0 To UBound(Ar_DBStars, 2))
        ReDim SSUpdate(0 To AzDBStars)
        ReDim PP_Stars_BlockReady(0 To UsedCPUCores)

        Dim Start As DateTime = Date.UtcNow()
        Dim Needed As TimeSpan

        Debug_EDDB_Log("Updating Star Systems")

        ProcTicks = 0
        AzProcessed = 0

        If UBound(Ar_REF_Stardata) < UsedCPUCores Then
            BR = UBound(Ar_REF_Stardata) + 1
            Call New Action(AddressOf C32_Stars_Block1).BeginInvoke(Nothing, Nothing)
            Do Until PP_Stars_BlockReady(1)
                Application.DoEvents()
            Loop
            PP_Stars_BlockReady(1) = False
        Else
            BR = UBound(Ar_REF_Stardata) \ UsedCPUCores

            Dim pCores As Integer = UsedCPUCores
            Call New Action(AddressOf C32_Stars_Block1).BeginInvoke(Nothing, Nothing)
            If pCores > 1 Then Call New Action(AddressOf C32_Stars_Block2).BeginInvoke(Nothing, Nothing)
            If pCores > 2 Then Call New Action(AddressOf C32_Stars_Block3).BeginInvoke(Nothing, Nothing)
            If pCores > 3 Then Call New Action(AddressOf C32_Stars_Block4).BeginInvoke(Nothing, Nothing)
            If pCores > 4 Then Call New Action(AddressOf C32_Stars_Block5).BeginInvoke(Nothing, Nothing)
            If pCores > 5 Then Call New Action(AddressOf C32_Stars_Block6).BeginInvoke(Nothing, Nothing)
            If pCores > 6 Then Call New Action(AddressOf C32_Stars_Block7).BeginInvoke(Nothing, Nothing)
            If pCores > 7 Then Call New Action(AddressOf C32_Stars_Block8).BeginInvoke(Nothing, Nothing)
            If pCores > 8 Then Call New Action(AddressOf C32_Stars_Block9).BeginInvoke(Nothing, Nothing)
            If pCores > 9 Then Call New Action(AddressOf C32_Stars_Block10).BeginInvoke(Nothing, Nothing)
            If pCores > 10 Then Call New Action(AddressOf C32_Stars_Block11).BeginInvoke(Nothing, Nothing)
            If pCores > 11 Then Call New Action(AddressOf C32_Stars_Block12).BeginInvoke(Nothing, Nothing)
            If pCores > 12 Then Call New Action(AddressOf C32_Stars_Block13).BeginInvoke(Nothing, Nothing)
            If pCores > 13 Then Call New Action(AddressOf C32_Stars_Block14).BeginInvoke(Nothing, Nothing)
            If pCores > 14 Then Call New Action(AddressOf C32_Stars_Block15).BeginInvoke(Nothing, Nothing)
            If pCores > 15 Then Call New Action(AddressOf C32_Stars_Block16).BeginInvoke(Nothing, Nothing)
            If pCores > 16 Then Call New Action(AddressOf C32_Stars_Block17).BeginInvoke(Nothing, Nothing)
            If pCores > 17 Then Call New Action(AddressOf C32_Stars_Block18).BeginInvoke(Nothing, Nothing)
            If pCores > 18 Then Call New Action(AddressOf C32_Stars_Block19).BeginInvoke(Nothing, Nothing)
            If pCores > 19 Then Call New Action(AddressOf C32_Stars_Block20).BeginInvoke(Nothing, Nothing)
            If pCores > 20 Then Call New Action(AddressOf C32_Stars_Block21).BeginInvoke(Nothing, Nothing)
            If pCores > 21 Then Call New Action(AddressOf C32_Stars_Block22).BeginInvoke(Nothing, Nothing)
            If pCores > 22 Then Call New Action(AddressOf C32_Stars_Block23).BeginInvoke(Nothing, Nothing)
            If pCores > 23 Then Call New Action(AddressOf C32_Stars_Block24).BeginInvoke(Nothing, Nothing)
            If pCores > 24 Then Call New Action(AddressOf C32_Stars_Block25).BeginInvoke(Nothing, Nothing)
            If pCores > 25 Then Call New Action(AddressOf C32_Stars_Block26).BeginInvoke(Nothing, Nothing)
            If pCores > 26 Then Call New Action(AddressOf C32_Stars_Block27).BeginInvoke(Nothing, Nothing)
            If pCores > 27 Then Call New Action(AddressOf C32_Stars_Block28).BeginInvoke(Nothing, Nothing)
            If pCores > 28 Then Call New Action(AddressOf C32_Stars_Block29).BeginInvoke(Nothing, Nothing)
            If pCores > 29 Then Call New Action(AddressOf C32_Stars_Block30).BeginInvoke(Nothing, Nothing)
            If pCores > 30 Then Call New Action(AddressOf C32_Stars_Block31).BeginInvoke(Nothing, Nothing)
            If pCores > 31 Then Call New Action(AddressOf C32_Stars_Block32).BeginInvoke(Nothing, Nothing)

            For Block As Integer = 1 To pCores
                Do Until PP_Stars_BlockReady(Block) = True
                    Application.DoEvents()
                Loop
                PP_Stars_BlockReady(Block) = False
            Next
        End If

        ' The star database write runs once, after all blocks, only when DoUpdate is True.
        If DoUpdate Then DB_StarSystems_EDDBUpdate()
        DoUpdate = False

        Needed = Date.UtcNow - Start
        Debug_EDDB_Log("Updated Star Systems in " & Needed.Seconds & " secs")

        SSdata = Nothing
        GC.Collect()
    End Sub

    ''' <summary>
    ''' For each tracked faction: looks up its ID by name, finds every star line that mentions it,
    ''' and for stars whose data is newer than the stored record (or that have no record) re-reads
    ''' every faction presence, replaces the faction entries, rewrites history and imports it into
    ''' the factions database. IMP_Factions runs at the end.
    ''' </summary>
    Public Sub Update_Relay_FactionDatabase()
        Dim VELRELIN_FactName As String
        Dim VELRELIN_FactState As String
        Dim FacID As Integer
        Dim StarID, FactionID As Integer
        Dim Sdate As Integer
        Dim FactionDate As Double
        Dim InfluencePoint As Decimal
        Dim EDDB_fVal As Decimal
        Dim EDDBName, Buf, Buf1As, spb As String
        Dim UGov, UAll As String
        Dim Pos, a As Integer
        Dim Start As DateTime = Date.UtcNow()
        Dim Needed As TimeSpan

        Debug_EDDB_Log("Updating Factions")
        Dim dtVELRELINFaction As New DataTable
        dtVELRELINFaction.Columns.Add("FactionID")
        dtVELRELINFaction.Columns.Add("FactionName")
        dtVELRELINFaction.Columns.Add("Gov")
        dtVELRELINFaction.Columns.Add("All")
        dtVELRELINFaction.Columns.Add("Updated", GetType(Integer))
        ' Only factions with a name, update, government and allegiance get a row; names,
        ' government and allegiance are upper-cased and stripped of quotes.
        For FacID = 1 To REF_FacName.Count - 1
            If REF_FacName(FacID) <> "" And REF_FacUpdate(FacID) <> "" And REF_FacGov(FacID) <> "" And REF_FacAll(FacID) <> "" Then
                dtVELRELINFaction.Rows.Add(REF_FacID(FacID),
                                  UCase(Replace(REF_FacName(FacID), Chr(34), "", 1, -1, CompareMethod.Binary)),
                                  UCase(Replace(REF_FacGov(FacID), Chr(34), "", 1, -1, CompareMethod.Binary)),
                                  UCase(Replace(REF_FacAll(FacID), Chr(34), "", 1, -1, CompareMethod.Binary)),
                                  REF_FacUpdate(FacID))
            End If
            If AbortUpdate = True Then Exit Sub
        Next
        ' An empty table sets AbortUpdate, so the tracked loop exits at once and IMP_Factions and
        ' the final log are skipped.
        If dtVELRELINFaction.Rows.Count = 0 Then AbortUpdate = True
        Dim dvView As DataView = dtVELRELINFaction.DefaultView
        EDDBName = ""
        spb = "name"
        For Sdate = 1 To AzTrackFaction
            If AbortUpdate = True Then Exit Sub
            Dim itemz As New List(Of Integer)

            Dim suchString_OS As String = "minor_faction_id"
            Dim suchString_ON As String = "name" & Chr(34)

            Dim suchString_MFS As String = "minor_faction_presences"
            Dim suchString_FH As String = "happiness_id"

            Dim EDDB_FHCK As Decimal = 0
            Dim TimestampDate As Date

            Dim suchString As String = "updated_at"

            ' Single quotes are doubled for the RowFilter literal, e.g. O'Neil becomes 'O''Neil';
            ' DataTable comparisons ignore case by default, so a mixed-case tracked name still
            ' matches the upper-cased rows.
            Dim SuchText As String = Replace(CStr(Ar_TrackFaction(Sdate)), "'", "''", 1, -1, CompareMethod.Binary)
            dvView.RowFilter = "Factionname = '" & SuchText & "'"
            ' A tracked faction not found in the table is skipped.
            If dvView.Count = 0 Then Continue For
            EDDB_fVal = CInt(dvView(0).Item("FactionID"))

            ' EDDB_fVal holds a whole number, so the search text renders as minor_faction_id":42
            ' for ID 42.
            SuchText = suchString_OS & Chr(34) & ":" & EDDB_fVal
            ' A full scan of every star line per tracked faction; matching indices are gathered
            ' first and processed afterwards.
            For FacID = 0 To UBound(Ar_REF_Stardata)
                Application.DoEvents()
                If Ar_REF_Stardata(FacID).ToString.Contains(SuchText) Then
                    itemz.Add(FacID)
                End If
            Next FacID

            For FacID = 0 To itemz.Count - 1

                EDDBName = UCase(GetSystem(spb, EDDBName, CStr(Ar_REF_Stardata(itemz(FacID)))))
                ' A star name that Stars_FindID cannot resolve yields 0 and the star is skipped.
                StarID = Stars_FindID(EDDBName, 0)
                AzEDDBSystemFactions = 0
                ' The per-star result table restarts with one empty row and a zero count, so rows
                ' from the previous star never mix in.
                ReDim EDDB_SystemFactions(0, 10)

                If StarID <> 0 Then

                    DoUpdate = False

                    Dim actualConflict = False

                    ' The updated_at value is Unix seconds; it is shifted by 1286 years like the
                    ' prices, giving a whole-day number and an HH:mm:ss time.
                    EDDB_FHCK = CDec(UCase(GetSystem(suchString, EDDB_FHCK, CStr(Ar_REF_Stardata(itemz(FacID))))))
                    Dim UpdateStamp = UnixToDateTime(CStr(EDDB_FHCK))
                    TimestampDate = UpdateStamp.AddYears(1286)
                    FactionDate = Fix(TimestampDate.ToOADate)
                    Buf1As = TimestampDate.ToString("HH:mm:ss")

                    ' Looks for the stored record of this tracked faction in this star; only the
                    ' first match is used, and its column 9 must parse with DateTime.Parse.
                    For FacDateX = 1 To AzDBFactions
                        Application.DoEvents()
                        If Ar_DBFactions(FacDateX, 2) = StarID And Ar_DBFactions(FacDateX, 1) = Ar_TrackFaction(Sdate) Then
                            actualConflict = True
                            Dim updateValue = CDec(DateTime.Parse(CStr(Ar_DBFactions(FacDateX, 9))).ToOADate)
                            Dim dbValue = Date.FromOADate(CDec(Ar_DBFactions(FacDateX, 8)))
                            ' The stored column 8 is an OADate, so this compares the full date and
                            ' time, not just the day.
                            If TimestampDate > dbValue Then
                                DoUpdate = True
                            End If
                            Exit For
                        End If
                    Next FacDateX

                    If DoUpdate = True Or actualConflict = False Then
                        ' Skips the key and the three characters after it (for a JSON array, ":[),
                        ' leaving Buf at the first presence.
                        Pos = InStr(CStr(Ar_REF_Stardata(itemz(FacID))), suchString_MFS, CompareMethod.Binary) + Len(suchString_MFS) + 3
                        Buf = Mid(CStr(Ar_REF_Stardata(itemz(FacID))), Pos)

                        While Buf.Contains(suchString_ON)
                            ' The ID starts two characters after the key, past ":, and runs to the
                            ' next comma, e.g. "minor_faction_id":75,"influence":... gives 75.
                            Pos = InStr(Buf, suchString_OS, CompareMethod.Binary) + Len(suchString_OS) + 2
                            a = InStr(Mid(Buf, Pos), ",", CompareMethod.Binary) - 1 + Pos

                            FactionID = CInt(Mid(Buf, Pos, a - Pos))
                            ' Assumes the ID has a row in the table; dvView(0) is read without a
                            ' count check.
                            dvView.RowFilter = "FactionID = " & FactionID

                            VELRELIN_FactName = CStr(dvView(0).Item("FactionName"))
                            UGov = CStr(dvView(0).Item("Gov"))
                            UAll = CStr(dvView(0).Item("All"))

                            Dim suchString_IF As String = "influence"
                            Pos = InStr(Buf, suchString_IF, CompareMethod.Binary) + Len(suchString_IF) + 2
                            a = InStr(Mid(Buf, Pos), ",", CompareMethod.Binary) - 1 + Pos
                            ' Influence is divided by 100, e.g. 12.5 becomes 0.125; text that
                            ' TryCDec cannot convert gives 0, and the presence is then not stored.
                            InfluencePoint = TryCDec(Mid(Buf, Pos, a - Pos), 0) / 100

                            Pos = InStr(Buf, suchString_ON, CompareMethod.Binary) + Len(suchString_ON) + 2
                            a = InStr(Mid(Buf, Pos), "}", CompareMethod.Binary) - 2 + Pos
                            ' Reads from two characters after the first name" up to two before the
                            ' next }, e.g. ..."name":"Boom"},... yields BOOM.
                            VELRELIN_FactState = UCase(Mid(Buf, Pos, a - Pos))

                            If InfluencePoint > 0 Then
                                AzEDDBSystemFactions += 1
                                ' Row layout, columns 1 to 10: faction name, star ID, star name,
                                ' state, government, influence, allegiance, day number, time, and
                                ' a trend value filled below.
                                ReDimEx(EDDB_SystemFactions, AzEDDBSystemFactions, 10)
                                EDDB_SystemFactions(AzEDDBSystemFactions, 1) = VELRELIN_FactName
                                EDDB_SystemFactions(AzEDDBSystemFactions, 2) = StarID
                                EDDB_SystemFactions(AzEDDBSystemFactions, 3) = EDDBName
                                EDDB_SystemFactions(AzEDDBSystemFactions, 4) = VELRELIN_FactState
                                EDDB_SystemFactions(AzEDDBSystemFactions, 5) = UGov
                                EDDB_SystemFactions(AzEDDBSystemFactions, 6) = InfluencePoint
                                EDDB_SystemFactions(AzEDDBSystemFactions, 7) = UAll
                                EDDB_SystemFactions(AzEDDBSystemFactions, 8) = FactionDate
                                EDDB_SystemFactions(AzEDDBSystemFactions, 9) = Buf1As
                                EDDB_SystemFactions(AzEDDBSystemFactions, 10) = 0

                                ' Trend against the stored influence in column 6: 1 when higher, 0
                                ' when equal, -1 when lower, and 0 when there is no stored record.
                                actualConflict = False
                                For FacDateX = 1 To AzDBFactions
                                    Application.DoEvents()
                                    If Ar_DBFactions(FacDateX, 2) = StarID And Ar_DBFactions(FacDateX, 1) = VELRELIN_FactName Then
                                        actualConflict = True
                                        If InfluencePoint > Ar_DBFactions(FacDateX, 6) Then
                                            EDDB_SystemFactions(AzEDDBSystemFactions, 10) = 1
                                        End If
                                        If InfluencePoint = Ar_DBFactions(FacDateX, 6) Then
                                            EDDB_SystemFactions(AzEDDBSystemFactions, 10) = 0
                                        End If
                                        If InfluencePoint < Ar_DBFactions(FacDateX, 6) Then
                                            EDDB_SystemFactions(AzEDDBSystemFactions, 10) = -1
                                        End If
                                        Exit For
                                    End If
                                Next FacDateX
                                For I = 1 To 10
                                    FactionData(I) = EDDB_SystemFactions(AzEDDBSystemFactions, I)
                                Next
                                ' The old entry is deleted only when a stored record exists, then
                                ' the new one is added from FactionData.
                                If actualConflict = True Then DB_Factions_DelEntry()
                                DB_Factions_AddEntry()

                            End If

                            ' Moves Buf to two characters before the next happiness_id after the
                            ' current faction ID, which is the start of the next presence; with
                            ' none left Buf becomes empty and the loop ends.
                            Pos = InStr(Buf, suchString_OS, CompareMethod.Binary) + Len(suchString_OS)
                            a = InStr(Mid(Buf, Pos), suchString_FH, CompareMethod.Binary)
                            If a > 0 Then
                                Buf = Mid(Buf, Pos + a - 2)
                            Else
                                Buf = ""
                            End If
                        End While
                        ' History is rewritten and imported once per updated star, after all its
                        ' presences have been processed.
                        DB_FactionHistory_DelEntries_EDDB()
                        DB_FactionHistory_AddEntries_EDDB()
                        SQLite_Import(AppPath & "\DB\VELRELIN_Factions.db", "FactionsHistory")
                    End If
                End If
            Next FacID
        Next Sdate
        IMP_Factions()

        Needed = Date.UtcNow - Start
        Debug_EDDB_Log("Updated Factions in " & Needed.Seconds & " secs")

        ' The last star's result rows are released before a forced collection.
        EDDB_SystemFactions = Nothing
        GC.Collect()
    End Sub

End Module
