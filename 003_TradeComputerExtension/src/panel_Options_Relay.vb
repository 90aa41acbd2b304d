' Runs the relay section of the options form: animated on/off switches, the sphere and trade range
' trackbars, the efficiency threshold list, row hover highlighting, and starting or stopping the
' trade computer service. Handlers share Player's relay fields, Relay_TempRadius, EDDB_Status and
' the start button's caption, which serves as the running/stopped state. While
' Player.Relay_Activated is True, the switch, trackbar and highlight handlers leave the settings
' unchanged. Starting copies Relay_TempRadius into Player.InformationSphere_Radius, saves it and
' launches Check_NorriVan_Update asynchronously with the RelayTimer running; stopping halts the
' timers and calls NorriVan_stop. Set_VELRELINStatus renders the status text and how old the last
' data update is.
Partial Public Class Panel_Options
    Inherits System.Windows.Forms.Form

#Region "REFRESHMENT AND DECLARATION"


    Private Sub Switchpanel_Relay_DynCPU_Click(sender As Object, e As EventArgs) Handles Switchpanel_Relay_DynCPU.Click, Switch_Relay_DynCPU.Click

        ' The switch is locked while the service runs or when the relay service is off, so
        ' DynamicCores cannot change under a running update.
        If Player.Relay_Activated = True Or Player.Relay_Service = False Then Exit Sub

        Play_Click()

        ' Left = 3 is the off position and 35 the on position. Steps of 2 give 17 frames of about
        ' 5 ms each, and DoEvents lets every intermediate position paint before the next move.
        If Switch_Relay_DynCPU.Left = 3 Then

            For Schieber = 3 To 35 Step 2

                Switch_Relay_DynCPU.Left = Schieber
                Application.DoEvents()
                Threading.Thread.Sleep(5)
                Switchpanel_Relay_DynCPU.Invalidate()

            Next

            DynamicCores = True
            TXT_DynCPU_On.ForeColor = Color.White
            TXT_DynCPU_Off.ForeColor = Color.DimGray

        Else

            For Schieber = 35 To 3 Step -2

                Switch_Relay_DynCPU.Left = Schieber
                Application.DoEvents()
                Threading.Thread.Sleep(5)
                Switchpanel_Relay_DynCPU.Invalidate()

            Next

            DynamicCores = False
            TXT_DynCPU_On.ForeColor = Color.DimGray
            TXT_DynCPU_Off.ForeColor = Color.White

        End If

        ' Persists DynamicCores right away, so the setting survives without a separate save step.
        Save_VELRELIN_config()

    End Sub

    Private Sub BTN_SwitchSelector_Click(sender As Object, e As EventArgs) Handles BTN_SwitchSelector.Click

        If Player.Relay_Activated = True Or Player.Relay_Service = False Then Exit Sub

        Play_Click()

        ' Toggles between one combined trackbar and two separate ones. Before a mode is shown, its
        ' bars are loaded from Player, because the hidden bars may hold stale positions.
        If TrackBar_SphereTradeRadius.Visible = True Then
            BTN_SwitchSelector.Image = My.Resources.regler1
            TrackBar_SphereTradeRadius.Visible = False
            ' Tick scales are 50 LY per sphere tick and 25 LY per trade tick. For example, a 150
            ' LY sphere shows as tick 3 and a 75 LY trade range as tick 3.
            TrackBar_SphereRadius.Value = (Player.InformationSphere_Radius / 50)
            TrackBar_TradeRadius.Value = (Player.Trade_Range / 25)
            TrackBar_SphereRadius.Visible = True
            TrackBar_TradeRadius.Visible = True
        Else
            BTN_SwitchSelector.Image = My.Resources.regler2
            TrackBar_SphereTradeRadius.Value = (Player.InformationSphere_Radius / 50)
            TrackBar_SphereTradeRadius.Visible = True
            TrackBar_SphereRadius.Visible = False
            TrackBar_TradeRadius.Visible = False
        End If

    End Sub

    Private Sub CB_TradeEff_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CB_TradeEff.SelectedIndexChanged
        ' Only acts in automatic update management with the relay service and sphere updates
        ' enabled. Otherwise the new threshold is neither stored nor saved.
        If Player.Relay_UpdateManagement = False Then Exit Sub
        If Player.Relay_Service = False Or Player.Relay_Update_Sphere = False Then Exit Sub

        Dim Range As Double

        ' Index n maps to a threshold of (n + 1) * 5 percent, so index 0 is 5 and index 2 is 15.
        Player.Relay_TradeEfficiencyThreshold = (CB_TradeEff.SelectedIndex + 1) * 5

        ' Moves focus off the combo box so further scrolling or arrow keys do not keep changing
        ' the selection.
        Label_Efficiency.Focus()

        Save_Player_Data()

        Range = GetStarDistance(Current.StarID, Player.Relay_SSCenterID)

        ' Efficiency is the share of the sphere still usable from the current star, widened by the
        ' trade range. For example, a 200 LY sphere, 100 LY from the sphere centre, with a 50 LY
        ' trade range gives (200 - 100 + 50) / 200 = 0.75, which becomes 75 after rounding to two
        ' places and scaling.
        Dim Eff As Double = Math.Round(((((Player.InformationSphere_Radius) - Range) + Player.Trade_Range) / Player.InformationSphere_Radius), 2) * 100

        ' Clamped to 0..100, because a star far outside the sphere gives a negative value and a
        ' trade range larger than the distance pushes it past 100.
        If Eff < 0 Then Eff = 0
        If Eff > 100 Then Eff = 100

        ' Starts a fresh update only when none is in progress, the player has drifted below the
        ' new threshold, and the service is active with automatic management.
        If Relay_Updating = False And Eff < Player.Relay_TradeEfficiencyThreshold And Player.Relay_UpdateManagement And Player.Relay_Activated Then

            If Config_File.RelayLimitedExtraction Then Relay_ForceUpdate = True

            Panel_EventReporter.EventBar(CheckLang("INITIALIZING NEW UPDATE"), 3, 2, 1000)
            ' BeginInvoke runs Check_NorriVan_Update on a thread-pool thread, so the options form
            ' returns to the message loop immediately.
            Call New Action(AddressOf Check_NorriVan_Update).BeginInvoke(Nothing, Nothing)

            ' The relay timer lives on whichever main window is in use, so the UI mode selects
            ' which one to start.
            If ClassicUI Then
                Panel_Classic.RelayTimer.Start()
            Else
                Panel_MainUI.RelayTimer.Start()
            End If

        End If

    End Sub

    Private Sub TrackBar_SphereTradeRadius_Scroll(sender As Object, e As EventArgs) Handles TrackBar_SphereTradeRadius.Scroll

        ' When the service is running or unavailable, the bar is put back from stored values so a
        ' drag has no effect. The last assignment sets the final position.
        If Player.Relay_Activated = True Then
            TrackBar_SphereTradeRadius.Value = (Relay_TempRadius / 50)
            TrackBar_SphereTradeRadius.Value = (Player.Trade_Range / 25)
            Exit Sub
        End If

        If Player.Relay_Service = False Then
            TrackBar_SphereTradeRadius.Value = (Relay_TempRadius / 50)
            TrackBar_SphereTradeRadius.Value = (Player.Trade_Range / 25)
            Exit Sub
        End If

        ' In combined mode one tick sets both ranges, so the trade range is always half the
        ' sphere. Tick 4 gives a 200 LY sphere and a 100 LY trade range. The sphere value stays in
        ' Relay_TempRadius until the service starts.
        Relay_TempRadius = TrackBar_SphereTradeRadius.Value * 50
        Player.Trade_Range = TrackBar_SphereTradeRadius.Value * 25

        Value_SphereRange.Text = Relay_TempRadius & " LY"
        Value_TradeRange.Text = Player.Trade_Range & " LY"

        Color_Ranges_Regler1()

        ' Taking focus off the trackbar stops arrow keys and the mouse wheel from moving it
        ' further.
        BTN_SwitchSelector.Focus()

    End Sub

    Private Sub TrackBar_SphereRadius_Scroll(sender As Object, e As EventArgs) Handles TrackBar_SphereRadius.Scroll

        If Player.Relay_Activated = True Then
            TrackBar_SphereRadius.Value = (Relay_TempRadius / 50)
            Exit Sub
        End If

        If Player.Relay_Service = False Then
            TrackBar_SphereRadius.Value = (Relay_TempRadius / 50)
            Exit Sub
        End If

        ' Sphere ticks are 50 LY and trade ticks 25 LY, so the sphere is kept at or above the trade
        ' range in light years. Example: trade at tick 6 (150 LY) with the sphere dragged to 2
        ' snaps the sphere to 3 (150 LY).
        If TrackBar_SphereRadius.Value * 2 < TrackBar_TradeRadius.Value Then TrackBar_SphereRadius.Value = (TrackBar_TradeRadius.Value + 1) \ 2
        ' The sphere radius is only held in Relay_TempRadius here. Player.InformationSphere_Radius
        ' receives it when the service is started.
        Relay_TempRadius = TrackBar_SphereRadius.Value * 50

        Value_SphereRange.Text = Relay_TempRadius & " LY"

        Color_Ranges_Regler2()

        BTN_SwitchSelector.Focus()

    End Sub


    Private Sub TrackBar_TradeRadius_Scroll(sender As Object, e As EventArgs) Handles TrackBar_TradeRadius.Scroll

        If Player.Relay_Activated = True Then
            TrackBar_TradeRadius.Value = (Player.Trade_Range / 25)
            Exit Sub
        End If

        If Player.Relay_Service = False Then
            TrackBar_TradeRadius.Value = (Player.Trade_Range / 25)
            Exit Sub
        End If

        ' Keeps the trade range at or below the sphere in light years. With the sphere at tick 3
        ' (150 LY), dragging trade to 8 snaps it to 6 (150 LY). Unlike the sphere, the trade range
        ' is written to Player at once.
        If TrackBar_TradeRadius.Value > (TrackBar_SphereRadius.Value * 2) Then TrackBar_TradeRadius.Value = TrackBar_SphereRadius.Value * 2
        Player.Trade_Range = TrackBar_TradeRadius.Value * 25

        Value_TradeRange.Text = Player.Trade_Range & " LY"

        Color_Ranges_Regler2()

        BTN_SwitchSelector.Focus()

    End Sub

    ''' <summary>
    ''' Colours both readouts from the combined tick on one scale: ticks 1 to 7 run from lime green
    ''' to orange-red, and any other value, including 8 and above, shows red.
    ''' </summary>
    Public Sub Color_Ranges_Regler1()
        If TrackBar_SphereTradeRadius.Value = 1 Then Value_SphereRange.ForeColor = Color.LimeGreen : Value_TradeRange.ForeColor = Color.LimeGreen : Exit Sub
        If TrackBar_SphereTradeRadius.Value = 2 Then Value_SphereRange.ForeColor = Color.Lime : Value_TradeRange.ForeColor = Color.Lime : Exit Sub
        If TrackBar_SphereTradeRadius.Value = 3 Then Value_SphereRange.ForeColor = Color.GreenYellow : Value_TradeRange.ForeColor = Color.GreenYellow : Exit Sub
        If TrackBar_SphereTradeRadius.Value = 4 Then Value_SphereRange.ForeColor = Color.Yellow : Value_TradeRange.ForeColor = Color.Yellow : Exit Sub
        If TrackBar_SphereTradeRadius.Value = 5 Then Value_SphereRange.ForeColor = Color.Orange : Value_TradeRange.ForeColor = Color.Orange : Exit Sub
        If TrackBar_SphereTradeRadius.Value = 6 Then Value_SphereRange.ForeColor = Color.DarkOrange : Value_TradeRange.ForeColor = Color.DarkOrange : Exit Sub
        If TrackBar_SphereTradeRadius.Value = 7 Then Value_SphereRange.ForeColor = Color.OrangeRed : Value_TradeRange.ForeColor = Color.OrangeRed : Exit Sub
        Value_SphereRange.ForeColor = Color.Red
        Value_TradeRange.ForeColor = Color.Red
    End Sub


    ''' <summary>
    ''' Each readout is coloured from its own trackbar. The GoTo jumps past the red sphere default
    ''' once a sphere colour is chosen, so the trade colour is always evaluated next.
    ''' </summary>
    Public Sub Color_Ranges_Regler2()
        If TrackBar_SphereRadius.Value = 1 Then Value_SphereRange.ForeColor = Color.LimeGreen : GoTo TradeRange
        If TrackBar_SphereRadius.Value = 2 Then Value_SphereRange.ForeColor = Color.Lime : GoTo TradeRange
        If TrackBar_SphereRadius.Value = 3 Then Value_SphereRange.ForeColor = Color.GreenYellow : GoTo TradeRange
        If TrackBar_SphereRadius.Value = 4 Then Value_SphereRange.ForeColor = Color.Yellow : GoTo TradeRange
        If TrackBar_SphereRadius.Value = 5 Then Value_SphereRange.ForeColor = Color.Orange : GoTo TradeRange
        If TrackBar_SphereRadius.Value = 6 Then Value_SphereRange.ForeColor = Color.DarkOrange : GoTo TradeRange
        If TrackBar_SphereRadius.Value = 7 Then Value_SphereRange.ForeColor = Color.OrangeRed : GoTo TradeRange
        Value_SphereRange.ForeColor = Color.Red
