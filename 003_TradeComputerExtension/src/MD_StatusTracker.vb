''' <summary>
''' Watchers on the files that the game and the relay keep rewriting while the program runs: the
''' game's Status.json (ship state), the game's newest netlog (the star system it reports) and the
''' relay's DUMP\Relay.activity (the relay's state and progress). Like the minimap's watcher, each
''' reports only writes made after it was started, and its handlers run on a thread-pool thread.
''' </summary>
Module MD_StatusTracker
    Public Tracker_ShipStatus As IO.FileSystemWatcher
    Public Tracker_NetLog As IO.FileSystemWatcher
    Public Tracker_RelayInfo As IO.FileSystemWatcher

    ''' <summary>
    ''' Second line of Relay.activity: what the relay is doing, shown under the launcher's bar.
    ''' </summary>
    Public LastActivity As String = ""
    ''' <summary>
    ''' Third line of Relay.activity: the relay's progress in tenths (7 shows 70 %), -1 while it
    ''' has no known progress.
    ''' </summary>
    Public ppp As Integer = -1
    ''' <summary>
    ''' Makes Check_NorriVan_Update start the relay with -Force, so it extracts its dumps anew even
    ''' though the current ones are neither missing nor due. Set when the information sphere is
    ''' left with limited extraction and when NewRelayUpdateRequired finds a due dump; cleared once
    ''' the relay reports COMPLETED or STANDBY.
    ''' </summary>
    Public Relay_ForceUpdate As Boolean

    ''' <summary>
    ''' The watchers need the folder in the system's own form: the program's paths are joined with
    ''' backslashes, which a watcher on Mono takes literally.
    ''' </summary>
    Private Function WatchPath(Folder As String) As String
        Return Folder.Replace("\"c, IO.Path.DirectorySeparatorChar)
    End Function

#Region "Ship status"

    Sub ShipStatus_Initialise()
        If IsNothing(Tracker_ShipStatus) = True Then
            ' Same watcher as the minimap's: LastWrite on Status.json. Extra Changed events from
            ' one save just read the same content again.
            Tracker_ShipStatus = New IO.FileSystemWatcher With {
                    .Path = WatchPath(SGPath),
                    .Filter = "Status.json",
                    .NotifyFilter = IO.NotifyFilters.LastWrite
                }
            AddHandler Tracker_ShipStatus.Changed, Sub() ShipStatus_ReadFile()
        End If
    End Sub

    Sub ShipStatus_Start()
        If IsNothing(Tracker_ShipStatus) = True Then ShipStatus_Initialise()

        ' Only one watcher reacts to Status.json at a time. Starting this one mutes the minimap's,
        ' and MinimapTracker_Start mutes this one again.
        If PanelState.Minimap_Loaded AndAlso Not IsNothing(Panel_Minimap.Tracker_Minimap) Then
            Panel_Minimap.Tracker_Minimap.EnableRaisingEvents = False
        End If
        Tracker_ShipStatus.EnableRaisingEvents = True
    End Sub

    Sub ShipStatus_Stop()
        If Not IsNothing(Tracker_ShipStatus) Then Tracker_ShipStatus.EnableRaisingEvents = False
    End Sub

    ''' <summary>
    ''' Reads the ship's state flags from Status.json into ShipState and Current, as the minimap's
    ''' reader does, without its planetary positions. Current.Planetary follows the
    ''' "planet near" flag, so Check_Journal hands over to the minimap near a body.
    ''' </summary>
    Sub ShipStatus_ReadFile()
        If Not IO.File.Exists(SGPath & "\Status.json") Or VELRELIN_start Then Exit Sub

        Dim memStr As String = ""
        ' FileShare.ReadWrite lets the file be read while the game holds it open for writing. A
        ' read that fails while the game replaces the file is dropped; the game's next write raises
        ' another event.
        Try
            Using jsonString As New IO.StreamReader(
                New IO.FileStream(SGPath & "\Status.json", IO.FileMode.Open, IO.FileAccess.Read, IO.FileShare.ReadWrite))
                While jsonString.Peek <> -1
                    memStr &= jsonString.ReadLine
                End While
            End Using
        Catch ex As Exception
            Exit Sub
        End Try

        ' A file read while the game is still writing it does not parse, and is dropped the same way.
        Dim data As Object
        Try
            data = Newtonsoft.Json.JsonConvert.DeserializeObject(Of Object)(memStr)
        Catch ex As Newtonsoft.Json.JsonException
            Exit Sub
        End Try
        ' An empty file deserializes to Nothing, and the previous state stays.
        If IsNothing(data) Then Exit Sub

        Dim Flags As Double = data("Flags")
        Dim Flags2 As Double = data("Flags2")
        Dim CurLEG As String = UCase(CStr(data("LegalState")))

        ' When the landing gear changes, the position display mode is reset, as in the minimap.
        If ShipState.LandingGear = True = Not ((Flags And 2 ^ 2) <> 0) Then
            PositionDisplayMode = ""
        End If

        ShipState.LegalState = CurLEG
        ShipState.Docked = (Flags And 2 ^ 0) <> 0
        ShipState.Landed = (Flags And 2 ^ 1) <> 0
        ShipState.LandingGear = (Flags And 2 ^ 2) <> 0
        ShipState.Shields = (Flags And 2 ^ 3) <> 0
        ShipState.SuperCruise = (Flags And 2 ^ 4) <> 0
        ShipState.NoFlightAssistant = (Flags And 2 ^ 5) <> 0
        ShipState.HardpointDeployed = (Flags And 2 ^ 6) <> 0
        ShipState.PlayerInWing = (Flags And 2 ^ 7) <> 0
        ShipState.Lights = (Flags And 2 ^ 8) <> 0
        ShipState.CargoScoop = (Flags And 2 ^ 9) <> 0
        ShipState.SilentRunning = (Flags And 2 ^ 10) <> 0
        ShipState.FuelScoop = (Flags And 2 ^ 11) <> 0
        ShipState.SRV_Handbrake = (Flags And 2 ^ 12) <> 0
        ShipState.SRV_InTurret = (Flags And 2 ^ 13) <> 0
        ShipState.SRV_UnderShip = (Flags And 2 ^ 14) <> 0
        ShipState.SRV_DriveAssist = (Flags And 2 ^ 15) <> 0
        ShipState.FSD_MassLock = (Flags And 2 ^ 16) <> 0
        ShipState.FSD_Charging = (Flags And 2 ^ 17) <> 0
        ShipState.FSD_CoolDown = (Flags And 2 ^ 18) <> 0
        ShipState.LowFuel = (Flags And 2 ^ 19) <> 0
        ShipState.OverHeat = (Flags And 2 ^ 20) <> 0
        ShipState.PlanetNear = (Flags And 2 ^ 21) <> 0
        ShipState.PlayerInDanger = (Flags And 2 ^ 22) <> 0
        ShipState.Interdicted = (Flags And 2 ^ 23) <> 0
        ShipState.PlayerInShip = (Flags And 2 ^ 24) <> 0
        ShipState.PlayerInFighter = (Flags And 2 ^ 25) <> 0
        ShipState.PlayerInSRV = (Flags And 2 ^ 26) <> 0
        ShipState.HUDAnalyseMode = (Flags And 2 ^ 27) <> 0
        ShipState.NightVision = (Flags And 2 ^ 28) <> 0
        ShipState.AltFromRadius = (Flags And 2 ^ 29) <> 0
        ShipState.FSD_Jump = (Flags And 2 ^ 30) <> 0
        ShipState.SRV_Lights = (Flags And 2 ^ 31) <> 0

        Current.OnFoot = (Flags2 And 2 ^ 0) <> 0
        Current.InTaxi = (Flags2 And 2 ^ 1) <> 0
        Current.InMultiCrew = (Flags2 And 2 ^ 2) <> 0
        Current.InStation = (Flags2 And 2 ^ 3) <> 0
        Current.OnPlanet = (Flags2 And 2 ^ 4) <> 0
        Current.AimDownSight = (Flags2 And 2 ^ 5) <> 0
        Current.LowOxygen = (Flags2 And 2 ^ 6) <> 0
        Current.LowHealth = (Flags2 And 2 ^ 7) <> 0
        Current.Cold = (Flags2 And 2 ^ 8) <> 0
        Current.Hot = (Flags2 And 2 ^ 9) <> 0
        Current.VeryCold = (Flags2 And 2 ^ 10) <> 0
        Current.VeryHot = (Flags2 And 2 ^ 11) <> 0

        ' A jump takes precedence: supercruise and charging are cleared whenever the jump bit is
        ' set.
        If ShipState.FSD_Jump Then
            ShipState.SuperCruise = False
            ShipState.FSD_Charging = False
        End If

        Current.Planetary = ShipState.PlanetNear
    End Sub

