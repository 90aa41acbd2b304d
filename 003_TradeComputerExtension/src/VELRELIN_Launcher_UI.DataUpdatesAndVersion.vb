Imports System.IO
Imports System.Net

Partial Public Class VELRELIN_Launcher_UI
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Declared WithEvents, so handlers written with Handles Downloader get its events; assigning a
    ''' new WebClient moves those handlers off the old client and onto the new one.
    ''' </summary>
    Public WithEvents Downloader As WebClient

    ''' <summary>
    ''' Runs the star data stages in a fixed order: check for the dump file, build the reference
    ''' tables, process them in blocks across the CPU cores, and store the result only if DoUpdate
    ''' was set.
    ''' </summary>
    Public Sub Update_StarData()

        ' Without the dump file the whole update is cancelled: abort flags are raised, the service
        ' UI is reset, and Check_Launch runs.
        If Not File.Exists(AppPath & "\DUMP\Systems.jsonl") Then
            EDDB_Progressbar.Value = 0
            TextString = "FILE MISSING - PLEASE START VELRELIN-RELAY - EXITING..."
            Debug_EDDB_Log(TextString)
            TXT_EDDB_Process.Text = TextString
            TXT_EDDB_Process.Visible = True
            TXT_TimeLeft.Text = ""
            EDDB_Progressbar.Style = ProgressBarStyle.Continuous
            EDDB_Progressbar.Visible = False
            Application.DoEvents()
            ' Sleep blocks the UI thread for 3 seconds. The DoEvents call just before it makes
            ' sure the message is painted before the pause.
            Threading.Thread.Sleep(3000)

            ' AbortUpdate is the flag Update_Factions checks before each tracked faction, so
            ' setting it here also stops that loop.
            AbortUpdate = True
            EDDB_Breaker = True
            Player.Relay_Activated = False
            EDDB_Updating = False
            StandbyGif.Visible = False
            EDDB_Progressbar.Visible = False
            TXT_TimeRun.Text = ""
            TXT_TimeLeft.Text = ""
            TXT_Percent.Text = ""
            BTN_StartService.Text = "START SERVICE"
            EDDB_Status = ""
            TXT_Status.Text = CheckLang(EDDB_Status)
            EDDBR_TimeRun.Stop()
            EDDB_Progressbar.Value = 0
            TXT_EDDB_Process.Visible = False
            Refresh()
            Check_Launch()
            Exit Sub

        End If

        EDDB_Progressbar.Value = 0
        EDDB_Progressbar.Style = ProgressBarStyle.Continuous
        EDDB_Progressbar.Visible = True
        TXT_TimeLeft.Text = ""

        TextString = "PREPARING STAR SYSTEM DATA"
        Debug_EDDB_Log(TextString)
        TXT_EDDB_Process.Text = TextString
        Application.DoEvents()
        Create_REF_Stars()
        Create_REF_Stardata()

        EDDB_Progressbar.Value = 0
        EDDB_Progressbar.Style = ProgressBarStyle.Continuous
        EDDB_Progressbar.Visible = True
        TXT_TimeLeft.Text = ""

        TextString = "PROCESSING STAR SYSTEM DATA"
        Debug_EDDB_Log(TextString)
        TXT_EDDB_Process.Text = TextString
        Application.DoEvents()
        ChkEliteProcess()
        EvalCPUCores()
        ' Work arrays sized from the core count and star count. With VB bounds, for example 8
        ' cores gives PP_Stars_BlockReady indices 0 to 8, and SSUpdate has one slot per star row
        ' from 0 to AzDBStars.
        SSdata = New Object(UsedCPUCores, UBound(Ar_DBStars, 2)) {}
        SSUpdate = New Boolean(AzDBStars) {}
        PP_Stars_BlockReady = New Boolean(UsedCPUCores) {}

        ProcTicks = 0
        AzProcessed = 0
        ' With fewer stars than cores, one block covers every star. For example, 5 stars on 8
        ' cores gives BR = 5 and a single C32_Stars_Block1 run.
        If AzDBStars < UsedCPUCores Then
            BR = AzDBStars
            Dim task_3 As New Action(AddressOf C32_Stars_Block1)
            ' BeginInvoke runs the block on a thread-pool thread, which leaves this thread free to
            ' keep the progress bar moving.
            task_3.BeginInvoke(Nothing, Nothing)
            ' Busy-waits for block 1 to raise its ready flag, pumping messages and showing
            ' AzProcessed as a percentage of AzDBStars.
            Do Until (PP_Stars_BlockReady(1) = True)
                EDDB_Progressbar.Value = AzProcessed / AzDBStars * 100
                Application.DoEvents()
            Loop
            ' The flag is cleared again so that a later run waits afresh and does not see a stale
            ' True.
            PP_Stars_BlockReady(1) = False
        Else
            ' Fix truncates the quotient toward zero. For example, 1003 stars on 8 cores gives
            ' 125.375, so BR = 125.
            BR = Fix(AzDBStars / UsedCPUCores)
            PP_EDDB_Stars(UsedCPUCores)
        End If

        EDDB_Progressbar.Value = 0
        EDDB_Progressbar.Style = ProgressBarStyle.Continuous
        EDDB_Progressbar.Visible = True
        TXT_TimeLeft.Text = ""

        TextString = "STORING STAR SYSTEM DATA"
        Debug_EDDB_Log(TextString)
        TXT_EDDB_Process.Text = TextString
        Application.DoEvents()

        If DoUpdate Then DB_StarSystems_EDDBUpdate()
        ' DoUpdate is shared with Update_Factions, which sets it for each system faction, so it is
        ' cleared here after use.
        DoUpdate = False

    End Sub
    ''' <summary>
    ''' For each tracked faction, gathers its own entries plus the other factions with influence in
    ''' the same known systems. Only entries newer than the stored ones are written, each as a
    ''' delete followed by an add, and the results are imported once at the end.
    ''' </summary>
    Public Sub Update_Factions()

        EDDB_Progressbar.Value = 0
        EDDB_Progressbar.Style = ProgressBarStyle.Marquee
        EDDB_Progressbar.Visible = True
        TXT_TimeLeft.Text = ""

        TextString = "READING FACTION DATA"
        Debug_EDDB_Log(TextString)
        TXT_EDDB_Process.Text = TextString
        Application.DoEvents()
        Create_REF_Factiondata()

        TextString = "UPDATING FACTION DATABASE"
        Debug_EDDB_Log(TextString)
        TXT_EDDB_Process.Text = TextString

        EDDB_Progressbar.Style = ProgressBarStyle.Marquee
        EDDB_Progressbar.Value = 0
        EDDB_Progressbar.Visible = True
        Application.DoEvents()

        ' DB_StarIDs(0) holds row 1 of Ar_DBStars, which is why IndexOf gets +1 further down to
        ' map back to a row.
        Dim DB_StarIDs As New List(Of String)
        For i = 1 To AzDBStars
            DB_StarIDs.Add(Ar_DBStars(i, 18))
        Next
        For i = 1 To AzTrackFaction
            If AbortUpdate Then Exit Sub
            Dim Faction As String = Ar_TrackFaction(i)

            ' A linear scan of the reference list for every index whose name matches this faction.
            Dim SystemFaction = (From obj In Enumerable.Range(0, REF_FacName.Count)
                                 Where REF_FacName(obj) = Faction).ToList
            Dim SFStarID As Long
            Dim SystemFactions As New List(Of Integer)
            Dim r As Integer = 0
            For j = 0 To SystemFaction.Count - 1
                SFStarID = REF_FacStarID(SystemFaction(j))
                ' Only systems already in the star table count. In each one, other factions are
                ' added only when their influence is above 0.
                If DB_StarIDs.IndexOf(SFStarID) > -1 Then
                    SystemFactions.Add(SystemFaction(j))
                    Dim SFO As List(Of Integer) = (From obj In Enumerable.Range(0, REF_FacStarID.Count)
                                                   Where REF_FacStarID(obj) = SFStarID).ToList
                    For Each SysIdx In SFO
                        If REF_FacName(SysIdx) <> Faction And REF_FacInf(SysIdx) > 0 Then SystemFactions.Add(SysIdx)
                    Next
                End If
                Application.DoEvents()
            Next
            AzEDDBSystemFactions = SystemFactions.Count
            ' Sized for every gathered entry. Rows are filled from 1 only for entries that need
            ' writing, so r can end up smaller than the count.
            EDDB_SystemFactions = New Object(AzEDDBSystemFactions, 10) {}
            For Each d In SystemFactions
                Dim StarID As Long = REF_FacStarID(d)
                Dim si As Integer = DB_StarIDs.IndexOf(StarID) + 1
                Dim AzSi As Integer = Ar_DBStars(si, 1)
                Dim StarSystem As String = Ar_DBStars(si, 2)
                ' If the reference timestamp cannot be converted it falls back to 0, which gives
                ' the OLE Automation base date.
                Dim LastUpdate As Date = Date.FromOADate(TryCDec(REF_FacUpdate(d), 0D))
                Dim Updated = LastUpdate.AddYears(1286)
                ' Keeps only the time of day, because column 8 later stores just the whole day
                ' number.
                Dim NowUpdate As String = Updated.ToString("HH:mm:ss")
                Dim DB_EntryPosition As Integer = 0
                Dim InfDataD As Double = TryCDec(REF_FacInf(d), 0D)
                DoUpdate = True

                For k = 1 To AzDBFactions
                    Application.DoEvents()
                    ' A stored row matches on system number in column 2 and on the tracked
                    ' faction's name in column 1.
                    If Ar_DBFactions(k, 2) = AzSi And Ar_DBFactions(k, 1) = Ar_TrackFaction(i) Then
                        Dim StoreUpdate As Decimal = Date.Parse(Ar_DBFactions(k, 9)).ToOADate
                        Dim DBLastUpdate As Date = Date.FromOADate(CDec(Ar_DBFactions(k, 8)))
                        ' If the stored date in column 8 is the same or later, nothing is written
                        ' for this entry.
                        If Updated <= DBLastUpdate Then DoUpdate = False : Exit For
                        DoUpdate = True
                        DB_EntryPosition = k
                        Exit For

                    End If
                Next
                If DoUpdate Then
                    r += 1
                    EDDB_SystemFactions(r, 1) = REF_FacName(d)
                    EDDB_SystemFactions(r, 2) = AzSi
                    EDDB_SystemFactions(r, 3) = StarSystem
                    EDDB_SystemFactions(r, 4) = UCase(REF_FacState(d))
                    EDDB_SystemFactions(r, 5) = UCase(REF_FacGov(d))
                    EDDB_SystemFactions(r, 6) = InfDataD
                    EDDB_SystemFactions(r, 7) = UCase(REF_FacAll(d))
                    ' Fix drops the fraction of the day. For example, an OADate of 45000.75 is
                    ' stored as 45000, and its time "18:00:00" is kept in column 9.
                    EDDB_SystemFactions(r, 8) = Fix(Updated.ToOADate)
                    EDDB_SystemFactions(r, 9) = NowUpdate

                    ' The trend compares the new influence against stored column 6. For example,
                    ' 0.25 against 0.20 gives 1. With no stored row, DB_EntryPosition is 0, so the
                    ' comparison uses row 0.
                    If InfDataD > Ar_DBFactions(DB_EntryPosition, 6) Then
                        EDDB_SystemFactions(r, 10) = 1
                    ElseIf InfDataD < Ar_DBFactions(DB_EntryPosition, 6) Then
                        EDDB_SystemFactions(r, 10) = -1
                    Else
                        EDDB_SystemFactions(r, 10) = 0
                    End If

                    ' FactionData is filled with this row's columns 1 to 10 before the delete and
                    ' add calls below.
                    For f = 1 To 10
                        FactionData(f) = EDDB_SystemFactions(r, f)
                    Next

                    ' An existing row is deleted before the new one is added, so the entry is
                    ' replaced rather than duplicated.
                    If DB_EntryPosition > 0 Then
                        DB_Factions_DelEntry()
                    End If

                    DB_Factions_AddEntry()
                End If
            Next
            ' From here on AzEDDBSystemFactions holds the number of rows actually written, not the
            ' number gathered.
            AzEDDBSystemFactions = r

            DB_FactionHistory_DelEntries_EDDB()
            DB_FactionHistory_AddEntries_EDDB()

        Next

        ' The import runs once, after every tracked faction has been processed.
        IMP_Factions()

    End Sub
    ''' <summary>
    ''' Rebuilds the location database from the .tdm file when AzStore is below 51870, adds store
    ''' rows whose column 8 is not already present, then runs IMP_LOG_Store and removes the backup
    ''' copy.
    ''' </summary>
    Public Sub Update_Locations()

        If Player.Relay_AddAttractions = 0 Then Exit Sub

        TextString = "UPDATING LOCATION DATABASE"
        Debug_EDDB_Log(TextString)
        TXT_EDDB_Process.Text = TextString

        EDDB_Progressbar.Style = ProgressBarStyle.Continuous
        EDDB_Progressbar.Value = 0
        EDDB_Progressbar.Visible = True
        Application.DoEvents()

        If AzStore < 51870 Then
            SQLite_Import(AppPath & "\TDM\VELRELIN_ED_Locations.tdm", "Store")

            ' Column 8 values from Ar_Locations, used to skip store rows that already exist.
            ' Contains is a linear search, so this check grows with both counts.
            Dim AU As New List(Of String)
            For n = 1 To AzLocations
                AU.Add(Ar_Locations(n, 8))
                Application.DoEvents()
            Next

            ' The current database is backed up to .tmp (overwriting any older copy) before the
            ' .tdm file takes its place.
            File.Copy(AppPath & "\DB\VELRELIN_Locations.db", AppPath & "\DB\VELRELIN_Locations.tmp", True)
            File.Delete(AppPath & "\DB\VELRELIN_Locations.db")
            File.Copy(AppPath & "\TDM\VELRELIN_ED_Locations.tdm", AppPath & "\DB\VELRELIN_Locations.db")

            For a As Integer = 1 To AzStore
                If Not AU.Contains(Ar_DBStore(a, 8)) Then
                    For b = 1 To UBound(LocationData)
                        LocationData(b) = Ar_DBStore(a, b)
                    Next
                    ' Added rows are renumbered above 51870. For example, row a = 3 becomes ID
                    ' 51873.
                    LocationData(1) = a + 51870
                    EDDB_Progressbar.Value = (a / AzStore * 100)
                    Application.DoEvents()
                    DB_Locations_AddEntry()
                End If
            Next
            ' The array reference is dropped and a collection is forced so its memory can be
            ' reclaimed before continuing.
            Ar_Locations = Nothing
            GC.Collect()
        End If

        IMP_LOG_Store()
        ' Runs whether or not the rebuild branch ran. File.Delete does not fail when the .tmp file
        ' does not exist.
        File.Delete(AppPath & "\DB\VELRELIN_Locations.tmp")

    End Sub
    ''' <summary>
    ''' Compares each reference mining site with the Ar_RES rows by star ID and upper-cased location
    ''' name. A site with no match is added as a new row, a matched site with a newer timestamp is
    ''' modified, and the Store table is re-imported at the end.
    ''' </summary>
    Public Sub Update_MiningSites()

        If Not Player.Relay_MiningSites Then Exit Sub

        EDDB_Progressbar.Value = 0
        EDDB_Progressbar.Style = ProgressBarStyle.Continuous
        EDDB_Progressbar.Visible = True
        TXT_TimeLeft.Text = ""

        TextString = "READING RESOURCE EXTRACTION SITES DATA"
        Debug_EDDB_Log(TextString)
        TXT_EDDB_Process.Text = TextString
        Application.DoEvents()
        Create_REF_MiningSitesdata()
        TextString = "SCANNING LOCATION DATABASE FOR RESOURCE EXTRACTION SITES"
        Debug_EDDB_Log(TextString)
        TXT_EDDB_Process.Text = TextString

        EDDB_Progressbar.Style = ProgressBarStyle.Marquee
        EDDB_Progressbar.Value = 0
        EDDB_Progressbar.Visible = True
        Application.DoEvents()
        Query_ResourceExtractionSites()

        TextString = "UPDATING RESOURCE EXTRACTION SITES"
        Debug_EDDB_Log(TextString)
        TXT_EDDB_Process.Text = TextString

        EDDB_Progressbar.Value = 0
        EDDB_Progressbar.Style = ProgressBarStyle.Continuous
        EDDB_Progressbar.Visible = True
        TXT_TimeLeft.Text = ""
        Application.DoEvents()

        ' Ar_RES column 1 values are used below as row indices into Ar_DBStore.
        Dim DB_SiteIDs As New List(Of Integer)
        For y = 1 To AzRES
            DB_SiteIDs.Add(Ar_RES(y, 1))
        Next

        Dim idx As New List(Of Integer)

        For g = 0 To REF_MiningSiteStarID.Count - 1
            Dim DB_SD = False
            Dim DB_SU = False
            Dim siIndex As Integer = -1
            For sd = 0 To DB_SiteIDs.Count - 1
                If REF_MiningSiteStarID(g) = Ar_DBStore(DB_SiteIDs(sd), 4) AndAlso UCase(REF_MiningSiteLocation(g)) = Ar_DBStore(DB_SiteIDs(sd), 8) Then
                    DB_SD = True
                    siIndex = sd
                    ' A match with a timestamp that is not newer stays marked as found but is left
                    ' unchanged.
                    If Not REF_MiningSiteTimestamp(g) > Ar_DBStore(DB_SiteIDs(sd), 10) Then Exit For
                    DB_SU = True
                    idx.Add(Ar_DBStore(DB_SiteIDs(sd), 1))
                    ' The in-memory Store row is updated here so that it matches what
                    ' DB_Locations_ModEntry writes.
                    Ar_DBStore(DB_SiteIDs(sd), 7) = REF_MiningSiteDistance(g)
                    Ar_DBStore(DB_SiteIDs(sd), 9) = REF_MiningSiteResources(g)
                    Ar_DBStore(DB_SiteIDs(sd), 10) = REF_MiningSiteTimestamp(g)
                    Exit For
                End If
            Next
            ' New sites get the next AzStore number and fixed defaults, such as 7 in column 3.
            ' Column 6 takes the system name from the Ar_DBStars row indexed by the star ID.
            If Not DB_SD Then
                AzStore += 1
                LocationData(1) = AzStore
                LocationData(2) = 0
                LocationData(3) = 7
                LocationData(4) = REF_MiningSiteStarID(g)
                LocationData(5) = 0
                LocationData(6) = Ar_DBStars(REF_MiningSiteStarID(g), 2)
                LocationData(7) = REF_MiningSiteDistance(g)
                LocationData(8) = UCase(REF_MiningSiteLocation(g))
                LocationData(9) = REF_MiningSiteResources(g)
                LocationData(10) = REF_MiningSiteTimestamp(g)
                LocationData(11) = 0
                LocationData(12) = 0
                LocationData(13) = 0
                LocationData(14) = ""
                LocationData(15) = 0
                DB_Locations_AddEntry()
            ElseIf DB_SU Then
                ' idx's last item is the row recorded for this site just above, since it is only
                ' added when DB_SU is set.
                AddData_LocationData(idx(idx.Count - 1))
                DB_Locations_ModEntry()
            End If
            ' A matched row is removed so it cannot match another reference site, which also makes
            ' later scans shorter.
            If siIndex > -1 Then DB_SiteIDs.RemoveAt(siIndex)
            EDDB_Progressbar.Value = ((g + 1) / REF_MiningSiteStarID.Count * 100)
            Application.DoEvents()
        Next
        ' Reloads Store from the updated database so the in-memory arrays reflect the additions.
        SQLite_Import(AppPath & "\DB\VELRELIN_Locations.db", "Store")

    End Sub
    Public Sub Request_VELRELINVersion()
        ' DL_File is set before the download starts, which records which file this download is
        ' for.
        DL_File = "Version"
        Downloader = New WebClient
        ' DownloadFileAsync returns immediately, and completion arrives as a Downloader event.
        Downloader.DownloadFileAsync(New Uri("http://updates.example/version.txt"), AppPath & "\" & VersionFile)
    End Sub
    Public Sub Request_VELRELINFullVersion()
        ' Uses the same pattern as the version request: a tag, a new WebClient, and an async
        ' download into the VELRELIN folder under WorkPath.
        DL_File = "Full"
        Downloader = New WebClient
        Downloader.DownloadFileAsync(New Uri("http://updates.example/VELRELIN_Setup.7z"), WorkPath & "VELRELIN\VELRELIN_Setup.7z")
    End Sub
    Public Sub Request_VELRELINUpdateVersion()
        DL_File = "Update"
        Downloader = New WebClient
        Downloader.DownloadFileAsync(New Uri("http://updates.example/VELRELIN_Update.7z"), WorkPath & "VELRELIN\VELRELIN_Update.7z")
    End Sub
    Public Sub Request_VELRELINChangelog()
        ' The changelog is saved under AppPath, next to the version file, not under WorkPath.
        DL_File = "Changelog"
        Downloader = New WebClient
        Downloader.DownloadFileAsync(New Uri("http://updates.example/Changelog.txt"), AppPath & "\Changelog.txt")
    End Sub

End Class
