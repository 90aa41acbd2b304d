' Handles two groups of option-panel clicks: turning event-reporter message types on and off, and
' showing the hotkey list for one category at a time. Each reporter toggle flips one EveRep flag,
' recolours its button, then calls EventReporter_GetID and Save_VELRELIN_config. For keys,
' Show_KeyCat clears the grid, unhighlights the category buttons and calls the Key_ method whose
' button Name equals KeyCat. That method rebuilds the shared ActionString and KeyString arrays,
' highlights its button and calls Show_Keys, which copies the arrays into the KeyAct/KeyStr label
' pairs. Both arrays are used from index 1; slot 0 is never written or read here.
Imports Trade_Computer_Extension.MD_VELRELIN_Vars

Partial Public Class Panel_Options
    Inherits System.Windows.Forms.Form

#Region "EventReporter"
    ''' <summary>
    ''' Handles clicks on both the coloured button and its caption label, so either one toggles the
    ''' same flag; every reporter handler below repeats these same four steps for its own flag.
    ''' </summary>
    Private Sub OPT_ER_Message_Bounty_Click(sender As Object, e As EventArgs) Handles OPT_ER_Message_Bounty.Click, Label_ER_Message_Bounty.Click
        Play_Click()
        ' The flag is flipped before SetOption and EventReporter_GetID so both see the new value.
        ' Save_VELRELIN_config runs last, so the saved file matches the colour on screen.
        EveRep.BountyEarned = Not EveRep.BountyEarned
        OPT_ER_Message_Bounty.BackColor = SetOption(EveRep.BountyEarned)
        EventReporter_GetID()
        Save_VELRELIN_config()
    End Sub
    Private Sub OPT_ER_Message_Buy_Click(sender As Object, e As EventArgs) Handles OPT_ER_Message_Buy.Click, Label_ER_Message_Buy.Click
        Play_Click()
        EveRep.BuyItems = Not EveRep.BuyItems
        OPT_ER_Message_Buy.BackColor = SetOption(EveRep.BuyItems)
        EventReporter_GetID()
        Save_VELRELIN_config()
    End Sub
    Private Sub OPT_ER_Message_Cargo_Click(sender As Object, e As EventArgs) Handles OPT_ER_Message_Cargo.Click, Label_ER_Message_Cargo.Click
        Play_Click()
        EveRep.Cargo = Not EveRep.Cargo
        OPT_ER_Message_Cargo.BackColor = SetOption(EveRep.Cargo)
        EventReporter_GetID()
        Save_VELRELIN_config()
    End Sub
    Private Sub OPT_ER_Message_Crew_Click(sender As Object, e As EventArgs) Handles OPT_ER_Message_Crew.Click, Label_ER_Message_Crew.Click
        Play_Click()
        EveRep.Crew = Not EveRep.Crew
        OPT_ER_Message_Crew.BackColor = SetOption(EveRep.Crew)
        EventReporter_GetID()
        Save_VELRELIN_config()
    End Sub
    Private Sub OPT_ER_Message_Damage_Click(sender As Object, e As EventArgs) Handles OPT_ER_Message_Damage.Click, Label_ER_Message_Damage.Click
        Play_Click()
        EveRep.Damage = Not EveRep.Damage
        OPT_ER_Message_Damage.BackColor = SetOption(EveRep.Damage)
        EventReporter_GetID()
        Save_VELRELIN_config()
    End Sub
    Private Sub OPT_ER_Message_Died_Click(sender As Object, e As EventArgs) Handles OPT_ER_Message_Died.Click, Label_ER_Message_Died.Click
        Play_Click()
        EveRep.Died = Not EveRep.Died
        OPT_ER_Message_Died.BackColor = SetOption(EveRep.Died)
        EventReporter_GetID()
        Save_VELRELIN_config()
    End Sub
    ''' <summary>
    ''' The Error button and label drive EveRep.OnError, so the flag name and the control name
    ''' differ here.
    ''' </summary>
    Private Sub OPT_ER_Message_Error_Click(sender As Object, e As EventArgs) Handles OPT_ER_Message_Error.Click, Label_ER_Message_Error.Click
        Play_Click()
        EveRep.OnError = Not EveRep.OnError
        OPT_ER_Message_Error.BackColor = SetOption(EveRep.OnError)
        EventReporter_GetID()
        Save_VELRELIN_config()
    End Sub
    ''' <summary>
    ''' The button is OPT_ER_Message_Mission but the label is Label_ER_Message_Missions; Handles
    ''' binds to these exact designer names, so both must stay as written for the label click to
    ''' reach this handler.
    ''' </summary>
    Private Sub OPT_ER_Message_Mission_Click(sender As Object, e As EventArgs) Handles OPT_ER_Message_Mission.Click, Label_ER_Message_Missions.Click
        Play_Click()
        EveRep.Missions = Not EveRep.Missions
        OPT_ER_Message_Mission.BackColor = SetOption(EveRep.Missions)
        EventReporter_GetID()
        Save_VELRELIN_config()
    End Sub
    Private Sub OPT_ER_Message_Progress_Click(sender As Object, e As EventArgs) Handles OPT_ER_Message_Progress.Click, Label_ER_Message_Progress.Click
        Play_Click()
        EveRep.Progress = Not EveRep.Progress
        OPT_ER_Message_Progress.BackColor = SetOption(EveRep.Progress)
        EventReporter_GetID()
        Save_VELRELIN_config()
    End Sub
    ''' <summary>
    ''' The Restock controls toggle EveRep.RestockItems.
    ''' </summary>
    Private Sub OPT_ER_Message_Restock_Click(sender As Object, e As EventArgs) Handles OPT_ER_Message_Restock.Click, Label_ER_Message_Restock.Click
        Play_Click()
        EveRep.RestockItems = Not EveRep.RestockItems
        OPT_ER_Message_Restock.BackColor = SetOption(EveRep.RestockItems)
        EventReporter_GetID()
        Save_VELRELIN_config()
    End Sub
    ''' <summary>
    ''' The Rewards controls toggle EveRep.RewardsPaid.
    ''' </summary>
    Private Sub OPT_ER_Message_Rewards_Click(sender As Object, e As EventArgs) Handles OPT_ER_Message_Rewards.Click, Label_ER_Message_Rewards.Click
        Play_Click()
        EveRep.RewardsPaid = Not EveRep.RewardsPaid
        OPT_ER_Message_Rewards.BackColor = SetOption(EveRep.RewardsPaid)
        EventReporter_GetID()
        Save_VELRELIN_config()
    End Sub
    Private Sub OPT_ER_Message_Scan_Click(sender As Object, e As EventArgs) Handles OPT_ER_Message_Scan.Click, Label_ER_Message_Scan.Click
        Play_Click()
        EveRep.Scan = Not EveRep.Scan
        OPT_ER_Message_Scan.BackColor = SetOption(EveRep.Scan)
        EventReporter_GetID()
        Save_VELRELIN_config()
    End Sub
    Private Sub OPT_ER_Message_Sell_Click(sender As Object, e As EventArgs) Handles OPT_ER_Message_Sell.Click, Label_ER_Message_Sell.Click
        Play_Click()
        EveRep.SellItems = Not EveRep.SellItems
        OPT_ER_Message_Sell.BackColor = SetOption(EveRep.SellItems)
        EventReporter_GetID()
        Save_VELRELIN_config()
    End Sub
    ''' <summary>
    ''' The Shop controls toggle EveRep.ShoppingAlert.
    ''' </summary>
    Private Sub OPT_ER_Message_Shop_Click(sender As Object, e As EventArgs) Handles OPT_ER_Message_Shop.Click, Label_ER_Message_Shop.Click
        Play_Click()
        EveRep.ShoppingAlert = Not EveRep.ShoppingAlert
        OPT_ER_Message_Shop.BackColor = SetOption(EveRep.ShoppingAlert)
        EventReporter_GetID()
        Save_VELRELIN_config()
    End Sub
    ''' <summary>
    ''' The Status button and label are wired to EveRep.Flight, so a change to how Flight is read
    ''' elsewhere changes what this button controls.
    ''' </summary>
    Private Sub OPT_ER_Message_Status_Click(sender As Object, e As EventArgs) Handles OPT_ER_Message_Status.Click, Label_ER_Message_Status.Click
        Play_Click()
        EveRep.Flight = Not EveRep.Flight
        OPT_ER_Message_Status.BackColor = SetOption(EveRep.Flight)
        EventReporter_GetID()
        Save_VELRELIN_config()
    End Sub
    Private Sub OPT_ER_Message_Warnings_Click(sender As Object, e As EventArgs) Handles OPT_ER_Message_Warnings.Click, Label_ER_Message_Warnings.Click
        Play_Click()
        EveRep.Warning = Not EveRep.Warning
        OPT_ER_Message_Warnings.BackColor = SetOption(EveRep.Warning)
        EventReporter_GetID()
        Save_VELRELIN_config()
    End Sub