TradeRange:
        If TrackBar_TradeRadius.Value = 1 Then Value_TradeRange.ForeColor = Color.LimeGreen : Exit Sub
        If TrackBar_TradeRadius.Value = 2 Then Value_TradeRange.ForeColor = Color.Lime : Exit Sub
        If TrackBar_TradeRadius.Value = 3 Then Value_TradeRange.ForeColor = Color.GreenYellow : Exit Sub
        If TrackBar_TradeRadius.Value = 4 Then Value_TradeRange.ForeColor = Color.Yellow : Exit Sub
        If TrackBar_TradeRadius.Value = 5 Then Value_TradeRange.ForeColor = Color.Orange : Exit Sub
        If TrackBar_TradeRadius.Value = 6 Then Value_TradeRange.ForeColor = Color.DarkOrange : Exit Sub
        If TrackBar_TradeRadius.Value = 7 Then Value_TradeRange.ForeColor = Color.OrangeRed : Exit Sub
        Value_TradeRange.ForeColor = Color.Red
    End Sub

    ''' <summary>
    ''' Any range trackbar losing the mouse gives focus to the selector button, so a focused
    ''' trackbar no longer reacts to the wheel or keys.
    ''' </summary>
    Private Sub TrackBar_SphereTradeRadius_MouseLeave(sender As Object, e As EventArgs) Handles TrackBar_SphereRadius.MouseLeave, TrackBar_TradeRadius.MouseLeave, TrackBar_SphereTradeRadius.MouseLeave
        BTN_SwitchSelector.Focus()
    End Sub

    ''' <summary>
    ''' Moves the shared highlight bar to 3 px above this row's switch panel and tints the row's
    ''' labels to match. The Top comparison skips repainting while the pointer stays on the same
    ''' row. Labels of a previously highlighted row keep the tint until Panel_NorriVan_MouseMove
    ''' resets them to black.
    ''' </summary>
    Private Sub Label_Service_MouseMove(sender As Object, e As MouseEventArgs) Handles Label_Service.MouseMove, TXT_Service_On.MouseMove, TXT_Service_Off.MouseMove, Switchpanel_Relay_OnOff.MouseMove
        If Player.Relay_Activated = True Then Exit Sub
        Dim Control As Control = Switchpanel_Relay_OnOff
        If (Relay_Highlight.Top - 3) <> Control.Top Then
            Relay_Highlight.Top = Control.Top - 3
            Label_Service.BackColor = Relay_Highlight.BackColor
            TXT_Service_Off.BackColor = Relay_Highlight.BackColor
            TXT_Service_On.BackColor = Relay_Highlight.BackColor
            Relay_Highlight.Visible = True
        End If
    End Sub

    Private Sub Label_Update_MouseMove(sender As Object, e As MouseEventArgs) Handles Label_UpdateManagement.MouseMove, TXT_Update_Manual.MouseMove, TXT_Update_Automatic.MouseMove, Switchpanel_Relay_AutoManual.MouseMove
        If Player.Relay_Activated = True Then Exit Sub
        Dim Control As Control = Switchpanel_Relay_AutoManual
        If (Relay_Highlight.Top - 3) <> Control.Top Then
            Relay_Highlight.Top = Control.Top - 3
            Label_UpdateManagement.BackColor = Relay_Highlight.BackColor
            TXT_Update_Manual.BackColor = Relay_Highlight.BackColor
            TXT_Update_Automatic.BackColor = Relay_Highlight.BackColor
            Relay_Highlight.Visible = True
        End If
    End Sub

    Private Sub Label_Management_MouseMove(sender As Object, e As MouseEventArgs) Handles Label_UpdateMarkets.MouseMove, TXT_Update_VisitedOnly.MouseMove, TXT_UpdateAllInSphere.MouseMove, Switchpanel_Relay_VisitedSphere.MouseMove, Switch_Relay_VisitedSphere.MouseMove
        If Player.Relay_Activated = True Then Exit Sub
        Dim Control As Control = Switchpanel_Relay_VisitedSphere
        If (Relay_Highlight.Top - 3) <> Control.Top Then
            Relay_Highlight.Top = Control.Top - 3
            Label_UpdateMarkets.BackColor = Relay_Highlight.BackColor
            TXT_Update_VisitedOnly.BackColor = Relay_Highlight.BackColor
            TXT_UpdateAllInSphere.BackColor = Relay_Highlight.BackColor
            Relay_Highlight.Visible = True
        End If
    End Sub

    Private Sub Label_POI_MouseMove(sender As Object, e As MouseEventArgs) Handles Label_POI.MouseMove, TXT_POI_Off.MouseMove, TXT_POI_All.MouseMove, Switchpanel_Relay_AttractionsNoYes.MouseMove, Switch_Relay_AttractionsNoYes.MouseMove
        If Player.Relay_Activated = True Then Exit Sub
        Dim Control As Control = Switchpanel_Relay_AttractionsNoYes
        If (Relay_Highlight.Top - 3) <> Control.Top Then
            Relay_Highlight.Top = Control.Top - 3
            Label_POI.BackColor = Relay_Highlight.BackColor
            TXT_POI_Off.BackColor = Relay_Highlight.BackColor
            TXT_POI_All.BackColor = Relay_Highlight.BackColor
            Relay_Highlight.Visible = True
        End If
    End Sub

    Private Sub Label_UnknownStations_MouseMove(sender As Object, e As MouseEventArgs) Handles Label_UnknownStations.MouseMove, TXT_UnknownStations_No.MouseMove, TXT_UnknownStations_Yes.MouseMove, Switchpanel_Relay_UnknownStations.MouseMove, Switch_Relay_UnknownStations.MouseMove
        If Player.Relay_Activated = True Then Exit Sub
        Dim Control As Control = Switchpanel_Relay_UnknownStations
        If (Relay_Highlight.Top - 3) <> Control.Top Then
            Relay_Highlight.Top = Control.Top - 3
            Label_UnknownStations.BackColor = Relay_Highlight.BackColor
            TXT_UnknownStations_Yes.BackColor = Relay_Highlight.BackColor
            TXT_UnknownStations_No.BackColor = Relay_Highlight.BackColor
            Relay_Highlight.Visible = True
        End If
    End Sub

    Private Sub Label_RES_MouseMove(sender As Object, e As MouseEventArgs) Handles Label_RES.MouseMove, TXT_RES_Off.MouseMove, TXT_RES_On.MouseMove, Switchpanel_Relay_RESOnOff.MouseMove, Switch_Relay_RESOnOff.MouseMove
        If Player.Relay_Activated = True Then Exit Sub
        Dim Control As Control = Switchpanel_Relay_RESOnOff
        If (Relay_Highlight.Top - 3) <> Control.Top Then
            Relay_Highlight.Top = Control.Top - 3
            Label_RES.BackColor = Relay_Highlight.BackColor
            TXT_RES_On.BackColor = Relay_Highlight.BackColor
            TXT_RES_Off.BackColor = Relay_Highlight.BackColor
            Relay_Highlight.Visible = True
        End If
    End Sub

    Private Sub Label_DynamicCores_MouseMove(sender As Object, e As MouseEventArgs) Handles Label_DynamicCores.MouseMove, TXT_DynCPU_On.MouseMove, TXT_DynCPU_Off.MouseMove, Switchpanel_Relay_DynCPU.MouseMove, Switch_Relay_DynCPU.MouseMove
        If Player.Relay_Activated = True Then Exit Sub
        Dim Control As Control = Switchpanel_Relay_DynCPU
        If (Relay_Highlight.Top - 3) <> Control.Top Then
            Relay_Highlight.Top = Control.Top - 3
            Label_DynamicCores.BackColor = Relay_Highlight.BackColor
            TXT_DynCPU_On.BackColor = Relay_Highlight.BackColor
            TXT_DynCPU_Off.BackColor = Relay_Highlight.BackColor
            Relay_Highlight.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Same highlight logic as Label_DynamicCores_MouseMove, applied to the dynamic cores row.
    ''' </summary>
    Private Sub Switchpanel_Relay_DynCPU_MouseMove(sender As Object, e As MouseEventArgs)
        If Player.Relay_Activated = True Then Exit Sub
        Dim Control As Control = Switchpanel_Relay_DynCPU
        If (Relay_Highlight.Top - 3) <> Control.Top Then
            Relay_Highlight.Top = Control.Top - 3
            Label_DynamicCores.BackColor = Relay_Highlight.BackColor
            TXT_DynCPU_Off.BackColor = Relay_Highlight.BackColor
            TXT_DynCPU_On.BackColor = Relay_Highlight.BackColor
            Relay_Highlight.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Moving over the panel background, outside every row, hides the highlight and returns all row
    ''' labels to black. It does nothing while the service runs, so the last highlight stays in
    ''' place.
    ''' </summary>
    Private Sub Panel_NorriVan_MouseMove(sender As Object, e As MouseEventArgs) Handles Panel_NorriVan.MouseMove
        If Player.Relay_Activated = True Then Exit Sub
        Relay_Highlight.Visible = False
        Label_Service.BackColor = Color.Black
        TXT_Service_Off.BackColor = Color.Black
        TXT_Service_On.BackColor = Color.Black
        Label_UpdateManagement.BackColor = Color.Black
        TXT_Update_Manual.BackColor = Color.Black
        TXT_Update_Automatic.BackColor = Color.Black
        Label_UpdateMarkets.BackColor = Color.Black
        TXT_Update_VisitedOnly.BackColor = Color.Black
        TXT_UpdateAllInSphere.BackColor = Color.Black
        Label_POI.BackColor = Color.Black
        TXT_POI_Off.BackColor = Color.Black
        TXT_POI_All.BackColor = Color.Black
        Label_UnknownStations.BackColor = Color.Black
        TXT_UnknownStations_No.BackColor = Color.Black
        TXT_UnknownStations_Yes.BackColor = Color.Black
        Label_DynamicCores.BackColor = Color.Black
        TXT_DynCPU_Off.BackColor = Color.Black
        TXT_DynCPU_On.BackColor = Color.Black
        Label_RES.BackColor = Color.Black
        TXT_RES_Off.BackColor = Color.Black
        TXT_RES_On.BackColor = Color.Black
    End Sub

    Private Sub BTN_Relay_www_Click(sender As Object, e As EventArgs) Handles BTN_Relay_www.Click
        Play_Click()
        ' The address is passed to the Windows shell's Run method, which opens it with the
        ' system's default handler.
        CreateObject("WScript.Shell").Run("https://velrelin-wiki.example/wiki/VELRELIN_Launcher?veaction=edit&section=6")
    End Sub

    Private Sub BTN_TraySetup_Click(sender As Object, e As EventArgs) Handles BTN_TraySetup.Click

        ' Setup is refused while the service runs, detected by the start button showing the stop
        ' caption.
        If BTN_StartService.Text = CL_StopService Then Exit Sub

        Play_Click()

        ' The form hides while setup runs and shows again when the call returns. Clearing the
        ' status afterwards lets Set_VELRELINStatus stop the timers when update management is off.
        EDDB_Status = "SETUP"
        Set_VELRELINStatus()

        Me.Hide()
        NorriVan_Setup_start()
        Me.Show()

        EDDB_Status = ""
        Set_VELRELINStatus()

    End Sub

