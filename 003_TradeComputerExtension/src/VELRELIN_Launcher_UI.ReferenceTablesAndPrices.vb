' Runs the reference-data and price-import stages of an update run inside the launcher form. Most
' stages check that their DUMP file exists, log a status line, show it in the progress label and
' pump the message loop. They then hand the heavy work to EXT_NorriVan initializers or to block
' workers that split the market rows across UsedCPUCores. Update_VELRELIN_Prices reads and
' processes prices, then chains into Update_StationData, which processes stations and writes to
' the database when DoUpdate is set. The workers and these methods share progress and control
' through AzProcessed, BR, the BlockReady arrays, EDDB_Breaker and AbortUpdate. When a required
' file is missing, the run is torn down and the idle launcher UI is restored before Check_Launch
' is called.
Imports System.Data.SQLite
Imports System.Math
Imports Trade_Computer_Extension.EXT_NorriVan

Partial Public Class VELRELIN_Launcher_UI
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Does nothing unless an update run is active. A missing Stations.jsonl ends the run and
    ''' resets the launcher UI. Unlike Update_VELRELIN_Prices, this path leaves AbortUpdate and
    ''' EDDB_Breaker False.
    ''' </summary>
    Sub Create_REF_Stationdata()
        If EXT_NorriVan.EDDB_Updating = True Then
            If IO.File.Exists(AppPath & "\DUMP\Stations.jsonl") = False Then
                EDDB_Progressbar.Value = 0
                TextString = "STATION FILE MISSING - PLEASE START VELRELIN-RELAY - EXITING..."
                Debug_EDDB_Log(TextString)
                TXT_EDDB_Process.Text = TextString
                TXT_EDDB_Process.Visible = True
                TXT_TimeLeft.Text = ""
                EDDB_Progressbar.Style = ProgressBarStyle.Continuous
                EDDB_Progressbar.Visible = False
                ' DoEvents paints the message before Sleep blocks the UI thread, so the error
                ' stays readable for three seconds before the controls are reset.
                Application.DoEvents()
                System.Threading.Thread.Sleep(3000)
                AbortUpdate = False
                EDDB_Breaker = False
                Player.Relay_Activated = False
                EDDB_Updating = False
                StandbyGif.Visible = False
                EDDB_Progressbar.Visible = False
                TXT_TimeRun.Text = ""
                TXT_TimeLeft.Text = ""
                TXT_Percent.Text = ""
                BTN_StartService.Text = "START SERVICE"
                TXT_Status.Text = CheckLang(EDDB_Status)
                EDDBR_TimeRun.Stop()
                EDDB_Progressbar.Value = 0
                TXT_EDDB_Process.Visible = False
                Me.Refresh()
                Check_Launch()
            Else
                EDDB_Progressbar.Value = 0
                TextString = "READING TRADE STATION DATA FILE"
                Debug_EDDB_Log(TextString)
                TXT_EDDB_Process.Text = TextString
                TXT_EDDB_Process.Visible = True
                EDDB_Progressbar.Style = ProgressBarStyle.Continuous
                EDDB_Progressbar.Visible = True
                Application.DoEvents()
                ' The market count and the market array are passed together, so the initializer
                ' gets both the row count and the data for the current run.
                EXT_NorriVan.Init_REF_Stationdata(AzDBRegMarkets, Ar_DBRegMarkets)
            End If
        End If
    End Sub
    Sub Create_REF_Stars()
        ' Runs only once per session and only during an update. If Ar_REF_Stars is already built,
        ' or no run is active, nothing is imported again. Or (not OrElse) evaluates both tests,
        ' which is harmless here.
        If IsNothing(Ar_REF_Stars) = False Or EDDB_Updating = False Then Exit Sub
        TextString = "IMPORTING EDSM/VELRELIN REFERENCE DATABASE"
        Debug_EDDB_Log(TextString)
        TXT_EDDB_Process.Text = TextString
        TXT_EDDB_Process.Visible = True
        EDDB_Progressbar.Style = ProgressBarStyle.Marquee
        EDDB_Progressbar.Visible = True
        Application.DoEvents()

        ' Imports the reference data first, then re-reads the process state and CPU core count,
        ' because later stages size their worker arrays from UsedCPUCores.
        IMP_EDSM_Referrence()
        ChkEliteProcess()
        EvalCPUCores()

        TextString = "CREATING STAR SYSTEM REFERENCE DATA"
        Debug_EDDB_Log(TextString)
        TXT_EDDB_Process.Text = TextString
        TXT_EDDB_Process.Visible = True
        EDDB_Progressbar.Style = ProgressBarStyle.Marquee
        EDDB_Progressbar.Value = 0
        EDDB_Progressbar.Visible = True
        TXT_TimeLeft.Text = ""
        TXT_Percent.Text = ""
        Application.DoEvents()

        ' Marquee style is used because this stage reports no countable progress; Value is reset
        ' so a later Continuous stage starts from zero.
        Query_ED_ReferenceIDs()
    End Sub
    Sub Create_REF_Stardata()
        ' Same run-once guard as Create_REF_Stars, keyed on Ar_REF_Stardata.
        If IsNothing(EXT_NorriVan.Ar_REF_Stardata) = False Or EDDB_Updating = False Then Exit Sub
        If IO.File.Exists(AppPath & "\DUMP\Systems.jsonl") = False Then
            EDDB_Progressbar.Value = 0
            TextString = "SYSTEM FILE MISSING - PLEASE START VELRELIN-RELAY - EXITING..."
            Debug_EDDB_Log(TextString)
            TXT_EDDB_Process.Text = TextString
            TXT_EDDB_Process.Visible = True
            TXT_TimeLeft.Text = ""
            EDDB_Progressbar.Style = ProgressBarStyle.Continuous
            EDDB_Progressbar.Visible = False
            Application.DoEvents()
            System.Threading.Thread.Sleep(3000)
            ' Leaving both flags False means callers that check EDDB_Breaker afterwards do not
            ' take their abort branch, while EDDB_Updating is already False.
            AbortUpdate = False
            EDDB_Breaker = False
            Player.Relay_Activated = False
            EDDB_Updating = False
            StandbyGif.Visible = False
            EDDB_Progressbar.Visible = False
            TXT_TimeRun.Text = ""
            TXT_TimeLeft.Text = ""
            TXT_Percent.Text = ""
            BTN_StartService.Text = "START SERVICE"
            TXT_Status.Text = CheckLang(EDDB_Status)
            EDDBR_TimeRun.Stop()
            EDDB_Progressbar.Value = 0
            TXT_EDDB_Process.Visible = False
            Me.Refresh()
            Check_Launch()
        Else
            EDDB_Progressbar.Value = 0
            TextString = "READING STAR SYSTEM DATA"
            Debug_EDDB_Log(TextString)
            TXT_EDDB_Process.Text = TextString
            TXT_EDDB_Process.Visible = True
            EDDB_Progressbar.Style = ProgressBarStyle.Continuous
            EDDB_Progressbar.Visible = True
            Application.DoEvents()
            EXT_NorriVan.Init_REF_Systemdata()
        End If
    End Sub
    ''' <summary>
    ''' This method does not check for Prices.csv itself; Update_VELRELIN_Prices checks that file
    ''' before calling here.
    ''' </summary>
    Sub Create_REF_Prices()
        If EXT_NorriVan.EDDB_Updating = False Then Exit Sub

        EDDB_Progressbar.Value = 0
        TextString = "READING COMMODITY PRICES"
        Debug_EDDB_Log(TextString)
        TXT_EDDB_Process.Text = TextString
        EDDB_Progressbar.Style = ProgressBarStyle.Continuous
        EDDB_Progressbar.Visible = True
        Application.DoEvents()

        EXT_NorriVan.Init_REF_PriceData(AzDBRegMarkets, Ar_DBRegMarkets)
    End Sub
    ''' <summary>
    ''' Each line is "starID:name;state;gov;inf;all;update". For example,
    ''' "42:ABC;Boom;Democracy;0.35;Federation;123" yields star ID "42" and name "ABC". Only the
    ''' text between the first and second colon is split into fields. A line with fewer than six ';'
    ''' fields throws IndexOutOfRangeException.
    ''' </summary>
    Sub Create_REF_Factiondata()
        Dim tmp_array() As String
        Dim reader As New IO.StreamReader(AppPath & "\DUMP\Factions.csv")
        Using reader
            ' The seven lists are rebuilt on every call and filled in step, so one index refers to
            ' the same faction in each of them.
            REF_FacStarID = New List(Of String)
            REF_FacName = New List(Of String)
            REF_FacState = New List(Of String)
            REF_FacGov = New List(Of String)
            REF_FacInf = New List(Of String)
            REF_FacAll = New List(Of String)
            REF_FacUpdate = New List(Of String)
            Do Until reader.EndOfStream
                tmp_array = reader.ReadLine.Split(CChar(":"))
                REF_FacStarID.Add(tmp_array(0)) 'STAR ID in DB
                Dim tmp_array_a() As String = tmp_array(1).Split(CChar(";"))
                REF_FacName.Add(UCase(tmp_array_a(0))) 'FACTION NAME
                REF_FacState.Add(tmp_array_a(1)) 'FACTION STATE
                REF_FacGov.Add(tmp_array_a(2)) 'FACTION GOV
                REF_FacInf.Add(tmp_array_a(3)) 'FACTION INFLUENCE
                REF_FacAll.Add(tmp_array_a(4)) 'FACTION ALLEGIANCE
                REF_FacUpdate.Add(tmp_array_a(5)) 'FACTION UPDATE

                ' Pumping messages on each row lets a cancel click set AbortUpdate. The lists then
                ' stay partly filled up to the aborted row.
                Application.DoEvents()
                If AbortUpdate = True Then
                    reader.Close()
                    Exit Sub
                End If
            Loop
            reader.Close()
        End Using
    End Sub

    Sub Create_REF_MiningSitesdata()
        Dim ResList() As String
        Dim Temp_Array() As String

        ' The localized labels are looked up once, outside the loop, rather than once per row.
        Dim STR_Depleted As String = CheckLang("DEPLETED")
        Dim STR_Common As String = CheckLang("COMMON")
        Dim STR_Major As String = CheckLang("MAJOR")
        Dim STR_Pristine As String = CheckLang("PRISTINE")

        ' These CL_ strings live outside this method and are refreshed here for the current
        ' language before they are used in ResString.
        CL_ReserveLevel = CheckLang("RESERVE LEVEL")
        CL_Low = CheckLang("LOW")
        CL_Unknown = CheckLang("UNKNOWN")

        EDDB_Progressbar.Style = ProgressBarStyle.Continuous

        ' The first pass only counts lines, header included, to get the progress denominator. If
        ' the file cannot be opened, a message box is shown and the stage is skipped before any
        ' list is reset.
        Dim C32_Limit As Integer
        Try
            Using reader1 As New IO.StreamReader(AppPath & "\DUMP\MiningSites.csv")
                Do Until reader1.EndOfStream = True
                    reader1.ReadLine()
                    C32_Limit += 1
                Loop
            End Using
        Catch ex As Exception
            MsgBox("Error reading MiningSites.csv." & vbCrLf &
                   "Error details:" & ex.ToString & vbCrLf & vbCrLf &
                   "Skipping process...")
            Exit Sub
        End Try

        Dim C32_ProgStatus As Integer
        ' The second pass is not wrapped in Try, so a file that disappears between passes, or a
        ' malformed row, raises an exception to the caller.
        Using reader As New IO.StreamReader(AppPath & "\DUMP\MiningSites.csv")
            REF_MiningSiteStarID = New List(Of Integer)
            REF_MiningSiteLocation = New List(Of String)
            REF_MiningSiteResources = New List(Of String)
            REF_MiningSiteTimestamp = New List(Of Integer)
            REF_MiningSiteDistance = New List(Of Integer)

            Do Until reader.EndOfStream = True
                'SKIP HEADER
                Temp_Array = reader.ReadLine.Split(CChar(";"))

                ' The header row is recognised by its first field. It is skipped completely,
                ' including the progress count and the abort check.
                If Temp_Array(0) <> "StarSystem" Then
                    Dim TmpStarId As Integer = Stars_FindID(Temp_Array(0), 0)
                    If TmpStarId > 0 Then 'ID = 0 MEANS STAR NOT IN ED DB (DUE ABOVE PERMIT LOCKED STAR SYSTEMS ARE POSSIBLE)
                        REF_MiningSiteStarID.Add(TmpStarId)
                        REF_MiningSiteLocation.Add(Temp_Array(1))
                        ' Fields are star;location;distance;reserve;resources;date. Distance must
                        ' convert with CInt, or the row throws.
                        REF_MiningSiteDistance.Add(CInt(Temp_Array(2)))

                        ' The resources field is a comma list of goods indices, such as "3,17".
                        ' Each index selects a row of Ar_DBGoods, and column 2 of that row becomes
                        ' one "-name" line.
                        ResList = Temp_Array(4).Split(CChar(","))
                        Dim ResString As String = CL_ReserveLevel & ": "

                        ' Reserve levels match case-insensitively. Any other value, including an
                        ' empty field, is shown as CL_Unknown.
                        If UCase(Temp_Array(3)) = "DEPLETED" Then
                            ResString &= STR_Depleted & vbCrLf
                        ElseIf UCase(Temp_Array(3)) = "LOW" Then
                            ResString &= CL_Low & vbCrLf
                        ElseIf UCase(Temp_Array(3)) = "COMMON" Then
                            ResString &= STR_Common & vbCrLf
                        ElseIf UCase(Temp_Array(3)) = "MAJOR" Then
                            ResString &= STR_Major & vbCrLf
                        ElseIf UCase(Temp_Array(3)) = "PRISTINE" Then
                            ResString &= STR_Pristine & vbCrLf
                        Else
                            ResString &= CL_Unknown & vbCrLf
                        End If

                        Dim TempDate As Date
                        ' Each list entry is converted to Single and then used as an array index,
                        ' so a non-numeric entry throws a conversion error.
                        For Each res As Single In ResList
                            ResString &= "-" & Ar_DBGoods(res, 2) & vbCrLf
                        Next
                        REF_MiningSiteResources.Add(ResString)

                        ' Date.Parse uses the current culture. The date is shifted by 1286 years
                        ' and stored as the whole-day part of its OLE Automation date, so the time
                        ' of day is dropped.
                        TempDate = Date.Parse(Temp_Array(5))
                        REF_MiningSiteTimestamp.Add(CInt(Math.Truncate(TempDate.AddYears(1286).ToOADate)))
                    End If
                    ' Abort checks and progress cover every data row, including rows skipped
                    ' because the star was not found.
                    Application.DoEvents()
                    If AbortUpdate = True Then
                        reader.Close()
                        Exit Sub
                    End If
                    ' Progress is processed rows divided by total lines times 100. For example, 50
                    ' of 201 gives CInt(24.87) = 25. The denominator includes the header and the
                    ' counter is raised after the update, so the bar stays below 100.
                    EDDB_Progressbar.Value = CInt(C32_ProgStatus / C32_Limit * 100)
                    Application.DoEvents()
                    C32_ProgStatus += 1
                End If
            Loop
            reader.Close()
        End Using
    End Sub

    Sub Update_MarketIDs()
        'DATA PREP AND CLEANUP PROCESS
        EDDB_Progressbar.Value = 0
        TextString = "CREATING TRADE STATION CACHE"
        Debug_EDDB_Log(TextString)
        TXT_EDDB_Process.Text = TextString
        EDDB_Progressbar.Style = ProgressBarStyle.Continuous
        EDDB_Progressbar.Visible = True
        Application.DoEvents()

        ' Star reference data must exist before market IDs are resolved; Create_REF_Stars returns
        ' at once if it is already built.
        Create_REF_Stars()

        ChkEliteProcess()
        EvalCPUCores()

        ' Sizes the ready flags to UsedCPUCores + 1 entries; index 1 is polled when a single
        ' worker is used.
        ReDim PP_MarketIDs_BlockReady(1 * UsedCPUCores)
        ProcTicks = Nothing
        AzProcessed = 0

        ' With fewer markets than cores, BR covers all rows and one worker runs asynchronously.
        ' The UI thread then busy-polls AzProcessed for the bar and the estimated time until the
        ' worker sets flag 1.
        If AzDBRegMarkets < UsedCPUCores Then
            BR = AzDBRegMarkets
            Dim USB1 As New Action(AddressOf C32_MarketIDs_Block1)
            USB1.BeginInvoke(Nothing, Nothing)
            Do Until PP_MarketIDs_BlockReady(1) = True
                EDDB_Progressbar.Value = CInt(AzProcessed / AzDBRegMarkets * 100)
                TXT_TimeLeft.Text = Get_Intervall(AzDBRegMarkets, 5).ToString("mm\:ss")
                Application.DoEvents()
            Loop
            ' Clearing the flag lets the next run wait on it again.
            PP_MarketIDs_BlockReady(1) = False
        Else
            Try
                ' BR is the per-block row count, truncated. For example, 1000 markets on 6 cores
                ' gives BR = 166.
                BR = CInt(Math.Truncate(AzDBRegMarkets / UsedCPUCores))
            Catch ex As Exception
                Call Debug_Errorlog("UsedCPUCores:" & UsedCPUCores, "")
                UsedCPUCores = CPUCores
                ReDim PP_MarketIDs_BlockReady(1 * UsedCPUCores)
                BR = CInt(Math.Truncate(AzDBRegMarkets / UsedCPUCores))
            End Try
            Call PP_MarketIDs(UsedCPUCores)
        End If

        EDDB_Progressbar.Value = 0
        TextString = "UPDATING VELRELIN TRADE STATIONS"
        Debug_EDDB_Log(TextString)
        TXT_EDDB_Process.Text = TextString
        EDDB_Progressbar.Style = ProgressBarStyle.Continuous
        EDDB_Progressbar.Visible = True
        TXT_TimeLeft.Text = ""
        Application.DoEvents()

        ' The database is written only when DoUpdate is True, and the flag is then cleared so the
        ' next stage starts from False.
        If DoUpdate = True Then
            Call DB_RegMarkets_EDDBUpdate()
        End If

        DoUpdate = False
    End Sub

    Sub Update_VELRELIN_Prices()
        If IO.File.Exists(AppPath & "\DUMP\Prices.csv") = False Then
            EDDB_Progressbar.Value = 0
            TextString = "FILE MISSING - PLEASE START VELRELIN-RELAY - EXITING..."
            Debug_EDDB_Log(TextString)
            TXT_EDDB_Process.Text = TextString
            TXT_EDDB_Process.Visible = True
            TXT_TimeLeft.Text = ""
            EDDB_Progressbar.Style = ProgressBarStyle.Continuous
            EDDB_Progressbar.Visible = False
            Application.DoEvents()
            System.Threading.Thread.Sleep(3000)
            ' Unlike the Create_REF_* file checks, this sets AbortUpdate and EDDB_Breaker True and
            ' clears EDDB_Status before the status text is rebuilt.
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
            Me.Refresh()
            Check_Launch()
            Exit Sub
        End If

        EDDB_Progressbar.Value = 0
        TextString = "READING VELRELIN-RELAY COMMODITY PRICE DATA"
        Debug_EDDB_Log(TextString)
        TXT_EDDB_Process.Text = TextString
        EDDB_Progressbar.Style = ProgressBarStyle.Continuous
        EDDB_Progressbar.Visible = True
        Application.DoEvents()
        Create_REF_Prices()

        ' EDDB_Breaker can be set while prices are read. The run then ends here, and the launcher
        ' and extensions are shown again.
        If EDDB_Breaker = True Then
            EDDB_Updating = False
            StandbyGif.Visible = False
            Check_Launch()
            Show_Extensions()
            Exit Sub
        End If

        EDDB_Progressbar.Value = 0
        TextString = "PROCESSING COMMODITY PRICE DATA"
        Debug_EDDB_Log(TextString)
        TXT_EDDB_Process.Text = TextString
        EDDB_Progressbar.Style = ProgressBarStyle.Continuous
        EDDB_Progressbar.Visible = True
        Application.DoEvents()

        'BELOW IS TO RUN THE PRICEPROCESSING IN PARALLEL
        ChkEliteProcess()
        EvalCPUCores()

        ReDim PP_Prices_BlockReady(1 * UsedCPUCores)
        ProcTicks = Nothing
        AzProcessed = 0

        ' Uses the same single-worker or split-by-cores pattern as Update_MarketIDs, but without
        ' the zero-core fallback.
        If AzDBRegMarkets < UsedCPUCores Then
            BR = AzDBRegMarkets
            Dim USB1 As New Action(AddressOf C32_Prices_Block1)
            USB1.BeginInvoke(Nothing, Nothing)
            Do Until PP_Prices_BlockReady(1) = True
                EDDB_Progressbar.Value = CInt(AzProcessed / AzDBRegMarkets * 100)
                TXT_TimeLeft.Text = Get_Intervall(AzDBRegMarkets, 5).ToString("mm\:ss")
                Application.DoEvents()
            Loop
            PP_Prices_BlockReady(1) = False
        Else
            BR = CInt(Math.Truncate(AzDBRegMarkets / UsedCPUCores))
            PP_Prices(UsedCPUCores)
        End If

        If EDDB_Breaker = True Then
            EDDB_Updating = False
            StandbyGif.Visible = False
            Check_Launch()
            Show_Extensions()
            Exit Sub
        End If
        ' Station processing runs only after prices finish without a break.
        Update_StationData()
    End Sub
    Sub Update_StationData()
        If IO.File.Exists(AppPath & "\DUMP\Stations.jsonl") = False Then
            EDDB_Progressbar.Value = 0
            TextString = "FILE MISSING - PLEASE START VELRELIN-RELAY - EXITING..."
            Debug_EDDB_Log(TextString)
            TXT_EDDB_Process.Text = TextString
            TXT_EDDB_Process.Visible = True
            TXT_TimeLeft.Text = ""
            EDDB_Progressbar.Style = ProgressBarStyle.Continuous
            EDDB_Progressbar.Visible = False
            Application.DoEvents()
            System.Threading.Thread.Sleep(3000)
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
            Me.Refresh()
            Check_Launch()
            Exit Sub
        End If

        EDDB_Progressbar.Value = 0
        EDDB_Progressbar.Visible = True
        EDDB_Progressbar.Style = ProgressBarStyle.Continuous
        TXT_TimeLeft.Text = ""

        TextString = "READING TRADE STATION DATA"
        Debug_EDDB_Log(TextString)
        TXT_EDDB_Process.Text = TextString
        Application.DoEvents()
        ' Create_REF_Stationdata checks the station file and EDDB_Updating again, then loads the
        ' station reference data.
        Create_REF_Stationdata()
        ChkEliteProcess()
        EvalCPUCores()

        If EDDB_Breaker = True Then
            EDDB_Updating = False
            StandbyGif.Visible = False
            Check_Launch()
            Show_Extensions()
            Exit Sub
        End If

        ' Mdata gets one row per core index, with columns matching the second dimension of
        ' Ar_DBRegMarkets. NoUpdate holds one flag per block.
        ReDim Mdata(UsedCPUCores, UBound(Ar_DBRegMarkets, 2))
        ReDim PP_Station_BlockReady(1 * UsedCPUCores)
        ReDim NoUpdate(1 * UsedCPUCores)
        ProcTicks = Nothing
        AzProcessed = 0
        ' DoUpdate is cleared before the workers start, so only this stage's processing can
        ' request the database write below.
        DoUpdate = False

        EDDB_Progressbar.Value = 0
        EDDB_Progressbar.Visible = True
        EDDB_Progressbar.Style = ProgressBarStyle.Continuous

        TextString = "PROCESSING TRADE STATION DATA"
        Debug_EDDB_Log(TextString)
        TXT_EDDB_Process.Text = TextString
        Application.DoEvents()

        If AzDBRegMarkets < UsedCPUCores Then
            BR = AzDBRegMarkets
            Dim USB1 As New Action(AddressOf C32_Station_Block1)
            USB1.BeginInvoke(Nothing, Nothing)
            Do Until PP_Station_BlockReady(1) = True
                EDDB_Progressbar.Value = CInt(AzProcessed / AzDBRegMarkets * 100)
                TXT_TimeLeft.Text = Get_Intervall(AzDBRegMarkets, 5).ToString("mm\:ss")
                Application.DoEvents()
            Loop
            PP_Station_BlockReady(1) = False
        Else
            BR = CInt(Math.Truncate(AzDBRegMarkets / UsedCPUCores))
            Call PP_Stations(UsedCPUCores)
        End If

        If EDDB_Breaker = True Then
            EDDB_Updating = False
            StandbyGif.Visible = False
            Check_Launch()
            Show_Extensions()
            Exit Sub
        End If

        EDDB_Progressbar.Value = 0
        TextString = "STORING TRADE STATIONS DATA"
        Debug_EDDB_Log(TextString)
        TXT_EDDB_Process.Text = TextString
        TXT_TimeLeft.Text = ""

        ' Stores the station results only when the processing set DoUpdate, then clears the flag.
        If DoUpdate = True Then Call DB_RegMarkets_EDDBUpdate()
        DoUpdate = False
    End Sub
End Class
