' Handles the options form's clicks for choosing which monitor the panels use, selecting and
' running benchmarks, switching the event and relay logs, and showing or fading the summary panel.
' Every monitor handler follows the same steps. It sets MonitorID and ScreenSize, copies each
' panel's seven layout values from Ar_DBPanel into the Ar_TMPanel slice for that monitor, then
' calls PreCheckZoomFactor, Panel_Resize, Resetup_Panels and SetPanelBounds in that order. If
' SetPanelBounds raises the shared abort flag, the handler restores the previous MonitorID. On/off
' options show their state through the BackColor that SetOption returns. Flag toggles are stored
' with Save_VELRELIN_config, and the delay values with My.Settings.Save.
Partial Public Class Panel_Options
    Inherits System.Windows.Forms.Form

#Region " VELRELIN Options ------------------------------------------------------------------------------------------------------------------------------------------------------------"
    ''' <summary>
    ''' All-monitors choice, kept as MonitorID 0. Unlike the single-monitor handlers, it checks and
    ''' sizes against AzMonitors rather than Screen.AllScreens.Length. It takes the bounds of the
    ''' first entry in Screen.AllScreens directly instead of looking the screen up through
    ''' Ar_Monitors.
    ''' </summary>
    Private Sub OPT_MonitorsAll_Click(sender As Object, e As EventArgs) Handles OPT_MonitorsAll.Click
        ' With fewer than two monitors, or with multi-monitor mode off, the click changes nothing.
        ' Or evaluates both sides, which is harmless here.
        If MD_Panel_Positions.AzMonitors < 2 Or Not MD_VELRELIN_Vars.MultiMonitor Then Exit Sub
        ' Kept so the abort path after SetPanelBounds can put the previous selection back.
        Dim oldMonitorID As Integer = MD_VELRELIN_Vars.MonitorID
        MD_VELRELIN_Vars.MonitorID = 0
        MD_VELRELIN_Vars.ScreenSize = Screen.AllScreens(0).Bounds
        ' The array is allocated only on first use. VB upper bounds are inclusive, so slot 0 (all
        ' monitors) and slots 1 to the monitor count all exist. For example, AzMonitors 3 and
        ' AzPanel 10 give 4 x 11 x 8 elements. Later calls never resize it, even if the monitor
        ' count changes.
        If IsNothing(MD_VELRELIN_Vars.Ar_TMPanel) Then ReDim MD_VELRELIN_Vars.Ar_TMPanel(MD_Panel_Positions.AzMonitors, MD_VELRELIN_Vars.AzPanel, 7)

        Dim i As Long, y As Integer
        ' Both loops start at 1, so index 0 of the panel and value dimensions is never written.
        ' Each panel's seven values are copied into the slice of the newly chosen MonitorID.
        For i = 1 To MD_VELRELIN_Vars.AzPanel
            For y = 1 To 7 : MD_VELRELIN_Vars.Ar_TMPanel(MD_VELRELIN_Vars.MonitorID, i, y) = MD_VELRELIN_Vars.Ar_DBPanel(i, y) : Next
        Next

        ' These run only after MonitorID, ScreenSize and the layout slice are all updated, so they
        ' work from the new selection.
        MD_Panel_Positions.PreCheckZoomFactor()
        MD_Panel_Positions.Panel_Resize()
        Resetup_Panels()

        ' SetPanelBounds is the step that can set MD_VELRELIN_Vars.abort, which the next line
        ' checks.
        MD_Panel_Positions.SetPanelBounds(MD_VELRELIN_Vars.MonitorID, True)
        ' On abort, only MonitorID is rolled back and the flag is cleared so the next click starts
        ' fresh. The exit skips the button colours and SetMonPics, so the form keeps showing the
        ' old selection.
        If MD_VELRELIN_Vars.abort Then MD_VELRELIN_Vars.MonitorID = oldMonitorID : MD_VELRELIN_Vars.abort = False : Exit Sub
        ' Exactly one of the six monitor buttons ends up highlighted. This block repeats in each
        ' handler with only the True moved.
        OPT_MonitorsAll.BackColor = MD_VELRELIN_Functions.SetOption(True)
        OPT_Monitor1.BackColor = MD_VELRELIN_Functions.SetOption(False)
        OPT_Monitor2.BackColor = MD_VELRELIN_Functions.SetOption(False)
        OPT_Monitor3.BackColor = MD_VELRELIN_Functions.SetOption(False)
        OPT_Monitor4.BackColor = MD_VELRELIN_Functions.SetOption(False)
        OPT_Monitor5.BackColor = MD_VELRELIN_Functions.SetOption(False)
        ' SetMonPics gets the monitor count and the ID just selected.
        SetMonPics(MD_Panel_Positions.AzMonitors, MD_VELRELIN_Vars.MonitorID)
    End Sub
    Private Sub OPT_Monitor1_Click(sender As Object, e As EventArgs) Handles OPT_Monitor1.Click
        ' The monitor count comes live from Screen.AllScreens, not from AzMonitors as in the
        ' all-monitors handler.
        Dim MaxMonitors As Integer = Screen.AllScreens.Length, oldMonitorID As Integer = MD_VELRELIN_Vars.MonitorID
        ' Monitor 1 needs at least two screens. The same test with a higher threshold guards
        ' monitors 3, 4 and 5.
        If MaxMonitors < 2 Or Not MD_VELRELIN_Vars.MultiMonitor Then Exit Sub
        MD_VELRELIN_Vars.MonitorID = 1
        ' User monitor N reads row N-1, column 1 of Ar_Monitors to get an index into
        ' Screen.AllScreens. For example, monitor 1 reads Ar_Monitors(0, 1); if that holds 2,
        ' ScreenSize becomes the bounds of AllScreens(2).
        MD_VELRELIN_Vars.ScreenSize = Screen.AllScreens(MD_Panel_Positions.Ar_Monitors(MD_VELRELIN_Vars.MonitorID - 1, 1)).Bounds
        ' Whichever monitor handler runs first fixes the array size. Here it uses the live screen
        ' count as the upper bound of the monitor dimension.
        If IsNothing(MD_VELRELIN_Vars.Ar_TMPanel) Then ReDim MD_VELRELIN_Vars.Ar_TMPanel(MaxMonitors, MD_VELRELIN_Vars.AzPanel, 7)

        Dim i As Long, y As Integer
        For i = 1 To MD_VELRELIN_Vars.AzPanel
            For y = 1 To 7 : MD_VELRELIN_Vars.Ar_TMPanel(MD_VELRELIN_Vars.MonitorID, i, y) = MD_VELRELIN_Vars.Ar_DBPanel(i, y) : Next
        Next

        MD_Panel_Positions.PreCheckZoomFactor()
        MD_Panel_Positions.Panel_Resize()
        Resetup_Panels()
        MD_Panel_Positions.SetPanelBounds(MD_VELRELIN_Vars.MonitorID, True)

        If MD_VELRELIN_Vars.abort Then MD_VELRELIN_Vars.MonitorID = oldMonitorID : MD_VELRELIN_Vars.abort = False : Exit Sub

        OPT_MonitorsAll.BackColor = MD_VELRELIN_Functions.SetOption(False)
        OPT_Monitor1.BackColor = MD_VELRELIN_Functions.SetOption(True)
        OPT_Monitor2.BackColor = MD_VELRELIN_Functions.SetOption(False)
        OPT_Monitor3.BackColor = MD_VELRELIN_Functions.SetOption(False)
        OPT_Monitor4.BackColor = MD_VELRELIN_Functions.SetOption(False)
        OPT_Monitor5.BackColor = MD_VELRELIN_Functions.SetOption(False)
        SetMonPics(MaxMonitors, MD_VELRELIN_Vars.MonitorID)
    End Sub
    ''' <summary>
    ''' Same sequence as monitor 1, with MonitorID 2 and the same two-screen minimum.
    ''' </summary>
    Private Sub OPT_Monitor2_Click(sender As Object, e As EventArgs) Handles OPT_Monitor2.Click
        Dim MaxMonitors As Integer = Screen.AllScreens.Length, oldMonitorID As Integer = MD_VELRELIN_Vars.MonitorID
        If MaxMonitors < 2 Or Not MD_VELRELIN_Vars.MultiMonitor Then Exit Sub
        MD_VELRELIN_Vars.MonitorID = 2
        MD_VELRELIN_Vars.ScreenSize = Screen.AllScreens(MD_Panel_Positions.Ar_Monitors(MD_VELRELIN_Vars.MonitorID - 1, 1)).Bounds
        If IsNothing(MD_VELRELIN_Vars.Ar_TMPanel) Then ReDim MD_VELRELIN_Vars.Ar_TMPanel(MaxMonitors, MD_VELRELIN_Vars.AzPanel, 7)

        Dim i As Long, y As Integer
        For i = 1 To MD_VELRELIN_Vars.AzPanel
            For y = 1 To 7 : MD_VELRELIN_Vars.Ar_TMPanel(MD_VELRELIN_Vars.MonitorID, i, y) = MD_VELRELIN_Vars.Ar_DBPanel(i, y) : Next
        Next

        MD_Panel_Positions.PreCheckZoomFactor()
        MD_Panel_Positions.Panel_Resize()
        Resetup_Panels()
        MD_Panel_Positions.SetPanelBounds(MD_VELRELIN_Vars.MonitorID, True)

        If MD_VELRELIN_Vars.abort Then MD_VELRELIN_Vars.MonitorID = oldMonitorID : MD_VELRELIN_Vars.abort = False : Exit Sub

        OPT_MonitorsAll.BackColor = MD_VELRELIN_Functions.SetOption(False)
        OPT_Monitor1.BackColor = MD_VELRELIN_Functions.SetOption(False)
        OPT_Monitor2.BackColor = MD_VELRELIN_Functions.SetOption(True)
        OPT_Monitor3.BackColor = MD_VELRELIN_Functions.SetOption(False)
        OPT_Monitor4.BackColor = MD_VELRELIN_Functions.SetOption(False)
        OPT_Monitor5.BackColor = MD_VELRELIN_Functions.SetOption(False)
        SetMonPics(MaxMonitors, MD_VELRELIN_Vars.MonitorID)
    End Sub
    Private Sub OPT_Monitor3_Click(sender As Object, e As EventArgs) Handles OPT_Monitor3.Click
        Dim MaxMonitors As Integer = Screen.AllScreens.Length, oldMonitorID As Integer = MD_VELRELIN_Vars.MonitorID
        ' Choosing monitor 3 requires at least three screens, so the Ar_TMPanel slice 3 and the
        ' Ar_Monitors row 2 lookup stay in range.
        If MaxMonitors < 3 Or Not MD_VELRELIN_Vars.MultiMonitor Then Exit Sub
        MD_VELRELIN_Vars.MonitorID = 3
        MD_VELRELIN_Vars.ScreenSize = Screen.AllScreens(MD_Panel_Positions.Ar_Monitors(MD_VELRELIN_Vars.MonitorID - 1, 1)).Bounds
        If IsNothing(MD_VELRELIN_Vars.Ar_TMPanel) Then ReDim MD_VELRELIN_Vars.Ar_TMPanel(MaxMonitors, MD_VELRELIN_Vars.AzPanel, 7)

        Dim i As Long, y As Integer
        For i = 1 To MD_VELRELIN_Vars.AzPanel
            For y = 1 To 7 : MD_VELRELIN_Vars.Ar_TMPanel(MD_VELRELIN_Vars.MonitorID, i, y) = MD_VELRELIN_Vars.Ar_DBPanel(i, y) : Next
        Next

        MD_Panel_Positions.PreCheckZoomFactor()
        MD_Panel_Positions.Panel_Resize()
        Resetup_Panels()
        MD_Panel_Positions.SetPanelBounds(MD_VELRELIN_Vars.MonitorID, True)

        If MD_VELRELIN_Vars.abort Then MD_VELRELIN_Vars.MonitorID = oldMonitorID : MD_VELRELIN_Vars.abort = False : Exit Sub

        OPT_MonitorsAll.BackColor = MD_VELRELIN_Functions.SetOption(False)
        OPT_Monitor1.BackColor = MD_VELRELIN_Functions.SetOption(False)
        OPT_Monitor2.BackColor = MD_VELRELIN_Functions.SetOption(False)
        OPT_Monitor3.BackColor = MD_VELRELIN_Functions.SetOption(True)
        OPT_Monitor4.BackColor = MD_VELRELIN_Functions.SetOption(False)
        OPT_Monitor5.BackColor = MD_VELRELIN_Functions.SetOption(False)
        SetMonPics(MaxMonitors, MD_VELRELIN_Vars.MonitorID)
    End Sub
    Private Sub OPT_Monitor4_Click(sender As Object, e As EventArgs) Handles OPT_Monitor4.Click
        Dim MaxMonitors As Integer = Screen.AllScreens.Length, oldMonitorID As Integer = MD_VELRELIN_Vars.MonitorID
        ' Choosing monitor 4 requires at least four screens.
        If MaxMonitors < 4 Or Not MD_VELRELIN_Vars.MultiMonitor Then Exit Sub
        MD_VELRELIN_Vars.MonitorID = 4
        MD_VELRELIN_Vars.ScreenSize = Screen.AllScreens(MD_Panel_Positions.Ar_Monitors(MD_VELRELIN_Vars.MonitorID - 1, 1)).Bounds
        If IsNothing(MD_VELRELIN_Vars.Ar_TMPanel) Then ReDim MD_VELRELIN_Vars.Ar_TMPanel(MaxMonitors, MD_VELRELIN_Vars.AzPanel, 7)

        Dim i As Long, y As Integer
        For i = 1 To MD_VELRELIN_Vars.AzPanel
            For y = 1 To 7 : MD_VELRELIN_Vars.Ar_TMPanel(MD_VELRELIN_Vars.MonitorID, i, y) = MD_VELRELIN_Vars.Ar_DBPanel(i, y) : Next
        Next

        MD_Panel_Positions.PreCheckZoomFactor()
        MD_Panel_Positions.Panel_Resize()
        Resetup_Panels()

        MD_Panel_Positions.SetPanelBounds(MD_VELRELIN_Vars.MonitorID, True)
        If MD_VELRELIN_Vars.abort Then MD_VELRELIN_Vars.MonitorID = oldMonitorID : MD_VELRELIN_Vars.abort = False : Exit Sub

        OPT_MonitorsAll.BackColor = MD_VELRELIN_Functions.SetOption(False)
        OPT_Monitor1.BackColor = MD_VELRELIN_Functions.SetOption(False)
        OPT_Monitor2.BackColor = MD_VELRELIN_Functions.SetOption(False)
        OPT_Monitor3.BackColor = MD_VELRELIN_Functions.SetOption(False)
        OPT_Monitor4.BackColor = MD_VELRELIN_Functions.SetOption(True)
        OPT_Monitor5.BackColor = MD_VELRELIN_Functions.SetOption(False)
        SetMonPics(MaxMonitors, MD_VELRELIN_Vars.MonitorID)
    End Sub
    Private Sub OPT_Monitor5_Click(sender As Object, e As EventArgs) Handles OPT_Monitor5.Click
        Dim MaxMonitors As Integer = Screen.AllScreens.Length, oldMonitorID As Integer = MD_VELRELIN_Vars.MonitorID
        ' Choosing monitor 5 requires at least five screens.
        If MaxMonitors < 5 Or Not MD_VELRELIN_Vars.MultiMonitor Then Exit Sub
        MD_VELRELIN_Vars.MonitorID = 5
        MD_VELRELIN_Vars.ScreenSize = Screen.AllScreens(MD_Panel_Positions.Ar_Monitors(MD_VELRELIN_Vars.MonitorID - 1, 1)).Bounds
        If IsNothing(MD_VELRELIN_Vars.Ar_TMPanel) Then ReDim MD_VELRELIN_Vars.Ar_TMPanel(MaxMonitors, MD_VELRELIN_Vars.AzPanel, 7)

        Dim i As Long, y As Integer
        For i = 1 To MD_VELRELIN_Vars.AzPanel
            For y = 1 To 7 : MD_VELRELIN_Vars.Ar_TMPanel(MD_VELRELIN_Vars.MonitorID, i, y) = MD_VELRELIN_Vars.Ar_DBPanel(i, y) : Next
        Next

        MD_Panel_Positions.PreCheckZoomFactor()
        MD_Panel_Positions.Panel_Resize()
        Resetup_Panels()
        MD_Panel_Positions.SetPanelBounds(MD_VELRELIN_Vars.MonitorID, True)

        If MD_VELRELIN_Vars.abort Then MD_VELRELIN_Vars.MonitorID = oldMonitorID : MD_VELRELIN_Vars.abort = False : Exit Sub

        OPT_MonitorsAll.BackColor = MD_VELRELIN_Functions.SetOption(False)
        OPT_Monitor1.BackColor = MD_VELRELIN_Functions.SetOption(False)
        OPT_Monitor2.BackColor = MD_VELRELIN_Functions.SetOption(False)
        OPT_Monitor3.BackColor = MD_VELRELIN_Functions.SetOption(False)
        OPT_Monitor4.BackColor = MD_VELRELIN_Functions.SetOption(False)
        OPT_Monitor5.BackColor = MD_VELRELIN_Functions.SetOption(True)
        SetMonPics(MaxMonitors, MD_VELRELIN_Vars.MonitorID)
    End Sub
#End Region

#Region " Benchmark Option --------------------------------------------------------------------------------------------------------------------------------------------------------"
    Private Sub OPT_BenchCPURAM_Click(sender As Object, e As EventArgs) Handles OPT_BenchCPURAM.Click
        ' The button's BackColor is the only record of whether this benchmark is selected.
        ' VELRELIN_Color means selected and black means not. The start button tests for VELRELIN_Color, so
        ' changing these colours changes which benchmarks run.
        If OPT_BenchCPURAM.BackColor = MD_VELRELIN_Vars.VELRELIN_Color Then
            OPT_BenchCPURAM.BackColor = Color.Black
        Else
            OPT_BenchCPURAM.BackColor = MD_VELRELIN_Vars.VELRELIN_Color
        End If
    End Sub
    ''' <summary>
    ''' Same colour toggle as the CPU/RAM option. BTN_StartBenchmark_Click reads this colour to
    ''' decide whether to run Bench_HDDSDD.
    ''' </summary>
    Private Sub OPT_BenchHDDSSD_Click(sender As Object, e As EventArgs) Handles OPT_BenchHDDSSD.Click
        If OPT_BenchHDDSSD.BackColor = MD_VELRELIN_Vars.VELRELIN_Color Then
            OPT_BenchHDDSSD.BackColor = Color.Black
        Else
            OPT_BenchHDDSSD.BackColor = MD_VELRELIN_Vars.VELRELIN_Color
        End If
    End Sub
    ''' <summary>
    ''' Pauses the journal check timer and the network log while the selected benchmarks run, then
    ''' restarts only the ones that were running before.
    ''' </summary>
    Private Sub BTN_StartBenchmark_Click(sender As Object, e As EventArgs) Handles BTN_StartBenchmark.Click
        Dim AutoDetectJournal As Boolean, NetworkTracker As Boolean
        ' The timer's Enabled state is remembered before stopping it, so a timer that was off
        ' stays off afterwards.
        If MD_VELRELIN_Vars.JournalCheckDelay.Enabled Then
            AutoDetectJournal = True
            MD_VELRELIN_Vars.JournalCheckDelay.Stop()
        End If
        ' A non-Nothing Tracker_NetLog is taken to mean the network log is active. It is stopped
        ' here and restarted at the end.
        If Not IsNothing(MD_StatusTracker.Tracker_NetLog) Then NetworkTracker = True : MD_StatusTracker.NetLog_Stop()

        ' CPU/RAM runs before HDD/SSD, each called in turn on the UI thread. If neither button
        ' carries VELRELIN_Color, no benchmark runs, but the pause and restart still happen.
        If OPT_BenchCPURAM.BackColor = MD_VELRELIN_Vars.VELRELIN_Color Then Bench_CPURAM()
        If OPT_BenchHDDSSD.BackColor = MD_VELRELIN_Vars.VELRELIN_Color Then Bench_HDDSDD()

        If AutoDetectJournal Then MD_VELRELIN_Vars.JournalCheckDelay.Start()
        If NetworkTracker Then MD_StatusTracker.NetLog_Start()
        ' Runs whether or not any benchmark was selected.
        MD_VELRELIN_Subs.Button_Dehighlight(BTN_StartBenchmark)
    End Sub
#End Region

#Region " Logging Options ---------------------------------------------------------------------------------------------------------------------------------------------------------"
    ''' <summary>
    ''' Flips the flag, recolours the button from the new value, and saves the configuration at
    ''' once, so the setting survives a restart without a separate save step.
    ''' </summary>
    Private Sub OPT_EventLog_Click(sender As Object, e As EventArgs) Handles OPT_EventTrackerLog.Click
        MD_VELRELIN_Vars.EventLog = Not MD_VELRELIN_Vars.EventLog
        OPT_EventTrackerLog.BackColor = MD_VELRELIN_Functions.SetOption(MD_VELRELIN_Vars.EventLog)
        Save_VELRELIN_config()
    End Sub
    ''' <summary>
    ''' Same toggle-and-save pattern for the relay log flag.
    ''' </summary>
    Private Sub OPT_RelayLog_Click(sender As Object, e As EventArgs) Handles OPT_RelayLog.Click
        MD_VELRELIN_Vars.RelayLog = Not MD_VELRELIN_Vars.RelayLog
        OPT_RelayLog.BackColor = MD_VELRELIN_Functions.SetOption(MD_VELRELIN_Vars.RelayLog)
        Save_VELRELIN_config()
    End Sub
