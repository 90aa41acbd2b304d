' Draws and toggles the relay option switches on the options panel. Show_RelayUI paints every
' switch, label, slider and the efficiency list from the Player settings, and each click handler
' flips one setting, animates its knob, recolors its labels and saves. A switch's state is read
' back only from its knob position (Left = 35 on, 3 off), so the knobs must first be placed from
' the settings by Show_RelayUI. The service switch gates the rest: while Relay_Service is off the
' dependent controls are grayed and their handlers return at once. While Relay_Activated is set,
' none of the six handlers moves anything.
Imports System.Threading

Partial Public Class Panel_Options
    Inherits Form


    ''' <summary>
    ''' Rebuilds the whole relay page from Player and a few shared fields; it sets knob positions,
    ''' label colors, slider values and visibility, button text and the efficiency list. It can be
    ''' called again at any time, because the list fill at the end is guarded.
    ''' </summary>
    Public Sub Show_RelayUI()

        ' Falls back to a fixed star when none is selected, because Current.StarID is used as the
        ' row index into Ar_DBStars near the end of this method.
        If Current.StarID = 0 Then Current.StarID = 17072
        ' Copies the saved sphere radius into Relay_TempRadius before the sliders below are set
        ' from Player.
        Relay_TempRadius = Player.InformationSphere_Radius

        'Relay Service ON/OFF
        If Player.Relay_Service = True Then
            ' For every switch, the knob at Left 35 means on and at Left 3 means off. The label
            ' for the active side is White and the other is DimGray; each block below follows the
            ' same pattern.
            Switch_Relay_OnOff.Left = 35
            TXT_Service_On.ForeColor = Color.White
            TXT_Service_Off.ForeColor = Color.DimGray
        Else
            Switch_Relay_OnOff.Left = 3
            TXT_Service_On.ForeColor = Color.DimGray
            TXT_Service_Off.ForeColor = Color.White
        End If

        'Relay automatic updates
        If Player.Relay_UpdateManagement = True Then
            Switch_Relay_AutoManual.Left = 35
            TXT_Update_Automatic.ForeColor = Color.White
            TXT_Update_Manual.ForeColor = Color.DimGray
        Else
            Switch_Relay_AutoManual.Left = 3
            TXT_Update_Automatic.ForeColor = Color.DimGray
            TXT_Update_Manual.ForeColor = Color.White
        End If

        'Relay update range
        If Player.Relay_Update_Sphere = True Then
            Switch_Relay_VisitedSphere.Left = 35
            TXT_UpdateAllInSphere.ForeColor = Color.White
            TXT_Update_VisitedOnly.ForeColor = Color.DimGray
        Else
            Switch_Relay_VisitedSphere.Left = 3
            TXT_UpdateAllInSphere.ForeColor = Color.DimGray
            TXT_Update_VisitedOnly.ForeColor = Color.White
        End If

        'Relay attractions
        If Player.Relay_AddAttractions <> 0 Then
            Switch_Relay_AttractionsNoYes.Left = 35
            TXT_POI_All.ForeColor = Color.White
            TXT_POI_Off.ForeColor = Color.DimGray
        Else
            Switch_Relay_AttractionsNoYes.Left = 3
            TXT_POI_All.ForeColor = Color.DimGray
            TXT_POI_Off.ForeColor = Color.White
        End If

        'Relay unknown stations
        If Player.Relay_UnknownStations = True Then
            Switch_Relay_UnknownStations.Left = 35
            TXT_UnknownStations_Yes.ForeColor = Color.White
            TXT_UnknownStations_No.ForeColor = Color.DimGray
        Else
            Switch_Relay_UnknownStations.Left = 3
            TXT_UnknownStations_Yes.ForeColor = Color.DimGray
            TXT_UnknownStations_No.ForeColor = Color.White
        End If

        'Relay xeno mining sites
        If Player.Relay_MiningSites = True Then
            Switch_Relay_RESOnOff.Left = 35
            TXT_RES_On.ForeColor = Color.White
            TXT_RES_Off.ForeColor = Color.DimGray
        Else
            Switch_Relay_RESOnOff.Left = 3
            TXT_RES_On.ForeColor = Color.DimGray
            TXT_RES_Off.ForeColor = Color.White
        End If

        ' DynamicCores is a field outside Player, and no handler in this file changes it; its knob
        ' is only displayed here.
        If DynamicCores = True Then
            Switch_Relay_DynCPU.Left = 35
            TXT_DynCPU_On.ForeColor = Color.White
            TXT_DynCPU_Off.ForeColor = Color.DimGray
        Else
            Switch_Relay_DynCPU.Left = 3
            TXT_DynCPU_On.ForeColor = Color.DimGray
            TXT_DynCPU_Off.ForeColor = Color.White
        End If

        ' Repaints each switch panel so the knobs drawn at their new Left positions become
        ' visible.
        Switchpanel_Relay_OnOff.Invalidate()
        Switchpanel_Relay_AutoManual.Invalidate()
        Switchpanel_Relay_VisitedSphere.Invalidate()
        Switchpanel_Relay_AttractionsNoYes.Invalidate()
        Switchpanel_Relay_UnknownStations.Invalidate()
        Switchpanel_Relay_RESOnOff.Invalidate()
        Switchpanel_Relay_DynCPU.Invalidate()

        ' This second pass overrides the colors set above. With the service on, it re-lights the
        ' dependent captions and enables the sliders and list. With it off, every dependent label
        ' goes Gray or DimGray, while the service on/off labels keep the colors set at the top.
        If Player.Relay_Service = True Then

            BTN_StartService.BackColor = VELRELIN_Color
            Label_UpdateManagement.ForeColor = Color.White

            If Player.Relay_UpdateManagement = True Then
                TXT_Update_Automatic.ForeColor = Color.White
                TXT_Update_Manual.ForeColor = Color.DimGray
            Else
                TXT_Update_Automatic.ForeColor = Color.DimGray
                TXT_Update_Manual.ForeColor = Color.White
            End If

            Label_UpdateMarkets.ForeColor = Color.White

            If Player.Relay_Update_Sphere = True Then
                TXT_UpdateAllInSphere.ForeColor = Color.White
                TXT_Update_VisitedOnly.ForeColor = Color.DimGray
            Else
                TXT_UpdateAllInSphere.ForeColor = Color.DimGray
                TXT_Update_VisitedOnly.ForeColor = Color.White
            End If

            Label_DynamicCores.ForeColor = Color.White

            If DynamicCores = True Then
                TXT_DynCPU_Off.ForeColor = Color.DimGray
                TXT_DynCPU_On.ForeColor = Color.White
            Else
                TXT_DynCPU_Off.ForeColor = Color.White
                TXT_DynCPU_On.ForeColor = Color.DimGray
            End If

            Label_POI.ForeColor = Color.White

            If Player.Relay_AddAttractions <> 0 Then
                TXT_POI_All.ForeColor = Color.White
                TXT_POI_Off.ForeColor = Color.DimGray
            Else
                TXT_POI_All.ForeColor = Color.DimGray
                TXT_POI_Off.ForeColor = Color.White
            End If

            If Player.Relay_UnknownStations = True Then
                TXT_UnknownStations_Yes.ForeColor = Color.White
                TXT_UnknownStations_No.ForeColor = Color.DimGray
            Else
                TXT_UnknownStations_Yes.ForeColor = Color.DimGray
                TXT_UnknownStations_No.ForeColor = Color.White
            End If

            If Player.Relay_MiningSites = True Then
                TXT_RES_On.ForeColor = Color.White
                TXT_RES_Off.ForeColor = Color.DimGray
            Else
                TXT_RES_On.ForeColor = Color.DimGray
                TXT_RES_Off.ForeColor = Color.White
            End If

            BTN_SwitchSelector.Enabled = True

            GroupBox_InfoSphere.ForeColor = Color.White
            Label_SphereCenter.ForeColor = Color.White
            Value_CenterStarSystem.ForeColor = Color.DodgerBlue
            TrackBar_SphereTradeRadius.Enabled = True
            TrackBar_SphereRadius.Enabled = True
            TrackBar_TradeRadius.Enabled = True

            Label_SphereRange.ForeColor = Color.White
            Label_TradeRange.ForeColor = Color.White
            Label_Efficiency.ForeColor = Color.White
            CB_TradeEff.Enabled = True

            ' Picks the range coloring by whichever slider is visible at this moment; the block
            ' further down may change visibility and reapplies the coloring afterwards.
            If TrackBar_SphereTradeRadius.Visible = True Then
                Color_Ranges_Regler1()
            Else
                Color_Ranges_Regler2()
            End If

        Else
            BTN_StartService.BackColor = Color.Gray
            Label_UpdateMarkets.ForeColor = Color.Gray
            Label_UpdateManagement.ForeColor = Color.Gray
            TXT_UpdateAllInSphere.ForeColor = Color.Gray
            TXT_Update_VisitedOnly.ForeColor = Color.Gray
            TXT_Update_Automatic.ForeColor = Color.Gray
            TXT_Update_Manual.ForeColor = Color.Gray
            Label_DynamicCores.ForeColor = Color.Gray
            Label_POI.ForeColor = Color.Gray
            TXT_POI_All.ForeColor = Color.Gray
            TXT_POI_Off.ForeColor = Color.Gray
            TXT_RES_On.ForeColor = Color.Gray
            TXT_RES_Off.ForeColor = Color.Gray
            TXT_UnknownStations_Yes.ForeColor = Color.Gray
            TXT_UnknownStations_No.ForeColor = Color.Gray
            TXT_DynCPU_Off.ForeColor = Color.Gray
            TXT_DynCPU_On.ForeColor = Color.Gray
            BTN_SwitchSelector.Enabled = False
            GroupBox_InfoSphere.ForeColor = Color.DimGray
            Label_SphereCenter.ForeColor = Color.DimGray
            Value_CenterStarSystem.ForeColor = Color.DimGray
            TrackBar_SphereTradeRadius.Enabled = False
            TrackBar_SphereRadius.Enabled = False
            TrackBar_TradeRadius.Enabled = False
            Label_SphereRange.ForeColor = Color.DimGray
            Label_UnknownStations.ForeColor = Color.DimGray
            Label_RES.ForeColor = Color.DimGray
            Label_TradeRange.ForeColor = Color.DimGray
            Label_Efficiency.ForeColor = Color.DimGray
            Value_SphereRange.ForeColor = Color.DimGray
            Value_TradeRange.ForeColor = Color.DimGray
            CB_TradeEff.Enabled = False
        End If

        ' Hides the highlight marker and resets every caption background to black, so no row stays
        ' highlighted when the page is shown.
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

        Label_RES.BackColor = Color.Black
        TXT_RES_On.BackColor = Color.Black
        TXT_RES_Off.BackColor = Color.Black

        Label_DynamicCores.BackColor = Color.Black
        TXT_DynCPU_Off.BackColor = Color.Black
        TXT_DynCPU_On.BackColor = Color.Black

        ' Slider steps are 50 LY for the sphere and 25 LY for trade, so 250 LY gives 5 and 100 LY
        ' gives 4. The quotient is a Double converted with round-half-to-even: 275 gives 5.5 and
        ' becomes 6, 225 gives 4.5 and becomes 4. A result outside a trackbar's Minimum..Maximum
        ' throws ArgumentOutOfRangeException.
        TrackBar_SphereRadius.Value = Player.InformationSphere_Radius / 50
        TrackBar_TradeRadius.Value = Player.Trade_Range / 25
        TrackBar_SphereTradeRadius.Value = Player.InformationSphere_Radius / 50
        Value_SphereRange.Text = CStr(Player.InformationSphere_Radius) & " LY"
        Value_TradeRange.Text = CStr(Player.Trade_Range) & " LY"

        ' The single combined slider is used only when the trade range is exactly half the sphere
        ' radius. For example, 200 and 100 show the combined slider, while 200 and 75 show the two
        ' separate sliders.
        If Player.InformationSphere_Radius / 2 <> Player.Trade_Range Then

            ' Separate sliders pair the regler1 image with Color_Ranges_Regler2, and the combined
            ' slider pairs regler2 with Color_Ranges_Regler1; keep these pairings together when
            ' editing.
            BTN_SwitchSelector.Image = My.Resources.regler1
            TrackBar_SphereTradeRadius.Visible = False
            TrackBar_SphereRadius.Value = Player.InformationSphere_Radius / 50
            TrackBar_TradeRadius.Value = Player.Trade_Range / 25
            TrackBar_SphereRadius.Visible = True
            TrackBar_TradeRadius.Visible = True
            Color_Ranges_Regler2()

        Else

            BTN_SwitchSelector.Image = My.Resources.regler2
            TrackBar_SphereTradeRadius.Value = Player.InformationSphere_Radius / 50
            TrackBar_SphereTradeRadius.Visible = True
            TrackBar_SphereRadius.Visible = False
            TrackBar_TradeRadius.Visible = False
            Color_Ranges_Regler1()

        End If

        ' The button reads as a stop command only when the relay is both activated and in
        ' automatic update mode. Otherwise it offers start and is colored only if the service is
        ' switched on. The tray setup tooltip follows the same condition.
        If Player.Relay_Activated = True And Player.Relay_UpdateManagement = True Then
            BTN_StartService.Text = CL_StopService
            BTN_StartService.BackColor = VELRELIN_Color
            ToolTip1.SetToolTip(BTN_TraySetup, "Stop the VELRELIN-Relay service to access tray setup")
        Else
            BTN_StartService.Text = CL_StartService
            BTN_StartService.BackColor = If(Player.Relay_Service = True, VELRELIN_Color, Color.Gray)
            ToolTip1.SetToolTip(BTN_TraySetup, "Access VELRELIN-Relay tray application setup")
        End If

        ' Column 2 of the star table for Current.StarID supplies the centre system's display text.
        Value_CenterStarSystem.Text = Ar_DBStars(Current.StarID, 2)
        ' Shows the shared status string without its "RELAY: " prefix.
        TXT_Status.Text = Replace(EDDB_Status, "RELAY: ", "")

        ' Fills the list once with 5 % to 95 % in steps of 5 (19 entries); the count check stops
        ' repeated calls from adding duplicates.
        If CB_TradeEff.Items.Count = 0 Then
            For a = 1 To 19
                CB_TradeEff.Items.Add(CStr(a * 5) & " %")
            Next
        End If

        ' Maps the stored threshold to a list index as threshold / 5 - 1, so 30 selects index 5,
        ' "30 %". Values must lie between 5 and 95 or the index is out of range and throws. A
        ' non-multiple is rounded: 32 gives 5.4, which becomes index 5.
        CB_TradeEff.SelectedIndex = Player.Relay_TradeEfficiencyThreshold / 5 - 1

    End Sub

    ''' <summary>
    ''' Handles clicks on both the panel and the knob. It is ignored while the relay is activated,
    ''' but unlike the other switches it works when the service is off, since it is the switch that
    ''' turns the service on.
    ''' </summary>
    Private Sub Switch_Relay_OnOff_Click(sender As Object, e As EventArgs) Handles Switchpanel_Relay_OnOff.Click, Switch_Relay_OnOff.Click

        If Player.Relay_Activated = True Then Exit Sub
        Play_Click()

        ' The direction comes only from where the knob sits: at 3 it slides on, and at any other
        ' position it slides off.
        If Switch_Relay_OnOff.Left = 3 Then

            ' Animates in 17 frames (3, 5, ... 35) with a 5 ms pause each. DoEvents lets the form
            ' paint between frames, and the UI thread is held for the whole slide.
            For a = 3 To 35 Step 2
                Switch_Relay_OnOff.Left = a
                Application.DoEvents()
                Thread.Sleep(5)
                Switchpanel_Relay_OnOff.Invalidate()
            Next a

            ' The setting is stored only after the slide completes, and the labels are recolored
            ' to match.
            Player.Relay_Service = True
            TXT_Service_On.ForeColor = Color.White
            TXT_Service_Off.ForeColor = Color.DimGray

        Else

            For a = 35 To 3 Step -2
                Switch_Relay_OnOff.Left = a
                Application.DoEvents()
                Thread.Sleep(5)
                Switchpanel_Relay_OnOff.Invalidate()
            Next a

            Player.Relay_Service = False
            TXT_Service_On.ForeColor = Color.DimGray
            TXT_Service_Off.ForeColor = Color.White

        End If

        ' Clamp to 50–500 LY and 25–200 LY, which is 1 to 10 and 1 to 8 slider steps. Show_RelayUI
        ' writes these values straight into the trackbars.
        If Player.InformationSphere_Radius > 500 Then Player.InformationSphere_Radius = 500
        If Player.InformationSphere_Radius < 50 Then Player.InformationSphere_Radius = 50
        If Player.Trade_Range > 200 Then Player.Trade_Range = 200
        If Player.Trade_Range < 25 Then Player.Trade_Range = 25

        ' Enables or grays the dependent controls in the same way as Show_RelayUI. This branch
        ' also sets Label_RES and Label_UnknownStations to White, which Show_RelayUI's enabled
        ' branch leaves as they are.
        If Player.Relay_Service = True Then

            BTN_StartService.BackColor = VELRELIN_Color

            Label_UpdateManagement.ForeColor = Color.White

            If Player.Relay_UpdateManagement = True Then

                TXT_Update_Automatic.ForeColor = Color.White
                TXT_Update_Manual.ForeColor = Color.DimGray

            Else

                TXT_Update_Automatic.ForeColor = Color.DimGray
                TXT_Update_Manual.ForeColor = Color.White

            End If

            Label_UpdateMarkets.ForeColor = Color.White

            If Player.Relay_Update_Sphere = True Then

                TXT_UpdateAllInSphere.ForeColor = Color.White
                TXT_Update_VisitedOnly.ForeColor = Color.DimGray

            Else

                TXT_UpdateAllInSphere.ForeColor = Color.DimGray
                TXT_Update_VisitedOnly.ForeColor = Color.White

            End If

            Label_DynamicCores.ForeColor = Color.White

            If Player.Relay_UnknownStations = True Then

                TXT_UnknownStations_No.ForeColor = Color.DimGray
                TXT_UnknownStations_Yes.ForeColor = Color.White

            Else

                TXT_UnknownStations_No.ForeColor = Color.White
                TXT_UnknownStations_Yes.ForeColor = Color.DimGray

            End If

            If DynamicCores = True Then

                TXT_DynCPU_Off.ForeColor = Color.DimGray
                TXT_DynCPU_On.ForeColor = Color.White

            Else

                TXT_DynCPU_Off.ForeColor = Color.White
                TXT_DynCPU_On.ForeColor = Color.DimGray

            End If

            If Player.Relay_MiningSites = True Then

                TXT_RES_Off.ForeColor = Color.DimGray
                TXT_RES_On.ForeColor = Color.White

            Else

                TXT_RES_Off.ForeColor = Color.White
                TXT_RES_On.ForeColor = Color.DimGray

            End If

            Label_POI.ForeColor = Color.White
            Label_RES.ForeColor = Color.White

            If Player.Relay_AddAttractions <> 0 Then

                TXT_POI_All.ForeColor = Color.White
                TXT_POI_Off.ForeColor = Color.DimGray

            Else

                TXT_POI_All.ForeColor = Color.DimGray
                TXT_POI_Off.ForeColor = Color.White

            End If

            BTN_SwitchSelector.Enabled = True

            GroupBox_InfoSphere.ForeColor = Color.White
            Label_SphereCenter.ForeColor = Color.White
            Value_CenterStarSystem.ForeColor = Color.DodgerBlue
            TrackBar_SphereTradeRadius.Enabled = True
            TrackBar_SphereRadius.Enabled = True
            TrackBar_TradeRadius.Enabled = True
            Label_SphereRange.ForeColor = Color.White
            Label_TradeRange.ForeColor = Color.White
            Label_Efficiency.ForeColor = Color.White
            Label_UnknownStations.ForeColor = Color.White
            CB_TradeEff.Enabled = True

            ' The coloring again follows whichever range slider is currently visible; visibility
            ' itself is not changed here.
            If TrackBar_SphereTradeRadius.Visible = True Then
                Color_Ranges_Regler1()
            Else
                Color_Ranges_Regler2()
            End If

        Else

            BTN_StartService.BackColor = Color.Gray
            Label_UpdateMarkets.ForeColor = Color.Gray
            Label_UpdateManagement.ForeColor = Color.Gray
            TXT_UpdateAllInSphere.ForeColor = Color.Gray
            TXT_Update_VisitedOnly.ForeColor = Color.Gray
            TXT_Update_Automatic.ForeColor = Color.Gray
            TXT_Update_Manual.ForeColor = Color.Gray
            Label_DynamicCores.ForeColor = Color.Gray
            Label_POI.ForeColor = Color.Gray
            TXT_POI_All.ForeColor = Color.Gray
            TXT_POI_Off.ForeColor = Color.Gray
            TXT_DynCPU_Off.ForeColor = Color.Gray
            TXT_DynCPU_On.ForeColor = Color.Gray
            Label_RES.ForeColor = Color.Gray
            TXT_RES_Off.ForeColor = Color.Gray
            TXT_RES_On.ForeColor = Color.Gray
            TXT_UnknownStations_Yes.ForeColor = Color.Gray
            TXT_UnknownStations_No.ForeColor = Color.Gray
            BTN_SwitchSelector.Enabled = False

            GroupBox_InfoSphere.ForeColor = Color.DimGray
            Label_SphereCenter.ForeColor = Color.DimGray
            Value_CenterStarSystem.ForeColor = Color.DimGray
            TrackBar_SphereTradeRadius.Enabled = False
            TrackBar_SphereRadius.Enabled = False
            TrackBar_TradeRadius.Enabled = False
            Label_SphereRange.ForeColor = Color.DimGray
            Label_TradeRange.ForeColor = Color.DimGray
            Label_Efficiency.ForeColor = Color.DimGray
            Label_UnknownStations.ForeColor = Color.DimGray
            Value_SphereRange.ForeColor = Color.DimGray
            Value_TradeRange.ForeColor = Color.DimGray
            CB_TradeEff.Enabled = False

        End If

        ' Persists the new service state and any range values changed by the clamps above.
        Save_Player_Data()

    End Sub

    ''' <summary>
    ''' Switches between automatic and manual updates. It does nothing while the relay is activated
    ''' or the service is off.
    ''' </summary>
    Private Sub Switch_Relay_AutoManual_Click(sender As Object, e As EventArgs) Handles Switchpanel_Relay_AutoManual.Click, Switch_Relay_AutoManual.Click

        If Player.Relay_Activated = True Then Exit Sub
        If Player.Relay_Service = False Then Exit Sub
        Play_Click()

        If Switch_Relay_AutoManual.Left = 3 Then

            For a = 3 To 35 Step 2
                Switch_Relay_AutoManual.Left = a
                Application.DoEvents()
                Thread.Sleep(5)
                Switchpanel_Relay_AutoManual.Invalidate()
            Next a

            ' True means automatic. Show_RelayUI combines this field with Relay_Activated to
            ' choose the start/stop button text.
            Player.Relay_UpdateManagement = True
            TXT_Update_Manual.ForeColor = Color.DimGray
            TXT_Update_Automatic.ForeColor = Color.White

        Else

            For a = 35 To 3 Step -2
                Switch_Relay_AutoManual.Left = a
                Application.DoEvents()
                Thread.Sleep(5)
                Switchpanel_Relay_AutoManual.Invalidate()
            Next a

            Player.Relay_UpdateManagement = False
            TXT_Update_Manual.ForeColor = Color.White
            TXT_Update_Automatic.ForeColor = Color.DimGray

        End If

        Save_Player_Data()

    End Sub

    ''' <summary>
    ''' Chooses whether updates cover every market in the sphere or only visited ones. It uses the
    ''' same activation and service gates as the other dependent switches.
    ''' </summary>
    Private Sub Switch_Relay_VisitedSphere_Click(sender As Object, e As EventArgs) Handles Switchpanel_Relay_VisitedSphere.Click, Switch_Relay_VisitedSphere.Click

        If Player.Relay_Activated = True Then Exit Sub
        If Player.Relay_Service = False Then Exit Sub
        Play_Click()

        If Switch_Relay_VisitedSphere.Left = 3 Then

            For a = 3 To 35 Step 2
                Switch_Relay_VisitedSphere.Left = a
                Application.DoEvents()
                Thread.Sleep(5)
                Switchpanel_Relay_VisitedSphere.Invalidate()
            Next a

            ' True selects all markets in the sphere, and False selects visited only.
            Player.Relay_Update_Sphere = True
            TXT_UpdateAllInSphere.ForeColor = Color.White
            TXT_Update_VisitedOnly.ForeColor = Color.DimGray

        Else

            For a = 35 To 3 Step -2
                Switch_Relay_VisitedSphere.Left = a
                Application.DoEvents()
                Thread.Sleep(5)
                Switchpanel_Relay_VisitedSphere.Invalidate()
            Next a

            Player.Relay_Update_Sphere = False
            TXT_UpdateAllInSphere.ForeColor = Color.DimGray
            TXT_Update_VisitedOnly.ForeColor = Color.White

        End If

        Save_Player_Data()

    End Sub

    ''' <summary>
    ''' Turns attractions on or off. It is gated like the other dependent switches.
    ''' </summary>
    Private Sub Switch_Relay_AttractionsNoYes_Click(sender As Object, e As EventArgs) Handles Switchpanel_Relay_AttractionsNoYes.Click, Switch_Relay_AttractionsNoYes.Click

        If Player.Relay_Activated = True Then Exit Sub
        If Player.Relay_Service = False Then Exit Sub
        Play_Click()

        If Switch_Relay_AttractionsNoYes.Left = 3 Then

            For a = 3 To 35 Step 2
                Switch_Relay_AttractionsNoYes.Left = a
                Application.DoEvents()
                Thread.Sleep(5)
                Switchpanel_Relay_AttractionsNoYes.Invalidate()
            Next a

            ' Stored as the number 1 rather than a Boolean; Show_RelayUI accepts any nonzero value
            ' as on.
            Player.Relay_AddAttractions = 1
            TXT_POI_All.ForeColor = Color.White
            TXT_POI_Off.ForeColor = Color.DimGray

        Else

            For a = 35 To 3 Step -2
                Switch_Relay_AttractionsNoYes.Left = a
                Application.DoEvents()
                Thread.Sleep(5)
                Switchpanel_Relay_AttractionsNoYes.Invalidate()
            Next a

            Player.Relay_AddAttractions = 0
            TXT_POI_All.ForeColor = Color.DimGray
            TXT_POI_Off.ForeColor = Color.White

        End If

        Save_Player_Data()

    End Sub

    ''' <summary>
    ''' Turns unknown stations on or off. It is gated like the other dependent switches.
    ''' </summary>
    Private Sub Switch_Relay_UnknownStations_Click(sender As Object, e As EventArgs) Handles Switchpanel_Relay_UnknownStations.Click, Switch_Relay_UnknownStations.Click

        If Player.Relay_Activated = True Then Exit Sub
        If Player.Relay_Service = False Then Exit Sub
        Play_Click()

        If Switch_Relay_UnknownStations.Left = 3 Then

            For a = 3 To 35 Step 2
                Switch_Relay_UnknownStations.Left = a
                Application.DoEvents()
                Thread.Sleep(5)
                Switchpanel_Relay_UnknownStations.Invalidate()
            Next a

            ' The Yes label is lit for True and the No label for False, the same pairing
            ' Show_RelayUI uses.
            Player.Relay_UnknownStations = True
            TXT_UnknownStations_Yes.ForeColor = Color.White
            TXT_UnknownStations_No.ForeColor = Color.DimGray

        Else

            For a = 35 To 3 Step -2
                Switch_Relay_UnknownStations.Left = a
                Application.DoEvents()
                Thread.Sleep(5)
                Switchpanel_Relay_UnknownStations.Invalidate()
            Next a

            Player.Relay_UnknownStations = False
            TXT_UnknownStations_Yes.ForeColor = Color.DimGray
            TXT_UnknownStations_No.ForeColor = Color.White

        End If

        Save_Player_Data()

    End Sub

    ''' <summary>
    ''' Turns mining sites on or off. It is gated like the other dependent switches.
    ''' </summary>
    Private Sub Switch_Relay_RES_Click(sender As Object, e As EventArgs) Handles Switchpanel_Relay_RESOnOff.Click, Switch_Relay_RESOnOff.Click

        If Player.Relay_Activated = True Then Exit Sub
        If Player.Relay_Service = False Then Exit Sub
        Play_Click()

        If Switch_Relay_RESOnOff.Left = 3 Then

            For a = 3 To 35 Step 2
                Switch_Relay_RESOnOff.Left = a
                Application.DoEvents()
                Thread.Sleep(5)
                Switchpanel_Relay_RESOnOff.Invalidate()
            Next a

            ' Writes Relay_MiningSites, the field Show_RelayUI reads to place the RES knob.
            Player.Relay_MiningSites = True
            TXT_RES_On.ForeColor = Color.White
            TXT_RES_Off.ForeColor = Color.DimGray

        Else

            For a = 35 To 3 Step -2
                Switch_Relay_RESOnOff.Left = a
                Application.DoEvents()
                Thread.Sleep(5)
                Switchpanel_Relay_RESOnOff.Invalidate()
            Next a

            Player.Relay_MiningSites = False
            TXT_RES_On.ForeColor = Color.DimGray
            TXT_RES_Off.ForeColor = Color.White

        End If

        ' Every handler that reaches its end saves immediately, so each toggle is persisted on its
        ' own.
        Save_Player_Data()

    End Sub

End Class
