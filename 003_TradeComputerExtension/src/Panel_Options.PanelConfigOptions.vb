' Handles the option toggles for the summary, cargo, waypoint, minimap, camera and scan settings,
' plus the picker that shows where a panel sits on screen. Each toggle flips a shared flag,
' recolors its own button through SetOption, changes the matching panel or its controls, and saves
' the configuration through Save_VELRELIN_config. The remove-button toggles refuse to hide a
' panel's open button unless a hotkey is bound, so the panel can still be reached. The position
' picker fills LB_Panels with panel names. Choosing one copies that panel's Top and Left into
' Value_Y and Value_X and sets PID, which unlocks the value fields for TB_positioning.
Partial Public Class Panel_Options
    Inherits System.Windows.Forms.Form

#Enable Warning IDE1006 ' Naming Styles

    ''' <summary>
    ''' Shows or hides the open button of whichever summary panel is active. The classic panel has a
    ''' top and a bottom open button, each with its own pair of lines. The new panel has a single
    ''' button.
    ''' </summary>
    Private Sub OPT_RemoveSummaryBTN_Click(sender As Object, e As EventArgs) Handles OPT_RemoveSummaryBTN.Click
        ' Turning the button off is blocked when the summary is disabled or no summary hotkey is
        ' set, because hiding the button would leave no way to open the panel. Turning it back on
        ' is always allowed once the summary is shown, since RemoveSumBTN = True skips the hotkey
        ' test.
        If Show_Summary = False OrElse (RemoveSumBTN = False And HK_Summary = Keys.None) Then Return
        Play_Click()
        RemoveSumBTN = Not RemoveSumBTN
        OPT_RemoveSummaryBTN.BackColor = SetOption(RemoveSumBTN)

        If NewSummaryPanel = True Then
            If RemoveSumBTN = True Then
                Panel_Sum2.BTN_Summary.Visible = False
            Else
                Panel_Sum2.BTN_Summary.Visible = True
            End If
            Panel_Sum2.Refresh()
        Else
            If RemoveSumBTN = True Then
                Panel_Summary.BTN_Summary_Open_Bottom.Visible = False
                Panel_Summary.BTN_Summary_Open_Top.Visible = False
                Panel_Summary.TopTopLine.Visible = False
                Panel_Summary.TopBotLine.Visible = False
            ElseIf Ar_DBPanel(15, 4) >= 30 Then
                ' The open button only appears while the summary background is hidden, meaning the
                ' summary is collapsed.
                If Panel_Summary.Summary_BG.Visible = False Then Panel_Summary.BTN_Summary_Open_Bottom.Visible = True
                Panel_Summary.TopTopLine.Visible = False
                Panel_Summary.TopBotLine.Visible = False
                Panel_Summary.BottomTopLine.Visible = True
                Panel_Summary.BottomBotLine.Visible = True
            Else
                If Panel_Summary.Summary_BG.Visible = False Then Panel_Summary.BTN_Summary_Open_Top.Visible = True
                Panel_Summary.TopTopLine.Visible = True
                Panel_Summary.TopBotLine.Visible = True
                Panel_Summary.BottomTopLine.Visible = False
                Panel_Summary.BottomBotLine.Visible = False
            End If
            Panel_Summary.Refresh()
        End If
        ' Saved after the controls change, so the stored flag matches what is on screen.
        Save_VELRELIN_config()
    End Sub
    ''' <summary>
    ''' Switches between the classic summary panel and the new one. Only one of them is shown at a
    ''' time, and the chosen one is colored and kept on screen before it appears.
    ''' </summary>
    Private Sub OPT_NewSummary_Click(sender As Object, e As EventArgs) Handles OPT_NewSummary.Click
        If Show_Summary = False Then Return
        Play_Click()
        NewSummaryPanel = Not NewSummaryPanel
        OPT_NewSummary.BackColor = SetOption(NewSummaryPanel)

        If NewSummaryPanel = True Then
            ' Panel_SummaryInfo is shown at zero opacity and hidden again, so the form is loaded
            ' and has a handle without flashing on screen before ChangeColor touches it. Opacity
            ' is then restored to 1 for its later normal display.
            Panel_Summary.Hide()
            Panel_SummaryInfo.Opacity = 0
            Panel_SummaryInfo.Show()
            Panel_SummaryInfo.Hide()
            Panel_SummaryInfo.Opacity = 1
            ' The id 15 is the same one the position picker gives to SUMMARY.
            Call Store_PanelData(Panel_Sum2, 15)
            Call ChangeColor(Panel_Sum2)
            Call ChangeColor(Panel_SummaryInfo)
            ' Keeps the panel inside ScreenSize before it is shown.
            Call SetPanelinBounds(Panel_Sum2, ScreenSize)
            Panel_Sum2.Show()
        Else
            ' The info panel belongs to the new summary, so it is hidden with it when returning to
            ' the classic panel.
            Panel_Sum2.Hide()
            Panel_SummaryInfo.Hide()
            Call Store_PanelData(Panel_Summary, 15)
            Call ChangeColor(Panel_Summary)
            Call SetPanelinBounds(Panel_Summary, ScreenSize)
            Panel_Summary.Show()
        End If

        Save_VELRELIN_config()
    End Sub
    ''' <summary>
    ''' Handled by both the button and its label. After the flag is flipped, the data of whichever
    ''' summary panel is visible is rebuilt.
    ''' </summary>
    Private Sub OPT_NoPlanetaries_Click(sender As Object, e As EventArgs) Handles OPT_NoPlanetaries.Click, Label_NoPlanetaries.Click
        If Show_Summary = False Then Return
        Play_Click()
        NoPlanetaries = Not NoPlanetaries
        OPT_NoPlanetaries.BackColor = SetOption(NoPlanetaries)

        ' Rebuilding is skipped when neither summary form has loaded yet. Only a visible panel is
        ' updated, with the classic one checked first.
        If PanelState.Summary_Loaded Or PanelState.NewSummary_Loaded Then
            If Panel_Summary.Visible = True Then
                Call Panel_Summary.UpdateSummaryData()
            ElseIf Panel_Sum2.Visible = True Then
                Call Panel_Sum2.UpdateSummaryData()
            End If
        End If
        Save_VELRELIN_config()
    End Sub
    ''' <summary>
    ''' Showing or hiding the panel follows the new flag at once.
    ''' </summary>
    Private Sub OPT_Waypoint_Click(sender As Object, e As EventArgs) Handles OPT_Waypoint.Click
        Play_Click()
        Show_Waypoint = Not Show_Waypoint   'Change Options
        OPT_Waypoint.BackColor = SetOption(Show_Waypoint)

        If Show_Waypoint = True Then 'Check to Show Panel
            Panel_Waypoints.Show()
        Else
            Panel_Waypoints.Hide()
        End If
        Config_File.Save_VELRELIN_config()
    End Sub
    Private Sub OPT_Cargo_Click(sender As Object, e As EventArgs) Handles OPT_Cargo.Click
        Play_Click()
        Show_Cargo = Not Show_Cargo     'Change Options
        OPT_Cargo.BackColor = SetOption(Show_Cargo)

        If Show_Cargo = True Then       'Check to Show Panel
            Panel_Cargo.Show()
        Else
            Panel_Cargo.Hide()
        End If
        Config_File.Save_VELRELIN_config()
    End Sub
    ''' <summary>
    ''' This handler only ever hides the minimap, and only under the classic UI when it is visible.
    ''' Turning the option on does not show the panel here.
    ''' </summary>
    Private Sub OPT_Minimap_Click(sender As Object, e As EventArgs) Handles OPT_Minimap.Click
        Play_Click()
        Show_Minimap = Not Show_Minimap     'Change Options
        OPT_Minimap.BackColor = SetOption(Show_Minimap)
        If Show_Minimap = False And Panel_Minimap.Visible = True And ClassicUI = True Then Panel_Minimap.Hide()   'Hide for Classic if it Is Visible
        Config_File.Save_VELRELIN_config()
    End Sub
    ''' <summary>
    ''' Only the flag and button color change here. No click sound is played and no panel is
    ''' touched.
    ''' </summary>
    Private Sub OPT_Camera_Click(sender As Object, e As EventArgs) Handles OPT_Camera.Click      'Make Toggle Camera Panel Only
        Auto_Cam = Not Auto_Cam                                                                 'Change Options
        OPT_Camera.BackColor = SetOption(Auto_Cam)
        Config_File.Save_VELRELIN_config()
    End Sub
    ''' <summary>
    ''' Same as the camera option: the flag is changed and saved, with no sound and no panel change.
    ''' </summary>
    Private Sub OPT_ScanProtocol_Click(sender As Object, e As EventArgs) Handles OPT_Protocol.Click      'Make Toggle SCAN Panel Only
        Auto_ScanProtocol = Not Auto_ScanProtocol                                                                 'Change Options
        OPT_Protocol.BackColor = SetOption(Auto_ScanProtocol)
        Config_File.Save_VELRELIN_config()
    End Sub
    ''' <summary>
    ''' Uses the same guard as the summary version. The button can only be removed while the cargo
    ''' panel is enabled and a cargo hotkey exists.
    ''' </summary>
    Private Sub OPT_RemoveCargoBTN_Click(sender As Object, e As EventArgs) Handles OPT_RemoveCargoBTN.Click
        If Show_Cargo = False OrElse (RemoveCargoBTN = False And HK_Cargo = Keys.None) Then Return
        Play_Click()
        RemoveCargoBTN = Not RemoveCargoBTN
        OPT_RemoveCargoBTN.BackColor = SetOption(RemoveCargoBTN)

        ' The button and both of its lines are hidden or shown together.
        If RemoveCargoBTN = True Then
            Panel_Cargo.BTN_Cargo.Visible = False
            Panel_Cargo.BTN_Cargo_BotLine.Visible = False
            Panel_Cargo.BTN_Cargo_TopLine.Visible = False
        Else
            Panel_Cargo.BTN_Cargo.Visible = True
            Panel_Cargo.BTN_Cargo_BotLine.Visible = True
            Panel_Cargo.BTN_Cargo_TopLine.Visible = True
        End If

        Panel_Cargo.Refresh()
        Config_File.Save_VELRELIN_config()
    End Sub
    ''' <summary>
    ''' Uses the same guard as the cargo version, with the waypoint hotkey.
    ''' </summary>
    Private Sub OPT_RemoveWaypointBTN_Click(sender As Object, e As EventArgs) Handles OPT_RemoveWaypointBTN.Click
        If Show_Waypoint = False OrElse (RemoveWaypointBTN = False And HK_Waypoints = Keys.None) Then Return
        Play_Click()
        RemoveWaypointBTN = Not RemoveWaypointBTN
        OPT_RemoveWaypointBTN.BackColor = SetOption(RemoveWaypointBTN)

        If RemoveWaypointBTN = True Then
            Panel_Waypoints.BTN_Waypoints.Visible = False
            Panel_Waypoints.BTN_Waypoints_Botline.Visible = False
            Panel_Waypoints.BTN_Waypoints_TopLine.Visible = False
        Else
            Panel_Waypoints.BTN_Waypoints.Visible = True
            Panel_Waypoints.BTN_Waypoints_Botline.Visible = True
            Panel_Waypoints.BTN_Waypoints_TopLine.Visible = True
        End If

        Panel_Waypoints.Refresh()
        Config_File.Save_VELRELIN_config()
    End Sub
    ''' <summary>
    ''' Works as a toggle. A second click while the list is open closes it, restores the select text
    ''' and clears both values, which locks the value fields again.
    ''' </summary>
    Private Sub BTN_PanelPosition_Click(sender As Object, e As EventArgs) Handles BTN_PanelPosition.Click       'Settings Create List for Panels.(LABEL)
        Play_Click()
        ' The edit box is hidden first, so an edit in progress does not stay open while the list
        ' is used.
        TB_Value.Visible = False
        If LB_Panels.Visible = True Then                                                                        'Close  ListBox Via Label
            LB_Panels.Visible = False
            BTN_PanelPosition.Text = CL_Select
            Value_X.Text = "" : Value_Y.Text = ""
            Return
        End If

        ' The list is rebuilt on each opening. Because Sorted is set, the item order is
        ' alphabetical, so the selection is matched by text and not by index.
        LB_Panels.Items.Clear()                                                                                 'Fill ListBox with Panels
        LB_Panels.Items.Add("MAIN UI")
        LB_Panels.Items.Add("OPTIONS")
        LB_Panels.Items.Add("CARGO")
        LB_Panels.Items.Add("DATABASE")
        LB_Panels.Items.Add("CARTOGRAPHY")
        LB_Panels.Items.Add("SCAN PROTOCOL")
        LB_Panels.Items.Add("WAYPOINTS")
        LB_Panels.Items.Add("TRADE OVERVIEW")
        LB_Panels.Items.Add("COMMODITIES")
        LB_Panels.Items.Add("ROUTE FINDER")
        LB_Panels.Items.Add("ROUTE PLANNER")
        LB_Panels.Items.Add("PERSONAL")
        LB_Panels.Items.Add("NAVIGATION")
        LB_Panels.Items.Add("SUMMARY")
        LB_Panels.Items.Add("MINIMAP")
        LB_Panels.Items.Add("CAMERA")
        LB_Panels.Items.Add("EVENT REPORTER")
        LB_Panels.Items.Add("NOTES")
        LB_Panels.Items.Add("PLANETARY MAP")
        LB_Panels.Items.Add("FACTIONS")
        LB_Panels.Items.Add("MISSIONS")
        LB_Panels.Items.Add("SHOPPING")

        LB_Panels.Sorted = True
        ' Stretches the list down to the bottom of FRM_Panel.
        LB_Panels.Height = FRM_Panel.Height - LB_Panels.Top
        LB_Panels.Visible = True
        ' While the list is open, the button reads the localized CLOSE.
        BTN_PanelPosition.Text = CheckLang("CLOSE")
    End Sub
    ''' <summary>
    ''' Clicks are ignored while the button still shows the SELECT text, meaning no panel has been
    ''' chosen. Otherwise the X value opens for editing.
    ''' </summary>
    Private Sub Value_X_Click(sender As Object, e As EventArgs) Handles Value_X.Click
        If BTN_PanelPosition.Text = CheckLang("SELECT") Then Exit Sub
        TB_positioning(Value_X)
    End Sub
    Private Sub Value_Y_Click(sender As Object, e As EventArgs) Handles Value_Y.Click
        If BTN_PanelPosition.Text = CheckLang("SELECT") Then Exit Sub
        TB_positioning(Value_Y)
    End Sub
    ''' <summary>
    ''' Copies the chosen panel's position into the value fields and records its id in PID.
    ''' </summary>
    Private Sub LB_Panels_SelectedIndexChanged(sender As Object, e As EventArgs) Handles LB_Panels.SelectedIndexChanged  'Put In Tops & Left Settings from Panels or Main
        ' Setting SelectedIndex to -1 at the end of this handler raises the event again. This
        ' guard ends that second call at once.
        If LB_Panels.SelectedIndex = -1 Then Exit Sub                           'If you cancel the list, Do NOTHING
        Play_Click()
        Dim PANEL As String = LB_Panels.Text                                    'SAVE Panel Text
        BTN_PanelPosition.Text = PANEL                                     'Add to Label the new Text
        ' Reset so that text with no matching branch leaves PID at 0.
        PID = 0
        If PANEL = "MAIN UI" Then
            ' MAIN UI refers to a different form depending on ClassicUI.
            If ClassicUI = True Then
                Value_Y.Text = Panel_Classic.Top
                Value_X.Text = Panel_Classic.Left
            Else
                Value_Y.Text = Panel_MainUI.Top
                Value_X.Text = Panel_MainUI.Left
            End If
            PID = 1
        End If        'Gather-INPUT Panel Value
        If PANEL = "OPTIONS" Then
            Value_Y.Text = Me.Top
            Value_X.Text = Me.Left
            PID = 2
        End If                                                   'Gather-INPUT Panel Value
        If PANEL = "CARGO" Then
            Value_Y.Text = Panel_Cargo.Top
            Value_X.Text = Panel_Cargo.Left
            PID = 3
        End If                                                   'Gather-INPUT Panel Value
        If PANEL = "DATABASE" Then
            Value_Y.Text = Panel_Database.Top
            Value_X.Text = Panel_Database.Left
            PID = 4
        End If                                                   'Gather-INPUT Panel Value
        If PANEL = "CARTOGRAPHY" Then
            Value_Y.Text = Panel_Cartography.Top
            Value_X.Text = Panel_Cartography.Left
            PID = 5
        End If                                                   'Gather-INPUT Panel Value
        If PANEL = "SCAN PROTOCOL" Then
            Value_Y.Text = Panel_Scan.Top
            Value_X.Text = Panel_Scan.Left
            PID = 6
        End If                                                   'Gather-INPUT Panel Value
        If PANEL = "WAYPOINTS" Then
            Value_Y.Text = Panel_Waypoints.Top
            Value_X.Text = Panel_Waypoints.Left
            PID = 7
        End If
        If PANEL = "TRADE OVERVIEW" Then
            Value_Y.Text = Panel_Trade_Overview.Top
            Value_X.Text = Panel_Trade_Overview.Left
            PID = 8
        End If
        If PANEL = "COMMODITIES" Then
            Value_Y.Text = Panel_Commodities.Top
            Value_X.Text = Panel_Commodities.Left
            ' The ids are not contiguous. COMMODITIES jumps from 8 to 10, and the camera later
            ' uses 99.
            PID = 10
        End If
        If PANEL = "ROUTE FINDER" Then
            Value_Y.Text = Panel_Route_Finder.Top
            Value_X.Text = Panel_Route_Finder.Left
            PID = 11
        End If
        If PANEL = "ROUTE PLANNER" Then
            Value_Y.Text = Panel_Route_Planner.Top
            Value_X.Text = Panel_Route_Planner.Left
            PID = 12
        End If
        If PANEL = "PERSONAL" Then
            Value_Y.Text = Panel_Personal.Top
            Value_X.Text = Panel_Personal.Left
            PID = 13
        End If
        If PANEL = "NAVIGATION" Then
            Value_Y.Text = Panel_Navigation.Top
            Value_X.Text = Panel_Navigation.Left
            PID = 14
        End If
        If PANEL = "SUMMARY" Then
            ' Reads from whichever summary form is active, matching the switch made by
            ' OPT_NewSummary.
            Value_Y.Text = If(NewSummaryPanel, Panel_Sum2.Top, Panel_Summary.Top)
            Value_X.Text = If(NewSummaryPanel, Panel_Sum2.Left, Panel_Summary.Left)
            PID = 15
        End If
        If PANEL = "MINIMAP" Then                                                 'Gather-INPUT Panel Value
            Value_Y.Text = Panel_Minimap.Top
            Value_X.Text = Panel_Minimap.Left
            PID = 16
        End If
        If PANEL = "CAMERA" Then                                                 'Gather-INPUT Panel Value
            ' The camera position comes from saved settings rather than a form on screen.
            Value_Y.Text = My.Settings.CamTop
            Value_X.Text = My.Settings.CamLeft
            PID = 99
        End If
        If PANEL = "EVENT REPORTER" Then
            Value_Y.Text = Panel_EventReporter.Top
            Value_X.Text = Panel_EventReporter.Left
            PID = 20
        End If
        If PANEL = "NOTES" Then
            Value_Y.Text = Panel_Notes.Top
            Value_X.Text = Panel_Notes.Left
            PID = 21
        End If
        If PANEL = "PLANETARY MAP" Then
            Value_Y.Text = Panel_Map.Top
            Value_X.Text = Panel_Map.Left
            PID = 22
        End If
        If PANEL = "FACTIONS" Then
            Value_Y.Text = Panel_Factions.Top
            Value_X.Text = Panel_Factions.Left
            PID = 23
        End If
        If PANEL = "SHOPPING" Then
            Value_Y.Text = Panel_Shopping.Top
            Value_X.Text = Panel_Shopping.Left
            PID = 24
        End If
        If PANEL = "MISSIONS" Then
            Value_Y.Text = Panel_Missions.Top
            Value_X.Text = Panel_Missions.Left
            PID = 25
        End If
        ' Hides the list. The button keeps the panel name, which is the state that lets the
        ' Value_X and Value_Y clicks reach TB_positioning.
        LB_Panels.SelectedIndex = -1 : LB_Panels.Visible = False                 'End
    End Sub

End Class
