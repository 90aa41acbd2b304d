' The main panel and its event reporter, through their own routines: the waypoints hotkey, and the
' spoken reports of the event reporter.
<Collection("Main program state")>
Public Class MainUITests

    ReadOnly Root As String = Path.Combine(Path.GetTempPath(), "mainuitest_" & Guid.NewGuid().ToString("N"))
    ' The main panel as the program reaches it (its default instance).
    ReadOnly MainUI As Panel_MainUI = Global.Trade_Computer_Extension.My.MyProject.Forms.Panel_MainUI

    Sub New()
        Directory.CreateDirectory(Root)
        MD_VELRELIN_Vars.AppPath = Root
        MD_VELRELIN_Vars.ClassicUI = False
        MD_VELRELIN_Vars.VELRELIN_start = False
    End Sub

    ' Whether a control of the panel is set to show: the panel itself is not shown here, so its
    ' controls' Visible reads False.
    Shared Function SetToShow(control As Control) As Boolean
        Return CBool(GetType(Control).GetProperty("VisibleInternal", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(control))
    End Function

    ' The waypoints hotkey while the focus is kept by hand and not overridden: the waypoints open
    ' and the focus stays with the game, and the mark of a hotkey action is lowered again, so that
    ' later clicks count as clicks.
    <Fact>
    Sub WaypointsHotkey_WithManualFocus_LowersTheHotkeyMarkAgain()
        MD_VELRELIN_Vars.ManualFocus = True : MD_VELRELIN_Vars.ManualOverride = False
        MD_VELRELIN_Vars.Show_Waypoint = True
        MD_VELRELIN_Vars.Saving = False
        MD_VELRELIN_Vars.HotKeystroke = False
        ' The waypoints are closed.
        Global.Trade_Computer_Extension.My.MyProject.Forms.Panel_Waypoints.FRM_FlightPlan.Visible = False
        Dim hotkey = Message.Create(MainUI.Handle, MD_VELRELIN_Vars.WM_HOTKEY, New IntPtr(12), IntPtr.Zero)
        ' The hotkeys act only while the main panel is shown; its own start is left out here.
        Dim shown = GetType(Control).GetField("is_visible", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        shown.SetValue(MainUI, True)
        Try
            GetType(Panel_MainUI).GetMethod("WndProc", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(MainUI, {hotkey})
        Finally
            shown.SetValue(MainUI, False)
            MD_VELRELIN_Vars.ManualFocus = False
        End Try

        Assert.True(SetToShow(Global.Trade_Computer_Extension.My.MyProject.Forms.Panel_Waypoints.FRM_FlightPlan))
        Assert.False(MD_VELRELIN_Vars.HotKeystroke)
    End Sub

    ' Speech is on and a batch of reports has been spoken (here: dropped, as no speech engine
    ' answers): the speech timer ticks again for the reports that come later.
    <Fact>
    Sub Speech_AfterTheFirstBatch_TheSpeechTimerTicksAgain()
        Using reporter As New Panel_EventReporter()
            Assert.NotEqual(IntPtr.Zero, reporter.Handle)
            Dim ticks = 0
            AddHandler reporter.SpeechTimer.Tick, Sub() ticks += 1
            ' The batch is spoken on a worker thread, as the reporter's background worker does it.
            Dim speaker As New Threading.Thread(AddressOf reporter.TXT_Speak_Dowork)
            speaker.Start()
            speaker.Join()
            Dim until = Now.AddSeconds(3)
            Do Until ticks > 0 OrElse Now > until
                Application.DoEvents()
                Threading.Thread.Sleep(20)
            Loop
            reporter.SpeechTimer.Stop()
            Assert.True(ticks > 0)
        End Using
    End Sub

End Class
