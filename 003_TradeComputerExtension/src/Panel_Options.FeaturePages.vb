' Fills the options form's controls from the program's current settings, one page per method:
' general panel options, auto-destination filters, event reporter messages, the keyboard page and
' benchmark ratings. The Show_ methods read shared globals and My.Settings and write control text,
' visibility and indicator colours, so calling one again brings its page back in line with the
' current values. On/off indicators get their back colour from MD_VELRELIN_Functions.SetOption,
' and numeric filters pass through CBool first, so any non-zero value shows as on. RateBenchmark
' grades the two stored benchmark results separately and then adds the two grades to get an
' overall rating.
Partial Public Class Panel_Options
    Inherits System.Windows.Forms.Form

    '=================================================================================================================================
    ' PANEL: OPTIONS
    '=================================================================================================================================

    '-----------------------------------------------------------------------------------------------------------------------------------
    ' SHOW PANEL
    '-----------------------------------------------------------------------------------------------------------------------------------
    Public Sub Show_Panel()
        ' Each option control shows its state through BackColor alone; SetOption maps the boolean
        ' setting to that colour.
        OPT_Summary.BackColor = MD_VELRELIN_Functions.SetOption(Show_Summary)
        OPT_SummaryShow.BackColor = MD_VELRELIN_Functions.SetOption(Fade_Summary)
        OPT_NoPlanetaries.BackColor = MD_VELRELIN_Functions.SetOption(NoPlanetaries)
        ' Both delay texts are written whether or not fading is on, so the values are current if
        ' the fade option is switched on later.
        Value_ShowDelay.Text = My.Settings.ShowDelay & " " & CL_Seconds
        Value_HideDelay.Text = My.Settings.HideDelay & " " & CL_Seconds

        ' When no hotkey is assigned, the remove-button label adds a note saying the key is
        ' unassigned. The same pattern repeats for the cargo and waypoint panels below.
        If HK_Summary = Keys.None Then
            Label_RemoveSummaryBTN.Text = CL_RemoveBtn & " (" & CL_Key & " " & CL_Unassigned & ")"
        Else
            Label_RemoveSummaryBTN.Text = CL_RemoveBtn
        End If

        If HK_Cargo = Keys.None Then
            Label_RemoveCargoBTN.Text = CL_RemoveBtn & " (" & CL_Key & " " & CL_Unassigned & ")"
        Else
            Label_RemoveCargoBTN.Text = CL_RemoveBtn
        End If

        If HK_Waypoints = Keys.None Then
            Label_RemoveWaypointBTN.Text = CL_RemoveBtn & " (" & CL_Key & " " & CL_Unassigned & ")"
        Else
            Label_RemoveWaypointBTN.Text = CL_RemoveBtn
        End If
        OPT_RemoveSummaryBTN.BackColor = MD_VELRELIN_Functions.SetOption(RemoveSumBTN)
        OPT_NewSummary.BackColor = MD_VELRELIN_Functions.SetOption(NewSummaryPanel)
        OPT_Waypoint.BackColor = MD_VELRELIN_Functions.SetOption(Show_Waypoint)
        OPT_Cargo.BackColor = MD_VELRELIN_Functions.SetOption(Show_Cargo)
        OPT_RemoveCargoBTN.BackColor = MD_VELRELIN_Functions.SetOption(RemoveCargoBTN)
        OPT_RemoveWaypointBTN.BackColor = MD_VELRELIN_Functions.SetOption(RemoveWaypointBTN)
        OPT_Minimap.BackColor = MD_VELRELIN_Functions.SetOption(Show_Minimap)
        OPT_Camera.BackColor = MD_VELRELIN_Functions.SetOption(Auto_Cam)
        OPT_Protocol.BackColor = MD_VELRELIN_Functions.SetOption(Auto_ScanProtocol)
        OPT_FreePlacement.BackColor = MD_VELRELIN_Functions.SetOption(FreePanelPos)
        OPT_DeactivateAnimations.BackColor = MD_VELRELIN_Functions.SetOption(PanelAnimationOff)
        ' Resets the panel-position editor on every show: the coordinate fields are cleared, the
        ' button goes back to its select caption and the panel list is hidden until a panel is
        ' chosen again.
        Value_X.Text = ""
        Value_Y.Text = ""
        BTN_PanelPosition.Text = CL_Select
        LB_Panels.Visible = False
        OPT_Overlap.BackColor = MD_VELRELIN_Functions.SetOption(Overlap)
        ' SortByID is used directly as an index into SortByOptions, so it must lie within that
        ' collection's bounds or this line throws.
        Value_SortBy.Text = SortByOptions(SortByID)

        ' The show and hide delay controls only matter when the summary fades, so all eight
        ' controls are shown or hidden together based on that one flag.
        If Fade_Summary = True Then
            Label_HideDelay.Visible = True
            Label_HideDelayMinus.Visible = True
            Label_HideDelayPlus.Visible = True
            Value_HideDelay.Visible = True
            Label_ShowDelay.Visible = True
            Label_ShowDelayMinus.Visible = True
            Label_ShowDelayPlus.Visible = True
            Value_ShowDelay.Visible = True
            Value_HideDelay.Text = My.Settings.HideDelay & " " & CL_Seconds
            Value_ShowDelay.Text = My.Settings.ShowDelay & " " & CL_Seconds
        Else
            Label_HideDelay.Visible = False
            Label_HideDelayMinus.Visible = False
            Label_HideDelayPlus.Visible = False
            Value_HideDelay.Visible = False
            Label_ShowDelay.Visible = False
            Label_ShowDelayMinus.Visible = False
            Label_ShowDelayPlus.Visible = False
            Value_ShowDelay.Visible = False
        End If
    End Sub

    '-----------------------------------------------------------------------------------------------------------------------------------
    ' SHOW MONITOR: AUTO-DESTINATION
    '-----------------------------------------------------------------------------------------------------------------------------------
    Public Sub Show_AutoDestination()

        ' PadSize is a code, not a size. 0 means automatic, 1 means large pads only and 2 means
        ' all pads. Any other value leaves the previous text in place.
        If ShipDestination.Filter.PadSize = 0 Then Value_ADPad.Text = CheckLang("AUTOMATIC")
        If ShipDestination.Filter.PadSize = 1 Then Value_ADPad.Text = CheckLang("LARGE")
        If ShipDestination.Filter.PadSize = 2 Then Value_ADPad.Text = CheckLang("ALL")

        ' A distance of 0 means no limit. A positive value is shown with digit grouping, so 1500
        ' appears as "1,500" followed by the light-seconds unit. A negative value matches neither
        ' test and keeps the old text.
        If ShipDestination.Filter.DistanceLS = 0 Then Value_ADStar.Text = CheckLang("UNLIMITED")
        If ShipDestination.Filter.DistanceLS > 0 Then Value_ADStar.Text = Format(ShipDestination.Filter.DistanceLS, "##,##0") & " " & CL_ls

        ' Location codes are 0 for all locations, 1 for space stations and 2 for planetary ones.
        If ShipDestination.Filter.Location = 0 Then Value_ADLocation.Text = CheckLang("ALL")
        If ShipDestination.Filter.Location = 1 Then Value_ADLocation.Text = CL_Space
        If ShipDestination.Filter.Location = 2 Then Value_ADLocation.Text = CheckLang("PLANETARY")

        ' Stock follows the same rule as distance: 0 is shown as unlimited, and a positive value
        ' is shown as a grouped count of units.
        If ShipDestination.Filter.Stock = 0 Then Value_ADStock.Text = CheckLang("UNLIMITED")
        If ShipDestination.Filter.Stock > 0 Then Value_ADStock.Text = Format(ShipDestination.Filter.Stock, "##,##0") & " " & CheckLang("UNITS")

        ' Profit and discount are shown unformatted, followed by a credits suffix.
        Value_ADProfit.Text = ShipDestination.Filter.Profit & " CR."

        Value_ADDiscount.Text = ShipDestination.Filter.Discount & " CR."


        OPT_AD_Trade.BackColor = MD_VELRELIN_Functions.SetOption(ShipDestination.Enabled)
        ' CBool makes every non-zero filter value count as active. PadSize 2 ("all") therefore
        ' lights the indicator just as PadSize 1 does, and only 0 shows it off.
        OPT_ADPad.BackColor = MD_VELRELIN_Functions.SetOption(CBool(ShipDestination.Filter.PadSize))
        OPT_ADStar.BackColor = MD_VELRELIN_Functions.SetOption(CBool(ShipDestination.Filter.DistanceLS))
        OPT_ADLocation.BackColor = MD_VELRELIN_Functions.SetOption(CBool(ShipDestination.Filter.Location))
        OPT_ADStock.BackColor = MD_VELRELIN_Functions.SetOption(CBool(ShipDestination.Filter.Stock))
        OPT_ADSecurity.BackColor = MD_VELRELIN_Functions.SetOption(CBool(ShipDestination.Filter.Security))
        OPT_ADAllegiance.BackColor = MD_VELRELIN_Functions.SetOption(CBool(ShipDestination.Filter.Allegiance))
        OPT_ADEco.BackColor = MD_VELRELIN_Functions.SetOption(CBool(ShipDestination.Filter.Economy))
        OPT_AD_Missions.BackColor = MD_VELRELIN_Functions.SetOption(ShipDestination.Filter.Missions)
        OPT_AD_Exploration.BackColor = MD_VELRELIN_Functions.SetOption(ShipDestination.Filter.Explorations)
        OPT_ADDiscount.BackColor = MD_VELRELIN_Functions.SetOption(CBool(ShipDestination.Filter.Discount))
        OPT_ADProfit.BackColor = MD_VELRELIN_Functions.SetOption(CBool(ShipDestination.Filter.Profit))
        OPT_ADFaction.BackColor = MD_VELRELIN_Functions.SetOption(CBool(ShipDestination.Filter.Faction))
        OPT_ADCommodities.BackColor = MD_VELRELIN_Functions.SetOption(ShipDestination.Filter.Commodities)
        OPT_AD_DestinationToFile.BackColor = MD_VELRELIN_Functions.SetOption(Player.DestinationToFile)

        ' The four detail buttons are reset to their Show caption, and the shared list LB_AD is
        ' hidden further down, so the page opens with no detail list expanded.
        BTN_ADEco.Text = CL_Show
        BTN_ADSecurity.Text = CL_Show
        BTN_ADAllegiance.Text = CL_Show
        BTN_ADFaction.Text = CL_Show

        ' The faction button gets an explanatory tooltip only while no faction is tracked
        ' (AzTrackFaction = 0). Otherwise the tooltip is cleared so stale help text does not
        ' linger.
        If AzTrackFaction = 0 Then ToolTip1.SetToolTip(BTN_ADFaction, CheckLang("Only available when tracking a faction at the Faction panel.")) Else ToolTip1.SetToolTip(BTN_ADFaction, "")
        LB_AD.Visible = False

    End Sub

    '-----------------------------------------------------------------------------------------------------------------------------------
    ' SHOW MONITOR: EVENT REPORTER
    '-----------------------------------------------------------------------------------------------------------------------------------
    Public Sub Show_EventReporter()
        OPT_ERActivate.BackColor = MD_VELRELIN_Functions.SetOption(EventReporter)
        ' The delay indicator counts as on only above 5 seconds. At 5 or less it shows off, but
        ' the actual value is still written next to it.
        If ER_Delay > 5 Then OPT_ERDelay.BackColor = MD_VELRELIN_Functions.SetOption(True) Else OPT_ERDelay.BackColor = MD_VELRELIN_Functions.SetOption(False)
        Value_ERDelay.Text = ER_Delay & " " & CL_Seconds


        ' Each message type has its own flag in EveRep, and each one is mirrored onto its own
        ' indicator.
        OPT_ER_Message_Bounty.BackColor = MD_VELRELIN_Functions.SetOption(EveRep.BountyEarned)
        OPT_ER_Message_Buy.BackColor = MD_VELRELIN_Functions.SetOption(EveRep.BuyItems)
        OPT_ER_Message_Cargo.BackColor = MD_VELRELIN_Functions.SetOption(EveRep.Cargo)
        OPT_ER_Message_Crew.BackColor = MD_VELRELIN_Functions.SetOption(EveRep.Crew)
        OPT_ER_Message_Damage.BackColor = MD_VELRELIN_Functions.SetOption(EveRep.Damage)
        OPT_ER_Message_Died.BackColor = MD_VELRELIN_Functions.SetOption(EveRep.Died)
        OPT_ER_Message_Error.BackColor = MD_VELRELIN_Functions.SetOption(EveRep.OnError)
        OPT_ER_Message_Mission.BackColor = MD_VELRELIN_Functions.SetOption(EveRep.Missions)
        OPT_ER_Message_Progress.BackColor = MD_VELRELIN_Functions.SetOption(EveRep.Progress)
        OPT_ER_Message_Restock.BackColor = MD_VELRELIN_Functions.SetOption(EveRep.RestockItems)
        OPT_ER_Message_Rewards.BackColor = MD_VELRELIN_Functions.SetOption(EveRep.RewardsPaid)
        OPT_ER_Message_Scan.BackColor = MD_VELRELIN_Functions.SetOption(EveRep.Scan)
        OPT_ER_Message_Sell.BackColor = MD_VELRELIN_Functions.SetOption(EveRep.SellItems)
        OPT_ER_Message_Shop.BackColor = MD_VELRELIN_Functions.SetOption(EveRep.ShoppingAlert)
        OPT_ER_Message_Status.BackColor = MD_VELRELIN_Functions.SetOption(EveRep.Flight)
        OPT_ER_Message_Warnings.BackColor = MD_VELRELIN_Functions.SetOption(EveRep.Warning)
    End Sub

    '-----------------------------------------------------------------------------------------------------------------------------------
    ' SHOW MONITOR: KEYBOARD
    '-----------------------------------------------------------------------------------------------------------------------------------
    Public Sub Show_Keyboard()
        ' The existing key display is cleared before a category is drawn, so keys from the
        ' previously shown category do not remain.
        Clear_Keys()
        ' The interface category is the default only when no category has ever been chosen.
        ' Otherwise the last category chosen is shown again.
        If IsNothing(KeyCat) Then KeyCat = CAT_Interface.Name
        Show_KeyCat()
    End Sub

    '-----------------------------------------------------------------------------------------------------------------------------------
    ' RATE BENCHMARK
    '-----------------------------------------------------------------------------------------------------------------------------------

    Public Sub RateBenchmark()
        ' Each score is 0 when its benchmark has not run, and otherwise 1 for high, 2 for average
        ' or 3 for low. The overall rating is based on their sum.
        Dim CPUHDDScore As Integer = 0
        Dim HDDSSDScore As Integer = 0

        'CPU+RAM
        If BResultCPURAM <> 0 Then
            ' The CPU+RAM result is divided by 1000 before being compared with the thresholds. For
            ' example, 12,000,000 becomes 12000, which is rated High with score 1.
            If BResultCPURAM / 1000 >= 10000 Then RANK_BenchCPURAM.ForeColor = Color.LimeGreen : RANK_BenchCPURAM.Text = CL_High : CPUHDDScore = 1
            If BResultCPURAM / 1000 > 4999 And BResultCPURAM / 1000 < 10000 Then RANK_BenchCPURAM.ForeColor = Color.Yellow : RANK_BenchCPURAM.Text = CL_Avg : CPUHDDScore = 2
            ' This test runs after the average test, so a quotient just above 4999 but below 5000,
            ' which passes both, ends up rated Low.
            If BResultCPURAM / 1000 < 5000 Then RANK_BenchCPURAM.ForeColor = Color.DarkRed : RANK_BenchCPURAM.Text = CL_Low : CPUHDDScore = 3
        End If

        'DDR+SSD
        If BResultHDDSSD <> 0 Then
            ' The disk result is compared unscaled. 20000 and above is High, 10000 through 19999
            ' is Average, and anything below 10000 is Low.
            If BResultHDDSSD > 19999 Then RANK_BenchHDDSSD.ForeColor = Color.LimeGreen : RANK_BenchHDDSSD.Text = CL_High : HDDSSDScore = 1
            If BResultHDDSSD > 9999 And BResultHDDSSD < 20000 Then RANK_BenchHDDSSD.ForeColor = Color.Yellow : RANK_BenchHDDSSD.Text = CL_Avg : HDDSSDScore = 2
            If BResultHDDSSD < 10000 Then RANK_BenchHDDSSD.ForeColor = Color.DarkRed : RANK_BenchHDDSSD.Text = CL_Low : HDDSSDScore = 3
        End If

        'RATING OVERALL
        If CPUHDDScore + HDDSSDScore < 3 Then RANK_BenchOverall.Text = CL_High : RANK_BenchOverall.ForeColor = Color.LimeGreen
        ' A sum of 3 or 4 is Average. For example, a High CPU result (1) plus an Average disk
        ' result (2) gives 3.
        If CPUHDDScore + HDDSSDScore > 2 And CPUHDDScore + HDDSSDScore < 5 Then RANK_BenchOverall.Text = CL_Avg : RANK_BenchOverall.ForeColor = Color.Yellow
        ' A sum of 5 or 6 requires at least one Low result and no High result, and it rates Low
        ' overall.
        If CPUHDDScore + HDDSSDScore > 4 Then RANK_BenchOverall.Text = CL_Low : RANK_BenchOverall.ForeColor = Color.DarkRed

    End Sub

End Class