#End Region

#Region " Summary Panel Options ---------------------------------------------------------------------------------------------------------------------------------------------------"
    ''' <summary>
    ''' Plays the click sound, flips Show_Summary, then shows or hides whichever summary form
    ''' NewSummaryPanel selects. Finally it syncs the fade-delay controls and saves the
    ''' configuration.
    ''' </summary>
    Private Sub OPT_Summary_Click(sender As Object, e As EventArgs) Handles OPT_Summary.Click
        Play_Click()
        MD_VELRELIN_Vars.Show_Summary = Not MD_VELRELIN_Vars.Show_Summary
        OPT_Summary.BackColor = MD_VELRELIN_Functions.SetOption(MD_VELRELIN_Vars.Show_Summary)

        If MD_VELRELIN_Vars.Show_Summary Then
            ' NewSummaryPanel chooses between the two summary forms. The same flag decides which
            ' one is hidden later, so the two branches must stay in step.
            If MD_VELRELIN_Vars.NewSummaryPanel Then
                ' Store_PanelData is called before Show, with the same argument 15 for both forms.
                MD_Panel_Positions.Store_PanelData(Panel_Sum2, 15)
                Panel_Sum2.Show()
            Else
                MD_Panel_Positions.Store_PanelData(Panel_Summary, 15)
                Panel_Summary.Show()
            End If
        Else
            ' Turning the summary off also forces fading off and recolours its button. Together
            ' with the guard in OPT_SummaryShow_Click, fading is never left on while the summary
            ' is hidden.
            MD_VELRELIN_Vars.Fade_Summary = False
            OPT_SummaryShow.BackColor = SetOption(MD_VELRELIN_Vars.Fade_Summary)
            If MD_VELRELIN_Vars.NewSummaryPanel Then
                Panel_Sum2.Hide()
            Else
                Panel_Summary.Hide()
            End If
        End If

        ' When the summary is turned on, Fade_Summary keeps its earlier value, so the delay
        ' controls reappear only if fading was already on.
        If MD_VELRELIN_Vars.Fade_Summary Then
            Label_HideDelay.Visible = True : Label_HideDelayMinus.Visible = True : Label_HideDelayPlus.Visible = True : Value_HideDelay.Visible = True
            Label_ShowDelay.Visible = True : Label_ShowDelayMinus.Visible = True : Label_ShowDelayPlus.Visible = True : Value_ShowDelay.Visible = True
            ' The displayed values come straight from My.Settings, with the CL_Seconds unit text
            ' appended.
            Value_HideDelay.Text = My.Settings.HideDelay & " " & CL_Seconds
            Value_ShowDelay.Text = My.Settings.ShowDelay & " " & CL_Seconds
        Else
            Label_HideDelay.Visible = False : Label_HideDelayMinus.Visible = False : Label_HideDelayPlus.Visible = False : Value_HideDelay.Visible = False
            Label_ShowDelay.Visible = False : Label_ShowDelayMinus.Visible = False : Label_ShowDelayPlus.Visible = False : Value_ShowDelay.Visible = False
        End If

        Save_VELRELIN_config()
    End Sub
    ''' <summary>
    ''' Clicks are ignored while the summary is off, because fading only applies to a visible
    ''' summary.
    ''' </summary>
    Private Sub OPT_SummaryShow_Click(sender As Object, e As EventArgs) Handles OPT_SummaryShow.Click
        If MD_VELRELIN_Vars.Show_Summary Then
            Play_Click()
            MD_VELRELIN_Vars.Fade_Summary = Not MD_VELRELIN_Vars.Fade_Summary
            OPT_SummaryShow.BackColor = MD_VELRELIN_Functions.SetOption(MD_VELRELIN_Vars.Fade_Summary)

            If MD_VELRELIN_Vars.Fade_Summary Then
                Label_HideDelay.Visible = True : Label_HideDelayMinus.Visible = True : Label_HideDelayPlus.Visible = True : Value_HideDelay.Visible = True
                Label_ShowDelay.Visible = True : Label_ShowDelayMinus.Visible = True : Label_ShowDelayPlus.Visible = True : Value_ShowDelay.Visible = True
                Value_HideDelay.Text = My.Settings.HideDelay & " " & CL_Seconds
                Value_ShowDelay.Text = My.Settings.ShowDelay & " " & CL_Seconds
            Else
                Label_HideDelay.Visible = False : Label_HideDelayMinus.Visible = False : Label_HideDelayPlus.Visible = False : Value_HideDelay.Visible = False
                Label_ShowDelay.Visible = False : Label_ShowDelayMinus.Visible = False : Label_ShowDelayPlus.Visible = False : Value_ShowDelay.Visible = False
            End If

            Save_VELRELIN_config()
            ' Repaints the form after the delay controls' visibility changes.
            Refresh()
        End If
    End Sub
    ''' <summary>
    ''' Lowers the show delay by one second, with 1 as the lowest value. For example, ShowDelay 1
    ''' gives tmp 0, which is clamped back to 1. The label, the setting and the timer interval are
    ''' updated together.
    ''' </summary>
    Private Sub Label_ShowDelayMinus_Click(sender As Object, e As EventArgs) Handles Label_ShowDelayMinus.Click
        Play_Click()
        Dim tmp As Integer = My.Settings.ShowDelay

        tmp -= 1
        If tmp < 1 Then tmp = 1
        Value_ShowDelay.Text = tmp & " " & CL_Seconds
        My.Settings.ShowDelay = tmp
        ' Saved immediately through My.Settings rather than Save_VELRELIN_config.
        My.Settings.Save()

        ' Timer intervals are in milliseconds, so a 3-second delay becomes 3000.
        SummaryOpenDelay.Interval = My.Settings.ShowDelay * 1000 ' 1 second
    End Sub
    Private Sub Label_ShowDelayPlus_Click(sender As Object, e As EventArgs) Handles Label_ShowDelayPlus.Click
        Play_Click()
        Dim tmp As Integer = My.Settings.ShowDelay

        ' There is no upper limit, so each click adds one second with no cap.
        tmp += 1
        Value_ShowDelay.Text = tmp & " " & CL_Seconds
        My.Settings.ShowDelay = tmp
        My.Settings.Save()

        SummaryOpenDelay.Interval = My.Settings.ShowDelay * 1000 ' 1 second
    End Sub
    ''' <summary>
    ''' Same decrement-and-clamp as the show delay, applied to HideDelay and the SummaryCloseDelay
    ''' timer. For example, 1 stays 1.
    ''' </summary>
    Private Sub Label_HideDelayMinus_Click(sender As Object, e As EventArgs) Handles Label_HideDelayMinus.Click
        Play_Click()
        Dim tmp As Integer = My.Settings.HideDelay

        tmp -= 1
        If tmp < 1 Then tmp = 1
        Value_HideDelay.Text = tmp & " " & CL_Seconds
        My.Settings.HideDelay = tmp
        My.Settings.Save()

        ' For example, a HideDelay of 5 gives an interval of 5000 ms.
        SummaryCloseDelay.Interval = My.Settings.HideDelay * 1000 ' 1 second
    End Sub
    Private Sub Label_HideDelayPlus_Click(sender As Object, e As EventArgs) Handles Label_HideDelayPlus.Click
        Play_Click()
        Dim tmp As Integer = My.Settings.HideDelay

        ' There is no upper limit here either, and SummaryCloseDelay follows the new value right
        ' away.
        tmp += 1
        Value_HideDelay.Text = tmp & " " & CL_Seconds
        My.Settings.HideDelay = tmp
        My.Settings.Save()

        SummaryCloseDelay.Interval = My.Settings.HideDelay * 1000 ' 1 second
    End Sub
#End Region

End Class
