' The Factions panel's list of the current system's factions, from the rows a jump stores: Event_FSDJump
' puts each faction of the journal's Factions list into FactionData (columns 1 to 10) and stores it with
' DB_Factions_AddEntry; the panel reads them back by system name and shows them.
<Collection("Main program state")>
Public Class FactionsTests

    ReadOnly Root As String = Path.Combine(Path.GetTempPath(), "factionstest_" & Guid.NewGuid().ToString("N"))

    Sub New()
        Directory.CreateDirectory(Path.Combine(Root, "DB"))
        File.Copy(Path.Combine(StartRulesTests.BuildDir(), "TDM/VELRELIN_Factions.tdm"), Path.Combine(Root, "DB/VELRELIN_Factions.db"))
        MD_VELRELIN_Vars.AppPath = Root
        MD_VELRELIN_Vars.DatabaseOpen.Factions = False
    End Sub

    ' As the jump stores them (names upper-cased, states as GetRealFactionState names the journal's
    ' CivilUnrest and CivilWar, influence a fraction); a tracked faction is selected (FactionID 1), as
    ' when the panel opens on it.
    <Fact>
    Sub Panel_ShowsTheCurrentSystemsFactionsAsTheJumpStoredThem()
        For Each f In {({"LAVE RADIO", "CIVIL UNREST", "DEMOCRACY", 0.55D, "INDEPENDENT"}),
                       ({"LAVE MONARCHISTS", "CIVIL WAR", "FEUDAL", 0.3D, "INDEPENDENT"}),
                       ({"LAVE BOOMERS", "BOOM", "CORPORATE", 0.15D, "FEDERATION"})}
            MD_VELRELIN_Vars.FactionData = {Nothing, f(0), 2, "LAVE", f(1), f(2), f(3), f(4), 516073L, "10:00:00", 0}
            MD_SQLite_Database_Access.DB_Factions_AddEntry()
        Next
        MD_VELRELIN_Vars.FactionData = {Nothing, "SOL WORKERS", 1, "SOL", "NONE", "DEMOCRACY", 1D, "FEDERATION", 516073L, "09:00:00", 0}
        MD_SQLite_Database_Access.DB_Factions_AddEntry()
        MD_VELRELIN_Vars.Ar_TrackFaction(1) = "LAVE RADIO"
        MD_VELRELIN_Vars.AzTrackFaction = 1

        Using panel As New Panel_Factions()
            panel.FactionID = 1
            panel.QRY_FactionsInSystem("LAVE")
            panel.Sort_FactionsInSystem()
            panel.Show_FactionsInSystem()

            Dim shown = Function(name As String) panel.Controls.Find(name, True)(0).Text
            Assert.Equal(3, panel.AzFactionList)
            Assert.Equal({"LAVE RADIO", "55.0 %", "CIVIL UNREST", "DEMOCRACY"}, {shown("Faction1"), shown("Influence1"), shown("State1"), shown("Gov1")})
            Assert.Equal({"LAVE MONARCHISTS", "30.0 %", "CIVIL WAR"}, {shown("Faction2"), shown("Influence2"), shown("State2")})
            Assert.Equal({"LAVE BOOMERS", "15.0 %", "FEDERATION"}, {shown("Faction3"), shown("Influence3"), shown("All3")})
            Assert.False(panel.Controls.Find("Faction4", True)(0).Visible)
        End Using
    End Sub

    ' LAVE RADIO in three systems as jumps stored them: ALPHA (star 1, where the commander is, 20 %),
    ' BETA (star 2, 60 %) and GAMMA (star 3, 40 %), each with one other faction of its own.
    Function PanelOnThreeSystems() As Panel_Factions
        For Each f In {({"LAVE RADIO", 1, "ALPHA", 0.2D}), ({"ALPHA GUARD", 1, "ALPHA", 0.8D}),
                       ({"LAVE RADIO", 2, "BETA", 0.6D}), ({"BETA GUARD", 2, "BETA", 0.4D}),
                       ({"LAVE RADIO", 3, "GAMMA", 0.4D}), ({"GAMMA GUARD", 3, "GAMMA", 0.6D})}
            MD_VELRELIN_Vars.FactionData = {Nothing, f(0), f(1), f(2), "NONE", "DEMOCRACY", f(3), "INDEPENDENT", 516073L, "10:00:00", 0}
            MD_SQLite_Database_Access.DB_Factions_AddEntry()
        Next
        MD_VELRELIN_Vars.Ar_DBStars = New Object(3, 19) {}
        For s = 1 To 3
            MD_VELRELIN_Vars.Ar_DBStars(s, 1) = s
            MD_VELRELIN_Vars.Ar_DBStars(s, 2) = {"", "ALPHA", "BETA", "GAMMA"}(s)
            MD_VELRELIN_Vars.Ar_DBStars(s, 7) = "NOTES OF " & MD_VELRELIN_Vars.Ar_DBStars(s, 2)
            MD_VELRELIN_Vars.Ar_DBStars(s, 15) = ""
        Next
        MD_VELRELIN_Vars.AzDBStars = 3
        MD_VELRELIN_Vars.Ar_DBFactionStates = New Object(0, 2) {}
        MD_VELRELIN_Vars.VELRELIN_Color = Drawing.Color.Orange
        MD_VELRELIN_Vars.VELRELIN_Color_Dark = Drawing.Color.SaddleBrown
        MD_VELRELIN_Vars.Current.StarID = 1
        MD_VELRELIN_Vars.Ar_TrackFaction(1) = "LAVE RADIO"
        MD_VELRELIN_Vars.AzTrackFaction = 1
        Dim panel As New Panel_Factions()
        panel.BTN_Faction.Text = "LAVE RADIO"
        Return panel
    End Function

    ' A click on one of the panel's own controls, as the user makes it.
    Shared Sub Click(panel As Panel_Factions, handler As String, Optional control As String = Nothing)
        Dim sender As Object = If(control Is Nothing, Nothing, panel.Controls.Find(control, True)(0))
        GetType(Panel_Factions).GetMethod(handler, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(panel, {sender, EventArgs.Empty})
    End Sub

    ' The system row drawn in the selection colour (the list holds under ten rows, so none is
    ' scrolled away).
    Shared Function HighlightedSystem(panel As Panel_Factions) As String
        Return Enumerable.Range(1, panel.AzFactionSystems).Select(Function(i) panel.Controls.Find("Star" & i, True)(0)).
            Where(Function(c) c.BackColor = MD_VELRELIN_Vars.VELRELIN_Color).Select(Function(c) c.Text).Single()
    End Function

    ' With the systems sorted by influence (BETA, GAMMA, ALPHA), opening the faction still selects
    ' the commander's system and shows its factions and notes.
    <Fact>
    Sub OpeningTheFactionOnTheInfluenceSort_ShowsTheCommandersSystem()
        Using panel = PanelOnThreeSystems()
            Click(panel, "SRT_SS_Influence_Click")
            Click(panel, "BTN_Faction_Click")

            Assert.Equal({"BETA", "GAMMA", "ALPHA"}, {panel.Star1.Text, panel.Star2.Text, panel.Star3.Text})
            Assert.Equal("ALPHA", HighlightedSystem(panel))
            Assert.Equal("NOTES OF ALPHA", panel.SSD_Notebox.Text)
            Assert.Equal({"ALPHA GUARD", "LAVE RADIO"}, {panel.Faction1.Text, panel.Faction2.Text}.OrderBy(Function(n) n))
        End Using
    End Sub

    ' A system picked in the list stays the selected one when the list is sorted again, so the
    ' notes saved next go to the system whose notes are shown.
    <Fact>
    Sub SortingTheSystems_KeepsThePickedSystemSelected()
        Using panel = PanelOnThreeSystems()
            Click(panel, "BTN_Faction_Click")
            Click(panel, "Rank10_Click", "Star3")
            Assert.Equal("GAMMA", HighlightedSystem(panel))

            Click(panel, "SRT_SS_Influence_Click")

            Assert.Equal({"BETA", "GAMMA", "ALPHA"}, {panel.Star1.Text, panel.Star2.Text, panel.Star3.Text})
            Assert.Equal("GAMMA", HighlightedSystem(panel))
            Assert.Equal("NOTES OF GAMMA", panel.SSD_Notebox.Text)
        End Using
    End Sub

    ' A new faction's name is looked up from its second letter on; names the game gives with a
    ' bracket, a star or a percent sign are listed, not refused.
    <Fact>
    Sub NewFactionName_WithBracketsOrWildcards_ListsTheKnownNames()
        For Each f In {"PILOTS [PS4] UNION", "A*STAR CORP", "100% PURE", "PILOTS OF LAVE"}
            MD_VELRELIN_Vars.FactionData = {Nothing, f, 1, "ALPHA", "NONE", "DEMOCRACY", 0.25D, "INDEPENDENT", 516073L, "10:00:00", 0}
            MD_SQLite_Database_Access.DB_Factions_AddEntry()
        Next
        Using panel As New Panel_Factions()
            Dim listed = Function(typed As String) DirectCast(panel.AllFactionList(typed), Object()).Cast(Of String)().ToArray()
            Assert.Equal({"PILOTS [PS4] UNION"}, listed("PILOTS ["))
            Assert.Equal({"A*STAR CORP"}, listed("A*S"))
            Assert.Equal({"100% PURE"}, listed("100% P"))
            Assert.Equal({"PILOTS OF LAVE", "PILOTS [PS4] UNION"}, listed("PILOTS"))
        End Using
    End Sub

    ' The faction update from the downloaded faction list: a tracked faction the list does not hold
    ' (newly formed) is passed over, and the update goes on to the next one and ends by reading the
    ' stored factions back.
    <Fact>
    Sub FactionUpdate_ATrackedFactionMissingFromTheList_IsPassedOver()
        MD_VELRELIN_Vars.FactionData = {Nothing, "LAVE RADIO", 2, "LAVE", "BOOM", "DEMOCRACY", 0.55D, "INDEPENDENT", 516073L, "10:00:00", 0}
        MD_SQLite_Database_Access.DB_Factions_AddEntry()
        Dim saved = {EXT_NorriVan.REF_FacID, EXT_NorriVan.REF_FacName, EXT_NorriVan.REF_FacGov, EXT_NorriVan.REF_FacAll, EXT_NorriVan.REF_FacUpdate}
        Dim savedStardata = EXT_NorriVan.Ar_REF_Stardata
        Try
            ' The list's header line, then LAVE RADIO; no system of the dump has it as a presence.
            EXT_NorriVan.REF_FacID = New List(Of String) From {"id", "7"}
            EXT_NorriVan.REF_FacName = New List(Of String) From {"name", "LAVE RADIO"}
            EXT_NorriVan.REF_FacGov = New List(Of String) From {"government", "Democracy"}
            EXT_NorriVan.REF_FacAll = New List(Of String) From {"allegiance", "Independent"}
            EXT_NorriVan.REF_FacUpdate = New List(Of String) From {"updated_at", "1797156900"}
            EXT_NorriVan.Ar_REF_Stardata = New Object() {"{""id"":1,""name"":""Lave"",""minor_faction_presences"":[]}"}
            MD_VELRELIN_Vars.Ar_TrackFaction(1) = "NEW ALLIANCE"
            MD_VELRELIN_Vars.Ar_TrackFaction(2) = "LAVE RADIO"
            MD_VELRELIN_Vars.AzTrackFaction = 2
            MD_VELRELIN_Vars.AbortUpdate = False
            MD_VELRELIN_Vars.AzDBFactions = 0

            EXT_NorriVan.Update_Relay_FactionDatabase()

            Assert.Equal(1, MD_VELRELIN_Vars.AzDBFactions)
            Assert.Equal("LAVE RADIO", MD_VELRELIN_Vars.Ar_DBFactions(1, 1))
        Finally
            EXT_NorriVan.REF_FacID = saved(0) : EXT_NorriVan.REF_FacName = saved(1) : EXT_NorriVan.REF_FacGov = saved(2)
            EXT_NorriVan.REF_FacAll = saved(3) : EXT_NorriVan.REF_FacUpdate = saved(4)
            EXT_NorriVan.Ar_REF_Stardata = savedStardata
            MD_VELRELIN_Vars.AzTrackFaction = 0
        End Try
    End Sub

    ' A newly tracked faction no jump has stored yet: its list is empty and no system is selected,
    ' so notes typed and saved there are not stored on any system, and saving does not throw.
    <Fact>
    Sub SavingNotes_ForATrackedFactionWithNoSystems_StoresNothing()
        Using panel = PanelOnThreeSystems()
            MD_VELRELIN_Vars.Ar_TrackFaction(1) = "NEW ALLIANCE"
            panel.BTN_Faction.Text = "NEW ALLIANCE"
            Click(panel, "BTN_Faction_Click")
            Assert.Equal(0, panel.AzFactionSystems)

            panel.SSD_Notebox.Text = "TYPED WITH NO SYSTEM"
            panel.Save_Notes()

            Assert.Equal({"NOTES OF ALPHA", "NOTES OF BETA", "NOTES OF GAMMA"}, {1, 2, 3}.Select(Function(s) CStr(MD_VELRELIN_Vars.Ar_DBStars(s, 7))))
        End Using
    End Sub

End Class
