' Journal lines fed through the program's own reader (Events_bestimmen parses each line and hands it to
' Check_EventList), as the running program does with the lines the game adds to its journal.
<Collection("Main program state")>
Public Class JournalEventsTests

    ReadOnly Root As String = Path.Combine(Path.GetTempPath(), "journaltest_" & Guid.NewGuid().ToString("N"))

    Sub New()
        Directory.CreateDirectory(Root)
        MD_VELRELIN_Vars.AppPath = Root
        MD_VELRELIN_Vars.Player.Folder = Root
        ' The launcher's journal processing mode: no save of player.data after each line.
        MD_VELRELIN_Vars.ProcessJournals = True
        MD_VELRELIN_Vars.FinalLoadJD = False
        MD_VELRELIN_Vars.VELRELINStopScan = False
        MD_VELRELIN_Vars.OldJournal = False
        MD_VELRELIN_Vars.LastTimeStampProcessed = Date.MinValue
        MD_VELRELIN_Vars.Player.BalanceTotal = 10000
        MD_VELRELIN_Vars.Player.BalanceTrade = 0
        MD_VELRELIN_Vars.Player.BalanceSmuggling = 0
        MD_VELRELIN_Vars.Session_Trade = 0
    End Sub

    Shared Sub Feed(ParamArray lines As String())
        MD_VELRELIN_Vars.Ar_Journal = lines
        MD_VELRELIN_Vars.AzJournal = lines.Length
        MD_VELRELIN_Vars.AzJournal_Processed = 0
        MD_Journal.Events_bestimmen()
    End Sub

    Const Buy As String = "{ ""timestamp"":""2026-12-14T10:00:00Z"", ""event"":""MarketBuy"", ""MarketID"":128016640, ""Type"":""gold"", ""Count"":10, ""BuyPrice"":100, ""TotalCost"":1000 }"

    <Fact>
    Sub TradeEvents_AreBookedIntoTheBalancesOnlyOutsideTheStartAndOnlyWhenNotOlder()
        MD_VELRELIN_Vars.VELRELIN_start = True
        Feed(Buy)
        Assert.Equal(10000D, MD_VELRELIN_Vars.Player.BalanceTotal)

        MD_VELRELIN_Vars.VELRELIN_start = False
        MD_VELRELIN_Vars.LastTimeStampProcessed = Date.MinValue
        Feed(Buy,
             "{ ""timestamp"":""2026-12-14T10:05:00Z"", ""event"":""MarketSell"", ""Type"":""gold"", ""Count"":10, ""SellPrice"":150, ""TotalSale"":1500, ""AvgPricePaid"":100 }",
             "{ ""timestamp"":""2026-12-14T10:06:00Z"", ""event"":""MarketSell"", ""Type"":""slaves"", ""Count"":1, ""SellPrice"":300, ""TotalSale"":300, ""AvgPricePaid"":0, ""BlackMarket"":true }",
             "{ ""timestamp"":""2026-12-14T09:00:00Z"", ""event"":""MarketBuy"", ""Type"":""gold"", ""Count"":1, ""BuyPrice"":999, ""TotalCost"":999 }")

        Assert.Equal(10800D, MD_VELRELIN_Vars.Player.BalanceTotal)
        Assert.Equal(500D, MD_VELRELIN_Vars.Player.BalanceTrade)
        Assert.Equal(300D, MD_VELRELIN_Vars.Player.BalanceSmuggling)
        Assert.Equal(500D, MD_VELRELIN_Vars.Session_Trade)
        Assert.Equal(MD_VELRELIN_Vars.AzJournal, MD_VELRELIN_Vars.AzJournal_Processed)
    End Sub

    ' A line that is no JSON (a line cut off while the game writes it) is passed over; the lines after it
    ' are still handled.
    <Fact>
    Sub MalformedLine_IsPassedOverAndTheNextLinesStillApply()
        MD_VELRELIN_Vars.VELRELIN_start = False
        Feed("{ ""timestamp"":""2026-12-14T09:59:00Z"", ""event"":""MarketSe",
             Buy)
        Assert.Equal(9000D, MD_VELRELIN_Vars.Player.BalanceTotal)
        Assert.Equal(2L, MD_VELRELIN_Vars.AzJournal_Processed)
    End Sub

    ' A bounty is a voucher: one row per awarding faction goes to the player's bounty table (the
    ' short form of a skimmer's bounty names one faction), and the balance is left alone until it is
    ' handed in.
    <Fact>
    Sub Bounty_AddsOneVoucherRowPerFactionAndLeavesTheBalance()
        Directory.CreateDirectory(Path.Combine(Root, "DB"))
        File.Copy(Path.Combine(StartRulesTests.BuildDir(), "TDM/VELRELIN_History.tdm"), Path.Combine(Root, "DB/VELRELIN_History.db"))
        MD_VELRELIN_Vars.VELRELIN_start = False
        MD_VELRELIN_Vars.Current.StarID = 7
        Feed("{ ""timestamp"":""2026-12-14T10:00:00Z"", ""event"":""Bounty"", ""Rewards"":[ { ""Faction"":""Jet Corp."", ""Reward"":54210 }, { ""Faction"":""Bee Scouts"", ""Reward"":1000 } ], ""Target"":""python"", ""Target_Localised"":""Python"", ""TotalReward"":55210, ""VictimFaction"":""Red Gang"" }",
             "{ ""timestamp"":""2026-12-14T10:01:00Z"", ""event"":""Bounty"", ""Target"":""Skimmer"", ""Faction"":""Jet Corp."", ""Reward"":500 }")

        Assert.Equal(3, MD_VELRELIN_Vars.AzBounty)
        Dim rows = Enumerable.Range(1, 3).Select(Function(i) String.Join("|", Enumerable.Range(2, 5).Select(Function(c) CStr(MD_VELRELIN_Vars.Ar_Bounty(i, c))))).ToList()
        Assert.Contains("JET CORP.|RED GANG|PYTHON|54210|7", rows)
        Assert.Contains("BEE SCOUTS|RED GANG|PYTHON|1000|7", rows)
        Assert.Contains("JET CORP.||SKIMMER|500|7", rows)
        Assert.Equal(10000D, MD_VELRELIN_Vars.Player.BalanceTotal)
    End Sub

    ' A completed donation mission whose Donation is a list of faction entries, as the journal samples in
    ' MD_Journal.MissionEndModuleNavEvents show it: reward and donation are booked, and the total keeps only the reward's rest.
    <Fact>
    Sub MissionCompleted_WithADonationList_BooksRewardAndDonation()
        Directory.CreateDirectory(Path.Combine(Root, "DB"))
        File.Copy(Path.Combine(StartRulesTests.BuildDir(), "TDM/VELRELIN_Missions.tdm"), Path.Combine(Root, "DB/VELRELIN_Missions.db"))
        MD_VELRELIN_Vars.VELRELIN_start = True
        MD_VELRELIN_Vars.Player.BalanceMission = 0
        MD_VELRELIN_Vars.Player.BalanceDonation = 0
        Feed("{ ""timestamp"":""2026-12-14T10:00:00Z"", ""event"":""MissionCompleted"", ""Faction"":""League of Nurma"", ""Name"":""Mission_Collect"", ""MissionID"":523121911, ""Commodity"":""$food_name;"", ""Commodity_Localised"":""Food"", ""Count"":298, ""TargetFaction"":""Nurma Pioneer Consortium"", ""Reward"":149000, ""Donation"":[ { ""Faction"":""Nurma Pioneer Consortium"", ""Donation"":149000 } ] }")

        Assert.Equal(149000D, MD_VELRELIN_Vars.Player.BalanceMission)
        Assert.Equal(149000D, MD_VELRELIN_Vars.Player.BalanceDonation)
        Assert.Equal(10000D, MD_VELRELIN_Vars.Player.BalanceTotal)
    End Sub

    ' A tourist beacon scanned in a system that is not on the active route mission's route: the
    ' mission keeps its next waypoint; no 0 is put in its place and written to the mission database.
    <Fact>
    Sub TouristBeacon_OffTheMissionsRoute_KeepsItsNextWaypoint()
        Directory.CreateDirectory(Path.Combine(Root, "DB"))
        File.Copy(Path.Combine(StartRulesTests.BuildDir(), "TDM/VELRELIN_Missions.tdm"), Path.Combine(Root, "DB/VELRELIN_Missions.db"))
        MD_VELRELIN_Vars.VELRELIN_start = False
        MD_VELRELIN_Vars.AzMissions = 1
        MD_VELRELIN_Vars.Ar_Missions = New Object(1, 27) {}
        MD_VELRELIN_Vars.Ar_Missions(0, 1) = 523121911
        MD_VELRELIN_Vars.Ar_Missions(0, 4) = "ALPHA;BETA;GAMMA"
        MD_VELRELIN_Vars.Ar_Missions(0, 5) = 42
        MD_VELRELIN_Vars.ShipDestination.Destination.MissionID = 1
        MD_VELRELIN_Vars.Current.StarName = "DELTA"
        Feed("{ ""timestamp"":""2026-12-14T10:00:00Z"", ""event"":""DataScanned"", ""Type"":""TouristBeacon"" }")
        MD_VELRELIN_Vars.ShipDestination.Destination.MissionID = 0

        Assert.Equal(42, CInt(MD_VELRELIN_Vars.Ar_Missions(0, 5)))
    End Sub

    ' The program's databases made from its templates, with Galileo at Sol registered as market 1 and the
    ' given mask of the ship types stored there.
    Sub DatabasesWithGalileo(storedShipTypes As Integer)
        My.Computer.FileSystem.CopyDirectory(Path.Combine(StartRulesTests.BuildDir(), "TDM"), Path.Combine(Root, "TDM"))
        Directory.CreateDirectory(Path.Combine(Root, "DB"))
        Ablauf_Startprozedur.Check_Databases()
        Using con As New Data.SQLite.SQLiteConnection("Data Source=" & Path.Combine(Root, "DB/VELRELIN_RMarkets.db") & ";")
            con.Open()
            Dim cmd As New Data.SQLite.SQLiteCommand("INSERT INTO public_Markets VALUES (1, 'GALILEO', 1, 'SOL', 0, 0, 0, 0, 500, 46300, '10:00:00', 0, 0, 0, 0, 0, 0, 0, 0, 0, @ships, '', 0, 0, 0, '', '', '', '', '', 0, 1, 0, 46300, 0, 0, '', 128016640, '', '')", con)
            cmd.Parameters.AddWithValue("@ships", storedShipTypes)
            cmd.ExecuteNonQuery()
        End Using
        MD_SQLite_Database_Access.DB_RegMarkets_IMPORT()
    End Sub

    ' Docked at Galileo, a station the program knows (the dock leaves its names and row as the current market), the
    ' game writes Outfitting.json beside the journal and an Outfitting line: the station's row keeps the game's IDs
    ' of the modules sold there, and its outfitting list finds each of them among the outfitting types.
    <Fact>
    Sub Outfitting_StoresTheDockedStationsModulesByTheirGameIDs()
        DatabasesWithGalileo(0)
        MD_Import_DBs.IMP_LOG_OutfitTypes()
        MD_Language.CL_Preprocess()
        File.Copy(StartRulesTests.RepoDir("stubs/game/Saved Games/Frontier Developments/Elite Dangerous/Outfitting.json"), Path.Combine(Root, "Outfitting.json"))
        MD_VELRELIN_Vars.SGPath = Root
        MD_VELRELIN_Vars.VELRELIN_start = False
        MD_VELRELIN_Vars.ProcessJournals = False ' the running program's mode, in which it reads Outfitting.json
        MD_VELRELIN_Vars.IsSavingFile = True ' player.data, saved after each line in that mode, is left alone here
        MD_VELRELIN_Vars.Outfitting_Updated = False
        MD_VELRELIN_Vars.Current.MarketID = 1 : MD_VELRELIN_Vars.Current.MarketName = "GALILEO" : MD_VELRELIN_Vars.Current.StarName = "SOL"
        Feed("{ ""timestamp"":""2026-12-14T12:10:05Z"", ""event"":""Outfitting"", ""MarketID"":128016640, ""StationName"":""Galileo"", ""StarSystem"":""Sol"" }")
        MD_VELRELIN_Vars.IsSavingFile = False

        MD_Market_Data.Set_MarketOutfit(1)
        Dim names = Enumerable.Range(1, MD_VELRELIN_Vars.AzMarketOutfit).Select(Function(i) MD_VELRELIN_Vars.Ar_MarketOutfit(i, 2) & " " & MD_VELRELIN_Vars.Ar_MarketOutfit(i, 3))
        Assert.Equal({"STANDARD FRAME SHIFT DRIVE", "STANDARD POWER PLANT", "HARDPOINT PULSE LASER", "INTERNAL FUEL SCOOP", "STANDARD LIGHTWEIGHT ALLOY"}, names)
        MD_SQLite_Database_Access.DB_RegMarkets_IMPORT()
        Assert.Equal("128064103,128064033,128049381,128666644,128049250", MD_VELRELIN_Vars.Ar_DBRegMarkets(1, 39))
    End Sub

    ' A voucher handed in and fines paid through a broker: the journal's BrokerPercentage is a percentage of
    ' the sum, so the broker keeps 25 of every 100 credits of the vouchers and takes 25 more on every 100 of fines.
    <Fact>
    Sub BrokerPercentage_IsAPercentOfTheVouchersAndOfTheFines()
        Directory.CreateDirectory(Path.Combine(Root, "DB"))
        File.Copy(Path.Combine(StartRulesTests.BuildDir(), "TDM/VELRELIN_History.tdm"), Path.Combine(Root, "DB/VELRELIN_History.db"))
        MD_VELRELIN_Vars.VELRELIN_start = False
        MD_VELRELIN_Vars.EveRep.RewardsPaid = False
        MD_VELRELIN_Vars.AzBounty = 0
        MD_VELRELIN_Vars.Player.BalanceBounty = 0
        MD_VELRELIN_Vars.Player.BalanceFine = 0
        MD_VELRELIN_Vars.Session_Bounty = 0
        MD_VELRELIN_Vars.Session_Fine = 0
        Feed("{ ""timestamp"":""2026-12-14T10:00:00Z"", ""event"":""RedeemVoucher"", ""Type"":""bounty"", ""Amount"":1500, ""Factions"":[ { ""Faction"":""Jet Corp."", ""Amount"":1200 }, { ""Faction"":""Bee Scouts"", ""Amount"":800 } ], ""BrokerPercentage"":25.000000 }",
             "{ ""timestamp"":""2026-12-14T10:01:00Z"", ""event"":""PayFines"", ""Amount"":400, ""AllFines"":true, ""ShipID"":1, ""BrokerPercentage"":25.000000 }")

        Assert.Equal(1500D, MD_VELRELIN_Vars.Player.BalanceBounty)
        Assert.Equal(1500D, MD_VELRELIN_Vars.Session_Bounty)
        Assert.Equal(500D, MD_VELRELIN_Vars.Player.BalanceFine)
        Assert.Equal(500D, MD_VELRELIN_Vars.Session_Fine)
        Assert.Equal(11000D, MD_VELRELIN_Vars.Player.BalanceTotal)
    End Sub

    ' Rank (at each start) and Promotion give the journal's level, 0 for Harmless or Penniless, which reads row
    ' level + 1 of the rank table; a rise against what the player had gets a notice, as does a Progress rise.
    <Fact>
    Sub Ranks_ReadTheRowAboveTheJournalLevelAndARiseGetsANotice()
        My.Computer.FileSystem.CopyDirectory(Path.Combine(StartRulesTests.BuildDir(), "TDM"), Path.Combine(Root, "TDM"))
        Directory.CreateDirectory(Path.Combine(Root, "DB"))
        Ablauf_Startprozedur.Check_Databases()
        MD_Import_DBs.IMP_RoleRanks()
        MD_Import_DBs.IMP_FactionRank()
        MD_VELRELIN_Vars.VELRELIN_LanguageID = 0
        MD_Language.CL_Preprocess()
        MD_VELRELIN_Vars.VELRELIN_start = False
        MD_VELRELIN_Vars.EventReporter = False
        MD_VELRELIN_Vars.EveRep.Progress = True
        With MD_VELRELIN_Vars.Player
            .CombatRankLevel = 1 : .TradeRankLevel = 1 : .ExploreRankLevel = 1 : .EmpireRankLevel = 0 : .FederationRankLevel = 0
            .CombatRankValue = 10 : .TradeRankValue = 0 : .ExploreRankValue = 0 : .EmpireRankValue = 0 : .FederationRankValue = 0
        End With
        Dim log = Global.Trade_Computer_Extension.My.MyProject.Forms.Panel_EventReporter.Event_Log
        log.Items.Clear()
        Feed("{ ""timestamp"":""2026-12-14T10:00:00Z"", ""event"":""Rank"", ""Combat"":2, ""Trade"":0, ""Explore"":1, ""Empire"":0, ""Federation"":0, ""CQC"":0 }",
             "{ ""timestamp"":""2026-12-14T10:00:01Z"", ""event"":""Progress"", ""Combat"":40, ""Trade"":0, ""Explore"":0, ""Empire"":0, ""Federation"":0, ""CQC"":0 }",
             "{ ""timestamp"":""2026-12-14T10:02:00Z"", ""event"":""Promotion"", ""Combat"":3 }",
             "{ ""timestamp"":""2026-12-14T10:03:00Z"", ""event"":""Promotion"", ""Trade"":1 }")
        MD_VELRELIN_Vars.EveRep.Progress = False

        Assert.Equal(4, MD_VELRELIN_Vars.Player.CombatRankLevel)
        Assert.Equal("COMPETENT", MD_VELRELIN_Vars.Player.CombatRank.ToUpperInvariant())
        Assert.Equal(2, MD_VELRELIN_Vars.Player.TradeRankLevel)
        Assert.Equal("MOSTLY PENNILESS", MD_VELRELIN_Vars.Player.TradeRank.ToUpperInvariant())
        Assert.Equal("MOSTLY AIMLESS", MD_VELRELIN_Vars.Player.ExploreRank.ToUpperInvariant())
        Assert.Equal({"COMBAT RANK PROMOTION", "EXPLORER RANK PROMOTION", "COMBAT RANK PROGRESS", "COMBAT RANK PROMOTION", "TRADE RANK PROMOTION"},
                     log.Items.Cast(Of String)().Select(Function(s) s.Substring(s.IndexOf(": ") + 2)))
    End Sub

    ' The Statistics entry as the sample in MD_Journal.StatisticsEvent shows it, Time_Played as duration text: it is kept as
    ' seconds, and the blocks after Exploration are still stored, bounties received apart from bounties claimed.
    <Fact>
    Sub Statistics_WithTimePlayedAsDurationText_StoresItAndTheLaterBlocks()
        MD_VELRELIN_Vars.Stats.TimePlayed = 0
        MD_VELRELIN_Vars.Stats.SystemsVisited = 0
        MD_VELRELIN_Vars.Stats.PassengerBulk = 0
        Feed("{ ""timestamp"":""2026-12-14T10:00:00Z"", ""event"":""Statistics"", ""Exploration"":{ ""Systems_Visited"":266.0, ""Exploration_Profits"":101685.0, ""Greatest_Distance_From_Start"":58.040329, ""Time_Played"":""PT2677H34M46S"" }, " &
             """Combat"":{ ""Bounties_Claimed"":12.0 }, ""Crime"":{ ""Bounties_Received"":3.0 }, " &
             """Passengers"":{ ""Passengers_Missions_Bulk"":1.0, ""Passengers_Missions_VIP"":1.0, ""Passengers_Missions_Delivered"":2.0, ""Passengers_Missions_Ejected"":4.0 } }")

        Assert.Equal(266D, MD_VELRELIN_Vars.Stats.SystemsVisited)
        Assert.Equal(2677D * 3600 + 34 * 60 + 46, MD_VELRELIN_Vars.Stats.TimePlayed)
        Assert.Equal(1D, MD_VELRELIN_Vars.Stats.PassengerBulk)
        Assert.Equal({12D, 3D}, {MD_VELRELIN_Vars.Stats.BountiesClaimed, MD_VELRELIN_Vars.Stats.Bounties})
    End Sub

    ' Galileo keeps a stored Cobra MkIII (type 3) and Adder (type 7): market mask 2^3 + 2^7 = 136. Storing the
    ' flown Cobra there when buying an Anaconda leaves the mask as it is; selling the stored Adder from the
    ' Anaconda clears the Adder's bit, and the Adder leaves the commander's ship list.
    <Fact>
    Sub StoredShips_KeepOneBitPerTypeAndASaleClearsTheSoldShipsType()
        DatabasesWithGalileo(136)
        MD_Import_DBs.IMP_ShipTypes()
        MD_VELRELIN_Vars.VELRELIN_start = False
        MD_VELRELIN_Vars.EDMC.ServiceActivated = False
        MD_VELRELIN_Vars.EveRep.BuyItems = False : MD_VELRELIN_Vars.EveRep.SellItems = False
        MD_VELRELIN_Vars.Current.MarketID = 1 : MD_VELRELIN_Vars.Current.StarID = 1 : MD_VELRELIN_Vars.Current.Registered = True
        MD_VELRELIN_Vars.CurrentShip.ShipID = 1 : MD_VELRELIN_Vars.CurrentShip.ShipTypeID = 3
        MD_VELRELIN_Vars.ShipTime = Date.UtcNow
        MD_VELRELIN_Vars.Ar_PlayerShips = New Object(3, 8) {}
        For Each ship In {(1, 1, 3), (2, 2, 7), (3, 3, 3)}
            MD_VELRELIN_Vars.Ar_PlayerShips(ship.Item1, 1) = ship.Item2
            MD_VELRELIN_Vars.Ar_PlayerShips(ship.Item1, 2) = ship.Item3
            MD_VELRELIN_Vars.Ar_PlayerShips(ship.Item1, 8) = 0
        Next
        MD_VELRELIN_Vars.AzPlayerShips = 3
        Feed("{ ""timestamp"":""2026-12-14T10:00:00Z"", ""event"":""ShipyardBuy"", ""ShipType"":""anaconda"", ""ShipPrice"":1000, ""StoreOldShip"":""CobraMkIII"", ""StoreShipID"":1, ""MarketID"":128016640 }",
             "{ ""timestamp"":""2026-12-14T10:01:00Z"", ""event"":""ShipyardSell"", ""ShipType"":""adder"", ""SellShipID"":2, ""ShipPrice"":200, ""MarketID"":128016640 }")

        Assert.Equal(8D, CDec(MD_VELRELIN_Vars.Ar_DBRegMarkets(1, 21)))
        MD_SQLite_Database_Access.DB_RegMarkets_IMPORT()
        Assert.Equal(8D, CDec(MD_VELRELIN_Vars.Ar_DBRegMarkets(1, 21)))
        Assert.Equal({1, 3}, Enumerable.Range(1, MD_VELRELIN_Vars.AzPlayerShips).Select(Function(i) CInt(MD_VELRELIN_Vars.Ar_PlayerShips(i, 1))))
        Assert.Equal(9200D, MD_VELRELIN_Vars.Player.BalanceTotal)
    End Sub

    ' On the rebuy screen in his Cobra, the commander sells his Adder stored at Galileo: the Adder's
    ' bit leaves the station's mask and the Cobra's stays.
    <Fact>
    Sub SellShipOnRebuy_OfAStoredShip_ClearsTheSoldShipsType()
        DatabasesWithGalileo(136)
        MD_Import_DBs.IMP_ShipTypes()
        MD_VELRELIN_Vars.VELRELIN_start = False
        MD_VELRELIN_Vars.EveRep.SellItems = False
        MD_VELRELIN_Vars.Current.StarID = 1
        MD_VELRELIN_Vars.CurrentShip.ShipTypeID = 3
        MD_VELRELIN_Vars.Ar_StationBubble = {1}
        Feed("{ ""timestamp"":""2026-12-14T10:00:00Z"", ""event"":""SellShipOnRebuy"", ""ShipType"":""adder"", ""SellShipId"":2, ""ShipPrice"":200 }")

        Assert.Equal(8D, CDec(MD_VELRELIN_Vars.Ar_DBRegMarkets(1, 21)))
        MD_SQLite_Database_Access.DB_RegMarkets_IMPORT()
        Assert.Equal(8D, CDec(MD_VELRELIN_Vars.Ar_DBRegMarkets(1, 21)))
    End Sub

    ' The commander leaves his Cobra, stored in his ship list as its Loadout wrote it, and embarks
    ' again: the Embark entry names the ship by its ID alone, and the current ship takes its ID, name,
    ' ident, mass, cargo and jump range from the store.
    <Fact>
    Sub Embark_InAStoredShip_TakesItsIDNameIdentAndFiguresFromTheStore()
        MD_VELRELIN_Vars.VELRELIN_start = False
        MD_VELRELIN_Vars.Ar_ShipData = {Nothing, "{ ""timestamp"":""2026-12-14T12:00:02Z"", ""event"":""Loadout"", ""Ship"":""cobramkiii"", ""ShipID"":1, ""ShipName"":""Test Ship"", ""ShipIdent"":""TS-01"", ""UnladenMass"":250.5, ""CargoCapacity"":16, ""MaxJumpRange"":18.5, ""FuelCapacity"":{ ""Main"":16.0, ""Reserve"":0.49 }, ""ShipTypeID"":3, ""MinJump"":16.4, ""Rebuy"":17500, ""Modules"":[] }"}
        MD_VELRELIN_Vars.CurrentShip.ShipID = 1 : MD_VELRELIN_Vars.CurrentShip.ShipName = "TEST SHIP" : MD_VELRELIN_Vars.CurrentShip.ShipIdent = "TS-01"
        MD_VELRELIN_Vars.CurrentShip.ShipSize = 0 : MD_VELRELIN_Vars.CurrentShip.CargoSize = 0 : MD_VELRELIN_Vars.CurrentShip.JumpMaxRange = 0
        Feed("{ ""timestamp"":""2026-12-14T10:00:00Z"", ""event"":""Disembark"", ""SRV"":false, ""Taxi"":false, ""Multicrew"":false, ""ID"":1, ""StarSystem"":""Sol"", ""SystemAddress"":10477373803, ""Body"":""Earth"", ""BodyID"":3, ""OnStation"":false, ""OnPlanet"":true }",
             "{ ""timestamp"":""2026-12-14T10:05:00Z"", ""event"":""Embark"", ""SRV"":false, ""Taxi"":false, ""Multicrew"":false, ""ID"":1, ""StarSystem"":""Sol"", ""SystemAddress"":10477373803, ""Body"":""Earth"", ""BodyID"":3, ""OnStation"":false, ""OnPlanet"":true }")

        Assert.Equal(1L, CLng(MD_VELRELIN_Vars.CurrentShip.ShipID))
        Assert.Equal("TEST SHIP", MD_VELRELIN_Vars.CurrentShip.ShipName)
        Assert.Equal("TS-01", MD_VELRELIN_Vars.CurrentShip.ShipIdent)
        Assert.Equal({250.5, 16.0, 18.5}, {CDbl(MD_VELRELIN_Vars.CurrentShip.ShipSize), CDbl(MD_VELRELIN_Vars.CurrentShip.CargoSize), CDbl(MD_VELRELIN_Vars.CurrentShip.JumpMaxRange)})
    End Sub

    ' A touchdown the commander flies moves the location to the body named, whether or not flight notices are on.
    <Fact>
    Sub Touchdown_WithFlightNoticesOff_StillSetsTheLocation()
        MD_VELRELIN_Vars.VELRELIN_start = False
        MD_VELRELIN_Vars.EveRep.Flight = False
        MD_VELRELIN_Vars.Current.ShipState = "IN FLIGHT"
        MD_VELRELIN_Vars.Current.StarName = "SOL" : MD_VELRELIN_Vars.Current.BodyName = "EARTH" : MD_VELRELIN_Vars.Current.BodyID = 3
        Feed("{ ""timestamp"":""2026-12-14T10:00:00Z"", ""event"":""Touchdown"", ""PlayerControlled"":true, ""Latitude"":12.5, ""Longitude"":-40.25, ""NearestDestination"":"""", ""StarSystem"":""Wregoe AB-C d1-23"", ""SystemAddress"":123, ""Body"":""Wregoe AB-C d1-23 A 1"", ""BodyID"":7, ""OnStation"":false, ""OnPlanet"":true }")

        Assert.Equal("WREGOE AB-C D1-23", MD_VELRELIN_Vars.Current.StarName)
        Assert.Equal("WREGOE AB-C D1-23 A 1", MD_VELRELIN_Vars.Current.BodyName)
        Assert.Equal(7, MD_VELRELIN_Vars.Current.BodyID)
    End Sub

    ' An exploration runs, its record for Sol holds notes, and the commander analyses a plant in a system the
    ' exploration has no record for: the notes of the record last worked on stay as they were.
    <Fact>
    Sub ScanOrganic_InASystemTheExplorationLacks_LeavesTheLastRecordsNotes()
        Directory.CreateDirectory(Path.Combine(Root, "DB"))
        File.Copy(Path.Combine(StartRulesTests.BuildDir(), "TDM/VELRELIN_Explorations.tdm"), Path.Combine(Root, "DB/VELRELIN_Explorations.db"))
        Dim notes = "SOL A 1:" & Environment.NewLine & "Bacterium"
        Using con As New Data.SQLite.SQLiteConnection("Data Source=" & Path.Combine(Root, "DB/VELRELIN_Explorations.db") & ";")
            con.Open()
            Dim cmd As New Data.SQLite.SQLiteCommand("INSERT INTO public_Explorations VALUES ('TRIP', 1, 'SOL', 0, '2026-12-14', '09:00:00', 16, 0, 0, 0, 0, 0, '', '', 1, '1', 0, @notes)", con)
            cmd.Parameters.AddWithValue("@notes", notes)
            cmd.ExecuteNonQuery()
        End Using
        Dim rows = MD_Query.Get_ExplorationData("TRIP")
        For e As Integer = 1 To 18
            MD_VELRELIN_Vars.ExploreData(e) = rows(1, e)
        Next
        MD_VELRELIN_Vars.VELRELIN_start = False
        MD_VELRELIN_Vars.EveRep.Scan = False
        MD_VELRELIN_Vars.AzCartoBodies = 0
        MD_VELRELIN_Vars.Player.ExplorationActive = True
        MD_VELRELIN_Vars.Player.ExplorationName = "TRIP"
        MD_VELRELIN_Vars.Current.StarID = 9 : MD_VELRELIN_Vars.Current.StarName = "ALPHA CENTAURI" : MD_VELRELIN_Vars.Current.BodyName = "ALPHA CENTAURI A 1"
        Feed("{ ""timestamp"":""2026-12-14T10:00:00Z"", ""event"":""ScanOrganic"", ""ScanType"":""Analyse"", ""Genus"":""$Codex_Ent_Bacterial_Genus_Name;"", ""Genus_Localised"":""Bacterium"", ""Species"":""$Codex_Ent_Bacterial_01_Name;"", ""Species_Localised"":""Bacterium Aurasus"", ""Variant"":""$Codex_Ent_Bacterial_01_Teal_Name;"", ""Variant_Localised"":""Bacterium Aurasus - Teal"", ""SystemAddress"":123, ""Body"":7 }")

        MD_VELRELIN_Vars.Player.ExplorationActive = False

        Assert.Equal(notes, CStr(MD_Query.Get_ExplorationData("TRIP")(1, 18)))
    End Sub

    ' An engineer's craft with Iron 3 and Nickel 2, materials the commander holds 5 of each: the
    ' materials go down by their counts and the cargo in use stays, as materials take no cargo space.
    <Fact>
    Sub EngineerCraft_WithMaterialIngredients_LowersTheMaterialsAndNotTheCargo()
        Dim kept = {MD_VELRELIN_Vars.Ar_Materials, MD_VELRELIN_Vars.Ar_CargoMats}
        Dim keptCounts = {MD_VELRELIN_Vars.AzGoods, MD_VELRELIN_Vars.AzRares, MD_VELRELIN_Vars.AzMaterials, MD_VELRELIN_Vars.AzCargoMats}
        Try
            MD_VELRELIN_Vars.AzGoods = 0 : MD_VELRELIN_Vars.AzRares = 0
            MD_VELRELIN_Vars.Ar_Materials = New Object(2, 3) {}
            MD_VELRELIN_Vars.Ar_Materials(1, 1) = 26 : MD_VELRELIN_Vars.Ar_Materials(1, 3) = "Iron"
            MD_VELRELIN_Vars.Ar_Materials(2, 1) = 29 : MD_VELRELIN_Vars.Ar_Materials(2, 3) = "Nickel"
            MD_VELRELIN_Vars.AzMaterials = 2
            MD_VELRELIN_Vars.Ar_CargoMats = New Object(1, 3) {}
            MD_VELRELIN_Vars.Ar_CargoMats(0, 1) = 26 : MD_VELRELIN_Vars.Ar_CargoMats(0, 3) = 5
            MD_VELRELIN_Vars.Ar_CargoMats(1, 1) = 29 : MD_VELRELIN_Vars.Ar_CargoMats(1, 3) = 5
            MD_VELRELIN_Vars.AzCargoMats = 2
            MD_VELRELIN_Vars.VELRELIN_start = True
            MD_VELRELIN_Vars.EveRep.Cargo = False
            MD_VELRELIN_Vars.CurrentShip.CargoUsed = 8
            Feed("{ ""timestamp"":""2026-12-14T10:00:00Z"", ""event"":""EngineerCraft"", ""Engineer"":""Felicity Farseer"", ""EngineerID"":300100, ""Blueprint"":""FSD_LongRange"", ""Level"":1, ""Ingredients"":[ { ""Name"":""iron"", ""Count"":3 }, { ""Name"":""nickel"", ""Count"":2 } ] }")

            Assert.Equal({2, 3}, {CInt(MD_VELRELIN_Vars.Ar_CargoMats(0, 3)), CInt(MD_VELRELIN_Vars.Ar_CargoMats(1, 3))})
            Assert.Equal(8, CInt(MD_VELRELIN_Vars.CurrentShip.CargoUsed))
        Finally
            MD_VELRELIN_Vars.Ar_Materials = kept(0) : MD_VELRELIN_Vars.Ar_CargoMats = kept(1)
            MD_VELRELIN_Vars.AzGoods = keptCounts(0) : MD_VELRELIN_Vars.AzRares = keptCounts(1) : MD_VELRELIN_Vars.AzMaterials = keptCounts(2) : MD_VELRELIN_Vars.AzCargoMats = keptCounts(3)
            MD_VELRELIN_Vars.VELRELIN_start = False
        End Try
    End Sub

    ' The interface hidden by the program (not by the commander) on the main panel, with auto hide on:
    ' an interdiction escaped shows it again, as on the classic panel.
    <Fact>
    Sub EscapeInterdiction_WithTheInterfaceHiddenByAutoHide_ShowsItAgain()
        Dim mainUI = Global.Trade_Computer_Extension.My.MyProject.Forms.Panel_MainUI
        Dim kept = {MD_VELRELIN_Vars.AutoHide_UI, MD_VELRELIN_Vars.Show_Summary, MD_VELRELIN_Vars.Show_Cargo, MD_VELRELIN_Vars.Show_Waypoint}
        Dim keptPanels = MD_VELRELIN_Vars.Ar_DBPanel
        ' The panel counts as shown; its own start is left out here.
        Dim shown = GetType(Control).GetField("is_visible", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        MD_VELRELIN_Vars.Ar_DBPanel = New Object(20, 7) {}
        MD_VELRELIN_Vars.Ar_DBPanel(1, 6) = 100
        MD_VELRELIN_Vars.ClassicUI = False
        MD_VELRELIN_Vars.VELRELIN_start = False
        MD_VELRELIN_Vars.EveRep.Flight = False
        MD_VELRELIN_Vars.Show_Summary = False : MD_VELRELIN_Vars.Show_Cargo = False : MD_VELRELIN_Vars.Show_Waypoint = False
        MD_VELRELIN_Vars.AutoHide_UI = True
        MD_VELRELIN_Vars.Main_Hide = True : MD_VELRELIN_Vars.Auto_Main_hide = True
        mainUI.Opacity = 0
        shown.SetValue(mainUI, True)
        Dim stillHidden As Boolean
        Try
            Feed("{ ""timestamp"":""2026-12-14T10:00:00Z"", ""event"":""EscapeInterdiction"", ""Interdictor"":""Jet Corp."", ""IsPlayer"":false }")
            stillHidden = MD_VELRELIN_Vars.Auto_Main_hide
        Finally
            shown.SetValue(mainUI, False)
            MD_VELRELIN_Vars.AutoHide_UI = kept(0) : MD_VELRELIN_Vars.Show_Summary = kept(1) : MD_VELRELIN_Vars.Show_Cargo = kept(2) : MD_VELRELIN_Vars.Show_Waypoint = kept(3)
            MD_VELRELIN_Vars.Ar_DBPanel = keptPanels
            MD_VELRELIN_Vars.Main_Hide = False : MD_VELRELIN_Vars.Auto_Main_hide = False
        End Try

        Assert.Equal(1.0, mainUI.Opacity, 2)
        Assert.False(stillHidden)
    End Sub

    ' At the start, the journals begun at or after the last processed time are replayed once the
    ' commander agrees, from the oldest of them to the newest, here the second part of a session
    ' named in the dated form; the journal processed before is not read again.
    <Fact>
    Sub UnprocessedJournals_AreReplayedUpToTheNewestWhenTheCommanderAgrees()
        Dim folder = Path.Combine(Root, "Journals")
        Directory.CreateDirectory(folder)
        Dim leave = Function(time As String) "{ ""timestamp"":""" & time & """, ""event"":""LeaveBody"", ""StarSystem"":""Sol"", ""SystemAddress"":10477373803, ""Body"":""Earth"", ""BodyID"":3 }"
        File.WriteAllLines(Path.Combine(folder, "Journal.2026-12-10T100000.01.log"), {leave("2026-12-10T10:01:00Z")})
        File.WriteAllLines(Path.Combine(folder, "Journal.2026-12-13T100000.01.log"), {leave("2026-12-13T10:01:00Z")})
        File.WriteAllLines(Path.Combine(folder, "Journal.2026-12-13T100000.02.log"), {leave("2026-12-13T12:01:00Z")})
        MD_VELRELIN_Vars.SGPath = folder
        MD_VELRELIN_Vars.VELRELIN_start = True
        MD_VELRELIN_Vars.abort = False
        MD_VELRELIN_Vars.LastTimeStampProcessed = New Date(2026, 12, 12, 0, 0, 0)
        ' player.data, saved after each journal, is left out here: a save in progress skips the others.
        MD_VELRELIN_Vars.IsSavingFile = True

        ' The question is answered Yes as soon as it shows.
        Dim t As New Windows.Forms.Timer With {.Interval = 200}
        AddHandler t.Tick, Sub()
                               Dim question = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(f) f.Visible AndAlso f.Text = "REQUEST")
                               If question IsNot Nothing Then
                                   t.Stop()
                                   question.Controls.OfType(Of Button)().First(Function(b) b.Text.Replace("&", "") = "Yes").PerformClick()
                               End If
                           End Sub
        t.Start()
        Scan_Elite.UP_Journals_detect()
        t.Stop()
        MD_VELRELIN_Vars.IsSavingFile = False
        MD_VELRELIN_Vars.VELRELIN_start = False

        Assert.Equal(New Date(2026, 12, 13, 12, 1, 0), MD_VELRELIN_Vars.LastTimeStampProcessed)
    End Sub

End Class
