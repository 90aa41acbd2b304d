' Handles the classic panel's two database option buttons, the blinking position warning and
' global hotkey registration. Both option buttons share hover and leave handlers. A click hides
' the buttons and menu lines, shows a standby text and lets it paint. It then opens Panel_Database
' preset to one category (markets or locations) and one mode (new, modify or delete), chosen from
' the button caption or from the ship state in Current. Blinking_Tick fades POS_Warning's red
' channel and keeps the warning centred under POS_BottomLine, restarting the fade when Saving is
' set. Register_Hotkeys binds 48 configurable key combinations to this form under ids 1 to 48.
Partial Public Class Panel_Classic
    Inherits System.Windows.Forms.Form

    '=================================================
    ' MOUSE MOVE OVER
    '-------------------------------------------------
    ' BTN_DB_Option1, BTN_DB_Option2
    '-------------------------------------------------
    Private Sub BTN_DB_Option12_MouseMove(sender As Object, e As MouseEventArgs) Handles BTN_DB_Option1.MouseMove, BTN_DB_Option2.MouseMove
        ' Both buttons share this handler, so sender decides which button gets the highlight.
        Button_Highlight(sender)
        Exit Sub
    End Sub
    '=================================================
    ' MOUSE LEAVE
    '-------------------------------------------------
    ' BTN_DB_Option1, BTN_DB_Option2
    '-------------------------------------------------
    Private Sub BTN_DB_option12_MouseLeave(sender As Object, e As EventArgs) Handles BTN_DB_Option1.MouseLeave, BTN_DB_Option2.MouseLeave
        ' Restores the idle look (dark background, white text) on whichever of the two buttons the
        ' pointer left.
        With CType(sender, Control)
            .BackColor = VELRELIN_Color_Dark
            .ForeColor = Color.White
        End With
        Exit Sub
    End Sub
    '=================================================
    ' CLICK
    '-------------------------------------------------
    ' BTN_DB_Option1
    '-------------------------------------------------
    Private Sub BTN_DB_Option1_Click(sender As Object, e As EventArgs) Handles BTN_DB_Option1.Click
        ' The option buttons and menu lines are hidden first, so the same buttons cannot be
        ' clicked again while the database panel is prepared.
        BTN_DB_Option1.Visible = False
        BTN_DB_Option2.Visible = False
        Menu_POS_TopLine.Visible = False
        Menu_POS_BotLine.Visible = False
        TXT_Standby.Visible = True
        TXT_Standby.BringToFront()
        ' Pumps pending messages so the standby text actually paints before the slower work below
        ' blocks the UI thread.
        Application.DoEvents()
        ' The caption is compared with its localized form through CheckLang, so the branch follows
        ' the current language. If the caption matches none of the four texts, nothing opens and
        ' the standby text stays visible with the option buttons hidden.
        If BTN_DB_Option1.Text = CheckLang("NEW MARKET") Then
            Panel_Database.Show()
            TXT_Standby.Visible = False
            ' Exactly one category flag is set to True and every other flag, including all three
            ' mode flags, is cleared before the panel routine runs. The two buttons coloured below
            ' mark the chosen category and mode.
            Panel_Database.Selected_TradeMarkets = True
            Panel_Database.Selected_NewEntry = False
            Panel_Database.Selected_StarSystems = False
            Panel_Database.Selected_Locations = False
            Panel_Database.Selected_Commodities = False
            Panel_Database.Selected_ModifyEntry = False
            Panel_Database.Selected_DeleteEntry = False
            Panel_Database.BTN_TradeMarkets.BackColor = VELRELIN_Color
            Panel_Database.BTN_TradeMarkets.ForeColor = Color.Black
            Panel_Database.BTN_New.BackColor = VELRELIN_Color
            Panel_Database.BTN_New.ForeColor = Color.Black
            Panel_Database.SubLine.Visible = True
            Panel_Database.BTN_New.Visible = True
            Panel_Database.BTN_Modify.Visible = True
            Panel_Database.BTN_Delete.Visible = True
            Panel_Database.FRM_Markets.Visible = True
            ' Runs only after the panel is shown and its flags and buttons are set up.
            Panel_Database.BTN_New_Clicked()
        ElseIf BTN_DB_Option1.Text = CheckLang("MODIFY MARKET") Then
            Panel_Database.Show()
            TXT_Standby.Visible = False
            Panel_Database.Selected_TradeMarkets = True
            Panel_Database.Selected_ModifyEntry = False
            Panel_Database.Selected_StarSystems = False
            Panel_Database.Selected_Locations = False
            Panel_Database.Selected_Commodities = False
            Panel_Database.Selected_NewEntry = False
            Panel_Database.Selected_DeleteEntry = False
            Panel_Database.BTN_TradeMarkets.BackColor = VELRELIN_Color
            Panel_Database.BTN_TradeMarkets.ForeColor = Color.Black
            Panel_Database.BTN_Modify.BackColor = VELRELIN_Color
            Panel_Database.BTN_Modify.ForeColor = Color.Black
            Panel_Database.SubLine.Visible = True
            Panel_Database.BTN_New.Visible = True
            Panel_Database.BTN_Modify.Visible = True
            Panel_Database.BTN_Delete.Visible = True
            Panel_Database.FRM_Markets.Visible = True
            ' The modify routine runs first, then the market id and form contents come from
            ' Current.MarketID, and the data table is hidden last so the market form stays in
            ' view.
            Panel_Database.BTN_Modify_Clicked()
            Panel_Database.Market_MainID = Current.MarketID
            Panel_Database.FRM_TradeMarket_Update(Current.MarketID)
            Panel_Database.TB_Data.Visible = False
        ElseIf BTN_DB_Option1.Text = CheckLang("MODIFY LOCATION") Then
            Panel_Database.Show()
            TXT_Standby.Visible = False
            Panel_Database.Selected_Locations = True
            Panel_Database.Selected_ModifyEntry = False
            Panel_Database.Selected_StarSystems = False
            Panel_Database.Selected_TradeMarkets = False
            Panel_Database.Selected_Commodities = False
            Panel_Database.Selected_NewEntry = False
            Panel_Database.Selected_DeleteEntry = False
            Panel_Database.BTN_Locations.BackColor = VELRELIN_Color
            Panel_Database.BTN_Locations.ForeColor = Color.Black
            Panel_Database.BTN_Modify.BackColor = VELRELIN_Color
            Panel_Database.BTN_Modify.ForeColor = Color.Black
            Panel_Database.SubLine.Visible = True
            Panel_Database.BTN_New.Visible = True
            Panel_Database.BTN_Modify.Visible = True
            Panel_Database.BTN_Delete.Visible = True
            Panel_Database.FRM_Locations.Visible = True
            ' Same order as the market branch, but keyed by Current.StoredID and loaded into the
            ' location form.
            Panel_Database.BTN_Modify_Clicked()
            Panel_Database.Location_MainID = Current.StoredID
            Panel_Database.FRM_Location_Update(Current.StoredID)
            Panel_Database.TB_Data.Visible = False
        ElseIf BTN_DB_Option1.Text = CheckLang("NEW LOCATION") Then
            Panel_Database.Show()
            TXT_Standby.Visible = False
            Panel_Database.Selected_TradeMarkets = False
            Panel_Database.Selected_NewEntry = False
            Panel_Database.Selected_StarSystems = False
            Panel_Database.Selected_Locations = True
            Panel_Database.Selected_Commodities = False
            Panel_Database.Selected_ModifyEntry = False
            Panel_Database.Selected_DeleteEntry = False
            Panel_Database.BTN_Locations.BackColor = VELRELIN_Color
            Panel_Database.BTN_Locations.ForeColor = Color.Black
            Panel_Database.BTN_New.BackColor = VELRELIN_Color
            Panel_Database.BTN_New.ForeColor = Color.Black
            Panel_Database.SubLine.Visible = True
            Panel_Database.BTN_New.Visible = True
            Panel_Database.BTN_Modify.Visible = True
            Panel_Database.BTN_Delete.Visible = True
            Panel_Database.FRM_Locations.Visible = True
            Panel_Database.BTN_New_Clicked()
            ' A new location is prefilled with the current body id, written after BTN_New_Clicked
            ' has run.
            Panel_Database.Value_LocationSectorID.Text = Current.BodyID
        End If
        Exit Sub
    End Sub
    '-------------------------------------------------
    ' BTN_DB_Option2
    '-------------------------------------------------
    Private Sub BTN_DB_Option2_Click(sender As Object, e As EventArgs) Handles BTN_DB_Option2.Click
        ' Same hiding and standby sequence as the first button, so the standby text is drawn
        ' before the database panel loads.
        BTN_DB_Option1.Visible = False
        BTN_DB_Option2.Visible = False
        Menu_POS_TopLine.Visible = False
        Menu_POS_BotLine.Visible = False
        TXT_Standby.Visible = True
        TXT_Standby.BringToFront()
        Application.DoEvents()
        ' The first matching case wins. The first case, not at a named market, not in
        ' position-location mode, star known and not in supercruise, opens a new location. The
        ' second, a registered market with a non-zero id, opens market delete. The third,
        ' position-location mode, opens location delete. For example, docked at registered market
        ' 42 with a market name: the first case fails on the name and the second deletes market
        ' 42. VB's And evaluates every operand, without short-circuiting.
        If Current.MarketName = "" And POS_Loc_Mode = False And UnknownStar = False And ShipInSupercruise = False And Not Current.StarName = "" Then
            Panel_Database.Show()
            TXT_Standby.Visible = False
            Panel_Database.Selected_TradeMarkets = False
            Panel_Database.Selected_NewEntry = False
            Panel_Database.Selected_StarSystems = False
            Panel_Database.Selected_Locations = True
            Panel_Database.Selected_Commodities = False
            Panel_Database.Selected_ModifyEntry = False
            Panel_Database.Selected_DeleteEntry = False
            Panel_Database.BTN_Locations.BackColor = VELRELIN_Color
            Panel_Database.BTN_Locations.ForeColor = Color.Black
            Panel_Database.BTN_New.BackColor = VELRELIN_Color
            Panel_Database.BTN_New.ForeColor = Color.Black
            Panel_Database.SubLine.Visible = True
            Panel_Database.BTN_New.Visible = True
            Panel_Database.BTN_Modify.Visible = True
            Panel_Database.BTN_Delete.Visible = True
            Panel_Database.FRM_Locations.Visible = True
            Panel_Database.BTN_New_Clicked()
            Exit Sub
        ElseIf Current.MarketID <> 0 And ShipInSupercruise = False And Current.Registered = True And Not Current.StarName = "" Then
            Panel_Database.Show()
            TXT_Standby.Visible = False
            Panel_Database.Selected_Locations = False
            Panel_Database.Selected_ModifyEntry = False
            Panel_Database.Selected_StarSystems = False
            Panel_Database.Selected_TradeMarkets = True
            Panel_Database.Selected_Commodities = False
            Panel_Database.Selected_NewEntry = False
            Panel_Database.Selected_DeleteEntry = False
            Panel_Database.BTN_TradeMarkets.BackColor = VELRELIN_Color
            Panel_Database.BTN_TradeMarkets.ForeColor = Color.Black
            Panel_Database.BTN_Delete.BackColor = VELRELIN_Color
            Panel_Database.BTN_Delete.ForeColor = Color.Black
            Panel_Database.SubLine.Visible = True
            Panel_Database.BTN_New.Visible = True
            Panel_Database.BTN_Modify.Visible = True
            Panel_Database.BTN_Delete.Visible = True
            Panel_Database.FRM_Markets.Visible = True
            ' Mirrors the modify-market sequence, using the delete routine and the delete button
            ' highlight.
            Panel_Database.BTN_Delete_Clicked()
            Panel_Database.Market_MainID = Current.MarketID
            Panel_Database.FRM_TradeMarket_Update(Current.MarketID)
            Panel_Database.TB_Data.Visible = False
            Exit Sub
        ElseIf POS_Loc_Mode = True And ShipInSupercruise = False And Not Current.StarName = "" Then
            Panel_Database.Show()
            TXT_Standby.Visible = False
            Panel_Database.Selected_TradeMarkets = False
            Panel_Database.Selected_NewEntry = False
            Panel_Database.Selected_StarSystems = False
            Panel_Database.Selected_Locations = True
            Panel_Database.Selected_Commodities = False
            Panel_Database.Selected_ModifyEntry = False
            Panel_Database.Selected_DeleteEntry = False
            Panel_Database.BTN_Locations.BackColor = VELRELIN_Color
            Panel_Database.BTN_Locations.ForeColor = Color.Black
            Panel_Database.BTN_Delete.BackColor = VELRELIN_Color
            Panel_Database.BTN_Delete.ForeColor = Color.Black
            Panel_Database.SubLine.Visible = True
            Panel_Database.BTN_New.Visible = True
            Panel_Database.BTN_Modify.Visible = True
            Panel_Database.BTN_Delete.Visible = True
            Panel_Database.FRM_Locations.Visible = True
            Panel_Database.BTN_Delete_Clicked()
            Panel_Database.Location_MainID = Current.StoredID
            Panel_Database.FRM_Location_Update(Current.StoredID)
            Panel_Database.TB_Data.Visible = False
            Exit Sub
        End If
        Exit Sub
    End Sub
    '=================================================
    ' TIMERS
    '-------------------------------------------------
    ' BLINKING
    '-------------------------------------------------
    Private Sub Blinking_Tick(sender As Object, e As EventArgs) Handles Blinking.Tick
        ' Saving restarts the fade at full brightness, heading down. The same tick then subtracts
        ' 20, so the first colour shown is 235.
        If Saving = True Then
            Blinkcounter = 255
            BlinkDir = False
            Saving = False
        End If
        ' Worked cycle from 255 going down: 235, 215, 195, 175, 155, then 135 flips the direction.
        ' Because the next If is not an Else, 20 is added back in the same tick, so 155 is shown
        ' again. It then climbs 175 to 235 and clamps at 255, where it turns downward.
        If BlinkDir = False Then
            Blinkcounter = Blinkcounter - 20
            If Blinkcounter <= 140 Then
                BlinkDir = True
            End If
        End If
        ' The clamp keeps the value at or below 255, and the lowest shown value is 155, so
        ' Color.FromArgb always gets a valid red component.
        If BlinkDir = True Then
            Blinkcounter = Blinkcounter + 20
            If Blinkcounter >= 255 Then
                Blinkcounter = 255
                BlinkDir = False
            End If
        End If
        ' Places the warning right below the bottom line. Width comes from PreferredWidth so the
        ' whole text fits.
        POS_Warning.Top = POS_BottomLine.Top + POS_BottomLine.Height
        POS_Warning.Width = POS_Warning.PreferredWidth
        ' The / operator yields a Double that VB rounds to Integer on assignment. Example: line
        ' Left 100, Width 400, warning width 150 gives 100 + 200 - 75 = 225.
        POS_Warning.Left = POS_BottomLine.Left + (POS_BottomLine.Width / 2) - (POS_Warning.Width / 2)
        ' Only the red channel varies, so the text pulses between dark red and full red.
        POS_Warning.ForeColor = Color.FromArgb(Blinkcounter, 0, 0)
        ' Set on every tick, so the warning stays visible for as long as the timer runs.
        POS_Warning.Visible = True
        Exit Sub
    End Sub
    '=================================================
    ' FUNCTIONS
    '-------------------------------------------------
    Public Sub Register_Hotkeys()
        ' Each call pairs a modifier variable with a key variable and gives it a fixed id from 1
        ' to 48. Windows reports that id in the WM_HOTKEY message posted to this form's window
        ' handle. The Boolean results are not checked, so one failed registration does not stop
        ' the ones after it.
        Try
        ' If the native RegisterHotKey entry point cannot be resolved, this first call throws, the
        ' Catch below ends the method quietly, and no hotkey is registered.
        RegisterHotKey(Me.Handle, 1, HK_Hide_Mod, HK_Hide)
        RegisterHotKey(Me.Handle, 2, HK_Commodity_Mod, HK_Commodity)
        RegisterHotKey(Me.Handle, 3, HK_Cargo_Mod, HK_Cargo)
        RegisterHotKey(Me.Handle, 4, HK_EDMC_Mod, HK_EDMC)
        RegisterHotKey(Me.Handle, 5, HK_Finder_Mod, HK_Finder)
        RegisterHotKey(Me.Handle, 6, HK_Navigation_Mod, HK_Navigation)
        RegisterHotKey(Me.Handle, 7, HK_Options_Mod, HK_Options)
        RegisterHotKey(Me.Handle, 8, HK_Personal_Mod, HK_Personal)
        RegisterHotKey(Me.Handle, 9, HK_Planner_Mod, HK_Planner)
        RegisterHotKey(Me.Handle, 10, HK_Summary_Mod, HK_Summary)
        RegisterHotKey(Me.Handle, 11, HK_Trade_Mod, HK_Trade)
        RegisterHotKey(Me.Handle, 12, HK_Waypoints_Mod, HK_Waypoints)
        RegisterHotKey(Me.Handle, 13, HK_Cartography_mod, HK_Cartography)
        RegisterHotKey(Me.Handle, 14, HK_Database_Mod, HK_Database)
        RegisterHotKey(Me.Handle, 15, HK_ScanProt_mod, HK_ScanProt)
        RegisterHotKey(Me.Handle, 16, HK_Minimap_Mod, HK_Minimap)
        RegisterHotKey(Me.Handle, 17, HK_Focus_mod, HK_Focus)
        RegisterHotKey(Me.Handle, 18, HK_Bookmarks_mod, HK_Bookmarks)
        RegisterHotKey(Me.Handle, 19, HK_Favorites_mod, HK_Favorites)
        RegisterHotKey(Me.Handle, 20, HK_Camera_Picture_mod, HK_Camera_Picture)
        RegisterHotKey(Me.Handle, 21, HK_Notes_mod, HK_Notes)
        RegisterHotKey(Me.Handle, 22, HK_Factions_Mod, HK_Factions)
        RegisterHotKey(Me.Handle, 23, HK_Camera_Mod, HK_Camera)
        RegisterHotKey(Me.Handle, 24, HK_Camera_Zin_Mod, HK_Camera_Zin)
        RegisterHotKey(Me.Handle, 25, HK_Camera_Zout_Mod, HK_Camera_Zout)
        RegisterHotKey(Me.Handle, 26, HK_Clock_Mod, HK_Clock)
        RegisterHotKey(Me.Handle, 27, HK_NavSystems_Mod, HK_NavSystems)
        RegisterHotKey(Me.Handle, 28, HK_NavMarkets_Mod, HK_NavMarkets)
        RegisterHotKey(Me.Handle, 29, HK_NavLocations_Mod, HK_NavLocations)
        RegisterHotKey(Me.Handle, 30, HK_NavRegion_Mod, HK_NavRegion)
        RegisterHotKey(Me.Handle, 31, HK_NavLog_Mod, HK_NavLog)
        RegisterHotKey(Me.Handle, 32, HK_PersoCommander_Mod, HK_PersoCommander)
        RegisterHotKey(Me.Handle, 33, HK_PersoShip_Mod, HK_PersoShip)
        RegisterHotKey(Me.Handle, 34, HK_PersoCredits_Mod, HK_PersoCredits)
        RegisterHotKey(Me.Handle, 35, HK_PersoCrew_Mod, HK_PersoCrew)
        RegisterHotKey(Me.Handle, 36, HK_PersoMissions_Mod, HK_PersoMissions)
        RegisterHotKey(Me.Handle, 37, HK_PersoBounties_Mod, HK_PersoBounties)
        RegisterHotKey(Me.Handle, 38, HK_PersoHangar_Mod, HK_PersoHangar)
        RegisterHotKey(Me.Handle, 39, HK_PersoNote1_Mod, HK_PersoNote1)
        RegisterHotKey(Me.Handle, 40, HK_PersoNote2_Mod, HK_PersoNote2)
        RegisterHotKey(Me.Handle, 41, HK_PersoNote3_Mod, HK_PersoNote3)
        RegisterHotKey(Me.Handle, 42, HK_PersoNote4_Mod, HK_PersoNote4)
        RegisterHotKey(Me.Handle, 43, HK_PersoNote5_Mod, HK_PersoNote5)
        RegisterHotKey(Me.Handle, 44, HK_Missions_Mod, HK_Missions)
        RegisterHotKey(Me.Handle, 45, HK_Shopping_Mod, HK_Shopping)
        RegisterHotKey(Me.Handle, 46, HK_ERLog_Mod, HK_ERLog)
        ' Exit and HUD change take the last two ids, 47 and 48.
        RegisterHotKey(Me.Handle, 47, HK_Exit_mod, HK_Exit)
        RegisterHotKey(Me.Handle, 48, HK_ChangeHUD_mod, HK_ChangeHUD)
        Catch ex As EntryPointNotFoundException
        End Try
    End Sub

End Class
