' Handles the choice of a key from the hotkey selection list. The action being configured is read
' from KeySel, and Chk_key turns the picked list entry into a combined code. That code is split
' into a key part and a modifier part, which are stored in the matching pair of HK_ fields. Each
' split pair is then passed to Check_Hotkey with a tag naming the action. KeySel must already hold
' the action's label before the list raises its event, since it alone decides which fields change.
' The list is then hidden, the category view shown again and the configuration saved, so the new
' binding persists at once.
Imports System.Data.SQLite
Imports System.Net.Sockets
Imports System.Globalization.CultureInfo
Imports System.Math
Imports Microsoft.Win32
Imports System.Windows.Forms.DataVisualization.Charting
Imports System.Drawing.Text
Imports System.Net.Http
Imports Newtonsoft.Json
Imports System.Security.Policy
Imports System.Runtime.InteropServices
Imports Trade_Computer_Extension.CustomToolTip
Imports System.Management

Partial Public Class VELRELIN_Launcher_UI
    Inherits Form

    ''' <summary>
    ''' Runs whenever the list's selected index changes, including changes made from code as well as
    ''' clicks. The blocks are separate If statements, not an ElseIf chain, so every label is tested
    ''' on each call. Normally only one label matches KeySel. If two labels ever produce the same
    ''' text, each matching block fills its own fields from the same selection. When no label
    ''' matches, no hotkey field changes, but the list is still hidden and the configuration still
    ''' saved.
    ''' </summary>
    Private Sub LB_SelectKeys_SelectedIndexChanged(sender As Object, e As EventArgs) Handles LB_SelectKeys.SelectedIndexChanged
        ' The click sound plays only when the form's Opacity is exactly 1. At any other opacity
        ' the selection still takes effect, just silently.
        If Me.Opacity = 1 Then MD_SoundFX.Play_Click()
        ' Each block follows the same three steps. Chk_key turns the list text into one integer
        ' that carries the modifier in its thousands. Get_HKeyModID extracts that modifier number,
        ' and subtracting modifier times 1000 leaves the bare key. For example, if Chk_key
        ' returned 2065 and Get_HKeyModID returned 2, HK_Focus would end as 65 and HK_Focus_mod as
        ' 2.
        If KeySel = "FOCUS INTERFACE" Then
            HK_Focus = Chk_key(LB_SelectKeys.Text)
            ' The modifier is read from the combined value before the next line strips the
            ' thousands from it, so the order of these two statements matters.
            HK_Focus_mod = Get_HKeyModID(HK_Focus)
            ' With a modifier of 0 the value passes through unchanged, so a plain key keeps
            ' exactly the code Chk_key returned.
            HK_Focus -= HK_Focus_mod * 1000
            ' Check_Hotkey receives the key and modifier already separated. The string tag
            ' identifies which action the pair belongs to, so it can be handled per action there.
            Check_Hotkey(HK_Focus, HK_Focus_mod, "Focus")
        End If
        If KeySel = "SHOW/HIDE INTERFACE" Then
            HK_Hide = Chk_key(LB_SelectKeys.Text)
            HK_Hide_Mod = Get_HKeyModID(HK_Hide)
            HK_Hide -= HK_Hide_Mod * 1000
            Check_Hotkey(HK_Hide, HK_Hide_Mod, "Hide")
        End If
        If KeySel = "SHOW/HIDE OPTIONS PANEL" Then
            HK_Options = Chk_key(LB_SelectKeys.Text)
            HK_Options_Mod = Get_HKeyModID(HK_Options)
            HK_Options -= HK_Options_Mod * 1000
            Check_Hotkey(HK_Options, HK_Options_Mod, "Options")
        End If
        If KeySel = "SHOW/HIDE EVENT REPORTER LOG" Then
            HK_ERLog = Chk_key(LB_SelectKeys.Text)
            HK_ERLog_Mod = Get_HKeyModID(HK_ERLog)
            HK_ERLog -= HK_ERLog_Mod * 1000
            Check_Hotkey(HK_ERLog, HK_ERLog_Mod, "ERLog")
        End If
        If KeySel = "SHOW/HIDE NOTES PANEL" Then
            HK_Notes = Chk_key(LB_SelectKeys.Text)
            HK_Notes_mod = Get_HKeyModID(HK_Notes)
            HK_Notes -= HK_Notes_mod * 1000
            Check_Hotkey(HK_Notes, HK_Notes_mod, "Notes")
        End If
        ' This label has no SHOW/HIDE prefix. Labels are compared as whole strings, so the text
        ' held in KeySel has to match each label character for character, including spaces.
        If KeySel = "EDMC CONNECT" Then
            HK_EDMC = Chk_key(LB_SelectKeys.Text)
            HK_EDMC_Mod = Get_HKeyModID(HK_EDMC)
            HK_EDMC -= HK_EDMC_Mod * 1000
            Check_Hotkey(HK_EDMC, HK_EDMC_Mod, "EDMC")
        End If
        If KeySel = "SHOW/HIDE BOOKMARKS PANEL" Then
            HK_Bookmarks = Chk_key(LB_SelectKeys.Text)
            HK_Bookmarks_Mod = Get_HKeyModID(HK_Bookmarks)
            HK_Bookmarks -= HK_Bookmarks_Mod * 1000
            Check_Hotkey(HK_Bookmarks, HK_Bookmarks_Mod, "Bookmarks")
        End If
        If KeySel = "SHOW/HIDE FAVORITES PANEL" Then
            HK_Favorites = Chk_key(LB_SelectKeys.Text)
            HK_Favorites_mod = Get_HKeyModID(HK_Favorites)
            HK_Favorites -= HK_Favorites_mod * 1000
            Check_Hotkey(HK_Favorites, HK_Favorites_mod, "Favorites")
        End If
        If KeySel = "SHOW/HIDE CARTOGRAPHY PANEL" Then
            HK_Cartography = Chk_key(LB_SelectKeys.Text)
            HK_Cartography_mod = Get_HKeyModID(HK_Cartography)
            HK_Cartography -= HK_Cartography_mod * 1000
            Check_Hotkey(HK_Cartography, HK_Cartography_mod, "Cartography")
        End If
        If KeySel = "SHOW/HIDE DATABASE PANEL" Then
            HK_Database = Chk_key(LB_SelectKeys.Text)
            HK_Database_Mod = Get_HKeyModID(HK_Database)
            HK_Database -= HK_Database_Mod * 1000
            Check_Hotkey(HK_Database, HK_Database_Mod, "Database")
        End If
        If KeySel = "SHOW/HIDE SCAN PROTOCOL PANEL" Then
            HK_ScanProt = Chk_key(LB_SelectKeys.Text)
            HK_ScanProt_mod = Get_HKeyModID(HK_ScanProt)
            HK_ScanProt -= HK_ScanProt_mod * 1000
            Check_Hotkey(HK_ScanProt, HK_ScanProt_mod, "ScanProtocol")
        End If
        If KeySel = "SHOW/HIDE MINIMAP PANEL" Then
            HK_Minimap = Chk_key(LB_SelectKeys.Text)
            HK_Minimap_Mod = Get_HKeyModID(HK_Minimap)
            HK_Minimap -= HK_Minimap_Mod * 1000
            Check_Hotkey(HK_Minimap, HK_Minimap_Mod, "Minimap")
        End If
        If KeySel = "SHOW/HIDE NAVIGATION PANEL" Then
            HK_Navigation = Chk_key(LB_SelectKeys.Text)
            HK_Navigation_Mod = Get_HKeyModID(HK_Navigation)
            HK_Navigation -= HK_Navigation_Mod * 1000
            Check_Hotkey(HK_Navigation, HK_Navigation_Mod, "Navigation")
        End If
        If KeySel = "SHOW/HIDE TRADE OVERVIEW PANEL" Then
            HK_Trade = Chk_key(LB_SelectKeys.Text)
            HK_Trade_Mod = Get_HKeyModID(HK_Trade)
            HK_Trade -= HK_Trade_Mod * 1000
            Check_Hotkey(HK_Trade, HK_Trade_Mod, "Trade")
        End If
        If KeySel = "SHOW/HIDE COMMODITY PANEL" Then
            HK_Commodity = Chk_key(LB_SelectKeys.Text)
            HK_Commodity_Mod = Get_HKeyModID(HK_Commodity)
            HK_Commodity -= HK_Commodity_Mod * 1000
            Check_Hotkey(HK_Commodity, HK_Commodity_Mod, "Commodity")
        End If
        If KeySel = "SHOW/HIDE PERSONAL PANEL" Then
            HK_Personal = Chk_key(LB_SelectKeys.Text)
            HK_Personal_Mod = Get_HKeyModID(HK_Personal)
            HK_Personal -= HK_Personal_Mod * 1000
            Check_Hotkey(HK_Personal, HK_Personal_Mod, "Personal")
        End If
        If KeySel = "SHOW/HIDE WAYPOINTS PANEL" Then
            HK_Waypoints = Chk_key(LB_SelectKeys.Text)
            HK_Waypoints_Mod = Get_HKeyModID(HK_Waypoints)
            HK_Waypoints -= HK_Waypoints_Mod * 1000
            Check_Hotkey(HK_Waypoints, HK_Waypoints_Mod, "Waypoints")
        End If
        If KeySel = "SHOW/HIDE CARGO PANEL" Then
            HK_Cargo = Chk_key(LB_SelectKeys.Text)
            HK_Cargo_Mod = Get_HKeyModID(HK_Cargo)
            HK_Cargo -= HK_Cargo_Mod * 1000
            Check_Hotkey(HK_Cargo, HK_Cargo_Mod, "Credits")
        End If
        If KeySel = "SHOW/HIDE STAR SYSTEM SUMMARY PANEL" Then
            HK_Summary = Chk_key(LB_SelectKeys.Text)
            HK_Summary_Mod = Get_HKeyModID(HK_Summary)
            HK_Summary -= HK_Summary_Mod * 1000
            Check_Hotkey(HK_Summary, HK_Summary_Mod, "Summary")
        End If
        If KeySel = "SHOW/HIDE ROUTE FINDER PANEL" Then
            HK_Finder = Chk_key(LB_SelectKeys.Text)
            HK_Finder_Mod = Get_HKeyModID(HK_Finder)
            HK_Finder -= HK_Finder_Mod * 1000
            Check_Hotkey(HK_Finder, HK_Finder_Mod, "Finder")
        End If
        If KeySel = "SHOW/HIDE ROUTE PLANNER PANEL" Then
            HK_Planner = Chk_key(LB_SelectKeys.Text)
            HK_Planner_Mod = Get_HKeyModID(HK_Planner)
            HK_Planner -= HK_Planner_Mod * 1000
            Check_Hotkey(HK_Planner, HK_Planner_Mod, "Planner")
        End If
        ' The camera actions use bare labels such as TAKE PICTURE and ZOOM IN. Their tags all
        ' begin with Camera, the same as the camera panel binding below.
        If KeySel = "TAKE PICTURE" Then
            HK_Camera_Picture = Chk_key(LB_SelectKeys.Text)
            HK_Camera_Picture_mod = Get_HKeyModID(HK_Camera_Picture)
            HK_Camera_Picture -= HK_Camera_Picture_mod * 1000
            Check_Hotkey(HK_Camera_Picture, HK_Camera_Picture_mod, "Camera_Picture")
        End If
        If KeySel = "HIDE CAMERA PANEL" Then
            HK_Camera = Chk_key(LB_SelectKeys.Text)
            HK_Camera_Mod = Get_HKeyModID(HK_Camera)
            HK_Camera -= HK_Camera_Mod * 1000
            Check_Hotkey(HK_Camera, HK_Camera_Mod, "Camera")
        End If
        If KeySel = "ZOOM IN" Then
            HK_Camera_Zin = Chk_key(LB_SelectKeys.Text)
            HK_Camera_Zin_Mod = Get_HKeyModID(HK_Camera_Zin)
            HK_Camera_Zin -= HK_Camera_Zin_Mod * 1000
            Check_Hotkey(HK_Camera_Zin, HK_Camera_Zin_Mod, "Camera_Zin")
        End If
        If KeySel = "ZOOM OUT" Then
            HK_Camera_Zout = Chk_key(LB_SelectKeys.Text)
            HK_Camera_Zout_Mod = Get_HKeyModID(HK_Camera_Zout)
            HK_Camera_Zout -= HK_Camera_Zout_Mod * 1000
            Check_Hotkey(HK_Camera_Zout, HK_Camera_Zout_Mod, "Camera_Zout")
        End If
        If KeySel = "SHOW/HIDE FACTIONS PANEL" Then
            HK_Factions = Chk_key(LB_SelectKeys.Text)
            HK_Factions_Mod = Get_HKeyModID(HK_Factions)
            HK_Factions -= HK_Factions_Mod * 1000
            Check_Hotkey(HK_Factions, HK_Factions_Mod, "Factions")
        End If
        If KeySel = "SHOW/HIDE CLOCK" Then
            HK_Clock = Chk_key(LB_SelectKeys.Text)
            HK_Clock_Mod = Get_HKeyModID(HK_Clock)
            HK_Clock -= HK_Clock_Mod * 1000
            Check_Hotkey(HK_Clock, HK_Clock_Mod, "Clock")
        End If
        ' The navigation sub-panel labels put a space on both sides of the colon. A KeySel written
        ' without those spaces would match none of these blocks.
        If KeySel = "SHOW/HIDE NAVIGATION : SYSTEMS" Then
            HK_NavSystems = Chk_key(LB_SelectKeys.Text)
            HK_NavSystems_Mod = Get_HKeyModID(HK_NavSystems)
            HK_NavSystems -= HK_NavSystems_Mod * 1000
            Check_Hotkey(HK_NavSystems, HK_NavSystems_Mod, "NavSystems")
        End If
        If KeySel = "SHOW/HIDE NAVIGATION : MARKETS" Then
            HK_NavMarkets = Chk_key(LB_SelectKeys.Text)
            HK_NavMarkets_Mod = Get_HKeyModID(HK_NavMarkets)
            HK_NavMarkets -= HK_NavMarkets_Mod * 1000
            Check_Hotkey(HK_NavMarkets, HK_NavMarkets_Mod, "NavMarkets")
        End If
        If KeySel = "SHOW/HIDE NAVIGATION : LOCATIONS" Then
            HK_NavLocations = Chk_key(LB_SelectKeys.Text)
            HK_NavLocations_Mod = Get_HKeyModID(HK_NavLocations)
            HK_NavLocations -= HK_NavLocations_Mod * 1000
            Check_Hotkey(HK_NavLocations, HK_NavLocations_Mod, "NavLocations")
        End If
        If KeySel = "SHOW/HIDE NAVIGATION : REGION" Then
            HK_NavRegion = Chk_key(LB_SelectKeys.Text)
            HK_NavRegion_Mod = Get_HKeyModID(HK_NavRegion)
            HK_NavRegion -= HK_NavRegion_Mod * 1000
            Check_Hotkey(HK_NavRegion, HK_NavRegion_Mod, "NavRegion")
        End If
        If KeySel = "SHOW/HIDE NAVIGATION : FLIGHT LOG" Then
            HK_NavLog = Chk_key(LB_SelectKeys.Text)
            HK_NavLog_Mod = Get_HKeyModID(HK_NavLog)
            HK_NavLog -= HK_NavLog_Mod * 1000
            Check_Hotkey(HK_NavLog, HK_NavLog_Mod, "NavLog")
        End If
        If KeySel = "SHOW/HIDE PERSONAL : COMMANDER" Then
            HK_PersoCommander = Chk_key(LB_SelectKeys.Text)
            HK_PersoCommander_Mod = Get_HKeyModID(HK_PersoCommander)
            HK_PersoCommander -= HK_PersoCommander_Mod * 1000
            Check_Hotkey(HK_PersoCommander, HK_PersoCommander_Mod, "PersoCommander")
        End If
        If KeySel = "SHOW/HIDE PERSONAL : CURRENT SHIP" Then
            HK_PersoShip = Chk_key(LB_SelectKeys.Text)
            HK_PersoShip_Mod = Get_HKeyModID(HK_PersoShip)
            HK_PersoShip -= HK_PersoShip_Mod * 1000
            Check_Hotkey(HK_PersoShip, HK_PersoShip_Mod, "PersoShip")
        End If
        If KeySel = "SHOW/HIDE PERSONAL : CREDIT BALANCE" Then
            HK_PersoCredits = Chk_key(LB_SelectKeys.Text)
            HK_PersoCredits_Mod = Get_HKeyModID(HK_PersoCredits)
            HK_PersoCredits -= HK_PersoCredits_Mod * 1000
            Check_Hotkey(HK_PersoCredits, HK_PersoCredits_Mod, "PersoCredits")
        End If
        If KeySel = "SHOW/HIDE PERSONAL : HIRED CREW" Then
            HK_PersoCrew = Chk_key(LB_SelectKeys.Text)
            HK_PersoCrew_Mod = Get_HKeyModID(HK_PersoCrew)
            HK_PersoCrew -= HK_PersoCrew_Mod * 1000
            Check_Hotkey(HK_PersoCrew, HK_PersoCrew_Mod, "PersoCrew")
        End If
        If KeySel = "SHOW/HIDE PERSONAL : MISSIONS" Then
            HK_PersoMissions = Chk_key(LB_SelectKeys.Text)
            HK_PersoMissions_Mod = Get_HKeyModID(HK_PersoMissions)
            HK_PersoMissions -= HK_PersoMissions_Mod * 1000
            Check_Hotkey(HK_PersoMissions, HK_PersoMissions_Mod, "PersoMissions")
        End If
        If KeySel = "SHOW/HIDE PERSONAL : BOUNTIES" Then
            HK_PersoBounties = Chk_key(LB_SelectKeys.Text)
            HK_PersoBounties_Mod = Get_HKeyModID(HK_PersoBounties)
            HK_PersoBounties -= HK_PersoBounties_Mod * 1000
            Check_Hotkey(HK_PersoBounties, HK_PersoBounties_Mod, "PersoBounties")
        End If
        If KeySel = "SHOW/HIDE PERSONAL : HANGAR" Then
            HK_PersoHangar = Chk_key(LB_SelectKeys.Text)
            HK_PersoHangar_Mod = Get_HKeyModID(HK_PersoHangar)
            HK_PersoHangar -= HK_PersoHangar_Mod * 1000
            Check_Hotkey(HK_PersoHangar, HK_PersoHangar_Mod, "PersoHangar")
        End If
        ' The five note labels are built at call time from Player.Note1Name through Note5Name.
        ' They match only if KeySel was set from the same current names. If a note name changes
        ' between the list being shown and a key being chosen, these blocks are skipped.
        If KeySel = "SHOW/HIDE PERSONAL : " & Player.Note1Name Then
            HK_PersoNote1 = Chk_key(LB_SelectKeys.Text)
            HK_PersoNote1_Mod = Get_HKeyModID(HK_PersoNote1)
            HK_PersoNote1 -= HK_PersoNote1_Mod * 1000
            Check_Hotkey(HK_PersoNote1, HK_PersoNote1_Mod, "PersoNote1")
        End If
        ' If two notes share a name, or a note is named like a fixed entry such as COMMANDER, the
        ' built labels coincide. Both matching blocks then assign the same selection to their own
        ' fields.
        If KeySel = "SHOW/HIDE PERSONAL : " & Player.Note2Name Then
            HK_PersoNote2 = Chk_key(LB_SelectKeys.Text)
            HK_PersoNote2_Mod = Get_HKeyModID(HK_PersoNote2)
            HK_PersoNote2 -= HK_PersoNote2_Mod * 1000
            Check_Hotkey(HK_PersoNote2, HK_PersoNote2_Mod, "PersoNote2")
        End If
        If KeySel = "SHOW/HIDE PERSONAL : " & Player.Note3Name Then
            HK_PersoNote3 = Chk_key(LB_SelectKeys.Text)
            HK_PersoNote3_Mod = Get_HKeyModID(HK_PersoNote3)
            HK_PersoNote3 -= HK_PersoNote3_Mod * 1000
            Check_Hotkey(HK_PersoNote3, HK_PersoNote3_Mod, "PersoNote3")
        End If
        If KeySel = "SHOW/HIDE PERSONAL : " & Player.Note4Name Then
            HK_PersoNote4 = Chk_key(LB_SelectKeys.Text)
            HK_PersoNote4_Mod = Get_HKeyModID(HK_PersoNote4)
            HK_PersoNote4 -= HK_PersoNote4_Mod * 1000
            Check_Hotkey(HK_PersoNote4, HK_PersoNote4_Mod, "PersoNote4")
        End If
        If KeySel = "SHOW/HIDE PERSONAL : " & Player.Note5Name Then
            HK_PersoNote5 = Chk_key(LB_SelectKeys.Text)
            HK_PersoNote5_Mod = Get_HKeyModID(HK_PersoNote5)
            HK_PersoNote5 -= HK_PersoNote5_Mod * 1000
            Check_Hotkey(HK_PersoNote5, HK_PersoNote5_Mod, "PersoNote5")
        End If
        ' These panels are tested after the note entries. The order of the blocks does not change
        ' the result, because each block writes only its own fields.
        If KeySel = "SHOW/HIDE MISSIONS PANEL" Then
            HK_Missions = Chk_key(LB_SelectKeys.Text)
            HK_Missions_Mod = Get_HKeyModID(HK_Missions)
            HK_Missions -= HK_Missions_Mod * 1000
            Check_Hotkey(HK_Missions, HK_Missions_Mod, "Missions")
        End If
        If KeySel = "SHOW/HIDE SHOPPING PANEL" Then
            HK_Shopping = Chk_key(LB_SelectKeys.Text)
            HK_Shopping_Mod = Get_HKeyModID(HK_Shopping)
            HK_Shopping -= HK_Shopping_Mod * 1000
            Check_Hotkey(HK_Shopping, HK_Shopping_Mod, "Shopping")
        End If
        If KeySel = "EXIT VELRELIN" Then
            HK_Exit = Chk_key(LB_SelectKeys.Text)
            HK_Exit_mod = Get_HKeyModID(HK_Exit)
            HK_Exit -= HK_Exit_mod * 1000
            Check_Hotkey(HK_Exit, HK_Exit_mod, "Exit")
        End If
        If KeySel = "CHANGE HUD SIZE" Then
            HK_ChangeHUD = Chk_key(LB_SelectKeys.Text)
            HK_ChangeHUD_mod = Get_HKeyModID(HK_ChangeHUD)
            HK_ChangeHUD -= HK_ChangeHUD_mod * 1000
            Check_Hotkey(HK_ChangeHUD, HK_ChangeHUD_mod, "ChangeHUD")
        End If
        ' The list is hidden after all blocks have run, whatever matched, so every selection
        ' change closes it.
        LB_SelectKeys.Visible = False
        ' Show_KeyCat is called after the fields are updated, so anything it displays can reflect
        ' the new binding.
        Show_KeyCat()
        ' Saving comes last so the written configuration contains the values just assigned. It
        ' runs on every selection, including one that matched no label, so a save happens each
        ' time this handler fires.
        Config_File.Save_VELRELIN_config()
    End Sub

End Class
