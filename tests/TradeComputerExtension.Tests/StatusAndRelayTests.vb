' The files the program watches while it runs: the game's Status.json, and the relay's dumps and
' timestamp in DUMP, read through the program's own readers.
<Collection("Main program state")>
Public Class StatusAndRelayTests

    ReadOnly Root As String = Path.Combine(Path.GetTempPath(), "statustest_" & Guid.NewGuid().ToString("N"))
    ReadOnly Dump As String = Path.Combine(Root, "DUMP")

    Sub New()
        Directory.CreateDirectory(Dump)
        MD_VELRELIN_Vars.AppPath = Root
        MD_VELRELIN_Vars.SGPath = Root
        MD_VELRELIN_Vars.VELRELIN_start = False
        MD_VELRELIN_Vars.EDDB_Breaker = False
    End Sub

    Sub WriteStatus(json As String)
        File.WriteAllText(Path.Combine(Root, "Status.json"), json)
        MD_StatusTracker.ShipStatus_ReadFile()
    End Sub

    <Fact>
    Sub ShipStatus_DecodesTheFlags_JumpClearsSupercruise_AndAnEmptyOrPartlyWrittenFileKeepsTheState()
        ' Docked, landing gear, shields, planet near; on foot, in station.
        WriteStatus("{ ""timestamp"":""2026-12-14T10:00:00Z"", ""event"":""Status"", ""Flags"":" & (1 + 4 + 8 + 2 ^ 21) & ", ""Flags2"":9, ""LegalState"":""Clean"" }")
        Dim s = MD_VELRELIN_Vars.ShipState
        Assert.True(s.Docked And s.LandingGear And s.Shields And s.PlanetNear)
        Assert.False(s.Landed Or s.SuperCruise Or s.FSD_Jump)
        Assert.True(MD_VELRELIN_Vars.Current.OnFoot And MD_VELRELIN_Vars.Current.InStation)
        Assert.False(MD_VELRELIN_Vars.Current.InTaxi)
        Assert.True(MD_VELRELIN_Vars.Current.Planetary)
        Assert.Equal("CLEAN", s.LegalState)

        ' Supercruise, FSD charging and jumping at once: the jump wins.
        WriteStatus("{ ""Flags"":" & (2 ^ 4 + 2 ^ 17 + 2 ^ 30) & ", ""Flags2"":0 }")
        Assert.True(s.FSD_Jump)
        Assert.False(s.SuperCruise Or s.FSD_Charging Or s.Docked)
        Assert.False(MD_VELRELIN_Vars.Current.Planetary)

        WriteStatus("")
        Assert.True(s.FSD_Jump)

        ' A file read while the game is still writing it is dropped too, by this reader and the
        ' minimap's, which the watchers call on a pool thread.
        WriteStatus("{ ""timestamp"":""2026-12-14T10:00:01Z"", ""event"":""Status"", ""Flags"":1677")
        Assert.True(s.FSD_Jump)
        Using map As New Panel_Minimap()
            map.Tracker_Minimap = New FileSystemWatcher()
            map.MiniMapTracker_ReadFile()
        End Using
        Assert.True(s.FSD_Jump)
    End Sub

    ' Each line of a dump goes to the row of the star or market it names (column 18: system address,
    ' column 38: market ID), in the layout the relay writes; lines of unknown ones are passed over.
    <Fact>
    Sub RelayReaders_PutEachDumpLineAtTheRowOfItsStarOrMarket()
        Dim sol = "{""id64"":10477373803,""name"":""Sol"",""controllingPower"":""Jerome Archer""}"
        Dim lave = "{""id64"":3932277478106,""name"":""Lave""}"
        File.WriteAllLines(Path.Combine(Dump, "Systems.jsonl"), {sol, "{""id64"":1,""name"":""Elsewhere""}", lave})
        Dim galileo = "{""id"":128016640,""name"":""Galileo"",""type"":1}"
        File.WriteAllLines(Path.Combine(Dump, "Stations.jsonl"), {"{""id"":5,""name"":""Elsewhere""}", galileo})
        Dim price = "128016640:128049202,9401,9380,120:1734170400"
        File.WriteAllLines(Path.Combine(Dump, "Prices.csv"), {price, "5:128049202,1,1,1:1734170400"})

        MD_VELRELIN_Vars.AzDBStars = 2
        MD_VELRELIN_Vars.Ar_DBStars = New Object(2, 18) {}
        MD_VELRELIN_Vars.Ar_DBStars(1, 18) = "3932277478106"
        MD_VELRELIN_Vars.Ar_DBStars(2, 18) = "10477373803"
        Dim markets = New Object(2, 38) {}
        markets(1, 38) = "128016641"
        markets(2, 38) = "128016640"

        EXT_NorriVan.Init_REF_Systemdata()
        EXT_NorriVan.Init_REF_Stationdata(2, markets)
        EXT_NorriVan.Init_REF_PriceData(2, markets)

        Assert.Equal(lave, EXT_NorriVan.Ar_REF_Stardata(0))
        Assert.Equal(sol, EXT_NorriVan.Ar_REF_Stardata(1))
        Assert.Null(MD_VELRELIN_Vars.StationStr(0))
        Assert.Equal(galileo, MD_VELRELIN_Vars.StationStr(1))
        Assert.Null(MD_VELRELIN_Vars.PriceStr(0))
        Assert.Equal(price, MD_VELRELIN_Vars.PriceStr(1))
    End Sub

    ' The content of the star systems, as the relay's processing counts it again after an import:
    ' many stations (universal and regional markets) and locations in one system are all counted.
    <Fact>
    Sub SystemContent_CountsEveryMarketAndLocationOfASystem()
        Dim saved = {MD_VELRELIN_Vars.Ar_DBURegMarkets, MD_VELRELIN_Vars.Ar_DBRegMarkets, MD_VELRELIN_Vars.Ar_DBStore, MD_VELRELIN_Vars.Ar_SystemContent}
        Dim savedCounts = {MD_VELRELIN_Vars.AzDBURegMarkets, MD_VELRELIN_Vars.AzDBRegMarkets, MD_VELRELIN_Vars.AzStore, MD_VELRELIN_Vars.AzCartoBodies, MD_VELRELIN_Vars.AzDBStars}
        Const N = 20000
        Try
            MD_VELRELIN_Vars.AzDBStars = 4
            MD_VELRELIN_Vars.AzCartoBodies = 0
            MD_VELRELIN_Vars.AzDBURegMarkets = N : MD_VELRELIN_Vars.Ar_DBURegMarkets = New Object(N, 15) {}
            MD_VELRELIN_Vars.AzDBRegMarkets = N : MD_VELRELIN_Vars.Ar_DBRegMarkets = New Object(N, 36) {}
            MD_VELRELIN_Vars.AzStore = N : MD_VELRELIN_Vars.Ar_DBStore = New Object(N, 4) {}
            For j = 1 To N ' all in star 1, the markets Coriolis stations (type 1)
                MD_VELRELIN_Vars.Ar_DBURegMarkets(j, 3) = 1 : MD_VELRELIN_Vars.Ar_DBURegMarkets(j, 9) = 1
                MD_VELRELIN_Vars.Ar_DBRegMarkets(j, 3) = 1 : MD_VELRELIN_Vars.Ar_DBRegMarkets(j, 12) = 1
                MD_VELRELIN_Vars.Ar_DBStore(j, 4) = 1
            Next

            MD_L0_StarSystems.L0_Calc_StarSystem_Content()

            Dim c = MD_VELRELIN_Vars.Ar_SystemContent
            ' Unregistered, stations, regional markets, locations, all.
            Assert.Equal({N, 2 * N, N, N, 3 * N}, {CInt(c(1, 0)), CInt(c(1, 1)), CInt(c(1, 9)), CInt(c(1, 7)), CInt(c(1, 21))})
        Finally
            MD_VELRELIN_Vars.Ar_DBURegMarkets = saved(0) : MD_VELRELIN_Vars.Ar_DBRegMarkets = saved(1) : MD_VELRELIN_Vars.Ar_DBStore = saved(2) : MD_VELRELIN_Vars.Ar_SystemContent = saved(3)
            MD_VELRELIN_Vars.AzDBURegMarkets = savedCounts(0) : MD_VELRELIN_Vars.AzDBRegMarkets = savedCounts(1) : MD_VELRELIN_Vars.AzStore = savedCounts(2)
            MD_VELRELIN_Vars.AzCartoBodies = savedCounts(3) : MD_VELRELIN_Vars.AzDBStars = CInt(savedCounts(4))
        End Try
    End Sub

    Sub WriteTimestamp(at As Date)
        File.WriteAllLines(Path.Combine(Dump, "Timestamp.velrelin"), {at.ToOADate().ToString()}) ' as the relay writes it
    End Sub

    ' The rule Check_NorriVan_Update runs the relay by (itself it starts the relay process or the whole
    ' import, so it is left to the start test): an update is due when a dump or the timestamp is
    ' missing, or when the relay's data is from before 04:02 UTC of a past day; once taken, the same
    ' timestamp is not due again.
    <Fact>
    Sub RelayUpdateRule_DueWhenDumpsOrTimestampMissingOrDataFromAnEarlierDay()
        For Each f In {"Systems.jsonl", "Stations.jsonl", "Prices.csv", "Factions.csv"}
            File.WriteAllText(Path.Combine(Dump, f), "")
        Next
        Assert.False(MD_VELRELIN_Functions.RelayFileMissing())
        File.Delete(Path.Combine(Dump, "Prices.csv"))
        Assert.True(MD_VELRELIN_Functions.RelayFileMissing())

        MD_StatusTracker.Relay_ForceUpdate = False
        Assert.True(MD_VELRELIN_Functions.NewRelayUpdateRequired())
        Assert.True(MD_StatusTracker.Relay_ForceUpdate)

        MD_VELRELIN_Vars.LastRelayDownload = 0
        MD_StatusTracker.Relay_ForceUpdate = False
        WriteTimestamp(Date.UtcNow)
        Assert.False(MD_VELRELIN_Functions.NewRelayUpdateRequired())
        Assert.False(MD_StatusTracker.Relay_ForceUpdate)

        ' 21:28 of two days ago: a day fraction (0.8945) that the timestamp's single precision holds
        ' in more digits than two decimals.
        WriteTimestamp(Date.UtcNow.Date.AddDays(-2).AddHours(21.468))
        Assert.True(MD_VELRELIN_Functions.NewRelayUpdateRequired())
        Assert.True(MD_StatusTracker.Relay_ForceUpdate)
        Assert.False(MD_VELRELIN_Functions.NewRelayUpdateRequired())
    End Sub

End Class
