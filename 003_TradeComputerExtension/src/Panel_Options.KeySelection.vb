' Rebinds one global hotkey when the user picks a key from the key selection list on the options
' form. The handler compares the shared KeySel label against each action's translated caption. For
' the match, it stores the chosen key as a base key value plus a modifier id and passes both, with
' an action tag, to Check_Hotkey. It then hides the list, re-registers hotkeys on the active main
' panel, refreshes the category view and writes the configuration. KeySel must already hold the
' caption of the action being edited before the list selection changes, because that string alone
' decides which field is written.
Imports System.Drawing.Drawing2D
Imports System.Math
Imports System.Windows.Forms.VisualStyles.VisualStyleElement

Partial Public Class Panel_Options
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs on every selection change of LB_KeySelect, including changes made from code. The text
    ''' of the selected item is the only input for the new key, and KeySel picks the target field.
    ''' </summary>
    Private Sub LB_SelectKeys_SelectedIndexChanged(sender As Object, e As EventArgs) Handles LB_KeySelect.SelectedIndexChanged
        ' While Saving is set, the handler returns before anything happens: no click sound, no
        ' field change, no re-registration and no config write.
        If Saving Then Exit Sub
        ' The click sound plays before any match is tried, so it is heard even when KeySel matches
        ' none of the captions below.
        Play_Click()
        ' Every caption is rebuilt at call time from CheckLang and the CL_ values, so the
        ' comparison follows the current language. KeySel has to be built the same way, with the
        ' same spaces and separators, or no branch matches. The branches are separate If blocks,
        ' not ElseIf, so all conditions are evaluated and every caption equal to KeySel runs its
        ' block.
        If KeySel = CheckLang("FOCUS INTERFACE") Then
            ' Chk_key turns the list text into one combined number that carries both the key and
            ' its modifier.
            HK_Focus = Chk_key(LB_KeySelect.Text)
            ' The modifier id is read from the combined number before it is reduced, so this call
            ' has to stay ahead of the subtraction on the next line.
            HK_Focus_mod = Get_HKeyModID(HK_Focus)
            ' Strips the modifier part and leaves the base key in the field. For example, if
            ' Chk_key gave 2065 and Get_HKeyModID gave 2, the field ends at 2065 - 2 * 1000 = 65.
            ' With a modifier id of 0, the value stays as Chk_key returned it.
            HK_Focus -= HK_Focus_mod * 1000
            ' The base key, its modifier id and a fixed tag string go to Check_Hotkey, and the tag
            ' is what identifies the action there. Every branch below repeats these four steps in
            ' the same order for its own pair of fields.
            Check_Hotkey(HK_Focus, HK_Focus_mod, "Focus")
        End If
        ' Most show/hide captions are CL_ShowHide, a space and the translated name, with a space
        ' plus CL_Panel for panels. This one, like CLOCK and EVENT REPORTER LOG, has no CL_Panel
        ' suffix.
        If KeySel = CL_ShowHide & " " & CheckLang("INTERFACE") Then
            HK_Hide = Chk_key(LB_KeySelect.Text)
            HK_Hide_Mod = Get_HKeyModID(HK_Hide)
            HK_Hide -= HK_Hide_Mod * 1000
            Check_Hotkey(HK_Hide, HK_Hide_Mod, "Hide")
        End If
        If KeySel = CL_ShowHide & " " & CheckLang("OPTIONS") & " " & CL_Panel Then
            HK_Options = Chk_key(LB_KeySelect.Text)
            HK_Options_Mod = Get_HKeyModID(HK_Options)
            HK_Options -= HK_Options_Mod * 1000
            Check_Hotkey(HK_Options, HK_Options_Mod, "Options")
        End If
        If KeySel = CL_ShowHide & " " & CheckLang("EVENT REPORTER LOG") Then
            HK_ERLog = Chk_key(LB_KeySelect.Text)
            HK_ERLog_Mod = Get_HKeyModID(HK_ERLog)
            HK_ERLog -= HK_ERLog_Mod * 1000
            Check_Hotkey(HK_ERLog, HK_ERLog_Mod, "ERLog")
        End If
        ' The Notes caption uses the CL_Notes value instead of a CheckLang lookup. Cartography,
        ' Navigation, Missions and Shopping are built the same way from their CL_ values.
        If KeySel = CL_ShowHide & " " & CL_Notes & " " & CL_Panel Then
            HK_Notes = Chk_key(LB_KeySelect.Text)
            HK_Notes_mod = Get_HKeyModID(HK_Notes)
            HK_Notes -= HK_Notes_mod * 1000
            Check_Hotkey(HK_Notes, HK_Notes_mod, "Notes")
        End If
        ' The "EDMC " prefix is not translated; only the CONNECT word goes through CheckLang.
        If KeySel = "EDMC " & CheckLang("CONNECT") Then
            HK_EDMC = Chk_key(LB_KeySelect.Text)
            HK_EDMC_Mod = Get_HKeyModID(HK_EDMC)
            HK_EDMC -= HK_EDMC_Mod * 1000
            Check_Hotkey(HK_EDMC, HK_EDMC_Mod, "EDMC")
        End If
        If KeySel = CL_ShowHide & " " & CheckLang("BOOKMARKS") & " " & CL_Panel Then
            HK_Bookmarks = Chk_key(LB_KeySelect.Text)
            HK_Bookmarks_mod = Get_HKeyModID(HK_Bookmarks)
            HK_Bookmarks -= HK_Bookmarks_mod * 1000
            Check_Hotkey(HK_Bookmarks, HK_Bookmarks_mod, "Bookmarks")
        End If
        If KeySel = CL_ShowHide & " " & CheckLang("FAVORITES") & " " & CL_Panel Then
            HK_Favorites = Chk_key(LB_KeySelect.Text)
            HK_Favorites_mod = Get_HKeyModID(HK_Favorites)
            HK_Favorites -= HK_Favorites_mod * 1000
            Check_Hotkey(HK_Favorites, HK_Favorites_mod, "Favorites")
        End If
        If KeySel = CL_ShowHide & " " & CL_Cartography & " " & CL_Panel Then
            HK_Cartography = Chk_key(LB_KeySelect.Text)
            HK_Cartography_mod = Get_HKeyModID(HK_Cartography)
            HK_Cartography -= HK_Cartography_mod * 1000
            Check_Hotkey(HK_Cartography, HK_Cartography_mod, "Cartography")
        End If
        If KeySel = CL_ShowHide & " " & CheckLang("DATABASE") & " " & CL_Panel Then
            HK_Database = Chk_key(LB_KeySelect.Text)
            HK_Database_Mod = Get_HKeyModID(HK_Database)
            HK_Database -= HK_Database_Mod * 1000
            Check_Hotkey(HK_Database, HK_Database_Mod, "Database")
        End If
        If KeySel = CL_ShowHide & " " & CheckLang("SCAN PROTOCOL") & " " & CL_Panel Then
            HK_ScanProt = Chk_key(LB_KeySelect.Text)
            HK_ScanProt_mod = Get_HKeyModID(HK_ScanProt)
            HK_ScanProt -= HK_ScanProt_mod * 1000
            Check_Hotkey(HK_ScanProt, HK_ScanProt_mod, "ScanProtocol")
        End If
        If KeySel = CL_ShowHide & " " & CheckLang("MINIMAP") & " " & CL_Panel Then
            HK_Minimap = Chk_key(LB_KeySelect.Text)
            HK_Minimap_Mod = Get_HKeyModID(HK_Minimap)
            HK_Minimap -= HK_Minimap_Mod * 1000
            Check_Hotkey(HK_Minimap, HK_Minimap_Mod, "Minimap")
        End If
        If KeySel = CL_ShowHide & " " & CL_Navigation & " " & CL_Panel Then
            HK_Navigation = Chk_key(LB_KeySelect.Text)
            HK_Navigation_Mod = Get_HKeyModID(HK_Navigation)
            HK_Navigation -= HK_Navigation_Mod * 1000
            Check_Hotkey(HK_Navigation, HK_Navigation_Mod, "Navigation")
        End If
        If KeySel = CL_ShowHide & " " & CheckLang("TRADE OVERVIEW") & " " & CL_Panel Then
            HK_Trade = Chk_key(LB_KeySelect.Text)
            HK_Trade_Mod = Get_HKeyModID(HK_Trade)
            HK_Trade -= HK_Trade_Mod * 1000
            Check_Hotkey(HK_Trade, HK_Trade_Mod, "Trade")
        End If
        If KeySel = CL_ShowHide & " " & CheckLang("COMMODITY") & " " & CL_Panel Then
            HK_Commodity = Chk_key(LB_KeySelect.Text)
            HK_Commodity_Mod = Get_HKeyModID(HK_Commodity)
            HK_Commodity -= HK_Commodity_Mod * 1000
            Check_Hotkey(HK_Commodity, HK_Commodity_Mod, "Commodity")
        End If
        If KeySel = CL_ShowHide & " " & CheckLang("PERSONAL") & " " & CL_Panel Then
            HK_Personal = Chk_key(LB_KeySelect.Text)
            HK_Personal_Mod = Get_HKeyModID(HK_Personal)
            HK_Personal -= HK_Personal_Mod * 1000
            Check_Hotkey(HK_Personal, HK_Personal_Mod, "Personal")
        End If
        If KeySel = CL_ShowHide & " " & CheckLang("WAYPOINTS") & " " & CL_Panel Then
            HK_Waypoints = Chk_key(LB_KeySelect.Text)
            HK_Waypoints_Mod = Get_HKeyModID(HK_Waypoints)
            HK_Waypoints -= HK_Waypoints_Mod * 1000
            Check_Hotkey(HK_Waypoints, HK_Waypoints_Mod, "Waypoints")
        End If
        If KeySel = CL_ShowHide & " " & CheckLang("CARGO") & " " & CL_Panel Then
            HK_Cargo = Chk_key(LB_KeySelect.Text)
            HK_Cargo_Mod = Get_HKeyModID(HK_Cargo)
            HK_Cargo -= HK_Cargo_Mod * 1000
            Check_Hotkey(HK_Cargo, HK_Cargo_Mod, "Credits")
        End If
        If KeySel = CL_ShowHide & " " & CheckLang("STAR SYSTEM SUMMARY") & " " & CL_Panel Then
            HK_Summary = Chk_key(LB_KeySelect.Text)
            HK_Summary_Mod = Get_HKeyModID(HK_Summary)
            HK_Summary -= HK_Summary_Mod * 1000
            Check_Hotkey(HK_Summary, HK_Summary_Mod, "Summary")
        End If
        If KeySel = CL_ShowHide & " " & CheckLang("ROUTE FINDER") & " " & CL_Panel Then
            HK_Finder = Chk_key(LB_KeySelect.Text)
            HK_Finder_Mod = Get_HKeyModID(HK_Finder)
            HK_Finder -= HK_Finder_Mod * 1000
            Check_Hotkey(HK_Finder, HK_Finder_Mod, "Finder")
        End If
        If KeySel = CL_ShowHide & " " & CheckLang("ROUTE PLANNER") & " " & CL_Panel Then
            HK_Planner = Chk_key(LB_KeySelect.Text)
            HK_Planner_Mod = Get_HKeyModID(HK_Planner)
            HK_Planner -= HK_Planner_Mod * 1000
            Check_Hotkey(HK_Planner, HK_Planner_Mod, "Planner")
        End If
        ' TAKE PICTURE, ZOOM IN and ZOOM OUT are bare translated words with no CL_ShowHide prefix.
        ' This sets them apart from the show/hide camera panel caption that follows.
        If KeySel = CheckLang("TAKE PICTURE") Then
            HK_Camera_Picture = Chk_key(LB_KeySelect.Text)
            HK_Camera_Picture_mod = Get_HKeyModID(HK_Camera_Picture)
            HK_Camera_Picture -= HK_Camera_Picture_mod * 1000
            Check_Hotkey(HK_Camera_Picture, HK_Camera_Picture_mod, "Camera_Picture")
        End If
        If KeySel = CL_ShowHide & " " & CheckLang("CAMERA") & " " & CL_Panel Then
            HK_Camera = Chk_key(LB_KeySelect.Text)
            HK_Camera_Mod = Get_HKeyModID(HK_Camera)
            HK_Camera -= HK_Camera_Mod * 1000
            Check_Hotkey(HK_Camera, HK_Camera_Mod, "Camera")
        End If
        If KeySel = CheckLang("ZOOM IN") Then
            HK_Camera_Zin = Chk_key(LB_KeySelect.Text)
            HK_Camera_Zin_Mod = Get_HKeyModID(HK_Camera_Zin)
            HK_Camera_Zin -= HK_Camera_Zin_Mod * 1000
            Check_Hotkey(HK_Camera_Zin, HK_Camera_Zin_Mod, "Camera_Zin")
        End If
        If KeySel = CheckLang("ZOOM OUT") Then
            HK_Camera_Zout = Chk_key(LB_KeySelect.Text)
            HK_Camera_Zout_Mod = Get_HKeyModID(HK_Camera_Zout)
            HK_Camera_Zout -= HK_Camera_Zout_Mod * 1000
            Check_Hotkey(HK_Camera_Zout, HK_Camera_Zout_Mod, "Camera_Zout")
        End If
        If KeySel = CL_ShowHide & " " & CheckLang("FACTIONS") & " " & CL_Panel Then
            HK_Factions = Chk_key(LB_KeySelect.Text)
            HK_Factions_Mod = Get_HKeyModID(HK_Factions)
            HK_Factions -= HK_Factions_Mod * 1000
            Check_Hotkey(HK_Factions, HK_Factions_Mod, "Factions")
        End If
        If KeySel = CL_ShowHide & " " & CheckLang("CLOCK") Then
            HK_Clock = Chk_key(LB_KeySelect.Text)
            HK_Clock_Mod = Get_HKeyModID(HK_Clock)
            HK_Clock -= HK_Clock_Mod * 1000
            Check_Hotkey(HK_Clock, HK_Clock_Mod, "Clock")
        End If
        ' The navigation sub-view captions put " : " between CL_Navigation and the translated view
        ' name instead of a single space. This keeps them distinct from the navigation panel
        ' caption, which ends with CL_Panel.
        If KeySel = CL_ShowHide & " " & CL_Navigation & " : " & CheckLang("SYSTEMS") Then
            HK_NavSystems = Chk_key(LB_KeySelect.Text)
            HK_NavSystems_Mod = Get_HKeyModID(HK_NavSystems)
            HK_NavSystems -= HK_NavSystems_Mod * 1000
            Check_Hotkey(HK_NavSystems, HK_NavSystems_Mod, "NavSystems")
        End If
        If KeySel = CL_ShowHide & " " & CL_Navigation & " : " & CheckLang("MARKETS") Then
            HK_NavMarkets = Chk_key(LB_KeySelect.Text)
            HK_NavMarkets_Mod = Get_HKeyModID(HK_NavMarkets)
            HK_NavMarkets -= HK_NavMarkets_Mod * 1000
            Check_Hotkey(HK_NavMarkets, HK_NavMarkets_Mod, "NavMarkets")
        End If
        If KeySel = CL_ShowHide & " " & CL_Navigation & " : " & CheckLang("LOCATIONS") Then
            HK_NavLocations = Chk_key(LB_KeySelect.Text)
            HK_NavLocations_Mod = Get_HKeyModID(HK_NavLocations)
            HK_NavLocations -= HK_NavLocations_Mod * 1000
            Check_Hotkey(HK_NavLocations, HK_NavLocations_Mod, "NavLocations")
        End If
        If KeySel = CL_ShowHide & " " & CL_Navigation & " : " & CheckLang("REGION") Then
            HK_NavRegion = Chk_key(LB_KeySelect.Text)
            HK_NavRegion_Mod = Get_HKeyModID(HK_NavRegion)
            HK_NavRegion -= HK_NavRegion_Mod * 1000
            Check_Hotkey(HK_NavRegion, HK_NavRegion_Mod, "NavRegion")
        End If
        If KeySel = CL_ShowHide & " " & CL_Navigation & " : " & CheckLang("FLIGHT LOG") Then
            HK_NavLog = Chk_key(LB_KeySelect.Text)
            HK_NavLog_Mod = Get_HKeyModID(HK_NavLog)
            HK_NavLog -= HK_NavLog_Mod * 1000
            Check_Hotkey(HK_NavLog, HK_NavLog_Mod, "NavLog")
        End If
        ' The personal sub-views use the same " : " layout under CL_Personal.
        If KeySel = CL_ShowHide & " " & CL_Personal & " : " & CheckLang("COMMANDER") Then
            HK_PersoCommander = Chk_key(LB_KeySelect.Text)
            HK_PersoCommander_Mod = Get_HKeyModID(HK_PersoCommander)
            HK_PersoCommander -= HK_PersoCommander_Mod * 1000
            Check_Hotkey(HK_PersoCommander, HK_PersoCommander_Mod, "PersoCommander")
        End If
        If KeySel = CL_ShowHide & " " & CL_Personal & " : " & CheckLang("CURRENT SHIP") Then
            HK_PersoShip = Chk_key(LB_KeySelect.Text)
            HK_PersoShip_Mod = Get_HKeyModID(HK_PersoShip)
            HK_PersoShip -= HK_PersoShip_Mod * 1000
            Check_Hotkey(HK_PersoShip, HK_PersoShip_Mod, "PersoShip")
        End If
        If KeySel = CL_ShowHide & " " & CL_Personal & " : " & CheckLang("CREDIT BALANCE") Then
            HK_PersoCredits = Chk_key(LB_KeySelect.Text)
            HK_PersoCredits_Mod = Get_HKeyModID(HK_PersoCredits)
            HK_PersoCredits -= HK_PersoCredits_Mod * 1000
            Check_Hotkey(HK_PersoCredits, HK_PersoCredits_Mod, "PersoCredits")
        End If
        If KeySel = CL_ShowHide & " " & CL_Personal & " : " & CheckLang("HIRED CREW") Then
            HK_PersoCrew = Chk_key(LB_KeySelect.Text)
            HK_PersoCrew_Mod = Get_HKeyModID(HK_PersoCrew)
            HK_PersoCrew -= HK_PersoCrew_Mod * 1000
            Check_Hotkey(HK_PersoCrew, HK_PersoCrew_Mod, "PersoCrew")
        End If
        If KeySel = CL_ShowHide & " " & CL_Personal & " : " & CheckLang("MISSIONS") Then
            HK_PersoMissions = Chk_key(LB_KeySelect.Text)
            HK_PersoMissions_Mod = Get_HKeyModID(HK_PersoMissions)
            HK_PersoMissions -= HK_PersoMissions_Mod * 1000
            Check_Hotkey(HK_PersoMissions, HK_PersoMissions_Mod, "PersoMissions")
        End If
        If KeySel = CL_ShowHide & " " & CL_Personal & " : " & CheckLang("BOUNTIES") Then
            HK_PersoBounties = Chk_key(LB_KeySelect.Text)
            HK_PersoBounties_Mod = Get_HKeyModID(HK_PersoBounties)
            HK_PersoBounties -= HK_PersoBounties_Mod * 1000
            Check_Hotkey(HK_PersoBounties, HK_PersoBounties_Mod, "PersoBounties")
        End If
        If KeySel = CL_ShowHide & " " & CL_Personal & " : " & CheckLang("HANGAR") Then
            HK_PersoHangar = Chk_key(LB_KeySelect.Text)
            HK_PersoHangar_Mod = Get_HKeyModID(HK_PersoHangar)
            HK_PersoHangar -= HK_PersoHangar_Mod * 1000
            Check_Hotkey(HK_PersoHangar, HK_PersoHangar_Mod, "PersoHangar")
        End If
        ' The five note captions end with Player.Note1Name through Note5Name instead of translated
        ' words, so they follow whatever names the notes currently have. If two note names are
        ' equal, or one equals another caption, every matching block runs and several fields get
        ' the same key.
        If KeySel = CL_ShowHide & " " & CL_Personal & " : " & Player.Note1Name Then
            HK_PersoNote1 = Chk_key(LB_KeySelect.Text)
            HK_PersoNote1_Mod = Get_HKeyModID(HK_PersoNote1)
            HK_PersoNote1 -= HK_PersoNote1_Mod * 1000
            Check_Hotkey(HK_PersoNote1, HK_PersoNote1_Mod, "PersoNote1")
        End If
        If KeySel = CL_ShowHide & " " & CL_Personal & " : " & Player.Note2Name Then
            HK_PersoNote2 = Chk_key(LB_KeySelect.Text)
            HK_PersoNote2_Mod = Get_HKeyModID(HK_PersoNote2)
            HK_PersoNote2 -= HK_PersoNote2_Mod * 1000
            Check_Hotkey(HK_PersoNote2, HK_PersoNote2_Mod, "PersoNote2")
        End If
        If KeySel = CL_ShowHide & " " & CL_Personal & " : " & Player.Note3Name Then
            HK_PersoNote3 = Chk_key(LB_KeySelect.Text)
            HK_PersoNote3_Mod = Get_HKeyModID(HK_PersoNote3)
            HK_PersoNote3 -= HK_PersoNote3_Mod * 1000
            Check_Hotkey(HK_PersoNote3, HK_PersoNote3_Mod, "PersoNote3")
        End If
        If KeySel = CL_ShowHide & " " & CL_Personal & " : " & Player.Note4Name Then
            HK_PersoNote4 = Chk_key(LB_KeySelect.Text)
            HK_PersoNote4_Mod = Get_HKeyModID(HK_PersoNote4)
            HK_PersoNote4 -= HK_PersoNote4_Mod * 1000
            Check_Hotkey(HK_PersoNote4, HK_PersoNote4_Mod, "PersoNote4")
        End If
        If KeySel = CL_ShowHide & " " & CL_Personal & " : " & Player.Note5Name Then
            HK_PersoNote5 = Chk_key(LB_KeySelect.Text)
            HK_PersoNote5_Mod = Get_HKeyModID(HK_PersoNote5)
            HK_PersoNote5 -= HK_PersoNote5_Mod * 1000
            Check_Hotkey(HK_PersoNote5, HK_PersoNote5_Mod, "PersoNote5")
        End If
        If KeySel = CL_ShowHide & " " & CL_Missions & " " & CL_Panel Then
            HK_Missions = Chk_key(LB_KeySelect.Text)
            HK_Missions_Mod = Get_HKeyModID(HK_Missions)
            HK_Missions -= HK_Missions_Mod * 1000
            Check_Hotkey(HK_Missions, HK_Missions_Mod, "Missions")
        End If
        If KeySel = CL_ShowHide & " " & CL_Shopping & " " & CL_Panel Then
            HK_Shopping = Chk_key(LB_KeySelect.Text)
            HK_Shopping_Mod = Get_HKeyModID(HK_Shopping)
            HK_Shopping -= HK_Shopping_Mod * 1000
            Check_Hotkey(HK_Shopping, HK_Shopping_Mod, "Shopping")
        End If
        ' " VELRELIN" is appended untranslated after the translated EXIT word.
        If KeySel = CheckLang("EXIT") & " VELRELIN" Then
            ' This branch is chosen only when KeySel carries the same untranslated suffix after
            ' the translated word.
            HK_Exit = Chk_key(LB_KeySelect.Text)
            HK_Exit_mod = Get_HKeyModID(HK_Exit)
            HK_Exit -= HK_Exit_mod * 1000
            Check_Hotkey(HK_Exit, HK_Exit_mod, "Exit")
        End If
        ' This is the last branch and there is no fallback. When no caption matched, the steps
        ' below still run and re-register and save the unchanged values.
        If KeySel = CheckLang("CHANGE HUD SIZE") Then
            HK_ChangeHUD = Chk_key(LB_KeySelect.Text)
            HK_ChangeHUD_mod = Get_HKeyModID(HK_ChangeHUD)
            HK_ChangeHUD -= HK_ChangeHUD_mod * 1000
            Check_Hotkey(HK_ChangeHUD, HK_ChangeHUD_mod, "ChangeHUD")
        End If
        ' The list is hidden whatever matched, so the picker closes after a single choice.
        LB_KeySelect.Visible = False

        ' ClassicUI decides which main panel does the hotkey registration, and only that panel's
        ' registrations are refreshed.
        If ClassicUI Then
            ' Unregister runs before Register, so the previous bindings are released before the
            ' updated HK_ values are registered.
            Panel_Classic.Unregister_HotKeys()
            Panel_Classic.Register_Hotkeys()
        Else
            ' This is the same release-then-register order, applied to the non-classic panel.
            Panel_MainUI.Unregister_HotKeys()
            Panel_MainUI.Register_Hotkeys()
        End If
        ' Show_KeyCat runs only after the fields and registrations are updated, so anything it
        ' reads from these fields already holds the new values.
        Show_KeyCat()
        ' Writing the configuration comes last, after every field update, so the saved file holds
        ' the new binding. It also runs when no caption matched.
        Config_File.Save_VELRELIN_config()
    End Sub

End Class
