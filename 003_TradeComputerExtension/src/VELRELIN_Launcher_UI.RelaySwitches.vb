' Shows and edits the launcher's relay settings: Show_RelayUI copies Player's relay options into
' slide switches, label colours, range trackbars, the efficiency list and status text, and each
' click handler toggles one option. A switch knob's Left encodes its state, 35 for on and 3 for
' off. The handlers read that position, not the Player field, to pick a direction, so Show_RelayUI
' must first bring knob and data into line. Each handler slides the knob, writes Player and calls
' Save_Player_Data. Changes are refused while Player.Relay_Activated is set or StandbyGif is
' visible, and all but the service switch also need Player.Relay_Service on.
Imports System.Threading
Partial Public Class VELRELIN_Launcher_UI
    Inherits System.Windows.Forms.Form
#Region "Relay UI"
    ''' <summary>
    ''' Rebuilds the whole relay page from Player and form state. It also writes back into Player by
    ''' clamping the sphere and trade radii, so displaying the page can change values that a later
    ''' Save_Player_Data would store.
    ''' </summary>
    Public Sub Show_RelayUI()
        ' A StarID of 0 is treated as unset: the center star lookup near the end of this method
        ' uses a fixed default then, and Current.StarID stays as the launcher set it.
        Dim CenterStarID As Integer = Current.StarID
        If CenterStarID = 0 Then CenterStarID = 17072
        ' UI: Relay
        '-------------------------------------------------------------------------------------------------------------------
        Relay_TempRadius = Player.InformationSphere_Radius
        '-------------------------------------------------------------------------------------------------------------------
        ' Relay activated
        If Player.Relay_Service = True Then
            ' Left 35 is the on position and 3 the off position for every switch knob on this
            ' page. The click handlers test Left = 3 to choose the slide direction, so each knob
            ' position set here must match its Player flag or the next click would slide the wrong
            ' way.
            Switch_Relay_OnOff.Left = 35
            TXT_RelayService_On.ForeColor = Color.White
            TXT_RelayService_Off.ForeColor = Color.DimGray
        Else
            Switch_Relay_OnOff.Left = 3
            TXT_RelayService_On.ForeColor = Color.DimGray
            TXT_RelayService_Off.ForeColor = Color.White
        End If
        '-------------------------------------------------------------------------------------------------------------------
        ' Relay Update-Management
        ' Auto
        If Player.Relay_UpdateManagement = True Then
            Switch_Relay_AutoManual.Left = 35
            TXT_Update_Automatic.ForeColor = Color.White
            TXT_Update_Manual.ForeColor = Color.DimGray
        Else
            Switch_Relay_AutoManual.Left = 3
            TXT_Update_Automatic.ForeColor = Color.DimGray
            TXT_Update_Manual.ForeColor = Color.White
        End If
        '-------------------------------------------------------------------------------------------------------------------
        ' Relay Update-Sphere
        ' All stations in sphere
        If Player.Relay_Update_Sphere = True Then
            Switch_Relay_VisitedSphere.Left = 35
            TXT_UpdateAllInSphere.ForeColor = Color.White
            TXT_Update_VisitedOnly.ForeColor = Color.DimGray
        Else
            Switch_Relay_VisitedSphere.Left = 3
            TXT_UpdateAllInSphere.ForeColor = Color.DimGray
            TXT_Update_VisitedOnly.ForeColor = Color.White
        End If
        '-------------------------------------------------------------------------------------------------------------------
        ' Relay Attractions
        ' Yes
        If Not Player.Relay_AddAttractions = 0 Then
            ' Relay_AddAttractions is numeric and any nonzero value counts as on here, although
            ' the attractions handler only ever stores 1 or 0.
            Switch_Relay_AttractionsNoYes.Left = 35
            TXT_POI_All.ForeColor = Color.White
            TXT_POI_Off.ForeColor = Color.DimGray
        Else
            Switch_Relay_AttractionsNoYes.Left = 3
            TXT_POI_All.ForeColor = Color.DimGray
            TXT_POI_Off.ForeColor = Color.White
        End If
        '-------------------------------------------------------------------------------------------------------------------
        ' Relay Unknown stations flag
        ' Yes
        If Player.Relay_UnknownStations = True Then
            Switch_Relay_UnknownStations.Left = 35
            TXT_UnknownStations_Yes.ForeColor = Color.White
            TXT_UnknownStations_No.ForeColor = Color.DimGray
        Else
            Switch_Relay_UnknownStations.Left = 3
            TXT_UnknownStations_Yes.ForeColor = Color.DimGray
            TXT_UnknownStations_No.ForeColor = Color.White
        End If
        '-------------------------------------------------------------------------------------------------------------------
        ' Mining sites
        ' On
        If Player.Relay_MiningSites = True Then
            Switch_Relay_RESOnOff.Left = 35
            TXT_RES_On.ForeColor = Color.White
            TXT_RES_Off.ForeColor = Color.DimGray
        Else
            Switch_Relay_RESOnOff.Left = 3
            TXT_RES_On.ForeColor = Color.DimGray
            TXT_RES_Off.ForeColor = Color.White
        End If
        '-------------------------------------------------------------------------------------------------------------------
        ' Dynamic cores
        ' On
        If DynamicCores = True Then
            ' DynamicCores is read directly rather than from Player, and nothing in this file
            ' changes it; this block only reflects its current value.
            Switch_Relay_DynCPU.Left = 35
            TXT_DynCPU_On.ForeColor = Color.White
            TXT_DynCPU_Off.ForeColor = Color.DimGray
        Else
            Switch_Relay_DynCPU.Left = 3
            TXT_DynCPU_On.ForeColor = Color.DimGray
            TXT_DynCPU_Off.ForeColor = Color.White
        End If
        '-------------------------------------------------------------------------------------------------------------------
        ' Show logfile: button background
        RELAY_OptLogFile.BackColor = SetOption(RelayLog)
        '-------------------------------------------------------------------------------------------------------------------
        ' Switch-panel color
        Switchpanel_Relay_OnOff.Invalidate()
        ' These repaint requests follow the knob moves above so each switch panel redraws for the
        ' new positions; the click handlers do the same on every animation step.
        Switchpanel_Relay_AutoManual.Invalidate()
        Switchpanel_Relay_VisitedSphere.Invalidate()
        Switchpanel_Relay_AttractionsNoYes.Invalidate()
        Switchpanel_Relay_UnknownStations.Invalidate()
        Switchpanel_Relay_RESOnOff.Invalidate()
        Switchpanel_Relay_DynCPU.Invalidate()
        '-------------------------------------------------------------------------------------------------------------------
        ' Start/Stop relay serivce
        ' Relay service on
        If Player.Relay_Service = True Then
            ' With the service on, the per-option colours set above are applied again and the
            ' dependent controls are enabled. With it off, the else branch greys them all,
            ' replacing the colours the earlier blocks chose.
            BTN_StartService.BackColor = VELRELIN_Color
            ' Update management
            Label_UpdateManagement.ForeColor = Color.White
            If Player.Relay_UpdateManagement = True Then
                TXT_Update_Automatic.ForeColor = Color.White
                TXT_Update_Manual.ForeColor = Color.DimGray
            Else
                TXT_Update_Automatic.ForeColor = Color.DimGray
                TXT_Update_Manual.ForeColor = Color.White
            End If
            ' Update sphere
            Label_UpdateMarkets.ForeColor = Color.White
            If Player.Relay_Update_Sphere = True Then
                TXT_UpdateAllInSphere.ForeColor = Color.White
                TXT_Update_VisitedOnly.ForeColor = Color.DimGray
            Else
                TXT_UpdateAllInSphere.ForeColor = Color.DimGray
                TXT_Update_VisitedOnly.ForeColor = Color.White
            End If
            ' Dyn CPU
            Label_DynamicCores.ForeColor = Color.White
            If DynamicCores = True Then
                TXT_DynCPU_Off.ForeColor = Color.DimGray
                TXT_DynCPU_On.ForeColor = Color.White
            Else
                TXT_DynCPU_Off.ForeColor = Color.White
                TXT_DynCPU_On.ForeColor = Color.DimGray
            End If
            ' Attractions layer 
            Label_POI.ForeColor = Color.White
            If Not Player.Relay_AddAttractions = 0 Then
                TXT_POI_All.ForeColor = Color.White
                TXT_POI_Off.ForeColor = Color.DimGray
            Else
                TXT_POI_All.ForeColor = Color.DimGray
                TXT_POI_Off.ForeColor = Color.White
            End If
            ' Unknown stations
            If Player.Relay_UnknownStations = True Then
                TXT_UnknownStations_Yes.ForeColor = Color.White
                TXT_UnknownStations_No.ForeColor = Color.DimGray
            Else
                TXT_UnknownStations_Yes.ForeColor = Color.DimGray
                TXT_UnknownStations_No.ForeColor = Color.White
            End If
            ' RES
            If Player.Relay_MiningSites = True Then
                TXT_RES_On.ForeColor = Color.White
                TXT_RES_Off.ForeColor = Color.DimGray
            Else
                TXT_RES_On.ForeColor = Color.DimGray
                TXT_RES_Off.ForeColor = Color.White
            End If
            ' Allow selection
            BTN_SwitchSelector.Enabled = True
            '-------------------------------------------------------------------------------------------------------------------
            ' Sphere stats
            GroupBox_InfoSphere.ForeColor = Color.White
            Label_SphereCenter.ForeColor = Color.White
            Value_CenterStarSystem.ForeColor = Color.DodgerBlue
            TrackBar_SphereTradeRadius.Enabled = True
            ' All three trackbars are enabled whichever of them is visible, so the layout chosen
            ' further down can be used without enabling anything again.
            TrackBar_SphereRadius.Enabled = True
            TrackBar_TradeRadius.Enabled = True
            Label_SphereRange.ForeColor = Color.White
            Label_TradeRange.ForeColor = Color.White
            Label_Efficiency.ForeColor = Color.White
            CB_TradeEff.Enabled = True
            ' Range selection
            If TrackBar_SphereTradeRadius.Visible = True Then
                ' Chooses the colour routine from the trackbar layout left over from the previous
                ' display. The range block further down sets the layout again from the current
                ' radii and calls the matching routine, so that later call decides the final
                ' colours.
                Color_Ranges_Regler1()
            Else
                Color_Ranges_Regler2()
            End If
        Else
            ' Both branches of the service-button block further down set VELRELIN_Color again, so this
            ' grey does not stay on the button.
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
            ' Prohibit selection
            BTN_SwitchSelector.Enabled = False
            ' Sphere stats
            GroupBox_InfoSphere.ForeColor = Color.DimGray
            Label_SphereCenter.ForeColor = Color.DimGray
            Value_CenterStarSystem.ForeColor = Color.DimGray
            ' Disabling the trackbars and CB_TradeEff stops the radii and the efficiency threshold
            ' from being edited while the service is off.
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
        '-------------------------------------------------------------------------------------------------------------------
        ' Remove highlighting
        Relay_Highlight.Visible = False
        '-------------------------------------------------------------------------------------------------------------------
        ' Deactivate highlighting
        Label_Service.BackColor = Color.Black
        ' Every label and option text goes back to a black background in both service states,
        ' clearing any highlight left on them.
        TXT_RelayService_Off.BackColor = Color.Black
        TXT_RelayService_On.BackColor = Color.Black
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
        'Control: max sphere radius 500 LY
        If Player.InformationSphere_Radius > 500 Then Player.InformationSphere_Radius = 500
        'Control: min sphere radius 50 LY
        If Player.InformationSphere_Radius < 50 Then Player.InformationSphere_Radius = 50
        'Control: max trade radius 200 LY
        If Player.Trade_Range > 200 Then Player.Trade_Range = 200
        'Control: min trade radius 25 LY
        If Player.Trade_Range < 25 Then Player.Trade_Range = 25
        ' Show sphere radius
        Value_SphereRange.Text = Player.InformationSphere_Radius & " LY"
        ' Show trade radius
        Value_TradeRange.Text = Player.Trade_Range & " LY"
        ' Switch unfolding
        If ((Player.InformationSphere_Radius / 2) <> (Player.Trade_Range)) = True Then
            ' Separate sliders are shown when the trade range is not exactly half the sphere
            ' radius. Example: sphere 300 and trade 100 LY give a sphere bar of 300 / 50 = 6 and a
            ' trade bar of 100 / 25 = 4, while 300 and 150 LY take the else branch and show one
            ' combined bar at 6. The clamps above keep these quotients within 1 to 10 and 1 to 8.
            BTN_SwitchSelector.Image = My.Resources.regler1
            ' The visibility set here is what the Visible test on TrackBar_SphereTradeRadius reads
            ' the next time the service block or the service switch handler picks a colour
            ' routine.
            TrackBar_SphereTradeRadius.Visible = False
            'Load range setting
            TrackBar_SphereRadius.Value = Player.InformationSphere_Radius / 50
            ' The / divisions return Doubles, which are rounded to the nearest even integer when
            ' assigned to Value. A radius that is not a multiple of its step therefore lands on a
            ' nearby tick: 275 / 50 = 5.5 gives 6, and 225 / 50 = 4.5 gives 4.
            TrackBar_TradeRadius.Value = Player.Trade_Range / 25
            TrackBar_SphereRadius.Visible = True
            TrackBar_TradeRadius.Visible = True
            ' The separate bars pair with Color_Ranges_Regler2 and the combined bar pairs with
            ' Color_Ranges_Regler1, the same pairing the visibility test uses earlier in this
            ' method.
            Color_Ranges_Regler2()
        Else
            ' In combined mode the bar holds only the sphere radius and the trade range is implied
            ' as half of it. With a 400 LY sphere the bar reads 8, and this branch is reached only
            ' if the trade range is already 200 LY.
            BTN_SwitchSelector.Image = My.Resources.regler2
            'Load range setting
            TrackBar_SphereTradeRadius.Value = Player.InformationSphere_Radius / 50
            TrackBar_SphereTradeRadius.Visible = True
            TrackBar_SphereRadius.Visible = False
            TrackBar_TradeRadius.Visible = False
            Color_Ranges_Regler1()
        End If
        ' Service button
        If Player.Relay_Activated = True And Player.Relay_UpdateManagement = True Then
            ' STOP SERVICE is offered only when the relay is activated and updates are automatic;
            ' every other combination shows START SERVICE. Both branches give the button
            ' VELRELIN_Color.
            BTN_StartService.Text = "STOP SERVICE"
            BTN_StartService.BackColor = VELRELIN_Color
            ToolTip1.SetToolTip(BTN_TraySetup, "Stop the VELRELIN-Relay service to access tray setup")
        Else
            BTN_StartService.Text = "START SERVICE"
            BTN_StartService.BackColor = VELRELIN_Color
            ToolTip1.SetToolTip(BTN_TraySetup, "Access VELRELIN-Relay tray application setup")
        End If
        ' Show center star
        If CenterStarID > AzDBStars Then
            ' An ID greater than AzDBStars is not looked up in Ar_DBStars. Instead the center is
            ' shown as UNKNOWN in red.
            Value_CenterStarSystem.Text = "UNKNOWN"
            Value_CenterStarSystem.ForeColor = Color.Red
            ' A disabled panel raises no Click, so Switch_Relay_OnOff_Click cannot be reached
            ' through this panel while the center star is unknown. Nothing in this method enables
            ' it again.
            Switchpanel_Relay_OnOff.Enabled = False
        Else
            ' Column 2 of the star's row supplies the displayed name. With an unset StarID of 0,
            ' the default ID from the top of this method is looked up here.
            Value_CenterStarSystem.Text = Ar_DBStars(CenterStarID, 2)
        End If
        ' Show last status
        TXT_Status.Text = Replace(EDDB_Status, "RELAY: ", "", 1, -1, CompareMethod.Binary)
        '-------------------------------------------------------------------------------------------------------------------
        ' Reset trade efficiency
        If CB_TradeEff.Items.Count = 0 Then
            ' The list is filled only on the first call, with 19 entries from 5 % to 95 % in steps
            ' of 5, so index k holds (k + 1) * 5 %. Later calls only change the selection.
            For t = 1 To 19 Step 1
                CB_TradeEff.Items.Add(t * 5 & " %")
            Next
        End If
        ' Maps the stored threshold back to a list index, so 25 gives 25 / 5 - 1 = 4, the 25 %
        ' entry. Thresholds from 5 to 95 map into 0 to 18. A threshold of 0 gives -1, which clears
        ' the selection, and anything further out makes the ComboBox throw
        ' ArgumentOutOfRangeException. Non-multiples of 5 are rounded: 27 gives 4.4, which becomes
        ' index 4.
        CB_TradeEff.SelectedIndex = (Player.Relay_TradeEfficiencyThreshold / 5) - 1
    End Sub
    '-------------------------------------------------------------------------------------------------------------------
    ' Switch on/off Relay service
    Private Sub Switch_Relay_OnOff_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Switch_Relay_OnOff.Click, Switchpanel_Relay_OnOff.Click
        ' prohibit changes if the relay is activated
        If Player.Relay_Activated = False Then
            ' Clicks are also ignored while StandbyGif is visible. In that case, as when the relay
            ' is activated, nothing is toggled or saved.
            If StandbyGif.Visible = False Then
                Play_Click()
                ' If service is turned off => turn it on
                If Switch_Relay_OnOff.Left = 3 Then
                    ' The knob slides through 3, 5, ..., 35, which is 17 positions with a 5 ms
                    ' pause at each. DoEvents lets the form handle pending messages, including
                    ' paints, between steps. The panel is invalidated at each step so it redraws
                    ' around the moving knob.
                    For i = 3 To 35 Step 2
                        Switch_Relay_OnOff.Left = i
                        Application.DoEvents()
                        Thread.Sleep(5)
                        Switchpanel_Relay_OnOff.Invalidate()
                    Next
                    ' Set option service on
                    Player.Relay_Service = True
                    ' Player.Relay_Service is written only after the slide ends, so the knob
                    ' position and the flag agree when Save_Player_Data runs.
                    TXT_RelayService_On.ForeColor = Color.White
                    TXT_RelayService_Off.ForeColor = Color.DimGray
                Else
                    ' Service is turned on => turn it off
                    For i = 35 To 3 Step -2
                        Switch_Relay_OnOff.Left = i
                        Application.DoEvents()
                        Thread.Sleep(5)
                        Switchpanel_Relay_OnOff.Invalidate()
                    Next
                    ' Set option service off
                    Player.Relay_Service = False
                    TXT_RelayService_On.ForeColor = Color.DimGray
                    TXT_RelayService_Off.ForeColor = Color.White
                End If
                '-------------------------------------------------------------------------------------------------------------------
                'Control: max sphere radius 500 LY
                If Player.InformationSphere_Radius > 500 Then Player.InformationSphere_Radius = 500
                'Control: min sphere radius 50 LY
                If Player.InformationSphere_Radius < 50 Then Player.InformationSphere_Radius = 50
                'Control: max trade radius 200 LY
                If Player.Trade_Range > 200 Then Player.Trade_Range = 200
                'Control: min trade radius 25 LY
                If Player.Trade_Range < 25 Then Player.Trade_Range = 25
                '-------------------------------------------------------------------------------------------------------------------
                ' Start/Stop relay serivce
                ' Relay service on
                If Player.Relay_Service = True Then
                    ' After clamping the radii to the same 50 to 500 and 25 to 200 LY limits as
                    ' Show_RelayUI, this handler only recolours and enables or disables the
                    ' dependent controls. It does not reload the trackbar values or change the
                    ' service button text.
                    BTN_StartService.BackColor = VELRELIN_Color
                    '-------------------------------------------------------------------------------------------------------------------
                    ' Update management
                    Label_UpdateManagement.ForeColor = Color.White
                    If Player.Relay_UpdateManagement = True Then
                        TXT_Update_Automatic.ForeColor = Color.White
                        TXT_Update_Manual.ForeColor = Color.DimGray
                    Else
                        TXT_Update_Automatic.ForeColor = Color.DimGray
                        TXT_Update_Manual.ForeColor = Color.White
                    End If
                    ' Update sphere
                    Label_UpdateMarkets.ForeColor = Color.White
                    If Player.Relay_Update_Sphere = True Then
                        TXT_UpdateAllInSphere.ForeColor = Color.White
                        TXT_Update_VisitedOnly.ForeColor = Color.DimGray
                    Else
                        TXT_UpdateAllInSphere.ForeColor = Color.DimGray
                        TXT_Update_VisitedOnly.ForeColor = Color.White
                    End If
                    ' Dyn CPU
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
                    ' Attractions layer 
                    Label_POI.ForeColor = Color.White
                    Label_RES.ForeColor = Color.White
                    If Not Player.Relay_AddAttractions = 0 Then
                        TXT_POI_All.ForeColor = Color.White
                        TXT_POI_Off.ForeColor = Color.DimGray
                    Else
                        TXT_POI_All.ForeColor = Color.DimGray
                        TXT_POI_Off.ForeColor = Color.White
                    End If
                    ' Allow selection
                    BTN_SwitchSelector.Enabled = True
                    '-------------------------------------------------------------------------------------------------------------------
                    ' Sphere stats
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
                    ' Range selection
                    If TrackBar_SphereTradeRadius.Visible = True Then
                        Color_Ranges_Regler1()
                    Else
                        Color_Ranges_Regler2()
                    End If
                Else
                    ' This Gray stays on the service button until Show_RelayUI runs again, because
                    ' nothing later in this handler sets the button colour.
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
                    TXT_UnknownStations_Yes.ForeColor = Color.Gray
                    TXT_UnknownStations_No.ForeColor = Color.Gray
                    Label_RES.ForeColor = Color.Gray
                    TXT_RES_Off.ForeColor = Color.Gray
                    TXT_RES_On.ForeColor = Color.Gray
                    ' Prohibit selection
                    BTN_SwitchSelector.Enabled = False
                    ' Sphere stats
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
                '-------------------------------------------------------------------------------------------------------------------
                'Save player datas
                Save_Player_Data()
            End If
        End If
    End Sub
    '-------------------------------------------------------------------------------------------------------------------
    ' Auto/Manual updates
    Private Sub Switch_Relay_AutoManual_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Switchpanel_Relay_AutoManual.Click, Switch_Relay_AutoManual.Click
        ' prohibit changes if the relay is activated or if the service is turned off
        If Player.Relay_Activated = False And Player.Relay_Service = True Then
            ' This point is reached only when the relay is not activated and the service is on, so
            ' the switch cannot move while its texts are greyed out. The standby check then also
            ' blocks clicks during standby.
            If StandbyGif.Visible = False Then
                Play_Click()
                ' If automatic = off, turn to on
                If Switch_Relay_AutoManual.Left = 3 Then
                    ' Same 17-step slide as the service switch. Only this knob,
                    ' Player.Relay_UpdateManagement and its two option texts change before the
                    ' save.
                    For i = 3 To 35 Step 2
                        Switch_Relay_AutoManual.Left = i
                        Application.DoEvents()
                        Thread.Sleep(5)
                        Switchpanel_Relay_AutoManual.Invalidate()
                    Next
                    ' Set option automatic on
                    Player.Relay_UpdateManagement = True
                    ' True means automatic updates. Together with Relay_Activated, this flag
                    ' decides whether Show_RelayUI labels the service button STOP SERVICE.
                    TXT_Update_Manual.ForeColor = Color.DimGray
                    TXT_Update_Automatic.ForeColor = Color.White
                Else
                    For i = 35 To 3 Step -2
                        Switch_Relay_AutoManual.Left = i
                        Application.DoEvents()
                        Thread.Sleep(5)
                        Switchpanel_Relay_AutoManual.Invalidate()
                    Next
                    ' Set option automatic off
                    Player.Relay_UpdateManagement = False
                    TXT_Update_Manual.ForeColor = Color.White
                    TXT_Update_Automatic.ForeColor = Color.DimGray
                End If
                '-------------------------------------------------------------------------------------------------------------------
                'Save player datas
                Save_Player_Data()
            End If
        End If
    End Sub
    '-------------------------------------------------------------------------------------------------------------------
    ' All/Visited stations in sphere
    Private Sub Switch_Relay_VisitedSphere_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Switchpanel_Relay_VisitedSphere.Click, Switch_Relay_VisitedSphere.Click
        ' prohibit changes if the relay is activated or if the service is turned off
        If Player.Relay_Activated = False And Player.Relay_Service = True Then
            ' Same guards as the update-management switch: no effect while the relay is activated,
            ' while the service is off, or during standby.
            If StandbyGif.Visible = False Then
                Play_Click()
                ' If switch is off, turn to on
                If Switch_Relay_VisitedSphere.Left = 3 Then
                    ' The direction comes from the knob position, not from
                    ' Player.Relay_Update_Sphere, so the knob must already reflect the flag, as
                    ' Show_RelayUI arranges.
                    For i = 3 To 35 Step 2
                        Switch_Relay_VisitedSphere.Left = i
                        Application.DoEvents()
                        Thread.Sleep(5)
                        Switchpanel_Relay_VisitedSphere.Invalidate()
                    Next
                    ' Set option = all stations in sphere
                    Player.Relay_Update_Sphere = True
                    TXT_UpdateAllInSphere.ForeColor = Color.White
                    TXT_Update_VisitedOnly.ForeColor = Color.DimGray
                Else
                    For i = 35 To 3 Step -2
                        Switch_Relay_VisitedSphere.Left = i
                        Application.DoEvents()
                        Thread.Sleep(5)
                        Switchpanel_Relay_VisitedSphere.Invalidate()
                    Next
                    ' Set option = visited stations only
                    Player.Relay_Update_Sphere = False
                    TXT_UpdateAllInSphere.ForeColor = Color.DimGray
                    TXT_Update_VisitedOnly.ForeColor = Color.White
                End If
                '-------------------------------------------------------------------------------------------------------------------
                'Save player datas
                Save_Player_Data()
            End If
        End If
    End Sub
    '-------------------------------------------------------------------------------------------------------------------
    ' Switch on/off attractions layer
    Private Sub Switch_Relay_AttractionsNoYes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Switchpanel_Relay_AttractionsNoYes.Click, Switch_Relay_AttractionsNoYes.Click
        ' prohibit changes if the relay is activated or if the service is turned off
        If Player.Relay_Activated = False And Player.Relay_Service = True Then
            If StandbyGif.Visible = False Then
                Play_Click()
                ' If POI off => turn to all
                If Switch_Relay_AttractionsNoYes.Left = 3 Then
                    ' Sliding toward 35 turns the attractions layer on. The stored value is set
                    ' only after the animation finishes.
                    For i = 3 To 35 Step 2
                        Switch_Relay_AttractionsNoYes.Left = i
                        Application.DoEvents()
                        Thread.Sleep(5)
                        Switchpanel_Relay_AttractionsNoYes.Invalidate()
                    Next
                    ' Set option All
                    Player.Relay_AddAttractions = 1
                    ' Only 1 and 0 are written here, which keeps the nonzero test in Show_RelayUI
                    ' and the knob position in step.
                    TXT_POI_All.ForeColor = Color.White
                    TXT_POI_Off.ForeColor = Color.DimGray
                Else
                    ' POI all => off
                    For i = 35 To 3 Step -2
                        Switch_Relay_AttractionsNoYes.Left = i
                        Application.DoEvents()
                        Thread.Sleep(5)
                        Switchpanel_Relay_AttractionsNoYes.Invalidate()
                    Next
                    ' Set option off
                    Player.Relay_AddAttractions = 0
                    TXT_POI_All.ForeColor = Color.DimGray
                    TXT_POI_Off.ForeColor = Color.White
                End If
                '-------------------------------------------------------------------------------------------------------------------
                'Save player datas
                Save_Player_Data()
            End If
        End If
    End Sub
    '-------------------------------------------------------------------------------------------------------------------
    ' Switch on/off unknown stations
    Private Sub Switch_Relay_UnknownStations_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Switchpanel_Relay_UnknownStations.Click, Switch_Relay_UnknownStations.Click
        ' prohibit changes if the relay is activated or if the service is turned off
        If Player.Relay_Activated = False And Player.Relay_Service = True Then
            ' Guarded like the other option switches. The new value is saved at once, and
            ' Show_RelayUI reads Player.Relay_UnknownStations to place this knob the next time the
            ' page is shown.
            If StandbyGif.Visible = False Then
                Play_Click()
                ' If unknown stations = off, turn to on
                If Switch_Relay_UnknownStations.Left = 3 Then
                    For i = 3 To 35 Step 2
                        Switch_Relay_UnknownStations.Left = i
                        Application.DoEvents()
                        Thread.Sleep(5)
                        Switchpanel_Relay_UnknownStations.Invalidate()
                    Next
                    ' Set option unknown stations on
                    Player.Relay_UnknownStations = True
                    ' Yes is shown in white and No in DimGray to mark the active choice, the same
                    ' convention as every other option pair on this page.
                    TXT_UnknownStations_Yes.ForeColor = Color.White
                    TXT_UnknownStations_No.ForeColor = Color.DimGray
                Else
                    For i = 35 To 3 Step -2
                        Switch_Relay_UnknownStations.Left = i
                        Application.DoEvents()
                        Thread.Sleep(5)
                        Switchpanel_Relay_UnknownStations.Invalidate()
                    Next
                    ' Set option unknown stations off
                    Player.Relay_UnknownStations = False
                    TXT_UnknownStations_Yes.ForeColor = Color.DimGray
                    TXT_UnknownStations_No.ForeColor = Color.White
                End If
                '-------------------------------------------------------------------------------------------------------------------
                'Save player datas
                Save_Player_Data()
            End If
        End If
    End Sub
#End Region
End Class
