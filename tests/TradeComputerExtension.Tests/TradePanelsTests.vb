' The trade panels' rules, through the program's own routines on databases made from its templates:
' the cargo valued from the game's names, the route search over markets read from the game's
' Market.json and the finder's market filter, the travel-time string, the distance of a waypoint
' leg read from NavRoute.json, and the scan protocol's list of scans.
<Collection("Main program state")>
Public Class TradePanelsTests

    ReadOnly Root As String = Path.Combine(Path.GetTempPath(), "tradetest_" & Guid.NewGuid().ToString("N"))

    Sub New()
        Directory.CreateDirectory(Root)
        My.Computer.FileSystem.CopyDirectory(Path.Combine(StartRulesTests.BuildDir(), "TDM"), Path.Combine(Root, "TDM"))
        Directory.CreateDirectory(Path.Combine(Root, "DB"))
        MD_VELRELIN_Vars.AppPath = Root
        MD_VELRELIN_Vars.SGPath = Root
        MD_VELRELIN_Vars.Player.Folder = Root
        MD_VELRELIN_Vars.VELRELIN_LanguageID = 0
        Ablauf_Startprozedur.Check_Databases()
        MD_Import_DBs.IMP_DBGoods()
        MD_Import_DBs.IMP_LANG_Goods()
        MD_Import_DBs.IMP_DBCategory()
        MD_Import_DBs.IMP_DBMarketType()
        MD_Import_DBs.IMP_LOG_Rares()
        MD_Import_DBs.IMP_LANG_Rares()
        MD_VELRELIN_Vars.AzMaterials = 0
    End Sub

    ' Cargo.json names a good by its journal name ("gold", "hydrogenfuel") and at times by its
    ' localised one; a name no table knows is kept at value 0.
    <Fact>
    Sub Cargo_IsValuedByTheGoodsJournalNames()
        File.WriteAllText(Path.Combine(Root, "Cargo.json"), "{ ""timestamp"":""2026-12-15T10:00:00Z"", ""event"":""Cargo"", ""Vessel"":""Ship"", ""Count"":7, ""Inventory"":[ " &
            "{ ""Name"":""gold"", ""Count"":4, ""Stolen"":0 }, { ""Name"":""hydrogenfuel"", ""Name_Localised"":""Hydrogen Fuel"", ""Count"":2, ""Stolen"":0 }, " &
            "{ ""Name"":""nosuchthing"", ""Count"":1, ""Stolen"":0 } ] }")
        Scan_Elite.Cargo_ReadFile()

        Dim rows = Enumerable.Range(1, MD_VELRELIN_Vars.AzCargo).Select(Function(i) String.Join("|", {2, 3, 6, 7}.Select(Function(c) CStr(MD_VELRELIN_Vars.Ar_Cargo(i, c))))).ToList()
        Assert.Equal({"5|188000|47000|GOLD", "1|220|110|HYDROGEN FUEL", "0|0|0|NOSUCHTHING"}, rows)
    End Sub

    Sub ReadMarket(marketID As Integer, star As String, station As String, items As String)
        MD_VELRELIN_Vars.Current.MarketID = marketID
        MD_VELRELIN_Vars.Current.StarName = star.ToUpperInvariant()
        MD_VELRELIN_Vars.Current.MarketName = station.ToUpperInvariant()
        File.WriteAllText(Path.Combine(Root, "Market.json"), "{ ""timestamp"":""" & Date.UtcNow.ToString("yyyy-MM-ddTHH:mm:ssZ") & """, ""event"":""Market"", ""MarketID"":" & (128000000 + marketID) &
            ", ""StationName"":""" & station & """, ""StationType"":""Coriolis"", ""StarSystem"":""" & star & """, ""Items"":[ " & items & " ] }")
        Scan_Elite.Market_ReadFile()
    End Sub

    ' The program's market table: market m at star m, named after its star, then the price matrix
    ' over the given station bubble.
    Sub RegisterMarkets(bubble As Integer(), ParamArray stars As String())
        MD_VELRELIN_Vars.AzDBRegMarkets = stars.Length
        MD_VELRELIN_Vars.Ar_DBRegMarkets = New Object(stars.Length, 40) {}
        For m = 1 To stars.Length
            Dim row = New Object() {Nothing, m, stars(m - 1) & " PORT", m, stars(m - 1), 0, 5, 4, 0, 100, 0, "", 1}
            For c = 1 To 12
                MD_VELRELIN_Vars.Ar_DBRegMarkets(m, c) = row(c)
            Next
            MD_VELRELIN_Vars.Ar_DBRegMarkets(m, 37) = ""
        Next
        MD_VELRELIN_Vars.Ar_StationBubble = bubble
        MD_VELRELIN_Vars.MatrixDataReady = False
        MD_L1_Commodities.L1_Calc_MatrixData()
    End Sub

    ' One item of Market.json: the game's ID of the good, its buy and sell price and the stock.
    Shared Function Item(edID As Long, buy As Integer, sell As Integer, stock As Integer) As String
        Return "{ ""id"":" & edID & ", ""Name"":""$x_name;"", ""BuyPrice"":" & buy & ", ""SellPrice"":" & sell & ", ""MeanPrice"":" & sell & ", ""Stock"":" & stock & ", ""Demand"":0, ""Rare"":false }"
    End Function

    ' Alpha and Beta, ten light years apart, with the prices the game gave in Market.json, and the
    ' route finder's good list made from them.
    Sub TwoMarketsTenLightYearsApart(alphaItems As String, betaItems As String)
        MD_VELRELIN_Vars.Current.StarID = 1
        MD_VELRELIN_Vars.AzDBStars = 2
        MD_VELRELIN_Vars.Ar_DBStars = New Object(2, 19) {}
        For s = 1 To 2
            MD_VELRELIN_Vars.Ar_DBStars(s, 1) = s
            MD_VELRELIN_Vars.Ar_DBStars(s, 3) = If(s = 1, 0, 10)
            MD_VELRELIN_Vars.Ar_DBStars(s, 4) = 0
            MD_VELRELIN_Vars.Ar_DBStars(s, 5) = 0
        Next
        MD_VELRELIN_Vars.Ar_StarDistance = New Object() {0, 0, 10}
        RegisterMarkets(New Integer() {1, 2}, "ALPHA", "BETA")
        ReadMarket(1, "Alpha", "Alpha Port", alphaItems)
        ReadMarket(2, "Beta", "Beta Port", betaItems)

        MD_VELRELIN_Vars.AutoSelect_Commodities = True
        MD_VELRELIN_Vars.Manual_Commodities = New List(Of Long)
        MD_VELRELIN_Vars.Filter_Salvage = False
        MD_VELRELIN_Vars.Filter_MiningResources = False
        MD_VELRELIN_Vars.PUnit = 100
        Using finder As New Panel_Route_Finder
            finder.Set_ComExclude()
        End Using
    End Sub

    ' The finder's search over the two markets; the one route found, by its twelve columns.
    Function FindTheRoute(contraband As Boolean) As String()
        MD_VELRELIN_Vars.All_Ana = False : MD_VELRELIN_Vars.All_Emp = False : MD_VELRELIN_Vars.All_All = False : MD_VELRELIN_Vars.All_Ind = False : MD_VELRELIN_Vars.All_Fed = False
        MD_VELRELIN_Vars.Pad_sml = False : MD_VELRELIN_Vars.Pad_med = False : MD_VELRELIN_Vars.Pad_lrg = False
        MD_VELRELIN_Vars.FPlanetary = True : MD_VELRELIN_Vars.FSpace = True
        MD_VELRELIN_Vars.Search_FinderRange = 50 : MD_VELRELIN_Vars.Station2Station = 50 : MD_VELRELIN_Vars.Distance2Star = 5000
        MD_VELRELIN_Vars.PAge = 9999 : MD_VELRELIN_Vars.PStock = 1 : MD_VELRELIN_Vars.PRoute = 100
        MD_VELRELIN_Vars.Filter_Contraband = contraband
        MD_L1_TradeStations.L1_Calc_Find_Routes()

        Assert.Equal(1, UBound(MD_VELRELIN_Vars.Ar_MarketList, 1) + 1)
        Return Enumerable.Range(1, 12).Select(Function(c) CStr(MD_VELRELIN_Vars.Ar_MarketList(0, c))).ToArray()
    End Function

    ' Two markets whose prices the game gave: the route finder's good list is made from the prices
    ' just read (the goods no market trades are left out), and its search finds the best round trip,
    ' here with the last good of the pool (Biowaste) on the way back.
    <Fact>
    Sub RouteFinder_FindsTheBestRoundTripBetweenTwoMarketsReadFromTheGame()
        ' Gold pays 2,000 one way; coffee 700 or biowaste 1,460 the other: the best trip pays 3,460.
        TwoMarketsTenLightYearsApart(String.Join(", ", Item(128049154, 40000, 39000, 500), Item(128049189, 0, 1900, 0), Item(128049241, 0, 1500, 0)),
                                     String.Join(", ", Item(128049154, 0, 42000, 0), Item(128049189, 1200, 1100, 800), Item(128049241, 40, 30, 900)))
        Assert.Equal({1, 1, 1, 0, 0, 1, 1, 0}, MD_VELRELIN_Vars.Ar_Exclude.Skip(1).Take(8).ToArray())

        Assert.Equal({"1", "ALPHA PORT", "2", "BETA PORT", "5", "GOLD", "2000", "10", "8", "BIOWASTE", "1460", "3460"}, FindTheRoute(False))
    End Sub

    ' The same markets with tea, which Beta sells dear but no market buys for more than 50 over its
    ' lowest price: tea stays out of the good list. With the contraband filter on, each leg is
    ' matched against the list of the market it sells at, in that list's own form: Beta's by the
    ' program's good IDs (tea, 3), Alpha's by the game's IDs (biowaste), so coffee is the way back.
    <Fact>
    Sub RouteFinder_SellRangeAndContrabandListsOfBothForms()
        TwoMarketsTenLightYearsApart(String.Join(", ", Item(128049154, 40000, 39000, 500), Item(128049189, 0, 1900, 0), Item(128049241, 0, 1500, 0), Item(128049188, 1000, 900, 100)),
                                     String.Join(", ", Item(128049154, 0, 42000, 0), Item(128049189, 1200, 1100, 800), Item(128049241, 40, 30, 900), Item(128049188, 3000, 1050, 100)))
        Assert.Equal({1, 1, 1, 0, 0, 1, 1, 0}, MD_VELRELIN_Vars.Ar_Exclude.Skip(1).Take(8).ToArray())

        MD_VELRELIN_Vars.Ar_DBRegMarkets(1, 37) = "128049241"
        MD_VELRELIN_Vars.Ar_DBRegMarkets(2, 37) = "3"
        Assert.Equal({"1", "ALPHA PORT", "2", "BETA PORT", "5", "GOLD", "2000", "10", "4", "COFFEE", "700", "2700"}, FindTheRoute(True))
    End Sub

    ' The navigation panel's discount: a station selling below the mean price gets the difference,
    ' a station with no primary economy (column 7 = 0) gets 0, whichever of the four blocks takes
    ' it (here the last).
    <Fact>
    Sub StationDiscounts_AStationWithoutAnEconomyGetsNone()
        MD_VELRELIN_Vars.Current.StarID = 1
        MD_VELRELIN_Vars.ShipDestination.Filter.Commodities = False
        RegisterMarkets(New Integer() {1, 2, 3, 4}, "STAR 1", "STAR 2", "STAR 3", "STAR 4")
        For m = 1 To 4
            ReadMarket(m, "Star " & m, "Star " & m & " Port", Item(128049154, 30000, 39000, 500))
        Next
        MD_VELRELIN_Vars.Ar_DBRegMarkets(4, 7) = 0

        MD_L1_TradeStations.L1_Calc_TradeStation_Discounts()

        Assert.Equal({-9000, -9000, -9000, 0}, Enumerable.Range(1, 4).Select(Function(m) CInt(MD_VELRELIN_Vars.Ar_MarketDiscount(m))).ToArray())
    End Sub

    ' A looped route over three markets whose prices the game gave, priced at its second-to-last
    ' stop: row 1 gets the sell price, at row 1's market, of the good bought at the last stop.
    <Fact>
    Sub RoutePrices_TheClosingLegSellsAtTheFirstMarket()
        RegisterMarkets(Nothing, "STAR 1", "STAR 2", "STAR 3")

        ' Gold is bought at market 1, coffee at 2, biowaste at 3; markets 1 and 2 buy biowaste at 90 and 30.
        ReadMarket(1, "Star 1", "Star 1 Port", String.Join(", ", Item(128049154, 40000, 39000, 500), Item(128049241, 0, 90, 0)))
        ReadMarket(2, "Star 2", "Star 2 Port", String.Join(", ", Item(128049154, 0, 42000, 0), Item(128049189, 1200, 1100, 800), Item(128049241, 0, 30, 0)))
        ReadMarket(3, "Star 3", "Star 3 Port", String.Join(", ", Item(128049189, 0, 1900, 0), Item(128049241, 40, 20, 900)))

        ' The planner's rows: column 2 the market, column 7 the good bought there (gold 5, coffee 4, biowaste 8).
        MD_VELRELIN_Vars.AzTradeReg = 3
        MD_VELRELIN_Vars.Ar_TradeReg = New Object(4, 11) {}
        For r = 1 To 3
            MD_VELRELIN_Vars.Ar_TradeReg(r, 1) = r : MD_VELRELIN_Vars.Ar_TradeReg(r, 2) = r : MD_VELRELIN_Vars.Ar_TradeReg(r, 7) = {0, 5, 4, 8}(r) : MD_VELRELIN_Vars.Ar_TradeReg(r, 11) = 0
        Next
        MD_VELRELIN_Vars.SetLoop = True
        MD_HUD.Route_Price_check(2)

        Dim reg = MD_VELRELIN_Vars.Ar_TradeReg
        Assert.Equal({"1200", "1900", "40", "90"}, {CStr(reg(2, 8)), CStr(reg(3, 6)), CStr(reg(3, 8)), CStr(reg(1, 6))})
    End Sub

    ' The planner's travel time: past an hour it reads as hours and minutes, under an hour as
    ' minutes and seconds; the flight estimate (35 s a jump) is written the same way.
    <Fact>
    Sub TravelTime_ReadsAsHoursAndMinutesPastAnHour()
        Assert.Equal("~01:30 hours", MD_VELRELIN_Functions.Get_TimeFromSeconds(5400))
        Assert.Equal("~02:01 hours", MD_VELRELIN_Functions.Get_TimeFromSeconds(7300))
        Assert.Equal("~01:15 minutes", MD_VELRELIN_Functions.Get_TimeFromSeconds(75))
        MD_VELRELIN_Vars.CurrentShip.JumpMinRange = 10
        Assert.Equal("~01:30 hours", MD_VELRELIN_Functions.Get_FlightTimeString(0, 1550, 0))
    End Sub

    ' NavRoute.json, where the game puts it, names the current system and one the program has not
    ' seen: the new system is added as a star, and the leg to it has its distance.
    <Fact>
    Sub NavRoute_ALegToANewSystemHasItsDistance()
        MD_Import_DBs.IMP_LOG_StarTypes()
        ' The star table as the program reads it from its database: Sol, with the empty cells NULL.
        Dim known = New Object(0, 18) {}
        For c = 5 To 18
            known(0, c) = DBNull.Value
        Next
        known(0, 0) = 1 : known(0, 1) = "SOL" : known(0, 2) = 0.0 : known(0, 3) = 0.0 : known(0, 4) = 0.0 : known(0, 17) = 10477373803L
        MD_Tables.Initialize_StarTable(known)
        MD_VELRELIN_Vars.JournalScan = False
        MD_VELRELIN_Vars.Current.StarID = 0 ' no bubble around the current system to work out
        MD_VELRELIN_Vars.Player.Region_StarID = 0
        MD_VELRELIN_Vars.Ar_SystemContent = New Object(UBound(MD_VELRELIN_Vars.Ar_DBStars, 1), 5) {}

        Dim folder = MD_VELRELIN_Functions.GetFolder(KnownFolder.SavedGames).Replace("\", "/") & "/Frontier Developments/Elite Dangerous"
        Directory.CreateDirectory(folder)
        Dim navRoute = Path.Combine(folder, "NavRoute.json")
        Dim kept = If(File.Exists(navRoute), File.ReadAllText(navRoute), Nothing)
        Try
            File.WriteAllText(navRoute, "{ ""timestamp"":""2026-12-15T10:00:00Z"", ""event"":""NavRoute"", ""Route"":[ " &
                "{ ""StarSystem"":""Sol"", ""SystemAddress"":10477373803, ""StarPos"":[0.0,0.0,0.0], ""StarClass"":""G"" }, " &
                "{ ""StarSystem"":""Newfound"", ""SystemAddress"":99, ""StarPos"":[3.0,4.0,0.0], ""StarClass"":""K"" } ] }")
            Scan_Elite.RouteTracker_ReadFile()
        Finally
            If kept Is Nothing Then File.Delete(navRoute) Else File.WriteAllText(navRoute, kept)
        End Try

        Assert.Equal(2, MD_VELRELIN_Vars.Waypoints.Count)
        Assert.Equal(2, MD_VELRELIN_Vars.AzDBStars)
        Assert.Equal(5.0, MD_VELRELIN_Functions.GetStarDistance(MD_VELRELIN_Vars.Waypoints(0).StarSystemID, MD_VELRELIN_Vars.Waypoints(1).StarSystemID))
    End Sub

    ' The route finder's market filter with space stations and planetary markets both on: Space
    ' clicked off leaves planetary markets only, in the flag the search reads and in the saved
    ' settings.
    <Fact>
    Sub RouteFinder_SpaceClickedOffWhilePlanetaryIsOn_LeavesSpaceStationsOut()
        TwoMarketsTenLightYearsApart(Item(128049154, 40000, 39000, 500), Item(128049154, 0, 42000, 0))
        MD_VELRELIN_Vars.FPlanetary = True
        MD_VELRELIN_Vars.FSpace = True
        ' The panel's colour marks a filter that is on (the program sets it from its settings).
        Dim colour = MD_VELRELIN_Vars.VELRELIN_Color
        MD_VELRELIN_Vars.VELRELIN_Color = System.Drawing.Color.Orange
        Try
            Using finder As New Panel_Route_Finder
                finder.ShowFilter()
                FlightPlanTests.Click(finder, "TF_Space")
            End Using
        Finally
            MD_VELRELIN_Vars.VELRELIN_Color = colour
        End Try

        Assert.Equal({True, False}, {MD_VELRELIN_Vars.FPlanetary, MD_VELRELIN_Vars.FSpace})
        Assert.Contains("Space=""False""", File.ReadAllText(Path.Combine(Root, "VELRELIN.config")))
    End Sub

    ' The scan protocol as the journal fills it: each new star scan is handed to Update_Scans, the
    ' first ones before the panel was ever shown (so Update_Scans builds the panel itself), and the
    ' panel's Load (Init_Panel) comes later. Stars C, A, B, D, E, F of system 1 are scanned in this
    ' order; the newest scan is the selection.
    <Fact>
    Sub ScanProtocol_KeepsTheScansAndTheSelectedScanThroughLoadAndSort()
        MD_VELRELIN_Vars.AzDBStars = 1
        MD_VELRELIN_Vars.Ar_DBStars = New Object(1, 19) {}
        MD_VELRELIN_Vars.Ar_DBStars(1, 1) = 1
        MD_VELRELIN_Vars.Ar_DBStars(1, 2) = "SOL"
        Dim names = {"SOL C", "SOL A", "SOL B", "SOL D", "SOL E", "SOL F"}
        MD_VELRELIN_Vars.Ar_CartoStars = New Object(6, 24) {}
        For s = 1 To 6
            For c = 3 To 24
                MD_VELRELIN_Vars.Ar_CartoStars(s, c) = 0
            Next
            MD_VELRELIN_Vars.Ar_CartoStars(s, 1) = 1
            MD_VELRELIN_Vars.Ar_CartoStars(s, 2) = names(s - 1)
            MD_VELRELIN_Vars.Ar_CartoStars(s, 4) = ""
        Next
        MD_VELRELIN_Vars.Current.AutoScan = False
        MD_VELRELIN_Vars.PanelState.Scan_Loaded = False
        Dim scanned = Sub(first As Integer, last As Integer, panel As Panel_Scan)
                          For s = first To last
                              MD_VELRELIN_Vars.StarScans.Add(s)
                              MD_VELRELIN_Vars.StarScanType.Add("Detailed")
                          Next
                          panel.Update_Scans()
                      End Sub

        Using panel As New Panel_Scan()
            scanned(1, 2, panel)
            panel.Init_Panel()
            scanned(3, 3, panel)
            Assert.Equal(3, panel.Scan_Table.Rows.Count)

            ' Sorted by name: A, B, C. The selected scan is still B, the newest.
            FlightPlanTests.Click(panel, "SRT_Name")
            Dim selected = Enumerable.Range(1, 5).Where(Function(r) panel.Controls.Find("Name" & r, True)(0).ForeColor = System.Drawing.Color.Black).Select(Function(r) panel.Controls.Find("Name" & r, True)(0).Text)
            Assert.Equal({"SOL B"}, selected.ToArray())

            ' Six scans in a window of five rows: the scroll bar reaches the sixth.
            scanned(4, 6, panel)
            Assert.Equal(1, panel.Controls.Find("SB_Objects", True).Cast(Of ScrollBar)().Single().Maximum)
        End Using
    End Sub

    ' The scan protocol's figures for a scanned star and a moon, from what the journal's Scan stores:
    ' radius in metres, orbital period in seconds, distance in light seconds. A star the size of the
    ' sun reads 1 solar radius; a star 31,536,000 ls out (a 365-day light year) reads 1 LY; orbits
    ' of 10 and 2 days read in days.
    <Fact>
    Sub ScanProtocol_ShowsAStarsAndAMoonsFiguresInTheirUnits()
        MD_VELRELIN_Vars.AzDBStars = 1
        MD_VELRELIN_Vars.Ar_DBStars = New Object(1, 19) {}
        MD_VELRELIN_Vars.Ar_DBStars(1, 1) = 1
        MD_VELRELIN_Vars.Ar_DBStars(1, 2) = "SOL"
        MD_VELRELIN_Vars.Ar_CartoStars = New Object(1, 24) {}
        MD_VELRELIN_Vars.Ar_CartoBodies = New Object(1, 40) {}
        For c = 1 To 40
            If c <= 24 Then MD_VELRELIN_Vars.Ar_CartoStars(1, c) = 0
            MD_VELRELIN_Vars.Ar_CartoBodies(1, c) = If({3, 6, 7, 8, 9, 19, 20, 22, 33}.Contains(c), "", 0)
        Next
        MD_VELRELIN_Vars.Ar_CartoStars(1, 1) = 1
        MD_VELRELIN_Vars.Ar_CartoStars(1, 2) = "SOL B"
        MD_VELRELIN_Vars.Ar_CartoStars(1, 4) = ""
        MD_VELRELIN_Vars.Ar_CartoStars(1, 3) = 31536000D
        MD_VELRELIN_Vars.Ar_CartoStars(1, 6) = 696342000D
        MD_VELRELIN_Vars.Ar_CartoStars(1, 8) = 864000D
        MD_VELRELIN_Vars.Ar_CartoBodies(1, 1) = 1
        MD_VELRELIN_Vars.Ar_CartoBodies(1, 3) = "SOL B 1 A"
        MD_VELRELIN_Vars.Ar_CartoBodies(1, 7) = "Icy body"
        MD_VELRELIN_Vars.Ar_CartoBodies(1, 16) = 172800D
        MD_VELRELIN_Vars.AzPlanetClass = 0
        MD_VELRELIN_Vars.Current.AutoScan = False
        MD_VELRELIN_Vars.PanelState.Scan_Loaded = False
        Dim shown = Function(panel As Panel_Scan, label As String) panel.Controls.Find(label, True)(0).Text.Split(" "c)(0)

        Using panel As New Panel_Scan()
            MD_VELRELIN_Vars.StarScans.Add(1)
            MD_VELRELIN_Vars.StarScanType.Add("Detailed")
            MD_VELRELIN_Vars.BodyScans.Add(1)
            MD_VELRELIN_Vars.BodyScanType.Add("Detailed")
            panel.Update_Scans()
            Assert.Equal({"1.0000", "10.000", "1.00"}, {shown(panel, "Value_StarRadius"), shown(panel, "Value_StarOrbit"), shown(panel, "Value_StarDistanceLS")})

            FlightPlanTests.Click(panel, "Name2")
            Assert.Equal("2.000", shown(panel, "Value_BodyOrbit"))
        End Using
    End Sub

End Class
