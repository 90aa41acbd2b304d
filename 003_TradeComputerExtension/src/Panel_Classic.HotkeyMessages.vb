Partial Public Class Panel_Classic
    Inherits System.Windows.Forms.Form

#Region "Windows Message"

    ''' <summary>
    ''' Handles global hotkeys. Each WM_HOTKEY message carries the registered hotkey id in WParam,
    ''' and ids 1 to 48 map to the cases below. Any other id matches no case and passes through
    ''' unchanged. Most cases act only while this form is Visible, but 1, 17, 26, 47 and 48 run
    ''' whether or not it is.
    ''' </summary>
    Protected Overrides Sub WndProc(ByRef m As Message)
        ' Message id fixed by Win32 for RegisterHotKey notifications.
        Const WM_HOTKEY As Integer = &H312 ' Windows Message ID 

        ' Only WM_HOTKEY enters this block. Every other message, from painting to mouse input,
        ' skips the dispatch and goes straight to the base call at the end, so HotKeystroke and
        ' all the panel state below change only on hotkey presses and never on ordinary window
        ' traffic.
        If m.Msg = WM_HOTKEY Then
            ' While Saving is True every hotkey is dropped, though the message still reaches the
            ' base WndProc at the end.
            If Not Saving Then
                ' HotKeystroke stays True for the whole dispatch and is cleared after the Select,
                ' which the Exit Select paths also reach.
                HotKeystroke = True
                ' The Case numbers are the hotkey ids themselves, so an id and its Case must stay
                ' paired. Renumbering one without the other moves the action to a different key
                ' with no error. CInt narrows the pointer-sized WParam to Integer before matching,
                ' and for ids 1 to 48 the value fits easily.
                Select Case CInt(m.WParam)
                    ' Main Window Commands
                    Case 1 ' Hide Everything
                        ' The main UI's state is judged by Opacity, not Visible. Other hotkeys
                        ' hide the HUD by setting Opacity to 0, which leaves Visible True.
                        If Me.Opacity > 0 Then
                            ' Any Opacity above zero counts as shown, so a HUD faded only partway,
                            ' for example to 0.5, is hidden by this press rather than restored.
                            ' Only an exact 0, which case 23 sets when it opens the camera view,
                            ' sends the press into the Show_MainUI branch.
                            MD_Panels_Behavior.Hide_MainUI()
                            ' Focus goes back through the same pair of calls that ends the hide
                            ' branch of the panel cases below. Wherever both calls appear in this
                            ' method, ChkEliteProcess comes first and ED_Activate second.
                            ChkEliteProcess()
                            ED_Activate()
                        Else
                            ' Both branches end with ChkEliteProcess then ED_Activate, even when
                            ' showing.
                            MD_Panels_Behavior.Show_MainUI()
                            ChkEliteProcess()
                            ED_Activate()
                            If ManualFocus And Not ManualOverride Then
                                Exit Select
                            End If
                        End If
                    ' From here to case 46, every case except 17 and 26 checks Me.Visible and not
                    ' Opacity. While the HUD sits at Opacity 0, as after case 23 opens the camera,
                    ' the form is still Visible, so these hotkeys keep opening and closing panels
                    ' even though the HUD cannot be seen.
                    Case 2 ' Show Commodities
                        If Me.Visible Then
                            ' Toggle pattern used by most cases. A visible panel is hidden, its
                            ' button goes back to black on white, and ChkEliteProcess then
                            ' ED_Activate close the hide path.
                            If Panel_Commodities.Visible Then
                                ' Only the panel's own Visible picks the branch, so a commodities
                                ' panel opened by a click or any other route is closed by this
                                ' press just the same.
                                Panel_Commodities.Hide()
                                ' Black background with white text is the idle look that hide
                                ' branches write by hand. Cases 22, 27, 44 and 45 use
                                ' Button_Dehighlight for the same reset, and cases 14 and 28 to 43
                                ' use Icon_DeHighlight, so changing the idle look means changing
                                ' each of these styles.
                                BTN_Commodities.BackColor = Color.Black
                                BTN_Commodities.ForeColor = Color.White

                                ChkEliteProcess()
                                ED_Activate()
                            Else
                                ' Reset Buttons
                                Hide_Panel(Panel_Commodities.Name)
                                ' Reset_Main_Buttons runs before this button is coloured, so the
                                ' highlight set next is the last write to it.
                                Reset_Main_Buttons()

                                ' Show Commodities
                                ViewMode = 1
                                ' ViewMode is written only here in this method, and only with 1.
                                ' Opening any other panel by hotkey leaves it unchanged, so its
                                ' value after a press depends on whether case 2 has ever opened
                                ' commodities.
                                BTN_Commodities.BackColor = VELRELIN_Color
                                BTN_Commodities.ForeColor = Color.Black
                                Panel_Commodities.Show()

                                ' With ManualFocus on and no ManualOverride, the panel is shown
                                ' but VELRELIN_Activate is skipped. Cases 1 to 16 keep this early
                                ' Exit Select.
                                If ManualFocus And Not ManualOverride Then
                                    Exit Select
                                End If
                                ' VELRELIN_Activate is given the Text caption of the form that was
                                ' just shown. Each show branch that calls it passes the Text of
                                ' its own panel, while case 17 passes Me.Text to bring this form
                                ' forward instead.
                                VELRELIN_Activate(Panel_Commodities.Text)
                            End If
                        End If
                    Case 3 ' Show Cargo
                        If Me.Visible Then
                            ' Does nothing unless Show_Cargo is set. Visibility is read from
                            ' Panel_Info inside Panel_Cargo. The cargo panel's own click handlers
                            ' are called directly, with the control Name as sender and
                            ' EventArgs.Empty.
                            If Show_Cargo Then
                                If Panel_Cargo.Panel_Info.Visible Then
                                    ' Closing goes through the cargo form's own hide handler
                                    ' rather than a plain Hide, so whatever that handler does on a
                                    ' real click also happens on this hotkey.
                                    Panel_Cargo.BTN_Hide_Click(Panel_Cargo.BTN_Hide.Name, EventArgs.Empty)

                                    ChkEliteProcess()
                                    ED_Activate()
                                Else
                                    ' Opening likewise goes through BTN_Cargo_Click instead of
                                    ' Show, so any change to that handler reaches this hotkey too.
                                    Panel_Cargo.BTN_Cargo_Click(Panel_Cargo.BTN_Cargo.Name, EventArgs.Empty)

                                    If ManualFocus And Not ManualOverride Then
                                        Exit Select
                                    End If
                                    ' Reached when ManualFocus is False, or when ManualOverride is
                                    ' already True because one of the cases that set it (17 to 23
                                    ' or 27 to 46) ran earlier while ManualFocus was on.
                                    VELRELIN_Activate(Panel_Cargo.Text)
                                End If
                            End If
                        End If
                    Case 4 ' Show EDMC
                        If Me.Visible Then
                            ' Acts only when EDMC.ServiceActivated. Unlike the other cases, this
                            ' one has no hide branch and makes no focus call.
                            If EDMC.ServiceActivated Then
                                ' Nothing records that the data was already fetched, so every
                                ' press while the service is active calls Call_Classic_EDMC_Data
                                ' again. While the service is off, the press is dropped with no
                                ' colour change.
                                Call_Classic_EDMC_Data()
                                ' BTN_EDMC ends as black text on white, the reverse of the idle
                                ' pair. Case 16 reuses the same button, setting its Text to the
                                ' minimap caption and hiding or showing it together with its top
                                ' and bottom lines.
                                BTN_EDMC.ForeColor = Color.Black
                                BTN_EDMC.BackColor = Color.White
                            End If
                        End If
                    Case 5 ' Show Routes
                        If Me.Visible Then
                            ' Route finder follows the same show-or-hide toggle as commodities,
                            ' with BTN_Routes as its button. Only Panel_Route_Finder.Visible
                            ' decides, so the state of the itinerary panel from case 9 plays no
                            ' part here.
                            If Panel_Route_Finder.Visible Then
                                Panel_Route_Finder.Hide()
                                BTN_Routes.BackColor = Color.Black
                                BTN_Routes.ForeColor = Color.White

                                ChkEliteProcess()
                                ED_Activate()
                            Else
                                ' Reset Buttons
                                Hide_Panel(Panel_Route_Finder.Name)
                                Reset_Main_Buttons()

                                ' Show Routes
                                BTN_Routes.BackColor = VELRELIN_Color
                                BTN_Routes.ForeColor = Color.Black
                                ' Show follows both reset calls and the colour change, so even if
                                ' Hide_Panel touched this panel, it is shown again here.
                                Panel_Route_Finder.Show()

                                If ManualFocus And Not ManualOverride Then
                                    Exit Select
                                End If
                                VELRELIN_Activate(Panel_Route_Finder.Text)
                            End If
                        End If
                    Case 6 ' Show Navigation
                        If Me.Visible Then
                            ' Case 6 closes the navigation panel whichever tab it shows, unlike
                            ' cases 27 to 31, which close it only from their own tab. Opening it
                            ' here calls none of the Nav tab methods, so no tab is chosen by this
                            ' case.
                            If Panel_Navigation.Visible Then
                                Panel_Navigation.Hide()
                                BTN_Navigation.BackColor = Color.Black
                                BTN_Navigation.ForeColor = Color.White

                                ChkEliteProcess()
                                ED_Activate()
                            Else
                                ' Reset Buttons
                                Hide_Panel(Panel_Navigation.Name)
                                Reset_Main_Buttons()

                                ' Show Navigation
                                BTN_Navigation.BackColor = VELRELIN_Color
                                BTN_Navigation.ForeColor = Color.Black
                                Panel_Navigation.Show()

                                If ManualFocus And Not ManualOverride Then
                                    Exit Select
                                End If
                                VELRELIN_Activate(Panel_Navigation.Text)
                            End If
                        End If
                    Case 7 ' Show Options
                        If Me.Visible Then
                            ' Options has no main button in this method. Neither branch writes a
                            ' button colour, so after Reset_Main_Buttons in the show branch
                            ' nothing is re-highlighted for options.
                            If Panel_Options.Visible Then
                                Panel_Options.Hide()

                                ChkEliteProcess()
                                ED_Activate()
                            Else
                                ' Reset Buttons
                                Hide_Panel(Panel_Options.Name)
                                Reset_Main_Buttons()

                                ' Show Options
                                Panel_Options.Show()

                                If ManualFocus And Not ManualOverride Then
                                    Exit Select
                                End If
                                VELRELIN_Activate(Panel_Options.Text)
                            End If
                        End If
                    Case 8 ' Show Personnal
                        If Me.Visible Then
                            If Panel_Personal.Visible Then
                                ' Like case 6, case 8 closes Panel_Personal whatever tab it is on.
                                ' Cases 32 to 38 close it only when their own tab button carries
                                ' VELRELIN_Color and otherwise switch tabs, and their hide path
                                ' calls Icon_DeHighlight(CL_Personal) instead of writing these
                                ' colours.
                                Panel_Personal.Hide()
                                BTN_Personal.BackColor = Color.Black
                                BTN_Personal.ForeColor = Color.White

                                ChkEliteProcess()
                                ED_Activate()
                            Else
                                Hide_Panel(Panel_Personal.Name)
                                ' Reset Buttons
                                Reset_Main_Buttons()

                                ' Show Personnal
                                BTN_Personal.BackColor = VELRELIN_Color
                                BTN_Personal.ForeColor = Color.Black
                                ' No Perso tab method is called here, so this case leaves the tab
                                ' alone, while cases 32 to 38 each pick a tab right after Show.
                                Panel_Personal.Show()

                                If ManualFocus And Not ManualOverride Then
                                    Exit Select
                                End If
                                VELRELIN_Activate(Panel_Personal.Text)
                            End If
                        End If
                    Case 9 ' Show Itinerary
                        If Me.Visible Then
                            ' Because cases 5 and 9 share BTN_Routes, the button colour alone
                            ' cannot tell which route panel is open, and each case decides by its
                            ' own panel's Visible. With the route finder open, a case 9 press goes
                            ' to the show branch, since Panel_Route_Planner is not visible.
                            If Panel_Route_Planner.Visible Then
                                Panel_Route_Planner.Hide()
                                ' The itinerary shares BTN_Routes with case 5, so hiding either
                                ' route panel resets the same button.
                                BTN_Routes.BackColor = Color.Black
                                BTN_Routes.ForeColor = Color.White

                                ChkEliteProcess()
                                ED_Activate()
                            Else
                                ' Reset Buttons
                                Hide_Panel(Panel_Route_Planner.Name)
                                Reset_Main_Buttons()

                                ' Show Itinerary
                                BTN_Routes.BackColor = VELRELIN_Color
                                BTN_Routes.ForeColor = Color.Black

                                ' Show comes before the focus test here too, so under ManualFocus
                                ' the itinerary still opens and only the activation is skipped.
                                Panel_Route_Planner.Show()
                                If ManualFocus And Not ManualOverride Then
                                    Exit Select
                                End If
                                VELRELIN_Activate(Panel_Route_Planner.Text)
                            End If
                        End If
                    Case 10 ' Show Summary
                        If Me.Visible Then
                            ' Needs Show_Summary. NewSummaryPanel picks which summary form is
                            ' tested: Panel_Sum2 through its Panel_Info, or Panel_Summary through
                            ' Summary_BG.
                            If Show_Summary Then
                                ' NewSummaryPanel is read again on every press. If it flips while
                                ' a summary is open, the next press tests the other form, finds it
                                ' not visible, and takes the open branch instead of closing.
                                If NewSummaryPanel Then 'Sum2
                                    If Panel_Sum2.Panel_Info.Visible Then
                                        ' Close_Summary_cancel is cleared before
                                        ' Auto_Summary_Close on both branches. It must stay ahead
                                        ' of the close call.
                                        Trade_Computer_Extension.Close_Summary_cancel = False

                                        ' Both summary forms share Auto_Summary_Close and
                                        ' Auto_Summary_Open. This method decides only which
                                        ' visibility to test and leaves the choice of form to
                                        ' those two calls.
                                        Auto_Summary_Close()
                                        ChkEliteProcess()
                                        ED_Activate()
                                    Else
                                        ' Opening the summary also ends with ED_Activate and never
                                        ' calls VELRELIN_Activate.
                                        Auto_Summary_Open()

                                        ChkEliteProcess()
                                        ED_Activate()

                                        If ManualFocus And Not ManualOverride Then
                                            Exit Select
                                        End If
                                    End If
                                Else
                                    If Panel_Summary.Summary_BG.Visible Then
                                        ' Close_Summary_cancel is reached through
                                        ' Trade_Computer_Extension, while case 12 writes
                                        ' Close_Waypoint_cancel with no qualifier. Each is cleared
                                        ' right before its matching close.
                                        Trade_Computer_Extension.Close_Summary_cancel = False

                                        Auto_Summary_Close()
                                        ChkEliteProcess()
                                        ED_Activate()
                                    Else
                                        Auto_Summary_Open()

                                        ChkEliteProcess()
                                        ED_Activate()

                                        If ManualFocus And Not ManualOverride Then
                                            Exit Select
                                        End If
                                    End If

                                End If
                            End If
                        End If
                    Case 11 ' Show Trade Overview
                        If Me.Visible Then
                            ' Trade overview uses the plain toggle with BTN_Trade. Its hide branch
                            ' writes the idle colours directly, as cases 2, 5, 6, 8, 9, 13 and 21
                            ' do.
                            If Panel_Trade_Overview.Visible Then
                                Panel_Trade_Overview.Hide()
                                BTN_Trade.BackColor = Color.Black
                                BTN_Trade.ForeColor = Color.White

                                ChkEliteProcess()
                                ED_Activate()
                            Else
                                ' Reset Buttons
                                Hide_Panel(Panel_Trade_Overview.Name)
                                Reset_Main_Buttons()

                                ' Show Trade Overview
                                BTN_Trade.BackColor = VELRELIN_Color
                                BTN_Trade.ForeColor = Color.Black
                                Panel_Trade_Overview.Show()

                                If ManualFocus And Not ManualOverride Then
                                    Exit Select
                                End If
                                VELRELIN_Activate(Panel_Trade_Overview.Text)
                            End If
                        End If
                    Case 12 'Show AI Companion
                        If Me.Visible Then
                            ' Needs Show_Waypoint. Close_Waypoint_cancel is cleared before the
                            ' hide handler runs, as with the summary close.
                            If Show_Waypoint Then
                                ' Case 12 decides by FRM_FlightPlan.Visible, while cases 18 and
                                ' 19, on the same Panel_Waypoints, decide by Panel_Info and
                                ' FRM_Bookmarks. With bookmarks open but the flight plan hidden,
                                ' this press takes the open branch rather than the hide call.
                                If Panel_Waypoints.FRM_FlightPlan.Visible Then
                                    Close_Waypoint_cancel = False

                                    Panel_Waypoints.BTN_Hide_Click(Panel_Cargo.BTN_Hide.Name, EventArgs.Empty)
                                    ChkEliteProcess()
                                    ED_Activate()
                                Else
                                    ' Show AI Companion
                                    Panel_Waypoints.BTN_Waypoints_Click(Panel_Cargo.BTN_Cargo.Name, EventArgs.Empty)
                                    ' Open_Waypoints is called explicitly after the click handler.
                                    Panel_Waypoints.Open_Waypoints()

                                    If ManualFocus And Not ManualOverride Then
                                        Exit Select
                                    End If
                                    ' Activation targets Panel_Waypoints by its Text, the same
                                    ' target cases 18 and 19 use in every branch where they open
                                    ' something.
                                    VELRELIN_Activate(Panel_Waypoints.Text)
                                End If
                            End If
                        End If
                    Case 13 ' Show Cartography
                        If Me.Visible Then
                            ' Visible alone decides, so a cartography panel sitting at Opacity 0,
                            ' the state case 23 restores when the camera closes, still counts as
                            ' open, and this press hides it instead of making it seen.
                            If Panel_Cartography.Visible Then
                                Panel_Cartography.Hide()
                                ' Cartography's button is BTN_Database, while the database panel
                                ' in case 14 is marked by the CL_Database icon, so the two never
                                ' share a highlight.
                                BTN_Database.BackColor = Color.Black
                                BTN_Database.ForeColor = Color.White

                                ChkEliteProcess()
                                ED_Activate()
                            Else
                                ' Reset Buttons
                                Hide_Panel(Panel_Cartography.Name)
                                Reset_Main_Buttons()

                                ' Show Cartography
                                BTN_Database.BackColor = VELRELIN_Color
                                BTN_Database.ForeColor = Color.Black
                                Panel_Cartography.Show()

                                If ManualFocus And Not ManualOverride Then
                                    Exit Select
                                End If
                                VELRELIN_Activate(Panel_Cartography.Text)
                            End If
                        End If
                    Case 14 ' Show Database
                        If Me.Visible Then
                            If Panel_Database.Visible Then
                                Panel_Database.Hide()
                                ' Database is marked with Icon_Highlight and Icon_DeHighlight on
                                ' CL_Database rather than with button colours. The two calls stay
                                ' paired across the branches so the icon follows the panel.
                                Icon_DeHighlight(CL_Database)

                                ChkEliteProcess()
                                ED_Activate()
                            Else
                                ' Reset Buttons
                                Hide_Panel(Panel_Database.Name)
                                Reset_Main_Buttons()

                                ' Show Database
                                Icon_Highlight(CL_Database)
                                Panel_Database.Show()

                                If ManualFocus And Not ManualOverride Then
                                    Exit Select
                                End If
                                VELRELIN_Activate(Panel_Database.Text)
                            End If
                        End If
                    Case 15 ' Show Detail
                        If Me.Visible Then
                            ' The same Opacity 0 situation applies to Panel_Scan, which case 23
                            ' also restores. At Opacity 0 it is still Visible, so this press hides
                            ' it.
                            If Panel_Scan.Visible Then
                                Panel_Scan.Hide()

                                ChkEliteProcess()
                                ED_Activate()
                            Else
                                ' Reset Buttons
                                Hide_Panel(Panel_Scan.Name)
                                Reset_Main_Buttons()

                                ' Show Scan
                                Panel_Scan.Show()

                                ' Showing the scan panel ends with ED_Activate, not VELRELIN_Activate.
                                ChkEliteProcess()
                                ED_Activate()
                                If ManualFocus And Not ManualOverride Then
                                    Exit Select
                                End If
                            End If
                        End If
                    Case 16 ' Show Minimap
                        If Me.Visible Then
                            ' Acts only when Current.Planetary and Show_Minimap are both True.
                            If Current.Planetary Then
                                If Show_Minimap Then
                                    ' While Panel_Minimap is visible above Opacity 0, it drops to
                                    ' Opacity 0 and BTN_EDMC with its two lines shows the MINIMAP
                                    ' caption. Its Visible stays True, so its state is judged by
                                    ' Opacity. MiniMapHidden records which branch ran last.
                                    If Panel_Minimap.Visible And Panel_Minimap.Opacity > 0 Then
                                        ' CheckLang runs on every hide, so the caption follows the
                                        ' language in force at that press. BTN_EDMC is the same
                                        ' button case 4 recolours, and bringing the minimap back
                                        ' hides it again with both lines.
                                        BTN_EDMC.Text = CheckLang("MINIMAP")
                                        BTN_EDMC.Visible = True
                                        BTN_EDMC_TopLine.Visible = True
                                        BTN_EDMC_BotLine.Visible = True

                                        Panel_Minimap.Opacity = 0
                                        MiniMapHidden = True

                                        ChkEliteProcess()
                                        ED_Activate()
                                    Else
                                        ' Column 6 of Ar_DBPanel holds an opacity percentage, and
                                        ' row 16 is read here. A stored 80 becomes 0.8.
                                        Panel_Minimap.Opacity = Ar_DBPanel(16, 6) / 100

                                        ' The else branch also runs when Panel_Minimap is not
                                        ' Visible at all. It then only sets Opacity and hides the
                                        ' caption, and since nothing here calls Show, the minimap
                                        ' does not appear. A stored percentage of 0 keeps it at
                                        ' Opacity 0, and because the test needs Opacity above 0,
                                        ' every later press lands here again.
                                        BTN_EDMC.Visible = False
                                        BTN_EDMC_TopLine.Visible = False
                                        BTN_EDMC_BotLine.Visible = False
                                        MiniMapHidden = False

                                        ChkEliteProcess()
                                        ED_Activate()
                                        If ManualFocus And Not ManualOverride Then
                                            Exit Select
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    Case 17 ' Focus on UI
                        ' Works even while the form is hidden. ManualOverride is never cleared in
                        ' this method, so once it is set, the ManualFocus early return in cases 1
                        ' to 16 stops firing.
                        If ManualFocus Then
                            ManualOverride = True
                        End If

                        ' RemoveUIBlender runs before the form is activated.
                        RemoveUIBlender()
                        ' Me.Text targets this form itself. Case 17 has no early return, so under
                        ' ManualFocus it sets ManualOverride and still activates in the same
                        ' press.
                        VELRELIN_Activate(Me.Text)
                    Case 18 ' Show Collection
                        If Me.Visible Then
                            ' Three states. If the waypoints form is closed, it opens together
                            ' with the bookmarks. If it is open with bookmarks hidden, only the
                            ' bookmarks open. If bookmarks are showing, the waypoints form is
                            ' hidden.
                            If Panel_Waypoints.Panel_Info.Visible = False Then
                                ' The first state opens the waypoints form through
                                ' BTN_Waypoints_Click, the opener case 12 uses, then calls
                                ' Filter_Bookmarks, Show_Bookmarks and Open_Bookmarks in that
                                ' order.
                                Panel_Waypoints.BTN_Waypoints_Click(Panel_Cargo.BTN_Cargo.Name, EventArgs.Empty)
                                Panel_Waypoints.Filter_Bookmarks()
                                Panel_Waypoints.Show_Bookmarks()
                                Panel_Waypoints.Open_Bookmarks()

                                ' Unlike cases 2 to 16, ManualFocus here sets ManualOverride
                                ' instead of skipping activation, so the bookmarks are activated
                                ' in this branch whatever ManualFocus holds.
                                If ManualFocus Then
                                    ManualOverride = True
                                End If

                                VELRELIN_Activate(Panel_Waypoints.Text)
                            Else
                                If Panel_Waypoints.FRM_Bookmarks.Visible = False Then
                                    ' The middle state opens bookmarks first and then filters and
                                    ' shows them. Case 19 filters and shows before opening.
                                    Panel_Waypoints.Open_Bookmarks()
                                    Panel_Waypoints.Filter_Bookmarks()
                                    Panel_Waypoints.Show_Bookmarks()

                                    If ManualFocus Then
                                        ManualOverride = True
                                    End If

                                    VELRELIN_Activate(Panel_Waypoints.Text)
                                Else
                                    ' Case 12 clears Close_Waypoint_cancel before this same hide
                                    ' call. This branch does not, so the flag keeps whatever value
                                    ' it already had.
                                    Panel_Waypoints.BTN_Hide_Click(Panel_Cargo.BTN_Hide.Name, EventArgs.Empty)
                                    ChkEliteProcess()
                                    ED_Activate()
                                End If
                            End If
                        End If
                    ' Repeats case 18 apart from the call order in the middle branch, so either id
                    ' gives the same toggle.
                    Case 19 ' Show Collection
                        If Me.Visible Then
                            If Panel_Waypoints.Panel_Info.Visible = False Then
                                Panel_Waypoints.BTN_Waypoints_Click(Panel_Cargo.BTN_Cargo.Name, EventArgs.Empty)
                                Panel_Waypoints.Filter_Bookmarks()
                                Panel_Waypoints.Show_Bookmarks()
                                Panel_Waypoints.Open_Bookmarks()

                                If ManualFocus Then
                                    ManualOverride = True
                                End If

                                VELRELIN_Activate(Panel_Waypoints.Text)
                            Else
                                ' Example: waypoints open, bookmarks hidden. Panel_Info is visible
                                ' and FRM_Bookmarks is not, so this branch opens the bookmarks and
                                ' the form stays up. A second press then finds FRM_Bookmarks
                                ' visible and takes the hide branch.
                                If Panel_Waypoints.FRM_Bookmarks.Visible = False Then
                                    Panel_Waypoints.Filter_Bookmarks()
                                    Panel_Waypoints.Show_Bookmarks()
                                    Panel_Waypoints.Open_Bookmarks()

                                    If ManualFocus Then
                                        ManualOverride = True
                                    End If

                                    VELRELIN_Activate(Panel_Waypoints.Text)
                                Else
                                    Panel_Waypoints.BTN_Hide_Click(Panel_Cargo.BTN_Hide.Name, EventArgs.Empty)
                                    ChkEliteProcess()
                                    ED_Activate()
                                End If
                            End If
                        End If
                    Case 20 'Take Picture
                        If Me.Visible Then
                            ' A picture is taken only while the camera control is open; otherwise
                            ' the hotkey does nothing.
                            If Panel_Camera_Control.Visible Then
                                ' Only Me.Visible and the control's Visible are tested, so a
                                ' picture can be taken while the HUD sits at Opacity 0 after case
                                ' 23 opened the camera.
                                Panel_Camera_Control.Picture_Button()
                                If ManualFocus Then
                                    ManualOverride = True
                                End If

                                ' After the shot, focus goes to the camera control form, unlike
                                ' the zoom keys in cases 24 and 25, which return focus through
                                ' ED_Activate.
                                VELRELIN_Activate(Panel_Camera_Control.Text)
                            End If
                        End If
                    Case 21 ' Show Notes
                        If Me.Visible Then
                            If Panel_Notes.Visible Then
                                ' Case 21 and cases 39 to 43 toggle the same Panel_Notes. Case 21
                                ' marks it with BTN_Notes colours and the others with the CL_Notes
                                ' icon, so a close by one kind leaves the other kind's marker as
                                ' it was.
                                Panel_Notes.Hide()
                                BTN_Notes.BackColor = Color.Black
                                BTN_Notes.ForeColor = Color.White

                                ChkEliteProcess()
                                ED_Activate()
                            Else
                                ' Reset Buttons
                                Hide_Panel(Panel_Notes.Name)
                                Reset_Main_Buttons()

                                ' Show Notes
                                BTN_Notes.BackColor = VELRELIN_Color
                                BTN_Notes.ForeColor = Color.Black
                                ' Case 21 sets no MainBTNsID or PersonalBlockID and calls no
                                ' Setup_Notes, so no section is chosen by this hotkey.
                                Panel_Notes.Show()

                                ' From here on, the ManualFocus check sets ManualOverride instead
                                ' of returning early, so VELRELIN_Activate always runs on show.
                                If ManualFocus Then
                                    ManualOverride = True
                                End If

                                VELRELIN_Activate(Panel_Notes.Text)
                            End If
                        End If
                    Case 22 ' Show Factions
                        If Me.Visible Then
                            If Panel_Factions.Visible Then
                                Panel_Factions.Hide()

                                ' The hide path uses Button_Dehighlight(BTN_Factions), while the
                                ' show path writes the colours itself, after Show rather than
                                ' before as most cases do. The final colours are the same either
                                ' way.
                                Button_Dehighlight(BTN_Factions)

                                ChkEliteProcess()
                                ED_Activate()
                            Else
                                ' Reset Buttons
                                Hide_Panel(Panel_Factions.Name)
                                Reset_Main_Buttons()

                                ' Show Factions
                                Panel_Factions.Show()

                                BTN_Factions.BackColor = VELRELIN_Color
                                BTN_Factions.ForeColor = Color.Black

                                If ManualFocus Then
                                    ManualOverride = True
                                End If

                                VELRELIN_Activate(Panel_Factions.Text)
                            End If
                        End If

                    Case 23 ' Close Camera
                        If Me.Visible Then
                            If Panel_Camera_Control.Visible Then
                                ' Closing the camera restores any of these panels left at Opacity
                                ' 0 to their Ar_DBPanel column 6 percentage (rows 5, 13 and 6).
                                ' Panels at any other opacity are left untouched. Stars_Add and
                                ' Stars_Mod are cleared.
                                Panel_Camera.Hide()
                                ' Both camera forms are hidden, although only
                                ' Panel_Camera_Control.Visible is tested. Clearing Stars_Add
                                ' undoes the value the open branch derives from the scan type,
                                ' while Stars_Mod is cleared here but not written by the open
                                ' branch.
                                Panel_Camera_Control.Hide()
                                Stars_Add = False
                                Stars_Mod = False
                                ' Example: Panel_Cartography at Opacity 0 with Ar_DBPanel(5, 6)
                                ' holding 75 returns to 0.75. At 0.4 the test fails and 0.4 stays.
                                If Panel_Cartography.Opacity = 0 Then
                                    Panel_Cartography.Opacity = Ar_DBPanel(5, 6) / 100
                                End If
                                If Panel_Personal.Opacity = 0 Then
                                    Panel_Personal.Opacity = Ar_DBPanel(13, 6) / 100
                                End If
                                If Panel_Scan.Opacity = 0 Then
                                    ' Rows 5, 6, 13 and 16 of Ar_DBPanel are read in this method,
                                    ' each only at column 6, and each becomes an opacity by
                                    ' dividing by 100.
                                    Panel_Scan.Opacity = Ar_DBPanel(6, 6) / 100
                                End If

                                ' Me.Opacity and the minimap's Opacity, both zeroed by the open
                                ' branch, are not restored here. The HUD comes back through case
                                ' 1, which treats Opacity 0 as hidden.
                                ChkEliteProcess()
                                ED_Activate()
                            Else
                                ' With the camera closed, the same hotkey opens it for the
                                ' selected scan. That needs Scan_Loaded and a nonzero
                                ' ScanSelectedID; an id of 0 converts to False and nothing
                                ' happens.
                                If PanelState.Scan_Loaded Then
                                    If Panel_Scan.ScanSelectedID Then
                                        ' ScanSelectedID counts from 1 while Ar_FTRScans rows
                                        ' start at 0, hence REF - 1. Selection 3 reads row 2.
                                        Dim REF As Integer = Panel_Scan.ScanSelectedID

                                        ' Play_Click comes first, before the HUD fades or any scan
                                        ' data is read.
                                        Play_Click()

                                        ' The HUD, and the minimap if visible, go to Opacity 0
                                        ' before the camera panel is shown.
                                        Me.Opacity = 0
                                        ' With Me.Opacity at 0, the next case 1 press takes its
                                        ' Show_MainUI branch. The minimap is zeroed only if it is
                                        ' Visible, and a hidden minimap keeps its Opacity.
                                        If Panel_Minimap.Visible Then
                                            Panel_Minimap.Opacity = 0
                                        End If

                                        ' The notice appears only when EveRep.Scan is True, and
                                        ' its text passes through CheckLang like the minimap
                                        ' caption.
                                        If EveRep.Scan Then
                                            Panel_EventReporter.EventBar(CheckLang("REMOVE HUD SHIFT+ALT+CTRL+G"), 3, 0, 1000)
                                        End If

                                        ' ShotID comes from column 1 and CameraObject from column
                                        ' 7, both on row REF - 1. With ScanSelectedID 1, both come
                                        ' from row 0.
                                        ShotID = (Panel_Scan.Ar_FTRScans(REF - 1, 1)) 'NS
                                        CameraObject = (Panel_Scan.Ar_FTRScans(REF - 1, 7)) 'Base
                                        ' Only the exact text PLANET in column 3 turns Stars_Add
                                        ' off; any other value turns it on.
                                        If Panel_Scan.Ar_FTRScans(REF - 1, 3) = "PLANET" Then
                                            Stars_Add = False
                                        Else
                                            Stars_Add = True
                                        End If

                                        ' CameraPanelUsedBy is set before Show so the camera panel
                                        ' sees who opened it.
                                        CameraPanelUsedBy = "ScanProtocol"
                                        ' This path makes no activate call and does not return
                                        ' early.
                                        Panel_Camera.Show()

                                        ' Setting ManualOverride here affects later presses even
                                        ' though this path activates nothing.
                                        If ManualFocus Then
                                            ManualOverride = True
                                        End If

                                    End If
                                End If
                            End If
                        End If
                    Case 24 ' Zoom In Camera
                        If Me.Visible Then
                            If Panel_Camera_Control.Visible Then
                                ' The zoom keys act only while the camera control is open, then
                                ' return focus with ChkEliteProcess and ED_Activate. Neither zoom
                                ' case sets ManualOverride.
                                Panel_Camera_Control.ZoomIn()

                                ChkEliteProcess()
                                ED_Activate()
                            End If
                        End If
                    Case 25 ' Zoom Out Camera
                        If Me.Visible Then
                            If Panel_Camera_Control.Visible Then
                                ' Mirror of case 24, calling ZoomOut under the same camera-control
                                ' check.
                                Panel_Camera_Control.ZoomOut()

                                ChkEliteProcess()
                                ED_Activate()
                            End If
                        End If
                    Case 26 ' Show Clock
                        ' Not gated by Me.Visible. The new clock state is written at once by
                        ' Save_VELRELIN_config.
                        Show_Clock = Not Show_Clock
                        ' Show_Clock is flipped before the test, so the branch follows the new
                        ' value. A clock that was off becomes True, ClockUpdateDelay starts, and
                        ' Display_Clock is called at once in the same press.
                        If Show_Clock Then
                            ClockUpdateDelay.Start()

                            Display_Clock()
                        Else
                            ' Turning the clock off stops ClockUpdateDelay and then hides TXT_Time
                            ' and TXT_Date directly, without going through Display_Clock.
                            ClockUpdateDelay.Stop()

                            TXT_Time.Visible = False
                            TXT_Date.Visible = False
                        End If

                        'Auto Save
                        Save_VELRELIN_config()

                        ' Focus is handed back even while the form is hidden, since this case is
                        ' not gated by Me.Visible.
                        ChkEliteProcess()
                        ED_Activate()
                    Case 27 ' Show Star Systems
                        If Me.Visible Then
                            ' Tab hotkeys 27 to 31 close the navigation panel only when it is open
                            ' on their own tab, meaning that tab's button is coloured VELRELIN_Color.
                            ' Otherwise they switch to their tab, even if the panel is already
                            ' open.
                            If Panel_Navigation.Visible = True And Panel_Navigation.BTN_StarSystems.BackColor = VELRELIN_Color Then
                                Panel_Navigation.Hide()

                                ' Case 27 resets BTN_Navigation through Button_Dehighlight, while
                                ' cases 28 to 31 use Icon_DeHighlight(CL_Navigation) and case 6
                                ' writes colours by hand, so these calls must produce the same
                                ' idle look.
                                Button_Dehighlight(BTN_Navigation)

                                ChkEliteProcess()
                                ED_Activate()
                            Else
                                ' Reset Buttons
                                Hide_Panel(Panel_Navigation.Name)
                                ' Example: navigation open on markets, so BTN_MarketPlaces carries
                                ' the colour, and case 27 is pressed. The test fails, so this
                                ' branch re-runs the resets, shows the panel again and NavSystems
                                ' switches the tab instead of closing.
                                Reset_Main_Buttons()

                                ' Reset Navigation
                                BTN_Navigation.BackColor = VELRELIN_Color
                                BTN_Navigation.ForeColor = Color.Black

                                ' Show precedes NavSystems, so the tab is set on a panel that is
                                ' already shown. Cases 28 to 31 keep the same order with their own
                                ' Nav method.
                                Panel_Navigation.Show()
                                ' The tab is chosen after Show.
                                Panel_Navigation.NavSystems()

                                If ManualFocus Then
                                    ManualOverride = True
                                End If
                                VELRELIN_Activate(Panel_Navigation.Text)
                            End If
                        End If
                    Case 28 ' Show Markets
                        If Me.Visible Then
                            ' Markets tab: the test keys on BTN_MarketPlaces, so a panel open on
                            ' any other tab is switched to markets rather than closed.
                            If Panel_Navigation.Visible = True And Panel_Navigation.BTN_MarketPlaces.BackColor = VELRELIN_Color Then
                                Panel_Navigation.Hide()

                                Icon_DeHighlight(CL_Navigation)

                                ChkEliteProcess()
                                ED_Activate()
                            Else
                                ' Reset Buttons
                                Hide_Panel(Panel_Navigation.Name)
                                Reset_Main_Buttons()

                                ' Reset Navigation
                                BTN_Navigation.BackColor = VELRELIN_Color
                                BTN_Navigation.ForeColor = Color.Black

                                Panel_Navigation.Show()
                                Panel_Navigation.NavMarkets()

                                If ManualFocus Then
                                    ManualOverride = True
                                End If
                                VELRELIN_Activate(Panel_Navigation.Text)
                            End If
                        End If

                    Case 29 ' Show Locations
                        If Me.Visible Then
                            ' Locations tab: the same close-or-switch rule, keyed on
                            ' BTN_Locations, followed by NavLocations on open.
                            If Panel_Navigation.Visible = True And Panel_Navigation.BTN_Locations.BackColor = VELRELIN_Color Then
                                Panel_Navigation.Hide()

                                Icon_DeHighlight(CL_Navigation)

                                ChkEliteProcess()
                                ED_Activate()
                            Else
                                ' Reset Buttons
                                Hide_Panel(Panel_Navigation.Name)
                                Reset_Main_Buttons()

                                ' Reset Navigation
                                BTN_Navigation.BackColor = VELRELIN_Color
                                BTN_Navigation.ForeColor = Color.Black

                                Panel_Navigation.Show()
                                Panel_Navigation.NavLocations()

                                If ManualFocus Then
                                    ManualOverride = True
                                End If
                                VELRELIN_Activate(Panel_Navigation.Text)
                            End If
                        End If
                    Case 30 ' Show Region Data
                        If Me.Visible Then
                            ' Region tab: the same rule, keyed on BTN_Region, followed by
                            ' NavRegion on open.
                            If Panel_Navigation.Visible = True And Panel_Navigation.BTN_Region.BackColor = VELRELIN_Color Then
                                Panel_Navigation.Hide()

                                Icon_DeHighlight(CL_Navigation)

                                ChkEliteProcess()
                                ED_Activate()
                            Else
                                ' Reset Buttons
                                Hide_Panel(Panel_Navigation.Name)
                                Reset_Main_Buttons()

                                ' Reset Navigation
                                BTN_Navigation.BackColor = VELRELIN_Color
                                BTN_Navigation.ForeColor = Color.Black

                                Panel_Navigation.Show()
                                Panel_Navigation.NavRegion()

                                If ManualFocus Then
                                    ManualOverride = True
                                End If
                                VELRELIN_Activate(Panel_Navigation.Text)
                            End If
                        End If
                    Case 31 ' Show Navigation Log
                        If Me.Visible Then
                            ' Log tab: the same rule, keyed on BTN_Log, followed by NavLog on
                            ' open.
                            If Panel_Navigation.Visible = True And Panel_Navigation.BTN_Log.BackColor = VELRELIN_Color Then
                                Panel_Navigation.Hide()

                                Icon_DeHighlight(CL_Navigation)

                                ChkEliteProcess()
                                ED_Activate()
                            Else
                                ' Reset Buttons
                                Hide_Panel(Panel_Navigation.Name)
                                Reset_Main_Buttons()

                                ' Reset Navigation
                                BTN_Navigation.BackColor = VELRELIN_Color
                                BTN_Navigation.ForeColor = Color.Black

                                Panel_Navigation.Show()
                                Panel_Navigation.NavLog()

                                If ManualFocus Then
                                    ManualOverride = True
                                End If
                                VELRELIN_Activate(Panel_Navigation.Text)
                            End If
                        End If
                    Case 32 ' Show Commander Data
                        If Me.Visible Then
                            ' Same tab rule for the personal panel hotkeys 32 to 38.
                            If Panel_Personal.Visible = True And Panel_Personal.BTN_Commander.BackColor = VELRELIN_Color Then
                                Panel_Personal.Hide()
                                ' The personal tab cases hide through
                                ' Icon_DeHighlight(CL_Personal), while case 8 resets BTN_Personal
                                ' by hand. The show branch here still colours BTN_Personal
                                ' directly.
                                Icon_DeHighlight(CL_Personal)

                                ChkEliteProcess()
                                ED_Activate()
                            Else
                                ' Reset Buttons
                                Hide_Panel(Panel_Personal.Name)
                                ' Example: panel open on the ship tab and case 32 pressed.
                                ' BTN_Commander is not VELRELIN_Color, so this branch runs
                                ' Hide_Panel and Reset_Main_Buttons, shows the panel again and
                                ' switches to the commander tab.
                                Reset_Main_Buttons()

                                ' Reset Personnal Tab
                                BTN_Personal.BackColor = VELRELIN_Color
                                BTN_Personal.ForeColor = Color.Black

                                Panel_Personal.Show()
                                ' PersoCommander runs after Show, the same order cases 33 to 38
                                ' keep with PersoShip, PersoCredits, PersoCrew, PersoMissions,
                                ' PersoBounties and PersoHangar.
                                Panel_Personal.PersoCommander()

                                If ManualFocus Then
                                    ManualOverride = True
                                End If
                                VELRELIN_Activate(Panel_Personal.Text)
                            End If
                        End If
                    Case 33 ' Show Ship Data
                        If Me.Visible Then
                            ' Ship tab: the same close-or-switch rule, keyed on BTN_CurrentShip.
                            If Panel_Personal.Visible = True And Panel_Personal.BTN_CurrentShip.BackColor = VELRELIN_Color Then
                                Panel_Personal.Hide()
                                Icon_DeHighlight(CL_Personal)

                                ChkEliteProcess()
                                ED_Activate()
                            Else
                                ' Reset Buttons
                                Hide_Panel(Panel_Personal.Name)
                                Reset_Main_Buttons()

                                ' Reset Personnal Tab
                                BTN_Personal.BackColor = VELRELIN_Color
                                BTN_Personal.ForeColor = Color.Black

                                Panel_Personal.Show()
                                Panel_Personal.PersoShip()

                                If ManualFocus Then
                                    ManualOverride = True
                                End If
                                VELRELIN_Activate(Panel_Personal.Text)
                            End If
                        End If
                    Case 34 ' Show Credit Balance
                        If Me.Visible Then
                            If Panel_Personal.Visible = True And Panel_Personal.BTN_CreditBalance.BackColor = VELRELIN_Color Then
                                Panel_Personal.Hide()
                                Icon_DeHighlight(CL_Personal)

                                ChkEliteProcess()
                                ED_Activate()
                            Else
                                ' Reset Buttons
                                Hide_Panel(Panel_Personal.Name)
                                Reset_Main_Buttons()

                                ' Reset Personnal Tab
                                BTN_Personal.BackColor = VELRELIN_Color
                                BTN_Personal.ForeColor = Color.Black

                                Panel_Personal.Show()
                                Panel_Personal.PersoCredits()

                                If ManualFocus Then
                                    ManualOverride = True
                                End If
                                VELRELIN_Activate(Panel_Personal.Text)
                            End If
                        End If
                    Case 35 ' Show Crew
                        If Me.Visible Then
                            If Panel_Personal.Visible = True And Panel_Personal.BTN_HiredCrew.BackColor = VELRELIN_Color Then
                                Panel_Personal.Hide()
                                Icon_DeHighlight(CL_Personal)

                                ChkEliteProcess()
                                ED_Activate()
                            Else
                                ' Reset Buttons
                                Hide_Panel(Panel_Personal.Name)
                                Reset_Main_Buttons()

                                ' Reset Personnal Tab
                                BTN_Personal.BackColor = VELRELIN_Color
                                BTN_Personal.ForeColor = Color.Black

                                Panel_Personal.Show()
                                Panel_Personal.PersoCrew()

                                If ManualFocus Then
                                    ManualOverride = True
                                End If
                                VELRELIN_Activate(Panel_Personal.Text)
                            End If
                        End If
                    Case 36 ' Show Missions
                        If Me.Visible Then
                            ' Case 36 is the missions tab of Panel_Personal, while case 44 opens
                            ' the separate Panel_Missions form. Each toggles only its own form.
                            If Panel_Personal.Visible = True And Panel_Personal.BTN_Missions.BackColor = VELRELIN_Color Then
                                Panel_Personal.Hide()
                                Icon_DeHighlight(CL_Personal)

                                ChkEliteProcess()
                                ED_Activate()
                            Else
                                ' Reset Buttons
                                Hide_Panel(Panel_Personal.Name)
                                Reset_Main_Buttons()

                                ' Reset Personnal Tab
                                BTN_Personal.BackColor = VELRELIN_Color
                                BTN_Personal.ForeColor = Color.Black

                                Panel_Personal.Show()
                                Panel_Personal.PersoMissions()

                                If ManualFocus Then
                                    ManualOverride = True
                                End If
                                VELRELIN_Activate(Panel_Personal.Text)
                            End If
                        End If
                    Case 37 ' Show Bounty & Cartography Data
                        If Me.Visible Then
                            If Panel_Personal.Visible = True And Panel_Personal.BTN_Bounties.BackColor = VELRELIN_Color Then
                                Panel_Personal.Hide()
                                Icon_DeHighlight(CL_Personal)

                                ChkEliteProcess()
                                ED_Activate()
                            Else
                                ' Reset Buttons
                                Hide_Panel(Panel_Personal.Name)
                                Reset_Main_Buttons()

                                ' Reset Personnal Tab
                                BTN_Personal.BackColor = VELRELIN_Color
                                BTN_Personal.ForeColor = Color.Black

                                Panel_Personal.Show()
                                Panel_Personal.PersoBounties()

                                If ManualFocus Then
                                    ManualOverride = True
                                End If
                                VELRELIN_Activate(Panel_Personal.Text)
                            End If
                        End If
                    Case 38 ' Show Hangar
                        If Me.Visible Then
                            If Panel_Personal.Visible = True And Panel_Personal.BTN_Hanger.BackColor = VELRELIN_Color Then
                                Panel_Personal.Hide()
                                Icon_DeHighlight(CL_Personal)

                                ChkEliteProcess()
                                ED_Activate()
                            Else
                                ' Reset Buttons
                                Hide_Panel(Panel_Personal.Name)
                                Reset_Main_Buttons()

                                ' Reset Personnal Tab
                                BTN_Personal.BackColor = VELRELIN_Color
                                BTN_Personal.ForeColor = Color.Black

                                Panel_Personal.Show()
                                Panel_Personal.PersoHangar()

                                If ManualFocus Then
                                    ManualOverride = True
                                End If
                                VELRELIN_Activate(Panel_Personal.Text)
                            End If
                        End If
                    Case 39 ' Show To Do List
                        If Me.Visible Then
                            ' Notes hotkeys 39 to 43 close the panel whenever it is open,
                            ' whichever section is showing. A second notes hotkey therefore closes
                            ' the panel rather than switching sections.
                            If Panel_Notes.Visible Then
                                Panel_Notes.Hide()
                                Icon_DeHighlight(CL_Notes)

                                ChkEliteProcess()
                                ED_Activate()
                            Else
                                ' Reset Buttons
                                Hide_Panel(Panel_Notes.Name)
                                Reset_Main_Buttons()

                                ' Reset Notes Panel
                                Icon_Highlight(CL_Notes)

                                Panel_Notes.Show()
                                ' MainBTNsID and PersonalBlockID are set after Show and before
                                ' Setup_Notes. PersonalBlockID 1 to 5 selects the section for
                                ' hotkeys 39 to 43.
                                Panel_Notes.MainBTNsID = 1
                                Panel_Notes.PersonalBlockID = 1
                                Panel_Notes.Setup_Notes()

                                If ManualFocus Then
                                    ManualOverride = True
                                End If
                                VELRELIN_Activate(Panel_Notes.Text)
                            End If
                        End If
                    Case 40 ' Show Notes List
                        If Me.Visible Then
                            ' Example: To Do List opened by case 39, then case 40 pressed.
                            ' Panel_Notes.Visible is True, so the panel closes, and another case
                            ' 40 press then opens it with PersonalBlockID 2.
                            If Panel_Notes.Visible Then
                                Panel_Notes.Hide()
                                Icon_DeHighlight(CL_Notes)

                                ChkEliteProcess()
                                ED_Activate()
                            Else
                                ' Reset Buttons
                                Hide_Panel(Panel_Notes.Name)
                                Reset_Main_Buttons()

                                ' Reset Notes Panel
                                Icon_Highlight(CL_Notes)

                                Panel_Notes.Show()
                                ' MainBTNsID is 1 in all five notes hotkeys, and only
                                ' PersonalBlockID changes between them.
                                Panel_Notes.MainBTNsID = 1
                                Panel_Notes.PersonalBlockID = 2
                                Panel_Notes.Setup_Notes()

                                If ManualFocus Then
                                    ManualOverride = True
                                End If
                                VELRELIN_Activate(Panel_Notes.Text)
                            End If
                        End If
                    Case 41 ' Show Priority List
                        If Me.Visible Then
                            If Panel_Notes.Visible Then
                                Panel_Notes.Hide()
                                Icon_DeHighlight(CL_Notes)

                                ChkEliteProcess()
                                ED_Activate()
                            Else
                                ' Reset Buttons
                                Hide_Panel(Panel_Notes.Name)
                                Reset_Main_Buttons()

                                ' Reset Notes Panel
                                Icon_Highlight(CL_Notes)

                                Panel_Notes.Show()
                                Panel_Notes.MainBTNsID = 1
                                Panel_Notes.PersonalBlockID = 3
                                Panel_Notes.Setup_Notes()

                                If ManualFocus Then
                                    ManualOverride = True
                                End If
                                VELRELIN_Activate(Panel_Notes.Text)
                            End If
                        End If
                    Case 42 ' Show Known Apps
                        If Me.Visible Then
                            If Panel_Notes.Visible Then
                                Panel_Notes.Hide()
                                Icon_DeHighlight(CL_Notes)

                                ChkEliteProcess()
                                ED_Activate()
                            Else
                                ' Reset Buttons
                                Hide_Panel(Panel_Notes.Name)
                                Reset_Main_Buttons()

                                ' Reset Notes Panel
                                Icon_Highlight(CL_Notes)

                                Panel_Notes.Show()
                                Panel_Notes.MainBTNsID = 1
                                Panel_Notes.PersonalBlockID = 4
                                Panel_Notes.Setup_Notes()

                                If ManualFocus Then
                                    ManualOverride = True
                                End If
                                VELRELIN_Activate(Panel_Notes.Text)
                            End If
                        End If
                    Case 43 ' Show Memo
                        If Me.Visible Then
                            If Panel_Notes.Visible Then
                                Panel_Notes.Hide()
                                Icon_DeHighlight(CL_Notes)

                                ChkEliteProcess()
                                ED_Activate()
                            Else
                                ' Reset Buttons
                                Hide_Panel(Panel_Notes.Name)
                                Reset_Main_Buttons()

                                ' Reset Notes Panel
                                Icon_Highlight(CL_Notes)

                                Panel_Notes.Show()
                                Panel_Notes.MainBTNsID = 1
                                Panel_Notes.PersonalBlockID = 5
                                Panel_Notes.Setup_Notes()

                                If ManualFocus Then
                                    ManualOverride = True
                                End If
                                VELRELIN_Activate(Panel_Notes.Text)
                            End If
                        End If
                    Case 44 ' Show Missions
                        If Me.Visible Then
                            ' Hiding resets BTN_Missions through Button_Dehighlight, while the
                            ' show branch writes VELRELIN_Color and black text itself.
                            If Panel_Missions.Visible Then
                                Panel_Missions.Hide()

                                Button_Dehighlight(BTN_Missions)

                                ChkEliteProcess()
                                ED_Activate()
                            Else
                                ' Reset Buttons
                                Hide_Panel(Panel_Missions.Name)
                                Reset_Main_Buttons()

                                ' Reset Missions Panel
                                BTN_Missions.BackColor = VELRELIN_Color
                                BTN_Missions.ForeColor = Color.Black

                                Panel_Missions.Show()

                                ' Unlike the hide branch, the show branch calls ED_Activate
                                ' without a ChkEliteProcess call before it.
                                If ManualFocus Then
                                    ManualOverride = True
                                End If
                                ' Showing missions ends with ED_Activate instead of VELRELIN_Activate.
                                ED_Activate()
                            End If
                        End If
                    Case 45 ' Show Shopping
                        If Me.Visible Then
                            ' Shopping follows the case 44 pattern with BTN_Shopping, but its show
                            ' path activates the panel with VELRELIN_Activate.
                            If Panel_Shopping.Visible Then
                                Panel_Shopping.Hide()
                                Button_Dehighlight(BTN_Shopping)

                                ChkEliteProcess()
                                ED_Activate()
                            Else
                                ' Reset Buttons
                                Hide_Panel(Panel_Shopping.Name)
                                Reset_Main_Buttons()

                                ' Reset Shopping Panel
                                BTN_Shopping.BackColor = VELRELIN_Color
                                BTN_Shopping.ForeColor = Color.Black

                                Panel_Shopping.Show()

                                If ManualFocus Then
                                    ManualOverride = True
                                End If
                                VELRELIN_Activate(Panel_Shopping.Text)
                            End If
                        End If
                    Case 46 ' Toggle Event Log
                        If Me.Visible Then
                            If Panel_EventReporter.Visible Then
                                ' The event log toggles only while Panel_EventReporter itself is
                                ' visible.
                                If Panel_EventReporter.Event_Log.Visible Then Panel_EventReporter.Event_Log.Visible = False Else Panel_EventReporter.Event_Log.Visible = True
                                ' ChkEliteProcess runs first, then ManualOverride is set under
                                ' ManualFocus, and ED_Activate comes last, so this toggle sets the
                                ' override without activating any panel.
                                ChkEliteProcess()
                                If ManualFocus Then ManualOverride = True
                                ED_Activate()
                            End If
                        End If
                    ' If Exit_VELRELIN returns, execution goes on to the HotKeystroke reset and
                    ' the base WndProc like any other case.
                    Case 47 'Exit VELRELIN
                        ' Exit and HUD resize are not gated by Me.Visible.
                        Exit_VELRELIN()
                    Case 48
                        ' ChangeHUDSize runs on every press whatever the form's visibility, with
                        ' no focus call afterwards.
                        ChangeHUDSize()
                End Select
                ' Reached by every case, Exit Select included.
                HotKeystroke = False
            End If
        End If
        ' m is passed ByRef, so any Result the base handler writes travels back with the message.
        Try
            ' The base WndProc runs for every message, including hotkeys already handled above.
            ' Any exception it throws is caught and discarded.
            MyBase.WndProc(m)
        Catch ex As Exception
        End Try
    End Sub

#End Region

End Class
