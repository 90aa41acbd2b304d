' Runs program startup in two calls. VELRELIN_PreStart resets the global state through PresetVars
' and shows the launcher. VELRELIN_Start_Routine later requires that the NetLog and AppConfig
' files were found, then shows the splash panel and works through database cleanup, language
' setup, star-distance and market calculations, journal reading, unpacking of filter bitmasks and
' panel layout, while LoadUpdate moves the progress bar from 5 to 100. Some calculations run on
' thread-pool threads through Action.BeginInvoke, and the routine waits for them by polling
' MatrixDataReady with Application.DoEvents. Check_Databases copies template databases when
' working copies are missing, Define_Hotkeys fills the hotkey name list, and Get_REF_Translation
' writes rare-goods names from Goods.csv into the language database.
Imports System.Data.SQLite
Imports System.IO
Imports System.Math
Imports System.Threading
Imports Microsoft.VisualBasic.FileIO
Imports System.Management
''' <summary>
''' Startup runs in two stages. VELRELIN_PreStart sets the globals and opens the launcher.
''' VELRELIN_Start_Routine then loads the data behind the splash panel and opens the overlay panels.
''' </summary>
Module Ablauf_Startprozedur

    ''' <summary>
    ''' Runs before the launcher appears. It fixes the version strings and schema number, resets the
    ''' globals through PresetVars, then calls GetMonitorArray. The launcher is shown only if abort
    ''' is still False, and PresetVars sets abort when its installation check fails, calls
    ''' Application.Exit and returns early.
    ''' </summary>
    Public Sub VELRELIN_PreStart()
        VersionNr = "1.9.7.1"
        BetaNr = ""
        DB_Schema = 1
        VELRELIN_AddLang = False

        ' GetMonitorArray runs after this, so any screen values it writes replace the
        ' primary-screen size that PresetVars assigns.
        PresetVars()

        GetMonitorArray()

        If abort = False Then VELRELIN_Launcher_UI.Show()
    End Sub

    ''' <summary>
    ''' Second startup stage. It leaves at once, with a message, unless both NetLog_found and
    ''' AppConfig_found are True. Otherwise every loading step runs on the UI thread behind the
    ''' splash panel, with LoadUpdate calls between them. Timers are attached near the end and
    ''' started only after the main panel and the summary, waypoint and cargo panels have been
    ''' shown.
    ''' </summary>
    Public Sub VELRELIN_Start_Routine()

        ' PresetVars sets this True; the second stage switches it off again before any loading
        ' starts.
        AutoSelect_Commodities = False

        ' Both flags must be True to continue. When both are False the NetLog message is the one
        ' shown, because that branch is tested first, and each failure branch calls
        ' Application.Exit and leaves the routine.
        If NetLog_found = True And AppConfig_found = True Then
            ChkEliteProcess()
            ED_Activate()
            Panel_Splash.Show()
            ' DoEvents lets the splash paint before the blocking work below begins.
            Application.DoEvents()
        ElseIf NetLog_found = False Then
            MsgBox("NetLog file not found!" & vbCrLf & "VELRELIN can't continue.", MsgBoxStyle.Critical)
            Application.Exit()
            Exit Sub
        ElseIf AppConfig_found = False Then
            MsgBox("AppConfig.xml file not found!" & vbCrLf & "VELRELIN can't continue.", MsgBoxStyle.Critical)
            Application.Exit()
            Exit Sub
        End If

        ' Busy-waits, pumping messages, until the splash reports an opacity of exactly 1. The loop
        ' never changes the opacity itself, so it ends only when Panel_Splash reaches 1 on its
        ' own.
        Do Until Panel_Splash.Opacity = 1
            Application.DoEvents()
        Loop

        ChkEliteProcess()
        ED_Activate()

        LoadUpdate(5)

        ' At most one archive is made per calendar day and version: the file name holds today's
        ' date and VersionNr, and an existing file of that name skips the whole step.
        If Backup = True Then

            ' Fix on the OLE Automation value drops the time of day, leaving today's date at
            ' midnight; its string form goes into the archive name.
            Dim BackupDate As Object = Date.FromOADate(Fix(Now.ToOADate()))

            If Not File.Exists(AppPath + "\BACKUP\DB_" & BackupDate & "_V" & VersionNr & ".7z") Then

                Panel_Splash.Label_Loading.Text = "BACKUP"
                Application.DoEvents()

                Dim BackupCMDR As String = AppPath + "\BACKUP\DB_" & BackupDate & "_V" & VersionNr & ".7z"

                ' The 7-Zip "a" command adds to an existing archive, so these three calls build
                ' one archive from the CMDR folder, the DB folder and VELRELIN.config. Wait is True, so
                ' each call returns only after 7z.exe exits.
                Interaction.Shell("""" & AppPath + "\BIN\7z.EXE""" & " a " & """" & BackupCMDR & """" & " """ & AppPath + "\CMDR\""", AppWinStyle.Hide, True)
                ' One-second pauses separate the three 7z.exe runs that write into the same
                ' archive.
                Thread.Sleep(1000)
                Interaction.Shell("""" & AppPath + "\BIN\7z.EXE""" & " a " & """" & BackupCMDR & """" & " """ & AppPath + "\DB\""", AppWinStyle.Hide, True)
                Thread.Sleep(1000)
                Interaction.Shell("""" & AppPath + "\BIN\7z.EXE""" & " a " & """" & BackupCMDR & """" & " """ & AppPath + "\VELRELIN.config""", AppWinStyle.Hide, True)

            End If

        End If


        ' The label changes from BACKUP to LAUNCHING whether or not a backup was made.
        Panel_Splash.Label_Loading.Text = "LAUNCHING"

        LoadUpdate(10)

        ' Stored visited systems and invalid rows are cleared before graphics, translations and
        ' calculations read the data.
        Delete_Visited_StarSystems()
        RemoveInvalidDatabaseEntries()

        GFX_Loader()

        LoadUpdate(15)

        ' When the goods count equals the translation goods count, the language is applied;
        ' otherwise only the configuration is saved and Set_Language is not called.
        If AzGoods = AzTranslations_Goods Then
            Set_Language()
        Else
            Save_VELRELIN_config()
        End If

        ' Marks translation data as loaded; PresetVars starts this flag False.
        TranslationDataReady = True

        LoadUpdate(20)

        ' A saved star name is turned into its database ID; with an empty name Current.StarID
        ' keeps its previous value and the calculations below run for that ID.
        If Current.StarName <> "" Then
            Current.StarID = Stars_FindID(Current.StarName, 0)
        End If

        L0_Calc_StarSystem_Content()
        L1_Calc_HistoryPrices()

        ' The distance table is built for Current.StarID before the bubble steps; the same
        ' sequence of distance, star-system, region and trade-station steps is repeated when the
        ' star changes after the journal pass further down, so both places should stay in step.
        L0_Calc_Distance_between_Stars(Current.StarID)

        LoadUpdate(25)

        L0_Calc_StarSystem_Bubble()

        LoadUpdate(30)

        L0_Calc_Region_Bubble()

        LoadUpdate(35)

        L1_Calc_TradeStation_Bubble()
        ' L1_Calc_MatrixData is called synchronously here; the later waits on MatrixDataReady rely
        ' on code elsewhere setting that flag.
        L1_Calc_MatrixData()

        LoadUpdate(40)

        CL_Preprocess()

        LoadUpdate(45)

        ' The hangar is fetched only when the service is active and no hangar file was found.
        If Not EDMC.File_HangarFound And EDMC.ServiceActivated Then
            Get_EDMC_Hangar()
        End If

        ' Lower bounds for stored player values: jump range at least 1, trade range at least 25,
        ' region range at least 10. Each correction is saved at once, so the changed value
        ' persists even if startup stops later.
        If CurrentShip.JumpRange < 1 Then
            CurrentShip.JumpRange = 1
            Save_Player_Data()
        End If

        If Player.Trade_Range < 25 Then
            Player.Trade_Range = 25
            Save_Player_Data()
        End If

        If Player.Region_Range < 10 Then
            Player.Region_Range = 10
            Save_Player_Data()
        End If

        ' With relay service and update management on, the trade range may not exceed the
        ' information sphere radius: Trade_Range 120 with a radius of 100 becomes 100. This cap
        ' runs after the minimum of 25, so a radius below 25 leaves the range below 25.
        If Player.Relay_Service = True And Player.Relay_UpdateManagement = True Then
            If Player.Trade_Range > Player.InformationSphere_Radius Then
                Player.Trade_Range = Player.InformationSphere_Radius
                Save_Player_Data()
            End If
        End If

        ' The finder range may not be wider than the trade range, and a planner range of 0 counts
        ' as unset and takes the trade range.
        If Search_FinderRange > Player.Trade_Range Then
            Search_FinderRange = Player.Trade_Range
        End If


        If Search_PlannerRange = 0 Then
            Search_PlannerRange = Player.Trade_Range
        End If

        LoadUpdate(50)

        ' Auto_DES_Ecos gets upper bound AzEconomy - 1 and Auto_DES_Alleg upper bound
        ' AzAllegiance, matching the index ranges the loops below write.
        ReDim Auto_DES_Ecos(AzEconomy - 1)
        ReDim Auto_DES_Alleg(AzAllegiance)

        ' The faction filter is a bitmask with bit i for tracked faction i, starting at bit 0. A
        ' mask of 2 ^ AzTrackFaction or more has a bit outside the tracked range and is reset to
        ' 0. Example with AzTrackFaction 3: a mask of 8 or more is reset, and a mask of 5 (binary
        ' 101) gives flags 1, 0, 1.
        If AzTrackFaction > 0 Then

            If ShipDestination.Filter.Faction >= 2 ^ AzTrackFaction Then

                ShipDestination.Filter.Faction = 0

            Else

                ReDim Auto_DES_Factions(AzTrackFaction - 1)

                For i = 0 To AzTrackFaction - 1

                    ' A zero mask means no faction is selected, so each flag is 0.
                    If ShipDestination.Filter.Faction = 0 Then

                        Auto_DES_Factions(i) = 0

                    Else

                        ' 2 ^ i yields a Double; And converts both sides to whole numbers, and any
                        ' nonzero result counts as True.
                        If Val(ShipDestination.Filter.Faction) And 2 ^ i Then
                            Auto_DES_Factions(i) = 1
                        Else
                            Auto_DES_Factions(i) = 0
                        End If

                    End If

                Next

            End If

        End If

        ' Economy bits start at bit 1, unlike the faction bits, which start at bit 0. Example:
        ' Economy 6 (binary 110) sets Auto_DES_Ecos(1) and Auto_DES_Ecos(2) to 1 and the rest of
        ' indexes 1 to AzEconomy - 1 to 0.
        For i = 1 To AzEconomy - 1

            If ShipDestination.Filter.Economy = 0 Then

                Auto_DES_Ecos(i) = 0

            Else

                If ShipDestination.Filter.Economy And 2 ^ i Then
                    Auto_DES_Ecos(i) = 1
                Else
                    Auto_DES_Ecos(i) = 0
                End If

            End If

        Next

        ' Allegiance bits 1 to AzAllegiance map to the same indexes, as the options panel sets
        ' them. Auto_DES_Alleg was sized with upper bound AzAllegiance.
        For i = 1 To AzAllegiance

            If ShipDestination.Filter.Allegiance = 0 Then

                Auto_DES_Alleg(i) = 0

            Else

                If Val(ShipDestination.Filter.Allegiance) And 2 ^ i Then
                    Auto_DES_Alleg(i) = 1
                Else
                    Auto_DES_Alleg(i) = 0
                End If

            End If

        Next

        ' Security uses bits 1 to 4 for indexes 1 to 4. Auto_DES_Secs is not resized here, so it
        ' must already reach index 4. Example: Security 10 (binary 1010) sets indexes 1 and 3 and
        ' clears 2 and 4.
        For i = 1 To 4

            If ShipDestination.Filter.Security = 0 Then

                Auto_DES_Secs(i) = 0

            Else

                If Val(ShipDestination.Filter.Security) And 2 ^ i Then
                    Auto_DES_Secs(i) = 1
                Else
                    Auto_DES_Secs(i) = 0
                End If

            End If
        Next

        ' PanelOpen starts False again before the panels are positioned.
        PanelOpen = False

        ' With automatic destinations off, manual mode is forced on.
        If ShipDestination.Enabled = False Then ShipDestination.Mode.Manual = True

        ' Polls until MatrixDataReady is True, pumping messages so the splash stays responsive; if
        ' nothing sets the flag, startup waits here for ever.
        Do Until MatrixDataReady = True
            Application.DoEvents()
        Loop

        ' Action.BeginInvoke runs L1_Complete_MatrixData on a thread-pool thread and startup
        ' carries on without waiting, so the steps below can run while it is still working.
        Dim AL0G_OBJ_ColorRender As New System.Action(AddressOf L1_Complete_MatrixData)
        AL0G_OBJ_ColorRender.BeginInvoke(Nothing, Nothing)

        ' An active exploration is loaded by name; if no data comes back, the exploration is
        ' switched off and the cleared state saved, so the later exploration checks see it as
        ' inactive.
        If Player.ExplorationActive = True Then
            Ar_Exploration = Get_ExplorationData(Player.ExplorationName)
            If IsNothing(Ar_Exploration) = True Then
                Player.ExplorationActive = False
                Player.ExplorationName = ""
                Save_Player_Data()
            End If
        End If

        LoadUpdate(51)

        ' Panel positions and zoom are set before the colour snapshot, and the two _old variables
        ' keep the colours as loaded at this point.
        PanelPos()

        LoadUpdate(53)

        PreCheckZoomFactor()

        VELRELIN_Color_old = VELRELIN_Color
        VELRELIN_Color_dark_old = VELRELIN_Color_Dark

        LoadUpdate(55)

        ' Signal data is read only for an exploration that is still active after the load check
        ' above.
        If Player.ExplorationActive = True Then
            Load_FSSSignals(AppPath + "\Signals.velrelin")
        End If

        ' The NetLog pre-check and journal detection run before the journal pass below.
        Precheck_NetLog()

        LoadUpdate(60)

        UP_Journals_detect()

        ' FinalLoadJD is True only while the startup journal pass and the cargo file read run, and
        ' is cleared straight after.
        FinalLoadJD = True

        ' The journal is chosen first, then read from JournalPath, then its events are evaluated;
        ' the current star and location used further down may change during this pass.
        EDJournal_bestimmen()
        EDJournal_auslesen(JournalPath)
        Events_bestimmen()

        If Show_Cargo = True Then

            Cargo_ReadFile()

        End If

        FinalLoadJD = False

        LoadUpdate(65)

        ' Ar_StarDistance(0) is compared with Current.StarID as the star the distance table
        ' belongs to. If the journal pass moved to another star, MatrixDataReady is cleared and
        ' the distance, bubble and matrix steps are repeated for the new star, the matrix step
        ' again on a thread-pool thread, and the loop below waits for it.
        If IsNothing(Ar_StarDistance) = False AndAlso Current.StarID <> Ar_StarDistance(0) Then

            MatrixDataReady = False

            L0_Calc_Distance_between_Stars(Current.StarID)

            L0_Calc_StarSystem_Bubble()
            L0_Calc_Region_Bubble()
            L1_Calc_TradeStation_Bubble()

            Dim AL0G_OBJ_ColorRender0 As New System.Action(AddressOf L1_Calc_MatrixData)
            AL0G_OBJ_ColorRender0.BeginInvoke(Nothing, Nothing)

        End If

        Do Until MatrixDataReady = True
            Application.DoEvents()
        Loop

        ' The market lookup runs in the background while discounts and profits are computed here
        ' without waiting for it.
        Dim AL0G_OBJ_ColorRender1 As New System.Action(AddressOf L1_GetURegMarkets)
        AL0G_OBJ_ColorRender1.BeginInvoke(Nothing, Nothing)

        L1_Calc_TradeStation_Discounts()
        L1_Calc_TradeStation_Profits()

        ' Row AzLogbook of Ar_DBLogbook is read as the latest logbook entry, with a star name in
        ' column 4 and a location name in column 5. With no entries or an empty star name,
        ' CLB_StarID and CLB_LocName keep their previous values.
        If AzLogbook <> 0 Then

            If Ar_DBLogbook(AzLogbook, 4) <> "" Then

                CLB_StarID = Stars_FindID(Ar_DBLogbook(AzLogbook, 4), 0)
                CLB_LocName = Ar_DBLogbook(AzLogbook, 5)

            End If

        End If

        ' A logbook entry is written only when the location read from the journals differs from
        ' the last logbook location. VELRELIN_start is False only for this call and is restored to True
        ' afterwards, since startup clears it itself later.
        If Current.Locationname <> CLB_LocName Then

            VELRELIN_start = False

            Add_Logbook_Entry()

            VELRELIN_start = True

        End If

        LoadUpdate(70)

        Check_MissionExpired()

        LoadUpdate(75)

        ' Session figures restart from zero for this run, and Cash_Start records the balance at
        ' this point.
        ShipTime = DateTime.UtcNow
        Player.PHour = 0.0

        Session_Bounty = 0
        Session_Combat = 0
        Session_Crew = 0
        Session_Exploration = 0
        Session_Fine = 0
        Session_Loan = 0
        Session_Mission = 0
        Session_Module = 0
        Session_Powerplay = 0
        Session_Refuel = 0
        Session_Repair = 0
        Session_Restock = 0
        Session_Shipyard = 0
        Session_Smuggling = 0
        Session_Trade = 0
        Session_Donation = 0
        Session_Gear = 0
        Session_Travel = 0
        Cash_Start = Player.BalanceTotal


        ' Auto-exploration continues only when mission mode is off and exploration filters are on.
        ' Column 17 of the last exploration row is used as an index into Ar_FlightPlan for the
        ' next star, and -1 there ends the exploration and clears it. Otherwise that star becomes
        ' the destination, its name from column 2 of Ar_DBStars goes to the clipboard, and the
        ' destination is written to file.
        If Player.ExplorationActive = True And ShipDestination.Mode.Mission = False And ShipDestination.Filter.Explorations = True Then
            If Not IsNothing(Ar_Exploration) Then
                If Ar_Exploration(UBound(Ar_Exploration), 17) = -1 Then
                    Player.ExplorationActive = False
                    Player.ExplorationName = ""
                    Save_Player_Data()
                Else
                    ShipDestination.Mode.Exploration = True
                    ShipDestination.Destination.StarID = Ar_FlightPlan(Ar_Exploration(UBound(Ar_Exploration), 17))
                    Set_Clipboard(CStr(Ar_DBStars(ShipDestination.Destination.StarID, 2)), "Auto-Exploration")
                    SendDestinationToFile()
                End If
            End If
        End If

        LoadUpdate(80)

        ' Destination star ID 0 means none was set by the steps above, so trade mode is switched
        ' on and Set_Destination_Trade chooses one.
        If ShipDestination.Destination.StarID = 0 Then
            ShipDestination.Mode.Trade = True
            ShipDestination.Set_Destination_Trade()
        End If

        LoadUpdate(85)

        ' Star and region bubbles are built again after the destination is set, followed by the
        ' location bubble.
        L0_Calc_StarSystem_Bubble()
        L0_Calc_Region_Bubble()

        L1_Calc_Location_Bubble()


        LoadUpdate(90)


        If PanelState.Waypoints_Loaded = True Then
            Panel_Waypoints.Filter_Bookmarks()
            Panel_Waypoints.Show_Bookmarks()
        End If

        ' An empty in-memory history with a history database on disk leads to Save_History
        ' followed by IMP_History.
        If AzHistory = 0 And File.Exists(Player.Folder + "\DB\VELRELIN_History.db") Then
            Save_History()
            IMP_History()
        End If

        ' When rows 15, 3 and 7 still hold exactly these stored values, the summary, cargo and
        ' waypoint panels are placed from the screen size instead, with column 3 as the horizontal
        ' and column 4 as the vertical position. Example on a 1920 by 1080 screen with a 400 by
        ' 200 cargo panel: X = 960 - 200 = 760 and Y = 1080 - 200 + 1 = 881. The changed rows are
        ' then written with DB_Panels_ModEntry.
        If Ar_DBPanel(15, 4) = 300 And Ar_DBPanel(3, 4) = 576 And Ar_DBPanel(7, 4) = 576 Then

            Ar_DBPanel(7, 4) = ScreenSize.Height - Panel_Waypoints.Height + 1
            Ar_DBPanel(7, 3) = 0

            Ar_DBPanel(3, 4) = ScreenSize.Height - Panel_Cargo.Height + 1
            Ar_DBPanel(3, 3) = CLng(ScreenSize.Width / 2 - Panel_Cargo.Width / 2)

            ' Row 15 follows the summary panel in use: the new panel is centred vertically at the
            ' right edge, the older one sits at the bottom-right corner.
            If NewSummaryPanel = True Then
                Ar_DBPanel(15, 4) = ScreenSize.Height / 2 - Panel_Sum2.Height / 2
                Ar_DBPanel(15, 3) = ScreenSize.Width - Panel_Sum2.Width
            Else
                Ar_DBPanel(15, 4) = ScreenSize.Height - Panel_Summary.Height + 3
                Ar_DBPanel(15, 3) = ScreenSize.Width - Panel_Summary.Width + 2
            End If

            DB_Panels_ModEntry()

        End If

        ' A camera position of 0,0 is taken as never set, so the panel is centred on ScreenSize
        ' and saved. Example: a 1920 by 1080 area at 0,0 with a 640 by 360 panel gives left 640
        ' and top 360.
        If My.Settings.CamLeft = 0 And My.Settings.CamTop = 0 Then

            Dim Bound As Rectangle = ScreenSize
            My.Settings.CamLeft = Bound.X + Bound.Width / 2 - Panel_Camera.Width / 2
            My.Settings.CamTop = Bound.Y + Bound.Height / 2 - Panel_Camera.Height / 2
            My.Settings.Save()

        End If

        ' Row 26 copies columns 5 to 7 from row 15, so both rows carry the same values in those
        ' columns.
        Ar_DBPanel(26, 5) = Ar_DBPanel(15, 5)
        Ar_DBPanel(26, 6) = Ar_DBPanel(15, 6)
        Ar_DBPanel(26, 7) = Ar_DBPanel(15, 7)

        Application.DoEvents()

        ' Handlers are attached once, here, and the timers start only at the end of the routine;
        ' attaching again would run each handler twice per tick.
        AddHandler JournalCheckDelay.Tick, AddressOf Check_Journal
        AddHandler SummaryCloseDelay.Tick, AddressOf Auto_Summary_Close
        AddHandler SummaryOpenDelay.Tick, AddressOf Auto_Summary_Open
        AddHandler UIActiveCheck.Tick, AddressOf CheckUIActive
        AddHandler WaitForAPI.Tick, AddressOf WaitForAPI_Shipdata
        AddHandler MiniMap_Controller.Tick, AddressOf Minimap_Control
        AddHandler VELRELIN_CheckForUpdate_Timer.Tick, AddressOf Request_VELRELIN_Version
        AddHandler SRV_Timer.Tick, AddressOf SRV_Time

        LoadUpdate(100)

        ' VELRELIN_start goes False before the main panels are shown, ending the startup phase
        ' that the logbook step above only cleared for a moment.
        VELRELIN_start = False

        ' The chosen main panel is shown at opacity 0, so Check_Panels and the position and
        ' destination updates work on a form that already exists before Show_MainUI runs further
        ' down.
        If ClassicUI = True Then

            Panel_Classic.Opacity = 0
            Panel_Classic.Show()

        Else

            Panel_MainUI.Opacity = 0
            Panel_MainUI.Show()

        End If

        Check_Panels()

        POS_Data_Update()
        DES_Data_Update()

        Application.DoEvents()


        ' Showing at opacity 0 and hiding at once creates the summary info form without a visible
        ' flash; opacity goes back to 1 for later shows.
        Panel_SummaryInfo.Opacity = 0
        Panel_SummaryInfo.Show()
        Panel_SummaryInfo.Hide()
        Panel_SummaryInfo.Opacity = 1

        ' Summary panels also open at opacity 0; for the older panel, the background, blocks,
        ' buttons and scroll bar are hidden before its first refresh.
        If Show_Summary = True Then

            CHK_Font = False
            CHK_Opa = False
            CHK_Zoom = False

            If NewSummaryPanel = True Then
                Panel_Sum2.Opacity = 0
                Panel_Sum2.Show()
                Panel_Sum2.Refresh()
            Else
                Panel_Summary.Summary_BG.Visible = False
                Panel_Summary.Opacity = 0
                Panel_Summary.Show()
                Panel_Summary.StarSystemBlock.Visible = False
                Panel_Summary.StarSystemBlock_Icon.Visible = False
                Panel_Summary.StarSystemBlock_Line.Visible = False
                Panel_Summary.StarSystemBlock_Panel.Visible = False
                Panel_Summary.SystemSummaryBlock.Visible = False
                Panel_Summary.SystemSummaryBlock_Icon.Visible = False
                Panel_Summary.SystemSummaryBlock_Line.Visible = False
                Panel_Summary.SystemSummaryBlock_Panel.Visible = False
                Panel_Summary.SystemLocationsBlock.Visible = False
                Panel_Summary.SystemLocationsBlock_Line.Visible = False
                Panel_Summary.SystemSummaryBlock_Panel.Visible = False
                Panel_Summary.SLB_Panel1.Visible = False
                Panel_Summary.SLB_Panel2.Visible = False
                Panel_Summary.SLB_Panel3.Visible = False
                Panel_Summary.SLB_Panel4.Visible = False
                Panel_Summary.SLB_Panel5.Visible = False
                Panel_Summary.SLB_ScrollBar.Visible = False
                Panel_Summary.BTN_DelDes.Visible = False
                Panel_Summary.BTN_FilterBodies.Visible = False
                Panel_Summary.BTN_FilterLocs.Visible = False
                Panel_Summary.BTN_FilterMarkets.Visible = False
                Panel_Summary.BTN_Save.Visible = False
                Panel_Summary.BTN_Visualize_WD0.Visible = False
                Panel_Summary.SystemNotesBlock.Visible = False
                Panel_Summary.SystemNotesBlock_Line.Visible = False
                Panel_Summary.SystemNotesBlock_Panel.Visible = False
                Panel_Summary.BTN_Control.Visible = False
                Panel_Summary.Panel_Info.Visible = False
                Panel_Summary.BTN_Hide.Visible = False
                Panel_Summary.Refresh()
            End If

        End If

        If Show_Waypoint = True Then
            Panel_Waypoints.Opacity = 0
            Panel_Waypoints.Show()
            Panel_Waypoints.Refresh()
        End If

        If Show_Cargo = True Then
            Panel_Cargo.Opacity = 0
            Panel_Cargo.Show()
            Panel_Cargo.Refresh()
        End If

        ' A shopping list saved as autosave.tsl is restored. The file is deleted only when the
        ' list holds at least one item after loading, and a failed delete is ignored so startup
        ' goes on; with an empty list the file stays.
        If File.Exists(AppPath + "\Shop\autosave.tsl") Then

            Panel_Shopping.Load_ShopList(AppPath + "\Shop\autosave.tsl")

            If AzShopping > 0 Then

                Panel_Shopping.Calc_Update()

                Try

                    File.Delete(AppPath + "\Shop\autosave.tsl")

                Catch ex As Exception
                End Try

            End If

        End If

        ' Clipboard buttons follow Show_ClipBTNs on whichever main panel is active, and mission
        ' mode refreshes that panel's mission view.
        If ClassicUI = True Then

            Panel_Classic.POS_ClipSystem.Visible = Show_ClipBTNs
            Panel_Classic.POS_ClipStation.Visible = Show_ClipBTNs
            Panel_Classic.DES_ClipSystem.Visible = Show_ClipBTNs
            Panel_Classic.DES_ClipStation.Visible = Show_ClipBTNs

            If ShipDestination.Mode.Mission = True Then
                Panel_Classic.Check_Missions_ClassicUI()
            End If

        Else

            Panel_MainUI.POS_ClipSystem.Visible = Show_ClipBTNs
            Panel_MainUI.POS_ClipStation.Visible = Show_ClipBTNs
            Panel_MainUI.DES_ClipSystem.Visible = Show_ClipBTNs
            Panel_MainUI.DES_ClipStation.Visible = Show_ClipBTNs

            If ShipDestination.Mode.Mission = True Then
                Panel_MainUI.Check_Missions_IconUI()
            End If

        End If

        ' The splash is hidden and player data and configuration are saved before the main
        ' interface is shown.
        Panel_Splash.Hide()

        Save_Player_Data()
        Save_VELRELIN_config()

        Show_MainUI()

        ' Ship status starts, then the status file and route tracker file are read, all after the
        ' main interface is up.
        ShipStatus_Start()
        ShipStatus_ReadFile()
        RouteTracker_ReadFile()

        ' Waypoints are shown only when the list has entries, and object distances are updated
        ' only when AzObjects is above 0.
        If Waypoints.Count > 0 Then
            Panel_Waypoints.Show_Waypoints()
        End If

        If AzObjects > 0 Then Update_Object_Distance()

        Panel_EventReporter.Show()

        ChkEliteProcess()

        ' A non-empty BetaNr adds a beta label to the version line and also keeps the update check
        ' timer below from starting.
        If BetaNr <> "" Then
            Panel_EventReporter.EventBar("VELRELIN V" & VersionNr & " - BETA " & BetaNr, 3, 0, 1000)
        Else
            Panel_EventReporter.EventBar("VELRELIN V" & VersionNr, 3, 0, 1000)
        End If

        If EDRun = False Then
            Panel_EventReporter.EventBar(CheckLang("ELITE DANGEROUS NOT RUNNING"), 1, 0, 1000)
        Else
            Panel_EventReporter.EventBar(CheckLang("ELITE DANGEROUS RUNNING"), 2, 0, 1000)
        End If

        If NoJournal = False Then
            Panel_EventReporter.EventBar(CheckLang("JOURNAL FEED ACTIVATED"), 2, 0, 1000)
        End If

        Panel_EventReporter.EventBar(CheckLang("WELCOME COMMANDER"), 3, 0, 1000)

        NetLog_Start()

        ' The timers attached above start last: UIActiveCheck only with UIButtonsRemoval, the
        ' journal check always, and the update check only for non-beta builds that are not
        ' offline.
        If UIButtonsRemoval = True Then UIActiveCheck.Start()

        JournalCheckDelay.Start()

        If BetaNr = "" And Player.Offline = False Then VELRELIN_CheckForUpdate_Timer.Start()

        ' The relay timer of the active main panel starts only when relay service, update
        ' management and activation are all on.
        If Player.Relay_Service = True And Player.Relay_UpdateManagement = True And Player.Relay_Activated = True Then

            If ClassicUI = True Then
                Panel_Classic.RelayTimer.Start()
            Else
                Panel_MainUI.RelayTimer.Start()
            End If

        End If

        ' Set last, after every panel and timer is in place.
        VELRELIN_Start_Completed = True

    End Sub

    ''' <summary>
    ''' Moves the splash progress bar to xval percent and repaints it. xval must lie within the
    ''' bar's Minimum and Maximum, or ProgressBar.Value throws; the calls in this module pass 5 to
    ''' 100 in rising order. DoEvents lets the repaint show while the caller keeps the UI thread
    ''' busy.
    ''' </summary>
    Public Sub LoadUpdate(xval As Integer)
        Panel_Splash.Progbar.Value = xval
        Panel_Splash.Progbar.Refresh()
        Panel_Splash.LoadStatus.Text = xval & " %"
        Panel_Splash.Refresh()
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Fills the working database folders from the TDM templates; each database is copied only when
    ''' its target file is missing, so an existing database is not replaced. History, logbook,
    ''' exploration and mission databases go under Player.Folder, the rest under AppPath\DB. Without
    ''' Resources.tdm the method only shows an error and exits the application, and any exception
    ''' during the copies, such as a missing template, shows an installation error and exits.
    ''' </summary>
    Public Sub Check_Databases()

        If File.Exists(AppPath + "\TDM\Resources.tdm") = False Then
            MsgBox("INVALID START DETECTED!" & vbCrLf & "-------------------------------------" & vbCrLf &
                   "Please copy the executable files of VELRELIN into your actual VELRELIN installation." & vbCrLf & vbCrLf &
                   "Exiting now.", MsgBoxStyle.Critical + MsgBoxStyle.MsgBoxSetForeground, "USER ERROR")
            Application.Exit()
        Else
            Try

                If File.Exists(AppPath + "\DB\Resources.db") = False Then
                    File.Copy(AppPath + "\TDM\Resources.tdm", AppPath + "\DB\Resources.db")
                End If

                If File.Exists(AppPath + "\DB\Languages.db") = False Then
                    File.Copy(AppPath + "\TDM\Languages.tdm", AppPath + "\DB\Languages.db")
                End If


                If File.Exists(AppPath + "\DB\Panel.db") = False Then
                    File.Copy(AppPath + "\TDM\Panel.tdm", AppPath + "\DB\Panel.db")
                End If


                If File.Exists(AppPath + "\DB\VELRELIN_Bookmarks.db") = False Then
                    File.Copy(AppPath + "\TDM\VELRELIN_Bookmarks.tdm", AppPath + "\DB\VELRELIN_Bookmarks.db")
                End If


                If File.Exists(AppPath + "\DB\VELRELIN_Cartography.db") = False Then
                    File.Copy(AppPath + "\TDM\VELRELIN_Cartography.tdm", AppPath + "\DB\VELRELIN_Cartography.db")
                End If


                If File.Exists(AppPath + "\DB\VELRELIN_Factions.db") = False Then
                    File.Copy(AppPath + "\TDM\VELRELIN_Factions.tdm", AppPath + "\DB\VELRELIN_Factions.db")
                End If


                ' Player.Folder is set to AppPath in PresetVars, so these targets share AppPath\DB
                ' unless Player.Folder changes before this call.
                If File.Exists(Player.Folder + "\DB\VELRELIN_History.db") = False Then
                    File.Copy(AppPath + "\TDM\VELRELIN_History.tdm", Player.Folder + "\DB\VELRELIN_History.db")
                End If


                If File.Exists(AppPath + "\DB\VELRELIN_Locations.db") = False Then
                    File.Copy(AppPath + "\TDM\VELRELIN_Locations.tdm", AppPath + "\DB\VELRELIN_Locations.db")
                End If


                If File.Exists(Player.Folder + "\DB\VELRELIN_Logbook.db") = False Then
                    File.Copy(AppPath + "\TDM\VELRELIN_Logbook.tdm", Player.Folder + "\DB\VELRELIN_Logbook.db")
                End If

                If File.Exists(Player.Folder + "\DB\VELRELIN_Explorations.db") = False Then
                    File.Copy(AppPath + "\TDM\VELRELIN_Explorations.tdm", Player.Folder + "\DB\VELRELIN_Explorations.db")
                End If

                If File.Exists(AppPath + "\DB\VELRELIN_Personal.db") = False Then
                    File.Copy(AppPath + "\TDM\VELRELIN_Personal.tdm", AppPath + "\DB\VELRELIN_Personal.db")
                End If

                ' When a .relay file is present, it supplies VELRELIN_RMarkets.db in place of the
                ' template and is deleted after the copy. If the database already exists, the
                ' relay file stays.
                If File.Exists(AppPath + "\DB\VELRELIN_RMarkets.relay") = False Then

                    If File.Exists(AppPath + "\DB\VELRELIN_RMarkets.db") = False Then
                        File.Copy(AppPath + "\TDM\VELRELIN_RMarkets.tdm", AppPath + "\DB\VELRELIN_RMarkets.db")
                    End If


                Else

                    If File.Exists(AppPath + "\DB\VELRELIN_RMarkets.db") = False Then
                        File.Copy(AppPath + "\DB\VELRELIN_RMarkets.relay", AppPath + "\DB\VELRELIN_RMarkets.db")
                        File.Delete(AppPath + "\DB\VELRELIN_RMarkets.relay")
                    End If

                End If


                If File.Exists(AppPath + "\DB\VELRELIN_Stars.db") = False Then
                    File.Copy(AppPath + "\TDM\VELRELIN_Stars.tdm", AppPath + "\DB\VELRELIN_Stars.db")
                End If

                ' Unlike the RMarkets case, the UMarkets relay file is deleted whenever it exists,
                ' whether or not it was copied.
                If File.Exists(AppPath + "\DB\VELRELIN_UMarkets.relay") = False Then

                    If File.Exists(AppPath + "\DB\VELRELIN_UMarkets.db") = False Then
                        File.Copy(AppPath + "\TDM\VELRELIN_UMarkets.tdm", AppPath + "\DB\VELRELIN_UMarkets.db")
                    End If

                Else

                    If File.Exists(AppPath + "\DB\VELRELIN_UMarkets.db") = False Then
                        File.Copy(AppPath + "\DB\VELRELIN_UMarkets.relay", AppPath + "\DB\VELRELIN_UMarkets.db")
                    End If

                    File.Delete(AppPath + "\DB\VELRELIN_UMarkets.relay")

                End If

                If File.Exists(Player.Folder + "\DB\VELRELIN_Missions.db") = False Then
                    File.Copy(AppPath + "\TDM\VELRELIN_Missions.tdm", Player.Folder + "\DB\VELRELIN_Missions.db")
                End If

            Catch ex As Exception

                MsgBox("INVALID INSTALLATION DETECTED!" & vbCrLf & "-------------------------------------" & vbCrLf &
                       "Please install the required VELRELIN version for the update." & vbCrLf & vbCrLf &
                       "Exiting now.", MsgBoxStyle.Critical + MsgBoxStyle.MsgBoxSetForeground, "USER ERROR")
                Application.Exit()

            End Try

        End If

    End Sub

    ''' <summary>
    ''' Fills HK_keys with the selectable hotkey names. The order of the Add calls fixes each name's
    ''' index, with UNASSIGNED at 0 and CTRL + F1 at 1. The list is not cleared first, so a second
    ''' call appends a second copy of every name. It holds 160 names: 1 + 50 CTRL + 48 ALT + 48
    ''' SHIFT + 13 single keys.
    ''' </summary>
    Public Sub Define_Hotkeys()

        HK_keys.Add("UNASSIGNED")

        HK_keys.Add("CTRL + F1")
        HK_keys.Add("CTRL + F2")
        HK_keys.Add("CTRL + F3")
        HK_keys.Add("CTRL + F4")
        HK_keys.Add("CTRL + F5")
        HK_keys.Add("CTRL + F6")
        HK_keys.Add("CTRL + F7")
        HK_keys.Add("CTRL + F8")
        HK_keys.Add("CTRL + F9")

        HK_keys.Add("CTRL + 1")
        HK_keys.Add("CTRL + 2")
        HK_keys.Add("CTRL + 3")
        HK_keys.Add("CTRL + 4")
        HK_keys.Add("CTRL + 5")
        HK_keys.Add("CTRL + 6")
        HK_keys.Add("CTRL + 7")
        HK_keys.Add("CTRL + 8")
        HK_keys.Add("CTRL + 9")
        HK_keys.Add("CTRL + 0")

        HK_keys.Add("CTRL + A")
        HK_keys.Add("CTRL + B")
        HK_keys.Add("CTRL + C")
        HK_keys.Add("CTRL + D")
        HK_keys.Add("CTRL + E")
        HK_keys.Add("CTRL + F")
        HK_keys.Add("CTRL + G")
        HK_keys.Add("CTRL + H")
        HK_keys.Add("CTRL + I")
        HK_keys.Add("CTRL + J")
        HK_keys.Add("CTRL + K")
        HK_keys.Add("CTRL + L")
        HK_keys.Add("CTRL + M")
        HK_keys.Add("CTRL + N")
        HK_keys.Add("CTRL + O")
        HK_keys.Add("CTRL + P")
        HK_keys.Add("CTRL + Q")
        HK_keys.Add("CTRL + R")
        HK_keys.Add("CTRL + S")
        HK_keys.Add("CTRL + T")
        HK_keys.Add("CTRL + U")
        HK_keys.Add("CTRL + V")
        HK_keys.Add("CTRL + W")
        HK_keys.Add("CTRL + X")
        HK_keys.Add("CTRL + Y")
        HK_keys.Add("CTRL + Z")

        HK_keys.Add("CTRL + NUM DIVIDE")
        HK_keys.Add("CTRL + NUM MULTIPLY")
        HK_keys.Add("CTRL + NUM SUBTRACT")
        HK_keys.Add("CTRL + NUM ADD")

        ' CTRL + TAB exists only for CTRL; the ALT and SHIFT blocks end with the number-pad keys.
        HK_keys.Add("CTRL + TAB")

        'ALT ##################################################################################

        HK_keys.Add("ALT + F1")
        HK_keys.Add("ALT + F2")
        HK_keys.Add("ALT + F3")
        ' ALT has no F4 entry, so its function keys are F1 to F3 and F5 to F9.
        HK_keys.Add("ALT + F5")
        HK_keys.Add("ALT + F6")
        HK_keys.Add("ALT + F7")
        HK_keys.Add("ALT + F8")
        HK_keys.Add("ALT + F9")

        HK_keys.Add("ALT + 1")
        HK_keys.Add("ALT + 2")
        HK_keys.Add("ALT + 3")
        HK_keys.Add("ALT + 4")
        HK_keys.Add("ALT + 5")
        HK_keys.Add("ALT + 6")
        HK_keys.Add("ALT + 7")
        HK_keys.Add("ALT + 8")
        HK_keys.Add("ALT + 9")
        HK_keys.Add("ALT + 0")

        HK_keys.Add("ALT + A")
        HK_keys.Add("ALT + B")
        HK_keys.Add("ALT + C")
        HK_keys.Add("ALT + D")
        HK_keys.Add("ALT + E")
        HK_keys.Add("ALT + F")
        HK_keys.Add("ALT + G")
        HK_keys.Add("ALT + H")
        HK_keys.Add("ALT + I")
        HK_keys.Add("ALT + J")
        HK_keys.Add("ALT + K")
        HK_keys.Add("ALT + L")
        HK_keys.Add("ALT + M")
        HK_keys.Add("ALT + N")
        HK_keys.Add("ALT + O")
        HK_keys.Add("ALT + P")
        HK_keys.Add("ALT + Q")
        HK_keys.Add("ALT + R")
        HK_keys.Add("ALT + S")
        HK_keys.Add("ALT + T")
        HK_keys.Add("ALT + U")
        HK_keys.Add("ALT + V")
        HK_keys.Add("ALT + W")
        HK_keys.Add("ALT + X")
        HK_keys.Add("ALT + Y")
        HK_keys.Add("ALT + Z")

        HK_keys.Add("ALT + NUM DIVIDE")
        HK_keys.Add("ALT + NUM MULTIPLY")
        HK_keys.Add("ALT + NUM SUBTRACT")
        HK_keys.Add("ALT + NUM ADD")

        'SHIFT ######################################################################################################

        HK_keys.Add("SHIFT + F1")
        HK_keys.Add("SHIFT + F2")
        HK_keys.Add("SHIFT + F3")
        ' SHIFT likewise skips F4.
        HK_keys.Add("SHIFT + F5")
        HK_keys.Add("SHIFT + F6")
        HK_keys.Add("SHIFT + F7")
        HK_keys.Add("SHIFT + F8")
        HK_keys.Add("SHIFT + F9")

        HK_keys.Add("SHIFT + 1")
        HK_keys.Add("SHIFT + 2")
        HK_keys.Add("SHIFT + 3")
        HK_keys.Add("SHIFT + 4")
        HK_keys.Add("SHIFT + 5")
        HK_keys.Add("SHIFT + 6")
        HK_keys.Add("SHIFT + 7")
        HK_keys.Add("SHIFT + 8")
        HK_keys.Add("SHIFT + 9")
        HK_keys.Add("SHIFT + 0")

        HK_keys.Add("SHIFT + A")
        HK_keys.Add("SHIFT + B")
        HK_keys.Add("SHIFT + C")
        HK_keys.Add("SHIFT + D")
        HK_keys.Add("SHIFT + E")
        HK_keys.Add("SHIFT + F")
        HK_keys.Add("SHIFT + G")
        HK_keys.Add("SHIFT + H")
        HK_keys.Add("SHIFT + I")
        HK_keys.Add("SHIFT + J")
        HK_keys.Add("SHIFT + K")
        HK_keys.Add("SHIFT + L")
        HK_keys.Add("SHIFT + M")
        HK_keys.Add("SHIFT + N")
        HK_keys.Add("SHIFT + O")
        HK_keys.Add("SHIFT + P")
        HK_keys.Add("SHIFT + Q")
        HK_keys.Add("SHIFT + R")
        HK_keys.Add("SHIFT + S")
        HK_keys.Add("SHIFT + T")
        HK_keys.Add("SHIFT + U")
        HK_keys.Add("SHIFT + V")
        HK_keys.Add("SHIFT + W")
        HK_keys.Add("SHIFT + X")
        HK_keys.Add("SHIFT + Y")
        HK_keys.Add("SHIFT + Z")

        HK_keys.Add("SHIFT + NUM DIVIDE")
        HK_keys.Add("SHIFT + NUM MULTIPLY")
        HK_keys.Add("SHIFT + NUM SUBTRACT")
        HK_keys.Add("SHIFT + NUM ADD")

        'SOLO ################################################################################################

        HK_keys.Add("F1")
        HK_keys.Add("F2")
        HK_keys.Add("F3")
        HK_keys.Add("F4")
        HK_keys.Add("F5")
        HK_keys.Add("F6")
        HK_keys.Add("F7")
        HK_keys.Add("F8")
        HK_keys.Add("F9")

        HK_keys.Add("NUM DIVIDE")
        HK_keys.Add("NUM MULTIPLY")
        HK_keys.Add("NUM SUBTRACT")
        HK_keys.Add("NUM ADD")

    End Sub

    ''' <summary>
    ''' Resets the shared globals before the launcher shows. It sets the paths first and stops if
    ''' the TDM resource template is missing, then assigns defaults, then reads user values from
    ''' My.Settings, so a setting read later, such as Player.Trade_Range, replaces the default
    ''' assigned earlier. It also counts CPU cores, fills the language and error text lists, and
    ''' calls EventReporter_GetID, Define_Hotkeys and Play_Init near the end.
    ''' </summary>
    Public Sub PresetVars()

        AppPath = Application.StartupPath
        DatabasePath = AppPath + "\DB"
        ' AppLocalPath appends a fixed subfolder to the user's local application data folder.
        AppLocalPath = GetFolder(KnownFolder.AppLocalData) & "\Frontier Developments\Elite Dangerous"
        WorkPath = IO.Path.GetTempPath()

        ' Without the TDM resource template the program is not running from its installation
        ' folder. Setting abort stops VELRELIN_PreStart from showing the launcher.
        If Not File.Exists(AppPath + "\TDM\Resources.tdm") Then


            MsgBox("You have started VELRELIN outside of the installation folder!" & vbLf & "Please copy all content of an update into your installation folder and overwrite the files." & vbLf & "Exiting...", MsgBoxStyle.Critical + MsgBoxStyle.MsgBoxSetForeground, "WARNING")
            abort = True
            Application.Exit()
            Exit Sub

        End If

        ' IsBorderless becomes True when the returned value does not convert to 1 with Val, and
        ' False if the conversion throws; a value of exactly 1 leaves IsBorderless as it was.
        Dim borderless = IsBorderlessEnabled()

        Try
            If Val(borderless) <> 1 Then
                IsBorderless = True
            End If
        Catch ex As Exception
            IsBorderless = False
        End Try

        EDDB_Status = ""

        ManualFocus = False
        ManualOverride = False

        ' Player data lives under the application folder by default; Check_Databases puts several
        ' databases under Player.Folder.
        Player.Folder = AppPath
        VELRELINStartTime = DateTime.UtcNow

        VELRELIN_run = True
        VELRELIN_start = True
        VELRELIN_Start_Completed = False

        Edit_Table = False
        Edit_Entry = False

        NewSummaryPanel = True
        TranslationDataReady = False
        MatrixDataReady = False

        Main_Hide = False
        AppConfig_found = False
        NetLog_found = False

        PanelOpen = False
        abort = False

        NoPlanetaries = False

        FPlanetary = True
        FSpace = True

        ExportStars2ED = True

        Nav_StarSystems = True

        StarScanMod = 0.7
        PlanetScanMod = 0.7

        SCR_Counter = 0

        Chk_NL_File = True

        ShipDestination.Mode.Trade = True
        Quickstart = False
        Overlap = False
        Auto_Cam = False

        Auto_ScanProtocol = False

        AutoHide_UI = True
        Show_Minimap = True

        LastObjectScanned = ""

        Player.ID = 1
        Player.InformationSphere_Radius = 100
        Player.Relay_TradeEfficiencyThreshold = 50
        ' This default is replaced further down by My.Settings.Trade_Range.
        Player.Trade_Range = 50
        Player.Relay_Service = False
        Player.Relay_Update_Sphere = True
        Player.Relay_UpdateManagement = True
        Player.DestinationToFile = False

        ' Logical processors are summed over each Win32_Processor instance from WMI, so all
        ' sockets count; if the query fails, Environment.ProcessorCount is used. The total is
        ' capped at MaxCPUCores and half of it is selected. Example: 12 logical processors give 12
        ' available and 6 selected, while 48 give 32 available and 16 selected.
        MaxCPUCores = 32

        Try

            Dim CPUCoreCount As ManagementObjectSearcher = New ManagementObjectSearcher("SELECT * FROM Win32_Processor")
            For Each CPU As ManagementObject In CPUCoreCount.Get()

                CPUCores += CPU("NumberOfLogicalProcessors")

            Next

        Catch ex As Exception

            CPUCores = Environment.ProcessorCount

        End Try

        If CPUCores > MaxCPUCores Then
            AvailCPUCores = MaxCPUCores
        Else
            AvailCPUCores = CPUCores
        End If
        SelectedCPUCores = AvailCPUCores / 2
        UsedCPUCores = SelectedCPUCores

        ShipDestination.Filter.Economy = 0
        ShipDestination.Filter.Faction = 0

        EDSM_Readout = ""


        ClassicUI = False

        CommandButtons(0) = "CONTROL"
        CommandButtons(1) = "DATABASE"
        CommandButtons(2) = "CARTOGRAPHY"
        CommandButtons(3) = "NAVIGATION"
        CommandButtons(4) = "FACTIONS"
        CommandButtons(5) = "PERSONAL"
        CommandButtons(6) = "NOTES"
        CommandButtons(7) = "COMMODITIES"
        CommandButtons(8) = "ROUTES"
        CommandButtons(9) = "MINIMAP"
        CommandButtons(10) = "MISSIONS"
        CommandButtons(11) = "SHOPPING"

        FC_Mode = 0

        Current.StarID = 0
        Current.StarName = ""
        Current.MarketID = 0
        Current.MarketName = ""
        Current.Locationname = ""
        ED_Build = ""

        SoundOn = True

        EDMC.ServiceActivated = False

        BMLocState = True
        BMMarketState = True
        BMStarState = True

        FVLocState = True
        FVMarketState = True
        FVStarState = True

        ER_Delay = 5

        SS_RowID = 0

        NavColorVisited = Color.Yellow
        NavColorScanned = Color.DarkOliveGreen
        NavColorExplored = Color.DarkGreen

        MultiMonitor = False
        ' ScreenSize starts as the primary screen's size; its X and Y are not set here.
        ScreenSize.Height = Screen.PrimaryScreen.Bounds.Height
        ScreenSize.Width = Screen.PrimaryScreen.Bounds.Width

        ' Overrides the default of 50 assigned above.
        Player.Trade_Range = My.Settings.Trade_Range
        Player.FederationReputation = ""
        Player.EmpireReputation = ""
        Player.AllianceReputation = ""

        CurrentShip.ShipName = ""
        CurrentShip.ShipIdent = ""
        CurrentShip.MinPad = ""
        Player.ExplorationName = ""

        CartoPicsPath = AppPath + "\CARTOGRAPHY\"

        VELRELIN_Color = My.Settings.PRI_Color
        VELRELIN_Color_Dark = My.Settings.SEC_Color

        Show_Summary = My.Settings.Show_Summary
        Fade_Summary = My.Settings.Fade_Summary
        Show_Waypoint = My.Settings.Show_Waypoints
        Auto_Waypoint = My.Settings.Auto_Waypoints
        Show_Cargo = My.Settings.Show_Cargo

        ShipDestination.Enabled = My.Settings.Auto_Destination
        ShipDestination.Filter.PadSize = My.Settings.AD_Filter_Padsize
        ShipDestination.Filter.DistanceLS = My.Settings.AD_Filter_DistanceStar
        ShipDestination.Filter.Location = My.Settings.AD_Filter_Location
        ShipDestination.Filter.Allegiance = My.Settings.AD_Filter_Allegiance
        ShipDestination.Filter.Stock = My.Settings.AD_Filer_Stock
        ShipDestination.Filter.Missions = True
        ShipDestination.Filter.Explorations = True

        EDMC.AutoConnect = False
        EDMC.Data_HangarEnabled = True
        EDMC.Data_MarketCommoditiesEnabled = True
        EDMC.Data_MarketOutfittingEnabled = True
        EDMC.Data_MarketShipyardEnabled = True
        EDMC.Data_PlayerEnabled = True
        EDMC.Data_ShipInfoEnabled = True
        EDMC.SendDataToEDDN = True

        Backup = My.Settings.Database_Backup

        Show_ToolTips = My.Settings.ToolTips

        VELRELIN_LanguageID = My.Settings.VELRELIN_Lang
        OCR_LanguageID = My.Settings.OCR_Lang

        Search_FinderRange = My.Settings.RF_Range
        Station2Station = My.Settings.RF_Distance
        Distance2Star = My.Settings.RF_Star

        All_Ana = My.Settings.RF_Anarchy
        All_All = My.Settings.RF_Alliance
        All_Emp = My.Settings.RF_Empire
        All_Fed = My.Settings.RF_Federation
        All_Ind = My.Settings.RF_Independent

        Pad_sml = My.Settings.RF_Small
        Pad_med = My.Settings.RF_Medium
        Pad_lrg = My.Settings.RF_Large

        Security_Anarchy = True
        Security_Low = True
        Security_Medium = True
        Security_High = True

        ' VELRELIN_Start_Routine sets this False again at its start.
        AutoSelect_Commodities = True

        Filter_Contraband = True
        Filter_Salvage = True
        Filter_MiningResources = True

        Manual_Commodities = New List(Of Long)

        Current.SystemLocation = 0

        Player.Region_Range = 10

        PUnit = My.Settings.RF_Unit
        PRoute = My.Settings.RF_Route
        PStock = My.Settings.RF_Stock

        Color_Nav = My.Settings.Color_Navigation
        VELRELIN_Font_txt = "Sintony"

        ' ReDim takes the upper bound, so VELRELIN_LanguageType has 5 entries (0 to 4) and
        ' ED_Lang_Versions has 4.
        ReDim VELRELIN_LanguageType(4)
        ReDim ED_Lang_Versions(3)

        ' Both language lists share the first four names at the same indexes; only
        ' VELRELIN_LanguageType has index 4.
        VELRELIN_LanguageType(0) = "ENGLISH"
        VELRELIN_LanguageType(1) = "DEUTSCH"
        VELRELIN_LanguageType(2) = UCase("Français")
        VELRELIN_LanguageType(3) = UCase("Русский")
        VELRELIN_LanguageType(4) = UCase("Español")

        ED_Lang_Versions(0) = "ENGLISH"
        ED_Lang_Versions(1) = "DEUTSCH"
        ED_Lang_Versions(2) = UCase("Français")
        ED_Lang_Versions(3) = UCase("Русский")

        EventReporter = True

        VolLevel = 100

        Player.Name = ""
        Player.PicPath = ""
        CurrentShip.ShipType = ""

        Player.CombatRank = ""
        Player.ExploreRank = ""
        Player.TradeRank = ""
        Player.EmpireRank = ""
        Player.FederationRank = ""

        Player.Note1 = ""
        Player.Note1Name = "BLOCK1"
        Player.Note2 = ""
        Player.Note2Name = "BLOCK2"
        Player.Note3 = ""
        Player.Note3Name = "BLOCK3"
        Player.Note4 = ""
        Player.Note4Name = "BLOCK4"
        Player.Note5 = ""
        Player.Note5Name = "BLOCK5"

        CurrentShip.ShipTypeID = 13
        CurrentShip.ShipType = "SIDEWINDER MK.I"
        CurrentShip.CurrentFuelCapacity = 1
        CurrentShip.MaxFuelCapacity = 10
        CurrentShip.JumpRange = My.Settings.JumpLimit
        CurrentShip.JumpMaxRange = 0
        CurrentShip.JumpMinRange = 0

        PAge = 1
        HUD_Size = 1

        EveRep.BountyEarned = True
        EveRep.BuyItems = True
        EveRep.Cargo = True
        EveRep.Crew = True
        EveRep.Damage = True
        EveRep.Died = True
        EveRep.Flight = True
        EveRep.Missions = True
        EveRep.OnError = True
        EveRep.Progress = True
        EveRep.RestockItems = True
        EveRep.RewardsPaid = True
        EveRep.Scan = True
        EveRep.SellItems = True
        EveRep.Warning = True
        EveRep.ShoppingAlert = True

        EventName = ""

        NAV_Filter.SSF_AllegianceValue = ""
        NAV_Filter.SSF_EconomyValue = ""
        NAV_Filter.SSF_FactionStateValue = ""
        NAV_Filter.SSF_FactionValue = ""
        NAV_Filter.SSF_GovernmentValue = ""
        NAV_Filter.SSF_InnerSystemLocsValue = ""
        NAV_Filter.SSF_SecurityValue = ""
        NAV_Filter.SSF_ServicesValue = ""
        NAV_Filter.SSF_StarClassValue = ""
        NAV_Filter.SSF_StarNameValue = ""
        NAV_Filter.SSF_StarNoteValue = ""
        NAV_Filter.SSF_SystemStateValue = ""

        NAV_Filter.RGF_AllegianceValue = ""
        NAV_Filter.RGF_EconomyValue = ""
        NAV_Filter.RGF_FactionStateValue = ""
        NAV_Filter.RGF_FactionValue = ""
        NAV_Filter.RGF_GovernmentValue = ""
        NAV_Filter.RGF_InnerSystemLocsValue = ""
        NAV_Filter.RGF_SecurityValue = ""
        NAV_Filter.RGF_ServicesValue = ""
        NAV_Filter.RGF_StarClassValue = ""
        NAV_Filter.RGF_StarNameValue = ""
        NAV_Filter.RGF_StarNoteValue = ""
        NAV_Filter.RGF_SystemStateValue = ""

        NAV_Filter.TMF_AllegianceValue = ""
        NAV_Filter.TMF_EconomyValue = ""
        NAV_Filter.TMF_FactionStateValue = ""
        NAV_Filter.TMF_FactionValue = ""
        NAV_Filter.TMF_MarketNameValue = ""
        NAV_Filter.TMF_MarketNoteValue = ""
        NAV_Filter.TMF_ServicesValue = ""
        NAV_Filter.TMF_StarNameValue = ""
        NAV_Filter.TMF_StationTypeValue = ""

        NAV_Filter.SLF_LocNameValue = ""
        NAV_Filter.SLF_NoteValue = ""
        NAV_Filter.SLF_SecurityValue = ""
        NAV_Filter.SLF_PlanetNameValue = ""
        NAV_Filter.SLF_StarNameValue = ""
        NAV_Filter.SLF_TypeValue = 0

        ' ErrorCode_Details is indexed by error code, 0 to 8, each index holding the text for that
        ' code.
        ReDim ErrorCode_Details(8)

        ErrorCode_Details(0) = "Success"
        ErrorCode_Details(1) = "Server down"
        ErrorCode_Details(2) = "Login Error"
        ErrorCode_Details(3) = "User not verified"
        ErrorCode_Details(4) = "User not dock at a station"
        ErrorCode_Details(5) = "I/O-Error"
        ErrorCode_Details(6) = "---"
        ErrorCode_Details(7) = "READ Error"
        ErrorCode_Details(8) = "CMDR unknown"

        EventReporter_GetID()

        Define_Hotkeys()

        Play_Init()

        ' Ar_DBPersonal starts with upper bounds 1 and 26.
        ReDim Ar_DBPersonal(1, 26)

    End Sub

    ''' <summary>
    ''' Writes rare-goods data from Goods.csv into the language database. IMP_LOG_Rares runs first,
    ''' then the CSV is read whole into parallel lists, one per column. Each row after the first is
    ''' matched against column 2 of Ar_DBRares for rows 1 to AzRares, ignoring case since both sides
    ''' are upper-cased, and every match fills LangData(1) to LangData(6) and calls
    ''' DB_Languages_ModEntry with "Rares". Without Goods.csv nothing is written.
    ''' </summary>
    Public Sub Get_REF_Translation()

        Dim REF_arr As String()
        Dim LogRare As New List(Of String)
        Dim RareID As New List(Of String)
        Dim RareNAME As New List(Of String)
        Dim RareSYS As New List(Of String)
        Dim RareLOC As New List(Of String)
        Dim RareSTAR As New List(Of String)

        IMP_LOG_Rares()

        If File.Exists(AppPath + "\Goods.csv") Then

            Using reader As New StreamReader(AppPath + "\Goods.csv")

                Do Until reader.EndOfStream = True

                    ' Split on plain commas: each line needs at least six fields or the index
                    ' access throws, and a comma inside a field splits it. Column 4 goes to
                    ' RareLOC and column 5 to RareSTAR.
                    REF_arr = reader.ReadLine().Split(",")

                    LogRare.Add(REF_arr(0).Trim)
                    RareID.Add(UCase(REF_arr(1).Trim))
                    RareNAME.Add(UCase(REF_arr(2).Trim))
                    RareSYS.Add(UCase(REF_arr(3).Trim))
                    RareSTAR.Add(UCase(REF_arr(5).Trim))
                    RareLOC.Add(UCase(REF_arr(4).Trim))

                Loop

                reader.Close()

            End Using

            ' Starting at 1 skips the first CSV line; LogRare serves only for the row count here.
            For i = 1 To LogRare.Count - 1

                For j As Integer = 1 To AzRares

                    If UCase(Ar_DBRares(j, 2)) = RareID(i) Then

                        ' LangData(1) holds the matching row index j in Ar_DBRares, and indexes 5
                        ' and 6 take star then location, the reverse of their CSV column order.
                        LangData(1) = j
                        LangData(2) = RareID(i)
                        LangData(3) = RareNAME(i)
                        LangData(4) = RareSYS(i)
                        LangData(5) = RareSTAR(i)
                        LangData(6) = RareLOC(i)
                        DB_Languages_ModEntry("Rares")

                    End If

                Next

            Next

        End If

    End Sub

End Module
