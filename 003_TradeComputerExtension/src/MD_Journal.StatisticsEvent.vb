' Copies the lifetime totals from a journal Statistics entry into the shared Player and Stats
' objects. Event_Statistics takes no arguments and reads the already parsed entry held in JEntry,
' so JEntry must hold the Statistics entry before it is called. Each top-level section is looked
' up in turn, and its fields are converted and assigned only when that section is present. The
' Bank_Account figures go to Player only, the bounty, fine, smuggling, trade and exploration
' profits go to both Player and Stats, and every other counter goes to Stats only. Every store
' replaces the earlier value rather than adding to it, so an absent section leaves its fields as
' they were.
Partial Module MD_Journal

    Public Sub Event_Statistics()

        '{
        '   "timestamp":"2024-04-22T16:47:57Z",
        '   "event":"Statistics",
        '   "Bank_Account":{
        '      "Current_Wealth":691471829.0312691,
        '      "Spent_On_Ships":270330064.0,
        '      "Spent_On_Outfitting":963229991.0,
        '      "Spent_On_Repairs":34267876.0,
        '      "Spent_On_Fuel":9042.8,
        '      "Spent_On_Ammo_Consumables":231800.0,
        '      "Insurance_Claims":9.0,
        '      "Spent_On_Insurance":22961785.0
        '   },
        '   "Combat":{
        '      "Bounties_Claimed":1.0,
        '      "Bounty_Hunting_Profit":646519.0,
        '      "Combat_Bonds":0.0,
        '      "Combat_Bond_Profits":0.0,
        '      "Assassinations":0.0,
        '      "Assassination_Profits":0.0,
        '      "Highest_Single_Reward":704846.0,
        '      "Skimmers_Killed":0.0
        '   },
        '   "Crime":{
        '      "Notoriety":0.0,
        '      "Fines":0.0,
        '      "Total_Fines":27056.0,
        '      "Bounties_Received":0.0,
        '      "Total_Bounties":0.0,
        '      "Highest_Bounty":0.0
        '   },
        '   "Smuggling":{
        '      "Black_Markets_Traded_With":0.0,
        '      "Black_Markets_Profits":0.0,
        '      "Resources_Smuggled":0.0,
        '      "Average_Profit":0.0,
        '      "Highest_Single_Transaction":0.0
        '   },
        '   "Trading":{
        '      "Markets_Traded_With":54.0,
        '      "Market_Profits":23933639.0,
        '      "Resources_Traded":18629.0,
        '      "Average_Profit":145759.36,
        '      "Highest_Single_Transaction":8107450.0
        '   },
        '   "Mining":{
        '      "Mining_Profits":0.0,
        '      "Quantity_Mined":0.0,
        '      "Materials_Collected":0.0
        '   },
        '   "Exploration":{
        '      "Systems_Visited":266.0,
        '      "Exploration_Profits":101685.0,
        '      "Planets_Scanned_To_Level_2":2217.0,
        '      "Planets_Scanned_To_Level_3":503.0,
        '      "Efficient_Scans":3.0,
        '      "Highest_Payout":21004.0,
        '      "Total_Hyperspace_Distance":707.0,
        '      "Total_Hyperspace_Jumps":28.0,
        '      "Greatest_Distance_From_Start":58.040329,
        '      "Time_Played":"PT2677H34M46S"
        '   },
        '   "Passengers":{
        '      "Passengers_Missions_Bulk":1.0,
        '      "Passengers_Missions_VIP":1.0,
        '      "Passengers_Missions_Delivered":2.0,
        '      "Passengers_Missions_Ejected":4.0
        '   },
        '   "Search_And_Rescue":{
        '      "SearchRescue_Traded":0.0,
        '      "SearchRescue_Profit":0.0,
        '      "SearchRescue_Count":0.0
        '   },
        '   "Crafting":{
        '      "Count_Of_Used_Engineers":17.0,
        '      "Recipes_Generated":175.0,
        '      "Recipes_Generated_Rank_1":21.0,
        '      "Recipes_Generated_Rank_2":38.0,
        '      "Recipes_Generated_Rank_3":42.0,
        '      "Recipes_Generated_Rank_4":25.0,
        '      "Recipes_Generated_Rank_5":49.0
        '   },
        '   "Crew":{
        '      "NpcCrew_Hired":8.0,
        '      "NpcCrew_Fired":4.0
        '   },
        '   "Multicrew":{
        '      "Multicrew_Time_Total":2b00,
        '      "Multicrew_Gunner_Time_Total":0.0,
        '      "Multicrew_Fighter_Time_Total":0.0,
        '      "Multicrew_Credits_Total":0.0,
        '      "Multicrew_Fines_Total":0.0
        '   },
        '   "Material_Traders":{
        '      "Trades_Completed":90.0,
        '      "Materials_Traded":594.0
        '   },
        '   "TG_ENCOUNTERS":{
        '      "TG_ENCOUNTER_WAKES":0,
        '      "TG_ENCOUNTER_IMPRINT":0,
        '      "TG_ENCOUNTER_TOTAL":0,
        '      "TG_ENCOUNTER_TOTAL_LAST_SYSTEM":"",
        '      "TG_ENCOUNTER_TOTAL_LAST_TIMESTAMP":"",
        '      "TG_ENCOUNTER_TOTAL_LAST_SHIP":"",
        '      "TG_SCOUT_COUNT":0
        '   },
        '   "Material_Trader_Stats":{
        '      "Trades_Completed":90,
        '      "Materials_Traded":594
        '   },
        '   "FLEETCARRIER":{
        '      "FLEETCARRIER_EXPORT_TOTAL":2237854,
        '      "FLEETCARRIER_IMPORT_TOTAL":989123,
        '      "FLEETCARRIER_TRADEPROFIT_TOTAL":86584268,
        '      "FLEETCARRIER_TRADESPEND_TOTAL":89220455,
        '      "FLEETCARRIER_STOLENPROFIT_TOTAL":424620,
        '      "FLEETCARRIER_STOLENSPEND_TOTAL":0,
        '      "FLEETCARRIER_DISTANCE_TRAVELLED":"4272.80 LY",
        '      "FLEETCARRIER_TOTAL_JUMPS":66,
        '      "FLEETCARRIER_SHIPYARD_SOLD":3,
        '      "FLEETCARRIER_SHIPYARD_PROFIT":86500000,
        '      "FLEETCARRIER_OUTFITTING_SOLD":274,
        '      "FLEETCARRIER_OUTFITTING_PROFIT":27995780,
        '      "FLEETCARRIER_REARM_TOTAL":12,
        '      "FLEETCARRIER_REFUEL_TOTAL":70,
        '      "FLEETCARRIER_REFUEL_PROFIT":11000,
        '      "FLEETCARRIER_REPAIRS_TOTAL":46,
        '      "FLEETCARRIER_VOUCHERS_REDEEMED":669,
        '      "FLEETCARRIER_VOUCHERS_PROFIT":370843
        '   }
        '}

        Dim Bank_Account As Object = JEntry.Item("Bank_Account")
        ' Because = binds tighter than Not, this reads Not (IsNothing(Bank_Account) = True), which
        ' is true exactly when the section exists. Every section below uses the same test. When
        ' Bank_Account is missing, the Player spending balances and insurance figures keep
        ' whatever values they already held.
        If Not IsNothing(Bank_Account) = True Then

            ' Bank_Account, like the other sections, is typed Object, so .Item is late bound and
            ' resolved at run time. CDec turns each value into a Decimal and keeps fractions: in
            ' the sample, Spent_On_Fuel 9042.8 stays 9042.8 and Spent_On_Ships 270330064.0 becomes
            ' 270330064.
            Dim Current_Wealth As Decimal = CDec(Bank_Account.Item("Current_Wealth"))
            Dim Spent_On_Ships As Decimal = CDec(Bank_Account.Item("Spent_On_Ships"))
            Dim Spent_On_Outfitting As Decimal = CDec(Bank_Account.Item("Spent_On_Outfitting"))
            Dim Spent_On_Repairs As Decimal = CDec(Bank_Account.Item("Spent_On_Repairs"))
            Dim Spent_On_Fuel As Decimal = CDec(Bank_Account.Item("Spent_On_Fuel"))
            Dim Spent_On_Ammo_Consumables As Decimal = CDec(Bank_Account.Item("Spent_On_Ammo_Consumables"))
            Dim Insurance_Claims As Decimal = CDec(Bank_Account.Item("Insurance_Claims"))
            Dim Spent_On_Insurance As Decimal = CDec(Bank_Account.Item("Spent_On_Insurance"))

            ' These spending totals are plain assignments, not sums. Running the sub twice with
            ' the same entry therefore leaves the same balances, not doubled ones.
            Player.BalanceShipyard = Spent_On_Ships
            Player.BalanceModule = Spent_On_Outfitting
            Player.BalanceRepair = Spent_On_Repairs
            Player.BalanceRefuel = Spent_On_Fuel
            Player.BalanceRestock = Spent_On_Ammo_Consumables

            ' Insurance_Claims is a count but is read as Decimal like its neighbours. The sample's
            ' 9.0 is stored in InsuranceCount as 9, and the spend figure 22961785 goes to
            ' InsuranceSpend.
            Player.InsuranceCount = Insurance_Claims
            Player.InsuranceSpend = Spent_On_Insurance

        End If

        Dim Combat As Object = JEntry.Item("Combat")
        If Not IsNothing(Combat) = True Then

            ' Every Combat field goes through CDec, including the whole-number counts, so
            ' Bounties_Claimed 1.0 in the sample becomes 1 in Stats.BountiesClaimed.
            Dim Bounties_Claimed As Decimal = CDec(Combat.Item("Bounties_Claimed"))
            Dim Bounty_Hunting_Profit As Decimal = CDec(Combat.Item("Bounty_Hunting_Profit"))
            Dim Combat_Bonds As Decimal = CDec(Combat.Item("Combat_Bonds"))
            Dim Combat_Bond_Profits As Decimal = CDec(Combat.Item("Combat_Bond_Profits"))
            Dim Assassinations As Decimal = CDec(Combat.Item("Assassinations"))
            Dim Assassination_Profits As Decimal = CDec(Combat.Item("Assassination_Profits"))
            Dim Highest_Single_Reward As Decimal = CDec(Combat.Item("Highest_Single_Reward"))
            Dim Skimmers_Killed As Decimal = CDec(Combat.Item("Skimmers_Killed"))

            ' The bounty profit is written twice, once as the player's bounty balance and once as
            ' Stats.BountiesProfit. With the sample, both hold 646519 after the call.
            Player.BalanceBounty = Bounty_Hunting_Profit

            Stats.BountiesClaimed = Bounties_Claimed
            Stats.BountiesProfit = Bounty_Hunting_Profit

            Stats.BondsClaimed = Combat_Bonds
            Stats.BondsProfit = Combat_Bond_Profits

            Stats.Assassinations = Assassinations
            Stats.AssassinProfit = Assassination_Profits

            Stats.SkimmerKilled = Skimmers_Killed
            Stats.HighestReward = Highest_Single_Reward


        End If

        ' An entry without a Crime section leaves BalanceFine and all the fine and bounty
        ' statistics unchanged.
        Dim Crime As Object = JEntry.Item("Crime")
        If Not IsNothing(Crime) = True Then

            Dim Notoriety As Decimal = CDec(Crime.Item("Notoriety"))
            Dim Fines As Decimal = CDec(Crime.Item("Fines"))
            Dim Total_Fines As Decimal = CDec(Crime.Item("Total_Fines"))
            Dim Bounties_Received As Decimal = CDec(Crime.Item("Bounties_Received"))
            Dim Total_Bounties As Decimal = CDec(Crime.Item("Total_Bounties"))
            Dim Highest_Bounty As Decimal = CDec(Crime.Item("Highest_Bounty"))

            ' Total_Fines, not Fines, feeds the fine balance; Fines goes to FinesCount. With the
            ' sample, BalanceFine and FinesTotal both become 27056 while FinesCount becomes 0.
            Player.BalanceFine = Total_Fines

            Stats.Notoriety = Notoriety
            Stats.FinesCount = Fines
            Stats.FinesTotal = Total_Fines
            Stats.Bounties = Bounties_Received
            Stats.BountiesTotal = Total_Bounties
            Stats.HighestBounty = Highest_Bounty

        End If

        Dim Smuggling As Object = JEntry.Item("Smuggling")
        ' A missing Smuggling section leaves BalanceSmuggling and all the BM fields as they were.
        If Not IsNothing(Smuggling) = True Then

            Dim Black_Markets_Traded_With As Decimal = CDec(Smuggling.Item("Black_Markets_Traded_With"))
            Dim Black_Markets_Profits As Decimal = CDec(Smuggling.Item("Black_Markets_Profits"))
            Dim Resources_Smuggled As Decimal = CDec(Smuggling.Item("Resources_Smuggled"))
            ' Both Smuggling and Trading carry an Average_Profit key; each section reads its own
            ' copy through its own object, so the two values never mix.
            Dim Average_Profit As Decimal = CDec(Smuggling.Item("Average_Profit"))
            Dim Highest_Single_Transaction_Smuggled As Decimal = CDec(Smuggling.Item("Highest_Single_Transaction"))

            ' The black market profit is the only Smuggling figure that also becomes a Player
            ' balance; the counts stay in Stats.
            Player.BalanceSmuggling = Black_Markets_Profits

            Stats.BMTrades = Black_Markets_Traded_With
            Stats.BMProfit = Black_Markets_Profits
            Stats.ResourcesSmuggled = Resources_Smuggled
            Stats.BMAverage = Average_Profit
            Stats.BMHighest = Highest_Single_Transaction_Smuggled

        End If

        Dim Trading As Object = JEntry.Item("Trading")
        If Not IsNothing(Trading) = True Then

            Dim Markets_Traded_With As Decimal = CDec(Trading.Item("Markets_Traded_With"))
            Dim Market_Profits As Decimal = CDec(Trading.Item("Market_Profits"))
            Dim Resources_Traded As Decimal = CDec(Trading.Item("Resources_Traded"))
            ' This is Trading's own Average_Profit. The sample's 145759.36 keeps both decimals
            ' when stored in MAverage, since Decimal holds it exactly.
            Dim Commodity_Average_Profit As Decimal = CDec(Trading.Item("Average_Profit"))
            Dim Highest_Single_Transaction_Trade As Decimal = CDec(Trading.Item("Highest_Single_Transaction"))

            ' The market profit feeds both the trade balance and Stats.MProfit, so with the sample
            ' both read 23933639.
            Player.BalanceTrade = Market_Profits

            Stats.MTrades = Markets_Traded_With
            Stats.MProfit = Market_Profits
            Stats.ResourcesTraded = Resources_Traded
            Stats.MAverage = Commodity_Average_Profit
            Stats.MHighest = Highest_Single_Transaction_Trade

        End If

        ' Mining figures have no Player balance here; all three go to Stats only.
        Dim Mining As Object = JEntry.Item("Mining")
        If Not IsNothing(Mining) = True Then

            Dim Mining_Profits As Decimal = CDec(Mining.Item("Mining_Profits"))
            Dim Quantity_Mined As Decimal = CDec(Mining.Item("Quantity_Mined"))
            Dim Materials_Collected As Decimal = CDec(Mining.Item("Materials_Collected"))

            Stats.MinedUnits = Quantity_Mined
            Stats.MineProfit = Mining_Profits
            Stats.MatsCollected = Materials_Collected

        End If

        ' Exploration mixes counts, distances and a duration. All of them become Decimal, and only
        ' Time_Played needs special handling.
        Dim Exploration As Object = JEntry.Item("Exploration")
        If Not IsNothing(Exploration) = True Then

            Dim Systems_Visited As Decimal = CDec(Exploration.Item("Systems_Visited"))
            Dim Exploration_Profits As Decimal = CDec(Exploration.Item("Exploration_Profits"))
            Dim Planets_Scanned_To_Level_2 As Decimal = CDec(Exploration.Item("Planets_Scanned_To_Level_2"))
            Dim Planets_Scanned_To_Level_3 As Decimal = CDec(Exploration.Item("Planets_Scanned_To_Level_3"))
            Dim Highest_Payout As Decimal = CDec(Exploration.Item("Highest_Payout"))
            Dim Total_Hyperspace_Distance As Decimal = CDec(Exploration.Item("Total_Hyperspace_Distance"))
            Dim Total_Hyperspace_Jumps As Decimal = CDec(Exploration.Item("Total_Hyperspace_Jumps"))
            ' The distance can carry several decimals, for example 58.040329, which CDec keeps so
            ' that HighestDistance is not rounded to whole light years.
            Dim Greatest_Distance_From_Start As Decimal = CDec(Exploration.Item("Greatest_Distance_From_Start"))
            ' Time_Played can come as duration text such as "PT2677H34M46S". That form is read as
            ' a count of seconds. A plain number is taken as it is.
            Dim Time_Played_Text As String = CStr(Exploration.Item("Time_Played"))
            ' Holds the play time as a number whichever of the two input forms arrives, so
            ' Stats.TimePlayed always receives a Decimal.
            Dim Time_Played As Decimal
            ' Like "P*" matches any text that begins with P, the leading letter of an ISO 8601
            ' duration. Any other text takes the numeric branch.
            If Time_Played_Text Like "P*" Then
                ' XmlConvert.ToTimeSpan parses the ISO 8601 duration. For the sample, 2677 × 3600
                ' + 34 × 60 + 46 = 9,639,286 seconds. TotalSeconds is a Double, and CDec turns it
                ' into the Decimal stored later. Text that starts with P but is not a valid
                ' duration makes ToTimeSpan throw a FormatException.
                Time_Played = CDec(System.Xml.XmlConvert.ToTimeSpan(Time_Played_Text).TotalSeconds)
            Else
                ' Converts the original item, not the string copy, so a numeric value such as
                ' 9639286 passes straight through CDec.
                Time_Played = CDec(Exploration.Item("Time_Played"))
            End If

            ' The exploration profit becomes both the exploration balance and Stats.ExploreProfit;
            ' in the sample, both become 101685.
            Player.BalanceExplore = Exploration_Profits

            Stats.SystemsVisited = Systems_Visited
            Stats.ExploreProfit = Exploration_Profits
            Stats.PlanetScanLvl2 = Planets_Scanned_To_Level_2
            Stats.PlanetScanLvl3 = Planets_Scanned_To_Level_3
            Stats.HighestPayout = Highest_Payout
            Stats.TravelDistance = Total_Hyperspace_Distance
            Stats.TotalJumps = Total_Hyperspace_Jumps
            Stats.HighestDistance = Greatest_Distance_From_Start
            ' In the duration case the value is in seconds; a plain number is stored in whatever
            ' unit it arrived in, with no scaling.
            Stats.TimePlayed = Time_Played

        End If

        ' Passenger counts are stored exactly as read, and none of them changes a Player balance.
        Dim Passengers As Object = JEntry.Item("Passengers")
        If Not IsNothing(Passengers) = True Then

            Dim Passengers_Missions_Bulk As Decimal = CDec(Passengers.Item("Passengers_Missions_Bulk"))
            Dim Passengers_Missions_VIP As Decimal = CDec(Passengers.Item("Passengers_Missions_VIP"))
            Dim Passengers_Missions_Delivered As Decimal = CDec(Passengers.Item("Passengers_Missions_Delivered"))
            Dim Passengers_Missions_Ejected As Decimal = CDec(Passengers.Item("Passengers_Missions_Ejected"))

            Stats.PassengerBulk = Passengers_Missions_Bulk
            Stats.PassengerVIP = Passengers_Missions_VIP
            Stats.PassengerCompleted = Passengers_Missions_Delivered
            Stats.PassengerEjected = Passengers_Missions_Ejected

        End If

        ' Search and rescue profit goes only to Stats.SARProfits; unlike trade or exploration
        ' profit, it has no Player balance.
        Dim Search_And_Rescue As Object = JEntry.Item("Search_And_Rescue")
        If Not IsNothing(Search_And_Rescue) = True Then

            Dim SearchRescue_Traded As Decimal = CDec(Search_And_Rescue.Item("SearchRescue_Traded"))
            Dim SearchRescue_Profit As Decimal = CDec(Search_And_Rescue.Item("SearchRescue_Profit"))
            Dim SearchRescue_Count As Decimal = CDec(Search_And_Rescue.Item("SearchRescue_Count"))

            Stats.SARTraded = SearchRescue_Traded
            Stats.SARProfits = SearchRescue_Profit
            Stats.SARCount = SearchRescue_Count

        End If

        Dim Crafting As Object = JEntry.Item("Crafting")
        If Not IsNothing(Crafting) = True Then

            ' Recipes_Generated is read as its own total, not summed from the rank fields. In the
            ' sample the ranks add up to the same figure, 21 + 38 + 42 + 25 + 49 = 175, but each
            ' value is stored as read.
            Dim Count_Of_Used_Engineers As Decimal = CDec(Crafting.Item("Count_Of_Used_Engineers"))
            Dim Recipes_Generated As Decimal = CDec(Crafting.Item("Recipes_Generated"))
            Dim Recipes_Generated_Rank_1 As Decimal = CDec(Crafting.Item("Recipes_Generated_Rank_1"))
            Dim Recipes_Generated_Rank_2 As Decimal = CDec(Crafting.Item("Recipes_Generated_Rank_2"))
            Dim Recipes_Generated_Rank_3 As Decimal = CDec(Crafting.Item("Recipes_Generated_Rank_3"))
            Dim Recipes_Generated_Rank_4 As Decimal = CDec(Crafting.Item("Recipes_Generated_Rank_4"))
            Dim Recipes_Generated_Rank_5 As Decimal = CDec(Crafting.Item("Recipes_Generated_Rank_5"))

            Stats.Engineers = Count_Of_Used_Engineers
            Stats.RecipesCrafted = Recipes_Generated
            Stats.RecipesRank1 = Recipes_Generated_Rank_1
            Stats.RecipesRank2 = Recipes_Generated_Rank_2
            Stats.RecipesRank3 = Recipes_Generated_Rank_3
            Stats.RecipesRank4 = Recipes_Generated_Rank_4
            Stats.RecipesRank5 = Recipes_Generated_Rank_5

        End If

        Dim Crew As Object = JEntry.Item("Crew")
        If Not IsNothing(Crew) = True Then

            ' Hired and fired counts are kept side by side; no net crew figure is derived. The
            ' sample's 8 and 4 are stored as 8 and 4.
            Dim NpcCrew_Hired As Decimal = CDec(Crew.Item("NpcCrew_Hired"))
            Dim NpcCrew_Fired As Decimal = CDec(Crew.Item("NpcCrew_Fired"))

            Stats.CrewHired = NpcCrew_Hired
            Stats.CrewFired = NpcCrew_Fired

        End If

        Dim MultiCrew As Object = JEntry.Item("Multicrew")
        If Not IsNothing(MultiCrew) = True Then

            ' Multicrew times are stored as the numbers given, with no duration parsing, unlike
            ' Time_Played above.
            Dim Multicrew_Time_Total As Decimal = CDec(MultiCrew.Item("Multicrew_Time_Total"))
            Dim Multicrew_Gunner_Time_Total As Decimal = CDec(MultiCrew.Item("Multicrew_Gunner_Time_Total"))
            Dim Multicrew_Fighter_Time_Total As Decimal = CDec(MultiCrew.Item("Multicrew_Fighter_Time_Total"))
            Dim Multicrew_Credits_Total As Decimal = CDec(MultiCrew.Item("Multicrew_Credits_Total"))
            Dim Multicrew_Fines_Total As Decimal = CDec(MultiCrew.Item("Multicrew_Fines_Total"))

            Stats.MultiCrewTotal = Multicrew_Time_Total
            Stats.MultiCrewGunner = Multicrew_Gunner_Time_Total
            Stats.MultiCrewFighter = Multicrew_Fighter_Time_Total
            Stats.MultiCrewProfits = Multicrew_Credits_Total
            Stats.MultiCrewFines = Multicrew_Fines_Total

        End If

        ' The lookup key is Material_Trader_Stats. The sample's Material_Traders section holds the
        ' same two keys but is not read, so only the Material_Trader_Stats values reach Stats.
        Dim Material_Traders As Object = JEntry.Item("Material_Trader_Stats")
        If Not IsNothing(Material_Traders) = True Then

            Dim Trades_Completed As Decimal = CDec(Material_Traders.Item("Trades_Completed"))
            Dim Materials_Traded As Decimal = CDec(Material_Traders.Item("Materials_Traded"))

            ' With the sample, MaterialTrades becomes 90 and MaterialTraded becomes 594.
            Stats.MaterialTrades = Trades_Completed
            Stats.MaterialTraded = Materials_Traded

        End If

        Dim FLEETCARRIER As Object = JEntry.Item("FLEETCARRIER")
        If Not IsNothing(FLEETCARRIER) = True Then

            ' Fleet carrier counts go through CInt and money figures through CDec. CInt throws an
            ' OverflowException for values above 2,147,483,647 and rounds any fraction to the
            ' nearest whole number, with ties going to the even number.
            Dim FLEETCARRIER_EXPORT_TOTAL As Integer = CInt(FLEETCARRIER.Item("FLEETCARRIER_EXPORT_TOTAL"))
            Dim FLEETCARRIER_IMPORT_TOTAL As Integer = CInt(FLEETCARRIER.Item("FLEETCARRIER_IMPORT_TOTAL"))
            Dim FLEETCARRIER_TRADEPROFIT_TOTAL As Decimal = CDec(FLEETCARRIER.Item("FLEETCARRIER_TRADEPROFIT_TOTAL"))
            Dim FLEETCARRIER_TRADESPEND_TOTAL As Decimal = CDec(FLEETCARRIER.Item("FLEETCARRIER_TRADESPEND_TOTAL"))
            Dim FLEETCARRIER_STOLENPROFIT_TOTAL As Decimal = CDec(FLEETCARRIER.Item("FLEETCARRIER_STOLENPROFIT_TOTAL"))
            Dim FLEETCARRIER_STOLENSPEND_TOTAL As Decimal = CDec(FLEETCARRIER.Item("FLEETCARRIER_STOLENSPEND_TOTAL"))

            ' The distance arrives as text with a unit suffix. Replace strips " LY", including its
            ' leading space, so "4272.80 LY" becomes "4272.80", and CInt rounds that to 4273. Text
            ' with any other suffix is left unparsable, and CInt then throws InvalidCastException.
            Dim FLEETCARRIER_DISTANCE_TRAVELLED As Integer = CInt(Replace(CStr(FLEETCARRIER.Item("FLEETCARRIER_DISTANCE_TRAVELLED")), " LY", ""))
            Dim FLEETCARRIER_TOTAL_JUMPS As Integer = CInt(FLEETCARRIER.Item("FLEETCARRIER_TOTAL_JUMPS"))

            ' Although declared Decimal, this value is filled through CInt, so the count is first
            ' rounded to a whole number. It is then widened to Decimal.
            Dim FLEETCARRIER_SHIPYARD_SOLD As Decimal = CInt(FLEETCARRIER.Item("FLEETCARRIER_SHIPYARD_SOLD"))
            Dim FLEETCARRIER_SHIPYARD_PROFIT As Decimal = CDec(FLEETCARRIER.Item("FLEETCARRIER_SHIPYARD_PROFIT"))

            Dim FLEETCARRIER_OUTFITTING_SOLD As Integer = CInt(FLEETCARRIER.Item("FLEETCARRIER_OUTFITTING_SOLD"))
            Dim FLEETCARRIER_OUTFITTING_PROFIT As Decimal = CDec(FLEETCARRIER.Item("FLEETCARRIER_OUTFITTING_PROFIT"))

            Dim FLEETCARRIER_REARM_TOTAL As Integer = CInt(FLEETCARRIER.Item("FLEETCARRIER_REARM_TOTAL"))
            Dim FLEETCARRIER_REFUEL_TOTAL As Integer = CInt(FLEETCARRIER.Item("FLEETCARRIER_REFUEL_TOTAL"))
            Dim FLEETCARRIER_REFUEL_PROFIT As Decimal = CDec(FLEETCARRIER.Item("FLEETCARRIER_REFUEL_PROFIT"))
            Dim FLEETCARRIER_REPAIRS_TOTAL As Integer = CInt(FLEETCARRIER.Item("FLEETCARRIER_REPAIRS_TOTAL"))

            Dim FLEETCARRIER_VOUCHERS_REDEEMED As Integer = CInt(FLEETCARRIER.Item("FLEETCARRIER_VOUCHERS_REDEEMED"))
            Dim FLEETCARRIER_VOUCHERS_PROFIT As Decimal = CDec(FLEETCARRIER.Item("FLEETCARRIER_VOUCHERS_PROFIT"))

            ' Export and import totals arrive as Integers. The trade, stolen, shipyard,
            ' outfitting, refuel and voucher money figures stay Decimal, so large credit totals
            ' such as 86584268 are held without rounding.
            Stats.CarrierExportTotal = FLEETCARRIER_EXPORT_TOTAL
            Stats.CarrierImportTotal = FLEETCARRIER_IMPORT_TOTAL
            Stats.CarrierTradeProfitTotal = FLEETCARRIER_TRADEPROFIT_TOTAL
            Stats.CarrierTradeSpendTotal = FLEETCARRIER_TRADESPEND_TOTAL
            Stats.CarrierStolenProfitTotal = FLEETCARRIER_STOLENPROFIT_TOTAL
            Stats.CarrierStolenSpendTotal = FLEETCARRIER_STOLENSPEND_TOTAL

            Stats.CarrierDistanceTraveled = FLEETCARRIER_DISTANCE_TRAVELLED
            Stats.CarrierTotalJumps = FLEETCARRIER_TOTAL_JUMPS

            ' CInt turns the Decimal from above back into an Integer for the store; the sample's 3
            ' stays 3.
            Stats.CarrierShipyardSold = CInt(FLEETCARRIER_SHIPYARD_SOLD)
            Stats.CarrierShipyardProfit = FLEETCARRIER_SHIPYARD_PROFIT

            Stats.CarrierOutfittingSold = FLEETCARRIER_OUTFITTING_SOLD
            Stats.CarrierOutfittingProfit = FLEETCARRIER_OUTFITTING_PROFIT

            Stats.CarrierRearmTotal = FLEETCARRIER_REARM_TOTAL
            Stats.CarrierRefuelTotal = FLEETCARRIER_REFUEL_TOTAL
            Stats.CarrierRefuelProfit = FLEETCARRIER_REFUEL_PROFIT
            Stats.CarrierRepairsTotal = FLEETCARRIER_REPAIRS_TOTAL

            Stats.CarrierVouchersRedeemed = FLEETCARRIER_VOUCHERS_REDEEMED
            Stats.CarrierVouchersProfit = FLEETCARRIER_VOUCHERS_PROFIT

        End If

        ' The TG_ENCOUNTERS values are assigned with no explicit conversion, so the late-bound
        ' Item result is converted at run time to the declared Integer or String. Numeric text
        ' still converts to Integer, but non-numeric text in a count field throws
        ' InvalidCastException.
        Dim TG_ENCOUNTERS As Object = JEntry.Item("TG_ENCOUNTERS")
        If Not IsNothing(TG_ENCOUNTERS) = True Then

            Dim TG_ENCOUNTER_WAKES As Integer = TG_ENCOUNTERS.Item("TG_ENCOUNTER_WAKES")
            Dim TG_ENCOUNTER_IMPRINT As Integer = TG_ENCOUNTERS.Item("TG_ENCOUNTER_IMPRINT")
            Dim TG_ENCOUNTER_TOTAL As Integer = TG_ENCOUNTERS.Item("TG_ENCOUNTER_TOTAL")
            ' The last system, timestamp and ship stay strings; the timestamp is not parsed into a
            ' date here.
            Dim TG_ENCOUNTER_TOTAL_LAST_SYSTEM As String = TG_ENCOUNTERS.Item("TG_ENCOUNTER_TOTAL_LAST_SYSTEM")
            Dim TG_ENCOUNTER_TOTAL_LAST_TIMESTAMP As String = TG_ENCOUNTERS.Item("TG_ENCOUNTER_TOTAL_LAST_TIMESTAMP")
            Dim TG_ENCOUNTER_TOTAL_LAST_SHIP As String = TG_ENCOUNTERS.Item("TG_ENCOUNTER_TOTAL_LAST_SHIP")
            Dim TG_SCOUT_COUNT As Integer = TG_ENCOUNTERS.Item("TG_SCOUT_COUNT")

            ' All seven encounter values read above are stored, each in one Stats field. Their
            ' order here differs from the reads but has no effect, since each store is
            ' independent.
            Stats.Thargoid_Imprint = TG_ENCOUNTER_IMPRINT
            Stats.Thargoid_LastShip = TG_ENCOUNTER_TOTAL_LAST_SHIP
            Stats.Thargoid_LastSystem = TG_ENCOUNTER_TOTAL_LAST_SYSTEM
            Stats.Thargoid_LastTime = TG_ENCOUNTER_TOTAL_LAST_TIMESTAMP
            Stats.Thargoid_Scouts = TG_SCOUT_COUNT
            Stats.Thargoid_Total = TG_ENCOUNTER_TOTAL
            Stats.Thargoid_Wakes = TG_ENCOUNTER_WAKES

        End If

    End Sub

End Module
