' Runs the relay service from its start/stop button. One handler either stops a run or drives the
' whole pipeline: database preparation, relay preprocessing, prices, stars, factions, locations
' and mining sites. It runs on the UI thread, and its long waits call Application.DoEvents. A
' second click on the same button therefore re-enters the handler through the stop path and raises
' EDDB_Breaker. Every stage and wait loop checks that flag, so the run unwinds through one of the
' repeated abort blocks. On success the pending radius and update time are stored, shared
' reference collections are released and player data is saved.
Imports System.IO
Imports System.Threading

Partial Public Class VELRELIN_Launcher_UI
    Inherits System.Windows.Forms.Form

    '//----------------------------------------------------------------
    '//Form subs					
    '//----------------------------------------------------------------

#Region "Start/Stop Service"

    ''' <summary>
    ''' The button text is the only record of the handler's mode. "STOP SERVICE" means a run is
    ''' active or the service is on standby, and any other text starts a run. Because a run pumps
    ''' messages, this handler can be entered again while an earlier call is still on the stack.
    ''' </summary>
    Private Sub BTN_StartService_Click(sender As Object, e As EventArgs) Handles BTN_StartService.Click
        Play_Click() ' Play click from Sound Module
        ' Stop path. AbortUpdate and EDDB_Breaker are raised before DoEvents. A run still waiting
        ' lower on the stack sees them once this call returns, and that outer call then performs
        ' its own abort block.
        If BTN_StartService.Text = "STOP SERVICE" Then
            AbortUpdate = True
            EDDB_Breaker = True
            Application.DoEvents()
            Player.Relay_Activated = False
            EXT_NorriVan.EDDB_Updating = False
            EDDB_Service_Ready = False
            AzProcessed = 0
            StandbyGif.Visible = False
            BTN_StartService.Text = "START SERVICE"
            EDDB_Status = ""
            TXT_Status.Text = CheckLang(EDDB_Status)
            TXT_EDDB_Process.Visible = False
            TXT_Percent.Text = ""
            TXT_TimeRun.Text = ""
            TXT_TimeLeft.Text = ""
            Panel_ProgressBar.Visible = False
            TrackBar_SphereTradeRadius.Enabled = True
            TrackBar_TradeRadius.Enabled = True
            TrackBar_SphereRadius.Enabled = True
            ' Relay_Activated was cleared above before Save_Player_Data runs, so the stored player
            ' data shows the service as off.
            NorriVan_stop()
            Save_Player_Data()
            Check_Launch()
            Application.DoEvents()
            If Show_ToolTips = True Then
                ToolTip1.SetToolTip(Me.TrackBar_SphereRadius, "")
                ToolTip1.SetToolTip(Me.TrackBar_SphereTradeRadius, "")
                ToolTip1.SetToolTip(Me.TrackBar_TradeRadius, "")
            End If
            ' The two-second sleep blocks the UI thread, pending clicks included, before control
            ' goes back to any run waiting below this call.
            Thread.Sleep(2000)
            Exit Sub
        End If
        ' When Relay_Service is off but a star is known, the handler returns with no message. Only
        ' a missing star (StarID 0) is reported.
        If Player.Relay_Service = False Or Current.StarID = 0 Then 'Check if verything required is set to allow EDDB Update or pending update
            If Current.StarID = 0 Then
                EDDB_Status = "UNIDENTIFIED STAR"
                TXT_Status.Text = CheckLang(EDDB_Status)
                Exit Sub
            End If
        Else
            If Show_ToolTips = True Then
                ToolTip1.SetToolTip(Me.TrackBar_SphereRadius, "Stop the Service first to change the radius")
                ToolTip1.SetToolTip(Me.TrackBar_SphereTradeRadius, "Stop the Service first to change the radius")
                ToolTip1.SetToolTip(Me.TrackBar_TradeRadius, "Stop the Service first to change the radius")
            End If
            ' Start path. The radius track bars are locked for the whole run and unlocked by each
            ' abort block or by completion without update management.
            Debug_EDDB_Create()
            TXT_EDDB_Process.Visible = True
            Panel_ProgressBar.Visible = True
            TrackBar_SphereTradeRadius.Enabled = False
            TrackBar_TradeRadius.Enabled = False
            TrackBar_SphereRadius.Enabled = False

            ' The flags are cleared before the first DoEvents so a breaker left over from an
            ' earlier stop does not end this run at once. From here the button reads STOP SERVICE,
            ' so any click during the run takes the stop path.
            EDDB_Breaker = False
            AbortUpdate = False
            EXT_NorriVan.EDDB_Updating = True
            Player.Relay_Activated = True
            EDDB_Status = ""
            BTN_StartService.Text = "STOP SERVICE"
            StandbyGif.Visible = True
            BTN_LaunchVELRELIN.BackColor = Color.Black
            BTN_LaunchVELRELIN.ForeColor = Color.White
            BTN_LaunchVELRELIN.Text = ""
            Application.DoEvents()

            ' A stop click handled during the DoEvents just above is caught here, before any stage
            ' starts.
            If EDDB_Breaker = True Then
                AbortUpdate = False
                EDDB_Breaker = False
                Player.Relay_Activated = False
                EXT_NorriVan.EDDB_Updating = False
                StandbyGif.Visible = False
                EDDB_Progressbar.Visible = False
                TXT_TimeRun.Text = ""
                TXT_TimeLeft.Text = ""
                TXT_Percent.Text = ""
                BTN_StartService.Text = "START SERVICE"
                TXT_Status.Text = CheckLang(EDDB_Status)
                EXT_NorriVan.EDDBR_TimeRun.Stop()
                EDDB_Progressbar.Value = 0
                TXT_EDDB_Process.Visible = False
                TrackBar_SphereTradeRadius.Enabled = True
                TrackBar_TradeRadius.Enabled = True
                TrackBar_SphereRadius.Enabled = True
                Refresh()
                NorriVan_stop()
                Check_Launch()
                Exit Sub
            End If
            ' A saved centre ID beyond the star count is reset to 0. For example, with AzDBStars
            ' at 500, a saved 612 becomes 0, while 500 itself is kept.
            If Player.Relay_SSCenterID > AzDBStars Then Player.Relay_SSCenterID = 0
            ' The start time is recorded and EDDBR_TimeRun starts here. Every abort block and the
            ' completion path stop the timer again.
            EDDBR_StartTime = Now
            EXT_NorriVan.EDDBR_TimeRun.Start()
            Debug_EDDB_Log("Start of VELRELIN-Relay data processing")

            ' A sphere rebuild re-centres the sphere on the current star and rebuilds the initial
            ' database before the relay preprocessing runs.
            If Player.Relay_Update_Sphere = True Then
                EDDB_Status = "INITIALISING"
                TXT_Status.Text = CheckLang(EDDB_Status)
                Application.DoEvents()
                Player.Relay_SSCenterID = Current.StarID
                ' The template market database replaces the DB copy (overwrite on) only when the
                ' stored sphere radius is larger than the pending Relay_TempRadius. With equal
                ' radii the existing file is kept.
                If Player.InformationSphere_Radius > Relay_TempRadius Then
                    File.Copy(AppPath & "\TDM\VELRELIN_UMarkets.tdm", AppPath & "\DB\VELRELIN_UMarkets.db", True)
                End If
                ' Create_initial_Database can leave EDDB_Breaker set, so the two regional market
                ' imports run only when it did not.
                Create_initial_Database()
                If EDDB_Breaker = False Then
                    DB_RegMarkets_IMPORT()
                    IMP_DBURegMarkets()
                Else
                    AbortUpdate = False
                    EDDB_Breaker = False
                    Player.Relay_Activated = False
                    EXT_NorriVan.EDDB_Updating = False
                    StandbyGif.Visible = False
                    EDDB_Progressbar.Visible = False
                    TXT_TimeRun.Text = ""
                    TXT_TimeLeft.Text = ""
                    TXT_Percent.Text = ""
                    BTN_StartService.Text = "START SERVICE"
                    TXT_Status.Text = CheckLang(EDDB_Status)
                    EXT_NorriVan.EDDBR_TimeRun.Stop()
                    EDDB_Progressbar.Value = 0
                    TXT_EDDB_Process.Visible = False
                    Refresh()
                    NorriVan_stop()
                    Check_Launch()
                    Exit Sub
                End If

            End If
            ' On abort, NorriVan_processing only calls NorriVanInfo_Stop. The panel reset, timer
            ' stop and track bar re-enable happen in the block below.
            NorriVan_processing()

            If EDDB_Breaker = True Then
                AbortUpdate = False
                EDDB_Breaker = False
                EXT_NorriVan.EDDB_Updating = False
                Player.Relay_Activated = False
                StandbyGif.Visible = False
                EDDB_Progressbar.Visible = False
                TXT_TimeRun.Text = ""
                TXT_TimeLeft.Text = ""
                TXT_Percent.Text = ""
                BTN_StartService.Text = "START SERVICE"
                TXT_Status.Text = CheckLang(EDDB_Status)
                EXT_NorriVan.EDDBR_TimeRun.Stop()
                EDDB_Progressbar.Value = 0
                TXT_EDDB_Process.Visible = False
                TrackBar_SphereTradeRadius.Enabled = True
                TrackBar_TradeRadius.Enabled = True
                TrackBar_SphereRadius.Enabled = True
                Refresh()
                NorriVan_stop()
                Check_Launch()
                Exit Sub
            End If

            ' WORKING is shown and painted through DoEvents before the stage sequence, whose order
            ' is fixed by these calls.
            EDDB_Status = "WORKING"
            TXT_Status.Text = CheckLang(EDDB_Status)
            Application.DoEvents()
            ' Every stage below is followed by the same abort block. A stop click pumped during a
            ' stage leaves EDDB_Breaker set when the stage returns, and nothing else ends the run.
            Update_Prices()

            If EDDB_Breaker = True Then
                AbortUpdate = False
                EDDB_Breaker = False
                EXT_NorriVan.EDDB_Updating = False
                Player.Relay_Activated = False
                StandbyGif.Visible = False
                EDDB_Progressbar.Visible = False
                TXT_TimeRun.Text = ""
                TXT_TimeLeft.Text = ""
                TXT_Percent.Text = ""
                BTN_StartService.Text = "START SERVICE"
                TXT_Status.Text = CheckLang(EDDB_Status)
                EXT_NorriVan.EDDBR_TimeRun.Stop()
                EDDB_Progressbar.Value = 0
                TXT_EDDB_Process.Visible = False
                TrackBar_SphereTradeRadius.Enabled = True
                TrackBar_TradeRadius.Enabled = True
                TrackBar_SphereRadius.Enabled = True
                Refresh()
                NorriVan_stop()
                Check_Launch()
                Exit Sub
            End If

            Update_Stars()

            If EDDB_Breaker = True Then
                AbortUpdate = False
                EDDB_Breaker = False
                Player.Relay_Activated = False
                EXT_NorriVan.EDDB_Updating = False
                StandbyGif.Visible = False
                EDDB_Progressbar.Visible = False
                TXT_TimeRun.Text = ""
                TXT_TimeLeft.Text = ""
                TXT_Percent.Text = ""
                BTN_StartService.Text = "START SERVICE"
                TXT_Status.Text = CheckLang(EDDB_Status)
                EXT_NorriVan.EDDBR_TimeRun.Stop()
                EDDB_Progressbar.Value = 0
                TXT_EDDB_Process.Visible = False
                Refresh()
                TrackBar_SphereTradeRadius.Enabled = True
                TrackBar_TradeRadius.Enabled = True
                TrackBar_SphereRadius.Enabled = True
                NorriVan_stop()
                Check_Launch()
                Exit Sub
            End If

            ' The REF_Fac lists that factions use are emptied only at completion, not in the abort
            ' blocks.
            Update_Factions()

            If EDDB_Breaker = True Then
                AbortUpdate = False
                EDDB_Breaker = False
                Player.Relay_Activated = False
                EXT_NorriVan.EDDB_Updating = False
                StandbyGif.Visible = False
                EDDB_Progressbar.Visible = False
                TXT_TimeRun.Text = ""
                TXT_TimeLeft.Text = ""
                TXT_Percent.Text = ""
                BTN_StartService.Text = "START SERVICE"
                TXT_Status.Text = CheckLang(EDDB_Status)
                EXT_NorriVan.EDDBR_TimeRun.Stop()
                EDDB_Progressbar.Value = 0
                TXT_EDDB_Process.Visible = False
                TrackBar_SphereTradeRadius.Enabled = True
                TrackBar_TradeRadius.Enabled = True
                TrackBar_SphereRadius.Enabled = True
                Refresh()
                NorriVan_stop()
                Check_Launch()
                Exit Sub
            End If

            Update_Locations()

            If EDDB_Breaker = True Then
                AbortUpdate = False
                EDDB_Breaker = False
                Player.Relay_Activated = False
                EXT_NorriVan.EDDB_Updating = False
                StandbyGif.Visible = False
                EDDB_Progressbar.Visible = False
                TXT_TimeRun.Text = ""
                TXT_TimeLeft.Text = ""
                TXT_Percent.Text = ""
                BTN_StartService.Text = "START SERVICE"
                TXT_Status.Text = CheckLang(EDDB_Status)
                EXT_NorriVan.EDDBR_TimeRun.Stop()
                EDDB_Progressbar.Value = 0
                TXT_EDDB_Process.Visible = False
                TrackBar_SphereTradeRadius.Enabled = True
                TrackBar_TradeRadius.Enabled = True
                TrackBar_SphereRadius.Enabled = True
                Refresh()
                NorriVan_stop()
                Check_Launch()
                Exit Sub
            End If

            ' Mining sites are the last stage. Their REF_MiningSite lists are cleared in the
            ' completion block.
            Update_MiningSites()

            If EDDB_Breaker = True Then
                AbortUpdate = False
                EDDB_Breaker = False
                Player.Relay_Activated = False
                EXT_NorriVan.EDDB_Updating = False
                StandbyGif.Visible = False
                EDDB_Progressbar.Visible = False
                TXT_TimeRun.Text = ""
                TXT_TimeLeft.Text = ""
                TXT_Percent.Text = ""
                BTN_StartService.Text = "START SERVICE"
                TXT_Status.Text = CheckLang(EDDB_Status)
                EXT_NorriVan.EDDBR_TimeRun.Stop()
                EDDB_Progressbar.Value = 0
                TXT_EDDB_Process.Visible = False
                TrackBar_SphereTradeRadius.Enabled = True
                TrackBar_TradeRadius.Enabled = True
                TrackBar_SphereRadius.Enabled = True
                Refresh()
                NorriVan_stop()
                Check_Launch()
                Exit Sub
            End If

            ' Reaching here means no stage was aborted.
            EDDB_Service_Ready = True
            ' Without update management the service turns itself off after one run, the button
            ' returns to START SERVICE and the radius bars are re-enabled. With it,
            ' Relay_Activated stays set and the button keeps STOP SERVICE with STANDBY, so a later
            ' click takes the stop path.
            If Player.Relay_UpdateManagement = False Then Player.Relay_Activated = False
            If Player.Relay_UpdateManagement = True Then
                BTN_StartService.Text = "STOP SERVICE"
                EDDB_Status = "STANDBY"
            Else
                BTN_StartService.Text = "START SERVICE"
                TrackBar_SphereTradeRadius.Enabled = True
                TrackBar_TradeRadius.Enabled = True
                TrackBar_SphereRadius.Enabled = True
            End If
            TXT_Status.Text = CheckLang(EDDB_Status)
            Application.DoEvents()
            ' When the service turned itself off, the status stays visible for two seconds on the
            ' blocked UI thread, then it is blanked.
            If Player.Relay_Activated = False Then
                Thread.Sleep(2000)
                EDDB_Status = ""
                TXT_Status.Text = CheckLang(EDDB_Status)
            End If
            EXT_NorriVan.EDDB_Updating = False
            StandbyGif.Visible = False
            EDDB_Progressbar.Visible = False
            TXT_TimeRun.Text = ""
            TXT_TimeLeft.Text = ""
            TXT_Percent.Text = ""
            EXT_NorriVan.EDDBR_TimeRun.Stop()
            ' The pending radius becomes the stored one. A later sphere rebuild compares against
            ' it when deciding whether to copy the template database.
            Player.InformationSphere_Radius = Relay_TempRadius
            ' The time is stored as a UTC OLE Automation date: whole days plus the fraction of the
            ' day, so noon ends in .5.
            Player.LastEDDBUpdate = CDec(Date.UtcNow.ToOADate)
            ' Reference data built during the stages is dropped here. Arrays are set to Nothing
            ' and lists are emptied in place, so the GC.Collect that follows can reclaim what they
            ' held.
            StationStr = Nothing
            Ar_REF_Stars = Nothing
            EXT_NorriVan.Ar_REF_Factions = Nothing
            EXT_NorriVan.Ar_REF_Stardata = Nothing
            CheckID = Nothing
            PriceStr = Nothing

            EXT_NorriVan.REF_FacInf.Clear()
            EXT_NorriVan.REF_FacName.Clear()
            EXT_NorriVan.REF_FacUpdate.Clear()
            EXT_NorriVan.REF_FacGov.Clear()
            EXT_NorriVan.REF_FacAll.Clear()
            EXT_NorriVan.REF_FacState = Nothing
            EXT_NorriVan.REF_FacStarID = Nothing
            EXT_NorriVan.REF_MiningSiteStarID.Clear()
            EXT_NorriVan.REF_MiningSiteLocation.Clear()
            EXT_NorriVan.REF_MiningSiteResources.Clear()
            EXT_NorriVan.REF_MiningSiteTimestamp.Clear()
            EXT_NorriVan.REF_MiningSiteDistance.Clear()
            GC.Collect()
            ' COMPLETED is stored, but the status label was last written before this point, so it
            ' keeps its earlier text.
            EDDB_Status = "COMPLETED"
            EDDB_Progressbar.Value = 0
            TXT_EDDB_Process.Visible = False
            Refresh()
            ' The form is refreshed for the finished run. Player data, now holding the new radius
            ' and LastEDDBUpdate, is saved last.
            Show_Extensions()
            Check_Launch()
            Save_Player_Data()
        End If
    End Sub

#End Region

    ''' <summary>
    ''' Blocks until the relay preprocessing has run, but only when the relay file is missing or a
    ''' newer relay update is required; otherwise it returns at once. The missing-file branch always
    ''' exits inside its block, so the newer-update check runs only when the file exists. Each wait
    ''' loop spins on the UI thread and pumps messages, so other handlers can change LastActivity,
    ''' ppp, EDDB_Status or EDDB_Breaker.
    ''' </summary>
    Sub NorriVan_processing()
        'Do preprocessing if file is not present
        If RelayFileMissing() = True Then
            NorriVan_start()
            ' This branch shows whatever EDDB_Status already holds, such as INITIALISING from a
            ' sphere rebuild, rather than WAITING.
            TXT_Status.Text = CheckLang(EDDB_Status)
            TextString = "WAITING FOR VELRELIN-RELAY PREPROCESSING TO START..."
            LastActivity = TextString
            Debug_EDDB_Log(TextString)
            TXT_EDDB_Process.Text = TextString
            TXT_EDDB_Process.Visible = True
            EDDB_Progressbar.Visible = True
            Application.DoEvents()
            ' NorriVanInfo_Start pairs with NorriVanInfo_Stop, which every exit from the waits
            ' below calls.
            NorriVanInfo_Start()
            ' Phase one ends when Timestamp.velrelin appears in DUMP. Phase two ends when EDDB_Status
            ' becomes UPDATING or COMPLETED, which is set outside this method because nothing in
            ' the loop assigns it.
            Do Until File.Exists(AppPath & "\DUMP\Timestamp.velrelin")
                ' On abort only the info is stopped. The caller's abort block does the rest of the
                ' cleanup.
                If EDDB_Breaker = True Then
                    NorriVanInfo_Stop()
                    Exit Sub
                End If
                ' A ppp of -1 selects an indeterminate marquee. Any other value is multiplied by
                ' ten, so 7 gives 70, and the result must fall within the bar's Minimum to Maximum
                ' or WinForms throws.
                If ppp = -1 Then
                    EDDB_Progressbar.Style = ProgressBarStyle.Marquee
                Else
                    EDDB_Progressbar.Style = ProgressBarStyle.Continuous
                    EDDB_Progressbar.Value = ppp * 10
                End If
                TXT_EDDB_Process.Text = LastActivity
                Application.DoEvents()
            Loop
            Do Until EDDB_Status = "UPDATING" Or EDDB_Status = "COMPLETED"
                If EDDB_Breaker = True Then
                    NorriVanInfo_Stop()
                    Exit Sub
                End If
                If ppp = -1 Then
                    EDDB_Progressbar.Style = ProgressBarStyle.Marquee
                Else
                    EDDB_Progressbar.Style = ProgressBarStyle.Continuous
                    EDDB_Progressbar.Value = ppp * 10
                End If
                TXT_EDDB_Process.Text = LastActivity
                Application.DoEvents()
            Loop
            ' If the status went straight to COMPLETED, the Else branch only stops the info and
            ' leaves the panel and button to the caller.
            If EDDB_Status = "UPDATING" Then
                Do Until EDDB_Status = "COMPLETED"
                    If EDDB_Breaker = True Then
                        NorriVanInfo_Stop()
                        Exit Sub
                    End If
                    If ppp = -1 Then
                        EDDB_Progressbar.Style = ProgressBarStyle.Marquee
                    Else
                        EDDB_Progressbar.Style = ProgressBarStyle.Continuous
                        EDDB_Progressbar.Value = ppp * 10
                    End If
                    TXT_EDDB_Process.Text = LastActivity
                    Application.DoEvents()
                Loop
                ' After an update, the relay info stops and the panel texts are reset. With update
                ' management on, the status shows STANDBY. The caller runs the remaining stages, so
                ' the button keeps STOP SERVICE, the run stays marked as updating (the stages build
                ' their reference data only then) and the panel stays shown.
                NorriVanInfo_Stop()
                ' AzProcessed is reset to 0 here, the same as in the stop path of the button
                ' handler.
                AzProcessed = 0
                StandbyGif.Visible = False
                EDDB_Status = ""
                If Player.Relay_UpdateManagement = True Then
                    BTN_StartService.Text = "STOP SERVICE"
                    EDDB_Status = "STANDBY"
                Else
                    BTN_StartService.Text = "STOP SERVICE"
                End If
                TXT_Status.Text = CheckLang(EDDB_Status)
                TXT_EDDB_Process.Visible = False

                TXT_Percent.Text = ""
                TXT_TimeRun.Text = ""
                TXT_TimeLeft.Text = ""
                Panel_ProgressBar.Visible = True
                ' Player data is saved and the launch state checked before control returns to the
                ' caller's price stage.
                Save_Player_Data()
                Check_Launch()
                Exit Sub
            Else
                NorriVanInfo_Stop()
                Exit Sub
            End If
        End If
        'Do the preprocistion if a new version is present
        If NewRelayUpdateRequired() = True Then
            ' Same sequence as the missing-file branch, except the status is set to WAITING and
            ' the bar starts as a marquee before the first poll.
            NorriVan_start()
            'Start UI Updates for Setup and start
            EDDB_Status = "WAITING"
            TXT_Status.Text = CheckLang(EDDB_Status)
            TextString = "WAITING FOR VELRELIN-RELAY PREPROCESSING TO START..."
            LastActivity = TextString
            Debug_EDDB_Log(TextString)
            TXT_EDDB_Process.Text = TextString
            TXT_EDDB_Process.Visible = True

            EDDB_Progressbar.Style = ProgressBarStyle.Marquee
            EDDB_Progressbar.Visible = True
            Application.DoEvents()

            NorriVanInfo_Start()
            ' The three waits mirror the missing-file branch: first the timestamp file appears,
            ' then the status reaches UPDATING or COMPLETED, then COMPLETED after UPDATING.
            Do Until File.Exists(AppPath & "\DUMP\Timestamp.velrelin")
                If EDDB_Breaker = True Then
                    NorriVanInfo_Stop()
                    Exit Sub
                End If
                If ppp = -1 Then
                    EDDB_Progressbar.Style = ProgressBarStyle.Marquee
                Else
                    EDDB_Progressbar.Style = ProgressBarStyle.Continuous
                    EDDB_Progressbar.Value = ppp * 10
                End If
                TXT_EDDB_Process.Text = LastActivity
                Application.DoEvents()
            Loop
            Do Until EDDB_Status = "UPDATING" Or EDDB_Status = "COMPLETED"
                If EDDB_Breaker = True Then
                    NorriVanInfo_Stop()
                    Exit Sub
                End If
                If ppp = -1 Then
                    EDDB_Progressbar.Style = ProgressBarStyle.Marquee
                Else
                    EDDB_Progressbar.Style = ProgressBarStyle.Continuous
                    EDDB_Progressbar.Value = ppp * 10
                End If
                TXT_EDDB_Process.Text = LastActivity
                Application.DoEvents()
            Loop

            If EDDB_Status = "UPDATING" Then
                '----Wait for Update
                Do Until EDDB_Status = "COMPLETED"
                    If EDDB_Breaker = True Then
                        NorriVanInfo_Stop()
                        Exit Sub
                    End If
                    If ppp = -1 Then
                        EDDB_Progressbar.Style = ProgressBarStyle.Marquee
                    Else
                        EDDB_Progressbar.Style = ProgressBarStyle.Continuous
                        EDDB_Progressbar.Value = ppp * 10
                    End If
                    TXT_EDDB_Process.Text = LastActivity
                    Application.DoEvents()
                Loop
                ' After the update completes, the same reset runs as in the missing-file branch:
                ' info stopped, texts cleared, STANDBY under update management, and the button
                ' kept at STOP SERVICE.
                NorriVanInfo_Stop()
                AzProcessed = 0
                StandbyGif.Visible = False
                EDDB_Status = ""
                If Player.Relay_UpdateManagement = True Then
                    BTN_StartService.Text = "STOP SERVICE"
                    EDDB_Status = "STANDBY"
                Else
                    BTN_StartService.Text = "STOP SERVICE"
                End If
                TXT_Status.Text = CheckLang(EDDB_Status)
                TXT_EDDB_Process.Visible = False

                TXT_Percent.Text = ""
                TXT_TimeRun.Text = ""
                TXT_TimeLeft.Text = ""
                Panel_ProgressBar.Visible = True
                Save_Player_Data()
                Check_Launch()
                Exit Sub
            Else
                ' Going straight to COMPLETED skips the reset and only stops the info display.
                NorriVanInfo_Stop()
                Exit Sub
            End If
        End If
    End Sub

