' The main panel and its event reporter, through their own routines: the size hotkey's cycle of the
' position and destination displays, the waypoints hotkey, and the spoken reports of the event
' reporter.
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

    ' The size hotkey cycles medium, large, small. The large size shows the displays' icons; the
    ' small size, as its button does, hides them rather than keep them at the large size.
    <Fact>
    Sub SizeHotkey_FromLargeToSmall_HidesTheIcons()
        MD_VELRELIN_Vars.Ar_DBPanel = New Object(20, 7) {}
        MD_VELRELIN_Vars.Ar_DBPanel(1, 4) = 0 : MD_VELRELIN_Vars.Ar_DBPanel(1, 7) = 100
        MD_VELRELIN_Vars.ScreenSize = New Drawing.Rectangle(0, 0, 2560, 1440)
        MD_VELRELIN_Vars.HUD_BaseHeight = 50
        ' No game yet: the displays show that they wait for it.
        MD_VELRELIN_Vars.Game_Path = "" : MD_VELRELIN_Vars.Current.StarName = ""
        ' Each size is saved in VELRELIN.config with the other settings.
        MD_VELRELIN_Vars.Manual_Commodities = New List(Of Long)
        MD_VELRELIN_Vars.HUD_Size = 0
        MainUI.ChangeHUDSize()
        Assert.Equal(1, MD_VELRELIN_Vars.HUD_Size)
        ' In flight the large displays show the ship's state and the destination by their icons.
        MainUI.POS_GIF.Visible = True : MainUI.DES_GIF.Visible = True
        Assert.Equal({True, True}, {SetToShow(MainUI.POS_GIF), SetToShow(MainUI.DES_GIF)})

        MainUI.ChangeHUDSize()

        Assert.Equal(-1, MD_VELRELIN_Vars.HUD_Size)
        Assert.Equal(30, MainUI.Panel_DestinationDisplay.Height)
        Assert.Equal({False, False}, {SetToShow(MainUI.POS_GIF), SetToShow(MainUI.DES_GIF)})
    End Sub

    ' The waypoints hotkey while the focus is kept by hand and not overridden, on the main panel
    ' and on the classic one: the waypoints open and the focus stays with the game, and the mark of
    ' a hotkey action is lowered again, so that later clicks count as clicks.
    <Theory>
    <InlineData("Panel_MainUI")>
    <InlineData("Panel_Classic")>
    Sub WaypointsHotkey_WithManualFocus_LowersTheHotkeyMarkAgain(panelName As String)
        Dim panel = CType(GetType(Global.Trade_Computer_Extension.My.MyProject.MyForms).GetProperty(panelName).GetValue(Global.Trade_Computer_Extension.My.MyProject.Forms), Form)
        MD_VELRELIN_Vars.ManualFocus = True : MD_VELRELIN_Vars.ManualOverride = False
        MD_VELRELIN_Vars.Show_Waypoint = True
        MD_VELRELIN_Vars.Saving = False
        MD_VELRELIN_Vars.HotKeystroke = False
        ' The waypoints are closed, and the flight plan is empty.
        MD_VELRELIN_Vars.Waypoints.Clear()
        Global.Trade_Computer_Extension.My.MyProject.Forms.Panel_Waypoints.FRM_FlightPlan.Visible = False
        Dim hotkey = Message.Create(panel.Handle, MD_VELRELIN_Vars.WM_HOTKEY, New IntPtr(12), IntPtr.Zero)
        ' The hotkeys act only while the main panel is shown; its own start is left out here.
        Dim shown = GetType(Control).GetField("is_visible", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        shown.SetValue(panel, True)
        Try
            panel.GetType().GetMethod("WndProc", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(panel, {hotkey})
        Finally
            shown.SetValue(panel, False)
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
