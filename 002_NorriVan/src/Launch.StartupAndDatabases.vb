' Starts the relay and keeps the shared in-memory copy of its reference databases. Main refuses a
' second instance, reads the XML settings file through Load_AppConfig, applies command-line
' switches, and lets Init_App size the per-core work arrays from the core count before handing
' control to the tray application context. Import_Databases fills 1-based Object arrays from
' SQLite tables, each with a row count in an Az field and usually a Ready_ flag; with
' LimitedExtraction it also builds keyed DataTables for stars and regular markets. The update
' routines write cached star and market rows back by ID in one transaction, while the faction
' routines insert or delete rows built from the shared FactionData array, which callers must fill
' first.
Imports System
Imports Microsoft.Win32
Imports System.Windows.Forms
Imports System.Data
Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports System.Data.SQLite
Imports System.Math
Imports System.IO
Imports Newtonsoft.Json
Imports System.Xml.Linq
Imports System.Security.Permissions
Imports System.ComponentModel
Imports System.Management

Partial Module Launch
    'MAIN Routines

    'Public Declarations
    Public Tray As New NotifyIcon
    ''' <summary>
    ''' Folder of the running executable; the settings file VELRELIN-Relay.config is read from and
    ''' written to this folder, and Init_App derives a fallback companion folder from it.
    ''' </summary>
    Public Apppath As String = Application.StartupPath
    ''' <summary>
    ''' Root folder of the companion installation, empty when unknown. The DB, TDM and DUMP paths
    ''' used below are built by appending to it, and Import_Databases does nothing while it is
    ''' empty.
    ''' </summary>
    Public VELRELIN_Path As String
    Public Game_Path As String
    ''' <summary>
    ''' Set by Init_App when no companion folder was configured, even if the parent-folder search
    ''' then finds one.
    ''' </summary>
    Public FirstStart As Boolean
    Public ErrorCount As Single
    ''' <summary>
    ''' Raised by Load_AppConfig whenever any setting is missing or cannot be converted; at the end
    ''' of loading it triggers a re-initialisation, a rewrite of the settings file and the Setup
    ''' form.
    ''' </summary>
    Public Read_Error As Boolean
    Public AutostartRelay As Boolean
    Public AutostartVELRELIN As Boolean
    Public LimitedExtraction As Boolean
    Public NotifyMe As Boolean
    Public Redownload As Boolean
    Public Reprocess As Boolean
    Public IsProcessing As Boolean
    Public IsDownloading1 As Boolean
    Public IsDownloading2 As Boolean
    ''' <summary>
    ''' Number of download server entries. Load_AppConfig falls back to three default entries when
    ''' it reads zero or nothing, and adds one when the browser entry is absent.
    ''' </summary>
    Public Server_Count As Short
    ''' <summary>
    ''' Row count of Ar_EDSM, whose data rows sit at indexes 1 to AzEDSM.
    ''' </summary>
    Public AzEDSM As Integer
    Public ProcessInfo As String
    ''' <summary>
    ''' Registry.GetValue returns its third argument when the value name is missing and Nothing when
    ''' the key itself is missing; the surrounding If covers that second case, so the result falls
    ''' back to the Downloads folder under the user profile either way.
    ''' </summary>
    Public DownloadFolder As String = If(Registry.GetValue("HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Explorer\Shell Folders", "{374DE290-123F-4565-9164-39C4925E467B}", IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile), "Downloads")), IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile), "Downloads")).ToString
    ''' <summary>
    ''' Set by the -Setup switch in Check_CMDArgs.
    ''' </summary>
    Public SetupOnly As Boolean
    ''' <summary>
    ''' Set by the -Force switch in Check_CMDArgs.
    ''' </summary>
    Public ForceNewExtraction As Boolean
    ''' <summary>
    ''' Zero-based index into the three parallel download-server lists; Load_AppConfig clamps it
    ''' against Server_Count and Save_AppConfig writes it back.
    ''' </summary>
    Public SelectedServerID As Short
    ''' <summary>
    ''' Station rows loaded by SQLite_Import from the EDSM or EDDB table, 1-based in both
    ''' dimensions.
    ''' </summary>
    Public Ar_EDSM As Object
    Public Ar_DBSecurityStates As Object
    Public BR As Integer
    ''' <summary>
    ''' Read from the SphereRange setting with 100 as the default, and overridden by the -SR:
    ''' switch, which also saves it to the settings file.
    ''' </summary>
    Public SphereRange As Integer
    Public Ar_StarDistance As Object
    Public Ar_RegionDistance As Object
    ''' <summary>
    ''' Fixed size of 100 slots, indexes 0 to 99.
    ''' </summary>
    Public Ar_TrackFaction(99) As Object
    ''' <summary>
    ''' Faction rows from the Factions table: rows 1 to AzDBFactions, columns 1 to 10.
    ''' </summary>
    Public Ar_DBFactions As Object
    Public AzDBFactions As Integer
    Public AzTrackFaction As Integer
    Public Ar_DBFactionStates As Object
    ''' <summary>
    ''' Most Ready_ flags below are set to True by the import that loads the matching table;
    ''' DB_Ready is set only by Import_Databases after its imports have run.
    ''' </summary>
    Public Ready_DBAllegiance As Boolean
    Public Ready_DBEDSM As Boolean
    Public Ready_DBCategory As Boolean
    Public Ready_DBEconomy As Boolean
    Public Ready_DBFactions As Boolean
    Public Ready_DBGoods As Boolean
    Public Ready_DBMarketTypes As Boolean
    Public Ready_DBRMarkets As Boolean
    Public Ready_DBPowers As Boolean
    Public DB_Ready As Boolean
    Public Ready_DBUMarkets As Boolean
    Public Ready_DBOutfittingTypes As Boolean
    Public Ready_DBRares As Boolean
    Public Ready_DBShipTypes As Boolean
    Public Ready_DBStars As Boolean
    Public Ready_DBStarTypes As Boolean
    Public Ready_DBLocations As Boolean
    Public Ar_EDDB_Stations As Object
    Public Ar_EDDB_Stars As Object
    Public Ar_EDDB_Factions As Object
    Public Az_EDDB_Factions As Long
    Public AzProcessed As Long
    ''' <summary>
    ''' Star cache copied from Table_StarSystems with 1-based rows and columns: column k holds
    ''' DataTable column k-1, so column 1 is StarID and column 2 StarName. Initialize_StarTable
    ''' allocates 500 spare rows beyond AzDBStars.
    ''' </summary>
    Public Ar_DBStars As Object
    Public AzDBStars As Integer
    ''' <summary>
    ''' Regular-market cache copied from Table_RMarkets: rows 1 to AzDBRegMarkets and columns 1 to
    ''' 40, where column k holds DataTable column k-1.
    ''' </summary>
    Public Ar_DBRegMarkets As Object
    Public AzDBRegMarkets As Long
    Public Ar_DBURegMarkets As Object
    Public AzDBURegMarkets As Long
    ''' <summary>
    ''' Detected logical processors capped at MaxCPUCores by Init_App.
    ''' </summary>
    Public AvailCPUCores As Integer
    ''' <summary>
    ''' Core count chosen by the user; Eval_Cores copies it into UsedCPUCores when it differs and is
    ''' not zero.
    ''' </summary>
    Public SelectedCPUCores As Integer
    ''' <summary>
    ''' Core count the per-core arrays are sized for; read from the CPUCoresUsed setting, and set by
    ''' Init_App to half of AvailCPUCores when still zero.
    ''' </summary>
    Public UsedCPUCores As Integer
    ''' <summary>
    ''' Sum of logical processors reported by WMI, or Environment.ProcessorCount when the query
    ''' fails.
    ''' </summary>
    Public CPUCores As Integer
    Public Ar_DBAllegiance As Object
    Public AzAllegiance As Long
    Public AzDBOutfitTypes As Long
    Public Ar_DBOutfitTypes As Object
    ''' <summary>
    ''' Resource names written as quoted JSON keys with the trailing colon, so they can be found by
    ''' plain text search in a raw dump.
    ''' </summary>
    Public MiningResources As List(Of String)
    ''' <summary>
    ''' Numeric IDs paired by position with MiningResources; both lists must be edited together to
    ''' keep the pairing.
    ''' </summary>
    Public MiningResourceID As List(Of Single)
    Public AzStarTypes As Long
    Public Ar_DBStarTypes As Object
    Public AzEconomy As Integer
    Public Ar_DBEconomy As Object
    Public AzGoods As Integer
    Public Ar_DBGoods As Object
    Public AzType As Integer
    Public Ar_DBType As Object
    Public AzPowers As Integer
    Public Ar_DBPowers As Object
    Public AzRares As Integer
    Public Ar_DBRares As Object
    Public AzShips As Integer
    Public Ar_DBShips As Object
    Public AzCategory As Integer
    Public Ar_DBCategory As Object
    ''' <summary>
    ''' Built by Initialize_StarTable with a primary key over StarID, StarName and SystemAddress.
    ''' </summary>
    Public Table_StarSystems As DataTable
    ''' <summary>
    ''' Built by Initialize_MarketsTable with a primary key over MarketID and MarketAddress.
    ''' </summary>
    Public Table_RMarkets As DataTable
    Public Table_UMarkets As DataTable
    Public Table_Locations As DataTable
    Public Table_Logbook As DataTable
    Public Table_Outfit As DataTable
    Public Table_OutfitItems As DataTable
    Public Table_Prices As DataTable
    Public DV_Prices As DataView
    ''' <summary>
    ''' Scratch row for one star: slots 1 to 19 match the columns of Ar_DBStars and slot 0 is
    ''' unused. Its upper bound also sets the column count of the star import array.
    ''' </summary>
    Public StarData(19) As Object
    ''' <summary>
    ''' Scratch row for one faction: slots 1 to 10 are bound as parameters by the faction routines,
    ''' slot 0 is unused.
    ''' </summary>
    Public FactionData(10) As Object
    Public OutfitData(10) As Object
    ''' <summary>
    ''' Scratch row for one market: slots 1 to 40 match the columns of Ar_DBRegMarkets. Its upper
    ''' bound also sets the column count of the market import array.
    ''' </summary>
    Public MarketData(40) As Object
    Public LocationData(15) As Object
    Public Ar_ShipData(100000) As String
    Public SchemaLocation As String
    Public NorriVanVersion As String
    Public ErrorOccured As Boolean
    Private ReadOnly dv_stand As DataView
    ''' <summary>
    ''' Default views of the two keyed tables, reassigned each time those tables are rebuilt.
    ''' </summary>
    Private DV_Stars As DataView
    Private DV_RMarkets As DataView


    ''' <summary>
    ''' Upper limit for AvailCPUCores; on a machine reporting 48 logical processors Init_App offers
    ''' 32.
    ''' </summary>
    Private Const MaxCPUCores = 32

    ''' <summary>
    ''' Entry point; STAThread gives the UI thread the single-threaded apartment that Windows Forms
    ''' requires.
    ''' </summary>
    <STAThread>
    Public Sub Main()
        ' Exits with code -1 before touching the settings file when ChkNorriVanProcess reports
        ' another running relay, so this instance leaves the file as it is.
        If ChkNorriVanProcess() Then
            MsgBox("VELRELIN-Relay is already running...", MsgBoxStyle.Critical, "VELRELIN-RELAY INFORMATION")
            Environment.Exit(-1)
        End If

        NorriVanVersion = "1.2.1"
        ' Start on the first server entry; Load_AppConfig replaces this with the stored selection.
        SelectedServerID = 0

        'Load VELRELIN-Relay.config
        Load_AppConfig()

        'Check for Commandline Args
        Check_CMDArgs()

        ' Runs after both so the core count and VELRELIN_Path come from the file. Load_AppConfig may
        ' already have called it when the file was unreadable.
        Init_App()

        Application.EnableVisualStyles()
        ' Application.Run blocks until the AppContext ends the message loop, so Main returns only
        ' after that.
        Application.Run(New AppContext())
    End Sub
    ''' <summary>
    ''' Applies command-line switches. GetCommandLineArgs puts the executable path in element 0, so
    ''' a length of 1 means no switches were given. Unknown arguments are ignored, and a later
    ''' switch of the same kind overwrites an earlier one.
    ''' </summary>
    Public Sub Check_CMDArgs()
        If args.Length = 1 Then
            'If VELRELIN-RELAY started without command line args
            'Just let it run
        Else
            'commandline args have been given...
            Dim str As String
            ' Element 0, the executable path, is tested along with the real switches.
            For Each str In args
                If str.Contains("-SR:") Then
                    ' Takes the text after -SR: and converts it implicitly, so -SR:150 gives 150;
                    ' the value is written to the settings file at once.
                    SphereRange = Replace(str, "-SR:", "")
                    Save_AppConfig()
                ElseIf str = "-Setup" Then
                    SetupOnly = True
                ElseIf str = "-Force" Then
                    ForceNewExtraction = True
                ElseIf str = "-RESSites" Then
                    ExtractMiningSites = True
                End If
            Next
        End If
    End Sub
    ''' <summary>
    ''' Detects the core count, picks a default core usage, locates the companion folder when none
    ''' is configured, and sizes the per-core arrays. It is also called from Load_AppConfig after a
    ''' read failure, so its steps work from the current field values rather than resetting them.
    ''' </summary>
    Public Sub Init_App()

        Try
            ' Each Win32_Processor instance is one processor package, so the loop adds their
            ' logical processor counts: two packages of 8 give 16.
            Dim QueryString As String = "SELECT * FROM Win32_Processor"
            Dim managementObjectSearcher As New ManagementObjectSearcher(QueryString)
            For Each DataWriteSet As ManagementObject In managementObjectSearcher.Get()
                CPUCores += DataWriteSet("NumberOfLogicalProcessors")
            Next
        Catch ex As Exception
            ' If WMI is unavailable or the query fails, the runtime's logical processor count is
            ' used instead.
            CPUCores = Environment.ProcessorCount
        End Try

        If CPUCores > MaxCPUCores Then
            AvailCPUCores = MaxCPUCores
        Else
            AvailCPUCores = CPUCores
        End If

        ' Only when no core count came from the settings file: half of the available cores,
        ' rounded by CInt with banker's rounding, so 12 gives 6, 7 gives 4 and 5 gives 2.
        ' SelectedCPUCores is set alongside, which keeps Eval_Cores from acting on this first
        ' value.
        If UsedCPUCores = 0 Then
            UsedCPUCores = CInt(AvailCPUCores / 2)
            SelectedCPUCores = UsedCPUCores
        End If

        'Load default values
        If VELRELIN_Path = "" Then
            'Try to see if we are a subfolder of VELRELIN?
            FirstStart = True
            ' Strips "\VELRELIN-RELAY" from the start folder, so a relay in a VELRELIN-RELAY subfolder finds
            ' the companion one level up. The match is case-sensitive.
            Dim temp As String = Replace(Apppath, IO.Path.DirectorySeparatorChar & "VELRELIN-RELAY", "")
            ' Only the presence of the companion executable in the derived folder decides the
            ' match.
            If System.IO.File.Exists(temp & "\Trade Computer Extension Mk.II.exe") Then
                VELRELIN_Path = temp
            End If
        End If
        ' SchemaLocation points at the DUMP subfolder of the companion install.
        If VELRELIN_Path <> "" Then
            SchemaLocation = VELRELIN_Path & "\DUMP"
        End If

        ' Eval_Cores may replace UsedCPUCores with the user's selection, so it has to run before
        ' the arrays below are sized.
        Eval_Cores()
        ' The BlockReady arrays get UsedCPUCores + 1 slots while the work arrays get exactly
        ' UsedCPUCores: with 4 cores that is indexes 0 to 4 and 0 to 3. ReDim without Preserve
        ' clears any earlier contents.
        ReDim PP_Stations_BlockReady(UsedCPUCores)
        ReDim PP_Prices_BlockReady(UsedCPUCores)
        ReDim PP_Systems_BlockReady(UsedCPUCores)
        ReDim StationArr(UsedCPUCores - 1)
        ReDim PriceArr(UsedCPUCores - 1)
        ReDim SystemArr(UsedCPUCores - 1)
        ReDim FactionArr(UsedCPUCores - 1)
        ReDim MiningSiteArr(UsedCPUCores - 1)
        'Initialize Mining Resources List
        MiningResources = New List(Of String) From {
            """Alexandrite"":",
            """Benitoite"":",
            """Bromellite"":",
            """Grandidierite"":",
            """LowTemperatureDiamond"":",
            """Monazite"":",
            """Musgravite"":",
            """Painite"":",
            """Rhodplumsite"":",
            """Serendibite"":",
            """Opal"":",
            """Tritium"":",
            """Platinum"":"
        }
        ' Thirteen IDs for thirteen names; lookups by index need the two counts to stay equal.
        MiningResourceID = New List(Of Single) From {
            216,
            214,
            124,
            215,
            111,
            212,
            213,
            81,
            210,
            211,
            217,
            222,
            80
        }
    End Sub
    ''' <summary>
    ''' Reads VELRELIN-Relay.config into the module fields. Each setting is read in its own Try, so
    ''' a missing element, missing attribute or unconvertible value falls back to a default for that
    ''' setting alone and sets Read_Error; the other settings still load.
    ''' </summary>
    Public Sub Load_AppConfig()
        Dim Relay_Settings As XElement
        Dim Server_Setup As XElement
        Dim doc As XDocument
        ' Marks that the default server list was installed, which skips reading the numbered
        ' server attributes.
        Dim sinit As Boolean = False

        Read_Error = False

        ' Check if VELRELIN-Relay.config exists
        Try
            doc = XDocument.Load(Apppath & "\VELRELIN-Relay.config")
        Catch ex As Exception
            File.Delete(Apppath & "\VELRELIN-Relay.config")
            Init_App()
            Save_AppConfig()
        End Try

        doc = XDocument.Load(Apppath & "\VELRELIN-Relay.config")
        ' If either element is absent these are Nothing, and every attribute read below fails into
        ' its catch and default.
        Relay_Settings = doc.Root.Element("Settings")
        Server_Setup = doc.Root.Element("ServerConfig")

        Try
            ' If the companion executable is not at the stored path, the parent of a
            ' VELRELIN-RELAY subfolder is tried instead; the DUMP folder is created only when the
            ' stored path holds the executable.
            VELRELIN_Path = Relay_Settings.Attribute("VELRELIN_Path").Value
            If Not File.Exists(VELRELIN_Path & "\Trade Computer Extension Mk.II.exe") Then
                Dim temp As String = Replace(Apppath, IO.Path.DirectorySeparatorChar & "VELRELIN-RELAY", "")
                If System.IO.File.Exists(temp & "\Trade Computer Extension Mk.II.exe") Then
                    VELRELIN_Path = temp
                End If
            ElseIf Not Directory.Exists(VELRELIN_Path & "\DUMP") Then
                Directory.CreateDirectory(VELRELIN_Path & "\DUMP")
            End If
        Catch ex As Exception
            ' Reached when the Settings element or its path attribute is missing.
            VELRELIN_Path = ""
            Read_Error = True
        End Try

        Try
            ' Stored as True or False text and converted implicitly to Boolean; any other text
            ' throws and falls back to False.
            AutostartRelay = Relay_Settings.Attribute("Autostart_VELRELIN-Relay").Value
        Catch ex As Exception
            AutostartRelay = False
            Read_Error = True
        End Try
        Try
            ' Same True/False conversion; False when absent.
            AutostartVELRELIN = Relay_Settings.Attribute("Autostart_VELRELIN").Value
        Catch ex As Exception
            AutostartVELRELIN = False
            Read_Error = True
        End Try
        Try
            LimitedExtraction = Relay_Settings.Attribute("LimitedExtraction").Value
        Catch ex As Exception
            LimitedExtraction = False
            Read_Error = True
        End Try
        Try
            NotifyMe = Relay_Settings.Attribute("Notify").Value
        Catch ex As Exception
            NotifyMe = False
            Read_Error = True
        End Try
        Try
            ' Stored averages from earlier runs, 0 when absent. Eval_Cores also resets both to 0
            ' when the core count changes.
            TotalAvgSpansh = Relay_Settings.Attribute("SpanshAvg").Value
        Catch ex As Exception
            TotalAvgSpansh = 0
            Read_Error = True
        End Try
        Try
            TotalAvgEDSM = Relay_Settings.Attribute("EDSMAvg").Value
        Catch ex As Exception
            TotalAvgEDSM = 0
            Read_Error = True
        End Try
        Try
            ' 100 when the attribute is absent or not numeric.
            SphereRange = Relay_Settings.Attribute("SphereRange").Value
        Catch ex As Exception
            SphereRange = 100
            Read_Error = True
        End Try
        Try
            ' Falls back to 1 rather than 0, so the half-of-available rule in Init_App does not
            ' apply after a failed read.
            UsedCPUCores = Relay_Settings.Attribute("CPUCoresUsed").Value
        Catch ex As Exception
            UsedCPUCores = 1
            Read_Error = True
        End Try

        Try 'Server Configs
            ' A missing ServerConfig element or attribute lands in the catch, and a stored count
            ' of 0 takes the same default path: three entries whose name and two addresses are
            ' paired by list index.
            Server_Count = Server_Setup.Attribute("Server_Count").Value
            If Server_Count = 0 Then
                'Restore Default
                Server_Count = 3
                sinit = True
                DownloadServerNames.Clear()
                DownloadServerNames.Add("VELRELIN-Server")
                DownloadServerNames.Add("Spansh/EDSM-Server")
                DownloadServerNames.Add("Download by Browser")
                DownloadServerAddressSystems.Add("https://dumps.example/dump/systemsPopulated.json.gz")
                DownloadServerAddressStations.Add("https://dumps.example/dump/galaxy_stations.json.gz")
                DownloadServerAddressSystems.Add("https://www.edsm.net/dump/systemsPopulated.json.gz")
                DownloadServerAddressStations.Add("https://downloads.spansh.co.uk/galaxy_stations.json.gz")
                DownloadServerAddressSystems.Add(DownloadFolder & "\systemsPopulated.json.gz")
                DownloadServerAddressStations.Add(DownloadFolder & "\galaxy_stations.json.gz")
                ' Setting Read_Error here makes the end of loading rewrite the file with the
                ' defaults.
                Read_Error = True
            End If
        Catch ex As Exception
            'Restore Default
            Server_Count = 3
            sinit = True
            DownloadServerNames.Clear()
            DownloadServerNames.Add("VELRELIN-Server")
            DownloadServerNames.Add("Spansh/EDSM-Server")
            DownloadServerNames.Add("Download by Browser")
            DownloadServerAddressSystems.Add("https://dumps.example/dump/systemsPopulated.json.gz")
            DownloadServerAddressStations.Add("https://dumps.example/dump/galaxy_stations.json.gz")
            DownloadServerAddressSystems.Add("https://www.edsm.net/dump/systemsPopulated.json.gz")
            DownloadServerAddressStations.Add("https://downloads.spansh.co.uk/galaxy_stations.json.gz")
            DownloadServerAddressSystems.Add(DownloadFolder & "\systemsPopulated.json.gz")
            DownloadServerAddressStations.Add(DownloadFolder & "\galaxy_stations.json.gz")
            Read_Error = True
        End Try

        Try
            ' Selections above the count are pulled back to the last entry: with three servers a
            ' stored ID of 5 becomes 2.
            SelectedServerID = Server_Setup.Attribute("SelectedServerID").Value
            If SelectedServerID > Server_Count Then
                SelectedServerID = Server_Count - 1
            End If
        Catch ex As Exception
            SelectedServerID = 0
            Read_Error = True
        End Try

        ' For each index i the attributes ServerNameIDi, SystemsLinkServerIDi and
        ' StationsLinkServerIDi are read, so the three lists grow together and stay aligned by
        ' index.
        If Not sinit Then
            Try
                For i = 0 To Server_Count - 1
                    DownloadServerNames.Add(Server_Setup.Attribute("ServerNameID" & i).Value)
                    DownloadServerAddressSystems.Add(Server_Setup.Attribute("SystemsLinkServerID" & i).Value)
                    DownloadServerAddressStations.Add(Server_Setup.Attribute("StationsLinkServerID" & i).Value)
                Next
                ' A stored list whose first name equals the second default name is replaced by the
                ' current three defaults, and the selection is reset to the first entry.
                If DownloadServerNames(0) = "Spansh/EDSM-Server" Then
                    ' THIS IS A CONVERSION
                    DownloadServerNames.Clear()
                    DownloadServerAddressSystems.Clear()
                    DownloadServerAddressStations.Clear()
                    Server_Count = 3
                    SelectedServerID = 0
                    DownloadServerNames.Add("VELRELIN-Server")
                    DownloadServerNames.Add("Spansh/EDSM-Server")
                    DownloadServerNames.Add("Download by Browser")
                    DownloadServerAddressSystems.Add("https://dumps.example/dump/systemsPopulated.json.gz")
                    DownloadServerAddressStations.Add("https://dumps.example/dump/galaxy_stations.json.gz")
                    DownloadServerAddressSystems.Add("https://www.edsm.net/dump/systemsPopulated.json.gz")
                    DownloadServerAddressStations.Add("https://downloads.spansh.co.uk/galaxy_stations.json.gz")
                    DownloadServerAddressSystems.Add(DownloadFolder & "\systemsPopulated.json.gz")
                    DownloadServerAddressStations.Add(DownloadFolder & "\galaxy_stations.json.gz")
                    Read_Error = True
                End If
                ' this check will add the BROWSER CHOICE in newer VELRELIN-RELAY Versions
                If Not DownloadServerNames.Contains("Download by Browser") Then
                    Server_Count += 1
                    sinit = True
                    DownloadServerNames.Add("Download by Browser")
                    DownloadServerAddressSystems.Add(DownloadFolder & "\systemsPopulated.json.gz")
                    DownloadServerAddressStations.Add(DownloadFolder & "\galaxy_stations.json.gz")
                    Read_Error = True
                End If
            Catch ex As Exception
                'Restore Default
                Server_Count = 3
                DownloadServerNames.Clear()
                DownloadServerNames.Add("VELRELIN-Server")
                DownloadServerNames.Add("Spansh/EDSM-Server")
                DownloadServerNames.Add("Download by Browser")
                DownloadServerAddressSystems.Add("https://dumps.example/dump/systemsPopulated.json.gz")
                DownloadServerAddressStations.Add("https://dumps.example/dump/galaxy_stations.json.gz")
                DownloadServerAddressSystems.Add("https://www.edsm.net/dump/systemsPopulated.json.gz")
                DownloadServerAddressStations.Add("https://downloads.spansh.co.uk/galaxy_stations.json.gz")
                DownloadServerAddressSystems.Add(DownloadFolder & "\systemsPopulated.json.gz")
                DownloadServerAddressStations.Add(DownloadFolder & "\galaxy_stations.json.gz")
                Read_Error = True
            End Try
        End If

        ' Browser Download Folder
        Try
            ' A stored folder that no longer exists, or a missing attribute, falls back to the
            ' same registry lookup used when the field is declared.
            DownloadFolder = Server_Setup.Attribute("BrowserDownloadFolder").Value
            If Not Directory.Exists(DownloadFolder) Then
                DownloadFolder = If(Registry.GetValue("HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Explorer\Shell Folders", "{374DE290-123F-4565-9164-39C4925E467B}", IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile), "Downloads")), IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile), "Downloads")).ToString
            End If
        Catch ex As Exception
            DownloadFolder = If(Registry.GetValue("HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Explorer\Shell Folders", "{374DE290-123F-4565-9164-39C4925E467B}", IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile), "Downloads")), IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile), "Downloads")).ToString
            Read_Error = True
        End Try

        ' After any read problem: re-run Init_App with the values just loaded, rewrite the file so
        ' every attribute is present again, and open the Setup form.
        If Read_Error Then
            Init_App()
            Save_AppConfig()
            ' Uses the form's default instance; Show does not block, so loading returns right
            ' away.
            Setup.Show()
        End If

    End Sub
    ''' <summary>
    ''' Writes the settings file by hand, line by line, using the same attribute names
    ''' Load_AppConfig reads. Booleans are written as True or False, which Load_AppConfig converts
    ''' back.
    ''' </summary>
    Public Sub Save_AppConfig()
        Try
            ' Create the writer
            Using writer As StreamWriter = New StreamWriter(Apppath & "\VELRELIN-Relay.config")
                ' The root element holds Settings and ServerConfig children whose values all live
                ' in attributes, matching the doc.Root.Element lookups in Load_AppConfig.
                writer.WriteLine("<VELRELIN-Relay_Configuration>")
                writer.WriteLine("   <Settings")
                writer.WriteLine("      VELRELIN_Path=""" & VELRELIN_Path & """")
                writer.WriteLine("      Autostart_VELRELIN-Relay=""" & AutostartRelay & """")
                writer.WriteLine("      Autostart_VELRELIN=""" & AutostartVELRELIN & """")
                writer.WriteLine("      LimitedExtraction=""" & LimitedExtraction & """")
                writer.WriteLine("      SphereRange=""" & SphereRange & """")
                writer.WriteLine("      Notify=""" & NotifyMe & """")
                writer.WriteLine("      SpanshAvg=""" & TotalAvgSpansh & """")
                writer.WriteLine("      EDSMAvg=""" & TotalAvgEDSM & """")
                writer.WriteLine("      CPUCoresUsed=""" & UsedCPUCores & """")
                writer.WriteLine("   >")
                writer.WriteLine("   </Settings>")

                'Server for Systems and Stations datasets
                writer.WriteLine("")
                writer.WriteLine("   <ServerConfig")
                ' The count comes from DownloadServerNames.Count, not Server_Count, and the loop
                ' indexes all three lists with the same i, so the address lists need at least as
                ' many entries as the names list.
                writer.WriteLine("      Server_Count=""" & DownloadServerNames.Count & """")
                For i = 0 To DownloadServerNames.Count - 1
                    writer.WriteLine("      ServerNameID" & i & "=""" & DownloadServerNames.Item(i) & """")
                    writer.WriteLine("      SystemsLinkServerID" & i & "=""" & DownloadServerAddressSystems.Item(i) & """")
                    writer.WriteLine("      StationsLinkServerID" & i & "=""" & DownloadServerAddressStations.Item(i) & """")
                Next
                writer.WriteLine("      SelectedServerID=""" & SelectedServerID & """")
                writer.WriteLine("      BrowserDownloadFolder=""" & DownloadFolder & """")

                writer.WriteLine("   >")
                writer.WriteLine("   </ServerConfig>")

                writer.WriteLine("</VELRELIN-Relay_Configuration>")
            End Using
        Catch ex As Exception
            ' Application.Exit asks the message loop to end and returns to the caller rather than
            ' stopping at once.
            MsgBox("Creating VELRELIN-Relay.config failed! Exception: " & ex.Message, MsgBoxStyle.Critical, "ERROR MESSAGE")
            Application.Exit()
        End Try
    End Sub
    ''' <summary>
    ''' Loads the lookup tables the relay needs from the companion's SQLite files once VELRELIN_Path
    ''' is known. Resources.db must exist; without it the user is told to start the companion
    ''' program first and the process ends. The EDSM table comes from a separate file under TDM.
    ''' </summary>
    Public Sub Import_Databases()
        If VELRELIN_Path <> "" Then
            If Not File.Exists(VELRELIN_Path & "\DB\Resources.db") Then
                MsgBox("Please start VELRELIN Mk.II once to create the required databases..." & vbCrLf & "Exiting now!", MsgBoxStyle.Information, "Notice")
                Tray.Visible = False
                Environment.Exit(-1)
            End If

            ' SQLite_Import catches its own errors, shows a message and sets retCode to -1, so a
            ' bad lookup table does not reach this catch; exceptions from the star and market
            ' imports do, and end the process.
            Try
                SQLite_Import(VELRELIN_Path & "\DB\Resources.db", "Allegiance")
                SQLite_Import(VELRELIN_Path & "\DB\Resources.db", "Category")
                SQLite_Import(VELRELIN_Path & "\DB\Resources.db", "Economy")
                SQLite_Import(VELRELIN_Path & "\TDM\VELRELIN_EDSM_Stations.tdm", "EDSM")
                SQLite_Import(VELRELIN_Path & "\DB\Resources.db", "FactionStates")
                SQLite_Import(VELRELIN_Path & "\DB\Resources.db", "Goods")
                SQLite_Import(VELRELIN_Path & "\DB\Resources.db", "MarketTypes")
                SQLite_Import(VELRELIN_Path & "\DB\Resources.db", "OutfitTypes")
                SQLite_Import(VELRELIN_Path & "\DB\Resources.db", "Powers")
                SQLite_Import(VELRELIN_Path & "\DB\Resources.db", "Rares")
                SQLite_Import(VELRELIN_Path & "\DB\Resources.db", "SecurityStates")
                SQLite_Import(VELRELIN_Path & "\DB\Resources.db", "ShipTypes")
                SQLite_Import(VELRELIN_Path & "\DB\Resources.db", "StarTypes")
                ' With LimitedExtraction the star and regular-market tables are also loaded into
                ' keyed DataTables and their array copies.
                If LimitedExtraction Then
                    DB_StarSystems_IMPORT()
                    DB_RegMarkets_IMPORT()
                End If
            Catch ex As Exception
                MsgBox(ex.ToString)
                ' The tray icon is hidden before exiting so it does not linger in the notification
                ' area.
                Tray.Visible = False
                Environment.Exit(-1)
            End Try

            ' Reached only when VELRELIN_Path is set. Otherwise DB_Ready stays False.
            DB_Ready = True
            ' Tray.Text is the tooltip of the notification icon.
            Tray.Text = "Ready"
            ProcessInfo = "STANDBY"
            Write_ProcessInfo()
        End If
    End Sub
    ''' <summary>
    ''' Loads all rows of public_Stars from VELRELIN_Stars.db with three separate connections: one
    ''' to learn the column count, one to count rows, one to read the rows in ID order. The
    ''' temporary array then goes to Initialize_StarTable.
    ''' </summary>
    Public Sub DB_StarSystems_IMPORT()
        Dim strSQL As String
        Dim dbConString As String = "Data Source=" & VELRELIN_Path & "\DB\VELRELIN_Stars.db;"
        Dim Records As Integer = 0
        Dim nF As Integer = 0
        Dim i As Integer
        Dim z As Integer
        Dim Arr As Object
        Dim v As String

        Using dbConnx As New SQLiteConnection(dbConString)
            dbConnx.Open()
            ' LIMIT 0 returns no rows but still exposes the column layout, so FieldCount works
            ' even though Read returns False.
            strSQL = "SELECT * FROM public_Stars LIMIT 0"
            Using dbCmd As New SQLiteCommand(strSQL, dbConnx)
                Using dbReader As SQLiteDataReader = dbCmd.ExecuteReader
                    dbReader.Read()
                    Try
                        nF = dbReader.FieldCount
                    Catch ex As Exception
                    End Try
                End Using
            End Using
            dbConnx.Close()
            dbConnx.Dispose()
        End Using

        Using dbConnx As New SQLiteConnection(dbConString)
            dbConnx.Open()
            strSQL = "SELECT COUNT(*) FROM public_Stars"
            Using dbCmd As New SQLiteCommand(strSQL, dbConnx)
                ' SQLite returns the count as a 64-bit integer; Convert.ToInt32 narrows it to size
                ' the array up front.
                Records = Convert.ToInt32(dbCmd.ExecuteScalar)
            End Using
        End Using

        ' Columns are sized from StarData, indexes 0 to 19, so the star table may have at most 20
        ' columns; with 12,000 stars this gives Arr(11999, 19).
        ReDim Arr(Records - 1, UBound(StarData))

        Dim idx(1) As DataColumn

        strSQL = "SELECT * FROM public_Stars ORDER BY ID"

        Using dbConx As New SQLiteConnection(dbConString)
            dbConx.Open()
            Using dbCmd As New SQLiteCommand(strSQL, dbConx)
                Using dbReader As SQLiteDataReader = dbCmd.ExecuteReader
                    For i = 0 To Records - 1
                        ' DoEvents keeps the tray icon and any open form responsive during a long
                        ' read, which also lets other UI events run in the middle of the import.
                        Application.DoEvents()
                        ' On an empty table HasRows is False and no row is read, leaving the array
                        ' cells as Nothing.
                        If dbReader.HasRows Then
                            dbReader.Read()
                            ' nF comes from the schema probe, so every source column is copied.
                            For z = 0 To nF - 1
                                ' Columns 2 to 4 are stored as Double. Text values are parsed
                                ' with either decimal mark, and anything unparsable becomes 0.
                                If z >= 2 And z <= 4 Then
                                    Try
                                        Arr(i, z) = dbReader.GetDouble(z)
                                    Catch ex As Exception
                                        Try
                                            v = dbReader.GetString(z)
                                            ' Columns 2 to 4 are PosX, PosY and PosZ. Example: the
                                            ' text -12,5 becomes -12.5, since commas are turned
                                            ' into dots before the invariant-culture parse.
                                            Arr(i, z) = Convert.ToDouble(v.Replace(",", "."), System.Globalization.CultureInfo.InvariantCulture)
                                        Catch ex2 As Exception
                                            Arr(i, z) = 0
                                        End Try
                                    End Try
                                Else
                                    ' Other columns keep the raw provider value, including DBNull,
                                    ' which Initialize_StarTable replaces.
                                    Arr(i, z) = dbReader.GetValue(z)
                                End If
                            Next
                        End If
                    Next
                End Using
            End Using
        End Using
        ' Building the table also refreshes Ar_DBStars and AzDBStars.
        Initialize_StarTable(Arr)
        Ready_DBStars = True
    End Sub
    ''' <summary>
    ''' Same three-step read as the star import, for public_Markets in VELRELIN_RMarkets.db, handing
    ''' the array to Initialize_MarketsTable.
    ''' </summary>
    Public Sub DB_RegMarkets_IMPORT()
        Dim strSQL As String
        Dim dbConString As String = "Data Source=" & VELRELIN_Path & "\DB\VELRELIN_RMarkets.db;"
        Dim Records As Integer = 0
        Dim nF As Integer = 0
        Dim i As Integer
        Dim z As Integer
        Dim Arr As Object
        Dim Sorter As DataColumn()
        Dim v As String

        ' Get the number of fields
        Try
            Using dbConnx As New SQLiteConnection(dbConString)
                dbConnx.Open()
                strSQL = "SELECT * FROM public_Markets LIMIT 0"
                Using dbCmd As New SQLiteCommand(strSQL, dbConnx)
                    Using dbReader As SQLiteDataReader = dbCmd.ExecuteReader
                        dbReader.Read()
                        Try
                            nF = dbReader.FieldCount
                        Catch ex As Exception
                        End Try
                    End Using
                End Using
                dbConnx.Close()
                dbConnx.Dispose()
            End Using
        Catch ex As Exception
            Exit Sub
        End Try
        ' Get the number of records
        Using dbConnx As New SQLiteConnection(dbConString)
            dbConnx.Open()
            strSQL = "SELECT COUNT(*) FROM public_Markets"
            Using dbCmd As New SQLiteCommand(strSQL, dbConnx)
                Records = Convert.ToInt32(dbCmd.ExecuteScalar)
            End Using
        End Using

        ' Forty-one columns, 0 to 40, taken from MarketData's upper bound.
        ReDim Arr(Records - 1, UBound(MarketData))
        ReDim Sorter(0)

        ' Read all records of Markets table
        strSQL = "SELECT * FROM public_Markets ORDER BY ID"
        Using dbConx As New SQLiteConnection(dbConString)
            dbConx.Open()
            Using dbCmd As New SQLiteCommand(strSQL, dbConx)
                Using dbReader As SQLiteDataReader = dbCmd.ExecuteReader
                    For i = 0 To Records - 1
                        Application.DoEvents()
                        If dbReader.HasRows Then
                            dbReader.Read()
                            For z = 0 To nF - 1
                                ' Columns 22 to 24 are RelPosX, RelPosY and RelPosZ. A NULL
                                ' becomes 0, and text is parsed after turning commas into dots, so
                                ' 3,75 gives 3.75; text that still fails to parse raises out of
                                ' this routine.
                                If z >= 22 And z <= 24 Then
                                    Try
                                        Arr(i, z) = dbReader.GetDouble(z)
                                    Catch ex As Exception
                                        If dbReader.IsDBNull(z) Then
                                            v = "0"
                                        Else
                                            v = dbReader.GetString(z)
                                        End If
                                        Arr(i, z) = Convert.ToDouble(v.Replace(",", "."), System.Globalization.CultureInfo.InvariantCulture)
                                    End Try
                                Else
                                    Arr(i, z) = dbReader.GetValue(z)
                                End If
                            Next
                        End If
                    Next
                End Using
            End Using
        End Using
        Initialize_MarketsTable(Arr)
        Ready_DBRMarkets = True
    End Sub
    ''' <summary>
    ''' Generic loader for the table named public_ plus TableName in the given file. It reads the
    ''' column count, the row count and then all rows into a 0-based temporary array, and then
    ''' copies that array into the module array for the table, shifting indexes so data rows start
    ''' at 1. retCode is 0 on success and -1 after any failure, which is reported in a message box.
    ''' </summary>
    Public Sub SQLite_Import(DBFullName As String, TableName As String)
        Dim dbConString As String
        Dim Records As Integer = 0
        Dim nF As Integer = 0
        Dim i As Long
        Dim z As Long
        Dim Arr As Object
        Dim strSQL As String

        retCode = 0

        dbConString = "Data Source=" & DBFullName & ";"

        Try

            Using dbConnx As New SQLiteConnection(dbConString)
                dbConnx.Open()
                strSQL = "SELECT * FROM public_" & TableName & " LIMIT 0"
                Using dbCmd As New SQLiteCommand(strSQL, dbConnx)
                    Using dbReader As SQLiteDataReader = dbCmd.ExecuteReader
                        dbReader.Read()
                        Try
                            nF = dbReader.FieldCount
                        Catch ex As Exception
                        End Try
                    End Using
                End Using
                dbConnx.Close()
                dbConnx.Dispose()
            End Using

            Using dbConnx As New SQLiteConnection(dbConString)
                dbConnx.Open()
                strSQL = "SELECT COUNT(*) FROM public_" & TableName
                Using dbCmd As New SQLiteCommand(strSQL, dbConnx)
                    Records = Convert.ToInt32(dbCmd.ExecuteScalar)
                End Using
            End Using

            ' Tables in this list are read in storage order; any other table is sorted by ID, so
            ' array position follows ID order.
            If TableName <> "History_Commodity" And TableName <> "CartoStars" And TableName <> "CartoBodies" And TableName <> "Factions" And TableName <> "FactionsHistory" And TableName <> "Explorations" Then
                strSQL = "SELECT * FROM public_" & TableName & " ORDER BY ID"
            Else
                strSQL = "SELECT * FROM public_" & TableName
            End If

            ' Sized from the probed counts: 25 rows of 4 columns give Arr(24, 3).
            ReDim Arr(Records - 1, nF - 1)

            Using dbConx As New SQLiteConnection(dbConString)
                dbConx.Open()
                Using dbCmd As New SQLiteCommand(strSQL, dbConx)
                    Using dbReader As SQLiteDataReader = dbCmd.ExecuteReader
                        For i = 0 To Records - 1
                            Application.DoEvents()
                            ' Rows of Log, Stars and Factions are not read here, so for these
                            ' tables the temporary array keeps Nothing in every cell while the
                            ' loop still runs Records times.
                            If TableName <> "Log" And TableName <> "Stars" And TableName <> "Factions" Then
                                dbReader.Read()
                                For z = 0 To nF - 1
                                    Arr(i, z) = dbReader.GetValue(z)
                                Next
                            End If
                        Next
                    End Using
                End Using
            End Using

            ' Allegiance: rows 1 to Records and columns 1 and 2 receive the first two source
            ' columns, so 5 rows give Ar_DBAllegiance(1..5, 1..2) with row 0 and column 0 unused.
            ' AzAllegiance holds the count, and the Ready flag is set even when the table is
            ' empty.
            If TableName = "Allegiance" Then
                AzAllegiance = Records
                If AzAllegiance <> 0 Then
                    ReDim Ar_DBAllegiance(Records, 2)
                    For i = 0 To Records - 1
                        For z = 0 To 1
                            Ar_DBAllegiance(i + 1, z + 1) = Arr(i, z)
                        Next
                    Next
                End If
                Ready_DBAllegiance = True
            End If

            ' Category follows the same 1-based pattern with two columns.
            If TableName = "Category" Then
                AzCategory = Records
                If AzCategory <> 0 Then
                    ReDim Ar_DBCategory(Records, 2)
                    For i = 0 To Records - 1
                        For z = 0 To 1
                            Ar_DBCategory(i + 1, z + 1) = Arr(i, z)
                        Next
                    Next
                End If
                Ready_DBCategory = True
            End If

            ' Economy keeps 0-based rows, 0 to Records - 1, while its columns still start at 1;
            ' code reading Ar_DBEconomy must not assume the 1-based row layout of the other
            ' lookups.
            If TableName = "Economy" Then
                AzEconomy = Records
                If AzEconomy <> 0 Then
                    ReDim Ar_DBEconomy(Records - 1, 2)
                    For i = 0 To Records - 1
                        For z = 0 To 1
                            Ar_DBEconomy(i, z + 1) = Arr(i, z)
                        Next
                    Next
                End If
                Ready_DBEconomy = True
            End If

            ' Every source column is copied. Stations_FindEDDBID compares column 5 and returns
            ' column 11 of this array.
            If TableName = "EDSM" Then
                AzEDSM = Records
                If AzEDSM <> 0 Then
                    ' Allocated with nF + 1 columns so source column z lands in column z + 1.
                    ReDim Ar_EDSM(Records, nF)
                    For i = 0 To Records - 1
                        Application.DoEvents()
                        For z = 0 To nF - 1
                            Ar_EDSM(i + 1, z + 1) = Arr(i, z)
                        Next
                    Next
                End If
                Ready_DBEDSM = True
            End If

            ' An EDDB table fills the same Ar_EDSM array and count as the EDSM table, so whichever
            ' is imported last replaces the other.
            If TableName = "EDDB" Then
                AzEDSM = Records
                If AzEDSM <> 0 Then
                    ReDim Ar_EDSM(Records, nF)
                    For i = 0 To Records - 1
                        Application.DoEvents()
                        For z = 0 To nF - 1
                            Ar_EDSM(i + 1, z + 1) = Arr(i, z)
                        Next
                    Next
                End If
                Ready_DBEDSM = True
            End If

            ' Factions are allocated even when empty and copy the first ten columns; DBNull cells
            ' are skipped and stay Nothing in the target.
            If TableName = "Factions" Then
                AzDBFactions = Records
                ReDim Ar_DBFactions(Records, 10)
                For i = 0 To Records - 1
                    For z = 0 To 9
                        If Not IsDBNull(Arr(i, z)) Then
                            Ar_DBFactions(i + 1, z + 1) = Arr(i, z)
                        End If
                    Next
                Next
                Ready_DBFactions = True
            End If

            ' FactionStates copies three columns but sets no count or Ready flag; its row count is
            ' the first upper bound of Ar_DBFactionStates.
            If TableName = "FactionStates" Then
                ReDim Ar_DBFactionStates(Records, 3)
                For i = 0 To Records - 1
                    For z = 0 To 2
                        Ar_DBFactionStates(i + 1, z + 1) = Arr(i, z)
                    Next
                Next
            End If

            If TableName = "Goods" Then
                AzGoods = Records
                If AzGoods <> 0 Then
                    ReDim Ar_DBGoods(Records, nF)
                    For i = 0 To Records - 1
                        For z = 0 To nF - 1
                            Ar_DBGoods(i + 1, z + 1) = Arr(i, z)
                        Next
                    Next
                End If
                Ready_DBGoods = True
            End If

            ' MarketTypes keeps the first four columns.
            If TableName = "MarketTypes" Then
                AzType = Records
                If AzType <> 0 Then
                    ReDim Ar_DBType(Records, 4)
                    For i = 0 To Records - 1
                        Application.DoEvents()
                        For z = 0 To 3
                            Ar_DBType(i + 1, z + 1) = Arr(i, z)
                        Next
                    Next
                End If
                Ready_DBMarketTypes = True
            End If

            ' Markets_UR keeps the first sixteen columns in Ar_DBURegMarkets.
            If TableName = "Markets_UR" Then
                AzDBURegMarkets = Records
                If AzDBURegMarkets <> 0 Then
                    ReDim Ar_DBURegMarkets(Records, 16)
                    For i = 0 To Records - 1
                        Application.DoEvents()
                        For z = 0 To 15
                            Ar_DBURegMarkets(i + 1, z + 1) = Arr(i, z)
                        Next
                    Next
                End If
                Ready_DBUMarkets = True
            End If

            ' OutfitTypes keeps the first nine columns.
            If TableName = "OutfitTypes" Then
                AzDBOutfitTypes = Records
                If Records <> 0 Then
                    ReDim Ar_DBOutfitTypes(Records, 9)
                    For i = 0 To Records - 1
                        Application.DoEvents()
                        For z = 0 To 8
                            Ar_DBOutfitTypes(i + 1, z + 1) = Arr(i, z)
                        Next
                    Next
                End If
                Ready_DBOutfittingTypes = True
            End If

            ' Powers copies every source column.
            If TableName = "Powers" Then
                AzPowers = Records
                If Records <> 0 Then
                    ReDim Ar_DBPowers(AzPowers, nF)
                    For i = 0 To Records - 1
                        For z = 0 To nF - 1
                            Ar_DBPowers(i + 1, z + 1) = Arr(i, z)
                        Next
                    Next
                End If
                Ready_DBPowers = True
            End If

            ' Rares first tries seven columns; if the source table is narrower the index error
            ' lands in the catch, which copies the first four columns and blanks columns 5 and 6
            ' instead.
            If TableName = "Rares" Then
                AzRares = Records
                If Records <> 0 Then
                    ReDim Ar_DBRares(Records, 7)
                    Try
                        For i = 0 To Records - 1
                            For z = 0 To 6
                                Ar_DBRares(i + 1, z + 1) = Arr(i, z)
                            Next
                        Next
                    Catch ex As Exception
                        For i = 0 To Records - 1
                            For z = 0 To 3
                                Ar_DBRares(i + 1, z + 1) = Arr(i, z)
                            Next
                            Ar_DBRares(i + 1, 5) = ""
                            Ar_DBRares(i + 1, 6) = ""
                        Next
                    End Try
                End If
                Ready_DBRares = True
            End If

            ' SecurityStates copies every source column into a three-column target and sets no
            ' Ready flag.
            If TableName = "SecurityStates" Then
                If Records <> 0 Then
                    ReDim Ar_DBSecurityStates(Records, 3)
                    For i = 0 To Records - 1
                        For z = 0 To nF - 1
                            Ar_DBSecurityStates(i + 1, z + 1) = Arr(i, z)
                        Next
                    Next
                End If
            End If
            ' Stars and NEW_Stars go straight into Initialize_StarTable.
            If TableName = "Stars" Or TableName = "NEW_Stars" Then
                Application.DoEvents()
                Initialize_StarTable(Arr)
                Ready_DBStars = True
            End If

            ' ShipTypes copies every source column into a seven-column target.
            If TableName = "ShipTypes" Then
                AzShips = Records
                If Records <> 0 Then
                    ReDim Ar_DBShips(Records, 7)
                    For i = 0 To Records - 1
                        For z = 0 To nF - 1
                            Ar_DBShips(i + 1, z + 1) = Arr(i, z)
                        Next
                    Next
                End If
                Ready_DBShipTypes = True
            End If

            ' StarTypes copies every source column.
            If TableName = "StarTypes" Then
                AzStarTypes = Records
                If Records <> 0 Then
                    ReDim Ar_DBStarTypes(Records, nF)
                    For i = 0 To Records - 1
                        For z = 0 To nF - 1
                            Ar_DBStarTypes(i + 1, z + 1) = Arr(i, z)
                        Next
                    Next
                End If
                Ready_DBStarTypes = True
            End If

        Catch ex As Exception
            ' A failure shows the table name and message; arrays filled before the failure keep
            ' their new contents.
            MessageBox.Show("Error while reading records on table " & TableName & ":" & ex.Message, "Reading Records")
            retCode = -1
        End Try

    End Sub
    ''' <summary>
    ''' Builds Table_StarSystems from the 0-based import array, then copies it into the 1-based
    ''' Ar_DBStars. Each source row needs at least 19 columns in the order of the DataTable columns.
    ''' </summary>
    Public Sub Initialize_StarTable(Arr As Object)
        Dim Sorter(2) As DataColumn

        Table_StarSystems = New DataTable()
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

        ' The key spans StarID, StarName and SystemAddress, so Rows.Add throws for a row repeating
        ' all three values of an earlier one.
        Sorter(0) = Table_StarSystems.Columns("StarID")
        Sorter(1) = Table_StarSystems.Columns("StarName")
        Sorter(2) = Table_StarSystems.Columns("SystemAddress")
        Table_StarSystems.PrimaryKey = Sorter

        ' The first row that fails to add ends the loop without a message; the table keeps the
        ' rows added before it, and the rest of the method still runs.
        Try
            For i = 0 To UBound(Arr)
                ' NULLs become 0 or an empty string so the typed columns accept them; columns 0 to
                ' 4 are left as read.
                If IsDBNull(Arr(i, 5)) Then Arr(i, 5) = 0
                If IsDBNull(Arr(i, 6)) Then Arr(i, 6) = ""
                If IsDBNull(Arr(i, 7)) Then Arr(i, 7) = 0
                If IsDBNull(Arr(i, 8)) Then Arr(i, 8) = ""
                If IsDBNull(Arr(i, 9)) Then Arr(i, 9) = ""
                If IsDBNull(Arr(i, 10)) Then Arr(i, 10) = ""
                If IsDBNull(Arr(i, 11)) Then Arr(i, 11) = ""
                If IsDBNull(Arr(i, 12)) Then Arr(i, 12) = ""
                If IsDBNull(Arr(i, 13)) Then Arr(i, 13) = ""
                If IsDBNull(Arr(i, 14)) Then Arr(i, 14) = 0
                If IsDBNull(Arr(i, 15)) Then Arr(i, 15) = 0
                If IsDBNull(Arr(i, 16)) Then Arr(i, 16) = 0
                If IsDBNull(Arr(i, 17)) Then Arr(i, 17) = 0
                If IsDBNull(Arr(i, 18)) Then Arr(i, 18) = 0
                ' Values go in column order, so Arr column k fills DataTable column k.
                Table_StarSystems.Rows.Add(Arr(i, 0), Arr(i, 1), Arr(i, 2), Arr(i, 3), Arr(i, 4), Arr(i, 5), Arr(i, 6), Arr(i, 7), Arr(i, 8), Arr(i, 9), Arr(i, 10), Arr(i, 11), Arr(i, 12), Arr(i, 13), Arr(i, 14), Arr(i, 15), Arr(i, 16), Arr(i, 17), Arr(i, 18))
                Application.DoEvents()
            Next
        Catch ex As Exception
        End Try
        DV_Stars = Table_StarSystems.DefaultView
        ' Counts the rows actually added, which can be fewer than the source rows after a failed
        ' add.
        AzDBStars = Table_StarSystems.Rows.Count
        Dim r As Integer = 0
        ' Allocated for 500 more rows than loaded, with columns 0 to 19; r starts at 0 and is
        ' incremented first, so the first table row lands in row 1.
        ReDim Ar_DBStars(AzDBStars + 500, UBound(StarData))
        For Each Row As DataRow In Table_StarSystems.Rows
            r += 1
            Ar_DBStars(r, 1) = Row.Item(0)
            Ar_DBStars(r, 2) = Row.Item(1)
            Ar_DBStars(r, 3) = Row.Item(2)
            Ar_DBStars(r, 4) = Row.Item(3)
            Ar_DBStars(r, 5) = Row.Item(4)
            Ar_DBStars(r, 6) = Row.Item(5)
            Ar_DBStars(r, 7) = Row.Item(6)
            Ar_DBStars(r, 8) = Row.Item(7)
            Ar_DBStars(r, 9) = Row.Item(8)
            Ar_DBStars(r, 10) = Row.Item(9)
            Ar_DBStars(r, 11) = Row.Item(10)
            Ar_DBStars(r, 12) = Row.Item(11)
            Ar_DBStars(r, 13) = Row.Item(12)
            Ar_DBStars(r, 14) = Row.Item(13)
            Ar_DBStars(r, 15) = Row.Item(14)
            Ar_DBStars(r, 16) = Row.Item(15)
            Ar_DBStars(r, 17) = Row.Item(16)
            Ar_DBStars(r, 18) = Row.Item(17)
            Ar_DBStars(r, 19) = Row.Item(18)
            Application.DoEvents()
        Next

        'Clean Memory
        GC.Collect()
        GC.WaitForPendingFinalizers()
    End Sub
    ''' <summary>
    ''' Returns the StarID of the first cached star whose upper-cased name equals str, or 0 when
    ''' none matches. Only the cached name is upper-cased, so callers must pass str in upper case:
    ''' SOL finds Sol, sol finds nothing. The search is linear over rows 1 to AzDBStars.
    ''' </summary>
    Public Function Stars_FindID(str As String) As Long
        Dim id As Long = 0
        For i = 1 To AzDBStars
            If str = UCase(Ar_DBStars(i, 2)) Then
                id = Ar_DBStars(i, 1)
                Exit For
            End If
            Application.DoEvents()
        Next
        Return id
    End Function
    ''' <summary>
    ''' Linear, case-sensitive search of Ar_EDSM column 5 for str; returns column 11 of the first
    ''' match, or 0 when none matches or no rows are loaded.
    ''' </summary>
    Public Function Stations_FindEDDBID(str As String) As Integer
        Dim id As Integer = 0
        For i = 1 To AzEDSM
            If str = Ar_EDSM(i, 5) Then
                id = Ar_EDSM(i, 11)
                Exit For
            End If
        Next
        Return id
    End Function
    ''' <summary>
    ''' Applies a new core selection, but only when SelectedCPUCores is non-zero and differs from
    ''' UsedCPUCores: the per-core arrays are recreated empty, the settings file is saved with the
    ''' new count, and both stored averages are reset to 0. The save happens before the reset, so
    ''' the file keeps the old averages until the next save.
    ''' </summary>
    Public Sub Eval_Cores()
        If (UsedCPUCores <> SelectedCPUCores) And SelectedCPUCores <> 0 Then
            UsedCPUCores = SelectedCPUCores
            ReDim PP_Stations_BlockReady(UsedCPUCores)
            ReDim PP_Prices_BlockReady(UsedCPUCores)
            ReDim PP_Systems_BlockReady(UsedCPUCores)
            ReDim StationArr(UsedCPUCores - 1)
            ReDim PriceArr(UsedCPUCores - 1)
            ReDim SystemArr(UsedCPUCores - 1)
            ReDim FactionArr(UsedCPUCores - 1)
            Save_AppConfig()
            TotalAvgSpansh = 0
            TotalAvgEDSM = 0
        End If
    End Sub
    ''' <summary>
    ''' Builds Table_RMarkets from the 0-based import array and copies it into Ar_DBRegMarkets. Each
    ''' source row needs 40 columns in the order of the DataTable columns.
    ''' </summary>
    Public Sub Initialize_MarketsTable(Arr As Object)
        Dim Sorter(1) As DataColumn

        Table_RMarkets = New DataTable()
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
        Table_RMarkets.Columns.Add("EDDB_ID", GetType(Integer))
        Table_RMarkets.Columns.Add("LastUpdate", GetType(Integer))
        Table_RMarkets.Columns.Add("Service_TBroker", GetType(Integer))
        Table_RMarkets.Columns.Add("Service_MBroker", GetType(Integer))
        Table_RMarkets.Columns.Add("IllegalGoods", GetType(String))
        Table_RMarkets.Columns.Add("MarketAddress", GetType(Long))
        Table_RMarkets.Columns.Add("OutfitItems", GetType(String))
        Table_RMarkets.Columns.Add("TradeItems", GetType(String))

        ' Rows repeating both MarketID and MarketAddress of an earlier row fail to add.
        Sorter(0) = Table_RMarkets.Columns("MarketID")
        Sorter(1) = Table_RMarkets.Columns("MarketAddress")
        Table_RMarkets.PrimaryKey = Sorter

        ' As in the star table, the first failing row stops the loop without a message.
        Try
            For i = 0 To UBound(Arr)
                ' Columns 0 to 4 are taken as read; from column 5 on NULLs become 0 for numeric
                ' columns and an empty string for text columns.
                If IsDBNull(Arr(i, 5)) Then Arr(i, 5) = 0
                If IsDBNull(Arr(i, 6)) Then Arr(i, 6) = 0
                If IsDBNull(Arr(i, 7)) Then Arr(i, 7) = 0
                If IsDBNull(Arr(i, 8)) Then Arr(i, 8) = 0
                If IsDBNull(Arr(i, 9)) Then Arr(i, 9) = 0
                If IsDBNull(Arr(i, 10)) Then Arr(i, 10) = 0
                If IsDBNull(Arr(i, 11)) Then Arr(i, 11) = 0
                If IsDBNull(Arr(i, 12)) Then Arr(i, 12) = 0
                If IsDBNull(Arr(i, 13)) Then Arr(i, 13) = 0
                If IsDBNull(Arr(i, 14)) Then Arr(i, 14) = 0
                If IsDBNull(Arr(i, 15)) Then Arr(i, 15) = 0
                If IsDBNull(Arr(i, 16)) Then Arr(i, 16) = 0
                If IsDBNull(Arr(i, 17)) Then Arr(i, 17) = 0
                If IsDBNull(Arr(i, 18)) Then Arr(i, 18) = 0
                If IsDBNull(Arr(i, 19)) Then Arr(i, 19) = 0
                If IsDBNull(Arr(i, 20)) Then Arr(i, 20) = 0
                If IsDBNull(Arr(i, 21)) Then Arr(i, 21) = ""
                If IsDBNull(Arr(i, 22)) Then Arr(i, 22) = 0
                If IsDBNull(Arr(i, 23)) Then Arr(i, 23) = 0
                If IsDBNull(Arr(i, 24)) Then Arr(i, 24) = 0
                If IsDBNull(Arr(i, 25)) Then Arr(i, 25) = ""
                If IsDBNull(Arr(i, 26)) Then Arr(i, 26) = ""
                If IsDBNull(Arr(i, 27)) Then Arr(i, 27) = ""
                If IsDBNull(Arr(i, 28)) Then Arr(i, 28) = ""
                If IsDBNull(Arr(i, 29)) Then Arr(i, 29) = ""
                If IsDBNull(Arr(i, 30)) Then Arr(i, 30) = 0
                If IsDBNull(Arr(i, 31)) Then Arr(i, 31) = 0
                If IsDBNull(Arr(i, 32)) Then Arr(i, 32) = 0
                If IsDBNull(Arr(i, 33)) Then Arr(i, 33) = 0
                If IsDBNull(Arr(i, 34)) Then Arr(i, 34) = 0
                If IsDBNull(Arr(i, 35)) Then Arr(i, 35) = 0
                If IsDBNull(Arr(i, 36)) Then Arr(i, 36) = ""
                If IsDBNull(Arr(i, 37)) Then Arr(i, 37) = 0
                If IsDBNull(Arr(i, 38)) Then Arr(i, 38) = ""
                If IsDBNull(Arr(i, 39)) Then Arr(i, 39) = ""

                Table_RMarkets.Rows.Add(Arr(i, 0), Arr(i, 1), Arr(i, 2), Arr(i, 3), Arr(i, 4), Arr(i, 5), Arr(i, 6), Arr(i, 7), Arr(i, 8), Arr(i, 9), Arr(i, 10), Arr(i, 11), Arr(i, 12), Arr(i, 13), Arr(i, 14), Arr(i, 15), Arr(i, 16), Arr(i, 17), Arr(i, 18), Arr(i, 19), Arr(i, 20), Arr(i, 21), Arr(i, 22), Arr(i, 23), Arr(i, 24), Arr(i, 25), Arr(i, 26), Arr(i, 27), Arr(i, 28), Arr(i, 29), Arr(i, 30), Arr(i, 31), Arr(i, 32), Arr(i, 33), Arr(i, 34), Arr(i, 35), Arr(i, 36), Arr(i, 37), Arr(i, 38), Arr(i, 39))
                Application.DoEvents()
            Next
        Catch ex As Exception
        End Try
        DV_RMarkets = Table_RMarkets.DefaultView
        AzDBRegMarkets = Table_RMarkets.Rows.Count
        Dim r As Integer = 0
        ' Exactly AzDBRegMarkets data rows plus the unused row 0, with no spare rows.
        ReDim Ar_DBRegMarkets(AzDBRegMarkets, UBound(MarketData))
        For Each Row As DataRow In Table_RMarkets.Rows
            r += 1
            Ar_DBRegMarkets(r, 1) = Row.Item(0)
            Ar_DBRegMarkets(r, 2) = Row.Item(1)
            Ar_DBRegMarkets(r, 3) = Row.Item(2)
            Ar_DBRegMarkets(r, 4) = Row.Item(3)
            Ar_DBRegMarkets(r, 5) = Row.Item(4)
            Ar_DBRegMarkets(r, 6) = Row.Item(5)
            Ar_DBRegMarkets(r, 7) = Row.Item(6)
            Ar_DBRegMarkets(r, 8) = Row.Item(7)
            Ar_DBRegMarkets(r, 9) = Row.Item(8)
            Ar_DBRegMarkets(r, 10) = Row.Item(9)
            Ar_DBRegMarkets(r, 11) = Row.Item(10)
            Ar_DBRegMarkets(r, 12) = Row.Item(11)
            Ar_DBRegMarkets(r, 13) = Row.Item(12)
            Ar_DBRegMarkets(r, 14) = Row.Item(13)
            Ar_DBRegMarkets(r, 15) = Row.Item(14)
            Ar_DBRegMarkets(r, 16) = Row.Item(15)
            Ar_DBRegMarkets(r, 17) = Row.Item(16)
            Ar_DBRegMarkets(r, 18) = Row.Item(17)
            Ar_DBRegMarkets(r, 19) = Row.Item(18)
            Ar_DBRegMarkets(r, 20) = Row.Item(19)
            Ar_DBRegMarkets(r, 21) = Row.Item(20)
            Ar_DBRegMarkets(r, 22) = Row.Item(21)
            Ar_DBRegMarkets(r, 23) = Row.Item(22)
            Ar_DBRegMarkets(r, 24) = Row.Item(23)
            Ar_DBRegMarkets(r, 25) = Row.Item(24)
            Ar_DBRegMarkets(r, 26) = Row.Item(25)
            Ar_DBRegMarkets(r, 27) = Row.Item(26)
            Ar_DBRegMarkets(r, 28) = Row.Item(27)
            Ar_DBRegMarkets(r, 29) = Row.Item(28)
            Ar_DBRegMarkets(r, 30) = Row.Item(29)
            Ar_DBRegMarkets(r, 31) = Row.Item(30)
            Ar_DBRegMarkets(r, 32) = Row.Item(31)
            Ar_DBRegMarkets(r, 33) = Row.Item(32)
            Ar_DBRegMarkets(r, 34) = Row.Item(33)
            Ar_DBRegMarkets(r, 35) = Row.Item(34)
            Ar_DBRegMarkets(r, 36) = Row.Item(35)
            Ar_DBRegMarkets(r, 37) = Row.Item(36)
            Ar_DBRegMarkets(r, 38) = Row.Item(37)
            Ar_DBRegMarkets(r, 39) = Row.Item(38)
            Ar_DBRegMarkets(r, 40) = Row.Item(39)
            Application.DoEvents()
        Next
    End Sub
    ''' <summary>
    ''' Writes every cached market back to public_Markets, matching on ID, inside one transaction
    ''' committed only after the last row. If a row throws, disposing the uncommitted transaction
    ''' rolls back every row written so far.
    ''' </summary>
    Public Sub DB_RegMarkets_EDDBUpdate()
        Dim strSQL As String
        Using Conn As New SQLiteConnection With {.ConnectionString = "Data Source=" & VELRELIN_Path & "\DB\VELRELIN_RMarkets.db;"}
            Conn.Open()

            Using Transaction As SQLiteTransaction = Conn.BeginTransaction
                strSQL = "UPDATE public_Markets SET `MarketName`=@colMarketName, `StarID`=@colStarID, `StarName`=@colStarName, `SectorID`=@colSectorID, `AllegianceID`=@colAllegianceID, `PriEconomy`=@colPriEcoID, `SecEconomy`=@colSecEcoID, `DistanceStar`=@colDistanceStar, `LastDate`=@colLastDate, `LastTime`=@colLastTime, `MarketType`=@colMarketType, `Refuel`=@colRefuel, `Repair`=@colRepair, `Rearm`=@colRearm, `Outfitting`=@colOutfitting, `Shipyard`=@colShipyard, `BlackMarket`=@colBlackMarket, `Hangar`=@colHangar, `RareID`=@colRareID, `ShipyardID`=@colShipyardID, `Notes`=@colNotes, `PosX`=@colPosX, `PosY`=@colPosY, `PosZ`=@colPosZ, `Faction`=@colFaction, `FactionState`=@colFactionState, `Government`=@colGovernment, `Security`=@colSecurity, `BodyName`=@colBodyName, `Broker`=@colBroker, `Visits`=@colVisits, `EDDB_ID`=@colEDDB_ID, `LastUpdate`=@colLastUpdate, `TechBroker`=@colTBroker, `MatBroker`=@colMBroker, `IllegalGoods`=@colIllegalGoods, `MarketAddress`=@colAddress, `OutfitItems`=@colOutfit, `TradeItems`=@colTrade WHERE ID=@colID"
                For i As Integer = 1 To AzDBRegMarkets
                    ' Progress tooltip: row 250 of 1000 shows 25%.
                    Tray.Text = "Storing station data..." & CInt(((i / AzDBRegMarkets) * 100)) & "%"
                    Application.DoEvents()
                    ' MarketData(k) receives cache column k, which is DataTable column k-1, and
                    ' MarketData_Check fills NULL or unset slots from 6 on before binding.
                    For z = 1 To UBound(MarketData)
                        MarketData(z) = Ar_DBRegMarkets(i, z)
                    Next
                    MarketData_Check()
                    Dim dbCmd As New SQLiteCommand(strSQL, Conn)
                    ' The parameter order follows MarketData slots 1 to 40; MarketData(1) is the
                    ' ID used in the WHERE clause.
                    dbCmd.Parameters.AddWithValue("@colID", MarketData(1))
                    dbCmd.Parameters.AddWithValue("@colMarketName", MarketData(2))
                    dbCmd.Parameters.AddWithValue("@colStarID", MarketData(3))
                    dbCmd.Parameters.AddWithValue("@colStarName", MarketData(4))
                    dbCmd.Parameters.AddWithValue("@colSectorID", MarketData(5))
                    dbCmd.Parameters.AddWithValue("@colAllegianceID", MarketData(6))
                    dbCmd.Parameters.AddWithValue("@colPriEcoID", MarketData(7))
                    dbCmd.Parameters.AddWithValue("@colSecEcoID", MarketData(8))
                    dbCmd.Parameters.AddWithValue("@colDistanceStar", MarketData(9))
                    dbCmd.Parameters.AddWithValue("@colLastDate", MarketData(10))
                    dbCmd.Parameters.AddWithValue("@colLastTime", MarketData(11))
                    dbCmd.Parameters.AddWithValue("@colMarketType", MarketData(12))
                    dbCmd.Parameters.AddWithValue("@colRefuel", MarketData(13))
                    dbCmd.Parameters.AddWithValue("@colRepair", MarketData(14))
                    dbCmd.Parameters.AddWithValue("@colRearm", MarketData(15))
                    dbCmd.Parameters.AddWithValue("@colOutfitting", MarketData(16))
                    dbCmd.Parameters.AddWithValue("@colShipyard", MarketData(17))
                    dbCmd.Parameters.AddWithValue("@colBlackMarket", MarketData(18))
                    dbCmd.Parameters.AddWithValue("@colHangar", MarketData(19))
                    dbCmd.Parameters.AddWithValue("@colRareID", MarketData(20))
                    dbCmd.Parameters.AddWithValue("@colShipyardID", MarketData(21))
                    dbCmd.Parameters.AddWithValue("@colNotes", MarketData(22))
                    dbCmd.Parameters.AddWithValue("@colPosX", MarketData(23))
                    dbCmd.Parameters.AddWithValue("@colPosY", MarketData(24))
                    dbCmd.Parameters.AddWithValue("@colPosZ", MarketData(25))
                    dbCmd.Parameters.AddWithValue("@colFaction", MarketData(26))
                    dbCmd.Parameters.AddWithValue("@colFactionState", MarketData(27))
                    dbCmd.Parameters.AddWithValue("@colGovernment", MarketData(28))
                    dbCmd.Parameters.AddWithValue("@colSecurity", MarketData(29))
                    dbCmd.Parameters.AddWithValue("@colBodyName", MarketData(30))
                    dbCmd.Parameters.AddWithValue("@colBroker", MarketData(31))
                    dbCmd.Parameters.AddWithValue("@colVisits", MarketData(32))
                    dbCmd.Parameters.AddWithValue("@colEDDB_ID", MarketData(33))
                    dbCmd.Parameters.AddWithValue("@colLastUpdate", MarketData(34))
                    dbCmd.Parameters.AddWithValue("@colTBroker", MarketData(35))
                    dbCmd.Parameters.AddWithValue("@colMBroker", MarketData(36))
                    dbCmd.Parameters.AddWithValue("@colIllegalGoods", MarketData(37))
                    dbCmd.Parameters.AddWithValue("@colAddress", MarketData(38))
                    dbCmd.Parameters.AddWithValue("@colOutfit", MarketData(39))
                    dbCmd.Parameters.AddWithValue("@colTrade", MarketData(40))
                    dbCmd.ExecuteNonQuery()
                Next
                ' Committed once after the loop, so the whole cache is written in a single
                ' transaction.
                Transaction.Commit()
            End Using
        End Using
    End Sub

    ''' <summary>
    ''' Writes back only the cached stars for which SSUpdate(i) is True. Each such row is normalised
    ''' and stored back into Ar_DBStars before it is sent, so cache and file hold the same values.
    ''' </summary>
    Public Sub DB_StarSystems_EDDBUpdate()
        Dim strSQL As String
        Dim Conn As New SQLiteConnection
        Conn.ConnectionString = "Data Source=" & VELRELIN_Path & "\DB\VELRELIN_Stars.db;"
        Conn.Open()
        ' begin opens a transaction on this connection; the end statement after the loop commits
        ' it.
        Dim dbCmd As SQLiteCommand = New SQLiteCommand("begin", Conn)
        dbCmd.ExecuteNonQuery()

        strSQL = "UPDATE public_Stars SET `StarName`=@colName, `X`=@colX, `Y`=@colY, `Z`=@colZ, `State`=@colState, `Note`=@colNote, `Class`=@colClass, `Faction`=@colFaction, `FactionState`=@colFactionState, `Government`=@colGov, `Security`=@colSec, `Economy`=@colEco, `Allegiance`=@colAll, `Population`=@colPop, `LastUpdate`=@colLastUpdate, `PowerID`=@colPID, `SystemAddress`=@colAddress, `Visits`=@colVisits WHERE ID=@colID"

        For i = 1 To AzDBStars
            Tray.Text = "Storing station data..." & CInt(((i / AzDBStars) * 100)) & "%"
            If SSUpdate(i) Then
                AddData_StarData(i)
                StarData_Check()
                ' The normalised StarData replaces the cache row, columns 1 to 19.
                For z = 1 To UBound(Ar_DBStars, 2)
                    Ar_DBStars(i, z) = StarData(z)
                Next
                dbCmd = New SQLiteCommand(strSQL, Conn)
                dbCmd.Parameters.AddWithValue("@colID", Ar_DBStars(i, 1))
                dbCmd.Parameters.AddWithValue("@colName", Ar_DBStars(i, 2))
                dbCmd.Parameters.AddWithValue("@colX", Ar_DBStars(i, 3))
                dbCmd.Parameters.AddWithValue("@colY", Ar_DBStars(i, 4))
                dbCmd.Parameters.AddWithValue("@colZ", Ar_DBStars(i, 5))
                dbCmd.Parameters.AddWithValue("@colState", Ar_DBStars(i, 6))
                dbCmd.Parameters.AddWithValue("@colNote", Ar_DBStars(i, 7))
                dbCmd.Parameters.AddWithValue("@colClass", Ar_DBStars(i, 8))
                dbCmd.Parameters.AddWithValue("@colFaction", Ar_DBStars(i, 9))
                dbCmd.Parameters.AddWithValue("@colFactionState", Ar_DBStars(i, 10))
                dbCmd.Parameters.AddWithValue("@colGov", Ar_DBStars(i, 11))
                dbCmd.Parameters.AddWithValue("@colSec", Ar_DBStars(i, 12))
                dbCmd.Parameters.AddWithValue("@colEco", Ar_DBStars(i, 13))
                dbCmd.Parameters.AddWithValue("@colAll", Ar_DBStars(i, 14))
                dbCmd.Parameters.AddWithValue("@colPop", Ar_DBStars(i, 15))
                dbCmd.Parameters.AddWithValue("@colLastUpdate", Ar_DBStars(i, 16))
                dbCmd.Parameters.AddWithValue("@colPID", Ar_DBStars(i, 17))
                dbCmd.Parameters.AddWithValue("@colAddress", Ar_DBStars(i, 18))
                dbCmd.Parameters.AddWithValue("@colVisits", Ar_DBStars(i, 19))
                dbCmd.ExecuteNonQuery()
            End If
        Next
        dbCmd = New SQLiteCommand("end", Conn)
        dbCmd.ExecuteNonQuery()
        dbCmd.Dispose()
        Conn.Close()
        Conn.Dispose()
    End Sub
    ''' <summary>
    ''' Inserts one faction row from FactionData slots 1 to 10 into public_Factions. Nothing is
    ''' written when slot 1, the faction name, is Nothing or DBNull. iData refers to the same array
    ''' as FactionData, so the caller fills FactionData right before calling.
    ''' </summary>
    Public Sub DB_Factions_AddEntry()
        Dim strSQL As String
        Dim iData As Object() = FactionData

        If Not (IsNothing(iData(1)) Or IsDBNull(iData(1))) Then

            Dim Conn As New SQLiteConnection
            Conn.ConnectionString = "Data Source=" & VELRELIN_Path & "\DB\VELRELIN_Factions.db;"
            Conn.Open()
            ' A begin and end pair wraps the single insert in its own transaction.
            Dim dbCmd As SQLiteCommand = New SQLiteCommand("begin", Conn)
            dbCmd.ExecuteNonQuery()

            strSQL = "INSERT INTO public_Factions (`FactionName`, `StarID`,`StarName`,`FactionState`,`Government`,`Influence`,`Allegiance`,`LastDate`,`LastTime`,`Progress`) VALUES (@colFactionName,@colStarID,@colStarName,@colFactionState,@colGovernment,@colInfluence,@colAllegiance,@colLDate,@colLTime,@colProgress)"

            dbCmd = New SQLiteCommand(strSQL, Conn)
            dbCmd.Parameters.AddWithValue("@colFactionName", iData(1))
            dbCmd.Parameters.AddWithValue("@colStarID", iData(2))
            dbCmd.Parameters.AddWithValue("@colStarName", iData(3))
            dbCmd.Parameters.AddWithValue("@colFactionState", iData(4))
            dbCmd.Parameters.AddWithValue("@colGovernment", iData(5))
            dbCmd.Parameters.AddWithValue("@colInfluence", iData(6))
            dbCmd.Parameters.AddWithValue("@colAllegiance", iData(7))
            dbCmd.Parameters.AddWithValue("@colLDate", iData(8))
            dbCmd.Parameters.AddWithValue("@colLTime", iData(9))
            dbCmd.Parameters.AddWithValue("@colProgress", iData(10))
            dbCmd.ExecuteNonQuery()

            dbCmd = New SQLiteCommand("end", Conn)
            dbCmd.ExecuteNonQuery()
            dbCmd.Dispose()
            Conn.Close()
            Conn.Dispose()

        End If
    End Sub
    ''' <summary>
    ''' Deletes every public_Factions row whose FactionName and StarID equal FactionData slots 1 and
    ''' 2.
    ''' </summary>
    Public Sub DB_Factions_DelEntry()
        Dim iData As Object() = FactionData
        Dim strSQL As String
        Dim fName As String = iData(1)
        Dim starID As String = iData(2)

        Dim Conn As New SQLiteConnection
        Conn.ConnectionString = "Data Source=" & VELRELIN_Path & "\DB\VELRELIN_Factions.db;"
        Conn.Open()
        Dim dbCmd As SQLiteCommand = New SQLiteCommand("begin", Conn)
        dbCmd.ExecuteNonQuery()

        strSQL = "DELETE FROM public_Factions WHERE FactionName = @colFactionName AND StarID= @colStarID"
        ' The command created for begin is reused for the delete by replacing its text.
        dbCmd.CommandText = strSQL
        dbCmd.Parameters.AddWithValue("@colFactionName", fName)
        dbCmd.Parameters.AddWithValue("@colStarID", starID)
        dbCmd.ExecuteNonQuery()

        dbCmd = New SQLiteCommand("end", Conn)
        dbCmd.ExecuteNonQuery()
        dbCmd.Dispose()
        Conn.Close()
        Conn.Dispose()
    End Sub
    ''' <summary>
    ''' Appends one history row per entry of EDDB_SystemFactions, rows 1 to AzEDDBSystemFactions, in
    ''' one begin/end transaction. Only name, star ID, star name, influence and date (slots 1, 2, 3,
    ''' 6 and 8) are stored. Because iData is FactionData itself, the shared array holds the last
    ''' entry when this returns.
    ''' </summary>
    Public Sub DB_FactionHistory_AddEntries_EDDB()
        Dim strSQL As String
        Dim iData As Object() = FactionData
        Dim Conn As New SQLiteConnection
        Conn.ConnectionString = "Data Source=" & VELRELIN_Path & "\DB\VELRELIN_Factions.db;"
        Conn.Open()
        Dim dbCmd As SQLiteCommand = New SQLiteCommand("begin", Conn)
        dbCmd.ExecuteNonQuery()
        ' Slots 1 to 10 of each entry are copied into the shared array first.
        For i = 1 To AzEDDBSystemFactions
            For z = 1 To 10
                iData(z) = EDDB_SystemFactions(i, z)
            Next

            strSQL = "INSERT INTO public_FactionsHistory (`FactionName`, `StarID`,`StarName`,`Influence`,`LastDate`) VALUES (@colFactionName,@colStarID,@colStarName,@colInfluence,@colLDate)"

            dbCmd = New SQLiteCommand(strSQL, Conn)
            dbCmd.Parameters.AddWithValue("@colFactionName", iData(1))
            dbCmd.Parameters.AddWithValue("@colStarID", iData(2))
            dbCmd.Parameters.AddWithValue("@colStarName", iData(3))
            dbCmd.Parameters.AddWithValue("@colInfluence", iData(6))
            dbCmd.Parameters.AddWithValue("@colLDate", iData(8))
            dbCmd.ExecuteNonQuery()

        Next
        dbCmd = New SQLiteCommand("end", Conn)
        dbCmd.ExecuteNonQuery()
        dbCmd.Dispose()
        Conn.Close()
        Conn.Dispose()
    End Sub
    ''' <summary>
    ''' Removes history rows matching each EDDB_SystemFactions entry by name (slot 1), date (slot 8)
    ''' and star name; the variable starID holds slot 3, which DB_FactionHistory_AddEntries_EDDB
    ''' stores as StarName. Calling it before that routine with the same entries means an entry
    ''' already stored is replaced rather than duplicated.
    ''' </summary>
    Public Sub DB_FactionHistory_DelEntries_EDDB()
        Dim strSQL As String
        Dim Conn As New SQLiteConnection
        Conn.ConnectionString = "Data Source=" & VELRELIN_Path & "\DB\VELRELIN_Factions.db;"
        Conn.Open()
        Dim dbCmd As SQLiteCommand = New SQLiteCommand("begin", Conn)
        dbCmd.ExecuteNonQuery()
        For i = 1 To AzEDDBSystemFactions
            Dim fName As String = EDDB_SystemFactions(i, 1)
            Dim starID As String = EDDB_SystemFactions(i, 3)
            strSQL = "DELETE FROM public_FactionsHistory WHERE FactionName = @colFactionName AND LastDate = @colLDate AND StarName = @colStarName"
            dbCmd.CommandText = strSQL
            ' The command is reused for every entry, so its parameters are cleared first;
            ' AddWithValue would otherwise keep appending parameters with the same names.
            dbCmd.Parameters.Clear()
            dbCmd.Parameters.AddWithValue("@colFactionName", fName)
            dbCmd.Parameters.AddWithValue("@colLDate", EDDB_SystemFactions(i, 8))
            dbCmd.Parameters.AddWithValue("@colStarName", starID)
            dbCmd.ExecuteNonQuery()
        Next
        dbCmd = New SQLiteCommand("end", Conn)
        dbCmd.ExecuteNonQuery()
        dbCmd.Dispose()
        Conn.Close()
        Conn.Dispose()
    End Sub
    ''' <summary>
    ''' Replaces DBNull and then Nothing in MarketData slots 6 to 40 with defaults matching the
    ''' column types: an empty string for the text slots 11, 22, 26 to 30, 37, 39 and 40, and 0 for
    ''' the rest. Slots 1 to 5 are left as they are.
    ''' </summary>
    Public Sub MarketData_Check()
        If IsDBNull(MarketData(6)) Then MarketData(6) = 0
        If IsDBNull(MarketData(7)) Then MarketData(7) = 0
        If IsDBNull(MarketData(8)) Then MarketData(8) = 0
        If IsDBNull(MarketData(9)) Then MarketData(9) = 0
        If IsDBNull(MarketData(10)) Then MarketData(10) = 0
        If IsDBNull(MarketData(11)) Then MarketData(11) = ""
        If IsDBNull(MarketData(12)) Then MarketData(12) = 0
        If IsDBNull(MarketData(13)) Then MarketData(13) = 0
        If IsDBNull(MarketData(14)) Then MarketData(14) = 0
        If IsDBNull(MarketData(15)) Then MarketData(15) = 0
        If IsDBNull(MarketData(16)) Then MarketData(16) = 0
        If IsDBNull(MarketData(17)) Then MarketData(17) = 0
        If IsDBNull(MarketData(18)) Then MarketData(18) = 0
        If IsDBNull(MarketData(19)) Then MarketData(19) = 0
        If IsDBNull(MarketData(20)) Then MarketData(20) = 0
        If IsDBNull(MarketData(21)) Then MarketData(21) = 0
        If IsDBNull(MarketData(22)) Then MarketData(22) = ""
        If IsDBNull(MarketData(23)) Then MarketData(23) = 0
        If IsDBNull(MarketData(24)) Then MarketData(24) = 0
        If IsDBNull(MarketData(25)) Then MarketData(25) = 0
        If IsDBNull(MarketData(26)) Then MarketData(26) = ""
        If IsDBNull(MarketData(27)) Then MarketData(27) = ""
        If IsDBNull(MarketData(28)) Then MarketData(28) = ""
        If IsDBNull(MarketData(29)) Then MarketData(29) = ""
        If IsDBNull(MarketData(30)) Then MarketData(30) = ""
        If IsDBNull(MarketData(31)) Then MarketData(31) = 0
        If IsDBNull(MarketData(32)) Then MarketData(32) = 0
        If IsDBNull(MarketData(33)) Then MarketData(33) = 0
        If IsDBNull(MarketData(34)) Then MarketData(34) = 0
        If IsDBNull(MarketData(35)) Then MarketData(35) = 0
        If IsDBNull(MarketData(36)) Then MarketData(36) = 0
        If IsDBNull(MarketData(37)) Then MarketData(37) = ""
        If IsDBNull(MarketData(38)) Then MarketData(38) = 0
        If IsDBNull(MarketData(39)) Then MarketData(39) = ""
        If IsDBNull(MarketData(40)) Then MarketData(40) = ""

        ' A second pass covers slots that were never assigned, since IsDBNull is False for
        ' Nothing.
        If IsNothing(MarketData(6)) Then MarketData(6) = 0
        If IsNothing(MarketData(7)) Then MarketData(7) = 0
        If IsNothing(MarketData(8)) Then MarketData(8) = 0
        If IsNothing(MarketData(9)) Then MarketData(9) = 0
        If IsNothing(MarketData(10)) Then MarketData(10) = 0
        If IsNothing(MarketData(11)) Then MarketData(11) = ""
        If IsNothing(MarketData(12)) Then MarketData(12) = 0
        If IsNothing(MarketData(13)) Then MarketData(13) = 0
        If IsNothing(MarketData(14)) Then MarketData(14) = 0
        If IsNothing(MarketData(15)) Then MarketData(15) = 0
        If IsNothing(MarketData(16)) Then MarketData(16) = 0
        If IsNothing(MarketData(17)) Then MarketData(17) = 0
        If IsNothing(MarketData(18)) Then MarketData(18) = 0
        If IsNothing(MarketData(19)) Then MarketData(19) = 0
        If IsNothing(MarketData(20)) Then MarketData(20) = 0
        If IsNothing(MarketData(21)) Then MarketData(21) = 0
        If IsNothing(MarketData(22)) Then MarketData(22) = ""
        If IsNothing(MarketData(23)) Then MarketData(23) = 0
        If IsNothing(MarketData(24)) Then MarketData(24) = 0
        If IsNothing(MarketData(25)) Then MarketData(25) = 0
        If IsNothing(MarketData(26)) Then MarketData(26) = ""
        If IsNothing(MarketData(27)) Then MarketData(27) = ""
        If IsNothing(MarketData(28)) Then MarketData(28) = ""
        If IsNothing(MarketData(29)) Then MarketData(29) = ""
        If IsNothing(MarketData(30)) Then MarketData(30) = ""
        If IsNothing(MarketData(31)) Then MarketData(31) = 0
        If IsNothing(MarketData(32)) Then MarketData(32) = 0
        If IsNothing(MarketData(33)) Then MarketData(33) = 0
        If IsNothing(MarketData(34)) Then MarketData(34) = 0
        If IsNothing(MarketData(35)) Then MarketData(35) = 0
        If IsNothing(MarketData(36)) Then MarketData(36) = 0
        If IsNothing(MarketData(37)) Then MarketData(37) = ""
        If IsNothing(MarketData(38)) Then MarketData(38) = 0
        If IsNothing(MarketData(39)) Then MarketData(39) = ""
        If IsNothing(MarketData(40)) Then MarketData(40) = ""
    End Sub
    ''' <summary>
    ''' Copies cache row id (1-based) of Ar_DBStars into StarData, then replaces DBNull and Nothing
    ''' in slots 6 to 19 with 0 or an empty string; slots 1 to 5 keep their values.
    ''' </summary>
    Public Sub AddData_StarData(id As Integer)
        For z = 1 To UBound(Ar_DBStars, 2)
            StarData(z) = Ar_DBStars(id, z)
        Next
        If IsDBNull(StarData(6)) Then StarData(6) = 0
        If IsDBNull(StarData(7)) Then StarData(7) = ""
        If IsDBNull(StarData(8)) Then StarData(8) = 0
        If IsDBNull(StarData(9)) Then StarData(9) = ""
        If IsDBNull(StarData(10)) Then StarData(10) = ""
        If IsDBNull(StarData(11)) Then StarData(11) = ""
        If IsDBNull(StarData(12)) Then StarData(12) = ""
        If IsDBNull(StarData(13)) Then StarData(13) = ""
        If IsDBNull(StarData(14)) Then StarData(14) = ""
        If IsDBNull(StarData(15)) Then StarData(15) = ""
        If IsDBNull(StarData(16)) Then StarData(16) = 0
        If IsDBNull(StarData(17)) Then StarData(17) = 0
        If IsDBNull(StarData(18)) Then StarData(18) = 0
        If IsDBNull(StarData(19)) Then StarData(19) = 0

        ' Second pass for slots that hold Nothing.
        If IsNothing(StarData(6)) Then StarData(6) = 0
        If IsNothing(StarData(7)) Then StarData(7) = ""
        If IsNothing(StarData(8)) Then StarData(8) = 0
        If IsNothing(StarData(9)) Then StarData(9) = ""
        If IsNothing(StarData(10)) Then StarData(10) = ""
        If IsNothing(StarData(11)) Then StarData(11) = ""
        If IsNothing(StarData(12)) Then StarData(12) = ""
        If IsNothing(StarData(13)) Then StarData(13) = ""
        If IsNothing(StarData(14)) Then StarData(14) = ""
        If IsNothing(StarData(15)) Then StarData(15) = 0
        If IsNothing(StarData(16)) Then StarData(16) = 0
        If IsNothing(StarData(17)) Then StarData(17) = 0
        If IsNothing(StarData(18)) Then StarData(18) = 0
        If IsNothing(StarData(19)) Then StarData(19) = 0
    End Sub
    ''' <summary>
    ''' Same normalisation on StarData as it stands, without copying from the cache;
    ''' DB_StarSystems_EDDBUpdate runs it right after AddData_StarData.
    ''' </summary>
    Public Sub StarData_Check()
        If IsDBNull(StarData(6)) Then StarData(6) = 0
        If IsDBNull(StarData(7)) Then StarData(7) = ""
        If IsDBNull(StarData(8)) Then StarData(8) = 0
        If IsDBNull(StarData(9)) Then StarData(9) = ""
        If IsDBNull(StarData(10)) Then StarData(10) = ""
        If IsDBNull(StarData(11)) Then StarData(11) = ""
        If IsDBNull(StarData(12)) Then StarData(12) = ""
        If IsDBNull(StarData(13)) Then StarData(13) = ""
        If IsDBNull(StarData(14)) Then StarData(14) = ""
        If IsDBNull(StarData(15)) Then StarData(15) = 0
        If IsDBNull(StarData(16)) Then StarData(16) = 0
        If IsDBNull(StarData(17)) Then StarData(17) = 0
        If IsDBNull(StarData(18)) Then StarData(18) = 0
        If IsDBNull(StarData(19)) Then StarData(19) = 0

        If IsNothing(StarData(6)) Then StarData(6) = 0
        If IsNothing(StarData(7)) Then StarData(7) = ""
        If IsNothing(StarData(8)) Then StarData(8) = 0
        If IsNothing(StarData(9)) Then StarData(9) = ""
        If IsNothing(StarData(10)) Then StarData(10) = ""
        If IsNothing(StarData(11)) Then StarData(11) = ""
        If IsNothing(StarData(12)) Then StarData(12) = ""
        If IsNothing(StarData(13)) Then StarData(13) = ""
        If IsNothing(StarData(14)) Then StarData(14) = ""
        If IsNothing(StarData(15)) Then StarData(15) = 0
        If IsNothing(StarData(16)) Then StarData(16) = 0
        If IsNothing(StarData(17)) Then StarData(17) = 0
        If IsNothing(StarData(18)) Then StarData(18) = 0
        If IsNothing(StarData(19)) Then StarData(19) = 0
    End Sub

End Module
