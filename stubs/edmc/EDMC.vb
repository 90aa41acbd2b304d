' Stand-in for EDMC's command line (the market connector's EDMC.exe), which signs in to the game's servers and
' writes what they hold on the commander and the docked station as CSV files. Here that data comes from the
' files the game writes into its journal folder (the game stand-in's, stubs/game): the journals (Journal.*.log:
' Commander, LoadGame, Loadout, Rank, Location, Docked, Undocked, StoredShips, ...), Status.json, Market.json,
' Outfitting.json and Shipyard.json. Nothing is fetched and nothing is sent (-n, send on to the network, is taken
' and does nothing).
'
'     EDMC.exe [-l hangar.csv] [-m commodities.csv] [-o outfitting.csv] [-s shipyard.csv] [-t player.csv] [-e ship.csv] [-n]
'
' The journal folder is $HOME/Saved Games/Frontier Developments/Elite Dangerous (where the main program finds it
' under Mono). The CSV paths may be written with "\", as the main program writes them; their folder must exist.
' Exit codes, as the main program shows them: 0 written; 4 not docked (market, outfitting or shipyard asked for
' while Status.json and the journals do not have the ship docked at the station of Market.json); 5 a CSV could
' not be written; 7 a game file could not be read; 8 no commander in the journals.
Module EDMC

    ReadOnly CombatRanks As String() = {"Harmless", "Mostly Harmless", "Novice", "Competent", "Expert", "Master", "Dangerous", "Deadly", "Elite"}
    ReadOnly TradeRanks As String() = {"Penniless", "Mostly Penniless", "Peddler", "Dealer", "Merchant", "Broker", "Entrepreneur", "Tycoon", "Elite"}
    ReadOnly ExploreRanks As String() = {"Aimless", "Mostly Aimless", "Scout", "Surveyor", "Trailblazer", "Pathfinder", "Ranger", "Pioneer", "Elite"}
    ReadOnly CQCRanks As String() = {"Helpless", "Mostly Helpless", "Amateur", "Semi Professional", "Professional", "Champion", "Hero", "Legend", "Elite"}
    ReadOnly FederationRanks As String() = {"None", "Recruit", "Cadet", "Midshipman", "Petty Officer", "Chief Petty Officer", "Warrant Officer", "Ensign", "Lieutenant", "Lieutenant Commander", "Post Commander", "Post Captain", "Rear Admiral", "Vice Admiral", "Admiral"}
    ReadOnly EmpireRanks As String() = {"None", "Outsider", "Serf", "Master", "Squire", "Knight", "Lord", "Baron", "Viscount", "Count", "Earl", "Marquis", "Duke", "Prince", "King"}
    ' The standard (core) internals by the game's module names; the other int_ modules are optional internals.
    ReadOnly CoreModules As String() = {"powerplant", "engine", "hyperdrive", "lifesupport", "powerdistributor", "sensors", "fueltank"}
    ReadOnly Ratings As String() = {"", "E", "D", "C", "B", "A"}
    ReadOnly Mounts As String() = {"fixed", "gimbal", "turret"}
    ReadOnly Sizes As String() = {"tiny", "small", "medium", "large", "huge"}

    ' What the journals tell, the last event of each kind winning.
    Dim Commander As String = ""
    Dim LoadGame, Loadout, Rank, StoredShips As JObject
    Dim SystemName As String = ""
    Dim DockedStation As String = ""
    Dim DockedMarketID As Long
    ReadOnly StationNames As New Dictionary(Of Long, String)
    ReadOnly Inv As Globalization.CultureInfo = Globalization.CultureInfo.InvariantCulture

    Function Main(args As String()) As Integer
        Dim outputs As New Dictionary(Of String, String)
        For i = 0 To args.Length - 2
            If args(i).Length = 2 AndAlso "-l-m-o-s-t-e".Contains(args(i)) Then outputs(args(i)) = args(i + 1).Replace("\"c, Path.DirectorySeparatorChar)
        Next
        Dim folder = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile), "Saved Games", "Frontier Developments", "Elite Dangerous")
        Dim status, market, outfitting, shipyard As JObject
        Dim files As New Dictionary(Of String, List(Of String))
        Try
            For Each journal In Directory.GetFiles(folder, "Journal.*.log").OrderBy(Function(f) File.GetLastWriteTimeUtc(f)).ThenBy(Function(f) f)
                ' A line the game is still writing is passed over.
                For Each line In File.ReadAllLines(journal)
                    Try
                        If line.Trim() <> "" Then ReadEvent(Parse(line))
                    Catch ex As Newtonsoft.Json.JsonException
                    End Try
                Next
            Next
            If Commander = "" Then Return 8
            status = ReadJson(folder, "Status.json")
            market = ReadJson(folder, "Market.json")
            outfitting = ReadJson(folder, "Outfitting.json")
            shipyard = ReadJson(folder, "Shipyard.json")

            Dim docked = status IsNot Nothing AndAlso (Number(status("Flags")) And 1) = 1 AndAlso DockedMarketID <> 0
            If (outputs.ContainsKey("-m") Or outputs.ContainsKey("-o") Or outputs.ContainsKey("-s")) AndAlso Not (docked AndAlso Here(market)) Then Return 4

            For Each kv In outputs
                Select Case kv.Key
                    Case "-m" : files(kv.Value) = CommodityLines(market)
                    Case "-o" : If Here(outfitting) Then files(kv.Value) = OutfittingLines(outfitting)
                    Case "-s" : If Here(shipyard) Then files(kv.Value) = ShipyardLines(shipyard)
                    Case "-t" : files(kv.Value) = PlayerLines(status)
                    Case "-l" : files(kv.Value) = HangarLines()
                    Case "-e" : If Loadout IsNot Nothing Then files(kv.Value) = ShipLines()
                End Select
            Next
        Catch ex As Exception
            Console.Error.WriteLine("EDMC: " & ex.Message)
            Return 7
        End Try
        Try
            For Each kv In files
                File.WriteAllLines(kv.Key, kv.Value)
            Next
        Catch ex As Exception
            Console.Error.WriteLine("EDMC: " & ex.Message)
            Return 5
        End Try
        Return 0
    End Function

    ' Dates are kept as the game wrote them; a file cut off while the game writes it does not read.
    Function Parse(text As String) As JObject
        Using reader As New Newtonsoft.Json.JsonTextReader(New StringReader(text)) With {.DateParseHandling = Newtonsoft.Json.DateParseHandling.None}
            Return JObject.Load(reader)
        End Using
    End Function

    Function ReadJson(folder As String, name As String) As JObject
        Dim f = Path.Combine(folder, name)
        If Not File.Exists(f) Then Return Nothing
        Dim text = File.ReadAllText(f)
        If text.Trim() = "" Then Return Nothing
        Return Parse(text)
    End Function

    Sub ReadEvent(e As JObject)
        Select Case CStr(e("event"))
            Case "Commander" : Commander = CStr(e("Name"))
            Case "LoadGame"
                LoadGame = e
                Commander = CStr(e("Commander"))
                DockedMarketID = 0
            Case "Loadout" : Loadout = e
            Case "Rank" : Rank = e
            Case "Location", "FSDJump", "CarrierJump"
                SystemName = CStr(e("StarSystem"))
                DockedMarketID = 0
                If e.Value(Of Boolean?)("Docked").GetValueOrDefault() Then Dock(e)
            Case "Docked"
                SystemName = CStr(e("StarSystem"))
                Dock(e)
            Case "Undocked" : DockedMarketID = 0
            Case "StoredShips" : StoredShips = e
        End Select
        If e("MarketID") IsNot Nothing AndAlso e("StationName") IsNot Nothing Then StationNames(Number(e("MarketID"))) = CStr(e("StationName"))
    End Sub

    Sub Dock(e As JObject)
        DockedMarketID = Number(e("MarketID"))
        DockedStation = CStr(e("StationName"))
    End Sub

    ' A market, outfitting or shipyard file of the station the ship is docked at.
    Function Here(data As JObject) As Boolean
        Return data IsNot Nothing AndAlso DockedMarketID <> 0 AndAlso Number(data("MarketID")) = DockedMarketID
    End Function

    Function Number(v As JToken) As Long
        If v Is Nothing OrElse v.Type = JTokenType.Null Then Return 0
        Return CLng(CDec(CType(v, JValue).Value))
    End Function

    Function Real(v As JToken) As Double
        If v Is Nothing OrElse v.Type = JTokenType.Null Then Return 0
        Return Convert.ToDouble(CType(v, JValue).Value, Inv)
    End Function

    Function Text(v As Object) As String
        If TypeOf v Is JValue Then v = CType(v, JValue).Value
        If v Is Nothing Then Return ""
        Return Convert.ToString(v, Inv)
    End Function

    Function Row(ParamArray values As Object()) As String
        Return String.Join(",", values.Select(AddressOf Text))
    End Function

    ' The name as the game shows it (its _Localised form where it gives one).
    Function Named(o As JObject, key As String) As String
        Return If(Text(o(key & "_Localised")) <> "", Text(o(key & "_Localised")), Text(o(key)))
    End Function

    Function RankName(names As String(), key As String) As String
        Dim level = If(Rank Is Nothing, 0, CInt(Number(Rank(key))))
        Return names(Math.Min(Math.Max(level, 0), names.Length - 1))
    End Function

    Function CommodityLines(market As JObject) As List(Of String)
        Dim lines As New List(Of String) From {"System,Station,Commodity,Sell,Buy,Demand,DemandBracket,Supply,SupplyBracket,Average,FDevID,Date"}
        For Each item As JObject In market("Items")
            lines.Add(Row(market("StarSystem"), market("StationName"), Named(item, "Name"), item("SellPrice"), item("BuyPrice"), item("Demand"), item("DemandBracket"),
                          item("Stock"), item("StockBracket"), item("MeanPrice"), item("id"), market("timestamp")))
        Next
        Return lines
    End Function

    ' Category, name, mount, class and rating as the game's module name tells them (hpt_pulselaser_fixed_small,
    ' int_hyperdrive_size2_class1, cobramkiii_armour_grade1).
    Function OutfittingLines(outfitting As JObject) As List(Of String)
        Dim lines As New List(Of String) From {"System,Station,Category,Name,Mount,Class,Rating,Price,Module,FDevID,Date"}
        For Each item As JObject In outfitting("Items")
            Dim symbol = LCase(Text(item("Name")))
            Dim parts = symbol.Split("_"c)
            Dim category = "", name = If(parts.Length > 1, parts(1), symbol), mount = "", size = "", rating = ""
            For Each p In parts.Skip(1)
                Dim m = Array.FindIndex(Mounts, Function(x) p.StartsWith(x))
                If m >= 0 Then mount = Mounts(m)
                If Array.IndexOf(Sizes, p) >= 0 Then size = CStr(Array.IndexOf(Sizes, p))
                If p.StartsWith("size") Then size = p.Substring(4)
                If p.StartsWith("class") AndAlso Val(p.Substring(5)) >= 1 AndAlso Val(p.Substring(5)) <= 5 Then rating = Ratings(CInt(Val(p.Substring(5))))
                If p.StartsWith("grade") Then rating = p.Substring(5)
            Next
            If parts(0) = "hpt" Then
                category = If(mount <> "", "hardpoint", "utility")
            ElseIf parts(0) = "int" Then
                category = If(CoreModules.Contains(name), "standard", "internal")
            ElseIf parts.Contains("armour") Then
                category = "standard"
                name = "armour"
            End If
            lines.Add(Row(outfitting("StarSystem"), outfitting("StationName"), category, name, mount, size, rating, item("BuyPrice"), symbol, item("id"), outfitting("timestamp")))
        Next
        Return lines
    End Function

    Function ShipyardLines(shipyard As JObject) As List(Of String)
        Dim lines As New List(Of String) From {"System,Station,Ship,FDevID,Date"}
        For Each item As JObject In shipyard("PriceList")
            lines.Add(Row(shipyard("StarSystem"), shipyard("StationName"), Named(item, "ShipType"), item("id"), shipyard("timestamp")))
        Next
        Return lines
    End Function

    ' The credits are the balance Status.json shows, else those of the last LoadGame.
    Function PlayerLines(status As JObject) As List(Of String)
        Dim credits = If(status IsNot Nothing AndAlso status("Balance") IsNot Nothing, status("Balance"), LoadGame?("Credits"))
        Return New List(Of String) From {
            "Field,Value",
            Row("Commander", Commander),
            Row("Credits", credits),
            Row("Loan", LoadGame?("Loan")),
            Row("Combat", RankName(CombatRanks, "Combat")),
            Row("Trade", RankName(TradeRanks, "Trade")),
            Row("Explore", RankName(ExploreRanks, "Explore")),
            Row("CQC", RankName(CQCRanks, "CQC")),
            Row("Federation", RankName(FederationRanks, "Federation")),
            Row("Empire", RankName(EmpireRanks, "Empire")),
            Row("Ship", CurrentShipType())}
    End Function

    Function CurrentShipType() As String
        If LoadGame IsNot Nothing AndAlso (Loadout Is Nothing OrElse Number(LoadGame("ShipID")) = Number(Loadout("ShipID"))) Then Return Named(LoadGame, "Ship")
        Return Text(Loadout?("Ship"))
    End Function

    ' The ship flown (docked where the commander is) and the stored ships of the last StoredShips event: those at
    ' its station and those elsewhere (their station named where a journal event named its market).
    Function HangarLines() As List(Of String)
        Dim lines As New List(Of String) From {"ID,Ship,Name,System,Station,Value"}
        If Loadout IsNot Nothing Then
            lines.Add(Row(Loadout("ShipID"), CurrentShipType(), Loadout("ShipName"), SystemName, If(DockedMarketID <> 0, DockedStation, ""),
                          Number(Loadout("HullValue")) + Number(Loadout("ModulesValue"))))
        End If
        If StoredShips IsNot Nothing Then
            For Each ship As JObject In StoredShips("ShipsHere")
                lines.Add(Row(ship("ShipID"), Named(ship, "ShipType"), ship("Name"), StoredShips("StarSystem"), StoredShips("StationName"), ship("Value")))
            Next
            For Each ship As JObject In StoredShips("ShipsRemote")
                Dim station = ""
                StationNames.TryGetValue(Number(ship("ShipMarketID")), station)
                lines.Add(Row(ship("ShipID"), Named(ship, "ShipType"), ship("Name"), ship("StarSystem"), station, ship("Value")))
            Next
        End If
        Return lines
    End Function

    ' The ship's outfit: "[type, name]", its modules, then after "---" cargo, fuel, rebuy, mass and the jump range
    ' empty and with full tank and hold (the range falls with the ship's mass).
    Function ShipLines() As List(Of String)
        Dim lines As New List(Of String) From {"[" & CurrentShipType() & If(Text(Loadout("ShipName")) <> "", ", " & Text(Loadout("ShipName")), "") & "]"}
        If Loadout("Modules") IsNot Nothing Then
            For Each m As JObject In Loadout("Modules")
                lines.Add(Text(m("Slot")) & ": " & Text(m("Item")))
            Next
        End If
        Dim mass = Real(Loadout("UnladenMass"))
        Dim fuel = Real(Loadout("FuelCapacity")?("Main"))
        Dim cargo = Number(Loadout("CargoCapacity"))
        Dim range = Real(Loadout("MaxJumpRange"))
        lines.Add("---")
        lines.Add("Cargo : " & cargo & " T")
        lines.Add("Fuel  : " & fuel.ToString(Inv) & " T")
        lines.Add("Rebuy : " & Number(Loadout("Rebuy")) & " CR")
        lines.Add("Mass  : " & mass.ToString(Inv) & " T")
        lines.Add("Range : " & range.ToString("0.00", Inv) & " LY")
        lines.Add("Range : " & (range * mass / (mass + fuel + cargo)).ToString("0.00", Inv) & " LY")
        Return lines
    End Function

End Module
