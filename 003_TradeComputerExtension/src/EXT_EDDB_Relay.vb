Option Explicit On
Option Compare Binary
Imports System.Data.SQLite
Imports System.IO
Imports System.Net
Imports System.Threading
Imports System.Windows.Forms

Module EXT_EDDB_Relay
#Region "Declarations EDDB DB"

    Public Ar_REF_Stationdata As Object
    Public Ar_REF_Factions As Object
    Public Ar_REF_Stations As Object
    Public Mdata As Object
    Public SSdata As Object
    Public Ar_REF_NewStations As Object
    Public Ar_REF_Stardata As Object
    Public Ar_REF_Goods As Object
    Public Ar_REF_OutfitTypes As Object
    Public EDDB_TradeStock As Object

    Public Ar_RelayRegMarkets As Object
    Public Ar_RelayNewLocations As Object
    Public Ar_RelayModLocations As Object

    Public NoUpdate() As Boolean
    Public SSUpdate() As Boolean

    Public RenewData As Boolean
    Public DoUpdate As Boolean
    Public DL_Success As Boolean
    Public DB_Ready As Boolean
    Public Init_StarSystems_Complete As Boolean
    Public Init_Stations_Complete As Boolean
    Public Init_Prices_Complete As Boolean
    Public Init_Factions_Complete As Boolean
    Public Init_REFStationData_Ready As Boolean
    Public Init_REFOutfitData_Ready As Boolean

    Public Assign_EDDBID_Complete As Boolean

    Public Update_NewStations_Ready As Boolean
    Public Update_Stars_Ready As Boolean
    Public Update_Stations_Ready As Boolean
    Public Update_Factions_Ready As Boolean
    Public Update_Locations_Ready As Boolean

    Public Relay_Crossover_Mode As Boolean
    Public Relay_Crossover_Start As Boolean
    Public Relay_Crossover_End As Boolean

    Public BR As Integer
    Public PP_BR As Integer

    Public PBV_Timestamp As Integer
    Public PBV_Locations As Integer
    Public PBV_Commodity As Integer
    Public PBV_Faction As Integer
    Public PBV_StarSystem As Integer
    Public PBV_Station As Integer

    Public AzRelayRegMarkets As Integer
    Public AzRelayNewLocations As Integer
    Public AzRelayModLocations As Integer

    Public ProcTicks As Decimal

    Public Last_EDDBStarUpdate As Date
    Public Last_EDDBStationUpdate As Date
    Public Last_EDDBPriceUpdate As Date
    Public Last_EDDBFactionUpdate As Date
    Public Last_EDDBLocationUpdate As Date
    Public EDDB_Updating As Boolean
    Public EDDB_Processing As Boolean

    Public EXC_StationList As New List(Of String)
    Public Ref_Goods_Ready As Boolean

    Public REF_FacID As New List(Of String)
    Public REF_FacName As New List(Of String)
    Public REF_FacGov As New List(Of String)
    Public REF_FacAll As New List(Of String)
    Public REF_FacUpdate As New List(Of String)
    Public REF_FacState As New List(Of String)
    Public REF_FacStarID As New List(Of String)

    Public EDDB_SystemsDLReady As Boolean
    Public EDDB_LocationsDLReady As Boolean
    Public EDDB_StationsDLReady As Boolean
    Public EDDB_CommoditiesDLReady As Boolean
    Public EDDB_FactionsDLReady As Boolean

    Public EDDB_LocationsFileReady As Boolean
    Public EDDB_SystemsFileReady As Boolean
    Public EDDB_StationsFileReady As Boolean
    Public EDDB_CommoditiesFileReady As Boolean
    Public EDDB_FactionsFileReady As Boolean

    Public EDDB_TimestampDLReady As Boolean
    Public EDDB_DownloadComplete As Boolean

    Dim DownloadProgress As Dictionary(Of WebClient, Integer)

    Dim client_StarSystems As WebClient
    Dim client_Stations As WebClient
    Dim client_Commodities As WebClient
    Dim client_Factions As WebClient
    Dim client_Timestamp As WebClient
    Dim client_Locations As WebClient

    Public EDDB_ProcessPercentTimer As New System.Windows.Forms.Timer
    Public EDDBR_TimeRun As New System.Windows.Forms.Timer