#End Region
#Region "KEY BINDINGS"
    ''' <summary>
    ''' Hides the key-select list and all 17 action/key label pairs, so a category switch starts
    ''' from an empty grid. Controls.Find with True also searches nested containers. Every name from
    ''' KeyAct1 to KeyAct17 and from KeyStr1 to KeyStr17 must exist, because element 0 of each
    ''' result is used without a check.
    ''' </summary>
    Public Sub Clear_Keys()
        Dim KactionString As String = "KeyAct"
        Dim KkeyString As String = "KeyStr"
        ' The Integer 0 converts to False for Visible, and the 1 used in Show_Keys converts to
        ' True.
        LB_KeySelect.Visible = 0
        ' 17 is the number of rows in the grid. It is also the longest list built in this file,
        ' Key_Personal, with indexes 1 to 17.
        For X = 1 To 17
            Dim Add() = Me.Controls.Find(KactionString & X, True)
            Dim Add2() = Me.Controls.Find(KkeyString & X, True)
            Add(0).Visible = 0
            Add2(0).Visible = 0
        Next
    End Sub
    'Show binding of a specific category
    Public Sub Show_Keys()
        ' Z is the last index, which equals the entry count because slot 0 is unused. For example,
        ' after Key_Camera's ReDim(4), Z is 4, so rows 1 to 4 are filled and rows 5 to 17 are
        ' hidden. Entries above index 17 would never be shown, because the loop stops at 17.
        Dim Z As Integer = UBound(ActionString)
        Dim KactionString As String = "KeyAct"
        Dim KkeyString As String = "KeyStr"
        For X = 1 To 17
            Dim Add() = Me.Controls.Find(KactionString & X, True)
            Dim Add2() = Me.Controls.Find(KkeyString & X, True)
            ' The same loop both fills and hides rows, so Show_Keys alone leaves a correct grid
            ' even if Clear_Keys was not called first.
            If X <= Z Then
                Add(0).Text = ActionString(X)
                ' The colours are set again on every call, so each row's look depends only on this
                ' method and not on the state left by earlier calls.
                Add(0).BackColor = Color.Black
                Add(0).ForeColor = VELRELIN_Color
                Add(0).Visible = 1
                Add2(0).Text = KeyString(X)
                Add2(0).ForeColor = Color.White
                Add2(0).BackColor = VELRELIN_Color_Dark
                Add2(0).Visible = 1
            Else
                Add(0).Visible = 0
                Add2(0).Visible = 0
            End If
        Next X
        ' Refresh repaints the form at once, so the new labels appear before control returns to
        ' the caller.
        Me.Refresh()
    End Sub
    ''' <summary>
    ''' KeyCat must hold the Name of one of the category buttons; if it matches none, the grid stays
    ''' cleared and no button is lit. The If lines are separate tests rather than an ElseIf chain,
    ''' so only one method runs as long as the button names are distinct.
    ''' </summary>
    Public Sub Show_KeyCat()
        Clear_Keys()
        ' reset all
        Button_Dehighlight(CAT_Interface)
        Button_Dehighlight(CAT_Camera)
        Button_Dehighlight(CAT_Databases)
        Button_Dehighlight(CAT_Navigation)
        Button_Dehighlight(CAT_Personal)
        Button_Dehighlight(CAT_Trade)

        ' Each Key_ method highlights its own button and calls Show_Keys itself, so nothing more
        ' is needed here after the dispatch.
        If KeyCat = CAT_Interface.Name Then Key_Interface()
        If KeyCat = CAT_Camera.Name Then Key_Camera()
        If KeyCat = CAT_Databases.Name Then Key_Databases()
        If KeyCat = CAT_Navigation.Name Then Key_Navigation()
        If KeyCat = CAT_Personal.Name Then Key_Personal()
        If KeyCat = CAT_Trade.Name Then Key_Trade()
    End Sub
    ''' <summary>
    ''' ReDim without Preserve drops the previous category's entries, so no stale text carries over.
    ''' The bound 8 sets the entry count and, through UBound, how many rows Show_Keys shows. Each
    ''' KeyString passes a hotkey setting and its modifier setting to Get_HKeys, and hands that
    ''' result to HK_keys for the text shown beside the action.
    ''' </summary>
    Public Sub Key_Interface()
        ReDim ActionString(8)
        ReDim KeyString(8)
        ActionString(1) = CL_ShowHide & " " & CheckLang("INTERFACE")
        KeyString(1) = HK_keys(Get_HKeys(HK_Hide, HK_Hide_Mod))
        ActionString(2) = CheckLang("FOCUS INTERFACE")
        KeyString(2) = HK_keys(Get_HKeys(HK_Focus, HK_Focus_mod))
        ActionString(3) = CL_ShowHide & " " & CheckLang("CLOCK")
        KeyString(3) = HK_keys(Get_HKeys(HK_Clock, HK_Clock_Mod))
        ' "EDMC" here and "VELRELIN" in entry 8 are literals and are not passed through CheckLang.
        ActionString(4) = "EDMC " & CheckLang("CONNECT")
        KeyString(4) = HK_keys(Get_HKeys(HK_EDMC, HK_EDMC_Mod))
        ActionString(5) = CL_ShowHide & " " & CheckLang("OPTIONS") & " " & CL_Panel
        KeyString(5) = HK_keys(Get_HKeys(HK_Options, HK_Options_Mod))
        ActionString(6) = CL_ShowHide & " " & CheckLang("EVENT REPORTER LOG")
        KeyString(6) = HK_keys(Get_HKeys(HK_ERLog, HK_ERLog_Mod))
        ActionString(7) = CheckLang("CHANGE HUD SIZE")
        KeyString(7) = HK_keys(Get_HKeys(HK_ChangeHUD, HK_ChangeHUD_mod))
        ActionString(8) = CheckLang("EXIT") & " VELRELIN"
        KeyString(8) = HK_keys(Get_HKeys(HK_Exit, HK_Exit_mod))
        ' The highlight comes after Show_KeyCat's unhighlight pass, so only this category's button
        ' ends up lit.
        Button_Highlight(CAT_Interface)
        ' Show_Keys must run after both arrays are filled, because it reads their contents and
        ' takes the row count from ActionString's bound.
        Show_Keys()
    End Sub
    ''' <summary>
    ''' Four entries, so Show_Keys fills rows 1 to 4 and hides the other 13.
    ''' </summary>
    Public Sub Key_Camera()
        ReDim ActionString(4)
        ReDim KeyString(4)
        ActionString(1) = CL_ShowHide & " " & CheckLang("CAMERA") & " " & CL_Panel
        KeyString(1) = HK_keys(Get_HKeys(HK_Camera, HK_Camera_Mod))
        ActionString(2) = CheckLang("ZOOM IN")
        KeyString(2) = HK_keys(Get_HKeys(HK_Camera_Zin, HK_Camera_Zin_Mod))
        ActionString(3) = CheckLang("ZOOM OUT")
        KeyString(3) = HK_keys(Get_HKeys(HK_Camera_Zout, HK_Camera_Zout_Mod))
        ActionString(4) = CheckLang("TAKE PICTURE")
        KeyString(4) = HK_keys(Get_HKeys(HK_Camera_Picture, HK_Camera_Picture_mod))
        Button_Highlight(CAT_Camera)
        Show_Keys()
    End Sub
    ''' <summary>
    ''' Three entries. CL_Cartography is joined as a ready-made label, like CL_ShowHide and
    ''' CL_Panel, instead of going through a CheckLang lookup.
    ''' </summary>
    Public Sub Key_Databases()
        ReDim ActionString(3)
        ReDim KeyString(3)
        ActionString(1) = CL_ShowHide & " " & CL_Cartography & " " & CL_Panel
        KeyString(1) = HK_keys(Get_HKeys(HK_Cartography, HK_Cartography_mod))
        ActionString(2) = CL_ShowHide & " " & CheckLang("DATABASE") & " " & CL_Panel
        KeyString(2) = HK_keys(Get_HKeys(HK_Database, HK_Database_Mod))
        ActionString(3) = CL_ShowHide & " " & CheckLang("SCAN PROTOCOL") & " " & CL_Panel
        KeyString(3) = HK_keys(Get_HKeys(HK_ScanProt, HK_ScanProt_mod))
        Button_Highlight(CAT_Databases)
        Show_Keys()
    End Sub
    ''' <summary>
    ''' Eleven entries. Entries 5 to 9 name sections inside the navigation panel, written as
    ''' CL_Navigation followed by " : " and the section. This sets them apart from whole panels,
    ''' whose text ends with CL_Panel.
    ''' </summary>
    Public Sub Key_Navigation()
        ReDim ActionString(11)
        ReDim KeyString(11)
        ActionString(1) = CL_ShowHide & " " & CheckLang("BOOKMARKS") & " " & CL_Panel
        KeyString(1) = HK_keys(Get_HKeys(HK_Bookmarks, HK_Bookmarks_mod))
        ActionString(2) = CL_ShowHide & " " & CheckLang("FAVORITES") & " " & CL_Panel
        KeyString(2) = HK_keys(Get_HKeys(HK_Favorites, HK_Favorites_mod))
        ActionString(3) = CL_ShowHide & " " & CheckLang("WAYPOINTS") & " " & CL_Panel
        KeyString(3) = HK_keys(Get_HKeys(HK_Waypoints, HK_Waypoints_Mod))
        ActionString(4) = CL_ShowHide & " " & CL_Navigation & " " & CL_Panel
        KeyString(4) = HK_keys(Get_HKeys(HK_Navigation, HK_Navigation_Mod))
        ActionString(5) = CL_ShowHide & " " & CL_Navigation & " : " & CheckLang("SYSTEMS")
        KeyString(5) = HK_keys(Get_HKeys(HK_NavSystems, HK_NavSystems_Mod))
        ActionString(6) = CL_ShowHide & " " & CL_Navigation & " : " & CheckLang("MARKETS")
        KeyString(6) = HK_keys(Get_HKeys(HK_NavMarkets, HK_NavMarkets_Mod))
        ActionString(7) = CL_ShowHide & " " & CL_Navigation & " : " & CheckLang("LOCATIONS")
        KeyString(7) = HK_keys(Get_HKeys(HK_NavLocations, HK_NavLocations_Mod))
        ActionString(8) = CL_ShowHide & " " & CL_Navigation & " : " & CheckLang("REGION")
        KeyString(8) = HK_keys(Get_HKeys(HK_NavRegion, HK_NavRegion_Mod))
        ActionString(9) = CL_ShowHide & " " & CL_Navigation & " : " & CheckLang("FLIGHT LOG")
        KeyString(9) = HK_keys(Get_HKeys(HK_NavLog, HK_NavLog_Mod))
        ActionString(10) = CL_ShowHide & " " & CheckLang("STAR SYSTEM SUMMARY") & " " & CL_Panel
        KeyString(10) = HK_keys(Get_HKeys(HK_Summary, HK_Summary_Mod))
        ActionString(11) = CL_ShowHide & " " & CheckLang("MINIMAP") & " " & CL_Panel
        KeyString(11) = HK_keys(Get_HKeys(HK_Minimap, HK_Minimap_Mod))
        Button_Highlight(CAT_Navigation)
        Show_Keys()
    End Sub
    ''' <summary>
    ''' Seventeen entries fill every row of the grid, so this is the one category that leaves no row
    ''' hidden.
    ''' </summary>
    Public Sub Key_Personal()
        ReDim ActionString(17)
        ReDim KeyString(17)
        ActionString(1) = CL_ShowHide & " " & CheckLang("CARGO") & " " & CL_Panel
        KeyString(1) = HK_keys(Get_HKeys(HK_Cargo, HK_Cargo_Mod))
        ActionString(2) = CL_ShowHide & " " & CheckLang("FACTIONS") & " " & CL_Panel
        KeyString(2) = HK_keys(Get_HKeys(HK_Factions, HK_Factions_Mod))
        ActionString(3) = CL_ShowHide & " " & CheckLang("NOTES") & " " & CL_Panel
        KeyString(3) = HK_keys(Get_HKeys(HK_Notes, HK_Notes_mod))
        ActionString(4) = CL_ShowHide & " " & CheckLang("PERSONAL") & " " & CL_Panel
        KeyString(4) = HK_keys(Get_HKeys(HK_Personal, HK_Personal_Mod))
        ' Entries 5 to 16 name sections inside the personal panel, written in the same " : " form
        ' as the navigation sections.
        ActionString(5) = CL_ShowHide & " " & CL_Personal & " : " & CheckLang("COMMANDER")
        KeyString(5) = HK_keys(Get_HKeys(HK_PersoCommander, HK_PersoCommander_Mod))
        ActionString(6) = CL_ShowHide & " " & CL_Personal & " : " & CheckLang("CURRENT SHIP")
        KeyString(6) = HK_keys(Get_HKeys(HK_PersoShip, HK_PersoShip_Mod))
        ActionString(7) = CL_ShowHide & " " & CL_Personal & " : " & CheckLang("HIRED CREW")
        KeyString(7) = HK_keys(Get_HKeys(HK_PersoCrew, HK_PersoCrew_Mod))
        ActionString(8) = CL_ShowHide & " " & CL_Personal & " : " & CheckLang("CREDIT BALANCE")
        KeyString(8) = HK_keys(Get_HKeys(HK_PersoCredits, HK_PersoCredits_Mod))
        ActionString(9) = CL_ShowHide & " " & CL_Personal & " : " & CheckLang("MISSIONS")
        KeyString(9) = HK_keys(Get_HKeys(HK_PersoMissions, HK_PersoMissions_Mod))
        ActionString(10) = CL_ShowHide & " " & CL_Personal & " : " & CheckLang("BOUNTIES")
        KeyString(10) = HK_keys(Get_HKeys(HK_PersoBounties, HK_PersoBounties_Mod))
        ActionString(11) = CL_ShowHide & " " & CL_Personal & " : " & CheckLang("HANGAR")
        KeyString(11) = HK_keys(Get_HKeys(HK_PersoHangar, HK_PersoHangar_Mod))
        ' Entries 12 to 16 take the player's own note names from Player and do not pass them
        ' through CheckLang, so they appear exactly as stored.
        ActionString(12) = CL_ShowHide & " " & CL_Personal & " : " & Player.Note1Name
        KeyString(12) = HK_keys(Get_HKeys(HK_PersoNote1, HK_PersoNote1_Mod))
        ActionString(13) = CL_ShowHide & " " & CL_Personal & " : " & Player.Note2Name
        KeyString(13) = HK_keys(Get_HKeys(HK_PersoNote2, HK_PersoNote2_Mod))
        ActionString(14) = CL_ShowHide & " " & CL_Personal & " : " & Player.Note3Name
        KeyString(14) = HK_keys(Get_HKeys(HK_PersoNote3, HK_PersoNote3_Mod))
        ActionString(15) = CL_ShowHide & " " & CL_Personal & " : " & Player.Note4Name
        KeyString(15) = HK_keys(Get_HKeys(HK_PersoNote4, HK_PersoNote4_Mod))
        ActionString(16) = CL_ShowHide & " " & CL_Personal & " : " & Player.Note5Name
        KeyString(16) = HK_keys(Get_HKeys(HK_PersoNote5, HK_PersoNote5_Mod))
        ' This entry is the separate missions panel, apart from entry 9, which is the missions
        ' section inside the personal panel; both take the same CheckLang("MISSIONS") text and
        ' differ only in prefix and suffix.
        ActionString(17) = CL_ShowHide & " " & CheckLang("MISSIONS") & " " & CL_Panel
        KeyString(17) = HK_keys(Get_HKeys(HK_Missions, HK_Missions_Mod))
        Button_Highlight(CAT_Personal)
        Show_Keys()
    End Sub
#End Region
End Class