#End Region

#Region "TRADE COMPUTER START/STOP"

    Private Sub BTN_StartService_Click(sender As Object, e As EventArgs) Handles BTN_StartService.Click

        ' A StarID of 0 means the current system is unknown, and the service will not start
        ' without a position. In that case the reason is shown in the status line; when the relay
        ' service is off, the click is ignored silently.
        If Player.Relay_Service = False Or Current.StarID = 0 Then
            If Current.StarID = 0 Then
                EDDB_Status = "UNKNOWN STAR SYSTEM"
                TXT_Status.Text = CheckLang(EDDB_Status)
            End If
            Exit Sub
        End If

        Play_Click()

        ' The button caption is the running flag: the stop caption means the service is active, so
        ' this click stops it.
        If BTN_StartService.Text = CL_StopService Then

            If ClassicUI Then
                Panel_Classic.RelayTimer.Stop()
            Else
                Panel_MainUI.RelayTimer.Stop()
            End If
            VELRELIN_StatusTimer.Stop()
            ' The shared abort flags are set and Relay_Activated is cleared before NorriVan_stop.
            ' DoEvents paints STOPPING before the blocking calls that follow.
            AbortUpdate = True
            EDDB_Breaker = True
            Player.Relay_Activated = False
            EDDB_Updating = False
            EDDB_Service_Ready = False
            EDDB_Status = "STOPPING"
            TXT_Status.Text = CheckLang(EDDB_Status)
            Application.DoEvents()

            NorriVan_stop()
            Save_Player_Data()

            EDDB_Status = "SERVICE STOPPED"
            TXT_Status.Text = CheckLang(EDDB_Status)
            Application.DoEvents()

            ' Blocks the UI thread for two seconds so SERVICE STOPPED stays readable before the
            ' status is cleared.
            Threading.Thread.Sleep(2000)

            ' The range trackbars are re-enabled only after the service is fully stopped,
            ' mirroring the disabling done on start.
            TrackBar_SphereTradeRadius.Enabled = True
            TrackBar_TradeRadius.Enabled = True
            TrackBar_SphereRadius.Enabled = True

            BTN_StartService.Text = CL_StartService

            EDDB_Status = ""
            TXT_Status.Text = CheckLang(EDDB_Status)

            ' The navigation panel's trade range button is available only while the service is
            ' stopped, and only when the navigation panel is visible and not in region mode.
            If Panel_Navigation.Visible = True And Nav_Region = False Then Panel_Navigation.BTN_TradeRange.Visible = True

        Else

            If Panel_Navigation.Visible = True And Nav_Region = False Then Panel_Navigation.BTN_TradeRange.Visible = False

            NorriVan_processing()
            EDDB_Breaker = False
            AbortUpdate = False
            Player.Relay_Activated = True

            BTN_StartService.Text = CL_StopService

            ' Disabling the trackbars backs up the Relay_Activated guards in the scroll handlers,
            ' so ranges cannot change during a run.
            TrackBar_SphereTradeRadius.Enabled = False
            TrackBar_TradeRadius.Enabled = False
            TrackBar_SphereRadius.Enabled = False

            VELRELIN_StatusTimer.Start()

            If ClassicUI Then
                Panel_Classic.RelayTimer.Start()
            Else
                Panel_MainUI.RelayTimer.Start()
            End If

            Application.DoEvents()

            ' Commits the pending sphere radius and saves it before the update is launched, so
            ' player data already holds the radius chosen on this form.
            Player.InformationSphere_Radius = Relay_TempRadius
            Save_Player_Data()

            ' Same asynchronous launch as in the efficiency handler: the update runs on a
            ' thread-pool thread while the status timer and RelayTimer poll from the UI.
            Dim ProcessVELRELIN_New As New Action(AddressOf Check_NorriVan_Update)
            ProcessVELRELIN_New.BeginInvoke(Nothing, Nothing)

        End If

    End Sub

    Public Sub Set_VELRELINStatus()

        ' Only INITIALISING, STANDBY, DOWNLOAD, COMPLETED and the empty status are shown
        ' translated. Any other state, such as SETUP or STOPPING, shows the generic working text.
        If EDDB_Status <> "INITIALISING" And EDDB_Status <> "STANDBY" And EDDB_Status <> "DOWNLOAD" And EDDB_Status <> "COMPLETED" And EDDB_Status <> "" Then
            TXT_Status.Text = CL_Working
        Else
            TXT_Status.Text = CheckLang(EDDB_Status)
        End If

        ' With manual update management and no status, any running service state is torn down
        ' here: timers stopped, button reset and Relay_Activated cleared. BTN_TraySetup_Click
        ' relies on this after setup.
        If Player.Relay_UpdateManagement = False And EDDB_Status = "" Then

            VELRELIN_StatusTimer.Stop()
            BTN_StartService.Text = CL_StartService

            If ClassicUI = True Then

                Panel_Classic.RelayTimer.Stop()

            Else

                Panel_MainUI.RelayTimer.Stop()

            End If

            Player.Relay_Activated = False
            EDDB_Updating = False

        End If

        ' LastEDDBUpdate is an OLE Automation date, and 0 means no update has been recorded.
        If Not Player.LastEDDBUpdate = 0 Then

            Value_LastEDDBUpdate.Text = Date.FromOADate(Player.LastEDDBUpdate)

            Dim Difference As TimeSpan = Date.UtcNow - Date.FromOADate(Player.LastEDDBUpdate)

            ' Whole elapsed days set the colour: under 2 days is green, 2 to 7 yellow, 8 or more
            ' dark red. For example, 1 day 23 hours counts as 1 and stays green.
            If Difference.Days < 2 Then Value_LastEDDBUpdate.ForeColor = Color.LimeGreen
            If Difference.Days > 1 And Difference.Days < 8 Then Value_LastEDDBUpdate.ForeColor = Color.Yellow
            If Difference.Days > 7 Then Value_LastEDDBUpdate.ForeColor = Color.DarkRed

        Else

            Value_LastEDDBUpdate.Text = CL_NoData

        End If


    End Sub


#End Region

End Class