#End Region

    Public Sub StartEDDBDownloadFromVELRELINServer()

        If Player.EDDB_Service Then
            Debug_EDDB_Create()

            Debug_EDDB_Log("Initialize web clients for download")
            client_StarSystems = New WebClient()
            client_Stations = New WebClient()
            client_Commodities = New WebClient()
            client_Factions = New WebClient()
            client_Timestamp = New WebClient()
            client_Locations = New WebClient()

            DownloadProgress = New Dictionary(Of WebClient, Integer) From {
                {client_Timestamp, 0},
                {client_StarSystems, 0},
                {client_Stations, 0},
                {client_Commodities, 0},
                {client_Factions, 0},
                {client_Locations, 0}
            }

            PBV_Timestamp = 0
            PBV_Commodity = 0
            PBV_Faction = 0
            PBV_StarSystem = 0
            PBV_Station = 0
            PBV_Locations = 0

            AddHandler client_Timestamp.DownloadProgressChanged, AddressOf Client_TimeStampProgressChanged
            AddHandler client_StarSystems.DownloadProgressChanged, AddressOf Client_StarSystemsProgressChanged
            AddHandler client_Stations.DownloadProgressChanged, AddressOf Client_StationsProgressChanged
            AddHandler client_Commodities.DownloadProgressChanged, AddressOf Client_CommoditiesProgressChanged
            AddHandler client_Factions.DownloadProgressChanged, AddressOf Client_FactionsProgressChanged
            AddHandler client_Locations.DownloadProgressChanged, AddressOf Client_LocationsProgressChanged

            Debug_EDDB_Log("Starting download of Timestamp file")
            client_Timestamp.DownloadFileAsync(New Uri("http://data.example/Timestamp.velrelin"), AppPath & "\EDDB_Data\Timestamp.velrelin")

            Dim Timestamp As Decimal

            Do Until EDDB_TimestampDLReady Or DL_Blocked
                Application.DoEvents()

                Try
                    If File.Exists(AppPath & "\EDDB_Data\Timestamp.velrelin") Then
                        Do While FileInUse(AppPath & "\EDDB_Data\Timestamp.velrelin")
                            Application.DoEvents()
                        Loop

                        Using loadTimestamp = New StreamReader(AppPath & "\EDDB_Data\Timestamp.velrelin")
                            Do While Not loadTimestamp.EndOfStream
                                Timestamp = TryCDec(loadTimestamp.ReadLine, 0)
                            Loop
                            loadTimestamp.Close()
                        End Using

                        If Timestamp = 0 Then
                            DL_Blocked = True
                        Else
                            Debug_EDDB_Log("Downloaded Timestamp")
                        End If
                    End If
                Catch Timestamp_Error As Exception
                    DL_Blocked = True
                    Debug_EDDB_Log("Downloaded blocked")
                End Try

                If EDDB_Breaker = True Or DL_Blocked = True Then Exit Sub
            Loop

            Debug_EDDB_Log("Completed download of Timestamp file")

            If NewEDDBUpdate() = True Or EDDBFileMissing() = True Then

                Debug_EDDB_Log("Local EDDB files missing or outdated - starting download of EDDB files from VELRELIN server")
                EDDB_SystemsFileReady = False
                EDDB_StationsFileReady = False
                EDDB_CommoditiesFileReady = False
                EDDB_FactionsFileReady = False
                EDDB_LocationsDLReady = False
                EDDB_DownloadComplete = False

                EDDB_Status = "DOWNLOAD"
                client_StarSystems.DownloadFileAsync(New Uri("http://data.example/EDDB_Systems_populated.7z"), AppPath & "\EDDB_Data\EDDB_Systems_populated.7z")
                client_Stations.DownloadFileAsync(New Uri("http://data.example/EDDB_Stations.7z"), AppPath & "\EDDB_Data\EDDB_Stations.7z")
                client_Commodities.DownloadFileAsync(New Uri("http://data.example/EDDB_Prices.7z"), AppPath & "\EDDB_Data\EDDB_Prices.7z")
                client_Factions.DownloadFileAsync(New Uri("http://data.example/EDDB_Factions.7z"), AppPath & "\EDDB_Data\EDDB_Factions.7z")
                client_Locations.DownloadFileAsync(New Uri("http://data.example/EDDB_Attractions.7z"), AppPath & "\EDDB_Data\EDDB_Attractions.7z")

                Do Until EDDB_CommoditiesFileReady And EDDB_FactionsFileReady And EDDB_StationsFileReady And EDDB_SystemsFileReady And EDDB_LocationsFileReady
                    Application.DoEvents()
                Loop

                Debug_EDDB_Log("Completed extraction of EDDB files")

                EDDB_DownloadComplete = True

                If DB_Ready = False Then EDDB_Status = CheckLang("WAIT")

                Do Until DB_Ready
                    Application.DoEvents()
                    If EDDB_Breaker = True Then Exit Sub
                Loop

                DownloadProgress = Nothing
                client_StarSystems = Nothing
                client_Stations = Nothing
                client_Commodities = Nothing
                client_Factions = Nothing
                client_Timestamp = Nothing
                client_Locations = Nothing
                GC.Collect()

                Save_VELRELIN_config()
                EDDB_Status = CL_Init

                Prepare_EDDB_Update()
            Else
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

    Private Sub Client_StarSystemsProgressChanged(sender As Object,
                                                  e As DownloadProgressChangedEventArgs)
        DownloadProgress(CType(sender, WebClient)) = e.ProgressPercentage
        PBV_StarSystem = DownloadProgress(client_StarSystems)

        Dim myDownload = Sub()
                             If My.Forms.VELRELIN_Launcher_Login.Visible = True Then My.Forms.VELRELIN_Launcher_Login.ProgressBar_Systems.Value = PBV_StarSystem
                             Application.DoEvents()
                         End Sub

        If DB_Ready = False And My.Forms.VELRELIN_Launcher_Login.Visible = True Then
            My.Forms.VELRELIN_Launcher_Login.Invoke(myDownload)
        ElseIf My.Forms.VELRELIN_Launcher_UI.Visible = True Then
            My.Forms.VELRELIN_Launcher_UI.Invoke(myDownload)
        End If

        If PBV_StarSystem = 100 And EDDB_SystemsDLReady = False Then
            EDDB_SystemsDLReady = True
            Debug_EDDB_Log("Downloaded EDDB_Systems_populated.7z")
            Call New Action(AddressOf File_Extract_Systems).BeginInvoke(Nothing, Nothing)
        End If
    End Sub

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

    Private Sub Client_TimeStampProgressChanged(sender As Object,
                                                e As DownloadProgressChangedEventArgs)
        DownloadProgress(CType(sender, WebClient)) = e.ProgressPercentage
        PBV_Timestamp = DownloadProgress(client_Timestamp)

        If PBV_Timestamp = 100 And EDDB_TimestampDLReady = False Then
            EDDB_TimestampDLReady = True
        End If
    End Sub

    Public Sub File_Extract_Systems()
        If File.Exists(AppPath & "\EDDB_Data\EDDB_Systems_populated.7z") = True Then
            Debug_EDDB_Log("Extracting EDDB_Systems_populated.7z")
            If File.Exists(AppPath & "\EDDB_Data\EDDB_Systems_populated.jsonl") = True Then
                Do While FileInUse(AppPath & "\EDDB_Data\EDDB_Systems_populated.jsonl") = True And AbortUpdate = False
                    Application.DoEvents()
                Loop
                If AbortUpdate = True Then Exit Sub
                File.Delete(AppPath & "\EDDB_Data\EDDB_Systems_populated.jsonl")
            End If
            Shell("""" & AppPath & "\BIN\7z.EXE"" e """ & AppPath & "\EDDB_Data\EDDB_Systems_populated.7z"" -o""" & AppPath & "\EDDB_Data\""", vbHide, True)

            Do Until File.Exists(AppPath & "\EDDB_Data\EDDB_Systems_populated.jsonl") = True And
                     FileInUse(AppPath & "\EDDB_Data\EDDB_Systems_populated.7z") = False
                If AbortUpdate = True Then Exit Do
                Application.DoEvents()
            Loop
            If AbortUpdate = False Then
                File.Delete(AppPath & "\EDDB_Data\EDDB_Systems_populated.7z")
                Debug_EDDB_Log("Extracted EDDB_Systems_populated.7z")
                Last_EDDBStarUpdate = File.GetLastWriteTime(AppPath & "\EDDB_Data\EDDB_Systems_populated.jsonl")
                EDDB_SystemsFileReady = True
            End If
        End If

    End Sub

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

            Shell("""" & AppPath & "\BIN\7z.EXE"" e """ & AppPath & "\EDDB_Data\EDDB_Stations.7z"" -o""" & AppPath & "\EDDB_Data\""", vbHide, True)

            Do Until File.Exists(AppPath & "\EDDB_Data\EDDB_Stations.jsonl") = True And
                     FileInUse(AppPath & "\EDDB_Data\EDDB_Stations.7z") = False
                If AbortUpdate = True Then Exit Do
                Application.DoEvents()
            Loop
            If AbortUpdate = False Then
                File.Delete(AppPath & "\EDDB_Data\EDDB_Stations.7z")
                Debug_EDDB_Log("Extracted EDDB_Stations.7z")
                Last_EDDBStationUpdate = File.GetLastWriteTime(AppPath & "\EDDB_Data\EDDB_Stations.jsonl")
                EDDB_StationsFileReady = True
            End If
        End If

    End Sub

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
            If AbortUpdate = False Then
                File.Delete(AppPath & "\EDDB_Data\EDDB_Prices.7z")
                Debug_EDDB_Log("Extracted EDDB_Prices.7z")
                Last_EDDBPriceUpdate = File.GetLastWriteTime(AppPath & "\EDDB_Data\EDDB_Prices.csv")
                EDDB_CommoditiesFileReady = True
            End If
        End If

    End Sub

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

    Public Sub Prepare_EDDB_Update()
        Init_StarSystems_Complete = False
        Init_Stations_Complete = False
        Init_REFStationData_Ready = False
        Init_Prices_Complete = False
        Init_Factions_Complete = False
        Init_REFOutfitData_Ready = False

        Dim Start As DateTime = Date.UtcNow()
        Dim Needed As TimeSpan

        Debug_EDDB_Log("Initializing EDDB-Relay")

        If Init_StarSystems_Complete = False Then Call New Action(AddressOf Init_REF_EDDB2VELRELINStarSystems).BeginInvoke(Nothing, Nothing)
        If Init_Stations_Complete = False Then Call New Action(AddressOf Init_REF_EDDB2VELRELINStations).BeginInvoke(Nothing, Nothing)
        If Init_Prices_Complete = False Then Call New Action(AddressOf Init_REF_EDDB2VELRELINGoods).BeginInvoke(Nothing, Nothing)
        If Init_Factions_Complete = False Then Call New Action(AddressOf Init_REF_EDDBFactions).BeginInvoke(Nothing, Nothing)
        If Init_REFOutfitData_Ready = False Then Call New Action(AddressOf Init_REF_EDDBOutfitData).BeginInvoke(Nothing, Nothing)

        If Current.StarID = 0 Then
            EDDB_Status = CheckLang("UNKNOWN STAR SYSTEM")
            Do Until DB_Ready
                If EDDB_Breaker = True Then
                    Player.EDDB_Activated = False
                    Exit Sub
                End If
                Application.DoEvents()
            Loop

            Do While Current.StarID = 0 And VELRELIN_Start_Completed = False
                If EDDB_Breaker = True Then
                    Player.EDDB_Activated = False
                    Exit Sub
                End If
                Application.DoEvents()
            Loop
        End If


        EDDB_Status = CheckLang("INITIALISATION")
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

        Do Until VELRELIN_Start_Completed = True
            If EDDB_Breaker = True Then
                Player.EDDB_Activated = False
                Exit Sub
            End If
            Application.DoEvents()
        Loop

        Check_EDDB_Relay_Update()
    End Sub

    Public Sub Init_REF_EDDB2VELRELINStarSystems()
        If Init_StarSystems_Complete = False Then
            ChkEliteProcess()
            EvalCPUCores()
            Init_REF_EDDBStardata()
            Init_REF_EDDBStationdata()
            Query_EDDB_ReferenceIDs()
            Init_StarSystems_Complete = True
        End If
    End Sub

    Public Sub Init_REF_EDDBStardata()
        Dim Zeile As Integer
        Dim Needed As TimeSpan

        Dim Start As DateTime = Date.UtcNow()

        ReDim Ar_REF_Stardata(0 To 10000000)
        Zeile = 0

        Using loadEDDBStars = New StreamReader(AppPath & "\EDDB_Data\EDDB_Systems_populated.jsonl")
            Debug_EDDB_Log("Reading EDDB_Systems into Memory")
            While Not loadEDDBStars.EndOfStream
                Ar_REF_Stardata(Zeile) = loadEDDBStars.ReadLine()
                Zeile += 1
                Application.DoEvents()
                If EDDB_Breaker = True Then
                    Ar_REF_Stardata = Nothing
                    loadEDDBStars.Close()
                    Exit Sub
                End If
            End While
            loadEDDBStars.Close()
            ReDim Preserve Ar_REF_Stardata(0 To Zeile - 1)
        End Using

        Needed = Date.UtcNow - Start
        Debug_EDDB_Log("Reading EDDB_Systems completed in " & Needed.Seconds & " secs")

    End Sub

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
                    If SystemID > MaxID_EDDBStationData Then MaxID_EDDBStationData = SystemID
                    Zeile += 1
                    Application.DoEvents()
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

        Init_REFStationData_Ready = True
    End Sub

    Public Sub Init_REF_EDDB2VELRELINStations()
        Do Until Init_REFStationData_Ready
            Application.DoEvents()
        Loop

        Dim uboundREF As Integer = UBound(Ar_REF_Stationdata)
        Dim Finished As DateTime
        Dim Needed As TimeSpan
        Dim Start As DateTime = Date.UtcNow()

        If uboundREF >= 1 Then
            ChkEliteProcess()
            EvalCPUCores()

            ReDim Ar_REF_Stations(0 To MaxID_EDDBStationData, 5)

            ReDim PP_EDDB_REF_Stations_BlockReady(0 To UsedCPUCores)

            ProcTicks = 0
            AzProcessed = 0

            Debug_EDDB_Log("Creating VELRELIN to EDDB Station ID reference with " & UsedCPUCores & " CPU cores")

            If uboundREF < UsedCPUCores Then
                BR = uboundREF
                Call New Action(AddressOf C32_EDDB_REF_Stations_Block1).BeginInvoke(Nothing, Nothing)
                Do Until PP_EDDB_REF_Stations_BlockReady(1)
                    Application.DoEvents()
                    If EDDB_Breaker = True Then
                        Ar_REF_Stations = Nothing
                        Exit Sub
                    End If
                Loop
                PP_EDDB_REF_Stations_BlockReady(1) = False
            Else
                BR = uboundREF \ UsedCPUCores
                Calc_EDDB_REF_Stations(UsedCPUCores)
            End If

            Finished = Date.UtcNow()
            Needed = Finished - Start
            Debug_EDDB_Log("Created VELRELIN to EDDB Station ID reference in " & Needed.Seconds & " secs")

            If EDDB_Breaker = True Then Exit Sub

            Init_Stations_Complete = True
        End If
    End Sub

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

    Public Sub Init_REF_EDDB2VELRELINGoods()
        Calc_REF_EDDB2VELRELINGoods()
        Init_REF_EDDBPriceData()
        Init_Prices_Complete = True
    End Sub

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

            Ref_Goods_Ready = False
            ReDim Ar_REF_Goods(0 To UBoundData)

            For AZ As Long = 1 To AzGoods
                Application.DoEvents()
                Ar_REF_Goods(Ar_DBGoods(AZ, 5)) = Ar_DBGoods(AZ, 1)
            Next

            Ref_Goods_Ready = True

            If EDDB_Breaker Then Exit Sub
        Catch ex As Exception
            If EDDBRelayLog = False Then
                EDDBRelayLog = True
                Debug_EDDB_Create()
            End If
            Debug_EDDB_Log("ISSUE: Failed to create REF_Goods array with" & vbCrLf & ex.ToString)
        End Try

        Needed = Date.UtcNow - Start
        Debug_EDDB_Log("Created VELRELIN to EDDB Commodity ID reference in " & Needed.Seconds & " secs")

    End Sub

    Public Sub Init_REF_EDDBPriceData()
        Dim s() As String
        Dim Start As DateTime = Date.UtcNow()
        Dim Needed As TimeSpan

        Debug_EDDB_Log("Reading EDDB_Prices into Memory")

        Dim LastLine As String() = File.ReadLines(AppPath & "\EDDB_Data\EDDB_Prices.csv").Last.Split(","c)
        Dim StationID As Integer = CInt(LastLine(1).Trim) + 100000
        Dim CommodityID, Sell, Buy, Supply As Integer
        Dim EDDBSend As String

        ReDim EDDB_TradeStock(0 To StationID, 1)

        Try
            Using EDDB_Trades As New StreamReader(AppPath & "\EDDB_Data\EDDB_Prices.csv")
                EDDB_Trades.ReadLine()
                While Not EDDB_Trades.EndOfStream
                    s = EDDB_Trades.ReadLine().Split(","c)
                    If IsNothing(s) = False Then
                        If CInt(s(2).Trim) <= UBound(Ar_REF_Goods) Then
                            StationID = CInt(s(1).Trim)
                            If IsNothing(EDDB_TradeStock) = False And IsDBNull(EDDB_TradeStock) = False Then
                                If StationID <= UBound(EDDB_TradeStock) Then
                                    EDDB_TradeStock(StationID, 0) = s(9).Trim
                                    CommodityID = CInt(Ar_REF_Goods(CInt(s(2).Trim)))
                                    Sell = CInt(s(5).Trim)
                                    Buy = CInt(s(6).Trim)
                                    Supply = CInt(s(3).Trim)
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
                    Dim StartPos As Integer = InStr(SuchText, Chr(34), CompareMethod.Binary)
                    Dim EndPos As Integer = InStr(StartPos + 1, SuchText, Chr(34), CompareMethod.Binary)
                    Dim ModText As String

                    If StartPos <> EndPos Then
                        ModText = Mid(SuchText, StartPos + 1, EndPos - StartPos - 1)
                        If ModText.Contains(",") Then
                            Dim Replaced As String = Replace(ModText, ",", "#Komma#", 1, -1, CompareMethod.Binary)
                            Mod_Faction = True
                            line = Replace(line, ModText, Replaced, 1, -1, CompareMethod.Binary)
                        End If
                    End If

                    spb = line.Split(","c)
                    REF_FacID.Add(spb(0).Trim)
                    If Mod_Faction = True Then
                        REF_FacName.Add(Replace(spb(1).Trim, "#Komma#", ",", 1, -1, CompareMethod.Binary))
                    Else
                        REF_FacName.Add(UCase(Replace(spb(1).Trim, Chr(34), "", 1, -1, CompareMethod.Binary)))
                    End If
                    REF_FacUpdate.Add(spb(2).Trim)
                    REF_FacGov.Add(spb(4).Trim)
                    REF_FacAll.Add(spb(6).Trim)
                    REF_FacStarID.Add(spb(7).Trim)

                    If FacID <> 0 Then
                        If CInt(spb(0).Trim) > MaxFacID Then MaxFacID = CInt(spb(0).Trim)
                    End If

                    FacID += 1
                    If EDDB_Breaker = True Then
                        loadVELRELINFacts.Close()
                        Exit Sub
                    End If
                Loop
                loadVELRELINFacts.Close()
            End Using

            ReDim Ar_REF_Factions(0 To MaxFacID)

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

    Public Sub Check_EDDB_Relay_Update()
        Dim Start As DateTime
        Dim Needed As TimeSpan

        Start = Date.UtcNow()
        Debug_EDDB_Log("Start of EDDB-Relay processing")

        Relay_Crossover_Mode = False
        Relay_Crossover_End = False
        Relay_Crossover_Start = False
        Update_Stations_Ready = False
        Update_Stars_Ready = False
        Update_Factions_Ready = False

        EDDB_Updating = True

        If Player.EDDB_SSCenterID > AzDBStars Then Player.EDDB_SSCenterID = 0
        EDDB_Status = CheckLang("WORKING")

        If Player.EDDB_Manage_Online Then
            Player.EDDB_SSCenterID = Current.StarID
            Create_Relay_StationDatabase()
            Update_NewStations_Ready = True
        Else
            File.Copy(AppPath & "\DB\VELRELIN_UMarkets.db", AppPath & "\DB\VELRELIN_UMarkets.Relay", True)
            File.Copy(AppPath & "\DB\VELRELIN_RMarkets.db", AppPath & "\DB\VELRELIN_RMarkets.Relay", True)
            Ar_RelayRegMarkets = Ar_DBRegMarkets
            AzRelayRegMarkets = AzDBRegMarkets
        End If

        Update_Relay_StationPrices()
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

        Create_REF_AttractionData()
        Update_Locations_Ready = True

        Update_Relay_Crossover()
    End Sub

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

        ChkEliteProcess()
        EvalCPUCores()
        Debug_EDDB_Log("Start of processing new Station database with " & UsedCPUCores & " CPU cores")

        ReDim Ar_REF_NewStations(0 To UsedCPUCores, 0 To AzEDDB, 3)
        ReDim PP_EDDB_Initial_BlockReady(0 To UsedCPUCores)
        Dim EDDB_UnreglicensedMarkets As Object = Query_Get_VisitedMarkets()

        EXC_StationList = New List(Of String)
        For VisitedRow As Integer = 1 To CInt(EDDB_UnreglicensedMarkets(0, 0))
            EXC_StationList.Add(EDDB_UnreglicensedMarkets(VisitedRow, 4) & "," & EDDB_UnreglicensedMarkets(VisitedRow, 2))
            Application.DoEvents()
        Next

        If AzEDDB < UsedCPUCores Then
            BR = AzEDDB
            Call New Action(AddressOf C32_EDDB_Initial_Block1).BeginInvoke(Nothing, Nothing)
            Do Until PP_EDDB_Initial_BlockReady(1)
                Application.DoEvents()
            Loop
            PP_EDDB_Initial_BlockReady(1) = False
        Else
            BR = AzEDDB \ UsedCPUCores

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
        For Core As Integer = 1 To UsedCPUCores
            If IsNothing(Ar_REF_NewStations(Core, 0, 0)) = False Then UpdateCount = CInt(UpdateCount + Ar_REF_NewStations(Core, 0, 0))
        Next
        AzRelayRegMarkets = CInt(UpdateCount + EDDB_UnreglicensedMarkets(0, 0))
        ReDim Ar_RelayRegMarkets(0 To AzRelayRegMarkets, 0 To UBound(MarketData))

        File.Copy(AppPath & "\TDM\VELRELIN_UMarkets.tdm", AppPath & "\DB\VELRELIN_UMarkets.Relay", True)
        File.Copy(AppPath & "\TDM\VELRELIN_RMarkets.tdm", AppPath & "\DB\VELRELIN_RMarkets.Relay", True)

        strSel = "Data Source=" & AppPath & "\DB\VELRELIN_UMarkets.Relay;"
        zwSQL = ""
        DoStars = False
        sqlite_Reg = New SQLiteConnection(strSel)

        Using sqlite_Reg
            sqlite_Reg.Open()
            DB_Rel_URM = New SQLiteCommand("begin", sqlite_Reg)
            DB_Rel_URM.ExecuteNonQuery()

            For Zeile = 1 To CInt(EDDB_UnreglicensedMarkets(0, 0))
                Ar_RelayRegMarkets(Zeile, 1) = Zeile
                ProcCount += 1

                For SpalteX = 2 To UBound(MarketData)
                    Ar_RelayRegMarkets(Zeile, SpalteX) = EDDB_UnreglicensedMarkets(Zeile, SpalteX)
                Next
                DS1 = CStr(Ar_RelayRegMarkets(Zeile, 4))
                DS2 = CStr(Ar_RelayRegMarkets(Zeile, 2))

                zwSQL = "DELETE FROM public_Markets_UR WHERE StarName LIKE @StarName AND MarketName LIKE @MarketName"
                DB_Rel_URM.CommandText = zwSQL
                DB_Rel_URM.Parameters.Clear()
                DB_Rel_URM.Parameters.AddWithValue("@StarName", DS1)
                DB_Rel_URM.Parameters.AddWithValue("@MarketName", DS2)
                DB_Rel_URM.ExecuteNonQuery()
            Next

            DB_Rel_URM = New SQLiteCommand("end", sqlite_Reg)
            DB_Rel_URM.ExecuteNonQuery()

            zwSQL = "VACUUM"
            DB_Rel_URM.CommandText = zwSQL
            DB_Rel_URM.ExecuteNonQuery()

            AzProcessed = 0
            ReDim Ar_NHRF_Add(0 To 2500, 0 To UBound(StarData))
            AzNHRF_Add = 0

            For Core As Integer = UsedCPUCores To 1 Step -1
                If IsNothing(Ar_REF_NewStations(Core, 0, 0)) = False Then
                    For ZeileX = 1 To Ar_REF_NewStations(Core, 0, 0)
                        If Ar_REF_NewStations(Core, ZeileX, 3) = 1 Then
                            Dim StarIDX As Integer = Stars_FindID(CStr(Ar_EDDB(Ar_REF_NewStations(Core, ZeileX, 1), 4)), 0)
                            Ar_EDDB(Ar_REF_NewStations(Core, ZeileX, 1), 3) = StarIDX
                            If StarIDX = 0 Then
                                AzDBStars += 1
                                AzNHRF_Add += 1
                                If UBound(Ar_DBStars) < AzDBStars Then
                                    ReDimEx(Ar_DBStars, AzDBStars + 2500, UBound(StarData))
                                    If UBound(Ar_NHRF_Add) < AzNHRF_Add Then ReDimEx(Ar_NHRF_Add, AzNHRF_Add + 2500, UBound(StarData))
                                End If
                                Ar_EDDB(Ar_REF_NewStations(Core, ZeileX, 1), 3) = AzDBStars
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

                                For ZeileZ = 1 To UBound(StarData)
                                    Ar_NHRF_Add(AzNHRF_Add, ZeileZ) = Ar_DBStars(AzDBStars, ZeileZ)
                                Next
                                Stars_AddEntry(AzDBStars)
                                DoStars = True
                            End If
                        End If
                        AzProcessed += 1

                        ProcCount += 1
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

        DB_RegMarkets_RelayNew()
        DB_URegMarkets_RelayDelEntries()
        If DoStars = True Then DB_StarSystems_NHRF_Add()

        Assign_EDDBMarketID2VELRELINStations()
        Needed = Date.UtcNow - StartTime
        Debug_EDDB_Log("End of processing new Station database in " & Needed.Seconds & " secs")

        Ar_REF_NewStations = Nothing
        EDDB_UnreglicensedMarkets = Nothing
        Ar_NHRF_Add = Nothing
        GC.Collect()
    End Sub

    Public Sub Assign_EDDBMarketID2VELRELINStations()
        ChkEliteProcess()
        EvalCPUCores()

        ReDim PP_Relay_MarketIDs_BlockReady(0 To UsedCPUCores)

        If AzRelayRegMarkets < UsedCPUCores Then
            BR = AzRelayRegMarkets
            Call New Action(AddressOf C32_Relay_MarketIDs_Block1).BeginInvoke(Nothing, Nothing)
            Do Until PP_Relay_MarketIDs_BlockReady(1)
                Application.DoEvents()
            Loop
            PP_Relay_MarketIDs_BlockReady(1) = False
        Else
            BR = AzRelayRegMarkets \ UsedCPUCores
            Calc_Relay_MarketIDs(UsedCPUCores)
        End If

        If DoUpdate Then DB_RegMarkets_RelayUpdate()
        DoUpdate = False
    End Sub

    Public Sub Calc_Relay_MarketIDs(pCores As Integer)

        Call New Action(AddressOf C32_Relay_MarketIDs_Block1).BeginInvoke(Nothing, Nothing)
        If pCores > 1 Then Call New Action(AddressOf C32_Relay_MarketIDs_Block2).BeginInvoke(Nothing, Nothing)
        If pCores > 2 Then Call New Action(AddressOf C32_Relay_MarketIDs_Block3).BeginInvoke(Nothing, Nothing)
        If pCores > 3 Then Call New Action(AddressOf C32_Relay_MarketIDs_Block4).BeginInvoke(Nothing, Nothing)
        If pCores > 4 Then Call New Action(AddressOf C32_Relay_MarketIDs_Block5).BeginInvoke(Nothing, Nothing)
        If pCores > 5 Then Call New Action(AddressOf C32_Relay_MarketIDs_Block6).BeginInvoke(Nothing, Nothing)
        If pCores > 6 Then Call New Action(AddressOf C32_Relay_MarketIDs_Block7).BeginInvoke(Nothing, Nothing)
        If pCores > 7 Then Call New Action(AddressOf C32_Relay_MarketIDs_Block8).BeginInvoke(Nothing, Nothing)
        If pCores > 8 Then Call New Action(AddressOf C32_Relay_MarketIDs_Block9).BeginInvoke(Nothing, Nothing)
        If pCores > 9 Then Call New Action(AddressOf C32_Relay_MarketIDs_Block10).BeginInvoke(Nothing, Nothing)
        If pCores > 10 Then Call New Action(AddressOf C32_Relay_MarketIDs_Block11).BeginInvoke(Nothing, Nothing)
        If pCores > 11 Then Call New Action(AddressOf C32_Relay_MarketIDs_Block12).BeginInvoke(Nothing, Nothing)
        If pCores > 12 Then Call New Action(AddressOf C32_Relay_MarketIDs_Block13).BeginInvoke(Nothing, Nothing)
        If pCores > 13 Then Call New Action(AddressOf C32_Relay_MarketIDs_Block14).BeginInvoke(Nothing, Nothing)
        If pCores > 14 Then Call New Action(AddressOf C32_Relay_MarketIDs_Block15).BeginInvoke(Nothing, Nothing)
        If pCores > 15 Then Call New Action(AddressOf C32_Relay_MarketIDs_Block16).BeginInvoke(Nothing, Nothing)
        If pCores > 16 Then Call New Action(AddressOf C32_Relay_MarketIDs_Block17).BeginInvoke(Nothing, Nothing)
        If pCores > 17 Then Call New Action(AddressOf C32_Relay_MarketIDs_Block18).BeginInvoke(Nothing, Nothing)
        If pCores > 18 Then Call New Action(AddressOf C32_Relay_MarketIDs_Block19).BeginInvoke(Nothing, Nothing)
        If pCores > 19 Then Call New Action(AddressOf C32_Relay_MarketIDs_Block20).BeginInvoke(Nothing, Nothing)
        If pCores > 20 Then Call New Action(AddressOf C32_Relay_MarketIDs_Block21).BeginInvoke(Nothing, Nothing)
        If pCores > 21 Then Call New Action(AddressOf C32_Relay_MarketIDs_Block22).BeginInvoke(Nothing, Nothing)
        If pCores > 22 Then Call New Action(AddressOf C32_Relay_MarketIDs_Block23).BeginInvoke(Nothing, Nothing)
        If pCores > 23 Then Call New Action(AddressOf C32_Relay_MarketIDs_Block24).BeginInvoke(Nothing, Nothing)
        If pCores > 24 Then Call New Action(AddressOf C32_Relay_MarketIDs_Block25).BeginInvoke(Nothing, Nothing)
        If pCores > 25 Then Call New Action(AddressOf C32_Relay_MarketIDs_Block26).BeginInvoke(Nothing, Nothing)
        If pCores > 26 Then Call New Action(AddressOf C32_Relay_MarketIDs_Block27).BeginInvoke(Nothing, Nothing)
        If pCores > 27 Then Call New Action(AddressOf C32_Relay_MarketIDs_Block28).BeginInvoke(Nothing, Nothing)
        If pCores > 28 Then Call New Action(AddressOf C32_Relay_MarketIDs_Block29).BeginInvoke(Nothing, Nothing)
        If pCores > 29 Then Call New Action(AddressOf C32_Relay_MarketIDs_Block30).BeginInvoke(Nothing, Nothing)
        If pCores > 30 Then Call New Action(AddressOf C32_Relay_MarketIDs_Block31).BeginInvoke(Nothing, Nothing)
        If pCores > 31 Then Call New Action(AddressOf C32_Relay_MarketIDs_Block32).BeginInvoke(Nothing, Nothing)

        For Block As Integer = 1 To pCores
            Do Until PP_Relay_MarketIDs_BlockReady(Block) = True
                Application.DoEvents()
            Loop
            PP_Relay_MarketIDs_BlockReady(Block) = False
        Next

        Assign_EDDBID_Complete = True
    End Sub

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
            EDDBDataDate = CDbl(EDDB_TradeStock(Ar_RelayRegMarkets(Zeile, 33), 0))
            EDDB_DateRef = New DateTime(1970, 1, 1, 0, 0, 0, 0)
            EDDB_Data = EDDB_DateRef.AddSeconds(EDDBDataDate)
            EDDB_Data = EDDB_Data.AddYears(1286)
            EDDB_Zeit = CInt(Fix(EDDB_Data.ToOADate))
            zwZeit = Date.FromOADate(EDDB_Data.ToOADate - EDDB_Zeit).ToString("HH:mm:ss")
            EDDB_LastUpdate = CInt(Ar_RelayRegMarkets(Zeile, 10))

            If (EDDB_Zeit > EDDB_LastUpdate) Or (RenewData = True) Then
                Ar_RelayRegMarkets(Zeile, 40) = EDDB_TradeStock(Ar_RelayRegMarkets(Zeile, 33), 1)
                Ar_RelayRegMarkets(Zeile, 10) = EDDB_Zeit
                Ar_RelayRegMarkets(Zeile, 11) = zwZeit
            End If
        Next Zeile

        Update_Relay_StationData()

        Needed = Date.UtcNow - Start
        Debug_EDDB_Log("Updated Prices in " & Needed.Seconds & " secs")

        GC.Collect()
    End Sub

    Public Sub Update_Relay_StationData()
        ChkEliteProcess()
        EvalCPUCores()

        ReDim Mdata(0 To UsedCPUCores, 0 To UBound(Ar_RelayRegMarkets, 2))
        ReDim PP_Relay_Station_BlockReady(0 To UsedCPUCores)
        ReDim NoUpdate(0 To UsedCPUCores)

        Dim Start As DateTime = Date.UtcNow()
        Dim Needed As TimeSpan

        Debug_EDDB_Log("Updating Station data with " & UsedCPUCores & " CPU cores")

        ProcTicks = 0
        AzProcessed = 0
        DoUpdate = False

        If AzRelayRegMarkets < UsedCPUCores Then
            BR = AzRelayRegMarkets
            Call New Action(AddressOf C32_Relay_Station_Block1).BeginInvoke(Nothing, Nothing)
            Do Until PP_Relay_Station_BlockReady(1)
                Application.DoEvents()
            Loop
            PP_Relay_Station_BlockReady(1) = False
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
                Do Until PP_Relay_Station_BlockReady(Block) = True
                    Application.DoEvents()
                Loop
                PP_Relay_Station_BlockReady(Block) = False
            Next
        End If

        If DoUpdate Then DB_RegMarkets_RelayUpdate()
        DoUpdate = False

        Needed = Date.UtcNow - Start
        Debug_EDDB_Log("Updated Station data in " & Needed.Seconds & " secs")

        Mdata = Nothing
        GC.Collect()
    End Sub

    Public Sub Update_Relay_StarSystemDatabase()
        ChkEliteProcess()
        EvalCPUCores()

        ReDim SSdata(0 To UsedCPUCores, 0 To UBound(Ar_DBStars, 2))
        ReDim SSUpdate(0 To AzDBStars)
        ReDim PP_EDDB_Stars_BlockReady(0 To UsedCPUCores)

        Dim Start As DateTime = Date.UtcNow()
        Dim Needed As TimeSpan

        Debug_EDDB_Log("Updating Star Systems")

        ProcTicks = 0
        AzProcessed = 0

        If UBound(Ar_REF_Stardata) < UsedCPUCores Then
            BR = UBound(Ar_REF_Stardata)
            Call New Action(AddressOf C32_EDDB_Stars_Block1).BeginInvoke(Nothing, Nothing)
            Do Until PP_EDDB_Stars_BlockReady(1)
                Application.DoEvents()
            Loop
            PP_EDDB_Stars_BlockReady(1) = False
        Else
            BR = UBound(Ar_REF_Stardata) \ UsedCPUCores

            Dim pCores As Integer = UsedCPUCores
            Call New Action(AddressOf C32_EDDB_Stars_Block1).BeginInvoke(Nothing, Nothing)
            If pCores > 1 Then Call New Action(AddressOf C32_EDDB_Stars_Block2).BeginInvoke(Nothing, Nothing)
            If pCores > 2 Then Call New Action(AddressOf C32_EDDB_Stars_Block3).BeginInvoke(Nothing, Nothing)
            If pCores > 3 Then Call New Action(AddressOf C32_EDDB_Stars_Block4).BeginInvoke(Nothing, Nothing)
            If pCores > 4 Then Call New Action(AddressOf C32_EDDB_Stars_Block5).BeginInvoke(Nothing, Nothing)
            If pCores > 5 Then Call New Action(AddressOf C32_EDDB_Stars_Block6).BeginInvoke(Nothing, Nothing)
            If pCores > 6 Then Call New Action(AddressOf C32_EDDB_Stars_Block7).BeginInvoke(Nothing, Nothing)
            If pCores > 7 Then Call New Action(AddressOf C32_EDDB_Stars_Block8).BeginInvoke(Nothing, Nothing)
            If pCores > 8 Then Call New Action(AddressOf C32_EDDB_Stars_Block9).BeginInvoke(Nothing, Nothing)
            If pCores > 9 Then Call New Action(AddressOf C32_EDDB_Stars_Block10).BeginInvoke(Nothing, Nothing)
            If pCores > 10 Then Call New Action(AddressOf C32_EDDB_Stars_Block11).BeginInvoke(Nothing, Nothing)
            If pCores > 11 Then Call New Action(AddressOf C32_EDDB_Stars_Block12).BeginInvoke(Nothing, Nothing)
            If pCores > 12 Then Call New Action(AddressOf C32_EDDB_Stars_Block13).BeginInvoke(Nothing, Nothing)
            If pCores > 13 Then Call New Action(AddressOf C32_EDDB_Stars_Block14).BeginInvoke(Nothing, Nothing)
            If pCores > 14 Then Call New Action(AddressOf C32_EDDB_Stars_Block15).BeginInvoke(Nothing, Nothing)
            If pCores > 15 Then Call New Action(AddressOf C32_EDDB_Stars_Block16).BeginInvoke(Nothing, Nothing)
            If pCores > 16 Then Call New Action(AddressOf C32_EDDB_Stars_Block17).BeginInvoke(Nothing, Nothing)
            If pCores > 17 Then Call New Action(AddressOf C32_EDDB_Stars_Block18).BeginInvoke(Nothing, Nothing)
            If pCores > 18 Then Call New Action(AddressOf C32_EDDB_Stars_Block19).BeginInvoke(Nothing, Nothing)
            If pCores > 19 Then Call New Action(AddressOf C32_EDDB_Stars_Block20).BeginInvoke(Nothing, Nothing)
            If pCores > 20 Then Call New Action(AddressOf C32_EDDB_Stars_Block21).BeginInvoke(Nothing, Nothing)
            If pCores > 21 Then Call New Action(AddressOf C32_EDDB_Stars_Block22).BeginInvoke(Nothing, Nothing)
            If pCores > 22 Then Call New Action(AddressOf C32_EDDB_Stars_Block23).BeginInvoke(Nothing, Nothing)
            If pCores > 23 Then Call New Action(AddressOf C32_EDDB_Stars_Block24).BeginInvoke(Nothing, Nothing)
            If pCores > 24 Then Call New Action(AddressOf C32_EDDB_Stars_Block25).BeginInvoke(Nothing, Nothing)
            If pCores > 25 Then Call New Action(AddressOf C32_EDDB_Stars_Block26).BeginInvoke(Nothing, Nothing)
            If pCores > 26 Then Call New Action(AddressOf C32_EDDB_Stars_Block27).BeginInvoke(Nothing, Nothing)
            If pCores > 27 Then Call New Action(AddressOf C32_EDDB_Stars_Block28).BeginInvoke(Nothing, Nothing)
            If pCores > 28 Then Call New Action(AddressOf C32_EDDB_Stars_Block29).BeginInvoke(Nothing, Nothing)
            If pCores > 29 Then Call New Action(AddressOf C32_EDDB_Stars_Block30).BeginInvoke(Nothing, Nothing)
            If pCores > 30 Then Call New Action(AddressOf C32_EDDB_Stars_Block31).BeginInvoke(Nothing, Nothing)
            If pCores > 31 Then Call New Action(AddressOf C32_EDDB_Stars_Block32).BeginInvoke(Nothing, Nothing)

            For Block As Integer = 1 To pCores
                Do Until PP_EDDB_Stars_BlockReady(Block) = True
                    Application.DoEvents()
                Loop
                PP_EDDB_Stars_BlockReady(Block) = False
            Next
        End If

        If DoUpdate Then DB_StarSystems_EDDBUpdate()
        DoUpdate = False

        Needed = Date.UtcNow - Start
        Debug_EDDB_Log("Updated Star Systems in " & Needed.Seconds & " secs")

        SSdata = Nothing
        GC.Collect()
    End Sub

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

            Dim SuchText As String = Replace(CStr(Ar_TrackFaction(Sdate)), "'", "''", 1, -1, CompareMethod.Binary)
            dvView.RowFilter = "Factionname = '" & SuchText & "'"
            EDDB_fVal = CInt(dvView(0).Item("FactionID"))

            SuchText = suchString_OS & Chr(34) & ":" & EDDB_fVal
            For FacID = 0 To UBound(Ar_REF_Stardata)
                Application.DoEvents()
                If Ar_REF_Stardata(FacID).ToString.Contains(SuchText) Then
                    itemz.Add(FacID)
                End If
            Next FacID

            For FacID = 0 To itemz.Count - 1

                EDDBName = UCase(GetSystem(spb, EDDBName, CStr(Ar_REF_Stardata(itemz(FacID)))))
                StarID = Stars_FindID(EDDBName, 0)
                AzEDDBSystemFactions = 0
                ReDim EDDB_SystemFactions(0, 10)

                If StarID <> 0 Then

                    DoUpdate = False

                    Dim actualConflict = False

                    EDDB_FHCK = CDec(UCase(GetSystem(suchString, EDDB_FHCK, CStr(Ar_REF_Stardata(itemz(FacID))))))
                    Dim UpdateStamp = UnixToDateTime(CStr(EDDB_FHCK))
                    TimestampDate = UpdateStamp.AddYears(1286)
                    FactionDate = Fix(TimestampDate.ToOADate)
                    Buf1As = TimestampDate.ToString("HH:mm:ss")

                    For FacDateX = 1 To AzDBFactions
                        Application.DoEvents()
                        If Ar_DBFactions(FacDateX, 2) = StarID And Ar_DBFactions(FacDateX, 1) = Ar_TrackFaction(Sdate) Then
                            actualConflict = True
                            Dim updateValue = CDec(DateTime.Parse(CStr(Ar_DBFactions(FacDateX, 9))).ToOADate)
                            Dim dbValue = Date.FromOADate(CDec(Ar_DBFactions(FacDateX, 8)))
                            If TimestampDate > dbValue Then
                                DoUpdate = True
                            End If
                            Exit For
                        End If
                    Next FacDateX

                    If DoUpdate = True Or actualConflict = False Then
                        Pos = InStr(CStr(Ar_REF_Stardata(itemz(FacID))), suchString_MFS, CompareMethod.Binary) + Len(suchString_MFS) + 3
                        Buf = Mid(CStr(Ar_REF_Stardata(itemz(FacID))), Pos)

                        While Buf.Contains(suchString_ON)
                            Pos = InStr(Buf, suchString_OS, CompareMethod.Binary) + Len(suchString_OS) + 2
                            a = InStr(Mid(Buf, Pos), ",", CompareMethod.Binary) - 1 + Pos

                            FactionID = CInt(Mid(Buf, Pos, a - Pos))
                            dvView.RowFilter = "FactionID = " & FactionID

                            VELRELIN_FactName = CStr(dvView(0).Item("FactionName"))
                            UGov = CStr(dvView(0).Item("Gov"))
                            UAll = CStr(dvView(0).Item("All"))

                            Dim suchString_IF As String = "influence"
                            Pos = InStr(Buf, suchString_IF, CompareMethod.Binary) + Len(suchString_IF) + 2
                            a = InStr(Mid(Buf, Pos), ",", CompareMethod.Binary) - 1 + Pos
                            InfluencePoint = TryCDec(Mid(Buf, Pos, a - Pos), 0) / 100

                            Pos = InStr(Buf, suchString_ON, CompareMethod.Binary) + Len(suchString_ON) + 2
                            a = InStr(Mid(Buf, Pos), "}", CompareMethod.Binary) - 2 + Pos
                            VELRELIN_FactState = UCase(Mid(Buf, Pos, a - Pos))

                            If InfluencePoint > 0 Then
                                AzEDDBSystemFactions += 1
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
                                If actualConflict = True Then DB_Factions_DelEntry()
                                DB_Factions_AddEntry()

                            End If

                            Pos = InStr(Buf, suchString_OS, CompareMethod.Binary) + Len(suchString_OS)
                            a = InStr(Mid(Buf, Pos), suchString_FH, CompareMethod.Binary)
                            If a > 0 Then
                                Buf = Mid(Buf, Pos + a - 2)
                            Else
                                Buf = ""
                            End If
                        End While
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

        EDDB_SystemFactions = Nothing
        GC.Collect()
    End Sub

    Public Sub Update_Relay_Crossover()
        Relay_Crossover_Mode = True
        Dim Start As DateTime = Date.UtcNow()
        Dim Needed As TimeSpan
        Debug_EDDB_Log("Waiting for database crossover")
        EDDB_Status = CL_ReplaceDatabase

        Do Until Relay_Crossover_Start = True
            Application.DoEvents()
        Loop

        Debug_EDDB_Log("Starting database crossover")
        Do Until DatabaseOpen.UMarkets = False And DatabaseOpen.RMarkets = False
            Application.DoEvents()
        Loop

        Dim Backup As String = ""
        If ShipDestination.Destination.StationID <> 0 Then Backup = CStr(Ar_DBRegMarkets(ShipDestination.Destination.StationID, 2))

        Debug_EDDB_Log("Waiting for Unregistered Station database")
        Ar_DBRegMarkets = Ar_RelayRegMarkets
        AzDBRegMarkets = AzRelayRegMarkets
        Do While FileInUse(AppPath & "\DB\VELRELIN_UMarkets.db") = True
            Application.DoEvents()
        Loop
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

        Do Until StationProfitsReady = True And StationDiscountsReady = True
            Application.DoEvents()
        Loop

        Debug_EDDB_Log("Calculating star system bubble")
        L0_Calc_StarSystem_Bubble()
        Debug_EDDB_Log("Calculating region bubble")
        L0_Calc_Region_Bubble()
        Debug_EDDB_Log("Calculating station bubble")
        L1_Calc_TradeStation_Bubble()

        If PanelState.Navigation_Loaded = True Then
            Debug_EDDB_Log("Updating Navigation panel")
            My.Forms.Panel_Navigation.Create_Nav_StarSystemTable()
        End If

        Debug_EDDB_Log("Calculating location bubble")
        L1_Calc_Location_Bubble()

        Debug_EDDB_Log("Calculating commodity matrix")
        MatrixDataReady = False
        L1_Calc_MatrixData()

        Debug_EDDB_Log("Calculating unregistered stations in current star system")
        L1_GetURegMarkets()

        Debug_EDDB_Log("Calculating commodity discounts")
        L1_Calc_TradeStation_Discounts()
        Debug_EDDB_Log("Calculating commodity profits")
        L1_Calc_TradeStation_Profits()

        Debug_EDDB_Log("Updating new destination IDs")
        If ShipDestination.Destination.StationID <> 0 Then ShipDestination.Destination.StationID =
            Query_Get_MarketID(CStr(Ar_DBStars(ShipDestination.Destination.StarID, 2)), Backup)

        Player.LastEDDBUpdate = CDec(Date.UtcNow.ToOADate)
        Save_Player_Data()

        EDDB_Status = CL_Completed
        Needed = Date.UtcNow - Start
        Debug_EDDB_Log("Completed crossover in " & Needed.Seconds & " secs")
        If EDDBRelayLog = True And Not IsNothing(EDDB_Log_Timer) Then EDDB_Log_Timer.Stop()
        Debug_EDDB_Writelog()

        Relay_Crossover_End = True

        Thread.Sleep(2000)

        If Player.EDDB_Update_Auto Then
            EDDB_Status = CheckLang("STANDBY")
        Else
            EDDB_Status = ""
        End If

    End Sub

End Module