#Region "Pricing"

    ''' <summary>
    ''' Runs the market ID update, then the price update. With AzDBRegMarkets at 0 it returns
    ''' without touching any flag or control. An abort before either step clears EDDB_Updating,
    ''' hides the standby animation and refreshes the launch and extension display. EDDB_Breaker
    ''' stays set, so BTN_StartService_Click's own abort block still runs afterwards.
    ''' </summary>
    Sub Update_Prices()
        If AzDBRegMarkets = 0 Then Exit Sub
        If EDDB_Breaker = True Then
            EXT_NorriVan.EDDB_Updating = False
            StandbyGif.Visible = False
            Check_Launch()
            Show_Extensions()
            Exit Sub
        End If
        Update_MarketIDs()
        ' Checked again because Update_MarketIDs can leave EDDB_Breaker set. The price step is
        ' then skipped.
        If EDDB_Breaker = True Then
            EXT_NorriVan.EDDB_Updating = False
            StandbyGif.Visible = False
            Check_Launch()
            Show_Extensions()
            Exit Sub
        End If
        Update_VELRELIN_Prices()
    End Sub

#End Region

    ''' <summary>
    ''' Delegates entirely to Update_StarData. The abort check that follows the star stage is in
    ''' BTN_StartService_Click.
    ''' </summary>
    Sub Update_Stars()
        Update_StarData()
    End Sub

End Class
