' Handlers for journal events about crew and pilot ranks, fines, PowerPlay and reputation. Each
' one reads fields from JEntry, updates the shared Player record, session totals or the crew
' array, and posts a message through Panel_EventReporter.EventBar when the matching EveRep flag is
' set. Most handlers first call CheckNewEvent with Timestamp and leave when it returns False, but
' Event_Progress, Event_Rank and Event_Reputation have no such check and always apply their
' values. Event_Rank and Event_Promotion share one level scheme: combat, trade and explore levels
' are stored as the journal value plus one to index Ar_DBRanks, while Empire and Federation levels
' are stored raw and looked up at level plus one in Ar_DBFactionRank.
Partial Module MD_Journal

    ''' <summary>
    ''' Finds the crew row whose column 1 equals the upper-cased name or whose column 5 equals the
    ''' ID. It sets that row's column 3 to column 1 of the Ar_LANG_Role row whose column 2 equals
    ''' the upper-cased RankCombat.
    ''' </summary>
    Public Sub Event_NpcCrewRank() 'The ship crew is promoted.

        If CheckNewEvent(Timestamp, False) = False Then Exit Sub

        Dim NpcID As Integer = JEntry("NpcCrewId")
        Dim NpcCrewName As String = UCase(JEntry("NpcCrewName"))
        Dim RankCombat As String = UCase(JEntry("RankCombat"))
        Dim CrewRole As String = ""

        CheckCrewID(NpcCrewName, NpcID)

        For i As Integer = 1 To AzCrew

            ' VB's Or evaluates both comparisons, so a row matches on the name alone, the ID alone
            ' or both.
            If Ar_Crew(i, 1) = NpcCrewName Or Ar_Crew(i, 5) = NpcID Then

                ' Only role rows 1 to 9 are searched; if none matches, column 3 keeps its old text
                ' and CrewRole stays empty, so the reported promotion shows no role.
                For n = 1 To 9

                    If Ar_LANG_Role(n, 2) = RankCombat Then
                        Ar_Crew(i, 3) = Ar_LANG_Role(n, 1)
                        CrewRole = Ar_LANG_Role(n, 2)
                        Exit For
                    End If
                Next

                ' The search stops after the first matching crew row, whether or not a role was
                ' found for it.
                Exit For
            End If
        Next


        If EveRep.Crew = True Then Panel_EventReporter.EventBar(CheckLang("CREW") & " " & CheckLang("PROMOTION") & ": " & CrewRole, 2, 1, 1000)

    End Sub
    ''' <summary>
    ''' Outfitting_ReadFile runs only when not in VELRELIN_start or ProcessJournals and while
    ''' Outfitting_Updated is False. The message here is posted with no EveRep check.
    ''' </summary>
    Public Sub Event_Outfitting() 'The commander loads the ship configuration after a new start.

        If CheckNewEvent(Timestamp, False) = False Then Exit Sub
        If VELRELIN_start = True Or ProcessJournals = True Then Exit Sub
        If Outfitting_Updated = True Then Exit Sub
        Outfitting_ReadFile()
        Panel_EventReporter.EventBar(CheckLang("OUTFITTING") & " " & CheckLang("UPDATED"), 3, 0, 1000)

    End Sub
    Public Sub Event_PayFines() 'Commander pays fines. Related to Bounty.

        If CheckNewEvent(Timestamp, False) = False Then Exit Sub

        Dim Amount As Decimal = JEntry("Amount")
        Dim BrokerPercent As Decimal = JEntry("BrokerPercentage")

        ' Adds the broker share to the fine; for example, Amount 1000 with BrokerPercentage 25
        ' gives 1000 + 250 = 1250. That sum is taken from the total balance and added to both the
        ' fine balance and Session_Fine.
        Dim Fine As Decimal = Amount + (Amount * BrokerPercent / 100)
        Player.BalanceTotal -= Fine
        Player.BalanceFine += Fine

        Session_Fine += Fine

        If EveRep.RewardsPaid = True Then Panel_EventReporter.EventBar(CheckLang("FINES PAID"), 3, 2, 1000)

    End Sub
    Public Sub Event_PayLegacyFines() 'Commander pays legacy fines. Related to Bounty.

        If CheckNewEvent(Timestamp, False) = False Then Exit Sub

        ' Legacy fines carry no broker share, so the raw amount is moved between the balances.
        Dim Amount As Decimal = JEntry("Amount")

        Player.BalanceTotal -= Amount
        Player.BalanceFine += Amount

        Session_Fine += Amount

        If EveRep.RewardsPaid = True Then Panel_EventReporter.EventBar(CheckLang("LEGACY FINES PAID"), 3, 2, 1000)

    End Sub
    Public Sub Event_PowerPlayCollect() 'The commander loads cargo to the ship. PowerPlay

        ' Collect and deliver change no balances; they only post a cargo message when the event is
        ' new and outside VELRELIN_start.
        If CheckNewEvent(Timestamp, False) = False Then Exit Sub
        If VELRELIN_start = True Then Exit Sub
        If EveRep.Cargo = True Then Panel_EventReporter.EventBar(CheckLang("CARGO LOADED"), 3, 2, 1000)

    End Sub
    Public Sub Event_PowerPlayDeliver() 'The commander unloads cargo from the ship. PowerPlay

        If CheckNewEvent(Timestamp, False) = False Then Exit Sub
        If VELRELIN_start = True Then Exit Sub
        If EveRep.Cargo = True Then Panel_EventReporter.EventBar(CheckLang("CARGO UNLOADED"), 3, 2, 1000)

    End Sub
    Public Sub Event_PowerPlayFastTrack() 'The commander increases their power merits a rank

        If CheckNewEvent(Timestamp, False) = False Then Exit Sub
        If VELRELIN_start = True Then Exit Sub

        Dim Cost As Decimal = JEntry("Cost")

        ' The fast-track cost lowers the total balance but is added as a positive amount to
        ' BalancePowerplay and Session_Powerplay, the same way Event_PowerPlaySalary adds its
        ' income.
        Player.BalanceTotal -= Cost
        Player.BalancePowerplay += Cost

        Session_Powerplay += Cost

        If EveRep.BuyItems = True Then Panel_EventReporter.EventBar(CheckLang("FAST TRACK PAID"), 2, 0, 1000)

    End Sub
    Public Sub Event_PowerPlaySalary() 'The commander receives their salary for their power merits.

        If CheckNewEvent(Timestamp, False) = False Then Exit Sub
        If VELRELIN_start = True Then Exit Sub

        Dim Amount As Decimal = JEntry("Amount")

        Player.BalanceTotal += Amount
        Player.BalancePowerplay += Amount

        Session_Powerplay += Amount

        If EveRep.RewardsPaid = True Then Panel_EventReporter.EventBar(CheckLang("SALARY RECEIVED"), 2, 0, 1000)

    End Sub
    ''' <summary>
    ''' New values are compared with the stored ones before being overwritten, so a message appears
    ''' only for a rank whose value rose. The stores below happen even when EveRep.Progress is off.
    ''' </summary>
    Public Sub Event_Progress() 'A part of the pilot's rank has progressed.

        Dim Combat As Integer = JEntry("Combat")
        Dim Trade As Integer = JEntry("Trade")
        Dim Explorer As Integer = JEntry("Explore")
        Dim Empire As Integer = JEntry("Empire")
        Dim Federation As Integer = JEntry("Federation")

        If EveRep.Progress = True Then

            If Combat > Player.CombatRankValue Then Panel_EventReporter.EventBar(CheckLang("COMBAT RANK") & " " & CheckLang("PROGRESS"), 2, 1, 1000)
            If Trade > Player.TradeRankValue Then Panel_EventReporter.EventBar(CheckLang("TRADE RANK") & " " & CheckLang("PROGRESS"), 2, 1, 1000)
            If Explorer > Player.ExploreRankValue Then Panel_EventReporter.EventBar(CheckLang("EXPLORER RANK") & " " & CheckLang("PROGRESS"), 2, 1, 1000)
            If Empire > Player.EmpireRankValue Then Panel_EventReporter.EventBar(CheckLang("EMPIRE RANK") & " " & CheckLang("PROGRESS"), 2, 1, 1000)
            If Federation > Player.FederationRankValue Then Panel_EventReporter.EventBar(CheckLang("FEDERATION RANK") & " " & CheckLang("PROGRESS"), 2, 1, 1000)

        End If

        Player.CombatRankValue = Combat
        Player.TradeRankValue = Trade
        Player.ExploreRankValue = Explorer
        Player.EmpireRankValue = Empire
        Player.FederationRankValue = Federation

    End Sub
    Public Sub Event_Promotion() 'The commander achieves a new rank.

        If CheckNewEvent(Timestamp, False) = False Then Exit Sub

        Dim Combat As Integer = JEntry("Combat")
        Dim Trade As Integer = JEntry("Trade")
        Dim Explore As Integer = JEntry("Explore")
        Dim Empire As Integer = JEntry("Empire")
        Dim Federation As Integer = JEntry("Federation")

        ' Combat, trade and explore levels of 0 leave the stored rank untouched.
        If Combat > 0 Then
            If EveRep.Progress = True Then Panel_EventReporter.EventBar(CheckLang("COMBAT RANK") & " " & CheckLang("PROMOTION"), 2, 1, 1000)
            ' Stores the level shifted by one, matching Event_Rank. For example, Combat 3 gives
            ' level 4 and the name from Ar_DBRanks(4, 2).
            Player.CombatRankLevel = Combat + 1
            ' When the shifted level passes the upper bound of Ar_DBRanks, the level is still
            ' stored but the rank name keeps its previous text.
            If Player.CombatRankLevel <= UBound(Ar_DBRanks) Then Player.CombatRank = Ar_DBRanks(Player.CombatRankLevel, 2)
        End If

        If Trade > 0 Then
            If EveRep.Progress = True Then Panel_EventReporter.EventBar(CheckLang("TRADE RANK") & " " & CheckLang("PROMOTION"), 2, 1, 1000)
            Player.TradeRankLevel = Trade + 1
            If Player.TradeRankLevel <= UBound(Ar_DBRanks) Then Player.TradeRank = Ar_DBRanks(Player.TradeRankLevel, 3)
        End If

        If Explore > 0 Then
            If EveRep.Progress = True Then Panel_EventReporter.EventBar(CheckLang("EXPLORER RANK") & " " & CheckLang("PROMOTION"), 2, 1, 1000)
            Player.ExploreRankLevel = Explore + 1
            If Player.ExploreRankLevel <= UBound(Ar_DBRanks) Then Player.ExploreRank = Ar_DBRanks(Player.ExploreRankLevel, 4)
        End If

        If Empire > 0 Then
            If EveRep.Progress = True Then Panel_EventReporter.EventBar(CheckLang("EMPIRE RANK") & " " & CheckLang("PROMOTION"), 2, 1, 1000)
            ' Faction levels are stored unshifted and looked up one row higher. For example,
            ' Empire 5 stores level 5 and takes the name from Ar_DBFactionRank(6, 3).
            Player.EmpireRankLevel = Empire
            If Player.EmpireRankLevel + 1 <= UBound(Ar_DBFactionRank) Then Player.EmpireRank = Ar_DBFactionRank(Player.EmpireRankLevel + 1, 3)
        End If

        If Federation > 0 Then
            If EveRep.Progress = True Then Panel_EventReporter.EventBar(CheckLang("FEDERATION RANK") & " " & CheckLang("PROMOTION"), 2, 1, 1000)
            Player.FederationRankLevel = Federation
            If Player.FederationRankLevel + 1 <= UBound(Ar_DBFactionRank) Then Player.FederationRank = Ar_DBFactionRank(Player.FederationRankLevel + 1, 4)
        End If

    End Sub
    Public Sub Event_Rank() 'Startup, when the current rank reputation is output. 

        ' The plus-one shift makes these levels comparable with what Event_Promotion stores, so
        ' the checks below fire only when a rank is higher than the one already held.
        Dim Combat As Integer = CInt(JEntry("Combat")) + 1
        Dim Trade As Integer = CInt(JEntry("Trade")) + 1
        Dim Explore As Integer = CInt(JEntry("Explore")) + 1
        Dim Empire As Integer = JEntry("Empire")
        Dim Federation As Integer = JEntry("Federation")

        ' Promotion messages are decided before the stored levels are replaced; the replacement
        ' below happens whatever EveRep.Progress is.
        If EveRep.Progress = True Then

            If Combat > Player.CombatRankLevel Then Panel_EventReporter.EventBar(CheckLang("COMBAT RANK") & " " & CheckLang("PROMOTION"), 2, 1, 1000)
            If Trade > Player.TradeRankLevel Then Panel_EventReporter.EventBar(CheckLang("TRADE RANK") & " " & CheckLang("PROMOTION"), 2, 1, 1000)
            If Explore > Player.ExploreRankLevel Then Panel_EventReporter.EventBar(CheckLang("EXPLORER RANK") & " " & CheckLang("PROMOTION"), 2, 1, 1000)
            If Empire > Player.EmpireRankLevel Then Panel_EventReporter.EventBar(CheckLang("EMPIRE RANK") & " " & CheckLang("PROMOTION"), 2, 1, 1000)
            If Federation > Player.FederationRankLevel Then Panel_EventReporter.EventBar(CheckLang("FEDERATION RANK") & " " & CheckLang("PROMOTION"), 2, 1, 1000)

        End If

        Player.CombatRankLevel = Combat
        Player.CombatRank = Ar_DBRanks(Player.CombatRankLevel, 2)

        Player.TradeRankLevel = Trade
        Player.TradeRank = Ar_DBRanks(Player.TradeRankLevel, 3)

        Player.ExploreRankLevel = Explore
        Player.ExploreRank = Ar_DBRanks(Player.ExploreRankLevel, 4)

        Player.EmpireRankLevel = Empire

        ' Clamps the faction level so that level plus one stays within Ar_DBFactionRank. For
        ' example, with an upper bound of 15 and Empire 15, the level becomes 14 and row 15 is
        ' used. The stored level then differs from the journal value.
        If Player.EmpireRankLevel + 1 > UBound(Ar_DBFactionRank) Then Player.EmpireRankLevel = UBound(Ar_DBFactionRank) - 1
        Player.EmpireRank = Ar_DBFactionRank(Player.EmpireRankLevel + 1, 3)

        Player.FederationRankLevel = Federation

        ' Same clamp for Federation, reading column 4 instead of column 3.
        If Player.FederationRankLevel + 1 > UBound(Ar_DBFactionRank) Then Player.FederationRankLevel = UBound(Ar_DBFactionRank) - 1
        Player.FederationRank = Ar_DBFactionRank(Player.FederationRankLevel + 1, 4)

    End Sub
    ''' <summary>
    ''' Each faction's raw reputation value is stored next to the text Get_Reputation derives from
    ''' it. No CheckNewEvent check or message is involved, so every call overwrites the stored
    ''' reputation.
    ''' </summary>
    Public Sub Event_Reputation() 'At startup, current reputation levels are displayed.

        Dim Empire As Integer = JEntry("Empire")
        Dim Federation As Integer = JEntry("Federation")
        Dim Independent As Integer = JEntry("Independent")
        Dim Alliance As Integer = JEntry("Alliance")


        Player.EmpireRepValue = Empire
        Player.EmpireReputation = Get_Reputation(Empire)

        Player.FederationRepValue = Federation
        Player.FederationReputation = Get_Reputation(Federation)

        Player.AllianceRepValue = Alliance
        Player.AllianceReputation = Get_Reputation(Alliance)


    End Sub

End Module
