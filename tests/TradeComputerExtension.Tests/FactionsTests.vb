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

End Class