#End Region

#Region "Net log"

    ''' <summary>
    ''' Watches the netlog files in NetLog_Path. A new file (a new game session) makes the next
    ''' read pick the newest netlog again. Without a net log folder nothing is watched.
    ''' </summary>
    Sub NetLog_Start()
        If NetLog_Path = "" OrElse Not IO.Directory.Exists(NetLog_Path) Then Exit Sub
        If IsNothing(Tracker_NetLog) = True Then
            Tracker_NetLog = New IO.FileSystemWatcher With {
                    .Path = WatchPath(NetLog_Path),
                    .Filter = "netlog.*.log",
                    .NotifyFilter = IO.NotifyFilters.LastWrite Or IO.NotifyFilters.FileName
                }
            AddHandler Tracker_NetLog.Changed, Sub() NetLog_ReadFile()
            AddHandler Tracker_NetLog.Created, Sub()
                                                   Chk_NL_File = True
                                                   NetLog_ReadFile()
                                               End Sub
        End If
        Tracker_NetLog.EnableRaisingEvents = True
    End Sub

    ''' <summary>
    ''' The watcher is dropped, so Check_Journal starts a new one on its next pass.
    ''' </summary>
    Sub NetLog_Stop()
        If Not IsNothing(Tracker_NetLog) Then
            Tracker_NetLog.EnableRaisingEvents = False
            Tracker_NetLog.Dispose()
            Tracker_NetLog = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Reads the lines the game added to its netlog since the last read. The newest netlog is
    ''' chosen again when Chk_NL_File is set (game not running, or a new file). A System:"…" line
    ''' naming another star than the current one sets ChangedStar.
    ''' </summary>
    Sub NetLog_ReadFile()
        ' One read at a time: the game writes often, and the events of one write can overlap.
        If ProcNetlog Or VELRELIN_start Then Exit Sub
        ProcNetlog = True
        Try
            Precheck_NetLog()
            If NetLog_DataCheck Then
                If Chk_NL_File Or EDLogPath = "" Then
                    EDLog_bestimmen()
                    Chk_NL_File = False
                End If
                EDLog_auslesen()

                For i As Integer = EDLog_AzVerarbeitet To EDLog_AzGesamt - 1
                    Dim NetLine As String = CStr(ArNetLog(i))
                    Dim p As Integer = InStr(NetLine, "System:""")
                    If p > 0 Then
                        Dim SysName As String = Mid(NetLine, p + 8)
                        If InStr(SysName, """") > 0 Then SysName = Microsoft.VisualBasic.Left(SysName, InStr(SysName, """") - 1)
                        ChangedStar = UCase(SysName) <> UCase(Current.StarName)
                    End If
                Next
                EDLog_AzVerarbeitet = EDLog_AzGesamt
            End If
        Catch ex As Exception
            ' The game may be rotating its logs; the next write raises another event.
            Chk_NL_File = True
        End Try
        ProcNetlog = False
    End Sub

#End Region

#Region "Relay info"

    ''' <summary>
    ''' Watches DUMP\Relay.activity, which the relay rewrites with three lines: state, activity and
    ''' progress tenth. Only later writes are reported, so a file left from an earlier run does not
    ''' count.
    ''' </summary>
    Sub NorriVanInfo_Start()
        If IsNothing(Tracker_RelayInfo) = True Then
            ' The relay writes into this folder; it must exist before it can be watched.
            IO.Directory.CreateDirectory(AppPath & "\DUMP")
            Tracker_RelayInfo = New IO.FileSystemWatcher With {
                    .Path = WatchPath(AppPath & "\DUMP"),
                    .Filter = "Relay.activity",
                    .NotifyFilter = IO.NotifyFilters.LastWrite Or IO.NotifyFilters.FileName Or IO.NotifyFilters.Size
                }
            AddHandler Tracker_RelayInfo.Changed, Sub() NorriVanInfo_ReadFile()
            AddHandler Tracker_RelayInfo.Created, Sub() NorriVanInfo_ReadFile()
        End If
        ppp = -1
        Tracker_RelayInfo.EnableRaisingEvents = True
    End Sub

    ''' <summary>
    ''' The watcher is dropped, so Check_Journal falls back to comparing the last import with the
    ''' relay's timestamp.
    ''' </summary>
    Sub NorriVanInfo_Stop()
        If Not IsNothing(Tracker_RelayInfo) Then
            Tracker_RelayInfo.EnableRaisingEvents = False
            Tracker_RelayInfo.Dispose()
            Tracker_RelayInfo = Nothing
        End If
    End Sub

    Sub NorriVanInfo_ReadFile()
        Dim Lines As New List(Of String)
        ' The relay opens the file for writing; a read that collides with that is dropped, and the
        ' relay's next write raises another event.
        Try
            Using sr As New IO.StreamReader(
                New IO.FileStream(AppPath & "\DUMP\Relay.activity", IO.FileMode.Open, IO.FileAccess.Read, IO.FileShare.ReadWrite))
                While Not sr.EndOfStream
                    Lines.Add(sr.ReadLine)
                End While
            End Using
        Catch ex As Exception
            Exit Sub
        End Try
        ' A file caught half written has fewer than three lines and waits for the next event.
        If Lines.Count < 3 Then Exit Sub

        EDDB_Status = Lines(0)
        LastActivity = Lines(1)
        ppp = CInt(Val(Lines(2)))
    End Sub

    ''' <summary>
    ''' Brings the relay's dumps into the program while it runs; callers start it on a thread-pool
    ''' thread. When the dumps in DUMP are missing, due by the Timestamp.velrelin rule
    ''' (NewRelayUpdateRequired) or an update is forced, the relay is started and Relay.activity is
    ''' tracked; Check_Journal calls this again once the relay reports COMPLETED or STANDBY.
    ''' Otherwise the dumps are read in as the launcher's START SERVICE does, during a crossover:
    ''' Check_Journal holds the journal until Relay_Crossover_End, and the bubbles are computed
    ''' anew for the current star.
    ''' </summary>
    Public Sub Check_NorriVan_Update()
        If Player.Relay_Service = False Or Player.Relay_Activated = False Then Exit Sub
        If EDDB_Updating Or Relay_Crossover_Mode Or AppExit Then Exit Sub

        If RelayFileMissing() Or NewRelayUpdateRequired() Or Relay_ForceUpdate Then
            EDDB_Breaker = False
            ' The status is set before tracking starts, so an old COMPLETED or STANDBY does not
            ' end the wait at once.
            EDDB_Status = "WAITING"
            LastActivity = "WAITING FOR VELRELIN-RELAY PREPROCESSING TO START..."
            Debug_EDDB_Log(LastActivity)
            If Relay_ForceUpdate And Not RelayFileMissing() Then
                NorriVan_Force_start()
            Else
                NorriVan_start()
            End If
            NorriVanInfo_Start()
            Exit Sub
        End If

        EDDB_Updating = True
        EDDB_Breaker = False
        AbortUpdate = False
        Dim Start As DateTime = Date.UtcNow
        Debug_EDDB_Log("Start of VELRELIN-Relay data processing")

        ' Check_Journal answers with Relay_Crossover_Start once it has paused the journal and the
        ' net log. Without a running journal timer nobody answers, and nothing is held.
        Relay_Crossover_End = False
        Relay_Crossover_Mode = True
        Do Until Relay_Crossover_Start Or Not JournalCheckDelay.Enabled Or AppExit
            Threading.Thread.Sleep(100)
        Loop

        EDDB_Status = "UPDATING"
        If Player.Relay_Update_Sphere Then Player.Relay_SSCenterID = Current.StarID

        Dim Backup As String = ""
        If ShipDestination.Destination.StationID <> 0 Then Backup = CStr(Ar_DBRegMarkets(ShipDestination.Destination.StationID, 2))

        ' The launcher's import stages; each leaves EDDB_Breaker set when it had to stop.
        Dim Launcher As VELRELIN_Launcher_UI = My.Forms.VELRELIN_Launcher_UI
        Launcher.Update_Prices()
        If Not EDDB_Breaker Then Launcher.Update_Stars()
        If Not EDDB_Breaker Then Launcher.Update_Factions()
        If Not EDDB_Breaker Then Launcher.Update_Locations()
        If Not EDDB_Breaker Then Launcher.Update_MiningSites()

        If Not EDDB_Breaker Then
            Debug_EDDB_Log("Calculating new content of star systems")
            L0_Calc_StarSystem_Content()
            L1_Calc_HistoryPrices()
            L0_Calc_Distance_between_Stars(Current.StarID)
            L0_Calc_StarSystem_Bubble()
            L0_Calc_Region_Bubble()
            L1_Calc_TradeStation_Bubble()
            L1_Calc_Location_Bubble()
            MatrixDataReady = False
            L1_Calc_MatrixData()
            L1_GetURegMarkets()
            L1_Calc_TradeStation_Discounts()
            L1_Calc_TradeStation_Profits()

            If Current.MarketID <> 0 Then Current.MarketID = Query_Get_MarketID(Current.StarName, Current.MarketName)
            If ShipDestination.Destination.StationID <> 0 Then ShipDestination.Destination.StationID =
                Query_Get_MarketID(CStr(Ar_DBStars(ShipDestination.Destination.StarID, 2)), Backup)

            Player.LastEDDBUpdate = CDec(Date.UtcNow.ToOADate)
            Save_Player_Data()
            Debug_EDDB_Log("End of VELRELIN-Relay data processing in " & (Date.UtcNow - Start).Seconds & " secs")
        End If

        EDDB_Breaker = False
        EDDB_Updating = False
        ' Check_Journal clears the crossover flags when it ends its wait; when it never began
        ' one, the mode is taken back here.
        Relay_Crossover_End = True
        If Not Relay_Crossover_Start Then Relay_Crossover_Mode = False

        ' With update management on, the relay stays in STANDBY for the next update.
        If Player.Relay_UpdateManagement Then
            EDDB_Status = "STANDBY"
        Else
            EDDB_Status = "COMPLETED"
        End If
    End Sub

#End Region

End Module
