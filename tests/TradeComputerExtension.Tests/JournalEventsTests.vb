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
    ' MD_Journal.18 show it: reward and donation are booked, and the total keeps only the reward's rest.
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

    ' Docked at Galileo, a station the program knows (the dock leaves its names and row as the current market), the
    ' game writes Outfitting.json beside the journal and an Outfitting line: the station's row keeps the game's IDs
    ' of the modules sold there, and its outfitting list finds each of them among the outfitting types.
    <Fact>
    Sub Outfitting_StoresTheDockedStationsModulesByTheirGameIDs()
        My.Computer.FileSystem.CopyDirectory(Path.Combine(StartRulesTests.BuildDir(), "TDM"), Path.Combine(Root, "TDM"))
        Directory.CreateDirectory(Path.Combine(Root, "DB"))
        Ablauf_Startprozedur.Check_Databases()
        MD_Import_DBs.IMP_LOG_OutfitTypes()
        MD_Language.CL_Preprocess()
        Using con As New Data.SQLite.SQLiteConnection("Data Source=" & Path.Combine(Root, "DB/VELRELIN_RMarkets.db") & ";")
            con.Open()
            Call New Data.SQLite.SQLiteCommand("INSERT INTO public_Markets VALUES (1, 'GALILEO', 1, 'SOL', 0, 0, 0, 0, 500, 46300, '10:00:00', 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, '', 0, 0, 0, '', '', '', '', '', 0, 1, 0, 46300, 0, 0, '', 128016640, '', '')", con).ExecuteNonQuery()
        End Using
        MD_SQLite_Database_Access.DB_RegMarkets_IMPORT()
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

End Class
