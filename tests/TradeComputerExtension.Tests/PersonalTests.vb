' The Personal panel's routines on the state the program gives them: the balance summary over the
' commander's totals, the hangar list of ships for sale in the station bubble, the bounty and
' mission trees over the commander's history, split at the last session's and this session's start,
' the statistics view and the crew roster's wage box.
<Collection("Main program state")>
Public Class PersonalTests

    Shared ReadOnly SessionStart As Date = New Date(2026, 12, 15, 10, 0, 0)
    Shared ReadOnly LastSession As Date = New Date(2026, 12, 14, 10, 0, 0)

    Sub New()
        MD_VELRELIN_Vars.VELRELIN_LanguageID = 0
        MD_VELRELIN_Vars.LastEDSessionStarted = SessionStart
        MD_VELRELIN_Vars.Player.LastSessionPlayed = LastSession
        ' The start seeds ten history rows (Save_History), so the balance chart has them.
        MD_VELRELIN_Vars.AzHistory = 10
        MD_VELRELIN_Vars.Ar_History = New Object(10, 20) {}
        For r = 1 To 10
            For c = 1 To 20
                MD_VELRELIN_Vars.Ar_History(r, c) = 0D
            Next
        Next
    End Sub

    ' Selling a module for more than was spent on modules leaves the net module spending negative
    ' (MD_Journal.MissionEndModuleNavEvents' ModuleSell); showing the balance must not turn that income into spending.
    <Fact>
    Sub Balance_KeepsANetModuleIncome()
        MD_VELRELIN_Vars.Player.BalanceModule = -80304D
        Using panel As New Panel_Personal()
            panel.UpdateBalance()
            panel.UpdateBalance()
            ' The chart's blink timer belongs to no container the form disposes.
            panel.BarBlink.Stop()
            Assert.Equal(-80304D, MD_VELRELIN_Vars.Player.BalanceModule)
        End Using
        MD_VELRELIN_Vars.Player.BalanceModule = 0D
    End Sub

    ' A bubble of 100 shipyards, each selling twelve ship types (column 19 holds one bit per type),
    ' gives 1200 ships for sale.
    <Fact>
    Sub Hangar_ListsEveryShipForSaleInALargeBubble()
        MD_VELRELIN_Vars.AzShips = 12
        MD_VELRELIN_Vars.Ar_DBShips = New Object(12, 4) {}
        Dim mask As Long = 0
        For s = 1 To 12
            MD_VELRELIN_Vars.Ar_DBShips(s, 1) = s
            MD_VELRELIN_Vars.Ar_DBShips(s, 2) = "SHIP " & s
            MD_VELRELIN_Vars.Ar_DBShips(s, 3) = "M"
            MD_VELRELIN_Vars.Ar_DBShips(s, 4) = 1000000D * s
            mask += CLng(2 ^ s)
        Next
        MD_VELRELIN_Vars.Ar_DBRegMarkets = New Object(100, 40) {}
        For m = 1 To 100
            MD_VELRELIN_Vars.Ar_DBRegMarkets(m, 2) = "PORT " & m
            MD_VELRELIN_Vars.Ar_DBRegMarkets(m, 4) = "STAR " & m
            MD_VELRELIN_Vars.Ar_DBRegMarkets(m, 19) = mask
        Next
        MD_VELRELIN_Vars.AzDBRegMarkets = 100
        MD_VELRELIN_Vars.Ar_StationBubble = Enumerable.Range(1, 100).ToArray()

        Using panel As New Panel_Personal()
            panel.Get_Hangar()
        End Using

        Assert.Equal(1200, MD_VELRELIN_Vars.AzPlayerShips)
        Assert.Equal({12, "STAR 100", "PORT 100", 12000000D}, {MD_VELRELIN_Vars.Ar_PlayerShips(1200, 2), MD_VELRELIN_Vars.Ar_PlayerShips(1200, 4), MD_VELRELIN_Vars.Ar_PlayerShips(1200, 5), MD_VELRELIN_Vars.Ar_PlayerShips(1200, 6)})
    End Sub

    ' Bounties cashed in: two in LAVE last session and one there before it, one in ZETA at the very
    ' second this session started; two on the same target ("Python") in the last session.
    <Fact>
    Sub BountyTrees_FileEachBountyUnderItsSessionAndSystemOrTarget()
        MD_VELRELIN_Vars.Ar_DBStars = New Object(2, 19) {}
        MD_VELRELIN_Vars.Ar_DBStars(1, 2) = "LAVE"
        MD_VELRELIN_Vars.Ar_DBStars(2, 2) = "ZETA"
        MD_VELRELIN_Vars.AzDBStars = 2
        Dim rows = {({"LAVE RADIO", "PIRATE", "Python", 50000D, 1, LastSession.AddHours(3)}),
                    ({"LAVE RADIO", "PIRATE", "Python", 40000D, 1, LastSession.AddHours(2)}),
                    ({"LAVE RADIO", "PIRATE", "Cobra", 30000D, 1, LastSession.AddDays(-3)}),
                    ({"ZETA LEAGUE", "PIRATE", "Viper", 20000D, 2, SessionStart})}
        MD_VELRELIN_Vars.AzHistoryBounty = rows.Length
        MD_VELRELIN_Vars.Ar_HistoryBounty = New Object(rows.Length, 7) {}
        For r = 1 To rows.Length
            MD_VELRELIN_Vars.Ar_HistoryBounty(r, 1) = r
            For c = 0 To 4
                MD_VELRELIN_Vars.Ar_HistoryBounty(r, c + 2) = rows(r - 1)(c)
            Next
            MD_VELRELIN_Vars.Ar_HistoryBounty(r, 7) = CDec(CDate(rows(r - 1)(5)).ToOADate())
        Next

        Using panel As New Panel_Personal()
            Dim unused = panel.Handle
            Dim periods = Function() panel.BountyTreeView.Nodes(0).Nodes.Cast(Of TreeNode)().Select(
                Function(p) String.Join(",", p.Nodes.Cast(Of TreeNode)().Select(Function(n) n.Text & "=" & n.Nodes.Count))).ToArray()

            panel.Show_BountyTreeSystems()
            Assert.Equal({"ZETA=1", "LAVE=2", "LAVE=1"}, periods())

            panel.Show_BountyTreeTargets()
            Assert.Equal({"Viper=1", "Python=2", "Cobra=1"}, periods())
        End Using
    End Sub

    ' Missions ended: one for a client with no faction name in this session, one for "Lave Radio"
    ' at the very second this session started.
    <Fact>
    Sub MissionClientTree_FilesEachMissionUnderItsSessionAndClient()
        Dim rows = {({"", SessionStart.AddHours(1)}), ({"Lave Radio", SessionStart})}
        MD_VELRELIN_Vars.AzMissionHistory = rows.Length
        MD_VELRELIN_Vars.Ar_MissionHistory = New Object(rows.Length, 28) {}
        For r = 0 To rows.Length - 1
            For c = 1 To 28
                MD_VELRELIN_Vars.Ar_MissionHistory(r, c) = ""
            Next
            For Each c In {1, 12, 16, 17, 28}
                MD_VELRELIN_Vars.Ar_MissionHistory(r, c) = 0
            Next
            MD_VELRELIN_Vars.Ar_MissionHistory(r, 1) = r + 1
            MD_VELRELIN_Vars.Ar_MissionHistory(r, 2) = "Mission_Delivery"
            MD_VELRELIN_Vars.Ar_MissionHistory(r, 8) = rows(r)(0)
            MD_VELRELIN_Vars.Ar_MissionHistory(r, 22) = CDate(rows(r)(1)).ToString("dd/MM/yyyy HH:mm:ss", Globalization.CultureInfo.InvariantCulture)
            MD_VELRELIN_Vars.Ar_MissionHistory(r, 23) = CDate(rows(r)(1)).AddHours(-2).ToString("dd/MM/yyyy HH:mm:ss", Globalization.CultureInfo.InvariantCulture)
            MD_VELRELIN_Vars.Ar_MissionHistory(r, 24) = True
            MD_VELRELIN_Vars.Ar_MissionHistory(r, 25) = False
        Next

        Using panel As New Panel_Personal()
            Dim unused = panel.Handle
            panel.Show_MissionTreeClients()
            Dim session = panel.MissionTreeView.Nodes(0).Nodes(0)
            Assert.Equal({"=1", "Lave Radio=1"}, session.Nodes.Cast(Of TreeNode)().Select(Function(n) n.Text & "=" & n.Nodes.Count).ToArray())
        End Using
    End Sub

    ' The statistics the game gave: twelve bounties claimed, three received on the commander.
    <Fact>
    Sub Statistics_ShowBountiesReceivedApartFromBountiesClaimed()
        MD_VELRELIN_Vars.Stats = New Statistics With {.BountiesClaimed = 12D, .Bounties = 3D}
        Using panel As New Panel_Personal()
            panel.Show_Statistics()
            Assert.Equal({"12", "3"}, {panel.Value_BountiesClaimed.Text, panel.Value_BountiesReceived.Text})
        End Using
        MD_VELRELIN_Vars.Stats = New Statistics
    End Sub

    ' Play time of 40 days, 2 hours and 3 minutes and crew time of 35 days and 4 hours: the days
    ' are counted past a month.
    <Fact>
    Sub Statistics_ShowTimesOfMoreThanAMonthInWholeDays()
        MD_VELRELIN_Vars.Stats = New Statistics With {.TimePlayed = 40D * 86400 + 7380, .MultiCrewTotal = 35D * 86400 + 14400}
        Using panel As New Panel_Personal()
            panel.Show_Statistics()
            Assert.Equal({"40:02:03", "35:04:00"}, {panel.Value_TimePlayed.Text, panel.Value_TotalTime.Text})
        End Using
        MD_VELRELIN_Vars.Stats = New Statistics
    End Sub

    ' A wage copied from the label ("12,500 CR.") is pasted into the wage box of a new crew member
    ' and Enter is pressed: the wage shown stays as it was.
    <Fact>
    Sub CrewWage_APastedTextThatIsNoNumber_LeavesTheWage()
        MD_VELRELIN_Vars.VELRELIN_Font_txt = "Arial"
        MD_VELRELIN_Vars.AzCrew = 0
        Using panel As New Panel_Personal()
            panel.Crew_SelectedID = 1
            panel.TXT_CrewWageNote.Text = "0 CR."
            panel.TB_SetPosition(panel.TXT_CrewWageNote)
            panel.TB_CrewRoster.Text = "12,500 CR."
            Try
                GetType(Control).GetMethod("OnKeyPress", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(panel.TB_CrewRoster, {New KeyPressEventArgs(ChrW(13))})
            Catch ex As Reflection.TargetInvocationException
                Throw ex.InnerException
            End Try
            Assert.Equal("0 CR.", panel.TXT_CrewWageNote.Text)
        End Using
    End Sub

End Class
