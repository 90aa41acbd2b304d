' Turns the game's journal lines, held as JSON strings in Ar_Journal with AzJournal entries, into
' player, ship and location state. Check_Journal runs on each poll. It waits out a relay crossover
' pause, refreshes mission icons, rereads the journal file when it has changed and then calls
' Events_bestimmen. Events_bestimmen runs Preprocess_Events first when FinalLoadJD is set, then
' passes the entries from AzJournal_Processed onward to Check_EventList. Before each handler runs,
' the shared fields JsonStr, JEntry, EventName and Timestamp are set for the current entry, and
' AzJournal_Processed keeps the position in the array between calls.
Imports Newtonsoft


Partial Module MD_Journal
    Private SAAComplete As Boolean
    Public JournalDate As Integer
    Public ErrorReported_ScientificResearch As Boolean
    Public Delay_Clipboard As Boolean
    Private JEntry As Object
    Private Timestamp As DateTime
    Private JsonStr As String
    Private EventProtocol As String
    Public EventName As String
    Public SettleLat As Double
    Public SettleLon As Double
    Public SettleID As Long
    Public MarketEID As Long
    ''' <summary>
    ''' The interval is in milliseconds, so once started this timer fires every 10 seconds.
    ''' </summary>
    Public WaitForAPI As New Timer With {.Interval = 10000}

    Private AutoConnectDelay As TimeSpan = TimeSpan.FromSeconds(10)
    Public FSSSignals As New List(Of CartoInfoClass)
    ''' <summary>
    ''' Accepts an event time and moves LastTimeStampProcessed forward to it. With once set, a time
    ''' equal to the last one is rejected; without it, only an older time is rejected. For example,
    ''' if the last time is 12:00:05, then 12:00:05 passes only when once is False, and 12:00:04
    ''' never passes.
    ''' </summary>
    Function CheckNewEvent(ByVal actual As Date, ByVal once As Boolean) As Boolean
        If once Then
            If actual > LastTimeStampProcessed Then
            Else
                Return False
            End If
        Else
            If actual < LastTimeStampProcessed Then
                Return False
            End If
        End If
        LastTimeStampProcessed = actual
        Return True
    End Function

    Public Sub Check_Journal()
        ' Skips a poll that starts while another process is running or while a crossover pause is
        ' already in progress, so the two never overlap.
        If EDMC.IsProcessing Or Relay_Crossover_Start Then Exit Sub
        If IsNothing(Tracker_NetLog) Then NetLog_Start()
        Check_EventSlider()
        ' Crossover mode stops the journal timer and the net log, then keeps the UI pumping until
        ' Relay_Crossover_End is set elsewhere. It then clears every crossover flag before
        ' restarting, so the next poll does not enter this block again.
        If Relay_Crossover_Mode Then
            Relay_Crossover_Start = True
            Saving = True
            JournalCheckDelay.Stop()
            NetLog_Stop()
            Debug_EDDB_Log("VELRELIN processing of journals paused in crossover")
            POS_Data_Update()
            DES_Data_Update()
            Do Until Relay_Crossover_End = True
                Application.DoEvents()
            Loop
            If Current.ShipState = CL_Docked And ShipDestination.Enabled And ShipDestination.Mode.Trade Then
                ShipDestination.Set_Destination_Trade()
            End If
            Debug_EDDB_Log("VELRELIN processing of journals continuous")
            EDDB_Updating = False
            Relay_Crossover_Mode = False
            Relay_Crossover_End = False
            Relay_Crossover_Start = False
            Saving = False
            JournalCheckDelay.Start()
            NetLog_Start()
            Relay_Sphere_Monitor()
        End If

        If Not ClassicUI Then
            If ShipDestination.Filter.Missions Then
                Panel_MainUI.Check_Missions_IconUI()
            End If
            If Not Panel_MainUI.BTN_Connect.Visible And Panel_MainUI.BTN_Trade.Left = Panel_MainUI.TopMidLine.Left Then
                Move_Trade2Center()
            End If
        Else
            If ShipDestination.Filter.Missions Then
                Panel_Classic.Check_Missions_ClassicUI()
            End If
        End If

        EDJournal_bestimmen()
        ' The check timer is stopped while the file is read and its events are dispatched, so a
        ' tick cannot start a second pass over the same entries.
        If CheckFileChanged(JournalPath) Then
            OldJournal = False
            JournalCheckDelay.Stop()
            EDJournal_auslesen(JournalPath)
            Events_bestimmen()
            JournalCheckDelay.Start()
        End If
        ' The mini map only runs on a planet while not docked; in every other state it is stopped.
        If Current.Planetary And Current.ShipState <> CL_Docked Then
            MiniMap_Controller.Start()
        Else
            MiniMap_Controller.Stop()
        End If
        POS_Data_Update()
        DES_Data_Update()

        ' When the relay tracker exists and is raising events, the update waits for a finished or
        ' idle EDDB_Status. Without the tracker, it runs only when the player's last update is
        ' more than one unit behind Relay_Timestamp. In both cases Check_NorriVan_Update runs
        ' asynchronously through BeginInvoke, so the poll is not blocked.
        If IsNothing(Tracker_RelayInfo) = False Then
            If Tracker_RelayInfo.EnableRaisingEvents Then
                If EDDB_Status = "COMPLETED" Or EDDB_Status = "STANDBY" Then
                    NorriVanInfo_Stop()
                    Relay_ForceUpdate = False
                    Dim act As New Action(AddressOf Check_NorriVan_Update)
                    act.BeginInvoke(Nothing, Nothing)
                End If
            End If
        Else
            If CSng(Player.LastEDDBUpdate) - Relay_Timestamp < -1 Then
                Dim act As New Action(AddressOf Check_NorriVan_Update)
                act.BeginInvoke(Nothing, Nothing)
            End If
        End If
        ' Pairs with StandbyInfoOn, which Events_bestimmen calls, so the standby indicator is
        ' cleared at the end of each poll.
        StandbyInfoOff()

    End Sub

    ''' <summary>
    ''' Rebuilds state from the whole loaded journal by making several passes over Ar_Journal. Each
    ''' pass either takes the newest matching entry (a backward scan that exits on the first match)
    ''' or replays all matches in order (a forward scan). A line that fails to parse only blanks
    ''' EventName, and the scan continues.
    ''' </summary>
    Public Sub Preprocess_Events()
        Dim Zeit As Long
        ' Keeps the time watermark from before the LoadGame handler runs, so it can be put back
        ' before the later passes.
        Dim hDate As DateTime = LastTimeStampProcessed

        If AzJournal = Nothing Then Exit Sub
        Debug_EDDB_Log("Preprocessing of last journal found")
        ' Because And binds tighter than Or, this reads as both beta or both non-beta. A BETA
        ' build only preprocesses a journal whose first line mentions Beta, and a live build only
        ' one whose first line does not.
        If ED_Build.Contains("BETA") And Ar_Journal(0).ToString.Contains("Beta") Or Not ED_Build.Contains("BETA") And Not Ar_Journal(0).ToString.Contains("Beta") Then
            For Zeit = AzJournal - 1 To 0 Step -1
                Try
                    JsonStr = Ar_Journal(Zeit)
                    JEntry = Json.JsonConvert.DeserializeObject(Of Object)(Ar_Journal(Zeit))
                    EventName = JEntry("event")
                    If EventName = "LoadGame" Then
                        Event_LoadGame()
                        If VELRELINStopScan Then
                            If Not Panel_EventReporter.Visible Then
                                Panel_EventReporter.Show()
                            End If
                            VELRELIN_start = False
                            Current.StarName = ""
                            Current.StarID = Nothing
                            Current.ShipState = Nothing
                            If EveRep.OnError Then
                                Panel_EventReporter.EventBar(CheckLang("WRONG COMMANDER SELECTED"), 0, 3, 1000)
                            End If
                            VELRELIN_start = True
                            ' Marks every entry except the last as consumed, so the following
                            ' Events_bestimmen loop sees only the final line.
                            AzJournal_Processed = AzJournal - 1
                            NoJournal = True
                            Exit Sub
                        End If
                        Exit For
                    End If
                Catch ex As Exception
                    EventName = ""
                End Try
            Next
            LastTimeStampProcessed = hDate
            ' Material, engineer, synthesis, statistics and mission events are replayed oldest
            ' first, so later entries override or add to earlier ones.
            For Zeit = 0 To AzJournal - 1
                Try
                    JsonStr = Ar_Journal(Zeit)
                    JEntry = Json.JsonConvert.DeserializeObject(Of Object)(Ar_Journal(Zeit))
                    EventName = JEntry("event")
                    If EventName = "Materials" Then
                        Event_Materials()
                    End If
                    If EventName = "MaterialCollected" Then
                        Event_MaterialCollected()
                    End If
                    If EventName = "MaterialDiscarded" Then
                        Event_MaterialDiscarded()
                    End If
                    If EventName = "EngineerContribution" Then
                        Event_EngineerContribution()
                    End If
                    If EventName = "EngineerCraft" Then
                        Event_EngineerCraft()
                    End If
                    If EventName = "ScientificResearch" Then
                        Event_ScientificResearch()
                    End If
                    If EventName = "Synthesis" Then
                        Event_Synthesis()
                    End If
                    If EventName = "Statistics" Then
                        Event_Statistics()
                    End If
                    If EventName = "Missions" Then
                        Event_Missions()
                    End If
                Catch ex As Exception
                    EventName = ""
                End Try
            Next
            For Zeit = AzJournal - 1 To 0 Step -1
                Try
                    JsonStr = Ar_Journal(Zeit)
                    JEntry = Json.JsonConvert.DeserializeObject(Of Object)(Ar_Journal(Zeit))
                    EventName = JEntry("event")
                    If EventName = "Loadout" Then
                        Event_Loadout()
                        Exit For
                    End If
                Catch ex As Exception
                    EventName = ""
                End Try
            Next
            ' Rank, Progress and Reputation use only their newest entry. It is applied only if it
            ' is not newer than the restored watermark, which leaves newer ones to normal event
            ' processing.
            For Zeit = AzJournal - 1 To 0 Step -1
                Try
                    JsonStr = Ar_Journal(Zeit)
                    JEntry = Json.JsonConvert.DeserializeObject(Of Object)(Ar_Journal(Zeit))
                    EventName = JEntry("event")
                    If EventName = "Rank" Then
                        Timestamp = ConvertDate(JEntry("timestamp"))
                        If Timestamp <= LastTimeStampProcessed Then
                            Event_Rank()
                        End If
                        Exit For
                    End If
                Catch ex As Exception
                    EventName = ""
                End Try
            Next
            For Zeit = AzJournal - 1 To 0 Step -1
                Try
                    JsonStr = Ar_Journal(Zeit)
                    JEntry = Json.JsonConvert.DeserializeObject(Of Object)(Ar_Journal(Zeit))
                    EventName = JEntry("event")
                    If EventName = "Progress" Then
                        Timestamp = ConvertDate(JEntry("timestamp"))
                        If Timestamp <= LastTimeStampProcessed Then
                            Event_Progress()
                        End If
                        Exit For
                    End If
                Catch ex As Exception
                    EventName = ""
                End Try
            Next
            For Zeit = AzJournal - 1 To 0 Step -1
                Try
                    JsonStr = Ar_Journal(Zeit)
                    JEntry = Json.JsonConvert.DeserializeObject(Of Object)(Ar_Journal(Zeit))
                    EventName = JEntry("event")
                    If EventName = "Reputation" Then
                        Timestamp = ConvertDate(JEntry("timestamp"))
                        If Timestamp <= LastTimeStampProcessed Then
                            Event_Reputation()
                        End If
                        Exit For
                    End If
                Catch ex As Exception
                    EventName = ""
                End Try
            Next


            ' The first Fileheader, scanning forward, gives the session start time.
            For Zeit = 0 To AzJournal - 1
                Try
                    JsonStr = Ar_Journal(Zeit)
                    JEntry = Json.JsonConvert.DeserializeObject(Of Object)(Ar_Journal(Zeit))
                    EventName = JEntry("event")
                    If EventName = "Fileheader" Then
                        Timestamp = ConvertDate(JEntry("timestamp"))
                        LastEDSessionStarted = Timestamp
                        Exit For
                    End If
                Catch ex As Exception
                    EventName = ""
                End Try
            Next
            Dim Touchdown As Boolean
            Dim Liftoff As Boolean
            ' Scans back to the newest Location or FSDJump and records any Touchdown or Liftoff
            ' seen after it. If neither event exists, the scan ends without changing
            ' AzJournal_Processed.
            For Zeit = AzJournal - 1 To 0 Step -1
                Try
                    JsonStr = Ar_Journal(Zeit)
                    JEntry = Json.JsonConvert.DeserializeObject(Of Object)(Ar_Journal(Zeit))
                    EventName = JEntry("event")
                    If EventName = "Location" Or EventName = "FSDJump" Then
                        ' Normal processing resumes at the entry after this jump or location, so
                        ' everything from there on is dispatched again by Events_bestimmen.
                        AzJournal_Processed = Zeit + 1
                        If EventName = "Location" Then
                            Event_Location()
                        Else
                            Event_FSDJump()
                        End If
                        Exit For
                    Else
                        If EventName = "Touchdown" Then
                            Touchdown = True
                        End If
                        If EventName = "Liftoff" And Not Touchdown Then
                            Liftoff = True
                        End If
                    End If
                Catch ex As Exception
                    EventName = ""
                End Try
            Next
            ' Counts Touchdowns after that entry, and a Liftoff only if it is newer than all of
            ' them. Both give normal flight; Touchdown alone gives landed.
            If Touchdown And Liftoff Then
                CL_LastShipState = Current.ShipState
                Current.ShipState = CL_NormalFlight
            ElseIf Touchdown Then
                CL_LastShipState = Current.ShipState
                Current.ShipState = CL_Landed
            End If
            Debug_EDDB_Log("Preprocessing ends")

        End If
    End Sub

    ''' <summary>
    ''' Consumes the unprocessed tail of Ar_Journal one entry at a time and advances
    ''' AzJournal_Processed to AzJournal on a normal finish.
    ''' </summary>
    Public Sub Events_bestimmen()
        If FinalLoadJD Then
            Preprocess_Events()
        End If
        StandbyInfoOn()
        ' With the stop flag set, processing restarts from the first entry, but the branch below
        ' exits after handling that entry.
        If VELRELINStopScan Then
            AzJournal_Processed = 0
        End If
        If AzJournal <> AzJournal_Processed Then
            For Zeit As Long = AzJournal_Processed To AzJournal - 1
                Try
                    JsonStr = Ar_Journal(Zeit)
                    JEntry = Json.JsonConvert.DeserializeObject(Of Object)(Ar_Journal(Zeit))
                    EventName = JEntry("event")
                    ' A bad line leaves EventName empty. Timestamp keeps its previous value,
                    ' because Date.Parse is inside the same Try.
                    Timestamp = Date.Parse(JEntry("timestamp"))
                Catch ex As Exception
                    EventName = ""
                End Try

                If ProcessJournals Then
                    ' Shows how many entries remain including this one; with AzJournal 50 and Zeit
                    ' 47 it reads "3 left". DoEvents repaints the list while the loop runs.
                    Panel_Journal.TXT_Events.Text = "EVENTS: (" & CStr(AzJournal - Zeit) & " left)"
                    Panel_Journal.LB_Events.Items.Add(EventName)
                    Panel_Journal.LB_Events.SelectedIndex = Panel_Journal.LB_Events.Items.Count - 1

                    Application.DoEvents()
                End If
                Try
                    Debug_Eventlog("EVENT: " & EventName)
                    ' Check_EventList takes no arguments and is called after the shared fields for
                    ' this entry have been filled.
                    Check_EventList()
                Catch ex As Exception
                    ' Failures are only logged outside journal-processing mode. Each failure adds
                    ' a separator and the raw line to EventProtocol, which keeps growing across
                    ' failures.
                    If Not ProcessJournals Then
                        EventProtocol = EventProtocol & vbCrLf & "--------------------------------------------------------------------"
                        EventProtocol = EventProtocol & vbNewLine & Ar_Journal(Zeit)
                        Debug_Errorlog(ex.ToString, EventProtocol)
                    End If
                End Try
                ' Sets VELRELIN_start and EventReporter only for the duration of this block,
                ' restoring only the flags it changed. It then marks the whole journal consumed
                ' and stops.
                If VELRELINStopScan Then
                    Dim Tstart As Boolean
                    Dim EvReporter As Boolean
                    If VELRELIN_start Then
                        VELRELIN_start = False
                        Tstart = True
                    End If
                    If EventReporter = False Then
                        EventReporter = True
                        EvReporter = True
                    End If
                    If Not Panel_EventReporter.Visible Then
                        Panel_EventReporter.Show()
                    End If
                    If EventName = "LoadGame" And Not ProcessJournals Then
                        If EveRep.OnError Then
                            Panel_EventReporter.EventBar(CheckLang("WRONG COMMANDER SELECTED"), 0, 3, 1000)
                        End If
                    End If
                    If Tstart Then
                        VELRELIN_start = True
                    End If
                    If EvReporter Then
                        EventReporter = False
                    End If
                    AzJournal_Processed = AzJournal
                    Exit Sub
                End If
                ' When VELRELIN_start is off and the journal is old, the method exits without
                ' moving AzJournal_Processed, so the next call starts again from the same
                ' position.
                If VELRELIN_start = False Then
                    If OldJournal = False Then
                        Panel_Personal.UpdateBalance()
                    Else
                        Exit Sub
                    End If
                End If
                ' Player data is saved after every entry when not in journal-processing mode, so a
                ' crash loses at most the current entry's effect.
                If ProcessJournals = False Then Save_Player_Data()
            Next

            AzJournal_Processed = AzJournal
        End If
        ' Forces a collection after the burst of short-lived JSON objects created during the loop.
        GC.Collect()
    End Sub

End Module
