' Turns global hotkey messages into overlay actions by overriding the form's window procedure.
' Each WM_HOTKEY carries a numeric id, and one Select Case maps it to an action: toggling a panel
' or one of its tabs, opening camera, bookmark or summary views, changing the clock or HUD size,
' or exiting. Most panel openings run Hide_Panel, Reset_Main_Buttons and an icon highlight before
' Show. The shared flags HotKeystroke, ManualFocus and ManualOverride carry hotkey state into the
' routines called here. After the Select, messages continue to the base WndProc.
Partial Public Class Panel_MainUI
    Inherits Form

    ''' <summary>
    ''' Handles the global hotkeys for the overlay. Each hotkey id toggles a panel. Closing a panel
    ''' hands focus back to the game through ChkEliteProcess then ED_Activate. Opening a panel
    ''' usually keeps focus on that panel through VELRELIN_Activate. When ManualFocus is on, an open also
    ''' sets ManualOverride.
    ''' </summary>
    Protected Overrides Sub WndProc(ByRef m As Message)

        ' Hotkeys are acted on only while Saving is False. During a save, the message skips the
        ' Select entirely but still reaches MyBase.WndProc below. Messages that are not WM_HOTKEY
        ' take the same route.
        If m.Msg = WM_HOTKEY And Not Saving Then

            ' Stays True for the length of the Select and is cleared after End Select. Any routine
            ' called from a case below therefore sees True while it runs.
            HotKeystroke = True
            ' For WM_HOTKEY, WParam holds the id the hotkey was registered with. Ids 1 to 48 are
            ' handled here, and any other id matches no case and does nothing.
            Select Case m.WParam

                Case 1 ' MASTER = Hide_MainUI and Restore ED focus
                    ' Here visibility is judged by Opacity, not Visible. A form that is Visible
                    ' but fully transparent counts as hidden, so the key shows it.
                    If Me.Opacity > 0 Then
                        Hide_MainUI()
                        ChkEliteProcess()
                        ED_Activate()
                    Else
                        ' Showing the overlay does not take focus. The game window is reactivated
                        ' right after, and when ManualFocus is on, ManualOverride is already
                        ' raised by the time ED_Activate runs.
                        Show_MainUI()
                        ChkEliteProcess()
                        If ManualFocus Then ManualOverride = True
                        ED_Activate()
                    End If

                Case 2 ' COMMODITIES
                    ' Panel cases are gated on Me.Visible, so they do nothing while the main form
                    ' is hidden. Ids 1, 17, 26, 47 and 48 are the only ones without this gate.
                    If Me.Visible Then
                        ' The panel's own Visible state picks the direction, so one key both opens
                        ' and closes it.
                        If Panel_Commodities.Visible Then
                            Panel_Commodities.Hide()
                            Icon_DeHighlight(CL_Commodities)
                            ChkEliteProcess()
                            ED_Activate()
                        Else
                            ' In each opening branch, Hide_Panel receives this panel's Name and
                            ' Reset_Main_Buttons runs before Icon_Highlight. Keep that order when
                            ' adding a panel, so the new highlight comes after the reset.
                            Hide_Panel(Panel_Commodities.Name)
                            Reset_Main_Buttons()
                            ' Among these hotkeys, ViewMode is set only here, to 1.
                            ViewMode = 1
                            Icon_Highlight(CL_Commodities)
                            Panel_Commodities.Show()
                            If ManualFocus Then ManualOverride = True
                            ' VELRELIN_Activate receives the panel's caption (its Form.Text), not
                            ' its Name.
                            VELRELIN_Activate(Panel_Commodities.Text)
                        End If
                    End If

                Case 3 ' CARGO
                    If Me.Visible Then
                        ' Cargo is toggled only when Show_Cargo is on. With it off, the key does
                        ' nothing.
                        If Show_Cargo Then
                            ' Open or closed is read from the inner Panel_Info control, not from
                            ' Panel_Cargo.Visible.
                            If Panel_Cargo.Panel_Info.Visible Then

                                ' The button click handlers are called directly, with a button
                                ' Name string as sender and EventArgs.Empty. The hotkey therefore
                                ' runs the same handler code as a mouse click on the button.
                                Panel_Cargo.BTN_Hide_Click(Panel_Cargo.BTN_Hide.Name, EventArgs.Empty)
                                ChkEliteProcess()
                                ED_Activate()
                            Else

                                Panel_Cargo.BTN_Cargo_Click(Panel_Cargo.BTN_Cargo.Name, EventArgs.Empty)
                                If ManualFocus Then ManualOverride = True
                                VELRELIN_Activate(Panel_Cargo.Text)
                            End If
                        End If
                    End If

                Case 4 ' EDDN COMMUNICATION

                    ' This case is not a toggle, since no path turns the connection off. With
                    ' EDMC.ServiceActivated False the key does nothing. Otherwise the connect
                    ' button is painted in its on state and Call_EDMC_Data runs. Neither
                    ' ED_Activate nor VELRELIN_Activate is called, so focus stays where it is.
                    If Me.Visible Then
                        If EDMC.ServiceActivated Then
                            BTN_Connect.BackColor = VELRELIN_Color
                            BTN_Connect.Image = My.Resources.Connect_on
                            Call_EDMC_Data()
                        End If
                    End If

                Case 5 ' ROUTES
                    If Me.Visible Then
                        ' The route finder and the route planner (id 9) share the CL_Routes icon.
                        ' Both highlight and de-highlight that same icon.
                        If Panel_Route_Finder.Visible Then
                            Panel_Route_Finder.Hide()
                            Icon_DeHighlight(CL_Routes)
                            ChkEliteProcess()
                            ED_Activate()
                        Else
                            Hide_Panel(Panel_Route_Finder.Name)
                            Reset_Main_Buttons()
                            Icon_Highlight(CL_Routes)
                            Panel_Route_Finder.Show()
                            If ManualFocus Then ManualOverride = True
                            VELRELIN_Activate(Panel_Route_Finder.Text)
                        End If
                    End If

                Case 6 ' NAVIGATION
                    If Me.Visible Then
                        If Panel_Navigation.Visible Then
                            Panel_Navigation.Hide()
                            Icon_DeHighlight(CL_Navigation)
                            ChkEliteProcess()
                            ED_Activate()
                        Else
                            Hide_Panel(Panel_Navigation.Name)
                            Reset_Main_Buttons()
                            Icon_Highlight(CL_Navigation)
                            Panel_Navigation.Show()
                            If ManualFocus Then ManualOverride = True
                            VELRELIN_Activate(Panel_Navigation.Text)
                        End If
                    End If

                Case 7 ' OPTIONS
                    If Me.Visible Then
                        If Panel_Options.Visible Then
                            ' Options is tied to the CL_Control icon.
                            Icon_DeHighlight(CL_Control)
                            Panel_Options.Hide()
                            ChkEliteProcess()
                            ED_Activate()
                        Else
                            Hide_Panel(Panel_Options.Name)
                            Reset_Main_Buttons()
                            Icon_Highlight(CL_Control)
                            Panel_Options.Show()
                            If ManualFocus Then ManualOverride = True
                            VELRELIN_Activate(Panel_Options.Text)
                        End If
                    End If

                Case 8 ' PERSONAL
                    If Me.Visible Then
                        If Panel_Personal.Visible Then
                            Panel_Personal.Hide()
                            Icon_DeHighlight(CL_Personal)
                            ChkEliteProcess()
                            ED_Activate()
                        Else
                            Hide_Panel(Panel_Personal.Name)
                            Reset_Main_Buttons()
                            Icon_Highlight(CL_Personal)
                            Panel_Personal.Show()
                            If ManualFocus Then ManualOverride = True
                            VELRELIN_Activate(Panel_Personal.Text)
                        End If
                    End If

                Case 9 ' ROUTE_PLANNER
                    If Me.Visible Then
                        If Panel_Route_Planner.Visible Then
                            Panel_Route_Planner.Hide()
                            Icon_DeHighlight(CL_Routes)
                            ChkEliteProcess()
                            ED_Activate()
                        Else
                            Hide_Panel(Panel_Route_Planner.Name)
                            Reset_Main_Buttons()
                            Icon_Highlight(CL_Routes)
                            Panel_Route_Planner.Show()
                            If ManualFocus Then ManualOverride = True
                            VELRELIN_Activate(Panel_Route_Planner.Text)
                        End If
                    End If

                Case 10 ' SUMMARY
                    If Me.Visible Then
                        ' Summary is toggled only when Show_Summary is on. NewSummaryPanel then
                        ' picks which of two summary forms is checked.
                        If Show_Summary Then
                            If NewSummaryPanel Then
                                ' For the newer form, open state comes from
                                ' Panel_Sum2.Panel_Info.Visible. The older form uses
                                ' Panel_Summary.Summary_BG.Visible. Both share Auto_Summary_Open
                                ' and Auto_Summary_Close.
                                If Panel_Sum2.Panel_Info.Visible Then
                                    ' Close_Summary_cancel is cleared just before
                                    ' Auto_Summary_Close, so a True left by earlier code does not
                                    ' reach this close.
                                    Close_Summary_cancel = False
                                    Auto_Summary_Close()
                                    ChkEliteProcess()
                                    ED_Activate()
                                Else
                                    ' Opening the summary keeps focus on the game: ED_Activate is
                                    ' called here, not VELRELIN_Activate.
                                    Auto_Summary_Open()
                                    ChkEliteProcess()
                                    If ManualFocus Then ManualOverride = True
                                    ED_Activate()
                                End If
                            Else
                                If Panel_Summary.Summary_BG.Visible Then
                                    Close_Summary_cancel = False
                                    Auto_Summary_Close()
                                    ChkEliteProcess()
                                    ED_Activate()
                                Else
                                    Auto_Summary_Open()
                                    ChkEliteProcess()
                                    If ManualFocus Then ManualOverride = True
                                    ED_Activate()
                                End If
                            End If
                        End If
                    End If

                Case 11 ' TRADE_OVERVIEW
                    If Me.Visible Then
                        If Panel_Trade_Overview.Visible Then
                            Panel_Trade_Overview.Hide()
                            ' Trade overview has no Icon_DeHighlight call. On close, the trade
                            ' button's colour and image are set back by hand, while opening uses
                            ' Icon_Highlight(CL_TradeOverview).
                            BTN_Trade.BackColor = Color.Black
                            BTN_Trade.Image = My.Resources.Trade_off
                            ChkEliteProcess()
                            ED_Activate()
                        Else
                            Hide_Panel(Panel_Trade_Overview.Name)
                            Reset_Main_Buttons()
                            Icon_Highlight(CL_TradeOverview)
                            Panel_Trade_Overview.Show()
                            If ManualFocus Then ManualOverride = True
                            VELRELIN_Activate(Panel_Trade_Overview.Text)
                        End If
                    End If

                Case 12 ' Waypoints
                    If Me.Visible Then
                        ' Waypoints are toggled only when Show_Waypoint is on. Open state is
                        ' FRM_FlightPlan.Visible inside Panel_Waypoints.
                        If Show_Waypoint Then
                            If Panel_Waypoints.FRM_FlightPlan.Visible Then
                                ' Close_Waypoint_cancel is cleared before the hide handler runs,
                                ' as the summary case does with its own cancel flag.
                                Close_Waypoint_cancel = False
                                Panel_Waypoints.BTN_Hide_Click(Panel_Cargo.BTN_Hide.Name, EventArgs.Empty)
                                ChkEliteProcess()
                                ED_Activate()
                            Else
                                ' Opening first runs the waypoints button handler, then
                                ' Open_Waypoints to bring up the flight plan view inside it.
                                Panel_Waypoints.BTN_Waypoints_Click(Panel_Cargo.BTN_Cargo.Name, EventArgs.Empty)
                                Panel_Waypoints.Open_Waypoints()
                                ' Unlike the other panels, ManualOverride is only read here, never
                                ' set. With ManualFocus on and ManualOverride off, Exit Select
                                ' leaves without activating anything, so focus stays put. With
                                ' ManualFocus off, or with both flags on, the waypoints panel is
                                ' activated. Exit Select still lands on the HotKeystroke reset
                                ' after End Select.
                                If ManualFocus And Not ManualOverride Then
                                    Exit Select
                                Else
                                    VELRELIN_Activate(Panel_Waypoints.Text)
                                End If
                            End If
                        End If
                    End If

                Case 13 ' CARTOGRAPHY
                    If Me.Visible Then
                        If Panel_Cartography.Visible Then
                            Panel_Cartography.Hide()
                            Icon_DeHighlight(CL_Cartography)
                            ChkEliteProcess()
                            ED_Activate()
                        Else
                            Hide_Panel(Panel_Cartography.Name)
                            Reset_Main_Buttons()
                            Icon_Highlight(CL_Cartography)
                            Panel_Cartography.Show()
                            If ManualFocus Then ManualOverride = True
                            VELRELIN_Activate(Panel_Cartography.Text)
                        End If
                    End If

                Case 14 ' DATABASE
                    If Me.Visible Then
                        If Panel_Database.Visible Then
                            Panel_Database.Hide()
                            Icon_DeHighlight(CL_Database)
                            ChkEliteProcess()
                            ED_Activate()
                        Else
                            Hide_Panel(Panel_Database.Name)
                            Reset_Main_Buttons()
                            Icon_Highlight(CL_Database)
                            Panel_Database.Show()
                            If ManualFocus Then ManualOverride = True
                            VELRELIN_Activate(Panel_Database.Text)
                        End If
                    End If

                Case 15 ' Scan
                    If Me.Visible Then
                        ' Scan has no icon to highlight. Opening it returns focus to the game
                        ' rather than to the panel.
                        If Panel_Scan.Visible Then
                            Panel_Scan.Hide()
                            ChkEliteProcess()
                            ED_Activate()
                        Else
                            Hide_Panel(Panel_Scan.Name)
                            Reset_Main_Buttons()
                            Panel_Scan.Show()
                            ChkEliteProcess()
                            If ManualFocus Then ManualOverride = True
                            ED_Activate()
                        End If
                    End If

                Case 16 ' MINIMAP
                    If Me.Visible Then
                        ' The minimap responds only when Current.Planetary and Show_Minimap are
                        ' both True. Whenever both hold, Reset_Main_Buttons runs, even if the
                        ' minimap turns out not to be visible and nothing else changes.
                        If Current.Planetary And Show_Minimap Then
                            Reset_Main_Buttons()
                            ' The minimap form stays Visible and is shown or hidden through
                            ' Opacity alone. If Panel_Minimap.Visible is False, the key does
                            ' nothing beyond the button reset.
                            If Panel_Minimap.Visible Then
                                ' The minimap is restored only when it is fully transparent and
                                ' TS_Preview is off; every other state hides it. Trace: with
                                ' Opacity 0 and TS_Preview True, the Else runs, Opacity stays 0
                                ' and MiniMapHidden becomes True.
                                If Not TS_Preview And Panel_Minimap.Opacity = 0 Then
                                    If Not Panel_Map.Visible Then
                                        ' The value in Ar_DBPanel(16, 6) is divided by 100 to fit
                                        ' Form.Opacity's range of 0 to 1. A stored 80 gives 0.8.
                                        Panel_Minimap.Opacity = Ar_DBPanel(16, 6) / 100
                                        MiniMapHidden = False
                                        ED_Activate()
                                    Else
                                        ' When the full map is open, it is hidden first.
                                        ' Application.DoEvents lets pending window messages from
                                        ' that hide be processed before the minimap becomes opaque
                                        ' again.
                                        Panel_Map.Hide()
                                        Application.DoEvents()
                                        Panel_Minimap.Opacity = Ar_DBPanel(16, 6) / 100
                                        ED_Activate()
                                    End If
                                    ' ProcUpdate is cleared after either restore path, but not
                                    ' when the minimap is being hidden.
                                    Panel_Minimap.ProcUpdate = False
                                Else
                                    ' Hiding sets Opacity to 0 instead of calling Hide, and
                                    ' MiniMapHidden records that state.
                                    Panel_Minimap.Opacity = 0
                                    MiniMapHidden = True
                                    Icon_DeHighlight(CL_Minimap)
                                    ChkEliteProcess()
                                    ED_Activate()
                                End If

                            End If
                        End If
                    End If

                Case 17 ' REMOVE HUD FROM ELITE
                    ' This case is not gated on Me.Visible, so RemoveUIBlender runs whether or not
                    ' the overlay is shown. Focus then goes to the main form, found by its
                    ' caption.
                    If ManualFocus Then ManualOverride = True
                    RemoveUIBlender()
                    VELRELIN_Activate(Me.Text)

                Case 18 ' BOOKMARKS
                    If Me.Visible Then
                        ' There are three states here. If Panel_Info is hidden, the waypoints
                        ' panel opens and then bookmarks. If Panel_Info is shown without
                        ' FRM_Bookmarks, only the bookmarks view opens. If both are shown, the
                        ' whole panel closes.
                        If Not Panel_Waypoints.Panel_Info.Visible Then
                            Panel_Waypoints.BTN_Waypoints_Click(Panel_Cargo.BTN_Cargo.Name, EventArgs.Empty)
                            Panel_Waypoints.Open_Bookmarks()
                            If ManualFocus Then ManualOverride = True
                            VELRELIN_Activate(Panel_Waypoints.Text)
                        ElseIf Not Panel_Waypoints.FRM_Bookmarks.Visible Then
                            ' This middle state does not set ManualOverride, unlike the open from
                            ' the hidden state.
                            Panel_Waypoints.Open_Bookmarks()
                            VELRELIN_Activate(Panel_Waypoints.Text)
                        Else

                            Panel_Waypoints.BTN_Hide_Click(Panel_Cargo.BTN_Hide.Name, EventArgs.Empty)
                            ChkEliteProcess()

                            ' Unlike most closing branches, this one raises ManualOverride when
                            ' ManualFocus is on, before handing focus to the game.
                            If ManualFocus Then ManualOverride = True
                            ED_Activate()
                        End If
                    End If

                Case 19 ' FILTER BOOKMARKS
                    If Me.Visible Then
                        If Not Panel_Waypoints.Panel_Info.Visible Then
                            Panel_Waypoints.BTN_Waypoints_Click(Panel_Cargo.BTN_Cargo.Name, EventArgs.Empty)
                            ' Filter_Bookmarks runs before Show_Bookmarks and Open_Bookmarks, so
                            ' the list is already filtered when the bookmarks view appears.
                            Panel_Waypoints.Filter_Bookmarks()
                            Panel_Waypoints.Show_Bookmarks()
                            Panel_Waypoints.Open_Bookmarks()
                            If ManualFocus Then ManualOverride = True
                            VELRELIN_Activate(Panel_Waypoints.Text)
                        ElseIf Not Panel_Waypoints.FRM_Bookmarks.Visible Then
                            ' This follows the same three-state rule as id 18. If the waypoints
                            ' panel is already up without bookmarks, filtering and opening happen
                            ' without rerunning the waypoints button handler.
                            Panel_Waypoints.Filter_Bookmarks()
                            Panel_Waypoints.Show_Bookmarks()
                            Panel_Waypoints.Open_Bookmarks()
                            If ManualFocus Then ManualOverride = True
                            VELRELIN_Activate(Panel_Waypoints.Text)
                        Else
                            Panel_Waypoints.BTN_Hide_Click(Panel_Cargo.BTN_Hide.Name, EventArgs.Empty)
                            ChkEliteProcess()
                            ED_Activate()
                        End If
                    End If

                Case 20 'CAMERA SCREENSHOT
                    If Me.Visible Then
                        ' A picture is taken only while the camera control is open; otherwise the
                        ' key is ignored. This case has no close branch, and focus moves to the
                        ' camera control.
                        If Panel_Camera_Control.Visible Then
                            Panel_Camera_Control.Picture_Button()
                            If ManualFocus Then ManualOverride = True
                            VELRELIN_Activate(Panel_Camera_Control.Text)
                        End If
                    End If

                Case 21 'NOTES
                    If Me.Visible Then
                        If Panel_Notes.Visible Then
                            Panel_Notes.Hide()
                            Icon_DeHighlight(CL_Notes)
                            ChkEliteProcess()
                            ED_Activate()
                        Else
                            Hide_Panel(Panel_Notes.Name)
                            Reset_Main_Buttons()
                            Icon_Highlight(CL_Notes)
                            Panel_Notes.Show()
                            ' Notes and Factions also call ChkEliteProcess on opening, although
                            ' focus then goes to the panel, not the game.
                            ChkEliteProcess()
                            If ManualFocus Then ManualOverride = True
                            VELRELIN_Activate(Panel_Notes.Text)
                        End If
                    End If

                Case 22 ' FACTIONS
                    If Me.Visible Then
                        If Panel_Factions.Visible Then
                            Panel_Factions.Hide()
                            Icon_DeHighlight(CL_Factions)
                            ChkEliteProcess()
                            ED_Activate()
                        Else
                            Hide_Panel(Panel_Factions.Name)
                            Reset_Main_Buttons()
                            Icon_Highlight(CL_Factions)
                            Panel_Factions.Show()
                            ChkEliteProcess()
                            If ManualFocus Then ManualOverride = True
                            VELRELIN_Activate(Panel_Factions.Text)
                        End If
                    End If

                Case 23 ' CAMERA_MODE
                    If Me.Visible Then
                        ' Camera mode toggles on Panel_Camera_Control.Visible. When the control is
                        ' open, both camera forms are hidden and the Stars_Add and Stars_Mod flags
                        ' are cleared.
                        If Panel_Camera_Control.Visible Then
                            Panel_Camera.Hide()
                            Panel_Camera_Control.Hide()
                            Stars_Add = False
                            Stars_Mod = False
                            ' Only panels now at Opacity 0 are restored, each from column 6 of its
                            ' Ar_DBPanel row (5, 13 and 6) divided by 100. A panel at any other
                            ' opacity keeps its current value.
                            If Panel_Cartography.Opacity = 0 Then Panel_Cartography.Opacity = Ar_DBPanel(5, 6) / 100
                            If Panel_Personal.Opacity = 0 Then Panel_Personal.Opacity = Ar_DBPanel(13, 6) / 100
                            If Panel_Scan.Opacity = 0 Then Panel_Scan.Opacity = Ar_DBPanel(6, 6) / 100
                            ChkEliteProcess()
                            ED_Activate()
                        ElseIf PanelState.Scan_Loaded Then
                            If Panel_Scan.ScanSelectedID Then
                                Dim ID As Integer = Panel_Scan.ScanSelectedID
                                Play_Click()
                                ' The main UI, and the minimap if visible, are made fully
                                ' transparent rather than hidden, so they stay Visible while the
                                ' camera view is up.
                                Me.Opacity = 0

                                If Panel_Minimap.Visible Then Panel_Minimap.Opacity = 0

                                ' When EveRep.Scan is on, the HUD-removal reminder text from
                                ' CheckLang is shown through EventBar.
                                If EveRep.Scan Then Panel_EventReporter.EventBar(CheckLang("REMOVE HUD SHIFT+ALT+CTRL+G"), 3, 0, 1000)
                                ' ScanSelectedID counts from 1 while Ar_FTRScans rows count from
                                ' 0, hence ID - 1: a selected id of 3 reads row 2. Column 1
                                ' supplies ShotID and column 7 supplies CameraObject.
                                ShotID = Panel_Scan.Ar_FTRScans(ID - 1, 1)
                                CameraObject = Panel_Scan.Ar_FTRScans(ID - 1, 7)
                                ' Only the exact string "PLANET" in column 3 leaves Stars_Add
                                ' False. Any other value sets it True.
                                If Panel_Scan.Ar_FTRScans(ID - 1, 3) = "PLANET" Then
                                    Stars_Add = False
                                Else
                                    Stars_Add = True
                                End If
                                ' CameraPanelUsedBy is set before Panel_Camera.Show, so it is
                                ' already in place when the camera panel opens. This path calls
                                ' neither ED_Activate nor VELRELIN_Activate.
                                CameraPanelUsedBy = "ScanProtocol"
                                Panel_Camera.Show()
                                If ManualFocus Then ManualOverride = True
                            End If
                        End If
                    End If

                Case 24 ' CAMERA ZOOM IN
                    If Me.Visible Then
                        If Panel_Camera_Control.Visible Then
                            ' Zoom acts only while the camera control is open, and focus goes
                            ' straight back to the game afterwards.
                            Panel_Camera_Control.ZoomIn()
                            ChkEliteProcess()
                            ED_Activate()
                        End If
                    End If

                Case 25 ' CAMERA ZOOM OUT
                    If Me.Visible Then
                        If Panel_Camera_Control.Visible Then
                            Panel_Camera_Control.ZoomOut()
                            ChkEliteProcess()
                            ED_Activate()
                        End If
                    End If

                Case 26 ' SHOW/HIDE CLOCK
                    ' The clock toggle is not gated on Me.Visible. Turning the clock on starts the
                    ' ClockUpdateDelay timer and draws it once immediately.
                    Show_Clock = Not Show_Clock
                    If Show_Clock Then
                        ClockUpdateDelay.Start()
                        Display_Clock()
                    Else
                        ' Turning the clock off stops the timer and then clears its display. The
                        ' classic UI puts CL_Control back as the control button's text, and the
                        ' other layout hides the time and date labels.
                        ClockUpdateDelay.Stop()
                        If ClassicUI Then
                            Panel_Classic.BTN_Control.Text = CL_Control
                        Else
                            TXT_Time.Visible = False
                            TXT_Date.Visible = False
                        End If
                    End If
                    ' The new Show_Clock value is saved to the configuration on every press, in
                    ' both directions.
                    Save_VELRELIN_config()
                    ChkEliteProcess()
                    ED_Activate()

                Case 27 'NAVIGATION : STAR SYSTEMS
                    If Me.Visible Then
                        ' A tab button's BackColor equal to VELRELIN_Color marks the selected tab. The
                        ' hotkey closes Navigation only when that tab is already showing. If
                        ' Navigation is closed or on another tab, it is re-shown and switched.
                        If Panel_Navigation.Visible And Panel_Navigation.BTN_StarSystems.BackColor = VELRELIN_Color Then
                            Panel_Navigation.Hide()
                            Icon_DeHighlight(CL_Navigation)
                            ChkEliteProcess()
                            ED_Activate()
                        Else
                            Hide_Panel(Panel_Navigation.Name)
                            Reset_Main_Buttons()
                            Icon_Highlight(CL_Navigation)
                            Panel_Navigation.Show()
                            ' Each Navigation tab case differs only in the tab button it checks
                            ' and the Nav method it calls, which runs after Show.
                            Panel_Navigation.NavSystems()
                            If ManualFocus Then ManualOverride = True
                            VELRELIN_Activate(Panel_Navigation.Text)
                        End If
                    End If

                Case 28 'NAVIGATION : MARKETPLACES
                    If Me.Visible Then
                        ' This follows the same rule as id 27, for the MarketPlaces tab. A press
                        ' while Navigation shows the Log tab switches to marketplaces instead of
                        ' closing.
                        If Panel_Navigation.Visible And Panel_Navigation.BTN_MarketPlaces.BackColor = VELRELIN_Color Then
                            Panel_Navigation.Hide()
                            Icon_DeHighlight(CL_Navigation)
                            ChkEliteProcess()
                            ED_Activate()
                        Else
                            Hide_Panel(Panel_Navigation.Name)
                            Reset_Main_Buttons()
                            Icon_Highlight(CL_Navigation)
                            Panel_Navigation.Show()
                            Panel_Navigation.NavMarkets()
                            If ManualFocus Then ManualOverride = True
                            VELRELIN_Activate(Panel_Navigation.Text)
                        End If
                    End If

                Case 29 'NAVIGATION : LOCATIONS
                    If Me.Visible Then
                        ' Locations tab: the panel closes only if BTN_Locations already carries
                        ' VELRELIN_Color.
                        If Panel_Navigation.Visible And Panel_Navigation.BTN_Locations.BackColor = VELRELIN_Color Then
                            Panel_Navigation.Hide()
                            Icon_DeHighlight(CL_Navigation)
                            ChkEliteProcess()
                            ED_Activate()
                        Else
                            Hide_Panel(Panel_Navigation.Name)
                            Reset_Main_Buttons()
                            Icon_Highlight(CL_Navigation)
                            Panel_Navigation.Show()
                            Panel_Navigation.NavLocations()
                            If ManualFocus Then ManualOverride = True
                            VELRELIN_Activate(Panel_Navigation.Text)
                        End If
                    End If

                Case 30 'NAVIGATION : REGION
                    If Me.Visible Then
                        ' Region tab: the same close-or-switch test, applied to BTN_Region,
                        ' followed by NavRegion.
                        If Panel_Navigation.Visible And Panel_Navigation.BTN_Region.BackColor = VELRELIN_Color Then
                            Panel_Navigation.Hide()
                            Icon_DeHighlight(CL_Navigation)
                            ChkEliteProcess()
                            ED_Activate()
                        Else
                            Hide_Panel(Panel_Navigation.Name)
                            Reset_Main_Buttons()
                            Icon_Highlight(CL_Navigation)
                            Panel_Navigation.Show()
                            Panel_Navigation.NavRegion()
                            If ManualFocus Then ManualOverride = True
                            VELRELIN_Activate(Panel_Navigation.Text)
                        End If
                    End If

                Case 31 'NAVIGATION : LOG
                    If Me.Visible Then
                        ' Log tab: the same test on BTN_Log, followed by NavLog.
                        If Panel_Navigation.Visible And Panel_Navigation.BTN_Log.BackColor = VELRELIN_Color Then
                            Panel_Navigation.Hide()
                            Icon_DeHighlight(CL_Navigation)
                            ChkEliteProcess()
                            ED_Activate()
                        Else
                            Hide_Panel(Panel_Navigation.Name)
                            Reset_Main_Buttons()
                            Icon_Highlight(CL_Navigation)
                            Panel_Navigation.Show()
                            Panel_Navigation.NavLog()
                            If ManualFocus Then ManualOverride = True
                            VELRELIN_Activate(Panel_Navigation.Text)
                        End If
                    End If

                Case 32 'PERSONAL : COMMANDER
                    If Me.Visible Then
                        ' Personal tabs follow the Navigation rule with the Perso methods. For
                        ' example, pressing id 32 while BTN_CurrentShip is the coloured tab
                        ' switches to Commander rather than closing.
                        If Panel_Personal.Visible And Panel_Personal.BTN_Commander.BackColor = VELRELIN_Color Then
                            Panel_Personal.Hide()
                            Icon_DeHighlight(CL_Personal)
                            ChkEliteProcess()
                            ED_Activate()
                        Else
                            Hide_Panel(Panel_Personal.Name)
                            Reset_Main_Buttons()
                            Icon_Highlight(CL_Personal)
                            Panel_Personal.Show()
                            Panel_Personal.PersoCommander()
                            If ManualFocus Then ManualOverride = True
                            VELRELIN_Activate(Panel_Personal.Text)
                        End If
                    End If

                Case 33 'PERSONAL : CURRENT SHIP
                    If Me.Visible Then
                        ' Current ship tab: checked through BTN_CurrentShip and opened with
                        ' PersoShip.
                        If Panel_Personal.Visible And Panel_Personal.BTN_CurrentShip.BackColor = VELRELIN_Color Then
                            Panel_Personal.Hide()
                            Icon_DeHighlight(CL_Personal)
                            ChkEliteProcess()
                            ED_Activate()
                        Else
                            Hide_Panel(Panel_Personal.Name)
                            Reset_Main_Buttons()
                            Icon_Highlight(CL_Personal)
                            Panel_Personal.Show()
                            Panel_Personal.PersoShip()
                            If ManualFocus Then ManualOverride = True
                            VELRELIN_Activate(Panel_Personal.Text)
                        End If
                    End If

                Case 34 'PERSONAL : CREDIT BALANCE
                    If Me.Visible Then
                        ' Credit balance tab: checked through BTN_CreditBalance and opened with
                        ' PersoCredits.
                        If Panel_Personal.Visible And Panel_Personal.BTN_CreditBalance.BackColor = VELRELIN_Color Then
                            Panel_Personal.Hide()
                            Icon_DeHighlight(CL_Personal)
                            ChkEliteProcess()
                            ED_Activate()
                        Else
                            Hide_Panel(Panel_Personal.Name)
                            Reset_Main_Buttons()
                            Icon_Highlight(CL_Personal)
                            Panel_Personal.Show()
                            Panel_Personal.PersoCredits()
                            If ManualFocus Then ManualOverride = True
                            VELRELIN_Activate(Panel_Personal.Text)
                        End If
                    End If

                Case 35 'PERSONAL : HIRED CREW
                    If Me.Visible Then
                        ' Hired crew tab: checked through BTN_HiredCrew and opened with PersoCrew.
                        If Panel_Personal.Visible And Panel_Personal.BTN_HiredCrew.BackColor = VELRELIN_Color Then
                            Panel_Personal.Hide()
                            Icon_DeHighlight(CL_Personal)
                            ChkEliteProcess()
                            ED_Activate()
                        Else
                            Hide_Panel(Panel_Personal.Name)
                            Reset_Main_Buttons()
                            Icon_Highlight(CL_Personal)
                            Panel_Personal.Show()
                            Panel_Personal.PersoCrew()
                            If ManualFocus Then ManualOverride = True
                            VELRELIN_Activate(Panel_Personal.Text)
                        End If
                    End If

                Case 36 'PERSONAL : MISSIONS
                    If Me.Visible Then
                        ' Missions tab of Personal, separate from the Panel_Missions form used by
                        ' id 44.
                        If Panel_Personal.Visible And Panel_Personal.BTN_Missions.BackColor = VELRELIN_Color Then
                            Panel_Personal.Hide()
                            Icon_DeHighlight(CL_Personal)
                            ChkEliteProcess()
                            ED_Activate()
                        Else
                            Hide_Panel(Panel_Personal.Name)
                            Reset_Main_Buttons()
                            Icon_Highlight(CL_Personal)
                            Panel_Personal.Show()
                            Panel_Personal.PersoMissions()
                            If ManualFocus Then ManualOverride = True
                            VELRELIN_Activate(Panel_Personal.Text)
                        End If
                    End If

                Case 37 'PERSONAL : BOUNTIES
                    If Me.Visible Then
                        ' Bounties tab: checked through BTN_Bounties and opened with
                        ' PersoBounties.
                        If Panel_Personal.Visible And Panel_Personal.BTN_Bounties.BackColor = VELRELIN_Color Then
                            Panel_Personal.Hide()
                            Icon_DeHighlight(CL_Personal)
                            ChkEliteProcess()
                            ED_Activate()
                        Else
                            Hide_Panel(Panel_Personal.Name)
                            Reset_Main_Buttons()
                            Icon_Highlight(CL_Personal)
                            Panel_Personal.Show()
                            Panel_Personal.PersoBounties()
                            If ManualFocus Then ManualOverride = True
                            VELRELIN_Activate(Panel_Personal.Text)
                        End If
                    End If

                Case 38
                    If Me.Visible Then
                        ' Id 38 is checked through BTN_Hanger and opened with PersoHangar.
                        If Panel_Personal.Visible And Panel_Personal.BTN_Hanger.BackColor = VELRELIN_Color Then
                            Panel_Personal.Hide()
                            Icon_DeHighlight(CL_Personal)
                            ChkEliteProcess()
                            ED_Activate()
                        Else
                            Hide_Panel(Panel_Personal.Name)
                            Reset_Main_Buttons()
                            Icon_Highlight(CL_Personal)
                            Panel_Personal.Show()
                            Panel_Personal.PersoHangar()
                            If ManualFocus Then ManualOverride = True
                            VELRELIN_Activate(Panel_Personal.Text)
                        End If
                    End If

                Case 39 ' NOTES : PERSONAL
                    If Me.Visible Then
                        ' Unlike the Navigation and Personal tabs, any Notes hotkey closes Notes
                        ' when it is visible, whichever block is showing. Ids 39 to 43 differ only
                        ' when opening.
                        If Panel_Notes.Visible Then
                            Panel_Notes.Hide()
                            Icon_DeHighlight(CL_Notes)
                            ChkEliteProcess()
                            ED_Activate()
                        Else
                            Hide_Panel(Panel_Notes.Name)
                            Reset_Main_Buttons()
                            Icon_Highlight(CL_Notes)
                            Panel_Notes.Show()
                            ' MainBTNsID and PersonalBlockID are set before Setup_Notes runs, so
                            ' it sees the new values. Ids 39 to 43 set PersonalBlockID to 1
                            ' through 5 in turn.
                            Panel_Notes.MainBTNsID = 1
                            Panel_Notes.PersonalBlockID = 1
                            Panel_Notes.Setup_Notes()
                            If ManualFocus Then ManualOverride = True
                            VELRELIN_Activate(Panel_Notes.Text)
                        End If
                    End If

                Case 40 'NOTES : EXPLORATION
                    If Me.Visible Then
                        If Panel_Notes.Visible Then
                            Panel_Notes.Hide()
                            Icon_DeHighlight(CL_Notes)
                            ChkEliteProcess()
                            ED_Activate()
                        Else
                            Hide_Panel(Panel_Notes.Name)
                            Reset_Main_Buttons()
                            Icon_Highlight(CL_Notes)
                            Panel_Notes.Show()
                            Panel_Notes.MainBTNsID = 1
                            ' PersonalBlockID 2 is paired with this exploration hotkey.
                            Panel_Notes.PersonalBlockID = 2
                            Panel_Notes.Setup_Notes()
                            If ManualFocus Then ManualOverride = True
                            VELRELIN_Activate(Panel_Notes.Text)
                        End If
                    End If

                Case 41 'NOTES : SHOPPING
                    If Me.Visible Then
                        If Panel_Notes.Visible Then
                            Panel_Notes.Hide()
                            Icon_DeHighlight(CL_Notes)
                            ChkEliteProcess()
                            ED_Activate()
                        Else
                            Hide_Panel(Panel_Notes.Name)
                            Reset_Main_Buttons()
                            Icon_Highlight(CL_Notes)
                            Panel_Notes.Show()
                            Panel_Notes.MainBTNsID = 1
                            ' PersonalBlockID 3 is paired with this shopping hotkey. It is a Notes
                            ' block, separate from the Panel_Shopping form used by id 45.
                            Panel_Notes.PersonalBlockID = 3
                            Panel_Notes.Setup_Notes()
                            If ManualFocus Then ManualOverride = True
                            VELRELIN_Activate(Panel_Notes.Text)
                        End If
                    End If

                Case 42 'NOTES : TRADE
                    If Me.Visible Then
                        If Panel_Notes.Visible Then
                            Panel_Notes.Hide()
                            Icon_DeHighlight(CL_Notes)
                            ChkEliteProcess()
                            ED_Activate()
                        Else
                            Hide_Panel(Panel_Notes.Name)
                            Reset_Main_Buttons()
                            Icon_Highlight(CL_Notes)
                            Panel_Notes.Show()
                            Panel_Notes.MainBTNsID = 1
                            ' PersonalBlockID 4 is paired with this trade hotkey.
                            Panel_Notes.PersonalBlockID = 4
                            Panel_Notes.Setup_Notes()
                            If ManualFocus Then ManualOverride = True
                            VELRELIN_Activate(Panel_Notes.Text)
                        End If
                    End If

                Case 43 'NOTES : FACTION
                    If Me.Visible Then
                        If Panel_Notes.Visible Then
                            Panel_Notes.Hide()
                            Icon_DeHighlight(CL_Notes)
                            ChkEliteProcess()
                            ED_Activate()
                        Else
                            Hide_Panel(Panel_Notes.Name)
                            Reset_Main_Buttons()
                            Icon_Highlight(CL_Notes)
                            Panel_Notes.Show()
                            Panel_Notes.MainBTNsID = 1
                            ' PersonalBlockID 5 is paired with this faction hotkey.
                            Panel_Notes.PersonalBlockID = 5
                            Panel_Notes.Setup_Notes()
                            If ManualFocus Then ManualOverride = True
                            VELRELIN_Activate(Panel_Notes.Text)
                        End If
                    End If

                Case 44 'Missions
                    If Me.Visible Then
                        If Panel_Missions.Visible Then
                            Panel_Missions.Hide()
                            ChkEliteProcess()
                            ED_Activate()
                        Else
                            Hide_Panel(Panel_Missions.Name)
                            Reset_Main_Buttons()
                            ' Missions has no icon, and opening it hands focus back to the game
                            ' instead of the panel.
                            Panel_Missions.Show()
                            If ManualFocus Then ManualOverride = True
                            ED_Activate()
                        End If
                    End If

                Case 45 'Shopping
                    If Me.Visible Then
                        If Panel_Shopping.Visible Then
                            Panel_Shopping.Hide()
                            ChkEliteProcess()
                            ED_Activate()
                        Else
                            Hide_Panel(Panel_Shopping.Name)
                            Reset_Main_Buttons()
                            ' Shopping has no icon. Opening it focuses the shopping panel.
                            Panel_Shopping.Show()
                            If ManualFocus Then ManualOverride = True
                            VELRELIN_Activate(Panel_Shopping.Text)
                        End If
                    End If

                Case 46 'Eventreporter
                    If Me.Visible Then
                        If Panel_EventReporter.Visible Then
                            ' Only the Event_Log part is flipped, and only while the reporter form
                            ' is visible; the form itself is never shown or hidden here.
                            ' ManualOverride is raised in both directions.
                            If Panel_EventReporter.Event_Log.Visible Then
                                Panel_EventReporter.Event_Log.Visible = False
                            Else
                                Panel_EventReporter.Event_Log.Visible = True
                            End If
                            ChkEliteProcess()
                            If ManualFocus Then ManualOverride = True
                            ED_Activate()
                        End If
                    End If

                Case 47 'Exit VELRELIN
                    ' This case is not gated on Me.Visible, so it works while the overlay is
                    ' hidden.
                    Exit_VELRELIN()

                Case 48 'Toggle HUD Size
                    ' This case is also ungated, and no focus call follows it.
                    ChangeHUDSize()

            End Select
            ' Cleared only after the Select finishes, including when a case leaves through Exit
            ' Select.
            HotKeystroke = False
        End If

        ' Messages, whether hotkeys or not, are then handed to the base window procedure. Any
        ' exception thrown there is caught and discarded inside this method.
        Try
            MyBase.WndProc(m)
        Catch e As Exception
        End Try

    End Sub

End Class
