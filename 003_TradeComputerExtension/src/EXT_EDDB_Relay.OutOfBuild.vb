' Kept out of the build (see <Compile Remove> in TradeComputerExtension.vbproj and the README).
' These Subs of the relay module stand here whole and unchanged from EXT_EDDB_Relay.vb. Nothing
' calls them, and they use members that exist nowhere in the program: NewEDDBUpdate,
' CacheBuffering, Create_REF_AttractionData, Ar_REF_EDDBStarIDs and the ProgressBar_* controls of
' a VELRELIN_Launcher_Login form. Prepare_EDDB_Update goes with them because it calls
' Check_EDDB_Relay_Update.

Partial Module EXT_NorriVan

    ''' <summary>
    ''' Runs only when Player.EDDB_Service is set. It downloads a timestamp file, then blocks the
    ''' calling thread in Application.DoEvents loops until that file has been read. It then either
    ''' starts five archive downloads and waits for them, or goes straight on with the local files.
    ''' Both paths end in Prepare_EDDB_Update once DB_Ready is true. The timestamp wait and both
    ''' DB_Ready waits leave the whole sub as soon as EDDB_Breaker is set.
    ''' </summary>
    Public Sub StartEDDBDownloadFromVELRELINServer()

        If Player.EDDB_Service Then
            Debug_EDDB_Create()

            Debug_EDDB_Log("Initialize web clients for download")
            ' Each file gets its own WebClient so that a DownloadProgressChanged handler can find
            ' its file's entry by the sender it receives.
            client_StarSystems = New WebClient()
            client_Stations = New WebClient()
            client_Commodities = New WebClient()
            client_Factions = New WebClient()
            client_Timestamp = New WebClient()
            client_Locations = New WebClient()

            ' Every client starts with 0 percent. The handlers write progress under the sender as
            ' key and read it back under their own client field, so both keys must refer to the
            ' same WebClient instances created just above.
            DownloadProgress = New Dictionary(Of WebClient, Integer) From {
                {client_Timestamp, 0},
                {client_StarSystems, 0},
                {client_Stations, 0},
                {client_Commodities, 0},
                {client_Factions, 0},
                {client_Locations, 0}
            }

            ' The PBV_* mirrors are reset so that the "= 100" tests in the handlers start from
            ' zero for this run.
            PBV_Timestamp = 0
            PBV_Commodity = 0
            PBV_Faction = 0
            PBV_StarSystem = 0
            PBV_Station = 0
            PBV_Locations = 0

            ' Handlers are attached before any DownloadFileAsync call so that the first progress
            ' events of each download reach them.
            AddHandler client_Timestamp.DownloadProgressChanged, AddressOf Client_TimeStampProgressChanged
            AddHandler client_StarSystems.DownloadProgressChanged, AddressOf Client_StarSystemsProgressChanged
            AddHandler client_Stations.DownloadProgressChanged, AddressOf Client_StationsProgressChanged
            AddHandler client_Commodities.DownloadProgressChanged, AddressOf Client_CommoditiesProgressChanged
            AddHandler client_Factions.DownloadProgressChanged, AddressOf Client_FactionsProgressChanged
            AddHandler client_Locations.DownloadProgressChanged, AddressOf Client_LocationsProgressChanged

            Debug_EDDB_Log("Starting download of Timestamp file")
            ' DownloadFileAsync returns at once. Completion is detected by polling the target file
            ' in the loop below, not by waiting on this call.
            client_Timestamp.DownloadFileAsync(New Uri("http://data.example/Timestamp.velrelin"), AppPath & "\EDDB_Data\Timestamp.velrelin")

            Dim Timestamp As Decimal

            ' Leaves the loop when EDDB_TimestampDLReady or DL_Blocked becomes true. Each pass
            ' pumps messages and, if the file exists, re-reads it after FileInUse reports it free.
            Do Until EDDB_TimestampDLReady Or DL_Blocked
                Application.DoEvents()

                Try
                    If File.Exists(AppPath & "\EDDB_Data\Timestamp.velrelin") Then
                        Do While FileInUse(AppPath & "\EDDB_Data\Timestamp.velrelin")
                            Application.DoEvents()
                        Loop

                        Using loadTimestamp = New StreamReader(AppPath & "\EDDB_Data\Timestamp.velrelin")
                            Do While Not loadTimestamp.EndOfStream
                                ' Every line overwrites Timestamp, so only the value parsed from
                                ' the last line of the file is kept.
                                Timestamp = TryCDec(loadTimestamp.ReadLine, 0)
                            Loop
                            loadTimestamp.Close()
                        End Using

                        ' A parsed value of 0 counts as a blocked download. The Exit Sub check at
                        ' the end of this pass then stops the whole update.
                        If Timestamp = 0 Then
                            DL_Blocked = True
                        Else
                            Debug_EDDB_Log("Downloaded Timestamp")
                        End If
                    End If
                Catch Timestamp_Error As Exception
                    ' Any exception raised while checking, waiting on or reading the file is
                    ' treated the same as a zero timestamp.
                    DL_Blocked = True
                    Debug_EDDB_Log("Downloaded blocked")
                End Try

                ' Exit Sub, not Exit Do: when blocked or broken off, no archive download, no
                ' DB_Ready wait and no Prepare_EDDB_Update takes place.
                If EDDB_Breaker = True Or DL_Blocked = True Then Exit Sub
            Loop

            Debug_EDDB_Log("Completed download of Timestamp file")

            ' A new update or any missing local file selects the full download. Otherwise the
            ' existing extracted files are reused and only initialisation follows.
            If NewEDDBUpdate() = True Or EDDBFileMissing() = True Then

                Debug_EDDB_Log("Local EDDB files missing or outdated - starting download of EDDB files from VELRELIN server")
                ' These flags are cleared before the downloads start, so that the wait loop below
                ' does not finish on values left over from an earlier run.
                EDDB_SystemsFileReady = False
                EDDB_StationsFileReady = False
                EDDB_CommoditiesFileReady = False
                EDDB_FactionsFileReady = False
                EDDB_LocationsDLReady = False
                EDDB_DownloadComplete = False

                EDDB_Status = "DOWNLOAD"
                ' The five downloads run at the same time. Each handler starts its archive's
                ' extraction once its own progress first reaches 100.
                client_StarSystems.DownloadFileAsync(New Uri("http://data.example/EDDB_Systems_populated.7z"), AppPath & "\EDDB_Data\EDDB_Systems_populated.7z")
                client_Stations.DownloadFileAsync(New Uri("http://data.example/EDDB_Stations.7z"), AppPath & "\EDDB_Data\EDDB_Stations.7z")
                client_Commodities.DownloadFileAsync(New Uri("http://data.example/EDDB_Prices.7z"), AppPath & "\EDDB_Data\EDDB_Prices.7z")
                client_Factions.DownloadFileAsync(New Uri("http://data.example/EDDB_Factions.7z"), AppPath & "\EDDB_Data\EDDB_Factions.7z")
                client_Locations.DownloadFileAsync(New Uri("http://data.example/EDDB_Attractions.7z"), AppPath & "\EDDB_Data\EDDB_Attractions.7z")

                ' The loop finishes only when all five *FileReady flags are true. This sub never
                ' sets them, and the handlers below only start the File_Extract_* routines.
                Do Until EDDB_CommoditiesFileReady And EDDB_FactionsFileReady And EDDB_StationsFileReady And EDDB_SystemsFileReady And EDDB_LocationsFileReady
                    Application.DoEvents()
                Loop

                Debug_EDDB_Log("Completed extraction of EDDB files")

                ' The complete flag is set only after every file has reported ready, not when the
                ' downloads finish.
                EDDB_DownloadComplete = True

                ' WAIT is shown only if the database is still loading. If DB_Ready is already
                ' true, the loop below ends at once.
                If DB_Ready = False Then EDDB_Status = CheckLang("WAIT")

                Do Until DB_Ready
                    Application.DoEvents()
                    If EDDB_Breaker = True Then Exit Sub
                Loop

                ' The clients and the progress dictionary are released only after every file is
                ' ready, because the handlers index DownloadProgress and read the client_* fields.
                DownloadProgress = Nothing
                client_StarSystems = Nothing
                client_Stations = Nothing
                client_Commodities = Nothing
                client_Factions = Nothing
                client_Timestamp = Nothing
                client_Locations = Nothing
                GC.Collect()

                ' Only the download path saves the configuration. Both paths then set CL_Init and
                ' continue with Prepare_EDDB_Update.
                Save_VELRELIN_config()
                EDDB_Status = CL_Init

                Prepare_EDDB_Update()
            Else
                ' The up-to-date path keeps the WebClient fields assigned and checks EDDB_Breaker
                ' before each DoEvents call.
                If DB_Ready = False Then EDDB_Status = CheckLang("WAIT")
                Debug_EDDB_Log("Local EDDB files are up-to-date")
                Do Until DB_Ready
                    If EDDB_Breaker = True Then Exit Sub
                    Application.DoEvents()
                Loop
                EDDB_Status = CL_Init
                Prepare_EDDB_Update()
            End If

        End If

    End Sub

    ''' <summary>
    ''' It records the sender's percentage and copies it into PBV_StarSystem, then runs a
    ''' progress-bar update on a form's thread through Invoke. On the first report of 100 it starts
    ''' File_Extract_Systems on a thread-pool thread.
    ''' </summary>
    Private Sub Client_StarSystemsProgressChanged(sender As Object,
                                                  e As DownloadProgressChangedEventArgs)
        DownloadProgress(CType(sender, WebClient)) = e.ProgressPercentage
        PBV_StarSystem = DownloadProgress(client_StarSystems)

        ' The same lambda runs whichever form is used for Invoke. It sets only the login form's
        ' bar, and only while that form is visible.
        Dim myDownload = Sub()
                             If My.Forms.VELRELIN_Launcher_Login.Visible = True Then My.Forms.VELRELIN_Launcher_Login.ProgressBar_Systems.Value = PBV_StarSystem
                             Application.DoEvents()
                         End Sub

        ' The login form is used while DB_Ready is false and it is visible. Otherwise the launcher
        ' UI is used if it is visible. If neither is visible, no Invoke happens.
        If DB_Ready = False And My.Forms.VELRELIN_Launcher_Login.Visible = True Then
            My.Forms.VELRELIN_Launcher_Login.Invoke(myDownload)
        ElseIf My.Forms.VELRELIN_Launcher_UI.Visible = True Then
            My.Forms.VELRELIN_Launcher_UI.Invoke(myDownload)
        End If

        ' EDDB_SystemsDLReady makes extraction start once, even if 100 is reported more than once.
        ' Progress reports of 98, 100, 100 start one extraction, at the first 100.
        If PBV_StarSystem = 100 And EDDB_SystemsDLReady = False Then
            EDDB_SystemsDLReady = True
            Debug_EDDB_Log("Downloaded EDDB_Systems_populated.7z")
            ' Delegate.BeginInvoke queues File_Extract_Systems on the thread pool and returns, so
            ' the handler does not wait for the extraction.
            Call New Action(AddressOf File_Extract_Systems).BeginInvoke(Nothing, Nothing)
        End If
    End Sub

    ''' <summary>
    ''' The same pattern as the star-system handler, for the stations archive, PBV_Station and
    ''' EDDB_StationsDLReady.
    ''' </summary>
    Private Sub Client_StationsProgressChanged(sender As Object,
                                               e As DownloadProgressChangedEventArgs)
        DownloadProgress(CType(sender, WebClient)) = e.ProgressPercentage
        PBV_Station = DownloadProgress(client_Stations)

        Dim myDownload = Sub()
                             If My.Forms.VELRELIN_Launcher_Login.Visible = True Then My.Forms.VELRELIN_Launcher_Login.ProgressBar_Stations.Value = PBV_Station
                             Application.DoEvents()
                         End Sub

        If DB_Ready = False And My.Forms.VELRELIN_Launcher_Login.Visible = True Then
            My.Forms.VELRELIN_Launcher_Login.Invoke(myDownload)
        ElseIf My.Forms.VELRELIN_Launcher_UI.Visible = True Then
            My.Forms.VELRELIN_Launcher_UI.Invoke(myDownload)
        End If

        If PBV_Station = 100 And EDDB_StationsDLReady = False Then
            EDDB_StationsDLReady = True
            Debug_EDDB_Log("Downloaded EDDB_Stations.7z")
            Call New Action(AddressOf File_Extract_Stations).BeginInvoke(Nothing, Nothing)
        End If
    End Sub

    ''' <summary>
    ''' The same pattern for the prices archive, feeding PBV_Commodity and starting
    ''' File_Extract_Commodities.
    ''' </summary>
    Private Sub Client_CommoditiesProgressChanged(sender As Object,
                                                  e As DownloadProgressChangedEventArgs)
        DownloadProgress(CType(sender, WebClient)) = e.ProgressPercentage
        PBV_Commodity = DownloadProgress(client_Commodities)

        Dim myDownload = Sub()
                             If My.Forms.VELRELIN_Launcher_Login.Visible = True Then My.Forms.VELRELIN_Launcher_Login.ProgressBar_Prices.Value = PBV_Commodity
                             Application.DoEvents()
                         End Sub

        If DB_Ready = False And My.Forms.VELRELIN_Launcher_Login.Visible = True Then
            My.Forms.VELRELIN_Launcher_Login.Invoke(myDownload)
        ElseIf My.Forms.VELRELIN_Launcher_UI.Visible = True Then
            My.Forms.VELRELIN_Launcher_UI.Invoke(myDownload)
        End If

        If PBV_Commodity = 100 And EDDB_CommoditiesDLReady = False Then
            EDDB_CommoditiesDLReady = True
            Debug_EDDB_Log("Downloaded EDDB_Prices.7z")
            Call New Action(AddressOf File_Extract_Commodities).BeginInvoke(Nothing, Nothing)
        End If
    End Sub

    ''' <summary>
    ''' The same pattern for the factions archive, feeding PBV_Faction and starting
    ''' File_Extract_Factions.
    ''' </summary>
    Private Sub Client_FactionsProgressChanged(sender As Object,
                                               e As DownloadProgressChangedEventArgs)
        DownloadProgress(CType(sender, WebClient)) = e.ProgressPercentage
        PBV_Faction = DownloadProgress(client_Factions)

        Dim myDownload = Sub()
                             If My.Forms.VELRELIN_Launcher_Login.Visible = True Then My.Forms.VELRELIN_Launcher_Login.ProgressBar_Factions.Value = PBV_Faction
                             Application.DoEvents()
                         End Sub

        If DB_Ready = False And My.Forms.VELRELIN_Launcher_Login.Visible = True Then
            My.Forms.VELRELIN_Launcher_Login.Invoke(myDownload)
        ElseIf My.Forms.VELRELIN_Launcher_UI.Visible = True Then
            My.Forms.VELRELIN_Launcher_UI.Invoke(myDownload)
        End If

        If PBV_Faction = 100 And EDDB_FactionsDLReady = False Then
            EDDB_FactionsDLReady = True
            Debug_EDDB_Log("Downloaded EDDB_Factions.7z")
            Call New Action(AddressOf File_Extract_Factions).BeginInvoke(Nothing, Nothing)
        End If
    End Sub

    ''' <summary>
    ''' The same pattern for the attractions archive, feeding PBV_Locations and starting
    ''' File_Extract_Locations.
    ''' </summary>
    Private Sub Client_LocationsProgressChanged(sender As Object,
                                                e As DownloadProgressChangedEventArgs)
        DownloadProgress(CType(sender, WebClient)) = e.ProgressPercentage
        PBV_Locations = DownloadProgress(client_Locations)

        Dim myDownload = Sub()
                             If My.Forms.VELRELIN_Launcher_Login.Visible = True Then My.Forms.VELRELIN_Launcher_Login.ProgressBar_Factions.Value = PBV_Locations
                             Application.DoEvents()
                         End Sub

        If DB_Ready = False And My.Forms.VELRELIN_Launcher_Login.Visible = True Then
            My.Forms.VELRELIN_Launcher_Login.Invoke(myDownload)
        ElseIf My.Forms.VELRELIN_Launcher_UI.Visible = True Then
            My.Forms.VELRELIN_Launcher_UI.Invoke(myDownload)
        End If

        If PBV_Locations = 100 And EDDB_LocationsDLReady = False Then
            EDDB_LocationsDLReady = True
            Debug_EDDB_Log("Downloaded EDDB_Attractions.7z")
            Call New Action(AddressOf File_Extract_Locations).BeginInvoke(Nothing, Nothing)
        End If
    End Sub

    ''' <summary>
    ''' It starts five reference-data initialisers on pool threads, then waits in three stages: for
    ''' a known star system, for the initialisers, and for VELRELIN_Start_Completed. After that it
    ''' runs Check_EDDB_Relay_Update. During any wait, EDDB_Breaker clears Player.EDDB_Activated and
    ''' leaves.
    ''' </summary>
    Public Sub Prepare_EDDB_Update()
        ' All six flags are cleared first, so the Ifs below see False. Init_REFStationData_Ready
        ' is cleared here but is neither started nor waited on in this sub.
        Init_StarSystems_Complete = False
        Init_Stations_Complete = False
        Init_REFStationData_Ready = False
        Init_Prices_Complete = False
        Init_Factions_Complete = False
        Init_REFOutfitData_Ready = False

        Dim Start As DateTime = Date.UtcNow()
        Dim Needed As TimeSpan

        Debug_EDDB_Log("Initializing EDDB-Relay")

        ' The flags were just cleared, so each condition holds at this point unless another thread
        ' has already set its flag again.
        If Init_StarSystems_Complete = False Then Call New Action(AddressOf Init_REF_EDDB2VELRELINStarSystems).BeginInvoke(Nothing, Nothing)
        If Init_Stations_Complete = False Then Call New Action(AddressOf Init_REF_EDDB2VELRELINStations).BeginInvoke(Nothing, Nothing)
        If Init_Prices_Complete = False Then Call New Action(AddressOf Init_REF_EDDB2VELRELINGoods).BeginInvoke(Nothing, Nothing)
        If Init_Factions_Complete = False Then Call New Action(AddressOf Init_REF_EDDBFactions).BeginInvoke(Nothing, Nothing)
        If Init_REFOutfitData_Ready = False Then Call New Action(AddressOf Init_REF_EDDBOutfitData).BeginInvoke(Nothing, Nothing)

        ' A StarID of 0 means no current system is known. The sub first waits for DB_Ready, then
        ' for a star or for start-up to finish.
        If Current.StarID = 0 Then
            EDDB_Status = CheckLang("UNKNOWN STAR SYSTEM")
            Do Until DB_Ready
                If EDDB_Breaker = True Then
                    Player.EDDB_Activated = False
                    Exit Sub
                End If
                Application.DoEvents()
            Loop

            ' Ending also on VELRELIN_Start_Completed keeps this wait from running forever when
            ' start-up finishes with StarID still 0.
            Do While Current.StarID = 0 And VELRELIN_Start_Completed = False
                If EDDB_Breaker = True Then
                    Player.EDDB_Activated = False
                    Exit Sub
                End If
                Application.DoEvents()
            Loop
        End If


        EDDB_Status = CheckLang("INITIALISATION")
        ' The five initialisers run while this loop pumps messages. It ends only when every one of
        ' their completion flags is true.
        Do Until Init_StarSystems_Complete = True And
                 Init_Stations_Complete = True And
                 Init_Prices_Complete = True And
                 Init_Factions_Complete = True And
                 Init_REFOutfitData_Ready = True

            If EDDB_Breaker = True Then
                Player.EDDB_Activated = False
                Exit Sub
            End If
            Application.DoEvents()
        Loop

        Needed = Date.UtcNow - Start
        Debug_EDDB_Log("Initialized EDDB-Relay in " & Needed.Seconds & " secs")

        EDDB_Status = CheckLang("STANDBY")

        ' Relay processing must not begin before the launcher's start sequence has finished.
        Do Until VELRELIN_Start_Completed = True
            If EDDB_Breaker = True Then
                Player.EDDB_Activated = False
                Exit Sub
            End If
            Application.DoEvents()
        Loop

        Check_EDDB_Relay_Update()
    End Sub

    ''' <summary>
    ''' It builds the relay copies of the station data and then refreshes prices, star systems,
    ''' factions and attractions, in that order. Each Update_*_Ready flag is set after its step. It
    ''' ends by calling Update_Relay_Crossover synchronously.
    ''' </summary>
    Public Sub Check_EDDB_Relay_Update()
        Dim Start As DateTime
        Dim Needed As TimeSpan

        Start = Date.UtcNow()
        Debug_EDDB_Log("Start of EDDB-Relay processing")

        ' Relay_Crossover_Start is cleared here, so the crossover started at the end of this sub
        ' waits until it is set again.
        Relay_Crossover_Mode = False
        Relay_Crossover_End = False
        Relay_Crossover_Start = False
        Update_Stations_Ready = False
        Update_Stars_Ready = False
        Update_Factions_Ready = False

        EDDB_Updating = True

        ' A stored centre ID above the highest star index is reset to 0. For example, 5000 with
        ' AzDBStars at 4800 becomes 0.
        If Player.EDDB_SSCenterID > AzDBStars Then Player.EDDB_SSCenterID = 0
        EDDB_Status = CheckLang("WORKING")

        ' Online management rebuilds the station data from the downloaded files around the current
        ' system. Otherwise the live databases are copied to .Relay files, so both paths leave
        ' .Relay files for the crossover.
        If Player.EDDB_Manage_Online Then
            Player.EDDB_SSCenterID = Current.StarID
            Create_Relay_StationDatabase()
            Update_NewStations_Ready = True
        Else
            ' Overwrite is True, so .Relay files left by an earlier run are replaced and do not
            ' cause an exception.
            File.Copy(AppPath & "\DB\VELRELIN_UMarkets.db", AppPath & "\DB\VELRELIN_UMarkets.Relay", True)
            File.Copy(AppPath & "\DB\VELRELIN_RMarkets.db", AppPath & "\DB\VELRELIN_RMarkets.Relay", True)
            ' Arrays are reference types, so this makes the relay and live names refer to the same
            ' array, not to a copy.
            Ar_RelayRegMarkets = Ar_DBRegMarkets
            AzRelayRegMarkets = AzDBRegMarkets
        End If

        Update_Relay_StationPrices()
        ' Without CacheBuffering, the station and outfit reference arrays are released once prices
        ' are updated, before the star and faction steps.
        If CacheBuffering = False Then
            Ar_REF_Stationdata = Nothing
            Ar_REF_Factions = Nothing
            Ar_REF_Stations = Nothing
            Ar_REF_OutfitTypes = Nothing
            GC.Collect()
        End If
        Update_Stations_Ready = True
        Update_Relay_StarSystemDatabase()
        Update_Stars_Ready = True
        Update_Relay_FactionDatabase()
        ' The faction lookup lists are emptied only after the faction database update that reads
        ' them.
        If CacheBuffering = False Then
            REF_FacID.Clear()
            REF_FacName.Clear()
            REF_FacGov.Clear()
            REF_FacAll.Clear()
            REF_FacUpdate.Clear()
            REF_FacState.Clear()
            REF_FacStarID.Clear()
            GC.Collect()
        End If

        Needed = Date.UtcNow - Start
        Debug_EDDB_Log("End of EDDB-Relay processing in " & Needed.Seconds & " secs")
        Update_Factions_Ready = True

        ' Attraction data is built after the timing log, so its duration is not part of the logged
        ' processing time.
        Create_REF_AttractionData()
        Update_Locations_Ready = True

        Update_Relay_Crossover()
    End Sub

    ''' <summary>
    ''' It spreads the AzEDDB entries over up to 32 parallel block routines, each filling its core
    ''' slot of Ar_REF_NewStations. It then merges the visited markets and the new stations into
    ''' Ar_RelayRegMarkets, removes the visited markets from the relay copy of the unregistered
    ''' table, and adds star systems that are not yet known. Finally it writes the results through
    ''' the DB_* routines.
    ''' </summary>
    Public Sub Create_Relay_StationDatabase()
        Dim StartTime As DateTime = Date.UtcNow()
        Dim Needed As TimeSpan
        Dim UpdateCount, ProcCount As Integer
        Dim ZeileX As Object
        Dim zwSQL As String
        Dim DoStars As Boolean
        Dim DB_Rel_URM As SQLiteCommand
        Dim Values(16) As Object
        Dim sqlite_Reg As SQLiteConnection
        Dim strSel As String
        Dim DS1 As String
        Dim DS2 As String

        ' EvalCPUCores runs before UsedCPUCores is read, and that value sizes the work arrays and
        ' the number of blocks.
        ChkEliteProcess()
        EvalCPUCores()
        Debug_EDDB_Log("Start of processing new Station database with " & UsedCPUCores & " CPU cores")

        ' Row 0 of each core slot holds that block's row count. In each row, column 1 indexes
        ' Ar_EDDB, column 2 holds an existing market ID or 0, and column 3 set to 1 requests a
        ' star lookup.
        ReDim Ar_REF_NewStations(0 To UsedCPUCores, 0 To AzEDDB, 3)
        ReDim PP_EDDB_Initial_BlockReady(0 To UsedCPUCores)
        ' Element (0,0) of the result holds the row count. Column 4 is used as the star name and
        ' column 2 as the market name.
        Dim EDDB_UnreglicensedMarkets As Object = Query_Get_VisitedMarkets()

        ' The list holds "star,market" strings. It is filled before any block starts and cleared
        ' only after all blocks have reported ready.
        EXC_StationList = New List(Of String)
        For VisitedRow As Integer = 1 To CInt(EDDB_UnreglicensedMarkets(0, 0))
            EXC_StationList.Add(EDDB_UnreglicensedMarkets(VisitedRow, 4) & "," & EDDB_UnreglicensedMarkets(VisitedRow, 2))
            Application.DoEvents()
        Next

        ' With fewer entries than cores, one block takes everything. For example, AzEDDB 5 with 8
        ' cores gives BR 5 and only Block1 runs.
        If AzEDDB < UsedCPUCores Then
            BR = AzEDDB
            Call New Action(AddressOf C32_EDDB_Initial_Block1).BeginInvoke(Nothing, Nothing)
            ' The flag is reset after the wait so that a later run waits on it again.
            Do Until PP_EDDB_Initial_BlockReady(1)
                Application.DoEvents()
            Loop
            PP_EDDB_Initial_BlockReady(1) = False
        Else
            ' Integer division sets the block size. For example, 1000 entries over 8 cores gives
            ' BR 125.
            BR = AzEDDB \ UsedCPUCores

            ' One routine is started per core, Block1 to Block32. Each If adds the next block only
            ' when pCores is large enough.
            Dim pCores As Integer = UsedCPUCores
            Call New Action(AddressOf C32_EDDB_Initial_Block1).BeginInvoke(Nothing, Nothing)
            If pCores > 1 Then Call New Action(AddressOf C32_EDDB_Initial_Block2).BeginInvoke(Nothing, Nothing)
            If pCores > 2 Then Call New Action(AddressOf C32_EDDB_Initial_Block3).BeginInvoke(Nothing, Nothing)
            If pCores > 3 Then Call New Action(AddressOf C32_EDDB_Initial_Block4).BeginInvoke(Nothing, Nothing)
            If pCores > 4 Then Call New Action(AddressOf C32_EDDB_Initial_Block5).BeginInvoke(Nothing, Nothing)
            If pCores > 5 Then Call New Action(AddressOf C32_EDDB_Initial_Block6).BeginInvoke(Nothing, Nothing)
            If pCores > 6 Then Call New Action(AddressOf C32_EDDB_Initial_Block7).BeginInvoke(Nothing, Nothing)
            If pCores > 7 Then Call New Action(AddressOf C32_EDDB_Initial_Block8).BeginInvoke(Nothing, Nothing)
            If pCores > 8 Then Call New Action(AddressOf C32_EDDB_Initial_Block9).BeginInvoke(Nothing, Nothing)
            If pCores > 9 Then Call New Action(AddressOf C32_EDDB_Initial_Block10).BeginInvoke(Nothing, Nothing)
            If pCores > 10 Then Call New Action(AddressOf C32_EDDB_Initial_Block11).BeginInvoke(Nothing, Nothing)
            If pCores > 11 Then Call New Action(AddressOf C32_EDDB_Initial_Block12).BeginInvoke(Nothing, Nothing)
            If pCores > 12 Then Call New Action(AddressOf C32_EDDB_Initial_Block13).BeginInvoke(Nothing, Nothing)
            If pCores > 13 Then Call New Action(AddressOf C32_EDDB_Initial_Block14).BeginInvoke(Nothing, Nothing)
            If pCores > 14 Then Call New Action(AddressOf C32_EDDB_Initial_Block15).BeginInvoke(Nothing, Nothing)
            If pCores > 15 Then Call New Action(AddressOf C32_EDDB_Initial_Block16).BeginInvoke(Nothing, Nothing)
            If pCores > 16 Then Call New Action(AddressOf C32_EDDB_Initial_Block17).BeginInvoke(Nothing, Nothing)
            If pCores > 17 Then Call New Action(AddressOf C32_EDDB_Initial_Block18).BeginInvoke(Nothing, Nothing)
            If pCores > 18 Then Call New Action(AddressOf C32_EDDB_Initial_Block19).BeginInvoke(Nothing, Nothing)
            If pCores > 19 Then Call New Action(AddressOf C32_EDDB_Initial_Block20).BeginInvoke(Nothing, Nothing)
            If pCores > 20 Then Call New Action(AddressOf C32_EDDB_Initial_Block21).BeginInvoke(Nothing, Nothing)
            If pCores > 21 Then Call New Action(AddressOf C32_EDDB_Initial_Block22).BeginInvoke(Nothing, Nothing)
            If pCores > 22 Then Call New Action(AddressOf C32_EDDB_Initial_Block23).BeginInvoke(Nothing, Nothing)
            If pCores > 23 Then Call New Action(AddressOf C32_EDDB_Initial_Block24).BeginInvoke(Nothing, Nothing)
            If pCores > 24 Then Call New Action(AddressOf C32_EDDB_Initial_Block25).BeginInvoke(Nothing, Nothing)
            If pCores > 25 Then Call New Action(AddressOf C32_EDDB_Initial_Block26).BeginInvoke(Nothing, Nothing)
            If pCores > 26 Then Call New Action(AddressOf C32_EDDB_Initial_Block27).BeginInvoke(Nothing, Nothing)
            If pCores > 27 Then Call New Action(AddressOf C32_EDDB_Initial_Block28).BeginInvoke(Nothing, Nothing)
            If pCores > 28 Then Call New Action(AddressOf C32_EDDB_Initial_Block29).BeginInvoke(Nothing, Nothing)
            If pCores > 29 Then Call New Action(AddressOf C32_EDDB_Initial_Block30).BeginInvoke(Nothing, Nothing)
            If pCores > 30 Then Call New Action(AddressOf C32_EDDB_Initial_Block31).BeginInvoke(Nothing, Nothing)
            If pCores > 31 Then Call New Action(AddressOf C32_EDDB_Initial_Block32).BeginInvoke(Nothing, Nothing)

            ' The blocks are waited on in order 1 to pCores. Each flag is reset once its block is
            ' seen as done.
            For Block As Integer = 1 To pCores
                Do Until PP_EDDB_Initial_BlockReady(Block) = True
                    Application.DoEvents()
                Loop
                PP_EDDB_Initial_BlockReady(Block) = False
            Next
        End If

        EXC_StationList.Clear()
        UpdateCount = 0
        ProcCount = 0
        ' Slots that no block filled are still Nothing at row 0 and are skipped by the IsNothing
        ' test.
        For Core As Integer = 1 To UsedCPUCores
            If IsNothing(Ar_REF_NewStations(Core, 0, 0)) = False Then UpdateCount = CInt(UpdateCount + Ar_REF_NewStations(Core, 0, 0))
        Next
        ' Total rows equal the new-station rows plus the visited markets. Blocks returning 40 and
        ' 35 rows plus 3 visited markets give 78.
        AzRelayRegMarkets = CInt(UpdateCount + EDDB_UnreglicensedMarkets(0, 0))
        ReDim Ar_RelayRegMarkets(0 To AzRelayRegMarkets, 0 To UBound(MarketData))

        ' The relay databases start from the .tdm template files, not from the live .db files, and
        ' overwrite any earlier .Relay copies.
        File.Copy(AppPath & "\TDM\VELRELIN_UMarkets.tdm", AppPath & "\DB\VELRELIN_UMarkets.Relay", True)
        File.Copy(AppPath & "\TDM\VELRELIN_RMarkets.tdm", AppPath & "\DB\VELRELIN_RMarkets.Relay", True)

        strSel = "Data Source=" & AppPath & "\DB\VELRELIN_UMarkets.Relay;"
        zwSQL = ""
        DoStars = False
        sqlite_Reg = New SQLiteConnection(strSel)

        Using sqlite_Reg
            sqlite_Reg.Open()
            ' "begin" and "end" wrap all the DELETE statements in one SQLite transaction, so they
            ' are committed together.
            DB_Rel_URM = New SQLiteCommand("begin", sqlite_Reg)
            DB_Rel_URM.ExecuteNonQuery()

            ' Visited markets fill rows 1 to n and are renumbered in column 1. ProcCount advances
            ' with them, so the new stations follow from row n+1.
            For Zeile = 1 To CInt(EDDB_UnreglicensedMarkets(0, 0))
                Ar_RelayRegMarkets(Zeile, 1) = Zeile
                ProcCount += 1

                For SpalteX = 2 To UBound(MarketData)
                    Ar_RelayRegMarkets(Zeile, SpalteX) = EDDB_UnreglicensedMarkets(Zeile, SpalteX)
                Next
                DS1 = CStr(Ar_RelayRegMarkets(Zeile, 4))
                DS2 = CStr(Ar_RelayRegMarkets(Zeile, 2))

                ' Each visited market is removed from the relay copy of the unregistered table by
                ' star and market name. SQLite's LIKE ignores ASCII case.
                zwSQL = "DELETE FROM public_Markets_UR WHERE StarName LIKE @StarName AND MarketName LIKE @MarketName"
                DB_Rel_URM.CommandText = zwSQL
                DB_Rel_URM.Parameters.Clear()
                DB_Rel_URM.Parameters.AddWithValue("@StarName", DS1)
                DB_Rel_URM.Parameters.AddWithValue("@MarketName", DS2)
                DB_Rel_URM.ExecuteNonQuery()
            Next

            ' A new command ends the transaction first. SQLite refuses VACUUM inside an open
            ' transaction, so it must come after "end".
            DB_Rel_URM = New SQLiteCommand("end", sqlite_Reg)
            DB_Rel_URM.ExecuteNonQuery()

            zwSQL = "VACUUM"
            DB_Rel_URM.CommandText = zwSQL
            DB_Rel_URM.ExecuteNonQuery()

            AzProcessed = 0
            ' Ar_NHRF_Add collects the star systems created below. It starts with 2500 rows, and
            ' AzNHRF_Add counts its used rows.
            ReDim Ar_NHRF_Add(0 To 2500, 0 To UBound(StarData))
            AzNHRF_Add = 0

            ' Core slots are walked from the highest down to 1. With 2 cores, block 2's rows get
            ' the lower ProcCount numbers, ahead of block 1's rows.
            For Core As Integer = UsedCPUCores To 1 Step -1
                If IsNothing(Ar_REF_NewStations(Core, 0, 0)) = False Then
                    For ZeileX = 1 To Ar_REF_NewStations(Core, 0, 0)
                        ' For rows flagged 1, the star is looked up by the name in Ar_EDDB column
                        ' 4, and the result is stored back into Ar_EDDB column 3. An ID of 0
                        ' creates a new star system.
                        If Ar_REF_NewStations(Core, ZeileX, 3) = 1 Then
                            Dim StarIDX As Integer = Stars_FindID(CStr(Ar_EDDB(Ar_REF_NewStations(Core, ZeileX, 1), 4)), 0)
                            Ar_EDDB(Ar_REF_NewStations(Core, ZeileX, 1), 3) = StarIDX
                            If StarIDX = 0 Then
                                AzDBStars += 1
                                AzNHRF_Add += 1
                                ' Ar_DBStars grows by 2500 rows beyond the new index only once it
                                ' is full, so most new stars do not cause a ReDimEx.
                                If UBound(Ar_DBStars) < AzDBStars Then
                                    ReDimEx(Ar_DBStars, AzDBStars + 2500, UBound(StarData))
                                    If UBound(Ar_NHRF_Add) < AzNHRF_Add Then ReDimEx(Ar_NHRF_Add, AzNHRF_Add + 2500, UBound(StarData))
                                End If
                                Ar_EDDB(Ar_REF_NewStations(Core, ZeileX, 1), 3) = AzDBStars
                                ' A new star takes the next index as its ID. It copies the name
                                ' and Ar_EDDB columns 8 to 10, and every other field starts at 0
                                ' or an empty string.
                                Ar_DBStars(AzDBStars, 1) = AzDBStars
                                Ar_DBStars(AzDBStars, 2) = Ar_EDDB(Ar_REF_NewStations(Core, ZeileX, 1), 4)
                                Ar_DBStars(AzDBStars, 3) = Ar_EDDB(Ar_REF_NewStations(Core, ZeileX, 1), 8)
                                Ar_DBStars(AzDBStars, 4) = Ar_EDDB(Ar_REF_NewStations(Core, ZeileX, 1), 9)
                                Ar_DBStars(AzDBStars, 5) = Ar_EDDB(Ar_REF_NewStations(Core, ZeileX, 1), 10)
                                Ar_DBStars(AzDBStars, 6) = 0
                                Ar_DBStars(AzDBStars, 7) = ""
                                Ar_DBStars(AzDBStars, 8) = 0
                                Ar_DBStars(AzDBStars, 9) = ""
                                Ar_DBStars(AzDBStars, 10) = ""
                                Ar_DBStars(AzDBStars, 11) = ""
                                Ar_DBStars(AzDBStars, 12) = ""
                                Ar_DBStars(AzDBStars, 13) = ""
                                Ar_DBStars(AzDBStars, 14) = ""
                                Ar_DBStars(AzDBStars, 15) = ""
                                Ar_DBStars(AzDBStars, 16) = 0
                                Ar_DBStars(AzDBStars, 17) = 0
                                Ar_DBStars(AzDBStars, 18) = 0
                                Ar_DBStars(AzDBStars, 19) = 0
                                ' Ar_REF_EDDBStarIDs is indexed by Ar_EDDB column 2 and mirrors
                                ' fields 1 to 5 of the new star.
                                Ar_REF_EDDBStarIDs(Ar_EDDB(Ar_REF_NewStations(Core, ZeileX, 1), 2), 0) =
                                    Ar_DBStars(AzDBStars, 1)
                                Ar_REF_EDDBStarIDs(Ar_EDDB(Ar_REF_NewStations(Core, ZeileX, 1), 2), 1) =
                                    Ar_DBStars(AzDBStars, 2)
                                Ar_REF_EDDBStarIDs(Ar_EDDB(Ar_REF_NewStations(Core, ZeileX, 1), 2), 2) =
                                    Ar_DBStars(AzDBStars, 3)
                                Ar_REF_EDDBStarIDs(Ar_EDDB(Ar_REF_NewStations(Core, ZeileX, 1), 2), 3) =
                                    Ar_DBStars(AzDBStars, 4)
                                Ar_REF_EDDBStarIDs(Ar_EDDB(Ar_REF_NewStations(Core, ZeileX, 1), 2), 4) =
                                    Ar_DBStars(AzDBStars, 5)

                                ' The whole new star row is copied for DB_StarSystems_NHRF_Add.
                                ' Stars_AddEntry then adds it to the in-memory lookup used by
                                ' Stars_FindID.
                                For ZeileZ = 1 To UBound(StarData)
                                    Ar_NHRF_Add(AzNHRF_Add, ZeileZ) = Ar_DBStars(AzDBStars, ZeileZ)
                                Next
                                Stars_AddEntry(AzDBStars)
                                DoStars = True
                            End If
                        End If
                        ' AzProcessed counts every new-station row, whether or not a star was
                        ' created for it.
                        AzProcessed += 1

                        ProcCount += 1
                        ' A market ID of 0 means no record exists in the unregistered table. The
                        ' row is then built from Ar_EDDB fields, with 0 or an empty string
                        ' everywhere else.
                        If Ar_REF_NewStations(Core, ZeileX, 2) = 0 Then
                            Ar_RelayRegMarkets(ProcCount, 1) = ProcCount
                            Ar_RelayRegMarkets(ProcCount, 2) = Ar_EDDB(Ar_REF_NewStations(Core, ZeileX, 1), 5)
                            Ar_RelayRegMarkets(ProcCount, 3) = Ar_EDDB(Ar_REF_NewStations(Core, ZeileX, 1), 3)
                            Ar_RelayRegMarkets(ProcCount, 4) = Ar_EDDB(Ar_REF_NewStations(Core, ZeileX, 1), 4)
                            Ar_RelayRegMarkets(ProcCount, 5) = 0
                            Ar_RelayRegMarkets(ProcCount, 6) = 0
                            Ar_RelayRegMarkets(ProcCount, 7) = 0
                            Ar_RelayRegMarkets(ProcCount, 8) = 0
                            Ar_RelayRegMarkets(ProcCount, 9) = Ar_EDDB(Ar_REF_NewStations(Core, ZeileX, 1), 7)
                            Ar_RelayRegMarkets(ProcCount, 10) = 0
                            Ar_RelayRegMarkets(ProcCount, 11) = "00:00:00"
                            Ar_RelayRegMarkets(ProcCount, 12) = 0
                            Ar_RelayRegMarkets(ProcCount, 13) = 0
                            Ar_RelayRegMarkets(ProcCount, 14) = 0
                            Ar_RelayRegMarkets(ProcCount, 15) = 0
                            Ar_RelayRegMarkets(ProcCount, 16) = 0
                            Ar_RelayRegMarkets(ProcCount, 17) = 0
                            Ar_RelayRegMarkets(ProcCount, 18) = 0
                            Ar_RelayRegMarkets(ProcCount, 19) = 0
                            Ar_RelayRegMarkets(ProcCount, 20) = 0
                            Ar_RelayRegMarkets(ProcCount, 21) = 0
                            Ar_RelayRegMarkets(ProcCount, 22) = ""
                            Ar_RelayRegMarkets(ProcCount, 23) = 0
                            Ar_RelayRegMarkets(ProcCount, 24) = 0
                            Ar_RelayRegMarkets(ProcCount, 25) = 0
                            Ar_RelayRegMarkets(ProcCount, 26) = ""
                            Ar_RelayRegMarkets(ProcCount, 27) = ""
                            Ar_RelayRegMarkets(ProcCount, 28) = ""
                            Ar_RelayRegMarkets(ProcCount, 29) = ""
                            Ar_RelayRegMarkets(ProcCount, 30) = ""
                            Ar_RelayRegMarkets(ProcCount, 31) = 0
                            Ar_RelayRegMarkets(ProcCount, 32) = 0
                            Ar_RelayRegMarkets(ProcCount, 33) = Ar_EDDB(Ar_REF_NewStations(Core, ZeileX, 1), 11)
                            Ar_RelayRegMarkets(ProcCount, 34) = 0
                            Ar_RelayRegMarkets(ProcCount, 35) = 0
                            Ar_RelayRegMarkets(ProcCount, 36) = 0
                            Ar_RelayRegMarkets(ProcCount, 37) = ""
                            Ar_RelayRegMarkets(ProcCount, 38) = 0
                            Ar_RelayRegMarkets(ProcCount, 39) = ""
                            Ar_RelayRegMarkets(ProcCount, 40) = ""
                        Else
                            ' For an existing record, that row is read by ID from the relay copy.
                            ' Its first 16 columns land in Values(1) to Values(16), shifted by
                            ' one.
                            zwSQL = "SELECT * FROM public_Markets_UR WHERE ID = @ID"
                            DB_Rel_URM = New SQLiteCommand(zwSQL, sqlite_Reg)
                            DB_Rel_URM.Parameters.AddWithValue("@ID", Ar_REF_NewStations(Core, ZeileX, 2))

                            Using DB_Data = DB_Rel_URM.ExecuteReader()
                                If DB_Data.HasRows Then
                                    DB_Data.Read()
                                    For ZeileZ = 0 To 15
                                        Values(ZeileZ + 1) = DB_Data.GetValue(ZeileZ)
                                    Next
                                End If
                            End Using

                            ' Identity, star and type-related fields come from Ar_EDDB. Selected
                            ' columns of the stored record are kept, for example columns 14 and 15
                            ' take Values(12) and Values(11) in that order.
                            Ar_RelayRegMarkets(ProcCount, 1) = ProcCount
                            Ar_RelayRegMarkets(ProcCount, 2) = Ar_EDDB(Ar_REF_NewStations(Core, ZeileX, 1), 5)
                            Ar_RelayRegMarkets(ProcCount, 3) = Ar_EDDB(Ar_REF_NewStations(Core, ZeileX, 1), 3)
                            Ar_RelayRegMarkets(ProcCount, 4) = Ar_EDDB(Ar_REF_NewStations(Core, ZeileX, 1), 4)
                            Ar_RelayRegMarkets(ProcCount, 5) = 0
                            Ar_RelayRegMarkets(ProcCount, 6) = Values(6)
                            Ar_RelayRegMarkets(ProcCount, 7) = Values(7)
                            Ar_RelayRegMarkets(ProcCount, 8) = Values(8)
                            Ar_RelayRegMarkets(ProcCount, 9) = Ar_EDDB(Ar_REF_NewStations(Core, ZeileX, 1), 7)
                            Ar_RelayRegMarkets(ProcCount, 10) = 0
                            Ar_RelayRegMarkets(ProcCount, 11) = "00:00:00"
                            Ar_RelayRegMarkets(ProcCount, 12) = Values(9)
                            Ar_RelayRegMarkets(ProcCount, 13) = Values(10)
                            Ar_RelayRegMarkets(ProcCount, 14) = Values(12)
                            Ar_RelayRegMarkets(ProcCount, 15) = Values(11)
                            Ar_RelayRegMarkets(ProcCount, 16) = Values(13)
                            Ar_RelayRegMarkets(ProcCount, 17) = Values(14)
                            Ar_RelayRegMarkets(ProcCount, 18) = Values(15)
                            Ar_RelayRegMarkets(ProcCount, 19) = 0
                            Ar_RelayRegMarkets(ProcCount, 20) = Values(16)
                            Ar_RelayRegMarkets(ProcCount, 21) = 0
                            Ar_RelayRegMarkets(ProcCount, 22) = ""
                            Ar_RelayRegMarkets(ProcCount, 23) = 0
                            Ar_RelayRegMarkets(ProcCount, 24) = 0
                            Ar_RelayRegMarkets(ProcCount, 25) = 0
                            Ar_RelayRegMarkets(ProcCount, 26) = ""
                            Ar_RelayRegMarkets(ProcCount, 27) = ""
                            Ar_RelayRegMarkets(ProcCount, 28) = ""
                            Ar_RelayRegMarkets(ProcCount, 29) = ""
                            Ar_RelayRegMarkets(ProcCount, 30) = ""
                            Ar_RelayRegMarkets(ProcCount, 31) = 0
                            Ar_RelayRegMarkets(ProcCount, 32) = 0
                            Ar_RelayRegMarkets(ProcCount, 33) = Ar_EDDB(Ar_REF_NewStations(Core, ZeileX, 1), 11)
                            Ar_RelayRegMarkets(ProcCount, 34) = 0
                            Ar_RelayRegMarkets(ProcCount, 35) = 0
                            Ar_RelayRegMarkets(ProcCount, 36) = 0
                            Ar_RelayRegMarkets(ProcCount, 37) = ""
                            Ar_RelayRegMarkets(ProcCount, 38) = 0
                            Ar_RelayRegMarkets(ProcCount, 39) = ""
                            Ar_RelayRegMarkets(ProcCount, 40) = ""
                        End If
                    Next ZeileX
                End If
            Next
        End Using

        ' These database writes run after the relay connection has been closed. The star insert
        ' runs only if at least one star was created.
        DB_RegMarkets_RelayNew()
        DB_URegMarkets_RelayDelEntries()
        If DoStars = True Then DB_StarSystems_NHRF_Add()

        Assign_EDDBMarketID2VELRELINStations()
        Needed = Date.UtcNow - StartTime
        Debug_EDDB_Log("End of processing new Station database in " & Needed.Seconds & " secs")

        ' The work arrays are released only after every step that reads them has finished.
        Ar_REF_NewStations = Nothing
        EDDB_UnreglicensedMarkets = Nothing
        Ar_NHRF_Add = Nothing
        GC.Collect()
    End Sub


    ''' <summary>
    ''' It replaces the live station databases and arrays with the relay versions and re-resolves
    ''' IDs that may have changed by name. It then recalculates every derived table, records the
    ''' update time, and sets Relay_Crossover_End.
    ''' </summary>
    Public Sub Update_Relay_Crossover()
        Relay_Crossover_Mode = True
        Dim Start As DateTime = Date.UtcNow()
        Dim Needed As TimeSpan
        Debug_EDDB_Log("Waiting for database crossover")
        EDDB_Status = CL_ReplaceDatabase

        ' The crossover waits until another thread sets Relay_Crossover_Start, which
        ' Check_EDDB_Relay_Update cleared before calling here.
        Do Until Relay_Crossover_Start = True
            Application.DoEvents()
        Loop

        Debug_EDDB_Log("Starting database crossover")
        ' The files are replaced only after both DatabaseOpen flags show the market databases are
        ' closed.
        Do Until DatabaseOpen.UMarkets = False And DatabaseOpen.RMarkets = False
            Application.DoEvents()
        Loop

        Dim Backup As String = ""
        ' The destination market's name is saved before the swap, because the new array may number
        ' stations differently. The name is used below to find the new ID.
        If ShipDestination.Destination.StationID <> 0 Then Backup = CStr(Ar_DBRegMarkets(ShipDestination.Destination.StationID, 2))

        Debug_EDDB_Log("Waiting for Unregistered Station database")
        ' Array and count are switched together, so readers of AzDBRegMarkets see a count that
        ' matches the array.
        Ar_DBRegMarkets = Ar_RelayRegMarkets
        AzDBRegMarkets = AzRelayRegMarkets
        Do While FileInUse(AppPath & "\DB\VELRELIN_UMarkets.db") = True
            Application.DoEvents()
        Loop
        ' The old file is deleted, and after a one-second pause the relay copy is put in its
        ' place, overwriting if needed.
        File.Delete(AppPath & "\DB\VELRELIN_UMarkets.db")
        Thread.Sleep(1000)
        File.Copy(AppPath & "\DB\VELRELIN_UMarkets.Relay", AppPath & "\DB\VELRELIN_UMarkets.db", True)
        Debug_EDDB_Log("Replaced Unregistered Station database")

        Debug_EDDB_Log("Waiting for Registered Station database")
        Do While FileInUse(AppPath & "\DB\VELRELIN_RMarkets.db") = True
            Application.DoEvents()
        Loop
        File.Delete(AppPath & "\DB\VELRELIN_RMarkets.db")
        Thread.Sleep(1000)
        File.Copy(AppPath & "\DB\VELRELIN_RMarkets.Relay", AppPath & "\DB\VELRELIN_RMarkets.db", True)
        Debug_EDDB_Log("Replaced Registered Station database")

        Debug_EDDB_Log("Waiting for temporary databases to delete")

        ' Windows file names ignore case, so ".relay" names the same files as the ".Relay" copies
        ' created earlier.
        Do While FileInUse(AppPath & "\DB\VELRELIN_RMarkets.relay") = True
            Application.DoEvents()
        Loop

        File.Delete(AppPath & "\DB\VELRELIN_RMarkets.relay")

        Do While FileInUse(AppPath & "\DB\VELRELIN_UMarkets.relay") = True
            Application.DoEvents()
        Loop
        File.Delete(AppPath & "\DB\VELRELIN_UMarkets.relay")

        Debug_EDDB_Log("Deleted temporary Station database")

        Debug_EDDB_Log("Replaced Station array in memory")
        ' Without CacheBuffering, all reference data used to build the relay is released here,
        ' since the live arrays now hold the results.
        If CacheBuffering = False Then
            Ar_REF_Stations = Nothing
            Ar_REF_Stationdata = Nothing
            Ar_REF_Stars = Nothing
            Ar_REF_Factions = Nothing
            Ar_REF_Stardata = Nothing
            Ar_REF_EDDBStarIDs = Nothing
            EDDB_TradeStock = Nothing

            REF_FacID.Clear()
            REF_FacName.Clear()
            REF_FacUpdate.Clear()
            REF_FacGov.Clear()
            REF_FacAll.Clear()
            REF_FacState = Nothing
            REF_FacStarID = Nothing
        End If
        Ar_RelayRegMarkets = Nothing
        AzRelayRegMarkets = 0

        GC.Collect()
        ' The current market is looked up again by star and market name. Backup2 keeps the old ID
        ' only for the log line.
        If Current.MarketID <> 0 Then
            Dim Backup2 As Integer = Current.MarketID
            Current.MarketID = Query_Get_MarketID(Current.StarName, Current.MarketName)
            Debug_EDDB_Log("Finding current market last/now at ID " & Backup2 & " / " & Current.MarketID)
        End If

        Debug_EDDB_Log("Importing new Unregistered Station database")
        IMP_DBURegMarkets()

        Debug_EDDB_Log("Calculating new content of star systems")
        L0_Calc_StarSystem_Content()
        Debug_EDDB_Log("Calculating new price history")
        L1_Calc_HistoryPrices()

        Ar_StarDistance = Nothing

        ' The profit and discount recalculations further down need both flags to be set by other
        ' code before the bubble calculations start.
        Do Until StationProfitsReady = True And StationDiscountsReady = True
            Application.DoEvents()
        Loop

        Debug_EDDB_Log("Calculating star system bubble")
        L0_Calc_StarSystem_Bubble()
        Debug_EDDB_Log("Calculating region bubble")
        L0_Calc_Region_Bubble()
        Debug_EDDB_Log("Calculating station bubble")
        L1_Calc_TradeStation_Bubble()

        ' The navigation table is rebuilt only if that panel has been loaded.
        If PanelState.Navigation_Loaded = True Then
            Debug_EDDB_Log("Updating Navigation panel")
            My.Forms.Panel_Navigation.Create_Nav_StarSystemTable()
        End If

        Debug_EDDB_Log("Calculating location bubble")
        L1_Calc_Location_Bubble()

        Debug_EDDB_Log("Calculating commodity matrix")
        ' MatrixDataReady is cleared first, so readers do not treat the old matrix as current
        ' during L1_Calc_MatrixData.
        MatrixDataReady = False
        L1_Calc_MatrixData()

        Debug_EDDB_Log("Calculating unregistered stations in current star system")
        L1_GetURegMarkets()

        Debug_EDDB_Log("Calculating commodity discounts")
        L1_Calc_TradeStation_Discounts()
        Debug_EDDB_Log("Calculating commodity profits")
        L1_Calc_TradeStation_Profits()

        Debug_EDDB_Log("Updating new destination IDs")
        ' The destination gets its new ID from the destination star's name and the market name
        ' saved in Backup. For example, old ID 57 can become 63 in the new numbering.
        If ShipDestination.Destination.StationID <> 0 Then ShipDestination.Destination.StationID =
            Query_Get_MarketID(CStr(Ar_DBStars(ShipDestination.Destination.StarID, 2)), Backup)

        ' The time is stored as an OLE Automation date: days since 30 December 1899, with the time
        ' of day as the fraction, converted to Decimal.
        Player.LastEDDBUpdate = CDec(Date.UtcNow.ToOADate)
        Save_Player_Data()

        EDDB_Status = CL_Completed
        Needed = Date.UtcNow - Start
        Debug_EDDB_Log("Completed crossover in " & Needed.Seconds & " secs")
        ' The log timer is stopped only when relay logging is on and a timer exists. The log is
        ' written in either case.
        If EDDBRelayLog = True And Not IsNothing(EDDB_Log_Timer) Then EDDB_Log_Timer.Stop()
        Debug_EDDB_Writelog()

        ' Relay_Crossover_End is set before the two-second pause, so waiting code can go on while
        ' the final status is still showing.
        Relay_Crossover_End = True

        Thread.Sleep(2000)

        ' After the pause, the status shows STANDBY for automatic updates and is cleared
        ' otherwise.
        If Player.EDDB_Update_Auto Then
            EDDB_Status = CheckLang("STANDBY")
        Else
            EDDB_Status = ""
        End If

    End Sub

End Module
