''' <summary>
''' Fades the application's overlay panels out and back in, and opens or hides the summary panel by
''' calling its button handlers directly. Hide_MainUI steps opacity down on the calling thread,
''' records in the *WasVisible flags which optional panels were showing, and then hides them all.
''' Show_MainUI reads and clears those flags to reopen the same panels at zero opacity before
''' stepping them back up. Each panel's opacity ceiling is column 6 of its row in Ar_DBPanel, read
''' as a percentage. NewSummaryPanel chooses between Panel_Sum2 and Panel_Summary throughout, and
''' ClassicUI chooses between Panel_Classic and Panel_MainUI.
''' </summary>
Module MD_Panels_Behavior
    ''' <summary>
    ''' Runs the open handler of whichever summary panel NewSummaryPanel selects, as if its bottom
    ''' open button had been clicked; both branches pass the Name string of Panel_Summary's button
    ''' as sender, with empty event args.
    ''' </summary>
    Public Sub Auto_Summary_Open()
        If NewSummaryPanel = True Then
            Panel_Sum2.BTN_Summary_Click(Panel_Summary.BTN_Summary_Open_Bottom.Name, System.EventArgs.Empty)
        Else
            Panel_Summary.BTN_Summary_Bottom_Click(Panel_Summary.BTN_Summary_Open_Bottom.Name, System.EventArgs.Empty)
        End If
    End Sub

    ''' <summary>
    ''' Counterpart to Auto_Summary_Open: it fires the hide handler of the selected summary panel in
    ''' the same direct way.
    ''' </summary>
    Public Sub Auto_Summary_Close()
        If NewSummaryPanel = True Then
            Panel_Sum2.BTN_Hide_Click(Panel_Summary.BTN_Hide.Name, System.EventArgs.Empty)
        Else
            Panel_Summary.BTN_Hide_Click(Panel_Summary.BTN_Hide.Name, System.EventArgs.Empty)
        End If
    End Sub
    ''' <summary>
    ''' Fades every shown panel toward zero over about 21 ticks of 33 ms, roughly 0.7 s, and then
    ''' hides them; it blocks the caller for that time while pumping window messages.
    ''' </summary>
    Public Sub Hide_MainUI()
        ' Main_Hide is raised before the fade starts, and Show_MainUI clears it again only once
        ' its own fade-in ends.
        Main_Hide = True
        Auto_Main_hide = False
        ' FadeSpeed is the opacity applied on this tick; it steps down from 1 by 0.05 until it
        ' drops below 0.
        Dim FadeSpeed As Double = 1

        Do
            If ClassicUI = True Then
                ' A panel follows FadeSpeed only once FadeSpeed has fallen to its configured
                ' ceiling, so it never brightens first: with a ceiling of 60 it keeps its opacity
                ' for the early ticks and then tracks FadeSpeed down from roughly 0.6.
                If Ar_DBPanel(1, 6) / 100 >= FadeSpeed Then Panel_Classic.Opacity = FadeSpeed
            Else
                If Ar_DBPanel(1, 6) / 100 >= FadeSpeed Then Panel_MainUI.Opacity = FadeSpeed
            End If
            ' Summary, waypoint and cargo are gated by their Show_* settings rather than by
            ' Visible, and no flag is saved for them, because Show_MainUI reopens them from those
            ' same settings.
            If Show_Summary = True Then
                If NewSummaryPanel = True Then
                    If Ar_DBPanel(15, 6) / 100 >= FadeSpeed Then Panel_Sum2.Opacity = FadeSpeed
                Else
                    If Ar_DBPanel(15, 6) / 100 >= FadeSpeed Then Panel_Summary.Opacity = FadeSpeed
                End If
            End If
            If Show_Waypoint = True Then
                If Ar_DBPanel(7, 6) / 100 >= FadeSpeed Then Panel_Waypoints.Opacity = FadeSpeed
            End If
            If Show_Cargo = True Then
                If Ar_DBPanel(3, 6) / 100 >= FadeSpeed Then Panel_Cargo.Opacity = FadeSpeed
            End If
            ' For the optional panels, being visible is recorded in a flag that Show_MainUI reads
            ' to decide what to reopen; the flag is set again on each tick, always to True.
            If Panel_Options.Visible = True Then
                OptionWasVisible = True
                If Ar_DBPanel(2, 6) / 100 >= FadeSpeed Then Panel_Options.Opacity = FadeSpeed
            End If
            If Panel_Cartography.Visible = True Then
                CartographyWasVisible = True
                If Ar_DBPanel(5, 6) / 100 >= FadeSpeed Then Panel_Cartography.Opacity = FadeSpeed
            End If
            ' The minimap's flag is recorded even when MiniMapHidden is set, so it is reopened
            ' later, but while hidden its opacity is left alone. The extra 0.05 on its threshold
            ' makes it start following FadeSpeed one tick earlier than a panel with the same
            ' setting.
            If Panel_Minimap.Visible = True Then
                MiniMapVisible = True
                If MiniMapHidden = False Then
                    If (Ar_DBPanel(16, 6) / 100) + 0.05 >= FadeSpeed Then Panel_Minimap.Opacity = FadeSpeed
                End If
            End If
            If Panel_Map.Visible = True Then
                MapWasVisible = True
                If Ar_DBPanel(22, 6) / 100 >= FadeSpeed Then Panel_Map.Opacity = FadeSpeed
            End If
            If Panel_Database.Visible = True Then
                DatabaseWasVisible = True
                If Ar_DBPanel(4, 6) / 100 >= FadeSpeed Then Panel_Database.Opacity = FadeSpeed
            End If
            If Panel_Scan.Visible = True Then
                ScanProtocolWasVisible = True
                If Ar_DBPanel(6, 6) / 100 >= FadeSpeed Then Panel_Scan.Opacity = FadeSpeed
            End If

            If Panel_Navigation.Visible = True Then
                If Ar_DBPanel(14, 6) / 100 >= FadeSpeed Then Panel_Navigation.Opacity = FadeSpeed
                NavWasVisible = True
            End If
            If Panel_Notes.Visible = True Then
                If Ar_DBPanel(21, 6) / 100 >= FadeSpeed Then Panel_Notes.Opacity = FadeSpeed
                NotesWasVisible = True
            End If
            If Panel_Factions.Visible = True Then
                If Ar_DBPanel(23, 6) / 100 >= FadeSpeed Then Panel_Factions.Opacity = FadeSpeed
                FactionWasVisible = True
            End If
            If Panel_Trade_Overview.Visible = True Then
                If Ar_DBPanel(8, 6) / 100 >= FadeSpeed Then Panel_Trade_Overview.Opacity = FadeSpeed
                TradeWasVisible = True
            End If
            If Panel_Personal.Visible = True Then
                If Ar_DBPanel(13, 6) / 100 >= FadeSpeed Then Panel_Personal.Opacity = FadeSpeed
                PersonalWasVisible = True
            End If
            If Panel_Commodities.Visible = True Then
                If Ar_DBPanel(10, 6) / 100 >= FadeSpeed Then Panel_Commodities.Opacity = FadeSpeed
                CommWasVisible = True
            End If
            If Panel_Route_Finder.Visible = True Then
                If Ar_DBPanel(11, 6) / 100 >= FadeSpeed Then Panel_Route_Finder.Opacity = FadeSpeed
                RFWasVisible = True
            End If
            If Panel_Route_Planner.Visible = True Then
                If Ar_DBPanel(12, 6) / 100 >= FadeSpeed Then Panel_Route_Planner.Opacity = FadeSpeed
                RPWasVisible = True
            End If
            ' The camera pair has no configured ceiling and follows FadeSpeed across the full
            ' range.
            If Panel_Camera.Visible = True Then
                Panel_Camera.Opacity = FadeSpeed
                Panel_Camera_Control.Opacity = FadeSpeed
                CamWasVisible = True
            End If
            ' DoEvents lets the forms repaint at each new opacity while this loop holds the
            ' thread, and the 33 ms sleep gives about 30 steps per second.
            Application.DoEvents()
            Threading.Thread.Sleep(33)
            FadeSpeed = FadeSpeed - 0.05
        Loop Until FadeSpeed < 0

        ' Repeated subtraction of 0.05 means the last opacity applied in the loop is near 0 but
        ' not necessarily exactly 0, so the main panel is set to exactly 0; it stays open while
        ' every other panel below is hidden.
        If ClassicUI = True Then
            Panel_Classic.Opacity = 0
        Else
            Panel_MainUI.Opacity = 0
        End If

        ' All panels are hidden whether or not they were shown; the flags gathered above are what
        ' Show_MainUI uses to decide which ones to restore.
        If NewSummaryPanel = True Then
            Panel_Sum2.Hide()
        Else
            Panel_Summary.Hide()
        End If
        Panel_Cargo.Hide()
        Panel_Waypoints.Hide()
        Panel_Options.Hide()
        Panel_Cartography.Hide()
        Panel_Minimap.Hide()
        Panel_Map.Hide()
        Panel_Database.Hide()
        Panel_Scan.Hide()
        Panel_Navigation.Hide()
        Panel_Trade_Overview.Hide()
        Panel_Personal.Hide()
        Panel_Commodities.Hide()
        Panel_Route_Finder.Hide()
        Panel_Route_Planner.Hide()
        Panel_Notes.Hide()
        Panel_Camera.Hide()
        Panel_Camera_Control.Hide()
        Panel_Map.Hide()
        Panel_Factions.Hide()
    End Sub
    ''' <summary>
    ''' Reverses Hide_MainUI: it reopens the main panel and the flagged panels at opacity 0, then
    ''' fades them up to their ceilings over about 21 ticks of 33 ms, blocking the caller meanwhile.
    ''' </summary>
    Public Sub Show_MainUI()
        ' The main panel is shown and zeroed only when it is not already visible; either way, the
        ' loop below drives it up from 0.05.
        If ClassicUI = True Then
            If Panel_Classic.Visible = False Then
                Panel_Classic.Show()
                Panel_Classic.Opacity = 0
            End If
        Else
            If Panel_MainUI.Visible = False Then
                Panel_MainUI.Show()
                Panel_MainUI.Opacity = 0
            End If
        End If

        ' Panels are shown at opacity 0 before the loop so that they appear gradually instead of
        ' popping in at full strength.
        If Show_Summary = True Then
            If NewSummaryPanel = True Then
                Panel_Sum2.Show()
                Panel_Sum2.Opacity = 0
            Else
                Panel_Summary.Show()
                Panel_Summary.Opacity = 0
            End If
        End If
        If Show_Cargo = True Then
            Panel_Cargo.Show()
            Panel_Cargo.Opacity = 0
        End If
        If Show_Waypoint = True Then
            Panel_Waypoints.Show()
            Panel_Waypoints.Opacity = 0
        End If
        ' Each saved flag is cleared as its panel reopens, so a second call without a hide in
        ' between reopens nothing extra.
        If OptionWasVisible = True Then OptionWasVisible = False : Panel_Options.Show() : Panel_Options.Opacity = 0
        If CartographyWasVisible = True Then CartographyWasVisible = False : Panel_Cartography.Show() : Panel_Cartography.Opacity = 0
        If MiniMapVisible = True Then MiniMapVisible = False : Panel_Minimap.Show() : Panel_Minimap.Opacity = 0
        If DatabaseWasVisible = True Then DatabaseWasVisible = False : Panel_Database.Show() : Panel_Database.Opacity = 0
        If ScanProtocolWasVisible = True Then ScanProtocolWasVisible = False : Panel_Scan.Show() : Panel_Scan.Opacity = 0

        If NavWasVisible = True Then NavWasVisible = False : Panel_Navigation.Show() : Panel_Navigation.Opacity = 0
        If NotesWasVisible = True Then NotesWasVisible = False : Panel_Notes.Show() : Panel_Notes.Opacity = 0
        If TradeWasVisible = True Then TradeWasVisible = False : Panel_Trade_Overview.Show() : Panel_Trade_Overview.Opacity = 0
        If PersonalWasVisible = True Then PersonalWasVisible = False : Panel_Personal.Show() : Panel_Personal.Opacity = 0
        If CommWasVisible = True Then CommWasVisible = False : Panel_Commodities.Show() : Panel_Commodities.Opacity = 0
        If MapWasVisible = True Then MapWasVisible = False : Panel_Map.Show() : Panel_Map.Opacity = 0
        If FactionWasVisible Then FactionWasVisible = False : Panel_Factions.Show() : Panel_Factions.Opacity = 0
        If RFWasVisible = True Then RFWasVisible = False : Panel_Route_Finder.Show() : Panel_Route_Finder.Opacity = 0
        If RPWasVisible = True Then RPWasVisible = False : Panel_Route_Planner.Show() : Panel_Route_Planner.Opacity = 0
        If CamWasVisible = True Then CamWasVisible = False : Panel_Camera.Show() : Panel_Camera_Control.Show() : Panel_Camera.Opacity = 0 : Panel_Camera_Control.Opacity = 0
        ' These calls run after the panels reopen and before the fade starts; Icon_Update is
        ' called only when the non-classic main panel is in use.
        ChkEliteProcess() : ED_Activate()
        If ClassicUI = False Then Panel_MainUI.Icon_Update()
        ' FadeSpeed now climbs from 0.05 by 0.05 until it passes 1.05.
        Dim FadeSpeed As Double = 0.05
        Do
            If ClassicUI = True Then
                ' The +0.05 lets a panel take one more step than on the way down: a ceiling of 60
                ' admits FadeSpeed values up to 0.65, so the panel stops near 0.6 to 0.65 and
                ' holds there. A ceiling of 100 can reach 1.05, which the form's Opacity clamps to
                ' 1.
                If Ar_DBPanel(1, 6) / 100 + 0.05 >= FadeSpeed Then Panel_Classic.Opacity = FadeSpeed
            Else
                If Ar_DBPanel(1, 6) / 100 + 0.05 >= FadeSpeed Then Panel_MainUI.Opacity = FadeSpeed
            End If

            If Show_Summary = True Then
                If NewSummaryPanel = True Then
                    If Ar_DBPanel(15, 6) / 100 + 0.05 >= FadeSpeed Then Panel_Sum2.Opacity = FadeSpeed
                Else
                    If Ar_DBPanel(15, 6) / 100 + 0.05 >= FadeSpeed Then Panel_Summary.Opacity = FadeSpeed
                End If
            End If
            If Show_Waypoint = True Then
                If Ar_DBPanel(7, 6) / 100 + 0.05 >= FadeSpeed Then Panel_Waypoints.Opacity = FadeSpeed
            End If
            If Show_Cargo = True Then
                If Ar_DBPanel(3, 6) / 100 + 0.05 >= FadeSpeed Then Panel_Cargo.Opacity = FadeSpeed
            End If
            If Panel_Options.Visible = True Then
                If Ar_DBPanel(2, 6) / 100 + 0.05 >= FadeSpeed Then Panel_Options.Opacity = FadeSpeed
            End If
            If Panel_Cartography.Visible = True Then
                If Ar_DBPanel(5, 6) / 100 + 0.05 >= FadeSpeed Then Panel_Cartography.Opacity = FadeSpeed
            End If
            If Panel_Database.Visible = True Then
                If Ar_DBPanel(4, 6) / 100 + 0.05 >= FadeSpeed Then Panel_Database.Opacity = FadeSpeed
            End If
            If Panel_Notes.Visible = True Then
                If Ar_DBPanel(21, 6) / 100 + 0.05 >= FadeSpeed Then Panel_Notes.Opacity = FadeSpeed
            End If
            If Panel_Scan.Visible = True Then
                If Ar_DBPanel(6, 6) / 100 + 0.05 >= FadeSpeed Then Panel_Scan.Opacity = FadeSpeed
            End If
            If Panel_Navigation.Visible = True Then
                If Ar_DBPanel(14, 6) / 100 + 0.05 >= FadeSpeed Then Panel_Navigation.Opacity = FadeSpeed
            End If
            ' A minimap marked hidden is reopened at opacity 0 and left there.
            If Panel_Minimap.Visible = True Then
                If MiniMapHidden = False Then
                    If Ar_DBPanel(16, 6) / 100 + 0.05 >= FadeSpeed Then Panel_Minimap.Opacity = FadeSpeed
                End If
            End If
            If Panel_Trade_Overview.Visible = True Then
                If Ar_DBPanel(8, 6) / 100 + 0.05 >= FadeSpeed Then Panel_Trade_Overview.Opacity = FadeSpeed
            End If
            If Panel_Personal.Visible = True Then
                If Ar_DBPanel(13, 6) / 100 + 0.05 >= FadeSpeed Then Panel_Personal.Opacity = FadeSpeed
            End If
            If Panel_Map.Visible = True Then
                If Ar_DBPanel(22, 6) / 100 + 0.05 >= FadeSpeed Then Panel_Map.Opacity = FadeSpeed
            End If
            If Panel_Factions.Visible = True Then
                If Ar_DBPanel(23, 6) / 100 + 0.05 >= FadeSpeed Then Panel_Factions.Opacity = FadeSpeed
            End If
            If Panel_Commodities.Visible = True Then
                If Ar_DBPanel(10, 6) / 100 + 0.05 >= FadeSpeed Then Panel_Commodities.Opacity = FadeSpeed
            End If
            If Panel_Route_Finder.Visible = True Then
                If Ar_DBPanel(11, 6) / 100 + 0.05 >= FadeSpeed Then Panel_Route_Finder.Opacity = FadeSpeed
            End If
            If Panel_Route_Planner.Visible = True Then
                If Ar_DBPanel(12, 6) / 100 + 0.05 >= FadeSpeed Then Panel_Route_Planner.Opacity = FadeSpeed
            End If
            ' The camera pair again ignores any ceiling and ends at the loop's last value.
            If Panel_Camera.Visible = True Then
                Panel_Camera.Opacity = FadeSpeed
                Panel_Camera_Control.Opacity = FadeSpeed
            End If
            Application.DoEvents()
            Threading.Thread.Sleep(33)
            FadeSpeed = FadeSpeed + 0.05
        Loop Until FadeSpeed > 1.05
        ' Main_Hide stays set for the whole fade-in and is cleared only once the panels have
        ' reached their final opacity.
        Main_Hide = False : Auto_Main_hide = False


    End Sub
End Module
